/*
 * Maps the SchichtMischgutTyp_Groesstkorn table, where each row attaches one Groesstkorn number to
 * a SchichtMischgutTyp. Nothing here stops several rows from sharing one FidSchichtMischguttyp.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    [Table("SchichtMischgutTyp_Groesstkorn")]
    public class SchichtMischgutTypGroesstkorn
    {
        [Key]
        [Column("ID_schicht_mischguttyp_groesstkorn")]
        public long IdSchichtMischguttypGroesstkorn { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        /// <summary>
        /// Has no Column attribute, so its column name follows the property name by convention.
        /// </summary>
        public long Groesstkorn { get; set; }

        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("SchichtMischgutTypGroesstkorn")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
