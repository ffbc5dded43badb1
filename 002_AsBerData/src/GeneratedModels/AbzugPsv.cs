/*
 * Maps a row of the AbzugPSV table for Entity Framework Core. The row has a non-nullable
 * Abweichung, an optional Abzug, and required foreign keys to a Norm and a Strassentyp, each with
 * a navigation.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    /// <summary>
    /// Table fixes the table name to AbzugPSV instead of the name EF would derive by convention.
    /// </summary>
    [Table("AbzugPSV")]
    public class AbzugPsv
    {
        [Key]
        [Column("ID_abzug_psv")]
        public long IdAbzugPsv { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double Abweichung { get; set; }
        /// <summary>
        /// Nullable, so a stored NULL loads as an Abzug with no value.
        /// </summary>
        [Column(TypeName = "DOUBLE")]
        public double? Abzug { get; set; }
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugPsv")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AbzugPsv")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
