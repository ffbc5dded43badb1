/*
 * Maps a row with a long key and a Groesstkorn number stored in an INT column, and declares no
 * navigation properties.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class SchichtGroesstkorn
    {
        [Key]
        [Column("ID_schicht_groesstkorn")]
        public long IdSchichtGroesstkorn { get; set; }
        [Column(TypeName = "INT")]
        public long Groesstkorn { get; set; }
    }
}
