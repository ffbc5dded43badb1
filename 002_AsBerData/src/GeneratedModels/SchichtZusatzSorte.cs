/*
 * Maps a lookup entity with one required Zusatzsorte text per key; the table name follows
 * convention.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class SchichtZusatzSorte
    {
        [Key]
        [Column("ID_schicht_zusatzsorte")]
        public long IdSchichtZusatzsorte { get; set; }
        [Required]
        public string Zusatzsorte { get; set; }
    }
}
