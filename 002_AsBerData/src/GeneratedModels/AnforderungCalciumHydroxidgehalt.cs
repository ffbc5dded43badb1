/*
 * Maps a table row for Entity Framework Core with a permitted Unterschreitung and a min and max
 * Qualitaetsabzug, all non-nullable doubles. The row is linked to a Norm and a SchichtMischgutTyp
 * row through required foreign keys and navigations.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AnforderungCalciumHydroxidgehalt
    {
        /// <summary>
        /// The key column is ID_anforderung_calciumhydroxidgehalt, written without the capital H of
        /// the class name, and the Column attribute fixes that spelling.
        /// </summary>
        [Key]
        [Column("ID_anforderung_calciumhydroxidgehalt")]
        public long IdAnforderungCalciumhydroxidgehalt { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column("Zulaessige_unterschreitung", TypeName = "DOUBLE")]
        public double ZulaessigeUnterschreitung { get; set; }
        [Column("Qualitaetsabzug_min", TypeName = "DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
        [Column("Qualitaetsabzug_max", TypeName = "DOUBLE")]
        public double QualitaetsabzugMax { get; set; }

        /// <summary>
        /// The InverseProperty string must match the AnforderungCalciumHydroxidgehalt member on
        /// Norm exactly, capital H included.
        /// </summary>
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungCalciumHydroxidgehalt")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungCalciumHydroxidgehalt")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
