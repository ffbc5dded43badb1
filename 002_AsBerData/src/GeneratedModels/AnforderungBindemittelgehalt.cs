/*
 * Maps a table row for Entity Framework Core that stores, per Norm and SchichtMischgutTyp, a
 * permitted Unterschreitung and Ueberschreitung, plus a min and max Qualitaetsabzug for each
 * direction. All six values are non-nullable doubles with explicit column names. Both foreign keys
 * are required and paired with navigations.
 */
#nullable disable
using System.ComponentModel.DataAnnotations;
using System.ComponentModel.DataAnnotations.Schema;

namespace AsBerData.GeneratedModels
{
    public class AnforderungBindemittelgehalt
    {
        [Key]
        [Column("ID_anforderung_bindemittelgehalt")]
        public long IdAnforderungBindemittelgehalt { get; set; }
        [Column("FID_norm")]
        public long FidNorm { get; set; }
        [Column("FID_schicht_mischguttyp")]
        public long FidSchichtMischguttyp { get; set; }
        /// <summary>
        /// Each property name drops the underscores of its column, so the Column attribute carries
        /// the mapping, for example Zulaessige_unterschreitung to ZulaessigeUnterschreitung.
        /// </summary>
        [Column("Zulaessige_unterschreitung", TypeName = "DOUBLE")]
        public double ZulaessigeUnterschreitung { get; set; }
        [Column("Zulaessige_ueberschreitung", TypeName = "DOUBLE")]
        public double ZulaessigeUeberschreitung { get; set; }
        /// <summary>
        /// Each min and max pair is stored as given, and nothing in this class compares the two
        /// values or checks their order.
        /// </summary>
        [Column("Qualitaetsabzug_unterschreitung_min", TypeName = "DOUBLE")]
        public double QualitaetsabzugUnterschreitungMin { get; set; }
        [Column("Qualitaetsabzug_unterschreitung_max", TypeName = "DOUBLE")]
        public double QualitaetsabzugUnterschreitungMax { get; set; }
        [Column("Qualitaetsabzug_ueberschreitung_min", TypeName = "DOUBLE")]
        public double QualitaetsabzugUeberschreitungMin { get; set; }
        [Column("Qualitaetsabzug_ueberschreitung_max", TypeName = "DOUBLE")]
        public double QualitaetsabzugUeberschreitungMax { get; set; }

        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungBindemittelgehalt")]
        public virtual Norm FidNormNavigation { get; set; }
        [ForeignKey("FidSchichtMischguttyp")]
        [InverseProperty("AnforderungBindemittelgehalt")]
        public virtual SchichtMischgutTyp FidSchichtMischguttypNavigation { get; set; }
    }
}
