/*
 * Maps one row that links a Norm and a SchichtMischgutTyp to a MaximumMehrverbrauch value. The two
 * foreign-key columns back the navigation properties, and Norm.Mischgutmehrverbrauch holds the
 * reverse side.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class Mischgutmehrverbrauch
    {
        [Key]
        [Column("ID_mischgutmehrverbrauch")]
        public long IdMischgutmehrverbrauch { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column("Maximum_mehrverbrauch", TypeName = "DOUBLE")]
        public double MaximumMehrverbrauch { get; set; }

        /// <summary>
        /// Both foreign keys are non-nullable long, so Entity Framework treats each of these
        /// relationships as required.
        /// </summary>
        [ForeignKey("FidNorm")]
        [InverseProperty("Mischgutmehrverbrauch")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("Mischgutmehrverbrauch")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
