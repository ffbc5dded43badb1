/*
 * Shows one block of limit values in three rows: reference values, editors where the user can
 * override them, and the effective values that result. SetRVSData fills the reference row and
 * resets the effective row to match. LoadData then puts a CustomSollwertModel's overrides into the
 * spin editors; for each empty one it uses the reference value as the effective value, so
 * SetRVSData has to run first or the fallback is 0. Editing a wired spin editor updates its
 * effective value and raises HerkunftWerteChanged. SaveData writes the editor contents back, and
 * ErstpruefungValues packs the effective values into a HerkunftWerte.
 */
using AsBerData.Models;
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    public partial class HerkunftWerteUserControl : UserControl
    {
        /// <summary>
        /// Raised after a spin editor value has been turned into its effective value, so handlers
        /// that read the properties or ErstpruefungValues see the new number. It only fires once
        /// LoadData has wired the editors with setEventHandler left at true.
        /// </summary>
        public event EventHandler HerkunftWerteChanged;

        #region Public Properties

        /// <summary>
        /// Shown in the designer, and stored directly in the top header label, so reading it gives
        /// back the label's current text.
        /// </summary>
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
        /// Write-only unit text placed in both range headers. For example, "M-%" gives "Sollwert
        /// [M-%]" and "Keine Übernahme [M-%]".
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public string EinheitSollwert
        {
            set
            {
                lblSollwertHeader.Text = $"Sollwert [{value}]";
                lblKeineUebernahme.Text = $"Keine Übernahme [{value}]";
            }
        }

        /// <summary>
        /// Sets the digit count for all four range editors together. The private getter reads it
        /// back from the lower target editor to format the range labels, so set it before the
        /// values or the labels keep the old format.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesSollwert
        {
            // Used as n in the "F{n}" format of the eight range labels. With n = 2, a value of
            // 3.456 is shown as "3.46", using the current culture's decimal separator.
            private get
            {
                return seSollwertUnterGrenze.DecimalPlaces;
            }
            set
            {
                seSollwertUnterGrenze.DecimalPlaces = value;
                seSollwertOberGrenze.DecimalPlaces = value;
                seKeineUebernahmeUnterGrenze.DecimalPlaces = value;
                seKeineUebernahmeOberGrenze.DecimalPlaces = value;
            }
        }

        /// <summary>
        /// Digit count for the deduction factor editor. The reference and effective deduction
        /// labels are formatted with it when their values are set.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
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
        /// Digit count for the minimum deduction editor. Both minimum deduction labels take their
        /// "F{n}" format from it when their values are set.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public int DecimalPlacesMindestAbzug
        {
            private get
            {
                return seMindestAbzugsfaktor.DecimalPlaces;
            }
            set
            {
                seMindestAbzugsfaktor.DecimalPlaces = value;
            }
        }

        /// <summary>
        /// Reports whether the minimum deduction column is shown by checking whether its header
        /// label is in the table.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShowMindestabzug
        {
            get
            {
                return tlpMain.Controls.Contains(lblMindestabzugHeader);
            }

            // The setter always removes the column first if it is present, then adds it again only
            // when value is true. Setting true twice ends in the same layout, and setting false
            // while hidden changes nothing. Layout is suspended so the table is rebuilt once, at
            // ResumeLayout.
            set
            {
                tlpMain.SuspendLayout();
                // On removal, the spacer panel moves to column 6 and spans columns 6 and 7, so the
                // freed column does not stay as an empty gap.
                if (tlpMain.Controls.Contains(lblMindestabzugHeader))
                {
                    tlpMain.Controls.Remove(lblMindestabzugHeader);
                    tlpMain.Controls.Remove(lblMindestabzugRVS);
                    tlpMain.Controls.Remove(seMindestAbzugsfaktor);
                    tlpMain.Controls.Remove(lblMindestAbzug);
                    tlpMain.Controls.Remove(pnlDummy);
                    tlpMain.Controls.Add(pnlDummy, 6, 1);
                    tlpMain.SetRowSpan(pnlDummy, 5);
                    tlpMain.SetColumnSpan(pnlDummy, 2);
                }
                // On show, the spacer goes back to column 7 alone before the four column 6
                // controls are added. The header spans rows 1 and 2, like the other two-row
                // headers.
                if (value)
                {
                    tlpMain.Controls.Remove(pnlDummy);
                    tlpMain.Controls.Add(pnlDummy, 7, 1);
                    tlpMain.SetRowSpan(pnlDummy, 5);
                    tlpMain.SetColumnSpan(pnlDummy, 1);


                    tlpMain.Controls.Add(lblMindestabzugHeader, 6, 1);
                    tlpMain.SetRowSpan(lblMindestabzugHeader, 2);

                    tlpMain.Controls.Add(lblMindestabzugRVS, 6, 3);

                    tlpMain.Controls.Add(seMindestAbzugsfaktor, 6, 4);

                    tlpMain.Controls.Add(lblMindestAbzug, 6, 5);
                }
                // Passing true makes the table lay out at once with the new cells.
                tlpMain.ResumeLayout(true);
            }
        }

        /// <summary>
        /// Sollwert für Siebdurchgang untere Grenze RVS
        /// </summary>
        public double SollwertUnterGrenzeRVS
        {
            get
            {
                return dblSollwertUnterGrenzeRVS;
            }
            set
            {
                dblSollwertUnterGrenzeRVS = value;
                // The label text is only written here, so a later change of DecimalPlacesSollwert
                // does not reformat it until the value is set again.
                lblSollwertUntereGrenzeRVS.Text = dblSollwertUnterGrenzeRVS.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        /// <summary>
        /// Reference lower target value. LoadData and the editor handler also fall back to it when
        /// the editor is empty.
        /// </summary>
        private double dblSollwertUnterGrenzeRVS;

        /// <summary>
        /// Sollwert für Siebdurchgang untere Grenze
        /// </summary>
        public double SollwertUnterGrenze
        {
            get
            {
                return dblSollwertUnterGrenze;
            }
            set
            {
                dblSollwertUnterGrenze = value;
                // This effective value is shown in the bottom row and put into ErstpruefungValues.
                lblSollwertUntereGrenze.Text = dblSollwertUnterGrenze.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        private double dblSollwertUnterGrenze;

        /// <summary>
        /// Sollwert für Siebdurchgang obere Grenze RVS
        /// </summary>
        public double SollwertOberGrenzeRVS
        {
            get
            {
                return dblSollwertOberGrenzeRVS;
            }
            set
            {
                dblSollwertOberGrenzeRVS = value;
                lblSollwertObereGrenzeRVS.Text = dblSollwertOberGrenzeRVS.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        /// <summary>
        /// Reference upper target value, and the fallback for an empty upper target editor.
        /// </summary>
        private double dblSollwertOberGrenzeRVS;

        /// <summary>
        /// Sollwert für Siebdurchgang obere Grenze
        /// </summary>
        public double SollwertOberGrenze
        {
            get
            {
                return dblSollwertOberGrenze;
            }
            set
            {
                dblSollwertOberGrenze = value;
                lblSollwertObereGrenze.Text = dblSollwertOberGrenze.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        private double dblSollwertOberGrenze;

        /// <summary>
        /// Grenze Keine Übernahme für Siebdurchgang untere Grenze RVS
        /// </summary>
        public double KeineUebernahmeUnterGrenzeRVS
        {
            get
            {
                return dblKeineUebernahmeUnterGrenzeRVS;
            }
            set
            {
                dblKeineUebernahmeUnterGrenzeRVS = value;
                lblKeineUebernahmeUntereGrenzeRVS.Text = dblKeineUebernahmeUnterGrenzeRVS.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        /// <summary>
        /// Reference lower no-acceptance limit, and the fallback for its empty editor.
        /// </summary>
        private double dblKeineUebernahmeUnterGrenzeRVS;

        /// <summary>
        /// Grenze Keine Übernahme für Siebdurchgang untere Grenze
        /// </summary>
        public double KeineUebernahmeUnterGrenze
        {
            get
            {
                return dblKeineUebernahmeUnterGrenze;
            }
            set
            {
                dblKeineUebernahmeUnterGrenze = value;
                lblKeineUebernahmeUnterGrenze.Text = dblKeineUebernahmeUnterGrenze.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        private double dblKeineUebernahmeUnterGrenze;

        /// <summary>
        /// Grenze Keine Übernahme für Siebdurchgang obere Grenze RVS
        /// </summary>
        public double KeineUebernahmeOberGrenzeRVS
        {
            get
            {
                return dblKeineUebernahmeOberGrenzeRVS;
            }
            set
            {
                dblKeineUebernahmeOberGrenzeRVS = value;
                lblKeineUebernahmeOberGrenzeRVS.Text = dblKeineUebernahmeOberGrenzeRVS.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        /// <summary>
        /// Reference upper no-acceptance limit, and the fallback for its empty editor.
        /// </summary>
        private double dblKeineUebernahmeOberGrenzeRVS;

        /// <summary>
        /// Grenze Keine Übernahme für Siebdurchgang obere Grenze
        /// </summary>
        public double KeineUebernahmeOberGrenze
        {
            get
            {
                return dblKeineUebernahmeOberGrenze;
            }
            set
            {
                dblKeineUebernahmeOberGrenze = value;
                lblKeineUbernahmeOberGrenze.Text = dblKeineUebernahmeOberGrenze.ToString($"F{DecimalPlacesSollwert}");
            }
        }
        private double dblKeineUebernahmeOberGrenze;

        /// <summary>
        /// Abzugsfaktor für Siebdurchgang RVS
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
                // Formatted with the deduction factor's own digit count, not the range one.
                lblAbzugsfaktorRVS.Text = dblAbzugsfaktorRVS.ToString($"F{DecimalPlacesAbzugsfaktor}");
            }
        }
        /// <summary>
        /// Reference deduction factor, and the fallback for an empty deduction editor.
        /// </summary>
        private double dblAbzugsfaktorRVS;

        /// <summary>
        /// Abzugsfaktor für Siebdurchgang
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
                lblAbzugsfaktor.Text = dblAbzugsfaktor.ToString($"F{DecimalPlacesAbzugsfaktor}");
            }
        }
        private double dblAbzugsfaktor;

        /// <summary>
        /// Mindest-Abzugsfaktor für Siebdurchgang RVS
        /// </summary>
        public double MindestAbzugsfaktorRVS
        {
            get
            {
                return dblMindestAbzugsfaktorRVS;
            }
            set
            {
                dblMindestAbzugsfaktorRVS = value;
                lblMindestabzugRVS.Text = dblMindestAbzugsfaktorRVS.ToString($"F{DecimalPlacesMindestAbzug}");
            }
        }
        /// <summary>
        /// Reference minimum deduction. Only the six-argument SetRVSData changes it, so it stays 0
        /// until a non-null value is passed.
        /// </summary>
        private double dblMindestAbzugsfaktorRVS;

        /// <summary>
        /// Mindest-Abzugsfaktor für Siebdurchgang
        /// </summary>
        public double MindestAbzugsfaktor
        {
            get
            {
                return dblMindestAbzugsfaktor;
            }
            set
            {
                dblMindestAbzugsfaktor = value;
                lblMindestAbzug.Text = dblMindestAbzugsfaktor.ToString($"F{DecimalPlacesMindestAbzug}");
            }
        }
        private double dblMindestAbzugsfaktor;

        /// <summary>
        /// Builds a new HerkunftWerte on every read from the effective values, not from the
        /// reference values or raw editor contents. Abzugsfaktor goes into Abzugsfaktor1, and the
        /// minimum deduction is included even while its column is hidden.
        /// </summary>
        public AsBer.MGA.HerkunftWerte ErstpruefungValues
        {
            get
            {
                return new AsBer.MGA.HerkunftWerte()
                {
                    SollwertUnterGrenze = this.SollwertUnterGrenze,
                    SollwertOberGrenze = this.SollwertOberGrenze,
                    KeineUebernahmeUnterGrenze = this.KeineUebernahmeUnterGrenze,
                    KeineUebernahmeOberGrenze = this.KeineUebernahmeOberGrenze,
                    Abzugsfaktor1 = this.Abzugsfaktor,
                    MindestAbzugfaktor = this.MindestAbzugsfaktor
                };
            }
        }

        #endregion Public Properties
        #region Constructor
        /// <summary>
        /// After InitializeComponent the minimum deduction column is in the table and every value
        /// label shows "0".
        /// </summary>
        public HerkunftWerteUserControl()
        {
            InitializeComponent();
        }
        #endregion Constructor
        #region Public Methods
        /// <summary>
        /// Empties all six editors and sets their lower bound to 0. Minimum is lowered before Value
        /// is set, so the Value of 0 is never below the editor's minimum. Value is set to 0 before
        /// NullableValue is cleared, so each editor holds a number in range underneath the empty
        /// display.
        /// </summary>
        internal void SetSENullValues()
        {
            seMindestAbzugsfaktor.Minimum = 0m;
            seAbzugsfaktor.Minimum = 0m;
            seKeineUebernahmeOberGrenze.Minimum = 0m;
            seKeineUebernahmeUnterGrenze.Minimum = 0m;
            seSollwertOberGrenze.Minimum = 0m;
            seSollwertUnterGrenze.Minimum = 0m;

            seMindestAbzugsfaktor.Value = 0;
            seAbzugsfaktor.Value = 0;
            seKeineUebernahmeOberGrenze.Value = 0;
            seKeineUebernahmeUnterGrenze.Value = 0;
            seSollwertOberGrenze.Value = 0;
            seSollwertUnterGrenze.Value = 0;

            seMindestAbzugsfaktor.NullableValue = null;
            seAbzugsfaktor.NullableValue = null;
            seKeineUebernahmeOberGrenze.NullableValue = null;
            seKeineUebernahmeUnterGrenze.NullableValue = null;
            seSollwertOberGrenze.NullableValue = null;
            seSollwertUnterGrenze.NullableValue = null;
        }

        /// <summary>
        /// Copies each number into both the reference and the effective value, so after this call
        /// the bottom row equals the reference row. The minimum deduction values are left as they
        /// were.
        /// </summary>
        internal void SetRVSData(double sollUnterGrenze, double sollOberGrenze, double keineUebernahmeUntergrenze, double keineUbernahmeObergrenze, double abzugsfaktor)
        {
            SollwertUnterGrenzeRVS = sollUnterGrenze;
            SollwertOberGrenzeRVS = sollOberGrenze;
            KeineUebernahmeUnterGrenzeRVS = keineUebernahmeUntergrenze;
            KeineUebernahmeOberGrenzeRVS = keineUbernahmeObergrenze;
            AbzugsfaktorRVS = abzugsfaktor;

            SollwertUnterGrenze = sollUnterGrenze;
            SollwertOberGrenze = sollOberGrenze;
            KeineUebernahmeUnterGrenze = keineUebernahmeUntergrenze;
            KeineUebernahmeOberGrenze = keineUbernahmeObergrenze;
            Abzugsfaktor = abzugsfaktor;
        }

        /// <summary>
        /// A null minimum deduction leaves the earlier minimum deduction reference and effective
        /// values unchanged, rather than resetting them to 0.
        /// </summary>
        internal void SetRVSData(double sollUnterGrenze, double sollOberGrenze, double keineUebernahmeUntergrenze, double keineUbernahmeObergrenze, double abzugsfaktor, double? mindestAbzugsfaktor)
        {
            SetRVSData(sollUnterGrenze, sollOberGrenze, keineUebernahmeUntergrenze, keineUbernahmeObergrenze, abzugsfaktor);
            // Both minimum deduction values get the same number, as in the five-argument overload.
            if (mindestAbzugsfaktor is not null)
            {
                MindestAbzugsfaktorRVS = mindestAbzugsfaktor.Value;
                MindestAbzugsfaktor = mindestAbzugsfaktor.Value;
            }
        }

        /// <summary>
        /// For each of the six fields, a stored value fills the editor and becomes the effective
        /// value. A null leaves the editor empty and restores the reference value. Example:
        /// SollwertUnterGrenze null with reference 5 shows an empty editor and an effective label
        /// of 5 formatted.
        /// </summary>
        internal void LoadData(CustomSollwertModel sollwert, bool setEventHandler = true)
        {
            if (sollwert.SollwertUnterGrenze is not null)
            {
                // The double to decimal cast throws OverflowException for NaN, infinity or values
                // outside the decimal range.
                seSollwertUnterGrenze.NullableValue = (decimal)sollwert.SollwertUnterGrenze;
                this.SollwertUnterGrenze = sollwert.SollwertUnterGrenze.Value;
            }
            else
            {
                seSollwertUnterGrenze.NullableValue = null;
                this.SollwertUnterGrenze = this.dblSollwertUnterGrenzeRVS;
            }

            if (sollwert.SollwertOberGrenze is not null)
            {
                seSollwertOberGrenze.NullableValue = (decimal)sollwert.SollwertOberGrenze;
                this.SollwertOberGrenze = sollwert.SollwertOberGrenze.Value;
            }
            else
            {
                seSollwertOberGrenze.NullableValue = null;
                this.SollwertOberGrenze = this.dblSollwertOberGrenzeRVS;
            }

            if (sollwert.KeineUebernahmeUnterGrenze is not null)
            {
                seKeineUebernahmeUnterGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeUnterGrenze;
                this.KeineUebernahmeUnterGrenze = sollwert.KeineUebernahmeUnterGrenze.Value;
            }
            else
            {
                seKeineUebernahmeUnterGrenze.NullableValue = null;
                this.KeineUebernahmeUnterGrenze = this.dblKeineUebernahmeUnterGrenzeRVS;
            }

            if (sollwert.KeineUebernahmeOberGrenze is not null)
            {
                seKeineUebernahmeOberGrenze.NullableValue = (decimal)sollwert.KeineUebernahmeOberGrenze;
                this.KeineUebernahmeOberGrenze = sollwert.KeineUebernahmeOberGrenze.Value;
            }
            else
            {
                seKeineUebernahmeOberGrenze.NullableValue = null;
                this.KeineUebernahmeOberGrenze = this.dblKeineUebernahmeOberGrenzeRVS;
            }

            if (sollwert.Abzugsfaktor1 is not null)
            {
                seAbzugsfaktor.NullableValue = (decimal)sollwert.Abzugsfaktor1;
                this.Abzugsfaktor = sollwert.Abzugsfaktor1.Value;
            }
            else
            {
                seAbzugsfaktor.NullableValue = null;
                this.Abzugsfaktor = this.dblAbzugsfaktorRVS;
            }

            // The minimum deduction is loaded even while its column is hidden.
            if (sollwert.MindestAbzugsfaktor is not null)
            {
                seMindestAbzugsfaktor.NullableValue = (decimal)sollwert.MindestAbzugsfaktor;
                this.MindestAbzugsfaktor = sollwert.MindestAbzugsfaktor.Value;
            }
            else
            {
                seMindestAbzugsfaktor.NullableValue = null;
                this.MindestAbzugsfaktor = this.dblMindestAbzugsfaktorRVS;
            }
            // SetEventHandler adds handlers and never removes them, so pass true only once per
            // control. Each further call adds another set, and every edit would then run its
            // handler and raise HerkunftWerteChanged once per set.
            if (setEventHandler)
            {
                SetEventHandler();
            }
        }

        /// <summary>
        /// Writes the editor contents, not the effective values, so an empty editor is saved as
        /// null instead of the reference value it falls back to.
        /// </summary>
        internal void SaveData(CustomSollwertModel sollwert)
        {
            if (seSollwertUnterGrenze.NullableValue is not null)
            {
                sollwert.SollwertUnterGrenze = (double)seSollwertUnterGrenze.NullableValue.Value;
            }
            else
            {
                sollwert.SollwertUnterGrenze = null;
            }

            if (seSollwertOberGrenze.NullableValue is not null)
            {
                sollwert.SollwertOberGrenze = (double)seSollwertOberGrenze.NullableValue.Value;
            }
            else
            {
                sollwert.SollwertOberGrenze = null;
            }

            if (seKeineUebernahmeUnterGrenze.NullableValue is not null)
            {
                sollwert.KeineUebernahmeUnterGrenze = (double)seKeineUebernahmeUnterGrenze.NullableValue.Value;
            }
            else
            {
                sollwert.KeineUebernahmeUnterGrenze = null;
            }

            if (seKeineUebernahmeOberGrenze.NullableValue is not null)
            {
                sollwert.KeineUebernahmeOberGrenze = (double)seKeineUebernahmeOberGrenze.NullableValue.Value;
            }
            else
            {
                sollwert.KeineUebernahmeOberGrenze = null;
            }

            if (seAbzugsfaktor.NullableValue is not null)
            {
                sollwert.Abzugsfaktor1 = (double)seAbzugsfaktor.NullableValue.Value;
            }
            else
            {
                sollwert.Abzugsfaktor1 = null;
            }

            // While the column is hidden the minimum deduction is always saved as null, whatever
            // its editor holds.
            if (ShowMindestabzug && seMindestAbzugsfaktor.NullableValue is not null)
            {
                sollwert.MindestAbzugsfaktor = (double)seMindestAbzugsfaktor.NullableValue.Value;
            }
            else
            {
                sollwert.MindestAbzugsfaktor = null;
            }
        }
        #endregion Public Methods
        #region Private Methods

        /// <summary>
        /// Connects each of the six editors to a handler that recomputes only its own effective
        /// value.
        /// </summary>
        private void SetEventHandler()
        {
            seSollwertUnterGrenze.ValueChanged += SeSollwertUntereGrenze_ValueChanged;
            seSollwertOberGrenze.ValueChanged += SeSollwertOberGrenze_ValueChanged;
            seKeineUebernahmeOberGrenze.ValueChanged += SeKeineUebernahmeOberGrenze_ValueChanged;
            seKeineUebernahmeUnterGrenze.ValueChanged += SeKeineUebernahmeUnterGrenze_ValueChanged;
            seAbzugsfaktor.ValueChanged += SeAbzugsfaktor_ValueChanged;
            seMindestAbzugsfaktor.ValueChanged += SeMindestAbzug_ValueChanged;
        }

        /// <summary>
        /// Each handler follows the same rule as LoadData. A value in the editor becomes the
        /// effective value, and an empty editor restores the reference value. The event is raised
        /// after the label has been updated.
        /// </summary>
        private void SeSollwertUntereGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwertUnterGrenze.NullableValue is not null)
            {
                SollwertUnterGrenze = (double)seSollwertUnterGrenze.NullableValue.Value;
            }
            else
            {
                SollwertUnterGrenze = dblSollwertUnterGrenzeRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same pattern for the upper target value, falling back to its reference value.
        /// </summary>
        private void SeSollwertOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seSollwertOberGrenze.NullableValue is not null)
            {
                SollwertOberGrenze = (double)seSollwertOberGrenze.NullableValue.Value;
            }
            else
            {
                SollwertOberGrenze = dblSollwertOberGrenzeRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same pattern for the upper no-acceptance limit.
        /// </summary>
        private void SeKeineUebernahmeOberGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seKeineUebernahmeOberGrenze.NullableValue is not null)
            {
                KeineUebernahmeOberGrenze = (double)seKeineUebernahmeOberGrenze.NullableValue.Value;
            }
            else
            {
                KeineUebernahmeOberGrenze = dblKeineUebernahmeOberGrenzeRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same pattern for the lower no-acceptance limit.
        /// </summary>
        private void SeKeineUebernahmeUnterGrenze_ValueChanged(object sender, EventArgs e)
        {
            if (seKeineUebernahmeUnterGrenze.NullableValue is not null)
            {
                KeineUebernahmeUnterGrenze = (double)seKeineUebernahmeUnterGrenze.NullableValue.Value;
            }
            else
            {
                KeineUebernahmeUnterGrenze = dblKeineUebernahmeUnterGrenzeRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same pattern for the deduction factor. The label uses the deduction factor's digit
        /// count.
        /// </summary>
        private void SeAbzugsfaktor_ValueChanged(object sender, EventArgs e)
        {
            if (seAbzugsfaktor.NullableValue is not null)
            {
                Abzugsfaktor = (double)seAbzugsfaktor.NullableValue.Value;
            }
            else
            {
                Abzugsfaktor = dblAbzugsfaktorRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Same pattern for the minimum deduction. It also runs while the column is hidden if the
        /// editor's value changes in code.
        /// </summary>
        private void SeMindestAbzug_ValueChanged(object sender, EventArgs e)
        {
            if (seMindestAbzugsfaktor.NullableValue is not null)
            {
                MindestAbzugsfaktor = (double)seMindestAbzugsfaktor.NullableValue.Value;
            }
            else
            {
                MindestAbzugsfaktor = dblMindestAbzugsfaktorRVS;
            }

            HerkunftWerteChanged?.Invoke(this, new EventArgs());
        }
        #endregion Private Methods
    }
}
