/*
 * Grades the compaction degree of each drill core of a layer against two lower bounds, a target
 * value and a "no acceptance" limit, and shows a deduction or a non-acceptance mark per core.
 * ErstpruefungValues supplies the bounds and deduction factor, LoadData appends one table row per
 * core, and CalcAbzug writes the outcome both into the core model and into that row's labels.
 * After each row is graded the deduction sum is rebuilt over all rows and AbzugChanged is raised.
 * Toggling IsEnabled relabels the headers and regrades every row, and disabled grading resets each
 * core's deduction to 0.
 */
using AsBer.Helpers;
using AsBer.Schichtdicke;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using ZenmeVia.Helpers;

namespace AsBer.UserControls.Schichtdicke
{
    public partial class SDVerdichtungsgradInputControl : UserControl
    {
        /// <summary>
        /// Percent bounds for grading; they stay 0 until ErstpruefungValues is assigned.
        /// </summary>
        double dblSollwert;
        double dblKeineUebernahme;
        /// <summary>
        /// Held rounded to four decimals so the deduction formula uses the same factor that is
        /// stored in AbzugInfo.
        /// </summary>
        double dblAbzugsFaktor;

        [Category("Appearance")]
        [Description("Enables or disables the control.")]
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        public bool IsEnabled
        {
            get { return isEnabled; }
            // Setting the value immediately relabels and regrades every loaded row, not only
            // future ones.
            set
            {
                isEnabled = value;
                SetEnabledOrDisabled();
            }
        }
        private bool isEnabled = true;
        /// <summary>
        /// One entry per loaded core; LoadData only appends to it.
        /// </summary>
        private List<SDVerdichtungsgradInputData> lstData = new List<SDVerdichtungsgradInputData>();

        /// <summary>
        /// Raised after each single-row grading and once more at the end of SetEnabledOrDisabled.
        /// </summary>
        public event EventHandler AbzugChanged;

        public SDVerdichtungsgradInputControl()
        {
            InitializeComponent();
        }

        public AsBer.MGA.HerkunftWerte ErstpruefungValues
        {
            set
            {
                // Bounds are stored even while disabled, so that re-enabling later grades with
                // them.
                dblSollwert = value.SollwertUnterGrenze;
                dblKeineUebernahme = value.KeineUebernahmeUnterGrenze;
                dblAbzugsFaktor = Math.Round((double)value.Abzugsfaktor1, 4, MidpointRounding.AwayFromZero);

                // While disabled, the "-" texts set by SetEnabledOrDisabled stay, and no row is
                // regraded.
                if (!IsEnabled)
                    return;

                lblSollwert.Text = $"Sollwert: ≥ {dblSollwert:F0} %";
                lblKeineUebernahme.Text = $"Keine Übernahme: < {dblKeineUebernahme:F0} %";

                foreach (SDVerdichtungsgradInputData data in lstData)
                {
                    data.LblSoll.Text = $"≥ {dblSollwert:F0}";
                    data.LblKeineUbernahme.Text = $"< {dblKeineUebernahme:F0}";
                    CalcAbzug(data);
                }
            }
        }

        /// <summary>
        /// Multiplied into every deduction, so it must be set before grading runs.
        /// </summary>
        public double EinheitsPreis { get; internal set; }

        internal void LoadData(AsBerData.Models.SchichtModel sm)
        {
            // Natural ordering places "BK2" before "BK10", so rows appear in numeric core order.
            foreach (var bk in sm.LstBohrkerne.OrderBy(x => x.Bezeichnung, new NaturalStringComparer()))
            {
                // Each core gets a new 30 px row below the seven fixed header rows, and its four
                // cells line up with the Bohrkern / Gemäß Vertrag / Keine Übernahme / Abzug header
                // columns.
                this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30f));
                this.tlpMain.RowCount++;

                // A missing value is displayed as 0, but CalcAbzug skips grading such a core.
                double wert = bk.Verdichtungsgrad.HasValue ? bk.Verdichtungsgrad.Value : 0d;
                RadLabel lblBK = Utils.GetLabel(wert.ToString("F0"), ContentAlignment.MiddleCenter);
                RadLabel lblSoll = Utils.GetLabel($"≥ {dblSollwert:F0}", ContentAlignment.MiddleCenter);
                RadLabel lblKU = Utils.GetLabel($"< {dblKeineUebernahme:F0}", ContentAlignment.MiddleCenter);
                RadLabel lblAbzug = Utils.GetLabel("", ContentAlignment.MiddleRight);

                this.tlpMain.Controls.Add(lblBK, 0, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblSoll, 1, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblKU, 2, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblAbzug, 3, this.tlpMain.RowCount - 1);

                SDVerdichtungsgradInputData vd = new SDVerdichtungsgradInputData(bk)
                {
                    LblAbzug = lblAbzug,
                    LblSoll = lblSoll,
                    LblIst = lblBK,
                    LblKeineUbernahme = lblKU
                };
                lstData.Add(vd);

                // Loading does not grade; CalcAbzug() must be called afterwards to fill the Abzug
                // column.
                vd.IsEnabled = this.isEnabled;
            }
        }

        internal void CalcAbzug()
        {
            foreach (var data in lstData) { CalcAbzug(data); }
        }

        void CalcAbzug(SDVerdichtungsgradInputData data)
        {
            double wert = data.BK.Verdichtungsgrad.HasValue ? data.BK.Verdichtungsgrad.Value : 0d;
            // While disabled, the deduction is 0 and the non-acceptance flag is cleared, but the
            // sum label is left unchanged.
            if (!IsEnabled)
            {
                data.BK.KeineUebernahmeVerdichtungsgrad = false;
                data.BK.AbzugVerdichtungsgrad = 0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Color.White;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
                data.LblIst.Text = wert.ToString("F0");

                AbzugChanged?.Invoke(this, new EventArgs());
                return;
            }

            // Cores without a measured value keep whatever labels they already had.
            if (data.BK == null || !data.BK.Verdichtungsgrad.HasValue)
                return;

            SetIstLabelColor(data);
            data.LblIst.Text = wert.ToString("F0");
            data.BK.KeineUebernahmeVerdichtungsgrad = false;

            if (wert >= dblSollwert)
            {
                data.BK.AbzugVerdichtungsgrad = 0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Color.White;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }
            else if (wert >= dblKeineUebernahme && wert < dblSollwert)
            {
                // The shortfall is rounded to whole percent before squaring, e.g. target 98 and
                // measured 95.6 give 2.4 → 2 → 4; with area 1000, price 10 and factor 0.0025 this
                // gives 4 × 1000 × 10 × 0.0025 = 100, which is then scaled by
                // DblAbzugsNegativeFactor. A shortfall of 2.5 rounds away from zero to 3.
                var diff_P = Math.Round(dblSollwert - wert, 0, MidpointRounding.AwayFromZero);
                var abz = Math.Round(Math.Round(Math.Pow(diff_P, 2), 3, MidpointRounding.AwayFromZero) * data.BK.Prueflosflaeche * EinheitsPreis * dblAbzugsFaktor, 2, MidpointRounding.AwayFromZero);
                abz *= Utils.DblAbzugsNegativeFactor;
                data.BK.AbzugVerdichtungsgrad = abz;

                data.AbzugInfo = new AsBer.MGA.LEAbzugInfoData()
                {
                    Abzug = abz,
                    Abzugsfaktor = dblAbzugsFaktor,
                    Diff_P = diff_P,
                    Einheitspreis = EinheitsPreis,
                    Prueflosflaeche = data.BK.Prueflosflaeche,
                    Typ = Helpers.AsphaltEigenschaftTyp.Verdichtungsgrad,
                };

                data.LblAbzug.Text = $"<html><b>{abz:C2}</b></html>";
                data.LblAbzug.ForeColor = Color.Red;
                data.LblAbzug.BackColor = Color.White;
            }
            else
            {
                // Null rather than 0 marks "no acceptance"; SetSumAbzuege counts it as 0, so such
                // cores add nothing to the sum.
                data.BK.AbzugVerdichtungsgrad = null;
                data.BK.KeineUebernahmeVerdichtungsgrad = true;
                data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }

            data.SetAbzugLabel();
            // The sum is rebuilt over all rows after each row, so it reflects every row's current
            // deduction.
            SetSumAbzuege();

            AbzugChanged?.Invoke(this, new EventArgs());
        }


        void SetIstLabelColor(SDVerdichtungsgradInputData data)
        {
            if (data.BK.Verdichtungsgrad >= dblSollwert)
            {
                data.LblIst.BackColor = Utils.ColorOK;
            }
            else if (data.BK.Verdichtungsgrad >= dblKeineUebernahme && data.BK.Verdichtungsgrad < dblSollwert)
            {
                data.LblIst.BackColor = Utils.ColorAbzug;
            }
            else
            {
                data.LblIst.BackColor = Utils.ColorlKeineUebernahme;
            }
        }

        void SetSumAbzuege()
        {
            // Null deductions count as 0; a zero total is shown as "-" instead of a currency
            // amount.
            double sum = 0;
            foreach (var data in lstData)
            {
                sum += data.BK.AbzugVerdichtungsgrad.HasValue ? data.BK.AbzugVerdichtungsgrad.Value : 0;
            }

            if (sum == 0)
            {
                this.lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }
            else
            {
                this.lblSummeAbzuege.Text = $"Summe Abzüge: {sum:C2}";
            }
        }

        private void SetEnabledOrDisabled()
        {
            // Row texts are only rewritten when enabling; when disabling, only the header labels
            // change here.
            if (!IsEnabled)
            {
                lblSollwert.Text = $"Sollwert: -";
                lblKeineUebernahme.Text = $"Keine Übernahme: -";
                this.lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }
            else
            {
                lblSollwert.Text = $"Sollwert: ≥ {dblSollwert:F1}";
                lblKeineUebernahme.Text = $"Keine Übernahme: < {dblKeineUebernahme:F1}";
            }

            foreach (var data in lstData)
            {
                data.IsEnabled = IsEnabled;

                if (IsEnabled)
                {
                    data.LblSoll.Text = $"≥ {dblSollwert:F1}";
                    data.LblKeineUbernahme.Text = $"< {dblKeineUebernahme:F1}";
                }
            }

            // Regrading runs after all rows have their IsEnabled flag set, so each row is graded
            // in the new state.
            foreach (var data in lstData)
            {
                CalcAbzug(data);
            }

            AbzugChanged?.Invoke(this, new EventArgs());
        }
    }
}
