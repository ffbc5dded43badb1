/*
 * Builds a table row for each core in a SchichtModel and turns each entered bond value into a
 * deduction. The value is checked against two thresholds set through ErstpruefungValues: at or
 * above the target there is no deduction; between the two a deduction is computed; below the lower
 * one the row is marked as not accepted. Each result is written to the row's BohrkernModel, the
 * sum label is updated and AbzugChanged is raised. Set EinheitsPreis and the thresholds before
 * values are calculated. SaveData writes the rows and the checkbox state back to the model.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using AsBerData.Models;
using AsBer.Helpers;
using ZenmeVia;
using ZenmeVia.Helpers;
using AsBer.Schichtdicke;

namespace AsBer.UserControls.Schichtdicke
{
    public partial class SDSchichtverbundInputControl : UserControl
    {
        /// <summary>
        /// Lower limit of the band with no deduction; values at or above it get none.
        /// </summary>
        private double dblSollwert;
        /// <summary>
        /// Values below this limit are marked as not accepted; values from here up to dblSollwert
        /// get a deduction.
        /// </summary>
        private double dblKeineUebernahme;
        private double dblAbzugsFaktor;
        private SchichtModel sm;
        /// <summary>
        /// One entry per core row, in the order the rows were added.
        /// </summary>
        private List<SDSchichtverbundInputData> lstData = new List<SDSchichtverbundInputData>();

        #region Events

        /// <summary>
        /// Enables or disables the control.
        /// </summary>
        [Category("Appearance"), Description("Enables or disables the control."), Browsable(true), EditorBrowsable(EditorBrowsableState.Always)]
        public bool IsEnabled
        {
            get
            {
                // The header checkbox is the only store for the enabled state.
                return this.cbMain.Checked;
            }
            set
            {
                this.cbMain.Checked = value;
                // Called directly so labels and deductions are refreshed even when the assignment
                // leaves the checkbox state unchanged.
                SetEnabledOrDisabled();
            }
        }

        /// <summary>
        /// Occurs when Abzug changed.
        /// </summary>
        public event EventHandler AbzugChanged;

        #endregion

        /// <summary>
        /// Erstprüfung Values
        /// </summary>
        public AsBer.MGA.HerkunftWerte ErstpruefungValues
        {
            set
            {
                // Thresholds are stored even when disabled, so enabling later uses them.
                dblSollwert = value.SollwertUnterGrenze;
                dblKeineUebernahme = value.KeineUebernahmeUnterGrenze;
                // Rounded to four decimals away from zero, e.g. 1.23456 becomes 1.2346.
                dblAbzugsFaktor = Math.Round(value.Abzugsfaktor1.Value, 4, MidpointRounding.AwayFromZero);

                // While disabled, labels keep their dash text and no row is recalculated.
                if (this.IsEnabled)
                {
                    this.lblSollwert.Text = string.Format("Sollwert: ≥ {0:F1} N/mm²", dblSollwert);
                    this.lblKeineUebernahme.Text = string.Format("Keine Übernahme: < {0:F1} N/mm²", dblKeineUebernahme);
                    foreach (SDSchichtverbundInputData data in lstData)
                    {
                        data.LblSoll.Text = string.Format("≥ {0:F1}", dblSollwert);
                        data.LblKeineUbernahme.Text = string.Format("< {0:F1}", dblKeineUebernahme);
                        CalcAbzug(data);
                    }
                }
            }
        }

        /// <summary>
        /// Gets the einheits preis.
        /// </summary>
        public double EinheitsPreis { get; internal set; }

        /// <summary>
        /// Initializes a new instance of the <see cref="SDSchichtverbundInputControl"/> class.
        /// </summary>
        public SDSchichtverbundInputControl()
        {
            this.InitializeComponent();
            // Wired after InitializeComponent, so the designer's initial checked state does not
            // call SetEnabledOrDisabled.
            this.cbMain.CheckStateChanged += new EventHandler(this.CbMain_CheckStateChanged);
        }

        void CbMain_CheckStateChanged(object sender, EventArgs e)
        {
            SetEnabledOrDisabled();
        }

        private void SetEnabledOrDisabled()
        {
            if (!this.cbMain.Checked)
            {
                this.lblSollwert.Text = "Sollwert: -";
                this.lblKeineUebernahme.Text = "Keine Übernahme: -";
                this.lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }
            else
            {
                // Unlike ErstpruefungValues, this text carries no unit.
                this.lblSollwert.Text = string.Format("Sollwert: ≥ {0:F1}", dblSollwert);
                this.lblKeineUebernahme.Text = string.Format("Keine Übernahme: < {0:F1}", dblKeineUebernahme);
            }
            // Every row's enabled flag is set before any row is recalculated in the next loop.
            foreach (SDSchichtverbundInputData data in lstData)
            {
                data.IsEnabled = this.cbMain.Checked;
                if (this.cbMain.Checked)
                {
                    data.LblSoll.Text = string.Format("≥ {0:F1}", dblSollwert);
                    data.LblKeineUbernahme.Text = string.Format("< {0:F1}", dblKeineUebernahme);
                }
            }
            foreach (SDSchichtverbundInputData data in lstData)
            {
                CalcAbzug(data);
            }

            // Raised once more after the per-row events from CalcAbzug.
            if (this.AbzugChanged != null) AbzugChanged(this, new EventArgs());
        }

        /// <summary>
        /// Loads the data.
        /// </summary>
        /// <param name="_sm">The schicht model.</param>
        /// <param name="headerText">The header text.</param>
        internal void LoadData(SchichtModel _sm, string headerText)
        {
            // Each call appends to the header text and adds rows; nothing is cleared first.
            this.lblHeader.Text += " (" + headerText + ")";
            this.sm = _sm;
            // Natural ordering puts "BK2" before "BK10".
            foreach (BohrkernModel bk in _sm.LstBohrkerne.OrderBy(x => x.Bezeichnung, new NaturalStringComparer()))
            {
                // The new row follows the six fixed rows, so RowCount - 1 is its index; the first
                // core goes in row 6.
                this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                this.tlpMain.RowCount++;

                RadSpinEditorEnhanced se = Utils.GetSpinEditor(1, 10000, 0, 50);
                se.Increment = 0.1M;
                se.ValueChanged += new EventHandler(SpinEditorIstWert_ValueChanged);
                // The Tag is still null here, so the ValueChanged handler skips the calculation
                // while loading; rows are calculated when IsEnabled is set at the end.
                se.Value = bk.Schichtverbund != null ? (decimal)bk.Schichtverbund.Value : 0;

                // Formatted with no decimals (1.2 shows as "≥ 1"); SetEnabledOrDisabled rewrites
                // it with one decimal when the control is enabled.
                var label = Utils.GetLabel(string.Format("≥ {0:F0}", this.dblSollwert), ContentAlignment.MiddleCenter);
                var labelKU = Utils.GetLabel(string.Format("< {0:F0}", this.dblKeineUebernahme), ContentAlignment.MiddleCenter);
                var labelAbzug = Utils.GetLabel("", ContentAlignment.MiddleRight);
                this.tlpMain.Controls.Add(se, 0, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(label, 1, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(labelKU, 2, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(labelAbzug, 3, this.tlpMain.RowCount - 1);

                SDSchichtverbundInputData sidata = new SDSchichtverbundInputData(bk);
                sidata.LblAbzug = labelAbzug;
                sidata.LblSoll = label;
                sidata.SpinEditorIstWert = se;
                sidata.BK = bk;
                sidata.LblKeineUbernahme = labelKU;
                se.Tag = sidata;

                this.lstData.Add(sidata);
            }
            // Triggers SetEnabledOrDisabled, which calculates every row that was just added.
            this.IsEnabled = this.sm.SchichtverbundEnabled;
        }

        /// <summary>
        /// Handles the ValueChanged event of the SpinEditorIstWert control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        void SpinEditorIstWert_ValueChanged(object sender, EventArgs e)
        {
            RadSpinEditorEnhanced se = (RadSpinEditorEnhanced)sender;
            // Tag is null while LoadData sets the first value.
            if (se.Tag != null)
            {
                SDSchichtverbundInputData data = (SDSchichtverbundInputData)se.Tag;
                CalcAbzug(data);
            }
        }

        /// <summary>
        /// Calculates the abzug.
        /// </summary>
        /// <param name="data">The data.</param>
        private void CalcAbzug(SDSchichtverbundInputData data)
        {
            // Disabled rows get a deduction of 0 rather than null; the sum label is left to
            // SetEnabledOrDisabled, and the editor color is not changed.
            if (!this.IsEnabled)
            {
                data.BK.KeineUebernahmeSchichtverbund = false;
                data.BK.AbzugSchichtverbund = 0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Color.White;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;

                if (this.AbzugChanged != null) AbzugChanged(this, new EventArgs());
                return;
            }

            this.SetSEColor(data.SpinEditorIstWert);
            double value = (double)data.SpinEditorIstWert.Value;
            data.BK.KeineUebernahmeSchichtverbund = false;
            // With target 1.2 and lower limit 0.6: 1.3 gives no deduction, 0.9 gives a deduction,
            // 0.5 is not accepted.
            if (value >= dblSollwert)
            {
                data.BK.AbzugSchichtverbund = 0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Color.White;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }
            else if (value >= dblKeineUebernahme && value < dblSollwert)
            {
                // Shortfall rounded to one decimal; for value 0.9 and target 1.2 it is 0.3.
                double diffP = Math.Round(dblSollwert - value, 1, MidpointRounding.AwayFromZero);
                // Shortfall squared (rounded to 3 decimals) times area, unit price and factor,
                // rounded to 2 decimals: 0.09 × 1000 × 10 × 0.5 = 450.00.
                double abzug = Math.Round(Math.Round(Math.Pow(diffP, 2), 3, MidpointRounding.AwayFromZero) * data.BK.Prueflosflaeche * EinheitsPreis * dblAbzugsFaktor, 2, MidpointRounding.AwayFromZero);

                abzug *= Utils.DblAbzugsNegativeFactor;

                data.BK.AbzugSchichtverbund = abzug;

                // Detail data exists only in this band; the other two cases clear it.
                data.AbzugInfo = new AsBer.MGA.LEAbzugInfoData()
                {
                    Abzug = abzug,
                    Abzugsfaktor = dblAbzugsFaktor,
                    Diff_P = diffP,
                    Einheitspreis = EinheitsPreis,
                    Prueflosflaeche = data.BK.Prueflosflaeche,
                    Typ = AsphaltEigenschaftTyp.Schichtverbund
                };

                // RadLabel renders the html markup; the amount uses the current culture's currency
                // format.
                data.LblAbzug.Text = string.Format("<html><b>{0:C2}</b></html>", abzug);
                data.LblAbzug.ForeColor = Color.Red;
                data.LblAbzug.BackColor = Color.White;
            }
            else
            {
                // Null marks non-acceptance; SetSumAbzuege counts it as 0.
                data.BK.AbzugSchichtverbund = null;
                data.BK.KeineUebernahmeSchichtverbund = true;
                data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }

            // Runs after AbzugInfo has been set or cleared for this row.
            data.SetAbzugLabel();

            // The sum is rebuilt from all rows after each single change.
            this.SetSumAbzuege();

            if (this.AbzugChanged != null) AbzugChanged(this, new EventArgs());
        }

        /// <summary>
        /// Sets the se color.
        /// </summary>
        /// <param name="se">The se.</param>
        private void SetSEColor(RadSpinEditorEnhanced se)
        {
            // Uses the same three bands as CalcAbzug, so both must change together.
            if ((double)se.Value >= dblSollwert)
                se.BackColor = Utils.ColorOK;
            else if ((double)se.Value >= dblKeineUebernahme && (double)se.Value < dblSollwert)
                se.BackColor = Utils.ColorAbzug;
            else
                se.BackColor = Utils.ColorlKeineUebernahme;
        }

        /// <summary>
        /// Sets the sum abzuege.
        /// </summary>
        private void SetSumAbzuege()
        {
            double sum = 0;
            foreach (SDSchichtverbundInputData data in lstData)
            {
                // Rows that are not accepted (null) add nothing.
                sum += (data.BK.AbzugSchichtverbund != null ? data.BK.AbzugSchichtverbund.Value : 0);
            }
            // A total of exactly 0, including when every row is not accepted, shows a dash instead
            // of an amount.
            if (sum == 0)
                this.lblSummeAbzuege.Text = "Summe Abzüge: - ";
            else
                this.lblSummeAbzuege.Text = string.Format("Summe Abzüge: {0:C2}", sum);
        }

        /// <summary>
        /// Saves the data.
        /// </summary>
        internal void SaveData()
        {
            // Each row writes its own values, then the enabled flag goes back to the model.
            foreach (SDSchichtverbundInputData data in this.lstData)
            {
                data.SaveData();
            }
            this.sm.SchichtverbundEnabled = this.IsEnabled;
        }
    }
}
