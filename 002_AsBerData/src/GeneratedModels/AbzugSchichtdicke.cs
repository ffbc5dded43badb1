/*
 * Maps a table row for Entity Framework Core that joins a Norm, a SchichtMischgutTyp and a
 * Strassentyp through three required foreign keys. The row also carries an optional
 * Schichtdicke_min and Schichtdicke_max, a non-nullable double F, and a BOOLEAN SD_divisor flag.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugSchichtdicke
    {
        [Key]
        [Column("ID_abzug_schichtdicke")]
        public long IdAbzugSchichtdicke { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
        /// <summary>
        /// Both bounds are nullable, so either can be NULL in the table, and nothing in this class
        /// checks that min stays at or below max.
        /// </summary>
        [Column("Schichtdicke_min", TypeName = "DOUBLE")]
        public double? SchichtdickeMin { get; set; }
        [Column("Schichtdicke_max", TypeName = "DOUBLE")]
        public double? SchichtdickeMax { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }
        /// <summary>
        /// A non-nullable bool already keeps SD_divisor NOT NULL, and Required states the same; the
        /// BOOLEAN type name sets the store type instead of the provider default.
        /// </summary>
        [Required]
        [Column("SD_divisor", TypeName = "BOOLEAN")]
        public bool SdDivisor { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugSchichtdicke")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugSchichtdicke")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AbzugSchichtdicke")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
