/*
 * Holds the data for one pavement layer: mix, thickness, area, prices, linked declarations, drill
 * cores, flatness entries and custom target values. Protobuf-net stores it through numbered
 * members. SchichtName derives a label from Nummer. AbweichungRVS reports whether any custom
 * target value or thickness override is set. The numbered constructor fills in the nested models
 * and OK flags, and Clone makes a deep copy through a protobuf round trip, then restores the
 * declarations' links to the copied layer.
 */
using System;
using System.Collections.Generic;

namespace AsBerData.Models
{
    /// <summary>
    /// The numbers in the ProtoMember attributes, 1 to 39, are the wire tags protobuf-net writes,
    /// so stored data only reads back correctly while each member keeps its number and no number is
    /// reused.
    /// </summary>
    [ProtoBuf.ProtoContract]
    [Serializable()]
    public class SchichtModel : ICloneable
    {
        [ProtoBuf.ProtoMember(1)]
        public int Nummer { get; set; }
        [ProtoBuf.ProtoMember(2)]
        public long MischgutTypID { get; set; }
        [ProtoBuf.ProtoMember(3)]
        public int Groesstkorn { get; set; }
        [ProtoBuf.ProtoMember(4)]
        public string Funktion { get; set; }
        [ProtoBuf.ProtoMember(5)]
        public long BindemittelSorteID { get; set; }
        [ProtoBuf.ProtoMember(6)]
        public long GesteinsklasseID { get; set; }
        [ProtoBuf.ProtoMember(7)]
        public string Zusatz { get; set; }
        [ProtoBuf.ProtoMember(8)]
        public string Mischgutbezeichnung { get; set; }
        [ProtoBuf.ProtoMember(9)]
        public string SpezielleAnforderungen { get; set; }
        [ProtoBuf.ProtoMember(10)]
        public float Solldicke { get; set; }
        [ProtoBuf.ProtoMember(11)]
        public float Flaeche { get; set; }
        [ProtoBuf.ProtoMember(12)]
        public decimal Einheitspreis { get; set; }
        [ProtoBuf.ProtoMember(13)]
        public long VorspritzmittelBitumenArtID { get; set; }
        [ProtoBuf.ProtoMember(14)]
        public int BohrkernAnzahl { get; set; }
        [ProtoBuf.ProtoMember(15)]
        public int LeistungsErklaerungAnzahl { get; set; }
        [ProtoBuf.ProtoMember(16)]
        public List<LeistungserklaerungModel> LstLeistungserklaerungen { get; set; }
        [ProtoBuf.ProtoMember(17)]
        public List<BohrkernModel> LstBohrkerne { get; set; }
        [ProtoBuf.ProtoMember(18)]
        public int AnteilKA { get; set; }
        [ProtoBuf.ProtoMember(19)]
        public string Anmerkung { get; set; }
        [ProtoBuf.ProtoMember(20)]
        public SchichtDickeModel SchichtDicke { get; set; }
        [ProtoBuf.ProtoMember(21)]
        public CustomSollwertModel VerdichtungsgradCustomSollwert { get; set; }
        [ProtoBuf.ProtoMember(22)]
        public double? MischgutMehrverbrauch { get; set; }
        [ProtoBuf.ProtoMember(23)]
        public CustomSollwertModel SchichtverbundCustomSollwert { get; set; }
        [ProtoBuf.ProtoMember(24)]
        public CustomSollwertModel HohlraumgehaltCustomSollwert { get; set; }
        [ProtoBuf.ProtoMember(25)]
        public CustomSollwertModel EbenheitCustomSollwert { get; set; }
        [ProtoBuf.ProtoMember(26)]
        public int AnzahlEbenheit { get; set; }
        [ProtoBuf.ProtoMember(27)]
        public List<EbenheitModel> LstEbenheit { get; set; }
        [ProtoBuf.ProtoMember(28)]
        public double? MaxMischgutAbzug { get; set; }
        [ProtoBuf.ProtoMember(29)]
        public bool UeberbauungBetondecke { get; set; }
        [ProtoBuf.ProtoMember(30)]
        public bool LEZuordnungOK { get; set; }
        [ProtoBuf.ProtoMember(31)]
        public bool SchichtCalculationOK { get; set; }
        [ProtoBuf.ProtoMember(32)]
        public bool MischgutCalculationOK { get; set; }
        [ProtoBuf.ProtoMember(33)]
        public bool AbrechnungNachTonnen { get; set; }
        [ProtoBuf.ProtoMember(34)]
        public float EinbauTonnen { get; set; }
        [ProtoBuf.ProtoMember(35)]
        public decimal EinheitspreisTonnen { get; set; }
        [ProtoBuf.ProtoMember(36)]
        public float MWRaumdichteBKEinbauTonnen { get; set; }
        [ProtoBuf.ProtoMember(37)]
        public bool AbrechnungNachTonnenOK { get; set; }
        [ProtoBuf.ProtoMember(38)]
        public bool SchichtverbundEnabled { get; set; }
        [ProtoBuf.ProtoMember(39)]
        public List<QualitaetsabzugModel> LstCustomQualitaetsabzug { get; set; } 

        /// <summary>
        /// Only the members marked ProtoMember are serialized, so this computed label and
        /// AbweichungRVS are recalculated rather than stored.
        /// </summary>
        public string SchichtName
        {
            get
            {
                if (Nummer == 1)
                    return "OS";

                // Any number other than 1 maps to "OS-" plus one less than the number: Nummer 3
                // gives "OS-2", and Nummer 0 would give "OS--1".
                return $"OS-{Nummer - 1}";
            }
        }

        /// <summary>
        /// Checks run in order and return true at the first deviation found, so the order matters
        /// only for which check ends the search.
        /// </summary>
        public bool AbweichungRVS
        {
            get
            {
                // LstLeistungserklaerungen may be null, which the numbered constructor
                // leaves unset; a missing list is read as empty.
                foreach (LeistungserklaerungModel le in LstLeistungserklaerungen ?? new List<LeistungserklaerungModel>())
                {
                    // A declaration's custom value only counts when its Enabled flag is on and the
                    // value exists, so values kept behind a switched-off check are ignored.
                    if (le.BindemittelgehaltEnabled && le.BindemittelgehaltCustomSollwert != null && CheckCustomSollwertForNonRVSValue(le.BindemittelgehaltCustomSollwert))
                        return true;
                    if (le.Siebdurchgang0063Enabled && le.Siebdurchgang0063CustomSollwert != null && CheckCustomSollwertForNonRVSValue(le.Siebdurchgang0063CustomSollwert))
                        return true;
                    if (le.Siebdurchgang2Enabled && le.Siebdurchgang2CustomSollwert != null && CheckCustomSollwertForNonRVSValue(le.Siebdurchgang2CustomSollwert))
                        return true;
                    if (le.SiebdurchgangGrobsiebEnabled && le.SiebdurchgangGrobsiebCustomSollwert != null && CheckCustomSollwertForNonRVSValue(le.SiebdurchgangGrobsiebCustomSollwert))
                        return true;
                    if (le.SpurbildungEnabled && le.SpurbildungCustomSollwert != null && CheckCustomSollwertForNonRVSValue(le.SpurbildungCustomSollwert))
                        return true;
                    if (le.PSVEnabled && le.PSVCustomSollwert != null && CheckCustomSollwertForNonRVSValue(le.PSVCustomSollwert))
                        return true;
                    if (le.KalkhydratEnabled && le.KalkhydratCustomSollwert != null && CheckCustomSollwertForNonRVSValue(le.KalkhydratCustomSollwert))
                        return true;
                }

                // The layer-level custom values have no null guard here, so they must already be
                // assigned, which the numbered constructor does.
                if (CheckCustomSollwertForNonRVSValue(VerdichtungsgradCustomSollwert))
                    return true;

                if (CheckCustomSollwertForNonRVSValue(SchichtverbundCustomSollwert))
                    return true;

                if (CheckCustomSollwertForNonRVSValue(HohlraumgehaltCustomSollwert))
                    return true;

                // The flatness values only count when AnzahlEbenheit is above zero, so values left
                // over after flatness checks are dropped do not trigger a deviation.
                if (AnzahlEbenheit > 0 && CheckCustomSollwertForNonRVSValue(EbenheitCustomSollwert))
                    return true;

                // For thickness there is no enable flag: setting any one of these seven nullable
                // values marks the layer as deviating.
                if (SchichtDicke.SollwertRelativ != null || SchichtDicke.SollwertAbsolut != null ||
                    SchichtDicke.KeineUebernahmeRelativ != null || SchichtDicke.KeineUebernahmeAbsolut != null ||
                    SchichtDicke.MaxVerguetungRelativ != null || SchichtDicke.MaxVerguetungAbsolut != null || SchichtDicke.Abzugsfaktor != null)
                    return true;

                return false;
            }
        }

        /// <summary>
        /// Returns true if any of the nine nullable limits or factors is set, or if
        /// HRGQualitaetsabzugUnterschreitung is on. It reads the members directly, so callers must
        /// pass a non-null model.
        /// </summary>
        private bool CheckCustomSollwertForNonRVSValue(CustomSollwertModel csm)
        {
            if (csm.Abzugsfaktor1 != null || csm.Abzugsfaktor2 != null || csm.Abzugsfaktor3 != null ||
                csm.HRGQualitaetsabzugUnterschreitung || csm.KeineUebernahmeOberGrenze != null || csm.KeineUebernahmeUnterGrenze != null ||
                csm.MindestAbzugsfaktor != null || csm.SollwertAbsolut != null || csm.SollwertOberGrenze != null ||
                csm.SollwertUnterGrenze != null)
                return true;

            return false;
        }

        /// <summary>
        /// Creates the thickness model, the four layer-level custom target values and two of the
        /// lists, and sets all four OK flags to true, so a new layer starts out valid.
        /// </summary>
        public SchichtModel(int nummer)
        {
            Nummer = nummer;
            SchichtDicke = new SchichtDickeModel();
            VerdichtungsgradCustomSollwert = new CustomSollwertModel();
            SchichtverbundCustomSollwert = new CustomSollwertModel();
            HohlraumgehaltCustomSollwert = new CustomSollwertModel();
            EbenheitCustomSollwert = new CustomSollwertModel();
            LstEbenheit = new List<EbenheitModel>();
            LstCustomQualitaetsabzug = new List<QualitaetsabzugModel>();
            LEZuordnungOK = true;
            SchichtCalculationOK = true;
            MischgutCalculationOK = true;
            AbrechnungNachTonnenOK = true;
        }

        /// <summary>
        /// Leaves every reference null and every flag false, so AbweichungRVS would fail on such an
        /// instance unless SchichtDicke and the custom target values are assigned first.
        /// </summary>
        public SchichtModel()
        {
        }

        /// <summary>
        /// DeepClone serializes and then deserializes this object, so the copy gets new nested
        /// objects and lists and shares no references with the original.
        /// </summary>
        public object Clone()
        {
            var clone = ProtoBuf.Serializer.DeepClone(this);
            // The declarations' back-reference is not serialized, so it is set to the clone again.
            clone.LstLeistungserklaerungen?.ForEach(x => x.SchichtModel = clone);
            return clone;
        }
    }
}
