/*
 * Lets a user enter a reference value in seEP and derives two thresholds from it, using limits
 * passed in through ErstpruefungValues: one for full acceptance and one for "no acceptance". For
 * each lot of the model, it then shows an actual-value editor, the threshold and a computed
 * deduction. UseMax decides whether values above or below the thresholds count against a lot.
 * LoadData builds one table row per lot and ties it to an LEInputData entry. CalcAbzug runs
 * whenever the reference, the limits, the checkbox or an actual value changes. It writes the
 * deduction or the no-acceptance flag into the lot model, refreshes the total and raises
 * AbzugChanged. SaveData copies the reference and the enabled state back into the model.
 */
using AsBer.Helpers;
using AsBer.MGA;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using ZenmeVia;

namespace AsBer.UserControls {
    public partial class LEInputSingleControl : UserControl {
        /// <summary>
        /// Raw text given to Header; lblHeader shows it wrapped in HTML with an added IST line.
        /// </summary>
        private string strHeader;
        private string strHeaderSollIst;
        /// <summary>
        /// Sets the "F{n}" format used for the threshold labels and the decimal places of the spin
        /// editors that LoadData creates.
        /// </summary>
        private int intDecimalPlaces;
        /// <summary>
        /// Offset added to or subtracted from seEP.Value; ErstpruefungValues takes it from the
        /// upper or the lower limit, depending on UseMax at the moment it is set.
        /// </summary>
        private double dblSollwertGrenze;
        private double dblKeineUebernahmeGrenze;
        /// <summary>
        /// These four bounds are seEP.Value minus or plus the matching offset, recomputed by
        /// SetBBAP and SetKeineUebernahme; only the Max pair is used when UseMax is set, only the
        /// Min pair otherwise.
        /// </summary>
        private double dblSollwertMin;
        private double dblSollwertMax;
        private double dblKeineUebernahmeMin;
        private double dblKeineUebernahmeMax;
        /// <summary>
        /// One entry per lot row added by LoadData; each entry holds that row's controls, which are
        /// disposed on the next LoadData.
        /// </summary>
        private List<LEInputData> lstData = new List<LEInputData>();
        private string strHeaderVon = "von";
        /// <summary>
        /// Spurbildung and Kalkhydrat read .Value of these factors directly, while the PSV branch
        /// treats a null factor like zero.
        /// </summary>
        private double? abzugsFaktor1 = 0d;
        private double? abzugsFaktor2 = 0d;
        private double? abzugsFaktorMin = 0d;

        /// <summary>
        /// Raised after every lot recalculation and every checkbox change, so one reference change
        /// can raise it once per lot.
        /// </summary>
        public event EventHandler AbzugChanged;

        [Category("Appearance")]
        [Description("Enables or disables the control.")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public bool IsEnabled {
            // The explicit call refreshes the rows even when the assigned value equals the current
            // checkbox state.
            get { return cbMain.Checked; }
            set {
                cbMain.Checked = value;
                SetEnabledOrDisabled();
            }
        }

        /// <summary>
        /// Row flags are set before any recalculation because CalcAbzug returns at once for
        /// disabled rows. When unchecked, the lot models keep their last deduction values; only the
        /// total label falls back to "-".
        /// </summary>
        private void SetEnabledOrDisabled() {
            seEP.Enabled = cbMain.Checked;
            foreach (LEInputData data in lstData) {
                data.IsEnabled = cbMain.Checked;
            }
            if (cbMain.Checked) {
                foreach (LEInputData data in lstData) {
                    CalcAbzug(data);
                }
            }
            else {
                lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }

            if (AbzugChanged != null) {
                AbzugChanged(this, new EventArgs());
            }
        }

        [Category("Appearance")]
        [Description("The header text control.")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public string Header {
            get { return strHeader; }
            set { 
                strHeader = value;
                // The header text goes into HTML markup unescaped, so any markup in the value is
                // rendered by the label.
                lblHeader.Text = "<html>" + strHeader + "<br />IST</html>";
            }
        }

        [Category("Appearance")]
        [Description("The header for SOLL and IST.")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public string HeaderSollIst {
            get { return strHeaderSollIst; }
            set {
                strHeaderSollIst = value;
                lblIST.Text = "<html>" + strHeaderSollIst + "<br/>IST</html>";
                lblSOLL.Text = "<html>" + strHeaderSollIst + "<br/>SOLL</html>";
            }
        }

        [Category("Appearance")]
        [Description("The header of the von/bis label.")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public string HeaderVon {
            get { return strHeaderVon; }
            set {
                strHeaderVon = value;
                lblVonBisHeader.Text = strHeaderVon;
            }
        }
        /// <summary>
        /// Read once when ErstpruefungValues is assigned and again on every recalculation, so it
        /// should be set before the limits are assigned.
        /// </summary>
        public bool UseMax { get; set; }
        public int DecimalPlaces {
            private get { return intDecimalPlaces; }
            set {
                intDecimalPlaces = value;
                seEP.DecimalPlaces = intDecimalPlaces;
            } 
        }
        /// <summary>
        /// Write-only: picks the upper or the lower limits, then refreshes both thresholds, then
        /// each lot. Example with 1 decimal place, UseMax false, seEP 4.5, SollwertUnterGrenze 0.3
        /// and KeineUebernahmeUnterGrenze 0.6: lblBBAP shows "≥ 4.2" and lblKeineUebernahme shows
        /// "&lt; 3.9".
        /// </summary>
        public HerkunftWerte ErstpruefungValues {
            set {
                if (UseMax) {
                    dblSollwertGrenze = value.SollwertOberGrenze;
                    dblKeineUebernahmeGrenze = value.KeineUebernahmeOberGrenze;
                }
                else {
                    dblSollwertGrenze = value.SollwertUnterGrenze;
                    dblKeineUebernahmeGrenze = value.KeineUebernahmeUnterGrenze;
                }
                abzugsFaktor1 = value.Abzugsfaktor1;
                abzugsFaktor2 = value.Abzugsfaktor2;
                abzugsFaktorMin = value.MindestAbzugfaktor;
                SetBBAP();
                SetKeineUebernahme();
                foreach (LEInputData data in lstData) {
                    CalcAbzug(data);
                }
            }
        }
        /// <summary>
        /// Multiplier in every deduction; changing it does not recalculate existing rows.
        /// </summary>
        public double EinheitsPreis { get; internal set; }
        public LEInputSingleControl() {
            InitializeComponent();
            // A changed reference value moves both thresholds, so every lot is rated again.
            this.seEP.ValueChanged += Erstpruefung_ValuesChanged;
            this.cbMain.CheckStateChanged += CbMain_CheckStateChanged;
        }

        private void CbMain_CheckStateChanged(object sender, EventArgs e) {
            SetEnabledOrDisabled();
        }

        /// <summary>
        /// Both bounds are computed whatever UseMax is, but only the one for the active direction
        /// is shown, both in the header label and in each row's threshold column.
        /// </summary>
        private void SetBBAP() {
            dblSollwertMin = Convert.ToDouble(seEP.Value) - dblSollwertGrenze;
            dblSollwertMax = Convert.ToDouble(seEP.Value) + dblSollwertGrenze;
            if (UseMax) {
                lblBBAP.Text = "≤ " + dblSollwertMax.ToString(string.Format("F{0}", intDecimalPlaces));
            }
            else {
                lblBBAP.Text = "≥ " + dblSollwertMin.ToString(string.Format("F{0}", intDecimalPlaces));
            }
            foreach (LEInputData data in lstData) {
                if (UseMax) {
                    data.LblSollMinLabel.Text = string.Format("≤ {0}", dblSollwertMax.ToString(string.Format("F{0}", intDecimalPlaces)));
                }
                else {
                    data.LblSollMinLabel.Text = string.Format("≥ {0}", dblSollwertMin.ToString(string.Format("F{0}", intDecimalPlaces)));
                }
            }
        }
        /// <summary>
        /// Only the header label is updated here; the row colors that depend on these bounds are
        /// set later through CalcAbzug.
        /// </summary>
        private void SetKeineUebernahme() {
            dblKeineUebernahmeMin = Convert.ToDouble(seEP.Value) - dblKeineUebernahmeGrenze;
            dblKeineUebernahmeMax = Convert.ToDouble(seEP.Value) + dblKeineUebernahmeGrenze;
            if (UseMax) {
                lblKeineUebernahme.Text = "> " + dblKeineUebernahmeMax.ToString(string.Format("F{0}", intDecimalPlaces));
            }
            else {
                lblKeineUebernahme.Text = "< " + dblKeineUebernahmeMin.ToString(string.Format("F{0}", intDecimalPlaces));
            }
        }
        private void Erstpruefung_ValuesChanged(object sender, EventArgs e) {
            SetBBAP();
            SetKeineUebernahme();
            foreach (LEInputData data in lstData) {
                CalcAbzug(data);
            }
        }
        /// <summary>
        /// Sets the reference value for the given type, removes the previous lot rows, builds one
        /// row per lot, and finally applies the stored enabled state, which triggers the first
        /// calculation for the new rows.
        /// </summary>
        internal void LoadData(LeistungserklaerungModel le, AsphaltEigenschaftTyp mgaTyp) {
            switch (mgaTyp) {
                case AsphaltEigenschaftTyp.Spurbildung:
                    seEP.Value = (decimal)le.SpurbildungCustomSollwert.ErstpruefungVon;
                    break;
                case AsphaltEigenschaftTyp.PSV:
                    seEP.Value = (decimal)le.PSVCustomSollwert.ErstpruefungVon;
                    break;
                case AsphaltEigenschaftTyp.Kalkhydrat:
                    seEP.Value = (decimal)le.SchichtModel.AnteilKA;
                    seEP.Enabled = false;
                    break;
            }

            // The first 7 rows belong to the fixed layout from InitializeComponent; only rows
            // added by earlier LoadData calls are removed.
            while (tlpMain.RowCount > 7) {
                tlpMain.DeleteRow(tlpMain.RowCount - 1);
            }
            // These controls were created at run time and are not held by the designer's
            // components container, so they are disposed here before the list is cleared.
            foreach (LEInputData data in lstData) {
                data.LblAbzug.Dispose();
                data.LblSollMinLabel.Dispose();
                data.SpinEditorIstWert.Dispose();
            }
            lstData.Clear();
            foreach (LeistungserklaerungMGAModel mga in le.LstMischgutanalysen) {
                // Each lot gets a 30 px row whose three columns hold the actual-value editor, the
                // threshold label and the deduction label.
                tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30f));
                tlpMain.RowCount++;
                RadSpinEditorEnhanced seIst = Utils.GetSpinEditor(intDecimalPlaces, new decimal(100), decimal.Zero, 50);
                // Copies the reference editor's step so both editors step alike.
                seIst.Increment = seEP.Increment;
                var lblSoll = Utils.GetLabel("", System.Drawing.ContentAlignment.MiddleCenter);
                var lblAbzug = Utils.GetLabel("", System.Drawing.ContentAlignment.MiddleRight);
                // The handler is attached before Value is set, but Tag stays null until the row
                // data is assigned below, so setting the first value triggers no calculation.
                seIst.ValueChanged += SpinEditorIstWert_ValueChanged;
                if (mgaTyp == AsphaltEigenschaftTyp.Spurbildung) {
                    // A lot without a stored value starts at zero.
                    seIst.Value = mga.Spurbildung.HasValue ? (decimal)mga.Spurbildung.Value : decimal.Zero;
                }
                else if (mgaTyp == AsphaltEigenschaftTyp.PSV) {
                    seIst.Value = mga.PSV.HasValue ? (decimal)mga.PSV.Value : decimal.Zero;
                }
                else if (mgaTyp == AsphaltEigenschaftTyp.Kalkhydrat) {
                    seIst.Value = mga.Kalkhydrat.HasValue ? (decimal)mga.Kalkhydrat.Value : decimal.Zero;
                }
                tlpMain.Controls.Add(seIst, 0, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblSoll, 1, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblAbzug, 2, tlpMain.RowCount - 1);
                LEInputData data = new LEInputData();
                data.LblAbzug = lblAbzug;
                data.LblSollMinLabel = lblSoll;
                data.SpinEditorIstWert = seIst;
                data.MGA = mga;
                data.MgaTyp = mgaTyp;
                // Ties the editor to its row data so the shared ValueChanged handler can find the
                // lot to recalculate.
                seIst.Tag = data;
                lstData.Add(data);
            }
            // This runs once after all lots are added, so the checkbox state is applied even
            // when there are no lots.
            if (mgaTyp == AsphaltEigenschaftTyp.Spurbildung) {
                IsEnabled = le.SpurbildungEnabled;
            }
            else if (mgaTyp == AsphaltEigenschaftTyp.PSV) {
                IsEnabled = le.PSVEnabled;
            }
            else if (mgaTyp == AsphaltEigenschaftTyp.Kalkhydrat) {
                seEP.Value = (decimal)le.SchichtModel.AnteilKA;
                IsEnabled = le.KalkhydratEnabled;
                seEP.Enabled = false;
            }
        }
        /// <summary>
        /// Editors without row data are skipped; this covers the moment while LoadData is still
        /// building a row.
        /// </summary>
        private void SpinEditorIstWert_ValueChanged(object sender, EventArgs e) {
            RadSpinEditorEnhanced se = (RadSpinEditorEnhanced)sender;
            if (se.Tag != null) {
                CalcAbzug((LEInputData)se.Tag);
            }
        }

        /// <summary>
        /// Sorts the actual value into three bands. Example with UseMax, max 5.0 and no-acceptance
        /// max 6.0: 4.8 is OK, 5.5 falls in the deduction band, 6.2 means no acceptance.
        /// </summary>
        private void SetSEColor(RadSpinEditorEnhanced se) {
            if (UseMax) {
                if (Convert.ToDouble(se.Value) <= dblSollwertMax) {
                    se.BackColor = Utils.ColorOK;
                }
                else if (Convert.ToDouble(se.Value) <= dblKeineUebernahmeMax) {
                    se.BackColor = Utils.ColorAbzug;
                }
                else {
                    se.BackColor = Utils.ColorlKeineUebernahme;
                }
            }
            else {
                if (Convert.ToDouble(se.Value) >= dblSollwertMin) {
                    se.BackColor = Utils.ColorOK;
                }
                else if (Convert.ToDouble(se.Value) >= dblKeineUebernahmeMin) {
                    se.BackColor = Utils.ColorAbzug;
                }
                else {
                    se.BackColor = Utils.ColorlKeineUebernahme;
                }
            }
        }
        /// <summary>
        /// For Kalkhydrat the reference comes from SchichtModel.AnteilKA in LoadData, so only the
        /// enabled state is written back. Each row then stores its own values.
        /// </summary>
        internal void SaveData(LeistungserklaerungModel le, AsphaltEigenschaftTyp mgaTyp) {
            switch (mgaTyp) {
                case AsphaltEigenschaftTyp.Spurbildung:
                    le.SpurbildungCustomSollwert.ErstpruefungVon = Convert.ToDouble(seEP.Value);
                    le.SpurbildungEnabled = IsEnabled;
                    break;
                case AsphaltEigenschaftTyp.PSV:
                    le.PSVCustomSollwert.ErstpruefungVon = Convert.ToDouble(seEP.Value);
                    le.PSVEnabled = IsEnabled;
                    break;
                case AsphaltEigenschaftTyp.Kalkhydrat:
                    le.KalkhydratEnabled = IsEnabled;
                    break;
            }
            foreach (LEInputData data in lstData) {
                data.SaveData();
            }
        }

        /// <summary>
        /// Rates one lot into three cases: within target, deduction, or no acceptance. It writes
        /// the result into the lot model and the row labels, then updates the total and notifies
        /// listeners.
        /// </summary>
        private void CalcAbzug(LEInputData data) {
            if (!data.IsEnabled) {
                return;
            }
            SetSEColor(data.SpinEditorIstWert);
            double dblIst = Convert.ToDouble(data.SpinEditorIstWert.Value);
            bool SollWertOK = false;
            bool KeineUebernahme = false;
            if (UseMax) {
                if (dblIst <= dblSollwertMax) {
                    SollWertOK = true;
                }
                else if (dblIst <= dblKeineUebernahmeMax) {
                    double dblRes = 0;
                    double dblDiff = 0;
                    if (data.MgaTyp == AsphaltEigenschaftTyp.Spurbildung) {
                        dblDiff = dblIst - dblSollwertMax; // IST - Sollwert BP.BBAP.100 %
                        // Quadratic deduction. Example: Sollmax 5.0 and Ist 5.4 give a diff of
                        // 0.4; squared and rounded to 3 places that is 0.160. Times an area of
                        // 1000, a unit price of 10 and factor 2 gives 3200, which is then
                        // multiplied by Utils.DblAbzugsNegativeFactor.
                        dblRes = Math.Round(Math.Pow(dblDiff, 2), 3, MidpointRounding.AwayFromZero) * data.MGA.Prueflosflaeche * EinheitsPreis * abzugsFaktor1.Value;
                        dblRes *= Utils.DblAbzugsNegativeFactor;
                        data.MGA.AbzugSpurbildung = dblRes;
                        data.AbzugInfo = new LEAbzugInfoData {
                            Abzug = dblRes,
                            Abzugsfaktor = abzugsFaktor1.Value,
                            Diff_P = dblDiff,
                            Einheitspreis = EinheitsPreis,
                            Prueflosflaeche = data.MGA.Prueflosflaeche,
                            Typ = AsphaltEigenschaftTyp.Spurbildung
                        };
                        data.MGA.KeineUebernahmeSpurbildung = false;
                    }
                    // With UseMax, only Spurbildung computes an amount; for other types dblRes
                    // stays 0, the label shows that zero amount and the lot model is left
                    // unchanged.
                    data.LblAbzug.Text = string.Format("<html><b>{0:C2}</b></html>", dblRes);
                    data.LblAbzug.ForeColor = System.Drawing.Color.Red;
                    data.LblAbzug.BackColor = System.Drawing.Color.White;
                }
                else {
                    KeineUebernahme = true;
                }
            }
            else {
                if (dblIst >= dblSollwertMin) {
                    SollWertOK = true;
                }
                else if (dblIst >= dblKeineUebernahmeMin) {
                    double dblRes = 0;
                    // How far the actual value lies below the lower target bound; it is always
                    // positive in this branch.
                    double diffPct = dblSollwertMin - dblIst;

                    if (data.MgaTyp == AsphaltEigenschaftTyp.PSV) {
                        double dblFactor = 0;
                        // The shortfall is rounded to one decimal and must equal exactly 1 or 2 to
                        // get a factor. Example: Sollmin 50 and Ist 48.96 give 1.04, rounded to
                        // 1.0, so factor 1 is used. A shortfall of 1.5 gets no factor and is
                        // treated as no acceptance.
                        double dblDiff = Math.Round(diffPct, 1, MidpointRounding.AwayFromZero);
                        if (dblDiff == 1) {
                            if (abzugsFaktor1 != null) {
                                dblFactor = abzugsFaktor1.Value;
                            }
                        }
                        else if (dblDiff == 2) {
                            if (abzugsFaktor2 != null) {
                                dblFactor = abzugsFaktor2.Value;
                            }
                        }
                        if (dblFactor == 0) {
                            data.SpinEditorIstWert.BackColor = Utils.ColorlKeineUebernahme;
                            // Marks the lot as not acceptable, so the shared handling at the end
                            // of this method sets its model and "k.Ü.!" label.
                            KeineUebernahme = true;
                        }
                        else {
                            // Flat percentage of area times price. Example: area 1000, price 10
                            // and factor 3 give 300 before the sign change.
                            dblRes = data.MGA.Prueflosflaeche * EinheitsPreis * (dblFactor / 100d);
                            dblRes *= Utils.DblAbzugsNegativeFactor;
                            data.MGA.AbzugPSV = dblRes;
                            data.AbzugInfo = new LEAbzugInfoData {
                                Abzug = dblRes,
                                Abzugsfaktor = dblFactor,
                                Einheitspreis = EinheitsPreis,
                                Prueflosflaeche = data.MGA.Prueflosflaeche,
                                Typ = AsphaltEigenschaftTyp.PSV
                            };
                            data.MGA.KeineUebernahmePSV = false;
                        }
                    }
                    // Kalkhydrat:
                    else if (data.MgaTyp == AsphaltEigenschaftTyp.Kalkhydrat) {
                        double dblDiff = dblSollwertMin - dblIst;
                        // Lower bound for the amount, as a percentage of area times price.
                        double dblMinAbzug = data.MGA.Prueflosflaeche * EinheitsPreis * (abzugsFaktorMin.Value / 100d);

                        // Same quadratic formula as for Spurbildung. Example: diff 0.2 gives 0.04
                        // × 1000 × 10 × 2 = 800; a minimum factor of 10 gives 1000, so 1000 is
                        // used.
                        dblRes = Math.Round(Math.Pow(dblDiff, 2), 3, MidpointRounding.AwayFromZero) * data.MGA.Prueflosflaeche * EinheitsPreis * abzugsFaktor1.Value;
                        if (dblRes < dblMinAbzug) {
                            dblRes = dblMinAbzug;
                        }
                        // The floor is applied before the sign change, so it compares positive
                        // amounts.
                        dblRes *= Utils.DblAbzugsNegativeFactor;
                        data.MGA.AbzugKalkhydrat = dblRes;
                        data.AbzugInfo = new LEAbzugInfoData {
                            Abzug = dblRes,
                            Abzugsfaktor = abzugsFaktor1.Value,
                            Diff_P = dblDiff,
                            Einheitspreis = EinheitsPreis,
                            MindestAbzug = abzugsFaktorMin.Value,
                            Prueflosflaeche = data.MGA.Prueflosflaeche,
                            Typ = AsphaltEigenschaftTyp.Kalkhydrat
                        };
                        data.MGA.KeineUebernahmeKalkhydrat = false;
                    }
                    data.LblAbzug.Text = string.Format("<html><b>{0:C2}</b></html>", dblRes);
                    data.LblAbzug.ForeColor = System.Drawing.Color.Red;
                    data.LblAbzug.BackColor = System.Drawing.Color.White;
                }
                else {
                    KeineUebernahme = true;
                }
            }

            // Within target, the deduction is set to 0 rather than null, and the no-acceptance
            // flag is cleared.
            if (SollWertOK) {
                if (data.MgaTyp == AsphaltEigenschaftTyp.Spurbildung) {
                    data.MGA.AbzugSpurbildung = 0;
                    data.MGA.KeineUebernahmeSpurbildung = false;
                }
                else if (data.MgaTyp == AsphaltEigenschaftTyp.PSV) {
                    data.MGA.AbzugPSV = 0;
                    data.MGA.KeineUebernahmePSV = false;
                }
                else if (data.MgaTyp == AsphaltEigenschaftTyp.Kalkhydrat) {
                    data.MGA.AbzugKalkhydrat = 0;
                    data.MGA.KeineUebernahmeKalkhydrat = false;
                }
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = System.Drawing.SystemColors.ControlText;
                data.LblAbzug.BackColor = System.Drawing.Color.White;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }
            else if (KeineUebernahme) {
                if (data.MgaTyp == AsphaltEigenschaftTyp.Spurbildung) {
                    data.MGA.AbzugSpurbildung = null;
                    data.MGA.KeineUebernahmeSpurbildung = true;
                }
                else if (data.MgaTyp == AsphaltEigenschaftTyp.PSV) {
                    data.MGA.AbzugPSV = null;
                    data.MGA.KeineUebernahmePSV = true;
                }
                else if (data.MgaTyp == AsphaltEigenschaftTyp.Kalkhydrat) {
                    data.MGA.AbzugKalkhydrat = null;
                    data.MGA.KeineUebernahmeKalkhydrat = true;
                }
                data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
                data.LblAbzug.ForeColor = System.Drawing.SystemColors.ControlText;
                data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }
            // Called only after the label text and AbzugInfo have their final state for this
            // calculation.
            data.SetAbzugLabel();
            // The total is rebuilt from every row each time, not adjusted by this row's change.
            SetSumAbzuege();

            if (AbzugChanged != null) {
                AbzugChanged(this, new EventArgs());
            }
        }

        /// <summary>
        /// Adds the stored deduction of each lot for its type. Lots without acceptance store null
        /// and add nothing, so a total of zero shows "-" even when some lots are not accepted.
        /// </summary>
        private void SetSumAbzuege() {
            double summe = 0;
            foreach (LEInputData data in lstData) {
                if (data.MgaTyp == AsphaltEigenschaftTyp.Spurbildung) {
                    summe += data.MGA.AbzugSpurbildung != null ? data.MGA.AbzugSpurbildung.Value : 0;
                }
                else if (data.MgaTyp == AsphaltEigenschaftTyp.PSV) {
                    summe += data.MGA.AbzugPSV != null ? data.MGA.AbzugPSV.Value : 0;
                }
                else if (data.MgaTyp == AsphaltEigenschaftTyp.Kalkhydrat) {
                    summe += data.MGA.AbzugKalkhydrat != null ? data.MGA.AbzugKalkhydrat.Value : 0;
                }
            }
            if (summe == 0) {
                lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }
            else {
                lblSummeAbzuege.Text = string.Format("Summe Abzüge: {0:C2}", summe);
            }
        }
    }
}
