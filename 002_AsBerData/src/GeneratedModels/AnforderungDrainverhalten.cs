/*
 * Maps a table row for Entity Framework Core that holds a Sollwert and a min and max
 * Qualitaetsabzug, all non-nullable doubles, for one Norm and one SchichtMischgutTyp. Each of
 * these is reached through a required foreign key and its navigation.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AnforderungDrainverhalten
    {
        [Key]
        [Column("ID_anforderung_drainverhalten")]
        public long IdAnforderungDrainverhalten { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        /// <summary>
        /// No column name is given, so the column is named Sollwert, and TypeName sets its store
        /// type to DOUBLE.
        /// </summary>
        [Column(TypeName = "DOUBLE")]
        public double Sollwert { get; set; }
        /// <summary>
        /// Qualitaetsabzug_min and Qualitaetsabzug_max are read and written independently, and the
        /// class enforces no order between them.
        /// </summary>
        [Column("Qualitaetsabzug_min", TypeName = "DOUBLE")]
        public double QualitaetsabzugMin { get; set; }
        [Column("Qualitaetsabzug_max", TypeName = "DOUBLE")]
        public double QualitaetsabzugMax { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungDrainverhalten")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungDrainverhalten")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
