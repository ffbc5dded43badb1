/*
 * Maps a table row for Entity Framework Core that ties a double F to a Norm and a Strassentyp
 * through two non-nullable foreign keys with matching navigations.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugEbenheit
    {
        [Key]
        [Column("ID_abzug_ebenheit")]
        public long IdAbzugEbenheit { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        /// <summary>
        /// The property name differs from the column name, so the Column attribute carries the
        /// mapping; a row with FID_strassentyp 2 loads as FidStrassentyp 2.
        /// </summary>
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugEbenheit")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AbzugEbenheit")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
