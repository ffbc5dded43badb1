using ProtoBuf;
using System;

namespace AsBerData.Models
{
    /// <summary>
    /// Layer-thickness limits, each given as a relative and an absolute nullable pair. Protobuf
    /// numbers 1 to 7 must stay stable for stored data.
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class SchichtDickeModel : ICloneable
    {
        /// <summary>
        /// Gets or sets the SollwertRelativ.
        /// </summary>
        [ProtoMember(1)]
        public double? SollwertRelativ { get;  set; }

        /// <summary>
        /// Gets or sets the SollwertAbsolut.
        /// </summary>
        [ProtoMember(2)]
        public double? SollwertAbsolut { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeRelativ.
        /// </summary>
        [ProtoMember(3)]
        public double? KeineUebernahmeRelativ { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeAbsolut.
        /// </summary>
        [ProtoMember(4)]
        public double? KeineUebernahmeAbsolut { get; set; }

        /// <summary>
        /// Gets or sets the MaxVerguetungRelativ.
        /// </summary>
        [ProtoMember(5)]
        public double? MaxVerguetungRelativ { get; set; }

        /// <summary>
        /// Gets or sets the MaxVerguetungAbsolut.
        /// </summary>
        [ProtoMember(6)]
        public double? MaxVerguetungAbsolut { get; set; }

        /// <summary>
        /// Gets or sets the Abzugsfaktor.
        /// </summary>
        [ProtoMember(7)]
        public double? Abzugsfaktor { get; set; }
        /// <summary>
        /// Shallow copy; since all members are nullable doubles, the copy shares nothing mutable
        /// with the source.
        /// </summary>
        public object Clone() // flache Kopie
        {
            return this.MemberwiseClone();
        }
    }
}
