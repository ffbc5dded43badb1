/*
 * Maps a table row for Entity Framework Core that holds one double column, F. The row is tied to a
 * Norm and a SchichtMischgutTyp row by two non-nullable foreign keys. Each key property is paired
 * with a navigation that EF fills when the related row is loaded.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AbzugCalciumhydroxidgehalt
    {
        [Key]
        [Column("ID_abzug_calciumhydroxidgehalt")]
        public long IdAbzugCalciumhydroxidgehalt { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        /// <summary>
        /// No column name is given, so the column keeps the property name F, and because the
        /// property is a non-nullable double, the column is NOT NULL.
        /// </summary>
        [Column(TypeName = "DOUBLE")]
        public double F { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AbzugCalciumhydroxidgehalt")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AbzugCalciumhydroxidgehalt")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
