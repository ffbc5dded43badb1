/*
 * Maps a lookup entity holding one required SpezialAnforderung text per key; without a Table
 * attribute, the table name follows convention.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class SchichtSpezialAnforderung
    {
        [Key]
        [Column("ID_schicht_spezialanforderung")]
        public long IdSchichtSpezialanforderung { get; set; }
        [Required]
        public string SpezialAnforderung { get; set; }
    }
}
