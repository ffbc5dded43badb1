/*
 * Maps a table row for Entity Framework Core with a non-nullable double F, bound to one Norm,
 * SchichtMischgutTyp, Strassentyp and Bitumenart through four required foreign keys. ForeignKey
 * links each key property to its navigation. InverseProperty names the AbzugSchubfestigkeit member
 * on each related type as the other end.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugSchubfestigkeit
    {
        [Key]
        [Column("ID_abzug_schubfestigkeit")]
        public long IdAbzugSchubfestigkeit { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
        [Column("FID_bitumenart")]
        public long FidBitumenart { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }

        /// <summary>
        /// Being virtual lets EF lazy-loading proxies override this navigation when that feature is
        /// switched on; otherwise it stays null until the Bitumenart row is loaded, for example
        /// with Include.
        /// </summary>
        [ForeignKey("FidBitumenart")]
        [InverseProperty("AbzugSchubfestigkeit")]
        public virtual Bitumenart FidBitumenartNavigation { get; set; }
        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugSchubfestigkeit")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugSchubfestigkeit")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AbzugSchubfestigkeit")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
