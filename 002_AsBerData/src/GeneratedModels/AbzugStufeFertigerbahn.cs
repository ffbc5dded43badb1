/*
 * Maps a table row for Entity Framework Core that holds a non-nullable double F for one
 * combination of Norm, SchichtMischgutTyp and Strassentyp. Each of these is referenced by a
 * required long foreign key and reached through its navigation.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugStufeFertigerbahn
    {
        [Key]
        [Column("ID_abzug_stufe_fertigerbahn")]
        public long IdAbzugStufeFertigerbahn { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        /// <summary>
        /// As a non-nullable long, this makes the Strassentyp relationship required, so a new row
        /// must set it to the key of an existing Strassentyp before saving.
        /// </summary>
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugStufeFertigerbahn")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugStufeFertigerbahn")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AbzugStufeFertigerbahn")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
