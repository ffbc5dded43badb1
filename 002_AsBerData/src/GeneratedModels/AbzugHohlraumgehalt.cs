/*
 * Maps a table row for Entity Framework Core with two non-nullable double columns, F and
 * Mindestabzug. The row is tied to a Norm and a SchichtMischgutTyp row by required foreign keys
 * and their navigations.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugHohlraumgehalt
    {
        [Key]
        [Column("ID_abzug_hohlraumgehalt")]
        public long IdAbzugHohlraumgehalt { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }
        /// <summary>
        /// Declared as a plain double, so the DOUBLE column is NOT NULL and every row must carry a
        /// Mindestabzug value.
        /// </summary>
        [Column(TypeName = "DOUBLE")]
        public double Mindestabzug { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugHohlraumgehalt")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugHohlraumgehalt")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
