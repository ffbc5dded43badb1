/*
 * Maps one requirement row to properties through data-annotation attributes. A target value and a
 * minimum and maximum quality deduction are tied to a norm, a layer-mix type and a road type by
 * three long foreign keys. Each key is paired with a navigation property that points back to a
 * collection on the referenced class.
 */
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AnforderungStufeFertigerbahn
    {
        [Key]
        [Column("ID_anforderung_stufe_fertigerbahn")]
        public long IdAnforderungStufeFertigerbahn { get; set; }
        /// <summary>
        /// The foreign keys are non-nullable longs, so every row needs all three references.
        /// </summary>
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        [Column("FID_strassentyp")]
        public long FidStrassentyp { get; set; }
        /// <summary>
        /// No column name is given, so this maps to a column named Sollwert; only the store type is
        /// set.
        /// </summary>
        [Column(TypeName = "DOUBLE")]
        public double Sollwert { get; set; }
        [Column("Qualitaetsabzug_min", TypeName = "DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
        [Column("Qualitaetsabzug_max", TypeName = "DOUBLE")]
        public double QualitaetsabzugMax { get; set; }

        /// <summary>
        /// ForeignKey must name the key property exactly, and InverseProperty must match the
        /// collection name on Norm, or the two ends are not linked as one relationship.
        /// </summary>
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungStufeFertigerbahn")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungStufeFertigerbahn")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
        [ForeignKey("FidStrassentyp")]
        [InverseProperty("AnforderungStufeFertigerbahn")]
        public virtual Strassentyp FidStrassentypNavigation { get; set; }
    }
}
