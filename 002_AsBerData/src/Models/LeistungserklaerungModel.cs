using ProtoBuf;
using System;
using System.Collections.Generic;

namespace AsBerData.Models
{
    /// <summary>
    /// Model für Leistungserklärung
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class LeistungserklaerungModel : ICloneable
    {
        /// <summary>
        /// Back reference to the owning layer. It has no ProtoMember, so serialization does not
        /// write it; Clone reassigns it by hand, and after plain deserialization it stays null.
        /// </summary>
        public SchichtModel SchichtModel { get; set; }
        /// <summary>
        /// Gets or sets the Nummer.
        /// </summary>
        [ProtoMember(1)]
        public int Nummer { get; set; }

        /// <summary>
        /// Gets or sets the BindemittelgehaltCustomSollwert.
        /// </summary>
        [ProtoMember(2)]
        public CustomSollwertModel BindemittelgehaltCustomSollwert { get; set; }

        /// <summary>
        /// Gets or sets the Siebdurchgang2CustomSollwert.
        /// </summary>
        [ProtoMember(3)]
        public CustomSollwertModel Siebdurchgang2CustomSollwert { get; set; }

        /// <summary>
        /// Gets or sets the SiebdurchgangGrobsiebCustomSollwert.
        /// </summary>
        [ProtoMember(4)]
        public CustomSollwertModel SiebdurchgangGrobsiebCustomSollwert { get; set; }

        /// <summary>
        /// Gets or sets the Siebdurchgang0063CustomSollwert.
        /// </summary>
        [ProtoMember(5)]
        public CustomSollwertModel Siebdurchgang0063CustomSollwert { get; set; }

        /// <summary>
        /// Gets or sets the AnzahlMGA.
        /// </summary>
        [ProtoMember(6)]
        public int AnzahlMGA { get; set; }

        /// <summary>
        /// Gets or sets the LstMischgutanalysen.
        /// </summary>
        [ProtoMember(7)]
        public List<LeistungserklaerungMGAModel> LstMischgutanalysen { get; set; }

        /// <summary>
        /// Gets or sets the RaumdichteMW.
        /// </summary>
        [ProtoMember(8)]
        public double RaumdichteMW { get; set; }

        /// <summary>
        /// Gets or sets the Anmerkung.
        /// </summary>
        [ProtoMember(9)]
        public string Anmerkung { get; set; }

        /// <summary>
        /// Gets or sets the MaxMischgutAbzug.
        /// </summary>
        [ProtoMember(10)]
        public double? MaxMischgutAbzug { get; set; }

        /// <summary>
        /// Gets or sets the SpurbildungCustomSollwert.
        /// </summary>
        [ProtoMember(11)]
        public CustomSollwertModel SpurbildungCustomSollwert { get; set; }

        /// <summary>
        /// Gets or sets the KalkhydratCustomSollwert.
        /// </summary>
        [ProtoMember(12)]
        public CustomSollwertModel KalkhydratCustomSollwert { get; set; }

        /// <summary>
        /// Gets or sets the PSVCustomSollwert.
        /// </summary>
        [ProtoMember(13)]
        public CustomSollwertModel PSVCustomSollwert { get; set; }

        /// <summary>
        /// Gets or sets the BindemittelgehaltEnabled.
        /// </summary>
        [ProtoMember(14)]
        public bool BindemittelgehaltEnabled { get; set; }

        /// <summary>
        /// Gets or sets the Siebdurchgang2Enabled.
        /// </summary>
        [ProtoMember(15)]
        public bool Siebdurchgang2Enabled { get; set; }

        /// <summary>
        /// Gets or sets the SiebdurchgangGrobsiebEnabled.
        /// </summary>
        [ProtoMember(16)]
        public bool SiebdurchgangGrobsiebEnabled { get; set; }

        /// <summary>
        /// Gets or sets the Siebdurchgang0063Enabled.
        /// </summary>
        [ProtoMember(17)]
        public bool Siebdurchgang0063Enabled { get; set; }

        /// <summary>
        /// Gets or sets the SpurbildungEnabled.
        /// </summary>
        [ProtoMember(18)]
        public bool SpurbildungEnabled { get; set; }

        /// <summary>
        /// Gets or sets the PSVEnabled.
        /// </summary>
        [ProtoMember(19)]
        public bool PSVEnabled { get; set; }

        /// <summary>
        /// Gets or sets the KalkhydratEnabled.
        /// </summary>
        [ProtoMember(20)]
        public bool KalkhydratEnabled { get; set; }
        /// <summary>
        /// Initializes a new instance of the <see cref="LeistungserklaerungModel"/> class.
        /// </summary>
        public LeistungserklaerungModel() { }
        /// <summary>
        /// Initializes a new instance of the <see cref="LeistungserklaerungModel"/> class.
        /// </summary>
        /// <param name="_sm">The sm.</param>
        public LeistungserklaerungModel(SchichtModel _sm)
        {
            // Each criterion gets its own empty target-value object so later code can set limits
            // without null checks. Sharing one instance would let an edit to one criterion change
            // all of them.
            BindemittelgehaltCustomSollwert = new CustomSollwertModel();
            Siebdurchgang2CustomSollwert = new CustomSollwertModel();
            SiebdurchgangGrobsiebCustomSollwert = new CustomSollwertModel();
            Siebdurchgang0063CustomSollwert = new CustomSollwertModel();
            SpurbildungCustomSollwert = new CustomSollwertModel();
            KalkhydratCustomSollwert = new CustomSollwertModel();
            PSVCustomSollwert = new CustomSollwertModel();
            SchichtModel = _sm;
            // All criteria start enabled.
            BindemittelgehaltEnabled = true;
            Siebdurchgang2Enabled = true;
            SiebdurchgangGrobsiebEnabled = true;
            Siebdurchgang0063Enabled = true;
            SpurbildungEnabled = true;
            PSVEnabled = true;
            KalkhydratEnabled = true;
        }
        /// <summary>
        /// Deep copy through a protobuf round trip, so the target-value objects and the analyses
        /// list are new instances. Only members marked ProtoMember are carried over.
        /// </summary>
        public object Clone()
        {
            var clone = Serializer.DeepClone(this);
            // The round trip drops the unserialized back reference, so it is reassigned here; both
            // objects then point to the same SchichtModel.
            clone.SchichtModel = SchichtModel;
            // An empty list can come back from the round trip as null. This keeps an empty list on
            // the original as an empty list on the copy instead of turning it into null.
            if (LstMischgutanalysen != null && clone.LstMischgutanalysen == null)
                clone.LstMischgutanalysen = new List<LeistungserklaerungMGAModel>();
            return clone;
        }
    }
}
