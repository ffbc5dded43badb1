/*
 * Shows three value groups (Sollwert, Keine Übernahme, Abzugsfaktor) in a table: a fixed RVS row,
 * a row of spin editors for contract values, and a result row with the value that applies. The
 * result row shows the editor value when one is entered and otherwise falls back to the RVS value.
 * Each value property formats its label text when it is assigned, so UseMax, AbsolutValues, the
 * decimal places, AbzugsfaktorDivisor and SollSchichtdicke must be set before SetRVSData.
 * SetRVSData must come before LoadData because LoadData's fallbacks read the stored RVS fields.
 * LoadData then wires the editor events, SaveData writes the raw editor values back, and
 * ErstpruefungValues packs the result row into a HerkunftWerte.
 */
using AsBerData.Models;
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    public partial class HerkunftWerteSingleUserControl : UserControl
    {
        /// <summary>
        /// RVS requirement values; besides feeding the RVS row, these three fields are the fallback
        /// for the result row whenever an editor is empty.
        /// </summary>
        private double dblSollwertRVS;

        /// <summary>
        /// Result-row values: the editor value if one is set, otherwise the matching RVS value.
        /// </summary>
        private double dblSollwert;

        private double dblKeineUebernahmeRVS;

        private double dblKeineUebernahme;

        private double dblAbzugsfaktorRVS;

        private double dblAbzugsfaktor;

        /// <summary>
        /// Abzugsfaktor divided by SollSchichtdicke; updated only when Abzugsfaktor is assigned
        /// while AbzugsfaktorDivisor is true.
        /// </summary>
        private double dblAbzugsfaktorDivisor;

        /// <summary>
        /// Raised after any spin editor change, once the result-row value has been recalculated.
        /// </summary>
        public event EventHandler HerkunftWerteChanged;

        /// <summary>
        /// When true, the RVS factor label gets a " / SD" suffix and the result factor is divided
        /// by SollSchichtdicke.
        /// </summary>
        public bool AbzugsfaktorDivisor { get; set; }

        /// <summary>
        /// Divisor for the factor; read only at the moment Abzugsfaktor is assigned, so a later
        /// change does not refresh the label.
        /// </summary>
        public double SollSchichtdicke { get; set; }

        [Category("Appearance")]
        [Description("The header text control.")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public string Header
        {
            get
            {
                return lblHeader.Text;
            }
            set
            {
                lblHeader.Text = value;
            }
        }

        /// <summary>
        /// A single text is shared by both "Grenze" labels above the Sollwert and Keine Übernahme
        /// columns.
        /// </summary>
        [Category("Appearance")]
        [Description("The text for Grenze")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public string GrenzeHeader
        {
            get
            {
                return lblSollwertGrenze.Text;
            }
            set
            {
                lblSollwertGrenze.Text = value;
                lblKeineUebernahmeGrenze.Text = value;
            }
        }

        /// <summary>
        /// Write-only; builds both column headers around the unit, e.g. "M-%" gives "Sollwert
        /// [M-%]" and "Keine Übernahme [M-%]".
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string EinheitSollwert
        {
            set
            {
                lblSollwertHeader.Text = "Sollwert [" + value + "]";
                lblKeineUebernahmeHeader.Text = "Keine Übernahme [" + value + "]";
            }
        }

        /// <summary>
        /// Shared by the Sollwert and Keine Übernahme editors, and used as the "F" format precision
        /// for all four of their labels.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesSollwert
        {
            private get
            {
                return seSollwert.DecimalPlaces;
            }
            set
            {
                seSollwert.DecimalPlaces = value;
                seKeineUebernahme.DecimalPlaces = value;
            }
        }

        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesAbzugsfaktor
        {
            private get
            {
                return seAbzugsfaktor.DecimalPlaces;
            }
            set
            {
                seAbzugsfaktor.DecimalPlaces = value;
            }
        }

        /// <summary>
        /// The setter applies the limit to both editors, while the getter reads only seSollwert.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public decimal MaximumSollwert
        {
            get
            {
                return seSollwert.Maximum;
            }
            set
            {
                seSollwert.Maximum = value;
                seKeineUebernahme.Maximum = value;
            }
        }

        /// <summary>
        /// The label is formatted at assignment with the current flags, e.g. 3.5 with two decimals,
        /// AbsolutValues and UseMax true gives "≤ 3.50"; with AbsolutValues false it is just
        /// "3.50".
        /// </summary>
        public double SollwertRVS
        {
            get
            {
                return dblSollwertRVS;
            }
            set
            {
                dblSollwertRVS = value;
                if (AbsolutValues)
                {
                    if (UseMax)
                    {
                        lblSollwertRVS.Text = "≤ " + dblSollwertRVS.ToString("F" + DecimalPlacesSollwert);

                    }
                    else
                    {
                        lblSollwertRVS.Text = "≥ " + dblSollwertRVS.ToString("F" + DecimalPlacesSollwert);
                    }
                }
                else
                {
                    lblSollwertRVS.Text = dblSollwertRVS.ToString("F" + DecimalPlacesSollwert);
                }
            }
        }

        /// <summary>
        /// Same formatting as SollwertRVS, applied to the result-row label.
        /// </summary>
        public double Sollwert
        {
            get
            {
                return dblSollwert;
            }
            set
            {
                dblSollwert = value;
                if (AbsolutValues)
                {
                    if (UseMax)
                    {
                        lblSollwert.Text = "≤ " + dblSollwert.ToString("F" + DecimalPlacesSollwert);
                    }
                    else
                    {
                        lblSollwert.Text = "≥ " + dblSollwert.ToString("F" + DecimalPlacesSollwert);
                    }
                }
                else
                {
                    lblSollwert.Text = dblSollwert.ToString("F" + DecimalPlacesSollwert);
                }
            }
        }

        /// <summary>
        /// The comparison signs are the reverse of the Sollwert pair: UseMax gives "&gt; ",
        /// otherwise "&lt; ", since these values mark where acceptance ends.
        /// </summary>
        public double KeineUebernahmeRVS
        {
            get
            {
                return dblKeineUebernahmeRVS;
            }
            set
            {
                dblKeineUebernahmeRVS = value;
                if (AbsolutValues)
                {
                    if (UseMax)
                    {
                        lblKeineUebernahmeRVS.Text = "> " + dblKeineUebernahmeRVS.ToString("F" + DecimalPlacesSollwert);
                    }
                    else
                    {
                        lblKeineUebernahmeRVS.Text = "< " + dblKeineUebernahmeRVS.ToString("F" + DecimalPlacesSollwert);
                    }
                }
                else
                {
                    lblKeineUebernahmeRVS.Text = dblKeineUebernahmeRVS.ToString("F" + DecimalPlacesSollwert);
                }
            }
        }

        public double KeineUebernahme
        {
            get
            {
                return dblKeineUebernahme;
            }
            set
            {
                dblKeineUebernahme = value;
                if (AbsolutValues)
                {
                    if (UseMax)
                    {
                        lblKeineUebernahme.Text = "> " + dblKeineUebernahme.ToString("F" + DecimalPlacesSollwert);
                    }
                    else
                    {
                        lblKeineUebernahme.Text = "< " + dblKeineUebernahme.ToString("F" + DecimalPlacesSollwert);
                    }
                }
                else
                {
                    lblKeineUebernahme.Text = dblKeineUebernahme.ToString("F" + DecimalPlacesSollwert);
                }
            }
        }

        /// <summary>
        /// The suffix only marks the value as per layer thickness; the stored and shown number
        /// itself is not divided.
        /// </summary>
        public double AbzugsfaktorRVS
        {
            get
            {
                return dblAbzugsfaktorRVS;
            }
            set
            {
                dblAbzugsfaktorRVS = value;
                if (AbzugsfaktorDivisor)
                {
                    lblAbzugsfaktorRVS.Text = dblAbzugsfaktorRVS.ToString("F" + DecimalPlacesAbzugsfaktor) + " / SD";

                }
                else
                {
                    lblAbzugsfaktorRVS.Text = dblAbzugsfaktorRVS.ToString("F" + DecimalPlacesAbzugsfaktor);
                }
            }
        }


        /// <summary>
        /// With the divisor flag on, 0.5 and SollSchichtdicke 4 show 0.125 and cache it; a
        /// thickness of 0 yields Infinity (or NaN for 0/0) through double division, not an
        /// exception.
        /// </summary>
        public double Abzugsfaktor
        {
            get
            {
                return dblAbzugsfaktor;
            }
            set
            {
                dblAbzugsfaktor = value;
                if (AbzugsfaktorDivisor)
                {
                    dblAbzugsfaktorDivisor = dblAbzugsfaktor / SollSchichtdicke;
                    lblAbzugsfaktor.Text = (dblAbzugsfaktor / SollSchichtdicke).ToString("F" + DecimalPlacesAbzugsfaktor);

                }
                else
                {
                    lblAbzugsfaktor.Text = dblAbzugsfaktor.ToString("F" + DecimalPlacesAbzugsfaktor);
                }
            }
        }

        /// <summary>
        /// Only the upper-limit or the lower-limit fields are filled, depending on UseMax; the
        /// other pair is left at its default.
        /// </summary>
        public AsBer.MGA.HerkunftWerte ErstpruefungValues
        {
            get
            {
                var faktor = dblAbzugsfaktor;

                // Uses the cached quotient, so it reflects SollSchichtdicke as it was when
                // Abzugsfaktor was last assigned.
                if(AbzugsfaktorDivisor)
                {
                    faktor = dblAbzugsfaktorDivisor;
                }

                if (UseMax)
                {
                    return new AsBer.MGA.HerkunftWerte()
                    {
                        SollwertOberGrenze = Sollwert,
                        KeineUebernahmeOberGrenze = KeineUebernahme,
                        Abzugsfaktor1 = faktor
                    };
                }

                return new AsBer.MGA.HerkunftWerte()
                {
                    SollwertUnterGrenze = Sollwert,
                    KeineUebernahmeUnterGrenze = KeineUebernahme,
                    Abzugsfaktor1 = faktor
                };
            }
        }

        /// <summary>
        /// Selects upper limits (≤/&gt;) instead of lower limits (≥/&lt;) in the labels, in
        /// LoadData, in SaveData and in ErstpruefungValues.
        /// </summary>
        public bool UseMax { get; set; }

        /// <summary>
        /// When false, the labels show bare numbers without comparison signs.
        /// </summary>
        public bool AbsolutValues { get; set; }

        public HerkunftWerteSingleUserControl()
        {
            InitializeComponent();
            // Set after InitializeComponent, before any value is assigned, so every label starts
            // in the plain-number format.
            AbsolutValues = false;
        }

        /// <summary>
        /// Replaces the designer minimum with 0 and sets the value to 0, then clears it to null so
        /// the editors start out empty.
        /// </summary>
        internal void SetSENullValues()
        {
            seAbzugsfaktor.Minimum = 0;
            seKeineUebernahme.Minimum = 0;
            seSollwert.Minimum = 0;

            seAbzugsfaktor.Value = 0M;
            seKeineUebernahme.Value = 0M;
            seSollwert.Value = 0M;

            seAbzugsfaktor.NullableValue = null;
            seKeineUebernahme.NullableValue = null;
            seSollwert.NullableValue = null;
        }

        internal void SetRVSData(double sollWert, double keineUbernahme, double abzugsfaktor)
        {
            // The RVS row is written first; the result row is then filled with the same numbers as
            // the starting fallback.
            SollwertRVS = sollWert;
            KeineUebernahmeRVS = keineUbernahme;
            AbzugsfaktorRVS = abzugsfaktor;

            //set muss immer nach rvs gesetzt oder wird ansonsten ueberschrieben
            Sollwert = sollWert;
            KeineUebernahme = keineUbernahme;
            Abzugsfaktor = abzugsfaktor;
        }

        /// <summary>
        /// For each value, a model entry fills both the editor and the result row; a missing entry
        /// empties the editor and shows the RVS value.
        /// </summary>
        internal void LoadData(CustomSollwertModel sollwert, bool setEventHandler = true)
        {
            if (UseMax)
            {
                if (sollwert.SollwertOberGrenze.HasValue)
                {
                    // The (decimal) cast throws OverflowException for NaN, infinity or values
                    // outside the decimal range.
                    seSollwert.NullableValue = (decimal)sollwert.SollwertOberGrenze.Value;
                    Sollwert = sollwert.SollwertOberGrenze.Value;
                }
                else
                {
                    seSollwert.NullableValue = null;
                    Sollwert = dblSollwertRVS;
                }

                if (sollwert.KeineUebernahmeOberGrenze.HasValue)
                {
                    seKeineUebernahme.NullableValue = (decimal)sollwert.KeineUebernahmeOberGrenze.Value;
                    KeineUebernahme = sollwert.KeineUebernahmeOberGrenze.Value;
                }
                else
                {
                    seKeineUebernahme.NullableValue = null;
                    KeineUebernahme = dblKeineUebernahmeRVS;
                }
            }
            else
            {
                if (sollwert.SollwertUnterGrenze.HasValue)
                {
                    seSollwert.NullableValue = (decimal)sollwert.SollwertUnterGrenze.Value;
                    Sollwert = sollwert.SollwertUnterGrenze.Value;
                }
                else
                {
                    seSollwert.NullableValue = null;
                    Sollwert = dblSollwertRVS;
                }

                if (sollwert.KeineUebernahmeUnterGrenze.HasValue)
                {
                    seKeineUebernahme.NullableValue = (decimal)sollwert.KeineUebernahmeUnterGrenze.Value;
                    KeineUebernahme = sollwert.KeineUebernahmeUnterGrenze.Value;
                }
                else
                {
                    seKeineUebernahme.NullableValue = null;
                    KeineUebernahme = dblKeineUebernahmeRVS;
                }
            }

            // The factor is handled the same way whatever UseMax is, because the model has only
            // one Abzugsfaktor1.
            if (sollwert.Abzugsfaktor1.HasValue)
            {
                seAbzugsfaktor.NullableValue = (decimal)sollwert.Abzugsfaktor1.Value;
                Abzugsfaktor = sollwert.Abzugsfaktor1.Value;
            }
            else
            {
                seAbzugsfaktor.NullableValue = null;
                Abzugsfaktor = dblAbzugsfaktorRVS;
            }

            //eventhandler erst nach laden des models zuweisen
            if(setEventHandler)
            {
                // Each call with setEventHandler true adds the three handlers once more.
                SetEventHandler();
            }
        }

        private void SetEventHandler()
        {
            seSollwert.ValueChanged += SeSollwert_ValueChanged;
            seKeineUebernahme.ValueChanged += SeKeineUebernahme_ValueChanged;
            seAbzugsfaktor.ValueChanged += SeAbzugsfaktor_ValueChanged;
        }

        /// <summary>
        /// Writes the raw editor contents, so an empty editor stores null rather than the RVS
        /// fallback shown in the result row.
        /// </summary>
        internal void SaveData(CustomSollwertModel sollwert)
        {
            if (UseMax)
            {
                if (seSollwert.NullableValue.HasValue)
                    sollwert.SollwertOberGrenze = (double)seSollwert.NullableValue.Value;
                else
                    sollwert.SollwertOberGrenze = null;

                if (seKeineUebernahme.NullableValue.HasValue)
                    sollwert.KeineUebernahmeOberGrenze = (double)seKeineUebernahme.NullableValue.Value;
                else
                    sollwert.KeineUebernahmeOberGrenze = null;
            }
            else
            {
                if (seSollwert.NullableValue.HasValue)
                    sollwert.SollwertUnterGrenze = (double)seSollwert.NullableValue.Value;
                else
                    sollwert.SollwertUnterGrenze = null;

                if (seKeineUebernahme.NullableValue.HasValue)
                    sollwert.KeineUebernahmeUnterGrenze = (double)seKeineUebernahme.NullableValue.Value;
                else
                    sollwert.KeineUebernahmeUnterGrenze = null;
            }

            // Abzugsfaktor1 holds the undivided editor value even when AbzugsfaktorDivisor is on.
            if (seAbzugsfaktor.NullableValue.HasValue)
                sollwert.Abzugsfaktor1 = (double)seAbzugsfaktor.NullableValue.Value;
            else
                sollwert.Abzugsfaktor1 = null;
        }

        /// <summary>
        /// Clearing the editor restores the RVS value in the result row before listeners are
        /// notified.
        /// </summary>
        private void SeSollwert_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwert.NullableValue.HasValue)
                Sollwert = (double)seSollwert.NullableValue.Value;
            else
                Sollwert = dblSollwertRVS;

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        private void SeKeineUebernahme_ValueChanged(object sender, EventArgs e)
        {
            if (seKeineUebernahme.NullableValue.HasValue)
                KeineUebernahme = (double)seKeineUebernahme.NullableValue.Value;
            else
                KeineUebernahme = dblKeineUebernahmeRVS;

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Assigning Abzugsfaktor here also refreshes the cached quotient when the divisor flag is
        /// set.
        /// </summary>
        private void SeAbzugsfaktor_ValueChanged(object sender, EventArgs e)
        {
            if (seAbzugsfaktor.NullableValue.HasValue)
                Abzugsfaktor = (double)seAbzugsfaktor.NullableValue.Value;
            else
                Abzugsfaktor = dblAbzugsfaktorRVS;

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }
    }
}
