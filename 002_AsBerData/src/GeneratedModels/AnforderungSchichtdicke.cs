/*
 * Maps a requirement row scoped by Norm, SchichtMischgutTyp and Strassentyp that holds a relative
 * target with relative deduction bounds and an absolute target with absolute deduction bounds. The
 * relative values are non-nullable doubles, while all three absolute values are Nullable<double>,
 * so a row may carry only the relative set.
 */
namespace AsBerData.GeneratedModels
{
    using System;
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungSchichtdicke
    {
        [Key]
        [Column("ID_anforderung_schichtdicke")]
        public long IdAnforderungSchichtdicke { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
    
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
    
        [Column("Sollwert_relativ", TypeName="DOUBLE")]
        public double SollwertRelativ { get; set; }
    
        /// <summary>
        /// Nullable, so NULL in the column comes back as null, and readers need a fallback when
        /// only the relative target is filled.
        /// </summary>
        [Column("Sollwert_absoult", TypeName="DOUBLE")]
        public Nullable<double> SollwertAbsoult { get; set; }
    
        [Column("Qualitaetsabzug_min_relativ", TypeName="DOUBLE")]
        public double QualitaetsabzugMinRelativ { get; set; }
    
        [Column("Qualitaetsabzug_max_relativ", TypeName="DOUBLE")]
        public double QualitaetsabzugMaxRelativ { get; set; }
    
        /// <summary>
        /// Nothing here ties the absolute bounds to SollwertAbsoult, so each of the three absolute
        /// values can be null independently.
        /// </summary>
        [Column("Qualitaetsabzug_min_absolut", TypeName="DOUBLE")]
        public Nullable<double> QualitaetsabzugMinAbsolut { get; set; }
    
        [Column("Qualitaetsabzug_max_absolut", TypeName="DOUBLE")]
        public Nullable<double> QualitaetsabzugMaxAbsolut { get; set; }
    
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungSchichtdicke")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungSchichtdicke")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AnforderungSchichtdicke")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
