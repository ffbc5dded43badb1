/*
 * Maps a requirement row whose target is a range from SollwertMin to SollwertMax, with a min/max
 * deduction pair. It is scoped by foreign keys to Norm, Bnlw and SchichtMischgutTyp, plus
 * Groesstkorn, which is a plain column and not a foreign key. Unlike most requirement entities
 * here, it has no Strassentyp key.
 */
namespace AsBerData.GeneratedModels
{
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungHohlraumgehalt
    {
        [Key]
        [Column("ID_anforderung_hohlraumgehalt")]
        public long IdAnforderungHohlraumgehalt { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_BNLW")]
        public long FidBnlw { get; set; }
    
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
    
        /// <summary>
        /// The CLR type is long while the store type is INT, so a value must fit the column's
        /// integer range to come back unchanged.
        /// </summary>
        [Column(TypeName="INT")]
        public long Groesstkorn { get; set; }
    
        /// <summary>
        /// Nothing in this class keeps SollwertMin at or below SollwertMax.
        /// </summary>
        [Column("Sollwert_min", TypeName="DOUBLE")]
        public double SollwertMin { get; set; }
    
        [Column("Sollwert_max", TypeName="DOUBLE")]
        public double SollwertMax { get; set; }
    
        [Column("Qualitaetsabzug_min", TypeName="DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
    
        [Column("Qualitaetsabzug_max", TypeName="DOUBLE")]
        public double QualitaetsabzugMax { get; set; }
    
    
        [ForeignKey("FidBnlw")]
        [InverseProperty("AnforderungHohlraumgehalt")]
        public virtual Bnlw FidBnlwNavigation { get; set; }
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungHohlraumgehalt")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungHohlraumgehalt")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
