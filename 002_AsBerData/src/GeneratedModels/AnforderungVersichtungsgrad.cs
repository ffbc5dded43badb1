/*
 * Holds a target value and a minimum and maximum quality deduction for the compaction requirement
 * of one norm, layer-mix type and road type. Three required long foreign keys each pair with a
 * navigation property that links back to a collection on the referenced class.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AnforderungVersichtungsgrad
    {
        /// <summary>
        /// The InverseProperty strings below use the class name AnforderungVersichtungsgrad, so
        /// renaming the class or those collections means changing both together.
        /// </summary>
        [Key]
        [Column("ID_anforderung_verdichtungsgrad")]
        public long IdAnforderungVerdichtungsgrad { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
        /// <summary>
        /// Without an explicit name, Sollwert maps to a column of the same name stored as DOUBLE.
        /// </summary>
        [Column(TypeName = "DOUBLE")]
        public double Sollwert { get; set; }
        [Column("Qualitaetsabzug_min", TypeName = "DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
        [Column("Qualitaetsabzug_max", TypeName = "DOUBLE")]
        public double QualitaetsabzugMax { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungVersichtungsgrad")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungVersichtungsgrad")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AnforderungVersichtungsgrad")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
