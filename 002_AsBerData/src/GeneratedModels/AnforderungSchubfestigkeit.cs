/*
 * Maps a requirement row with a Sollwert and a QualitaetsabzugMin/QualitaetsabzugMax pair, scoped
 * by four foreign keys to Norm, SchichtMischgutTyp, Strassentyp and Bitumenart. Its columns match
 * AnforderungHaftzugfestigkeit apart from the key column and the table.
 */
namespace AsBerData.GeneratedModels
{
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungSchubfestigkeit
    {
        [Key]
        [Column("ID_anforderung_schubfestigkeit")]
        public long IdAnforderungSchubfestigkeit { get; set; }
    
        /// <summary>
        /// Every FID here is a non-nullable long, so EF Core treats each of the four relationships
        /// as required.
        /// </summary>
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
    
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
    
        [Column("FID_bitumenart")]
        public long FidBitumenart { get; set; }
    
        [Column(TypeName="DOUBLE")]
        public double Sollwert { get; set; }
    
        [Column("Qualitaetsabzug_min", TypeName="DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
    
        [Column("Qualitaetsabzug_max", TypeName="DOUBLE")]
        public double QualitaetsabzugMax { get; set; }
    
    
        /// <summary>
        /// [InverseProperty] names the AnforderungSchubfestigkeit navigation on Bitumenart, pairing
        /// both ends so EF Core builds one relationship rather than two.
        /// </summary>
        [ForeignKey("FidBitumenart")]
        [InverseProperty("AnforderungSchubfestigkeit")]
        public virtual Bitumenart FidBitumenartNavigation { get; set; }
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungSchubfestigkeit")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungSchubfestigkeit")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AnforderungSchubfestigkeit")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
