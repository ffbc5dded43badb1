/*
 * Shows one row per core sample (BohrkernModel) of a layer with its measured Hohlraumgehalt and
 * turns each value into either no deduction, a money deduction or a no-acceptance flag. LoadData
 * builds the rows, and ErstpruefungValues supplies the limits and factors. Every edit of a spin
 * editor, every new set of limits and every IsEnabled change reruns CalcAbzug for the affected
 * rows. CalcAbzug writes its result straight into the row's BohrkernModel, updates the row, the
 * summary total and the editor color, and raises AbzugChanged. SaveData then passes each row's
 * values on through its data object.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using AsBer.Helpers;
using AsBer.MGA;
using AsBer.Schichtdicke;
using AsBerData;
using AsBerData.Models;
using AsBerUserData;
using ZenmeVia;
using ZenmeVia.Helpers;

namespace AsBer.UserControls.Schichtdicke
{
    public partial class SDHohlraumgehaltInputControl : UserControl
    {
        [Category("Appearance"), Description("Enables or disables the control."), Browsable(true),
        EditorBrowsable(EditorBrowsableState.Always)]
        public bool IsEnabled
        {
            get { return isEnabled; }
            // Setting the value always recalculates every row, even when it does not change, so
            // AbzugChanged fires as well.
            set
            {
                isEnabled = value;
                SetEnabledOrDisabled();
            }
        }


        #region Properties
        /// <summary>
        /// Raised after every single-row recalculation and once more after an IsEnabled change, so
        /// listeners can be called many times in a row.
        /// </summary>
        public event EventHandler AbzugChanged;
        #endregion


        public SDHohlraumgehaltInputControl()
        {
            // Builds only the fixed six header rows; LoadData appends the sample rows below them.
            InitializeComponent();
        }

        public AsBer.MGA.HerkunftWerte ErstpruefungValues
        {
            set
            {
                // The limits are stored before SetLabels and the row loop run, because both read
                // these fields rather than the passed object.
                dblSollwertMin = value.SollwertUnterGrenze;
                dblSollwertMax = value.SollwertOberGrenze;
                dblKeineUebernahmeOberGrenze = value.KeineUebernahmeOberGrenze;
                // Abzugsfaktor1 is read with .Value, so a missing factor throws here; it is
                // rounded to four decimals before any deduction uses it.
                dblAbzugsFaktor = Math.Round(value.Abzugsfaktor1.Value, 4, MidpointRounding.AwayFromZero);
                dblMindestAbzug = value.MindestAbzugfaktor;
                qualitaetsAbzugUnterschreitung = value.HRGQualitaetsabzugUnterschreitung;
                dblKeineUebernahmeUnterGrenze = value.KeineUebernahmeUnterGrenze;
                SetLabels();

                // Rows that already exist get new limit texts and a new deduction. If this setter
                // runs before LoadData, the list is empty and only the header labels change.
                foreach (var data in lstData)
                {
                    data.LblSollMin.Text = string.Format("≥ {0:F1}", dblSollwertMin);
                    data.LblSollMax.Text = string.Format("≤ {0:F1}", dblSollwertMax);
                    if (qualitaetsAbzugUnterschreitung)
                    {
                        data.LblKeineUbernahme.Text = string.Format("< {0:F1} bzw. > {1:F1}", dblKeineUebernahmeUnterGrenze,
                            dblKeineUebernahmeOberGrenze);
                    }
                    else
                    {
                        data.LblKeineUbernahme.Text = string.Format("> {0:F1}", dblKeineUebernahmeOberGrenze);
                    }
                    CalcAbzug(data);
                }
            }
        }

        /// <summary>
        /// Rewrites only the header labels; the per-row labels are updated by the callers.
        /// </summary>
        private void SetLabels()
        {
            lblSollwert.Text = string.Format("Sollwert: ≥ {0:F1} bis ≤ {1:F1} Vol-%", dblSollwertMin, dblSollwertMax);
            if (qualitaetsAbzugUnterschreitung)
            {
                lblKeineUebernahme.Text = string.Format("Keine Übernahme: < {0:F1} und > {1:F1} Vol-%", dblKeineUebernahmeUnterGrenze, dblKeineUebernahmeOberGrenze);
                lblKeineUebernahmeHeader.Text = "HR (min/max)";
            }
            else
            {
                lblKeineUebernahme.Text = string.Format("Keine Übernahme: > {0:F1} Vol-%",
                            dblKeineUebernahmeOberGrenze);
                lblKeineUebernahmeHeader.Text = "HR (max)";
            }


        }

        private bool isEnabled = true;
        /// <summary>
        /// Read by CalcAbzug for every deduction; setting it does not trigger a recalculation by
        /// itself.
        /// </summary>
        public double EinheitsPreis { get; internal set; }

        /// <summary>
        /// Holds one entry per spin-editor row, in the natural-sort order of Bezeichnung used by
        /// LoadData.
        /// </summary>
        List<SDHohlraumgehaltInputData> lstData = new List<SDHohlraumgehaltInputData>();

        private double dblSollwertMin;

        private double dblSollwertMax;

        private double dblKeineUebernahmeOberGrenze;

        private double dblKeineUebernahmeUnterGrenze;

        private double dblAbzugsFaktor;

        private double dblMindestAbzug;

        /// <summary>
        /// When true, values below the lower target limit also lead to a deduction or to no
        /// acceptance; when false, any value below the upper limit up to the minimum counts as
        /// within target.
        /// </summary>
        private bool qualitaetsAbzugUnterschreitung;

        internal void LoadData(SchichtModel sm)
        {
            foreach (BohrkernModel bk in sm.LstBohrkerne.OrderBy(x => x.Bezeichnung, new NaturalStringComparer()))
            {
                // Each sample gets a new 30 px row at the bottom, and every control of that row is
                // placed at RowCount - 1.
                tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                tlpMain.RowCount += 1;

                var se = Utils.GetSpinEditor(1, 100, 0, 50);
                se.Increment = 0.1M;
                se.ValueChanged += SpinEditorIstWert_ValueChanged;
                // Value is set while Tag is still null, so the ValueChanged handler skips it and
                // no deduction is computed during loading. A missing Hohlraumgehalt shows as 0.
                se.Value = bk.Hohlraumgehalt.HasValue ? (decimal)bk.Hohlraumgehalt.Value : 0;

                var lblSollMin = Utils.GetLabel(string.Format("≥ {0:F1}", dblSollwertMin), ContentAlignment.MiddleCenter);
                var lblSollMax = Utils.GetLabel(string.Format("≤ {0:F1}", dblSollwertMax), ContentAlignment.MiddleCenter);
                // This row label always starts in the upper-limit-only form; ErstpruefungValues or
                // an enabled SetEnabledOrDisabled later replaces it with the form that matches the
                // flag.
                var lblKU = Utils.GetLabel(string.Format("> {0:F1}", dblKeineUebernahmeOberGrenze), ContentAlignment.MiddleCenter);
                var lblAbzug = Utils.GetLabel("", ContentAlignment.MiddleRight);

                tlpMain.Controls.Add(se, 0, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblSollMin, 1, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblSollMax, 2, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblKU, 3, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblAbzug, 4, tlpMain.RowCount - 1);

                SDHohlraumgehaltInputData bv = new SDHohlraumgehaltInputData(bk)
                {
                    LblAbzug = lblAbzug,
                    LblSollMin = lblSollMin,
                    LblSollMax = lblSollMax,
                    SpinEditorIstWert = se,
                    BK = bk,
                    LblKeineUbernahme = lblKU
                };

                // From here on, edits in this editor reach CalcAbzug through the handler.
                se.Tag = bv;
                lstData.Add(bv);

            }
        }

        private void SpinEditorIstWert_ValueChanged(object sender, EventArgs e)
        {
            var se = (RadSpinEditorEnhanced)sender;
            if (se.Tag != null)
            {
                var bv = (SDHohlraumgehaltInputData)se.Tag;

                CalcAbzug(bv);
            }
        }

        private void CalcAbzug(SDHohlraumgehaltInputData data)
        {
            // The no-acceptance flag is reset first, so only the third branch below can set it
            // again.
            var value = (double)data.SpinEditorIstWert.Value;
            data.BK.KeineUebernahmeHohlraumgehalt = false;
            // When disabled, the row is shown as neutral and the method returns early, so neither
            // SetAbzugLabel nor the summary total is updated here.
            if (!isEnabled)
            {
                data.BK.AbzugHohlraumgehalt = (double?)0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Color.White;
                data.LblAbzug.Cursor = Cursors.Default;

                data.LblSollMin.Text = "-";
                data.LblSollMax.Text = "-";
                data.LblKeineUbernahme.Text = "-";

                data.AbzugInfo = null;
                data.SpinEditorIstWert.BackColor = Utils.ColorOK;
                AbzugChanged?.Invoke(this, new EventArgs());
                return;
            }

            // No deduction if the value lies within [min, max], or if it lies below min while the
            // underflow flag is off.
            if (value >= dblSollwertMin && value <= dblSollwertMax || (value < dblSollwertMin && qualitaetsAbzugUnterschreitung == false))
            {
                data.BK.AbzugHohlraumgehalt = (double?)0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Color.White;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }
            else if ((value <= dblKeineUebernahmeOberGrenze && value > dblSollwertMax) || (qualitaetsAbzugUnterschreitung && value >= dblKeineUebernahmeUnterGrenze && value < dblSollwertMin))
            {
                // Deduction zone: above max up to the upper no-acceptance limit, or, with the flag
                // on, from the lower no-acceptance limit up to below min.
                double diffP = 0;
                if (value > dblSollwertMax)
                {
                    diffP = value - dblSollwertMax;
                }
                else
                {
                    diffP = dblSollwertMin - value;
                }

                diffP = Math.Round(diffP, 1, MidpointRounding.AwayFromZero);
                // The distance is squared and rounded to 3 places, then multiplied by area, unit
                // price and factor and rounded to cents. Example: max 5.0 and value 5.7 give diffP
                // 0.7, squared 0.49; with area 100, price 10 and factor 1.0 the deduction is
                // 490.00.
                var abzug = Math.Round(Math.Round(Math.Pow(diffP, 2.0), 3, MidpointRounding.AwayFromZero) * data.BK.Prueflosflaeche * EinheitsPreis * dblAbzugsFaktor, 2, MidpointRounding.AwayFromZero);
                // The minimum deduction is a percentage of area times price, and it is applied as
                // a floor before the sign is changed. In the example above, a minimum of 2 gives
                // 20, so 490 is kept.
                abzug = Math.Max(data.BK.Prueflosflaeche * EinheitsPreis * (dblMindestAbzug / 100.0), abzug);
                abzug *= Utils.DblAbzugsNegativeFactor; // immer negativ anzeigen

                data.BK.AbzugHohlraumgehalt = (double?)abzug;
                data.AbzugInfo = new AsBer.MGA.LEAbzugInfoData
                {
                    Abzug = abzug,
                    Abzugsfaktor = dblAbzugsFaktor,
                    Diff_P = diffP,
                    Einheitspreis = EinheitsPreis,
                    Prueflosflaeche = (double)data.BK.Prueflosflaeche,
                    Typ = AsphaltEigenschaftTyp.Hohlraumgehalt,
                    MindestAbzug = dblMindestAbzug
                };
                data.LblAbzug.Text = string.Format("<html><b>{0:C2}</b></html>", abzug);
                data.LblAbzug.ForeColor = Color.Red;
                data.LblAbzug.BackColor = Color.White;
            }
            else if (value > dblKeineUebernahmeOberGrenze || (qualitaetsAbzugUnterschreitung && value < dblKeineUebernahmeUnterGrenze))
            {
                // Beyond a no-acceptance limit the deduction becomes null rather than 0, and
                // SetSEColor and SetSumAbzuege rely on that.
                data.BK.AbzugHohlraumgehalt = null;
                data.BK.KeineUebernahmeHohlraumgehalt = true;
                data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }

            data.SetAbzugLabel();
            SetSumAbzuege();
            SetSEColor(data);
            AbzugChanged?.Invoke(this, new EventArgs());
        }

        /// <summary>
        /// Colors the editor from the stored result: 0 is OK, a negative deduction is the deduction
        /// color, and null is no acceptance. A positive value leaves the color as it was.
        /// </summary>
        private void SetSEColor(SDHohlraumgehaltInputData data)
        {
            if (data.BK.AbzugHohlraumgehalt.HasValue)
            {
                if (data.BK.AbzugHohlraumgehalt.Value == 0)
                {
                    data.SpinEditorIstWert.BackColor = Utils.ColorOK; // normal
                    return;
                }
            }

            if (data.BK.AbzugHohlraumgehalt.HasValue)
            {
                if (data.BK.AbzugHohlraumgehalt.Value < 0)
                {
                    data.SpinEditorIstWert.BackColor = Utils.ColorAbzug; // Abzug
                    return;
                }
            }

            if (!data.BK.AbzugHohlraumgehalt.HasValue)
            {
                data.SpinEditorIstWert.BackColor = Utils.ColorlKeineUebernahme; // keine Übernahme
            }

        }

        /// <summary>
        /// Colors the editor from its raw value alone: at or above min it is OK, from the upper
        /// no-acceptance limit up to below min it gets the deduction color, and anything else is no
        /// acceptance.
        /// </summary>
        private void SetSEColor(RadSpinEditorEnhanced se)
        {
            if ((double)se.Value >= dblSollwertMin)
            {
                se.BackColor = Utils.ColorOK; // normal
                return;
            }

            if ((double)se.Value >= dblKeineUebernahmeOberGrenze && (double)se.Value < dblSollwertMin)
            {
                se.BackColor = Utils.ColorAbzug; // Abzug
                return;
            }

            se.BackColor = Utils.ColorlKeineUebernahme; // keine Übernahme
        }

        private void SetSumAbzuege()
        {
            double dblAbzug = 0;
            foreach (var data in lstData)
            {
                // Rows without acceptance (null) add nothing to the total.
                dblAbzug += data.BK.AbzugHohlraumgehalt.HasValue ? data.BK.AbzugHohlraumgehalt.Value : 0;
            }

            // A total of exactly 0 shows a dash instead of a currency amount.
            if (dblAbzug == 0)
            {
                lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }
            else
            {
                lblSummeAbzuege.Text = string.Format("Summe Abzüge: {0:C2}", dblAbzug);
            }

        }

        internal void SaveData()
        {
            foreach (var data in lstData)
            {
                // Each row writes its own values back; this control keeps no other state that
                // needs saving.
                data.SaveData();
            }
        }

        private void SetEnabledOrDisabled()
        {
            if (!isEnabled)
            {
                // When disabled, the header texts are replaced by dashes; the row labels are set
                // to dashes by CalcAbzug through its early return.
                lblSollwert.Text = "Sollwert: -";
                lblKeineUebernahme.Text = "Keine Übernahme: -";
                lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }
            else
            {
                SetLabels();
            }


            foreach (var data in lstData)
            {
                data.IsEnabled = isEnabled;
                if (isEnabled)
                {
                    data.LblSollMin.Text = string.Format("≥ {0:F1}", dblSollwertMin);
                    data.LblSollMax.Text = string.Format("≤ {0:F1}", dblSollwertMax);
                    if (qualitaetsAbzugUnterschreitung)
                    {
                        data.LblKeineUbernahme.Text = string.Format("< {0:F1} bzw. > {1:F1}", dblKeineUebernahmeUnterGrenze,
                            dblKeineUebernahmeOberGrenze);
                    }
                    else
                    {
                        data.LblKeineUbernahme.Text = string.Format("> {0:F1}", dblKeineUebernahmeOberGrenze);
                    }
                }
            }

            // Recalculation comes after IsEnabled has been passed to every row, because CalcAbzug
            // reads the control's isEnabled to choose its branch.
            foreach (var data in lstData)
            {
                CalcAbzug(data);
            }
            AbzugChanged?.Invoke(this, new EventArgs());
        }
    }
}
