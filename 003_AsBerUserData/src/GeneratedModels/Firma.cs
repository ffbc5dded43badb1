/*
 * Entity for the Firma set, with the same shape as Baufirma. It is keyed by IdFirma and uses the
 * same underscored column mappings.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerUserData.GeneratedModels
{
    public class Firma
    {
        [Key]
        [Column("ID_firma")]
        public string IdFirma { get; set; }
        [Required]
        public string Firmenname { get; set; }
        [Column("Strasse_hausnummer")]
        public string StrasseHausnummer { get; set; }
        [Column("PLZ_ort")]
        public string PlzOrt { get; set; }
        public string Anmerkung { get; set; }
    }
}
