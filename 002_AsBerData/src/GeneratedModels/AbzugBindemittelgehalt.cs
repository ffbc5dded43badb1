/*
 * Maps a table row for Entity Framework Core. The row has a long primary key, the non-nullable
 * double columns Abweichung and Abzug, and two required foreign keys. Each foreign key is paired
 * with a navigation to the related Norm or SchichtMischgutTyp row.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugBindemittelgehalt
    {
        /// <summary>
        /// Key makes this the primary key, and because it is an integer key, EF by convention
        /// expects the database to generate new values.
        /// </summary>
        [Key]
        [Column("ID_abzug_bindemittelgehalt")]
        public long IdAbzugBindemittelgehalt { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double Abweichung { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double Abzug { get; set; }

        /// <summary>
        /// InverseProperty must name the AbzugBindemittelgehalt member on Norm, so EF treats both
        /// ends as one relationship instead of two.
        /// </summary>
        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugBindemittelgehalt")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugBindemittelgehalt")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
