/*
 * Describes one EF Core entity row that holds a Sollwert with a
 * QualitaetsabzugMin/QualitaetsabzugMax pair, scoped by three foreign keys to Norm,
 * SchichtMischgutTyp and Strassentyp. Each long FID property carries the key value. [ForeignKey]
 * ties each virtual navigation to its FID property, and [InverseProperty] pairs it with a
 * navigation of the same name on the related type.
 */
namespace AsBerData.GeneratedModels
{
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungEbenheit
    {
        [Key]
        [Column("ID_anforderung_ebenheit")]
        public long IdAnforderungEbenheit { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
    
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
    
        /// <summary>
        /// Only the store type is given, so the column name falls back to the property name,
        /// Sollwert.
        /// </summary>
        [Column(TypeName="DOUBLE")]
        public double Sollwert { get; set; }
    
        [Column("Qualitaetsabzug_min", TypeName="DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
    
        [Column("Qualitaetsabzug_max", TypeName="DOUBLE")]
        public double QualitaetsabzugMax { get; set; }
    
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungEbenheit")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungEbenheit")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AnforderungEbenheit")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
