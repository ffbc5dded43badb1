/*
 * Maps a lookup row with a required Gesteinsklasse text. It is the principal for two
 * relationships: AnforderungPsv rows and SchichtMischgutTypGesteinsklasse rows both refer to it
 * through FidSchichtGesteinsklasseNavigation.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class SchichtGesteinsklasse
    {
        public SchichtGesteinsklasse()
        {
            AnforderungPsv = new HashSet<AnforderungPsv>();
            SchichtMischgutTypGesteinsklasse = new HashSet<SchichtMischgutTypGesteinsklasse>();
        }

        [Key]
        [Column("ID_schicht_gesteinsklasse")]
        public long IdSchichtGesteinsklasse { get; set; }
        [Required]
        public string Gesteinsklasse { get; set; }

        /// <summary>
        /// AnforderungPsv is also paired with Norm.AnforderungPsv through FidNormNavigation, so
        /// such a row links to a Norm as well as to a Gesteinsklasse.
        /// </summary>
        [InverseProperty("FidSchichtGesteinsklasseNavigation")]
        public virtual ICollection<AnforderungPsv> AnforderungPsv { get; set; }
        [InverseProperty("FidSchichtGesteinsklasseNavigation")]
        public virtual ICollection<SchichtMischgutTypGesteinsklasse> SchichtMischgutTypGesteinsklasse { get; set; }
    }
}
