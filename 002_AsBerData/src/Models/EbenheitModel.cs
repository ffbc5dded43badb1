using System;
using ProtoBuf;

namespace AsBerData.Models
{
    /// <summary>
    /// Model für Ebenheiten
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class EbenheitModel : ICloneable
    {
        /// <summary>
        /// Gets or sets the Kilometrierung.
        /// </summary>
        [ProtoMember(1)]
        public double Kilometrierung { get; set; }

        /// <summary>
        /// Gets or sets the Lage.
        /// </summary>
        [ProtoMember(2)]
        public string Lage { get; set; }

        /// <summary>
        /// Gets or sets the Breite.
        /// </summary>
        [ProtoMember(3)]
        public double Breite { get; set; }

        /// <summary>
        /// Gets or sets the AbweichungEbenheit.
        /// </summary>
        [ProtoMember(4)]
        public double AbweichungEbenheit { get; set; }

        /// <summary>
        /// Gets or sets the AbzugEbenheit.
        /// </summary>
        [ProtoMember(5)]
        public double? AbzugEbenheit { get; set; }
        /// <summary>
        /// Field 6 is the last protobuf number in use here; a new member needs 7 or higher.
        /// </summary>
        [ProtoMember(6)]
        public int Nummer { get; set; }
        /// <summary>
        /// Derived, not stored: a null deduction itself marks the reading as "keine Übernahme", so
        /// setting AbzugEbenheit to 0 instead of null changes this result.
        /// </summary>
        public bool KeineUebernahme { get { return AbzugEbenheit == null; } }
        /// <summary>
        /// Shallow copy; the members are values or an immutable string, so the copy does not share
        /// mutable state.
        /// </summary>
        public object Clone() // flache Kopie
        {
            return this.MemberwiseClone();
        }
    }
}
