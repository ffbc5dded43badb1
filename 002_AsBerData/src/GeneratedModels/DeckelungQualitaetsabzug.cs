/*
 * Stores a cap on the quality deduction for one norm and one type label. Each row references its
 * norm through a required long key, and the norm lists these rows in a collection of the same
 * name.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class DeckelungQualitaetsabzug
    {
        [Key]
        [Column("ID_deckelung_qualitaetsabzug")]
        public long IdDeckelungQualitaetsabzug { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        /// <summary>
        /// Typ is required, so a row without a type label is rejected.
        /// </summary>
        [Required]
        public string Typ { get; set; }
        /// <summary>
        /// Maps to column Maximum_abzug as DOUBLE.
        /// </summary>
        [Column("Maximum_abzug", TypeName = "DOUBLE")]
        public double MaximumAbzug { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("DeckelungQualitaetsabzug")]
        public virtual Norm FidNormNavigation { get; set; }
    }
}
