using ProtoBuf;
using System;
using System.Collections.Generic;

namespace AsBerData.Models
{
    /// <summary>
    /// Root of a stored project. Every persisted member carries a fixed protobuf field number;
    /// renumbering or reusing a number breaks reading of already stored data. Nullable members stay
    /// null when absent in the data, while the DateTime and long members fall back to their
    /// defaults (DateTime.MinValue and 0).
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class BauprojektModel
    {
        /// <summary>
        /// Gets or sets the Schichten.
        /// </summary>
        [ProtoMember(1)]
        public List<SchichtModel> Schichten { get; set; }

        /// <summary>
        /// Gets or sets the FirmaID.
        /// </summary>
        [ProtoMember(2)]
        public string FirmaID { get; set; }

        /// <summary>
        /// Gets or sets the SachbearbeiterID.
        /// </summary>
        [ProtoMember(3)]
        public string SachbearbeiterID { get; set; }

        /// <summary>
        /// Gets or sets the Erstelldatum.
        /// </summary>
        [ProtoMember(4)]
        public DateTime Erstelldatum { get; set; }

        /// <summary>
        /// Gets or sets the Strasse.
        /// </summary>
        [ProtoMember(5)]
        public string Strasse { get; set; }

        /// <summary>
        /// Gets or sets the Kilometrierung.
        /// </summary>
        [ProtoMember(6)]
        public string Kilometrierung { get; set; }

        /// <summary>
        /// Gets or sets the Baulos.
        /// </summary>
        [ProtoMember(7)]
        public string Baulos { get; set; }

        /// <summary>
        /// Gets or sets the BaufirmaID.
        /// </summary>
        [ProtoMember(8)]
        public string BaufirmaID { get; set; }


        /// <summary>
        /// Gets or sets the Stichtag.
        /// </summary>
        [ProtoMember(9)]
        public DateTime Stichtag { get; set; }

        /// <summary>
        /// Gets or sets the Anmerkung.
        /// </summary>
        [ProtoMember(10)]
        public string Anmerkung { get; set; }

        /// <summary>
        /// Gets or sets the StrassentypID.
        /// </summary>
        [ProtoMember(11)]
        public long StrassentypID { get; set; }

        /// <summary>
        /// Gets or sets the BnlwID.
        /// </summary>
        [ProtoMember(12)]
        public long BnlwID { get; set; }

        /// <summary>
        /// Gets or sets the MaxAbweichungGesamtschichtdicke.
        /// </summary>
        [ProtoMember(13)]
        public double? MaxAbweichungGesamtschichtdicke { get; set; }

        /// <summary>
        /// Gets or sets the MaxGesamtAbzug.
        /// </summary>
        [ProtoMember(14)]
        public double? MaxGesamtAbzug { get; set; }
    }
}
