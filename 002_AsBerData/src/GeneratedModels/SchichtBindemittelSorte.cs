/*
 * Maps a lookup row holding a required Bindemittelsorte text. Its SchichtMischgutTypBindemittel
 * set is the reverse side of each such row's FidSchichtBindemittelsorteNavigation reference.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class SchichtBindemittelSorte
    {
        /// <summary>
        /// The set starts empty rather than null, so children can be added to a new instance
        /// directly.
        /// </summary>
        public SchichtBindemittelSorte()
        {
            SchichtMischgutTypBindemittel = new HashSet<SchichtMischgutTypBindemittel>();
        }

        [Key]
        [Column("ID_schicht_bindemittelsorte")]
        public long IdSchichtBindemittelsorte { get; set; }
        [Required]
        public string Bindemittelsorte { get; set; }

        [InverseProperty("FidSchichtBindemittelsorteNavigation")]
        public virtual ICollection<SchichtMischgutTypBindemittel> SchichtMischgutTypBindemittel { get; set; }
    }
}
