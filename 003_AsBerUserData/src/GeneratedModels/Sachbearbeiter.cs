/*
 * Entity for the Sachbearbeiter set, keyed by a string. It requires first and last names and
 * derives a display name.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerUserData.GeneratedModels
{
    public class Sachbearbeiter
    {
        [Key]
        [Column("ID_sachbearbeiter")]
        public string IdSachbearbeiter { get; set; }
        public string Titel { get; set; }
        [Required]
        public string Vorname { get; set; }
        [Required]
        public string Nachname { get; set; }

        public string VollerName
        {
            get
            {
                // Example: Titel "Dr.", Vorname "Anna" and Nachname "Meier" give "Dr. Anna Meier".
                // A null or empty Titel gives "Anna Meier".
                if (string.IsNullOrEmpty(Titel))
                    return Vorname + " " + Nachname;

                else
                    return Titel + " " + Vorname + " " + Nachname;
            }
        }
    }
}
