/*
 * Maps a requirement row keyed by Norm and SchichtMischgutTyp that stores a permitted excess,
 * ZulaessigeUeberschreitung, with a min/max deduction pair, and has no Sollwert column.
 */
namespace AsBerData.GeneratedModels
{
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungSpurrinnentiefe
    {
        [Key]
        [Column("ID_anforderung_spurrinnentiefe")]
        public long IdAnforderungSpurrinnentiefe { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
    
        /// <summary>
        /// Unlike the nullable column of the same name in AnforderungKorngroessenverteilung, this
        /// one is a non-nullable double, so every row holds a value and an unset property saves as
        /// 0.
        /// </summary>
        [Column("Zulaessige_ueberschreitung", TypeName="DOUBLE")]
        public double ZulaessigeUeberschreitung { get; set; }
    
        [Column("Qualitaetsabzug_min", TypeName="DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
    
        [Column("Qualitaetsabzug_max", TypeName="DOUBLE")]
        public double QualitaetsabzugMax { get; set; }
    
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungSpurrinnentiefe")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungSpurrinnentiefe")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
