/*
 * Joins one SchichtMischgutTyp row to one SchichtBindemittelSorte row and gives the link its own
 * surrogate key. Both foreign keys are non-nullable, so each link needs both ends.
 */
using Microsoft.EntityFrameworkCore;
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;
using ProtoBuf;

namespace AsBerData.GeneratedModels
{
    [Table("SchichtMischgutTyp_Bindemittel")]
    public class SchichtMischgutTypBindemittel
    {
        [Key]
        [Column("ID_schicht_mischgut_typ_bindemittel")]
        public long IdSchichtMischgutTypBindemittel {get; set;}
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp {get; set;}
        [Column("FID_schicht_bindemittelsorte")]
        public long FidSchichtBindemittelsorte {get; set;}

        [ForeignKey("FidSchichtBindemittelsorte")]
        [InverseProperty("SchichtMischgutTypBindemittel")]
        public virtual SchichtBindemittelSorte FidSchichtBindemittelsorteNavigation {get; set;}
        /// <summary>
        /// InverseProperty matches the SchichtMischgutTypBindemittel collection on
        /// SchichtMischgutTyp.
        /// </summary>
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("SchichtMischgutTypBindemittel")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation {get; set;}
    }
}
