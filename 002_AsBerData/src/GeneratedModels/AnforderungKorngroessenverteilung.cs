/*
 * Maps a requirement row per Norm and Siebdurchgang that holds an allowed shortfall and an allowed
 * excess, each with its own min/max deduction pair. It is the only entity in this set keyed to
 * Siebdurchgang. It has no SchichtMischgutTyp or Strassentyp key. System is imported for
 * Nullable<double>.
 */
namespace AsBerData.GeneratedModels
{
    using System;
    using System.ComponentModel.DataAnnotations;
    using System.ComponentModel.DataAnnotations.Schema;
    using Microsoft.EntityFrameworkCore;
    
    public class AnforderungKorngroessenverteilung
    {
        [Key]
        [Column("ID_anforderung_korngroessenverteilung")]
        public long IdAnforderungKorngroessenverteilung { get; set; }
    
        [Column("FID_norm")]
        public long FidNorm { get; set; }
    
        [Column("FID_siebdurchgang")]
        public long FidSiebdurchgang { get; set; }
    
        [Column("Zulaessige_unterschreitung", TypeName="DOUBLE")]
        public double ZulaessigeUnterschreitung { get; set; }
    
        /// <summary>
        /// Nullable, so the column accepts NULL and a row may leave the excess limit unset, while
        /// ZulaessigeUnterschreitung always holds a number. Readers must handle null here.
        /// </summary>
        [Column("Zulaessige_ueberschreitung", TypeName="DOUBLE")]
        public Nullable<double> ZulaessigeUeberschreitung { get; set; }
    
        [Column("Qualitaetsabzug_unterschreitung_min", TypeName="DOUBLE")]
        public double QualitaetsabzugUnterschreitungMin { get; set; }
    
        [Column("Qualitaetsabzug_unterschreitung_max", TypeName="DOUBLE")]
        public double QualitaetsabzugUnterschreitungMax { get; set; }
    
        /// <summary>
        /// The excess deduction pair stays non-nullable even when ZulaessigeUeberschreitung is
        /// null, so such rows still store numbers in these columns.
        /// </summary>
        [Column("Qualitaetsabzug_ueberschreitung_min", TypeName="DOUBLE")]
        public double QualitaetsabzugUeberschreitungMin { get; set; }
    
        [Column("Qualitaetsabzug_ueberschreitung_max", TypeName="DOUBLE")]
        public double QualitaetsabzugUeberschreitungMax { get; set; }
    
    
        [ForeignKey("FidNorm")]
        [InverseProperty("AnforderungKorngroessenverteilung")]
        public virtual Norm FidNormNavigation { get; set; }
    
        [ForeignKey("FidSiebdurchgang")]
        [InverseProperty("AnforderungKorngroessenverteilung")]
        public virtual Siebdurchgang FidSiebdurchgangNavigation { get; set; }
    }
}
