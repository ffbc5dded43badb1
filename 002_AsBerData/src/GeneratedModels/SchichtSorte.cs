/*
 * Maps a lookup entity with a required Bezeichnung, which SchichtMischgutTyp rows reference
 * through their FidSchichtsorteNavigation property.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class Schichtsorte
    {
        public Schichtsorte()
        {
            // The collection starts as an empty HashSet, so related entries can be added to a new
            // instance without a null check.
            SchichtMischgutTyp = new HashSet<SchichtMischgutTyp>();
        }

        [Key]
        [Column("ID_schichtsorte")]
        public long IdSchichtsorte { get; set; }
        [Required]
        public string Bezeichnung { get; set; }

        [InverseProperty("FidSchichtsorteNavigation")]
        public virtual ICollection<SchichtMischgutTyp> SchichtMischgutTyp { get; set; }
    }
}
