/*
 * Defines a bitumen type, identified by a long key and a required label. Four kinds of requirement
 * and deduction rows point to it through their FidBitumenartNavigation property, and each of those
 * links appears here as a collection.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class Bitumenart
    {
        /// <summary>
        /// Each collection starts as an empty HashSet, so a new instance can have related rows
        /// added without a null check.
        /// </summary>
        public Bitumenart()
        {
            AbzugHaftzugfestigkeit = new HashSet<AbzugHaftzugfestigkeit>();
            AbzugSchubfestigkeit = new HashSet<AbzugSchubfestigkeit>();
            AnforderungHaftzugfestigkeit = new HashSet<AnforderungHaftzugfestigkeit>();
            AnforderungSchubfestigkeit = new HashSet<AnforderungSchubfestigkeit>();
        }

        [Key]
        [Column("ID_bitumenart")]
        public long IdBitumenart { get; set; }
        /// <summary>
        /// Required makes the label non-nullable in the schema and fails validation when it is
        /// null.
        /// </summary>
        [Required]
        public string Bezeichnung { get; set; }

        /// <summary>
        /// All four collections name FidBitumenartNavigation, which must exist on each dependent
        /// class.
        /// </summary>
        [InverseProperty("FidBitumenartNavigation")]
        public virtual ICollection<AbzugHaftzugfestigkeit> AbzugHaftzugfestigkeit { get; set; }
        [InverseProperty("FidBitumenartNavigation")]
        public virtual ICollection<AbzugSchubfestigkeit> AbzugSchubfestigkeit { get; set; }
        [InverseProperty("FidBitumenartNavigation")]
        public virtual ICollection<AnforderungHaftzugfestigkeit> AnforderungHaftzugfestigkeit { get; set; }
        [InverseProperty("FidBitumenartNavigation")]
        public virtual ICollection<AnforderungSchubfestigkeit> AnforderungSchubfestigkeit { get; set; }
    }
}
