/*
 * Maps a requirement row keyed to Norm and SchichtGesteinsklasse that holds two target values,
 * SollwertAbsolut and Sollwert, and a KeineUebernahme value, all stored as DOUBLE.
 */
namespace AsBerData.GeneratedModels
{
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    /// <summary>
    /// Overrides the conventional table name, so the table is AnforderungPSV while the class is
    /// AnforderungPsv. The key column uses the same upper-case PSV.
    /// </summary>
    [Table("AnforderungPSV")]
    public class AnforderungPsv
    {
        [Key]
        [Column("ID_anforderung_PSV")]
        public long IdAnforderungPsv { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_schicht_gesteinsklasse")]
        public long FidSchichtGesteinsklasse { get; set; }
    
        [Column(TypeName="DOUBLE")]
        public double SollwertAbsolut { get; set; }
    
        [Column(TypeName="DOUBLE")]
        public double Sollwert { get; set; }
    
        [Column("Keine_uebernahme", TypeName="DOUBLE")]
        public double KeineUebernahme { get; set; }
    
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungPsv")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtGesteinsklasse")]
        [InverseProperty("AnforderungPsv")]
        public virtual SchichtGesteinsklasse FidSchichtGesteinsklasseNavigation { get; set; }
    }
}
