/*
 * Maps a table row for Entity Framework Core with one non-nullable double, F, attached to a Norm
 * and a SchichtMischgutTyp row by required foreign keys and their navigations.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugVerdichtungsgrad
    {
        [Key]
        [Column("ID_abzug_verdichtungsgrad")]
        public long IdAbzugVerdichtungsgrad { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }

        /// <summary>
        /// ForeignKey ties this navigation to FidNorm, so a row with FID_norm 5 resolves to the
        /// Norm whose key is 5 once that Norm is loaded.
        /// </summary>
        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugVerdichtungsgrad")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugVerdichtungsgrad")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
