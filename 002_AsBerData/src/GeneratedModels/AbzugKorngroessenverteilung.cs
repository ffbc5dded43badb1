/*
 * Maps a table row for Entity Framework Core that relates a double F and an optional Mindestabzug
 * to a Norm and a Siebdurchgang row, through two required foreign keys with navigations.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugKorngroessenverteilung
    {
        [Key]
        [Column("ID_abzug_korngroessenverteilung")]
        public long IdAbzugKorngroessenverteilung { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_siebdurchgang")]
        public long FidSiebdurchgang { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }
        /// <summary>
        /// Nullable, so the DOUBLE column accepts NULL; such a row loads with no value here, and
        /// callers must check HasValue before use.
        /// </summary>
        [Column(TypeName = "DOUBLE")]
        public double? Mindestabzug { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugKorngroessenverteilung")]
        public virtual Norm FidNormNavigation { get; set; }
        /// <summary>
        /// InverseProperty expects a member named AbzugKorngroessenverteilung on Siebdurchgang to
        /// serve as the other end of this relationship.
        /// </summary>
        [ForeignKey("FidSiebdurchgang")]
        [InverseProperty("AbzugKorngroessenverteilung")]
        public virtual Siebdurchgang FidSiebdurchgangNavigation { get; set; }
    }
}
