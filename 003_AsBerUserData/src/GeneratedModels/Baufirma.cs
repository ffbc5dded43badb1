/*
 * Entity for the Baufirma set, keyed by a string. The Column attributes map properties to the
 * underscored column names, and Firmenname is required.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerUserData.GeneratedModels
{
    public class Baufirma
    {
        [Key]
        [Column("ID_baufirma")]
        public string IdBaufirma { get; set; }
        [Required]
        public string Firmenname { get; set; }
        [Column("Strasse_hausnummer")]
        public string StrasseHausnummer { get; set; }
        [Column("PLZ_ort")]
        public string PlzOrt { get; set; }
        public string Anmerkung { get; set; }
    }
}
