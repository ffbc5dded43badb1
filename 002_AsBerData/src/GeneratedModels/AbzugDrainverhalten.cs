/*
 * Maps a table row for Entity Framework Core with one double column, F, and two non-nullable
 * foreign keys, FID_norm and FID_schicht_mischguttyp, which are resolved through navigations to
 * Norm and SchichtMischgutTyp.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugDrainverhalten
    {
        [Key]
        [Column("ID_abzug_drainverhalten")]
        public long IdAbzugDrainverhalten { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }

        /// <summary>
        /// Because FidNorm is a non-nullable long, EF treats this relationship as required, so
        /// every row must point at an existing Norm.
        /// </summary>
        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugDrainverhalten")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugDrainverhalten")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
