/*
 * Defines a lookup entry with a long key and a required label. Hohlraumgehalt requirements
 * reference it, and they are reached through the one collection here.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    /// <summary>
    /// The explicit table name overrides the default naming convention.
    /// </summary>
    [Table("BNLW")]
    public class Bnlw
    {
        public Bnlw()
        {
            // Starts empty so related requirements can be added to a new instance at once.
            AnforderungHohlraumgehalt = new HashSet<AnforderungHohlraumgehalt>();
        }

        [Key]
        [Column("ID_BNLW")]
        public long IdBnlw { get; set; }
        [Required]
        public string Bezeichnung { get; set; }

        [InverseProperty("FidBnlwNavigation")]
        public virtual ICollection<AnforderungHohlraumgehalt> AnforderungHohlraumgehalt { get; set; }
    }
}
