/*
 * Maps a lookup entity with one required Vorspritzmittel text per key, found by its long primary
 * key.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class SchichtVorspritzmittel
    {
        [Key]
        [Column("ID_schicht_vorspritzmittel")]
        public long IdSchichtVorspritzmittel { get; set; }
        [Required]
        public string Vorspritzmittel { get; set; }
    }
}
