/*
 * Shows one set of PSV requirement values in three grid rows: RVS reference values in labels, user
 * overrides in spin editors, and the effective values in blue labels. SetRVSData stores the
 * reference values and seeds the effective ones. LoadData then fills the editors from a
 * CustomSollwertModel, falling back to the RVS value wherever the model field is empty, and can
 * wire the editors' ValueChanged handlers. From then on each edit recomputes one effective value
 * and raises HerkunftWerteChanged, and SaveData writes the editor contents back to the model. The
 * fallbacks read the RVS fields, so SetRVSData must run before LoadData; the decimal-place
 * settings must be set before values, because labels are formatted only when a value is assigned.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    public partial class HerkunftWertePSVUserControl : UserControl
    {
        /// <summary>
        /// The fields ending in RVS hold the reference values shown in the RVS row; the rest hold
        /// the effective values shown in the bottom row.
        /// </summary>
        private double dblSollwertAbsolutRVS;
        private double dblSollwertAbsolut;
        private double dblSollwertUnterGrenzeRVS;
        private double dblSollwertUnterGrenze;
        private double dblKeineUebernahmeUnterGrenzeRVS;
        private double dblKeineUebernahmeUnterGrenze;
        /// <summary>
        /// Null means no factor; the matching label then shows "k.Ü.!" instead of a number.
        /// </summary>
        private double? dblAbzugsfaktorRVS1;
        private double? dblAbzugsfaktorRVS2;
        private double? dblAbzugsfaktor1;
        private double? dblAbzugsfaktor2;

        /// <summary>
        /// Raised only by the editor handlers, and only after SetEventHandler has wired them;
        /// assigning the properties in code never raises it.
        /// </summary>
        public event EventHandler HerkunftWerteChanged;

        [Category("Appearance")]
        [Description("The header text control.")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public string Header
        {
            get { return lblHeader.Text; }
            set { lblHeader.Text = value; }
        }

        /// <summary>
        /// Write-only: the unit is put in brackets after both value column headers, e.g. "mm" gives
        /// "Sollwert [mm]" and "Keine Übernahme [mm]".
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public string EinheitSollwert
        {
            set
            {
                lblSollwertHeader.Text = "Sollwert [" + value + "]";
                lblKeineUebernahme.Text = "Keine Übernahme [" + value + "]";
            }
        }

        /// <summary>
        /// Sets all three value editors alike; the private getter reads one of them as the shared
        /// value used for "F{n}" formatting in the value setters. Existing label text is not
        /// reformatted when this changes, only on the next assignment.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesSollwert
        {
            private get { return seSollwertUnterGrenze.DecimalPlaces; }
            set
            {
                seSollwertAbsolut.DecimalPlaces = value;
                seSollwertUnterGrenze.DecimalPlaces = value;
                seKeineUebernahmeUnterGrenze.DecimalPlaces = value;
            }
        }

        /// <summary>
        /// Same scheme as DecimalPlacesSollwert, for the two factor editors and the four factor
        /// labels.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesAbzugsfaktor
        {
            private get { return seAbzugsfaktor1.DecimalPlaces; }
            set
            {
                seAbzugsfaktor1.DecimalPlaces = value;
                seAbzugsfaktor2.DecimalPlaces = value;
            }
        }

        /// <summary>
        /// Two values are markers rather than numbers: -1 shows "Wert angeben!" and -2 shows "Keine
        /// Anforderung!". Any other value is formatted with DecimalPlacesSollwert in the current
        /// culture, e.g. 1.5 with 2 places gives "1.50" (or "1,50").
        /// </summary>
        public double SollwertAbsolutRVS
        {
            get { return dblSollwertAbsolutRVS; }
            set
            {
                dblSollwertAbsolutRVS = value;
                if (dblSollwertAbsolutRVS == -1d)
                {
                    lblSollwertAbsolutRVS.Text = "Wert angeben!";
                }
                else if (dblSollwertAbsolutRVS == -2d)
                {
                    lblSollwertAbsolutRVS.Text = "Keine Anforderung!";
                }
                else
                {
                    lblSollwertAbsolutRVS.Text = dblSollwertAbsolutRVS.ToString(string.Format("F{0}", DecimalPlacesSollwert));
                }
            }
        }

        /// <summary>
        /// Same marker handling as the RVS value; because the fallbacks copy dblSollwertAbsolutRVS
        /// here, an RVS marker carries over to the effective label too.
        /// </summary>
        public double SollwertAbsolut
        {
            get { return dblSollwertAbsolut; }
            set
            {
                dblSollwertAbsolut = value;
                if (dblSollwertAbsolut == -1d)
                {
                    lblSollwertAbsolut.Text = "Wert angeben!";
                }
                else if (dblSollwertAbsolut == -2d)
                {
                    lblSollwertAbsolut.Text = "Keine Anforderung!";
                }
                else
                {
                    lblSollwertAbsolut.Text = dblSollwertAbsolut.ToString(string.Format("F{0}", DecimalPlacesSollwert));
                }
            }
        }

        /// <summary>
        /// Unlike the absolute values there is no marker check here: every value, including -1, is
        /// shown as a formatted number.
        /// </summary>
        public double SollwertUnterGrenzeRVS
        {
            get { return dblSollwertUnterGrenzeRVS; }
            set
            {
                dblSollwertUnterGrenzeRVS = value;
                lblSollwertUnterGrenzeRVS.Text = dblSollwertUnterGrenzeRVS.ToString(string.Format("F{0}", DecimalPlacesSollwert));
            }
        }

        public double SollwertUnterGrenze
        {
            get { return dblSollwertUnterGrenze; }
            set
            {
                dblSollwertUnterGrenze = value;
                lblSollwertUnterGrenze.Text = dblSollwertUnterGrenze.ToString(string.Format("F{0}", DecimalPlacesSollwert));
            }
        }

        public double KeineUebernahmeUnterGrenzeRVS
        {
            get { return dblKeineUebernahmeUnterGrenzeRVS; }
            set
            {
                dblKeineUebernahmeUnterGrenzeRVS = value;
                lblKeineUebernahmeUnterGrenzeRVS.Text = dblKeineUebernahmeUnterGrenzeRVS.ToString(string.Format("F{0}", DecimalPlacesSollwert));
            }
        }

        public double KeineUebernahmeUnterGrenze
        {
            get { return dblKeineUebernahmeUnterGrenze; }
            set
            {
                dblKeineUebernahmeUnterGrenze = value;
                lblKeineUebernahmeUnterGrenze.Text = dblKeineUebernahmeUnterGrenze.ToString(string.Format("F{0}", DecimalPlacesSollwert));
            }
        }

        /// <summary>
        /// A value is formatted with DecimalPlacesAbzugsfaktor and the setter returns early; only
        /// null reaches the "k.Ü.!" text.
        /// </summary>
        public double? AbzugsfaktorRVS1
        {
            get { return dblAbzugsfaktorRVS1; }
            set
            {
                dblAbzugsfaktorRVS1 = value;
                if (dblAbzugsfaktorRVS1.HasValue)
                {
                    lblAbzugsfaktorRVS1.Text = dblAbzugsfaktorRVS1.Value.ToString(string.Format("F{0}", DecimalPlacesAbzugsfaktor));
                    return;
                }
                lblAbzugsfaktorRVS1.Text = "k.Ü.!";
            }
        }

        public double? AbzugsfaktorRVS2
        {
            get { return dblAbzugsfaktorRVS2; }
            set
            {
                dblAbzugsfaktorRVS2 = value;
                if (dblAbzugsfaktorRVS2.HasValue)
                {
                    lblAbzugsfaktorRVS2.Text = dblAbzugsfaktorRVS2.Value.ToString(string.Format("F{0}", DecimalPlacesAbzugsfaktor));
                    return;
                }
                lblAbzugsfaktorRVS2.Text = "k.Ü.!";
            }
        }

        public double? Abzugsfaktor1
        {
            get { return dblAbzugsfaktor1; }
            set
            {
                dblAbzugsfaktor1 = value;
                if (dblAbzugsfaktor1.HasValue)
                {
                    lblAbzugsfaktor1.Text = dblAbzugsfaktor1.Value.ToString(string.Format("F{0}", DecimalPlacesAbzugsfaktor));
                    return;
                }
                lblAbzugsfaktor1.Text = "k.Ü.!";
            }
        }

        public double? Abzugsfaktor2
        {
            get { return dblAbzugsfaktor2; }
            set
            {
                dblAbzugsfaktor2 = value;
                if (dblAbzugsfaktor2.HasValue)
                {
                    lblAbzugsfaktor2.Text = dblAbzugsfaktor2.Value.ToString(string.Format("F{0}", DecimalPlacesAbzugsfaktor));
                    return;
                }
                lblAbzugsfaktor2.Text = "k.Ü.!";
            }
        }

        /// <summary>
        /// Builds a new object on every read from the effective values (editor value or RVS
        /// fallback), not from the raw editors, so empty editors still yield numbers.
        /// </summary>
        public AsBer.MGA.HerkunftWerte ErstpruefungValues
        {
            get
            {
                return new AsBer.MGA.HerkunftWerte
                {
                    SollwertUnterGrenze = SollwertUnterGrenze,
                    SollwertAbsolut = SollwertAbsolut,
                    KeineUebernahmeUnterGrenze = KeineUebernahmeUnterGrenze,
                    Abzugsfaktor1 = Abzugsfaktor1,
                    Abzugsfaktor2 = Abzugsfaktor2
                };
            }
        }

        /// <summary>
        /// Only builds the designer layout; no editor handlers are attached until LoadData runs
        /// with setEventHandler true.
        /// </summary>
        public HerkunftWertePSVUserControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Raises each editor's Minimum to zero, sets Value to zero and then clears NullableValue,
        /// leaving every editor empty. If the handlers are already wired, any ValueChanged these
        /// steps raise runs them, which fall back to the RVS values and raise HerkunftWerteChanged.
        /// </summary>
        internal void SetSENullValues()
        {
            seAbzugsfaktor1.Minimum = decimal.Zero;
            seAbzugsfaktor2.Minimum = decimal.Zero;
            seKeineUebernahmeUnterGrenze.Minimum = decimal.Zero;
            seSollwertUnterGrenze.Minimum = decimal.Zero;
            seSollwertAbsolut.Minimum = decimal.Zero;
            seAbzugsfaktor1.Value = decimal.Zero;
            seAbzugsfaktor2.Value = decimal.Zero;
            seKeineUebernahmeUnterGrenze.Value = decimal.Zero;
            seSollwertUnterGrenze.Value = decimal.Zero;
            seSollwertAbsolut.Value = decimal.Zero;
            seAbzugsfaktor1.NullableValue = null;
            seAbzugsfaktor2.NullableValue = null;
            seKeineUebernahmeUnterGrenze.NullableValue = null;
            seSollwertUnterGrenze.NullableValue = null;
            seSollwertAbsolut.NullableValue = null;
        }

        /// <summary>
        /// Stores the reference values and copies the same numbers into the effective values, so
        /// the bottom row matches the RVS row until LoadData or an edit overrides it. An effective
        /// factor is only overwritten when a value is given: with abzugsfaktor1 null,
        /// AbzugsfaktorRVS1 shows "k.Ü.!" while Abzugsfaktor1 keeps its earlier value.
        /// </summary>
        internal void SetRVSData(double sollAbsolut, double sollUnterGrenze, double keineUebernahmeUntergrenze, double? abzugsfaktor1, double? abzugsfaktor2)
        {
            SollwertAbsolutRVS = sollAbsolut;
            SollwertUnterGrenzeRVS = sollUnterGrenze;
            KeineUebernahmeUnterGrenzeRVS = keineUebernahmeUntergrenze;
            AbzugsfaktorRVS1 = abzugsfaktor1;
            AbzugsfaktorRVS2 = abzugsfaktor2;
            SollwertUnterGrenze = sollUnterGrenze;
            KeineUebernahmeUnterGrenze = keineUebernahmeUntergrenze;
            SollwertAbsolut = sollAbsolut;
            if (abzugsfaktor1.HasValue)
            {
                Abzugsfaktor1 = abzugsfaktor1.Value;
            }
            if (abzugsfaktor2.HasValue)
            {
                Abzugsfaktor2 = abzugsfaktor2.Value;
            }
        }

        /// <summary>
        /// For each field a model value fills both the editor and the effective value; an empty
        /// field clears the editor and takes the RVS value instead, e.g. SollwertUnterGrenze null
        /// with RVS 50 gives an empty editor and 50 in the bottom row. For the factors, a null RVS
        /// value leaves the effective factor as it was. The editors are filled before the handlers
        /// are attached, so loading raises no HerkunftWerteChanged through them.
        /// </summary>
        internal void LoadData(AsBerData.Models.CustomSollwertModel sollwert, bool setEventHandler = true)
        {
            if (sollwert.SollwertAbsolut.HasValue)
            {
                seSollwertAbsolut.NullableValue = (decimal)sollwert.SollwertAbsolut.Value;
                SollwertAbsolut = sollwert.SollwertAbsolut.Value;
            }
            else
            {
                seSollwertAbsolut.NullableValue = null;
                SollwertAbsolut = dblSollwertAbsolutRVS;
            }

            if (sollwert.SollwertUnterGrenze.HasValue)
            {
                seSollwertUnterGrenze.NullableValue = (decimal)sollwert.SollwertUnterGrenze.Value;
                SollwertUnterGrenze = sollwert.SollwertUnterGrenze.Value;
            }
            else
            {
                seSollwertUnterGrenze.NullableValue = null;
                SollwertUnterGrenze = dblSollwertUnterGrenzeRVS;
            }

            if (sollwert.KeineUebernahmeUnterGrenze.HasValue)
            {
                seKeineUebernahmeUnterGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeUnterGrenze.Value;
                KeineUebernahmeUnterGrenze = sollwert.KeineUebernahmeUnterGrenze.Value;
            }
            else
            {
                seKeineUebernahmeUnterGrenze.NullableValue = null;
                KeineUebernahmeUnterGrenze = dblKeineUebernahmeUnterGrenzeRVS;
            }

            if (sollwert.Abzugsfaktor1.HasValue)
            {
                seAbzugsfaktor1.NullableValue = (decimal)sollwert.Abzugsfaktor1.Value;
                Abzugsfaktor1 = sollwert.Abzugsfaktor1.Value;
            }
            else
            {
                seAbzugsfaktor1.NullableValue = null;
                if (dblAbzugsfaktorRVS1.HasValue)
                {
                    Abzugsfaktor1 = dblAbzugsfaktorRVS1.Value;
                }
            }

            if (sollwert.Abzugsfaktor2.HasValue)
            {
                seAbzugsfaktor2.NullableValue = (decimal)sollwert.Abzugsfaktor2.Value;
                Abzugsfaktor2 = sollwert.Abzugsfaktor2.Value;
            }
            else
            {
                seAbzugsfaktor2.NullableValue = null;
                if (dblAbzugsfaktorRVS2.HasValue)
                {
                    Abzugsfaktor2 = dblAbzugsfaktorRVS2.Value;
                }
            }

            // Each call with true adds one more subscription to every editor, and the handlers
            // then run once per subscription.
            if (setEventHandler)
            {
                SetEventHandler();
            }
        }

        /// <summary>
        /// Writes the raw editor contents, not the effective values: an empty editor becomes null,
        /// so the RVS fallback applies again on the next LoadData. Values are converted from
        /// decimal to double.
        /// </summary>
        internal void SaveData(AsBerData.Models.CustomSollwertModel sollwert)
        {
            if (seSollwertAbsolut.NullableValue.HasValue)
                sollwert.SollwertAbsolut = (double)seSollwertAbsolut.NullableValue.Value;
            else
                sollwert.SollwertAbsolut = null;

            if (seSollwertUnterGrenze.NullableValue.HasValue)
                sollwert.SollwertUnterGrenze = (double)seSollwertUnterGrenze.NullableValue.Value;
            else
                sollwert.SollwertUnterGrenze = null;

            if (seKeineUebernahmeUnterGrenze.NullableValue.HasValue)
                sollwert.KeineUebernahmeUnterGrenze = (double)seKeineUebernahmeUnterGrenze.NullableValue.Value;
            else
                sollwert.KeineUebernahmeUnterGrenze = null;

            if (seAbzugsfaktor1.NullableValue.HasValue)
                sollwert.Abzugsfaktor1 = (double)seAbzugsfaktor1.NullableValue.Value;
            else
                sollwert.Abzugsfaktor1 = null;

            if (seAbzugsfaktor2.NullableValue.HasValue)
                sollwert.Abzugsfaktor2 = (double)seAbzugsfaktor2.NullableValue.Value;
            else
                sollwert.Abzugsfaktor2 = null;
        }

        /// <summary>
        /// Connects all five editors; nothing in this class detaches these handlers.
        /// </summary>
        private void SetEventHandler()
        {
            seSollwertAbsolut.ValueChanged += SeSollwertAbsolut_ValueChanged;
            seSollwertUnterGrenze.ValueChanged += SeSollwertUntereGrenze_ValueChanged;
            seKeineUebernahmeUnterGrenze.ValueChanged += SeKeineUebernahmeUnterGrenze_ValueChanged;
            seAbzugsfaktor1.ValueChanged += SeAbzugsfaktor1_ValueChanged;
            seAbzugsfaktor2.ValueChanged += SeAbzugsfaktor2_ValueChanged;
        }

        /// <summary>
        /// A cleared editor reverts the effective value to the RVS value, e.g. clearing it with RVS
        /// 30 shows 30 in the bottom row; the event is raised in either case.
        /// </summary>
        private void SeSollwertAbsolut_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwertAbsolut.NullableValue.HasValue)
                SollwertAbsolut = (double)seSollwertAbsolut.NullableValue.Value;
            else
                SollwertAbsolut = dblSollwertAbsolutRVS;
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        private void SeSollwertUntereGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwertUnterGrenze.NullableValue.HasValue)
                SollwertUnterGrenze = (double)seSollwertUnterGrenze.NullableValue.Value;
            else
                SollwertUnterGrenze = dblSollwertUnterGrenzeRVS;
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        private void SeKeineUebernahmeUnterGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seKeineUebernahmeUnterGrenze.NullableValue.HasValue)
                KeineUebernahmeUnterGrenze = (double)seKeineUebernahmeUnterGrenze.NullableValue.Value;
            else
                KeineUebernahmeUnterGrenze = dblKeineUebernahmeUnterGrenzeRVS;
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Unlike LoadData, a cleared editor copies the RVS factor even when it is null, so the
        /// label then shows "k.Ü.!".
        /// </summary>
        private void SeAbzugsfaktor1_ValueChanged(object sender, EventArgs e)
        {
            if (seAbzugsfaktor1.NullableValue.HasValue)
                Abzugsfaktor1 = (double)seAbzugsfaktor1.NullableValue.Value;
            else
                Abzugsfaktor1 = dblAbzugsfaktorRVS1;
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        private void SeAbzugsfaktor2_ValueChanged(object sender, EventArgs e)
        {
            if (seAbzugsfaktor2.NullableValue.HasValue)
                Abzugsfaktor2 = (double)seAbzugsfaktor2.NullableValue.Value;
            else
                Abzugsfaktor2 = dblAbzugsfaktorRVS2;
            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }
    }
}
