/*
 * Maps a requirement row with a Sollwert and a deduction pair, scoped by four foreign keys to
 * Norm, SchichtMischgutTyp, Strassentyp and Bitumenart. The navigations expose the referenced rows
 * once they are loaded.
 */
namespace AsBerData.GeneratedModels
{
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungHaftzugfestigkeit
    {
        [Key]
        [Column("ID_anforderung_haftzugfestigkeit")]
        public long IdAnforderungHaftzugfestigkeit { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
    
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
    
        /// <summary>
        /// The property is a non-nullable long, so EF Core treats the Bitumenart relationship as
        /// required. By convention, deleting that Bitumenart cascades to these rows unless the
        /// context configures otherwise.
        /// </summary>
        [Column("FID_bitumenart")]
        public long FidBitumenart { get; set; }
    
        [Column(TypeName="DOUBLE")]
        public double Sollwert { get; set; }
    
        [Column("Qualitaetsabzug_min", TypeName="DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
    
        [Column("Qualitaetsabzug_max", TypeName="DOUBLE")]
        public double QualitaetsabzugMax { get; set; }
    
    
        /// <summary>
        /// The navigation is virtual so lazy-loading proxies can override it. Without proxies it
        /// stays null until loaded by Include or an explicit load, even when FidBitumenart is set.
        /// </summary>
        [ForeignKey("FidBitumenart")]
        [InverseProperty("AnforderungHaftzugfestigkeit")]
        public virtual Bitumenart FidBitumenartNavigation { get; set; }
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungHaftzugfestigkeit")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungHaftzugfestigkeit")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AnforderungHaftzugfestigkeit")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
