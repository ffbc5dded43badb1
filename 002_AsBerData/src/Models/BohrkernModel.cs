using ProtoBuf;
using System;
using System.Collections.Generic;
using System.Linq;

namespace AsBerData.Models
{
    /// <summary>
    /// One drill core with its measured values, the deductions derived from them and the "keine
    /// Übernahme" flags that exclude single criteria. Nummer and the other members carry protobuf
    /// numbers 1 to 21; new members need an unused number.
    /// </summary>
    [ProtoContract]
    [Serializable()]
    public class BohrkernModel : ICloneable
    {
        /// <summary>
        /// Sums only the deductions whose criterion is not flagged as "keine Übernahme"; a null
        /// deduction counts as 0. Example: thickness 120, compaction 80 with
        /// KeineUebernahmeVerdichtungsgrad set, bond null, voids 30 gives 150. Not persisted, so it
        /// is recomputed on every read.
        /// </summary>
        public double AbzugSumWithoutKeineUebernahme
        {
            get
            {
                double abzugSum = 0;

                if (!KeineUebernahmeSchichtdicke)
                {
                    if (AbzugSchichtdicke != null)
                        abzugSum += (double)AbzugSchichtdicke;
                }
                if (!KeineUebernahmeVerdichtungsgrad)
                {
                    if (AbzugVerdichtungsgrad != null)
                        abzugSum += (double)AbzugVerdichtungsgrad;
                }
                if (!KeineUebernahmeSchichtverbund)
                {
                    if (AbzugSchichtverbund != null)
                        abzugSum += (double)AbzugSchichtverbund;
                }
                if (!KeineUebernahmeHohlraumgehalt)
                {
                    if (AbzugHohlraumgehalt != null)
                        abzugSum += (double)AbzugHohlraumgehalt;
                }
                return abzugSum;
            }
        }


        [ProtoMember(1)]
        public int Nummer { get; set; }
        /// <summary>
        /// Gets or sets the Bezeichnung.
        /// </summary>
        [ProtoMember(2)]
        public string Bezeichnung { get; set; }

        /// <summary>
        /// Gets or sets the Prueflosflaeche.
        /// </summary>
        [ProtoMember(3)]
        public float Prueflosflaeche { get; set; }

        /// <summary>
        /// Gets or sets the Raumdichte.
        /// </summary>
        [ProtoMember(4)]
        public double? Raumdichte { get; set; }

        /// <summary>
        /// Gets or sets the Schichtdicke.
        /// </summary>
        [ProtoMember(5)]
        public double? Schichtdicke { get; set; }

        /// <summary>
        /// Gets or sets the Verdichtungsgrad.
        /// </summary>
        [ProtoMember(6)]
        public double? Verdichtungsgrad { get; set; }

        /// <summary>
        /// Gets or sets the MischgutverbrauchEinbauIst.
        /// </summary>
        [ProtoMember(7)]
        public double? MischgutverbrauchE_I { get; set; }

        /// <summary>
        /// Gets or sets the MischgutverbrauchEinbauSoll.
        /// </summary>
        [ProtoMember(8)]
        public double? MischgutverbrauchE_S { get; set; }

        /// <summary>
        /// Gets or sets the MischgutverbrauchTonnen.
        /// </summary>
        [ProtoMember(9)]
        public double? MischgutverbrauchTonnen { get; set; }

        /// <summary>
        /// Gets or sets the MischgutverbrauchM2.
        /// </summary>
        [ProtoMember(10)]
        public double? MischgutverbrauchM2 { get; set; }

        /// <summary>
        /// Gets or sets the Schichtverbund.
        /// </summary>
        [ProtoMember(11)]
        public double? Schichtverbund { get; set; }

        /// <summary>
        /// Gets or sets the Hohlraumgehalt.
        /// </summary>
        [ProtoMember(12)]
        public double? Hohlraumgehalt { get; set; }

        /// <summary>
        /// Gets or sets the AbzugSchichtdicke.
        /// </summary>
        [ProtoMember(13)]
        public double? AbzugSchichtdicke { get; set; }

        /// <summary>
        /// Gets or sets the AbzugVerdichtungsgrad.
        /// </summary>
        [ProtoMember(14)]
        public double? AbzugVerdichtungsgrad { get; set; }

        /// <summary>
        /// Gets or sets the AbzugSchichtverbund.
        /// </summary>
        [ProtoMember(15)]
        public double? AbzugSchichtverbund { get; set; }

        /// <summary>
        /// Gets or sets the AbzugHohlraumgehalt.
        /// </summary>
        [ProtoMember(16)]
        public double? AbzugHohlraumgehalt { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeSchichtdicke.
        /// </summary>
        [ProtoMember(17)]
        public bool KeineUebernahmeSchichtdicke { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeVerdichtungsgrad.
        /// </summary>
        [ProtoMember(18)]
        public bool KeineUebernahmeVerdichtungsgrad { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeSchichtverbund.
        /// </summary>
        [ProtoMember(19)]
        public bool KeineUebernahmeSchichtverbund { get; set; }

        /// <summary>
        /// Gets or sets the KeineUebernahmeHohlraumgehalt.
        /// </summary>
        [ProtoMember(20)]
        public bool KeineUebernahmeHohlraumgehalt { get; set; }

        /// <summary>
        /// Gets or sets the LstAuswahlMischgutanalysen.
        /// </summary>
        [ProtoMember(21)]
        public List<LeistungserklaerungMGAModel> LstAuswahlMischgutanalysen { get; set; }

        /// <summary>
        /// True as soon as any single criterion is excluded, so one flag marks the whole core.
        /// </summary>
        public bool KeineUebernahme
        {
            get { return KeineUebernahmeSchichtdicke || KeineUebernahmeVerdichtungsgrad || KeineUebernahmeSchichtverbund || KeineUebernahmeHohlraumgehalt; }
        }

        /// <summary>
        /// Mean bulk density of the selected mixture analyses. A null or empty list yields 0 rather
        /// than an exception from Average, so callers must treat 0 as "no selection". Example:
        /// densities 2.40 and 2.44 give 2.42.
        /// </summary>
        public double MWMGARaumdichte { get
            {
                double mwMGARaumdichte = 0;
                if (LstAuswahlMischgutanalysen != null)
                {
                    if (LstAuswahlMischgutanalysen.Count > 0)
                    {
                        mwMGARaumdichte = LstAuswahlMischgutanalysen.Average(x => x.Raumdichte);
                    }
                }
                return mwMGARaumdichte;
            } }

        /// <summary>
        /// Shallow copy: LstAuswahlMischgutanalysen is the same list instance in both objects, so
        /// adding to or removing from it on the copy also changes the original.
        /// </summary>
        public object Clone() // flache Kopie
        {
            return this.MemberwiseClone();
        }
    }
}
