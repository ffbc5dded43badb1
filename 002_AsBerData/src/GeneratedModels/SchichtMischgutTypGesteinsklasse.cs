/*
 * Maps the SchichtMischgutTyp_Gesteinsklasse table as a join entity. Each row pairs one
 * SchichtMischgutTyp with one SchichtGesteinsklasse through two foreign-key columns, with a
 * navigation property for each side.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    [Table("SchichtMischgutTyp_Gesteinsklasse")]
    public class SchichtMischgutTypGesteinsklasse
    {
        [Key]
        [Column("ID_schicht_mischguttyp_groesstkorn")]
        public long IdSchichtMischguttypGroesstkorn { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column("FID_schicht_gesteinsklasse")]
        public long FidSchichtGesteinsklasse { get; set; }

        /// <summary>
        /// ForeignKey ties this navigation to FidSchichtGesteinsklasse. InverseProperty pairs it
        /// with the SchichtMischgutTypGesteinsklasse property on SchichtGesteinsklasse, so Entity
        /// Framework builds one relationship rather than two.
        /// </summary>
        [ForeignKey("FidSchichtGesteinsklasse")]
        [InverseProperty("SchichtMischgutTypGesteinsklasse")]
        public virtual SchichtGesteinsklasse FidSchichtGesteinsklasseNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("SchichtMischgutTypGesteinsklasse")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
