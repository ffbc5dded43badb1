/*
 * Shows rut-test limits in a grid where each column has a reference value (RVS row), an optional
 * override in a spin editor, and the effective value in the bottom row. SetRVSData fills the
 * reference and effective values, and LoadData then fills the editors from a CustomSollwertModel.
 * Wherever the model has no value, the effective value falls back to the reference field, so
 * SetRVSData has to run before LoadData. After loading, editor changes update the effective values
 * and raise HerkunftWerteChanged, and SaveData writes the editor contents back to the model.
 * Decimal places must be set before values are assigned, because each setter formats its label at
 * that moment.
 */
using AsBerData.Models;
using System;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    public partial class HerkunftWerteSpurbildungUserControl : UserControl
    {
        /// <summary>
        /// Each value is held twice: the RVS field is the reference, and the plain field is the
        /// effective value. The effective value is the editor's value or, when the editor is empty,
        /// the reference.
        /// </summary>
        private double dblSollwertOberGrenzeRVS;
        private double dblSollwertOberGrenze;
        private double dblKeineUebernahmeOberGrenzeRVS;
        private double dblKeineUebernahmeOberGrenze;
        private double dblAbzugsfaktorRVS;
        private double dblAbzugsfaktor;
        private double dblMindestAbzugsfaktorRVS;
        private double dblMindestAbzugsfaktor;

        [System.ComponentModel.Category("Appearance"), System.ComponentModel.Description("The header text control."),
         System.ComponentModel.Browsable(true),
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)]
        public string Header
        {
            get { return lblHeader.Text; }
            set { lblHeader.Text = value; }
        }

        [System.ComponentModel.Browsable(false),
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public string EinheitSollwert
        {
            // Write-only: it rewrites both column headers, so "M-%" gives "Sollwert [M-%]" and
            // "Keine Übernahme [M-%]", replacing the designer text.
            set 
            { 
                lblSollwertHeader.Text = "Sollwert [" + value + "]";
                lblKeineUebernahme.Text = "Keine Übernahme [" + value + "]";
            }
        }

        [System.ComponentModel.Browsable(false),
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public int DecimalPlacesSollwert
        {
            // The private getter exists only for the format strings in the setters below, so both
            // Sollwert columns share the decimals of seSollwertOberGrenze.
            private get { return seSollwertOberGrenze.DecimalPlaces; }
            // Labels already filled keep their old formatting; only later value assignments use
            // the new count.
            set 
            {
                seSollwertOberGrenze.DecimalPlaces = value;
                seKeineUebernahmeOberGrenze.DecimalPlaces = value;
            }
        }

        [System.ComponentModel.Browsable(false),
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public int DecimalPlacesAbzugsfaktor
        {
            // Both Abzugsfaktor labels are formatted with this editor's decimals.
            private get { return seAbzugsfaktor.DecimalPlaces; }
            set 
            {
                seAbzugsfaktor.DecimalPlaces = value;
            }
        }

        [System.ComponentModel.Browsable(false),
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public int DecimalPlacesMindestAbzug
        {
            // Both Mindestabzug labels are formatted with this editor's decimals.
            private get { return seMindestAbzugsfaktor.DecimalPlaces; }
            set 
            {
                seMindestAbzugsfaktor.DecimalPlaces = value;
            }
        }

        public double SollwertOberGrenzeRVS
        {
            get { return dblSollwertOberGrenzeRVS; }
            set 
            {
                dblSollwertOberGrenzeRVS = value;
                // The text uses the current culture and fixed-point format, so 4.5 with two
                // decimal places shows "4.50".
                lblSollwertObereGrenzeRVS.Text = dblSollwertOberGrenzeRVS.ToString($"F{DecimalPlacesSollwert}");
            }
        }

        public double SollwertOberGrenze
        {
            get { return dblSollwertOberGrenze; }
            set 
            {
                dblSollwertOberGrenze = value;
                // Only the bottom-row label changes; the spin editor is not touched, so assigning
                // here does not move the editor's value.
                lblSollwertObereGrenze.Text = dblSollwertOberGrenze.ToString($"F{DecimalPlacesSollwert}");
            }
        }

        public double KeineUebernahmeOberGrenzeRVS
        {
            get { return dblKeineUebernahmeOberGrenzeRVS; }
            set 
            {
                dblKeineUebernahmeOberGrenzeRVS = value;
                lblKeineUebernahmeOberGrenzeRVS.Text = dblKeineUebernahmeOberGrenzeRVS.ToString($"F{DecimalPlacesSollwert}");
            }
        }

        public double KeineUebernahmeOberGrenze
        {
            get { return dblKeineUebernahmeOberGrenze; }
            set 
            {
                dblKeineUebernahmeOberGrenze = value;
                lblKeineUbernahmeOberGrenze.Text = dblKeineUebernahmeOberGrenze.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        
        public double AbzugsfaktorRVS
        {
            get { return dblAbzugsfaktorRVS; }
            set 
            {
                dblAbzugsfaktorRVS = value;
                lblAbzugsfaktorRVS.Text = dblAbzugsfaktorRVS.ToString($"F{DecimalPlacesAbzugsfaktor}");
            }
        }

        public double Abzugsfaktor
        {
            get { return dblAbzugsfaktor; }
            set 
            {
                dblAbzugsfaktor = value;
                lblAbzugsfaktor.Text = dblAbzugsfaktor.ToString($"F{DecimalPlacesAbzugsfaktor}");
            }
        }

        public double MindestAbzugsfaktorRVS
        {
            get { return dblMindestAbzugsfaktorRVS; }
            set 
            {
                dblMindestAbzugsfaktorRVS = value;
                lblMindestabzugRVS.Text = dblMindestAbzugsfaktorRVS.ToString($"F{DecimalPlacesMindestAbzug}");
            }
        }

        public double MindestAbzugsfaktor
        {
            get { return dblMindestAbzugsfaktor; }
            set
            {
                dblMindestAbzugsfaktor = value;
                lblMindestAbzug.Text = dblMindestAbzugsfaktor.ToString($"F{DecimalPlacesMindestAbzug}");
            }
        }

        /// <summary>
        /// A new object is built on every read from the effective values, not the raw editor
        /// contents, so empty editors contribute their reference values. The RVS fields themselves
        /// are not included.
        /// </summary>
        public AsBer.MGA.HerkunftWerte ErstpruefungValues
        {
            get
            {
                return new AsBer.MGA.HerkunftWerte()
                {
                    SollwertOberGrenze = SollwertOberGrenze,
                    KeineUebernahmeOberGrenze = KeineUebernahmeOberGrenze,
                    Abzugsfaktor1 = Abzugsfaktor,
                    MindestAbzugfaktor = MindestAbzugsfaktor
                };
            }
        }

        /// <summary>
        /// Raised only by the ValueChanged handlers, which exist only after LoadData has run with
        /// setEventHandler true.
        /// </summary>
        public event EventHandler HerkunftWerteChanged;

        public HerkunftWerteSpurbildungUserControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Clears all four editors to the empty state. The minimum is raised to 0 before the value
        /// is set to 0, and only then is NullableValue nulled. The effective values and their
        /// labels are left as they are.
        /// </summary>
        internal void SetSENullValues()
        {
            seMindestAbzugsfaktor.Minimum = 0;
            seAbzugsfaktor.Minimum = 0;
            seKeineUebernahmeOberGrenze.Minimum = 0;
            seSollwertOberGrenze.Minimum = 0;

            seMindestAbzugsfaktor.Value = 0;
            seAbzugsfaktor.Value = 0;
            seKeineUebernahmeOberGrenze.Value = 0;
            seSollwertOberGrenze.Value = 0;

            seMindestAbzugsfaktor.NullableValue = null;
            seAbzugsfaktor.NullableValue = null;
            seKeineUebernahmeOberGrenze.NullableValue = null;
            seSollwertOberGrenze.NullableValue = null;
        }
        
        /// <summary>
        /// Sets the reference and the effective values to the same numbers, which overwrites any
        /// effective value from an earlier override. The editors are not changed, and the minimum
        /// deduction is untouched by this overload.
        /// </summary>
        internal void SetRVSData(double sollOberGrenze, double keineUbernahmeObergrenze, double abzugsfaktor)
        {
            SollwertOberGrenzeRVS = sollOberGrenze;                        
            KeineUebernahmeOberGrenzeRVS = keineUbernahmeObergrenze;
            AbzugsfaktorRVS = abzugsfaktor;
                                    
            SollwertOberGrenze = sollOberGrenze;
            KeineUebernahmeOberGrenze = keineUbernahmeObergrenze;
            Abzugsfaktor = abzugsfaktor;
        }

        /// <summary>
        /// Same as the three-value overload, plus the minimum deduction for both its reference and
        /// effective value.
        /// </summary>
        internal void SetRVSData(double sollOberGrenze, double keineUbernahmeObergrenze, double abzugsfaktor, double mindestAbzugsfaktor)
        {
            SetRVSData(sollOberGrenze, keineUbernahmeObergrenze, abzugsfaktor);

            MindestAbzugsfaktorRVS = mindestAbzugsfaktor;
            MindestAbzugsfaktor = mindestAbzugsfaktor;
        }

        /// <summary>
        /// For each of the four values, a stored value goes into the editor and becomes the
        /// effective value. Otherwise the editor is emptied and the effective value takes the
        /// reference field. For example, with no stored Abzugsfaktor1 and a reference of 0.5, the
        /// editor is empty and the label shows 0.5 in four decimals.
        /// </summary>
        internal void LoadData(CustomSollwertModel sollwert, bool setEventHandler = true)
        {
            if (sollwert.SollwertOberGrenze.HasValue)
            {
                seSollwertOberGrenze.NullableValue = (decimal)sollwert.SollwertOberGrenze.Value;
                SollwertOberGrenze = sollwert.SollwertOberGrenze.Value;
            }
            else
            {
                seSollwertOberGrenze.NullableValue = null;
                SollwertOberGrenze = dblSollwertOberGrenzeRVS;
            }

            if (sollwert.KeineUebernahmeOberGrenze.HasValue)
            {
                seKeineUebernahmeOberGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeOberGrenze.Value;
                KeineUebernahmeOberGrenze = sollwert.KeineUebernahmeOberGrenze.Value;
            }
            else
            {
                seKeineUebernahmeOberGrenze.NullableValue = null;
                KeineUebernahmeOberGrenze = dblKeineUebernahmeOberGrenzeRVS;
            }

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

            if (sollwert.MindestAbzugsfaktor.HasValue)
            {
                seMindestAbzugsfaktor.NullableValue = (decimal)sollwert.MindestAbzugsfaktor.Value;
                MindestAbzugsfaktor = sollwert.MindestAbzugsfaktor.Value;
            }
            else
            {
                seMindestAbzugsfaktor.NullableValue = null;
                MindestAbzugsfaktor = dblMindestAbzugsfaktorRVS;
            }

            // Handlers are attached after all editors are filled, so loading itself does not raise
            // HerkunftWerteChanged the first time. Passing false lets a later reload skip
            // subscribing again.
            if (setEventHandler)
                SetEventHandler();
        }
        
        /// <summary>
        /// Uses +=, so each call adds another subscription and every edit would then run a handler
        /// once per call.
        /// </summary>
        private void SetEventHandler()
        {
            seSollwertOberGrenze.ValueChanged += SeSollwertOberGrenze_ValueChanged;
            seKeineUebernahmeOberGrenze.ValueChanged += SeKeineUebernahmeOberGrenze_ValueChanged;
            seAbzugsfaktor.ValueChanged += SeAbzugsfaktor_ValueChanged;
            seMindestAbzugsfaktor.ValueChanged += SeMindestAbzug_ValueChanged;
        }

        /// <summary>
        /// An empty editor is stored as null rather than as the reference value, so a later
        /// LoadData will again fall back to whatever reference is set then.
        /// </summary>
        internal void SaveData(CustomSollwertModel sollwert)
        {
            if (seSollwertOberGrenze.NullableValue != null)
                sollwert.SollwertOberGrenze = (double)seSollwertOberGrenze.NullableValue;
            else
                sollwert.SollwertOberGrenze = null;

            if (seKeineUebernahmeOberGrenze.NullableValue != null)
                sollwert.KeineUebernahmeOberGrenze = (double)seKeineUebernahmeOberGrenze.NullableValue;
            else
                sollwert.KeineUebernahmeOberGrenze = null;

            if (seAbzugsfaktor.NullableValue != null)
                sollwert.Abzugsfaktor1 = (double)seAbzugsfaktor.NullableValue;
            else
                sollwert.Abzugsfaktor1 = null;

            if (seMindestAbzugsfaktor.NullableValue != null)
                sollwert.MindestAbzugsfaktor = (double)seMindestAbzugsfaktor.NullableValue;
            else
                sollwert.MindestAbzugsfaktor = null;
        }

        /// <summary>
        /// An empty editor makes the effective value the reference. With a reference of 5.0,
        /// clearing the editor shows 5.0; typing 4.2 shows 4.2. The event is raised in both cases,
        /// even when the number stays the same.
        /// </summary>
        private void SeSollwertOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwertOberGrenze.NullableValue != null)
               SollwertOberGrenze = (double)seSollwertOberGrenze.NullableValue;
            else
                SollwertOberGrenze = dblSollwertOberGrenzeRVS;

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same fallback rule as the Sollwert handler, applied to the no-takeover limit.
        /// </summary>
        private void SeKeineUebernahmeOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seKeineUebernahmeOberGrenze.NullableValue != null)
                KeineUebernahmeOberGrenze = (double)seKeineUebernahmeOberGrenze.NullableValue;
            else
                KeineUebernahmeOberGrenze = dblKeineUebernahmeOberGrenzeRVS;

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same fallback rule for the deduction factor, formatted with DecimalPlacesAbzugsfaktor.
        /// </summary>
        private void SeAbzugsfaktor_ValueChanged(object sender, EventArgs e)
        {
            if (seAbzugsfaktor.NullableValue != null)
                Abzugsfaktor = (double)seAbzugsfaktor.NullableValue;
            else
                Abzugsfaktor = dblAbzugsfaktorRVS;

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same fallback rule for the minimum deduction, whose reference is set only by the
        /// four-value SetRVSData overload.
        /// </summary>
        private void SeMindestAbzug_ValueChanged(object sender, EventArgs e)
        {
            if (seMindestAbzugsfaktor.NullableValue != null)
                MindestAbzugsfaktor = (double)seMindestAbzugsfaktor.NullableValue;
            else
                MindestAbzugsfaktor = dblMindestAbzugsfaktorRVS;

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }
    }
}
