/*
 * Maps a requirement row keyed only by Norm and SchichtMischgutTyp, with a Sollwert, a min/max
 * deduction pair and a flag stored in a BOOLEAN column.
 */
namespace AsBerData.GeneratedModels
{
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungSchubfestigkeitUeberbauung
    {
        [Key]
        [Column("ID_anforderung_schubfestigkeit_ueberbauung")]
        public long IdAnforderungSchubfestigkeitUeberbauung { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
    
        /// <summary>
        /// Only TypeName is given, so the column is named Sollwert by convention.
        /// </summary>
        [Column(TypeName="DOUBLE")]
        public double Sollwert { get; set; }
    
        [Column("Qualitaetsabzug_min", TypeName="DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
    
        [Column("Qualitaetsabzug_max", TypeName="DOUBLE")]
        public double QualitaetsabzugMax { get; set; }
    
        /// <summary>
        /// As a non-nullable bool, this property defaults to false on a new instance, and that
        /// false is saved unless it is set before SaveChanges.
        /// </summary>
        [Required]
        [Column("Pruefung_innerhalb_12_wochen", TypeName="BOOLEAN")]
        public bool PruefungInnerhalb12Wochen { get; set; }
    
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungSchubfestigkeitUeberbauung")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungSchubfestigkeitUeberbauung")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
