using ProtoBuf;
using System;

namespace AsBerData.Models
{
    /// <summary>
    /// Model für Leistungserklärungsmischgutanalyse
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class LeistungserklaerungMGAModel
    {
        /// <summary>
        /// Sum of all seven mixture deductions, ignoring the "keine Übernahme" flags; null counts
        /// as 0. Example: binder 50, 0.063 sieve 20, the rest null gives 70. Derived, not stored.
        /// </summary>
        public double AbzugSum
        {
            get
            {
                double abzugSum = 0;
                if (AbzugBindemittelgehalt != null)
                    abzugSum += (double)AbzugBindemittelgehalt;
                if (AbzugSiebdurchgang0063 != null)
                    abzugSum += (double)AbzugSiebdurchgang0063;
                if (AbzugSiebdurchgang2 != null)
                    abzugSum += (double)AbzugSiebdurchgang2;
                if (AbzugSiebdurchgangGrobsieb != null)
                    abzugSum += (double)AbzugSiebdurchgangGrobsieb;
                if (AbzugKalkhydrat != null)
                    abzugSum += (double)AbzugKalkhydrat;
                if (AbzugPSV != null)
                    abzugSum += (double)AbzugPSV;
                if (AbzugSpurbildung != null)
                    abzugSum += (double)AbzugSpurbildung;
                return abzugSum;
            }
        }

        /// <summary>
        /// Same sum as AbzugSum, but each deduction is left out when its own "keine Übernahme" flag
        /// is set. Example: binder 50 with KeineUebernahmeBindemittelgehalt set, 0.063 sieve 20
        /// gives 20 here and 70 in AbzugSum. A new criterion has to be added to both sums and to
        /// KeineUebernahme.
        /// </summary>
        public double AbzugSumWithoutKeineUebernahme
        {
            get
            {
                double abzugSum = 0;
                if (!KeineUebernahmeBindemittelgehalt)
                {
                    if (AbzugBindemittelgehalt != null)
                        abzugSum += (double)AbzugBindemittelgehalt;
                }
                if (!KeineUebernahmeKalkhydrat)
                {
                    if (AbzugKalkhydrat != null)
                        abzugSum += (double)AbzugKalkhydrat;
                }
                if (!KeineUebernahmePSV)
                {
                    if (AbzugPSV != null)
                        abzugSum += (double)AbzugPSV;
                }
                if (!KeineUebernahmeSiebdurchgang0063)
                {
                    if (AbzugSiebdurchgang0063 != null)
                        abzugSum += (double)AbzugSiebdurchgang0063;
                }
                if (!KeineUebernahmeSiebdurchgang2)
                {
                    if (AbzugSiebdurchgang2 != null)
                        abzugSum += (double)AbzugSiebdurchgang2;
                }
                if (!KeineUebernahmeSiebdurchgangGrobsieb)
                {
                    if (AbzugSiebdurchgangGrobsieb != null)
                        abzugSum += (double)AbzugSiebdurchgangGrobsieb;
                }
                if (!KeineUebernahmeSpurbildung)
                {
                    if (AbzugSpurbildung != null)
                        abzugSum += (double)AbzugSpurbildung;
                }
                return abzugSum;
            }
        }

        /// <summary>
        /// Gets or sets the LeistungserklaerungNummer.
        /// </summary>
        [ProtoMember(1)]
        public int LeistungserklaerungNummer { get; set; }

        /// <summary>
        /// Gets or sets the Nummer.
        /// </summary>
        [ProtoMember(2)]
        public int Nummer { get; set; }

        /// <summary>
        /// Gets or sets the Prueflosflaeche.
        /// </summary>
        [ProtoMember(3)]
        public float Prueflosflaeche { get; set; }

        /// <summary>
        /// Gets or sets the Bindemittelgehalt.
        /// </summary>
        [ProtoMember(4)]
        public double? Bindemittelgehalt { get; set; }

        /// <summary>
        /// Gets or sets the Siebdurchgang2.
        /// </summary>
        [ProtoMember(5)]
        public double? Siebdurchgang2 { get; set; }

        /// <summary>
        /// Gets or sets the SiebdurchgangGrobsieb.
        /// </summary>
        [ProtoMember(6)]
        public double? SiebdurchgangGrobsieb { get; set; }

        /// <summary>
        /// Gets or sets the Siebdurchgang0063.
        /// </summary>
        [ProtoMember(7)]
        public double? Siebdurchgang0063 { get; set; }

        /// <summary>
        /// Gets or sets the Raumdichte.
        /// </summary>
        [ProtoMember(8)]
        public double Raumdichte { get; set; }

        /// <summary>
        /// Gets or sets the AbzugBindemittelgehalt.
        /// </summary>
        [ProtoMember(9)]
        public double? AbzugBindemittelgehalt { get; set; }

        /// <summary>
        /// Gets or sets the AbzugSiebdurchgang2.
        /// </summary>
        [ProtoMember(10)]
        public double? AbzugSiebdurchgang2 { get; set; }

        /// <summary>
        /// Gets or sets the AbzugSiebdurchgangGrobsieb.
        /// </summary>
        [ProtoMember(11)]
        public double? AbzugSiebdurchgangGrobsieb { get; set; }

        /// <summary>
        /// Gets or sets the AbzugSiebdurchgang0063.
        /// </summary>
        [ProtoMember(12)]
        public double? AbzugSiebdurchgang0063 { get; set; }

        /// <summary>
        /// Gets or sets the Spurbildung.
        /// </summary>
        [ProtoMember(14)]
        public double? Spurbildung { get; set; }

        /// <summary>
        /// Gets or sets the PSV.
        /// </summary>
        [ProtoMember(15)]
        public double? PSV { get; set; }

        /// <summary>
        /// Gets or sets the Kalkhydrat.
        /// </summary>
        [ProtoMember(16)]
        public double? Kalkhydrat { get; set; }

        /// <summary>
        /// Gets or sets the AbzugSpurbildung.
        /// </summary>
        [ProtoMember(17)]
        public double? AbzugSpurbildung { get; set; }

        /// <summary>
        /// Gets or sets the AbzugPSV.
        /// </summary>
        [ProtoMember(18)]
        public double? AbzugPSV { get; set; }

        /// <summary>
        /// Gets or sets the AbzugKalkhydrat.
        /// </summary>
        [ProtoMember(19)]
        public double? AbzugKalkhydrat { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeBindemittelgehalt.
        /// </summary>
        [ProtoMember(20)]
        public bool KeineUebernahmeBindemittelgehalt { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeSiebdurchgang2.
        /// </summary>
        [ProtoMember(21)]
        public bool KeineUebernahmeSiebdurchgang2 { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeSiebdurchgangGrobsieb.
        /// </summary>
        [ProtoMember(22)]
        public bool KeineUebernahmeSiebdurchgangGrobsieb { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeSiebdurchgang0063.
        /// </summary>
        [ProtoMember(23)]
        public bool KeineUebernahmeSiebdurchgang0063 { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeSpurbildung.
        /// </summary>
        [ProtoMember(24)]
        public bool KeineUebernahmeSpurbildung { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmePSV.
        /// </summary>
        [ProtoMember(25)]
        public bool KeineUebernahmePSV { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeKalkhydrat.
        /// </summary>
        [ProtoMember(26)]
        public bool KeineUebernahmeKalkhydrat { get; set; }

        /// <summary>
        /// Gets or sets the Bezeichnung.
        /// </summary>
        [ProtoMember(27)]
        public string Bezeichnung { get; set; }

        /// <summary>
        /// True when any criterion is excluded; it is derived on each read and not stored.
        /// </summary>
        public  bool KeineUebernahme
        {
            get { return KeineUebernahmeBindemittelgehalt || KeineUebernahmeSiebdurchgang2 || KeineUebernahmeSiebdurchgangGrobsieb || KeineUebernahmeSiebdurchgang0063 || KeineUebernahmeSpurbildung || KeineUebernahmePSV || KeineUebernahmeKalkhydrat; }
        }
    }
}
