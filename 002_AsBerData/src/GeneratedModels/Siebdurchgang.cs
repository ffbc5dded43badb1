/*
 * Maps a lookup entity with a required Bezeichnung, which both AbzugKorngroessenverteilung and
 * AnforderungKorngroessenverteilung rows reference through their FidSiebdurchgangNavigation
 * properties.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class Siebdurchgang
    {
        public Siebdurchgang()
        {
            // Both collections start empty, so related rows can be attached to a new instance
            // before it is saved.
            AbzugKorngroessenverteilung = new HashSet<AbzugKorngroessenverteilung>();
            AnforderungKorngroessenverteilung = new HashSet<AnforderungKorngroessenverteilung>();
        }

        [Key]
        [Column("ID_siebdurchgang")]
        public long IdSiebdurchgang { get; set; }
        [Required]
        public string Bezeichnung { get; set; }

        /// <summary>
        /// InverseProperty pairs this collection with FidSiebdurchgangNavigation on
        /// AbzugKorngroessenverteilung; the next one does the same for
        /// AnforderungKorngroessenverteilung.
        /// </summary>
        [InverseProperty("FidSiebdurchgangNavigation")]
        public virtual ICollection<AbzugKorngroessenverteilung> AbzugKorngroessenverteilung { get; set; }
        [InverseProperty("FidSiebdurchgangNavigation")]
        public virtual ICollection<AnforderungKorngroessenverteilung> AnforderungKorngroessenverteilung { get; set; }
    }
}
