using System;
using ProtoBuf;

namespace AsBerData.Models
{
    /// <summary>
    /// Model für Custom Sollwert
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class CustomSollwertModel : ICloneable
    {
        /// <summary>
        /// Gets or sets the SollwertUnterGrenze.
        /// </summary>
        [ProtoMember(1)]
        public double? SollwertUnterGrenze { get; set; }

        /// <summary>
        /// Gets or sets the SollwertOberGrenze.
        /// </summary>
        [ProtoMember(2)]
        public double? SollwertOberGrenze { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeUnterGrenze.
        /// </summary>
        [ProtoMember(3)]
        public double? KeineUebernahmeUnterGrenze { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeOberGrenze.
        /// </summary>
        [ProtoMember(4)]
        public double? KeineUebernahmeOberGrenze { get; set; }

        /// <summary>
        /// Gets or sets the Abzugsfaktor1.
        /// </summary>
        [ProtoMember(5)]
        public double? Abzugsfaktor1 { get; set; }

        /// <summary>
        /// Gets or sets the Abzugsfaktor2.
        /// </summary>
        [ProtoMember(6)]
        public double? Abzugsfaktor2 { get; set; }

        /// <summary>
        /// Gets or sets the Abzugsfaktor3.
        /// </summary>
        [ProtoMember(7)]
        public double? Abzugsfaktor3 { get; set; }

        /// <summary>
        /// Gets or sets the MindestAbzugsfaktor.
        /// </summary>
        [ProtoMember(8)]
        public double? MindestAbzugsfaktor { get; set; }

        /// <summary>
        /// Gets or sets the ErstpruefungVon.
        /// </summary>
        [ProtoMember(9)]
        public double ErstpruefungVon { get; set; }

        /// <summary>
        /// Gets or sets the ErstpruefungBis.
        /// </summary>
        [ProtoMember(10)]
        public double ErstpruefungBis { get; set; }

        /// <summary>
        /// Gets or sets the SollwertAbsolut.
        /// </summary>
        [ProtoMember(11)]
        public double? SollwertAbsolut { get; set; }
        /// <summary>
        /// Persisted as field 12; the other members use 1 to 11. Limits and factors are nullable so
        /// that an unset value survives storage as null, while ErstpruefungVon and ErstpruefungBis
        /// default to 0.
        /// </summary>
        [ProtoMember(12)]
        public bool HRGQualitaetsabzugUnterschreitung { get; set; }
        /// <summary>
        /// Shallow copy; since all members are value types, the copy is fully independent.
        /// </summary>
        public object Clone() //flache Kopie
        {
            return this.MemberwiseClone();
        }
    }
}
