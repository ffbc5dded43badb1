using ProtoBuf;
using System;

namespace AsBerData.Models
{
    /// <summary>
    /// Free-form quality deduction with a description and an amount; members are numbered 1 to 3
    /// for protobuf.
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class QualitaetsabzugModel : ICloneable
    {
        /// <summary>
        /// Gets or sets the Beschreibung.
        /// </summary>
        [ProtoMember(1)]
        public string Beschreibung { get; set; }

        /// <summary>
        /// Gets or sets the Abzug.
        /// </summary>
        [ProtoMember(2)]
        public double Abzug { get; set; }
        [ProtoMember(3)]
        public int Nummer { get; set; }
        /// <summary>
        /// Shallow copy; since all members are values or strings, it is independent of the source.
        /// </summary>
        public object Clone() // flache Kopie
        {
            return this.MemberwiseClone();
        }
    }
}
