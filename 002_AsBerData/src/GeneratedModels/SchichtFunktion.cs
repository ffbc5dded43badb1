/*
 * Maps a lookup row with a required Funktion text and collects the SchichtMischgutTyp rows whose
 * FidSchichtFunktionNavigation points to it.
 */
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class SchichtFunktion
    {
        /// <summary>
        /// Starting with an empty set lets a new instance take children without a null check.
        /// </summary>
        public SchichtFunktion()
        {
            SchichtMischgutTyp = new HashSet<SchichtMischgutTyp>();
        }

        [Key]
        [Column("ID_schicht_funktion")]
        public long IdSchichtFunktion { get; set; }
        [Required]
        public string Funktion { get; set; }

        [InverseProperty("FidSchichtFunktionNavigation")]
        public virtual ICollection<SchichtMischgutTyp> SchichtMischgutTyp { get; set; }
    }
}
