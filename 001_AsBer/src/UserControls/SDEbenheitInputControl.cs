/*
 * Builds and maintains a table of flatness exceedances under the header rows laid out in the
 * designer, one row of editors and labels per entry. LoadData fills rows from a SchichtModel and
 * only then starts listening to the count editor, which afterwards adds or removes rows at the
 * end. Setting HerkunftWerte stores the limits and factor, relabels every row and recalculates it.
 * CalcAbzug works out one row's deduction, colours it and refreshes the total. LoadData computes
 * no deductions itself, so they appear once HerkunftWerte is set or a width or actual value
 * changes.
 */
using AsBer.Helpers;
using AsBer.Schichtdicke;
using AsBerData;
using AsBerData.Models;
using Telerik.WinControls.UI;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.Data;
using Telerik.WinControls.UI.Data;
using ZenmeVia;

namespace AsBer.UserControls
{
    public partial class SDEbenheitInputControl : UserControl
    {
        /// <summary>
        /// Upper limit up to which a value costs nothing; it and the two fields below are set only
        /// through HerkunftWerte and stay 0 until then.
        /// </summary>
        private double dblSollwert;
        private double dblKeineUebernahme;
        private double dblAbzugsFaktor;
        /// <summary>
        /// One entry per data row, in table order, so the last entry always belongs to the last
        /// table row; removal in SeAnzahlEbenheit_ValueChanged relies on this.
        /// </summary>
        private List<SDEbenheitInputData> lstData = new List<SDEbenheitInputData>();
        public SDEbenheitInputControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Write-only; besides storing the values it rewrites every existing row, so it can be set
        /// before or after LoadData.
        /// </summary>
        public AsBer.MGA.HerkunftWerte HerkunftWerte
        {
            set
            {
                dblSollwert = value.SollwertOberGrenze;
                dblKeineUebernahme = value.KeineUebernahmeOberGrenze;
                // Abzugsfaktor1 is nullable and read with .Value. The factor is rounded to 4
                // places away from zero, e.g. 0.12345 becomes 0.1235.
                dblAbzugsFaktor = Math.Round(value.Abzugsfaktor1.Value, 4, MidpointRounding.AwayFromZero);

                // F0 drops decimals for display only, e.g. 6.0 shows as "6" and 6.5 would show as
                // "7"; comparisons use the unrounded field.
                this.lblSollwert.Text = $"Sollwert: ≤ {dblSollwert:F0} mm";
                this.lblKeineUebernahme.Text = $"Keine Übernahme: > {dblKeineUebernahme:F0} mm";

                foreach (var item in lstData)
                {
                    item.LblSoll.Text = $"≤ {dblSollwert:F0}";
                    item.LblKeineUebernahme.Text = $"> {dblKeineUebernahme:F0}";
                    CalcAbzug(item);
                }
            }
        }

        /// <summary>
        /// Used as a multiplier in CalcAbzug; left at its default of 0, every value inside the
        /// deduction band gives a deduction of 0.
        /// </summary>
        public double Einheitspreis { get; internal set; }
        public SchichtModel SM { get; private set; }

        /// <summary>
        /// Keeps the model in SM for new rows and for SaveData, and adds one table row per entry of
        /// sm.LstEbenheit.
        /// </summary>
        internal void LoadData(SchichtModel sm)
        {
            SM = sm;
            // The count editor is set to the number of entries, which equals lstData.Count once
            // the loop below finishes; later count changes are compared against that.
            this.seAnzahlEbenheit.Value = sm.LstEbenheit.Count;

            // tlpMain erweitern um eine row
            this.tlpMain.RowCount++;
            this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
            tlpMain.DeleteRow(tlpMain.RowCount - 1);

            this.tlpMain.SuspendLayout();

            // Each entry gets kilometre, position, width and actual-value editors plus three
            // labels, placed in columns 0 to 6 to line up with the designer's header row.
            foreach (var item in sm.LstEbenheit)
            {
                this.tlpMain.RowCount++;
                this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));

                var seKilometrierung = Utils.GetSpinEditor(5, 1000, 0, 90);
                seKilometrierung.Increment = 0.1M;
                // Model values are converted to decimal for the spin editors and to double again
                // in CalcAbzug.
                seKilometrierung.Value = (decimal)item.Kilometrierung;
                var tbLage = Utils.GetTextbox(item.Lage, 180);

                var seBreite = Utils.GetSpinEditor(2, 100, 0, 50);
                seBreite.Increment = 0.1M;
                seBreite.Value = (decimal)item.Breite;

                var seIstWert = Utils.GetSpinEditor(0, 10000, 0, 50);
                seIstWert.Increment = 1;
                seIstWert.Value = (decimal)item.AbweichungEbenheit;

                var lblLimit = Utils.GetLabel($"≤ {dblSollwert:F0}");
                var lblKeineUebernahme = Utils.GetLabel($"> {dblKeineUebernahme:F0}");
                var lblAbzug = Utils.GetLabel("", System.Drawing.ContentAlignment.MiddleRight);

                // Only width and actual value feed the deduction, so only they trigger
                // recalculation; kilometre and position changes do not.
                seIstWert.ValueChanged += SpinEditor_ValueChanged;
                seBreite.ValueChanged += SpinEditor_ValueChanged;

                this.tlpMain.Controls.Add(seKilometrierung, 0, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(tbLage, 1, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(seBreite, 2, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(seIstWert, 3, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblLimit, 4, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblKeineUebernahme, 5, this.tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblAbzug, 6, this.tlpMain.RowCount - 1);

                // Abzug starts from the stored model value rather than being recalculated here.
                var sd = new SDEbenheitInputData(item.Nummer)
                {
                    Abzug = item.AbzugEbenheit,
                    LblKeineUebernahme = lblKeineUebernahme,
                    LblSoll = lblLimit,
                    SM = sm,
                    SpinEditorBreite = seBreite,
                    SpinEditorIstWert = seIstWert,
                    SpinEditorKilometrierung = seKilometrierung,
                    TextBoxLage = tbLage,
                    LblAbzug = lblAbzug
                };
                // The Tag links both editors to their row data, so the one shared handler knows
                // which row to recalculate.
                seIstWert.Tag = sd;
                seBreite.Tag = sd;
                lstData.Add(sd);
            }

            this.tlpMain.ResumeLayout(true);

            this.seAnzahlEbenheit.ValueChanged += SeAnzahlEbenheit_ValueChanged; //ende damit in LoadData nicht auch ausgelöst wird
        }

        /// <summary>
        /// Brings the number of rows in line with the count editor, adding empty rows at the end or
        /// removing rows from the end.
        /// </summary>
        private void SeAnzahlEbenheit_ValueChanged(object sender, EventArgs e)
        {
            this.tlpMain.SuspendLayout();

            if ((int)this.seAnzahlEbenheit.Value > lstData.Count)
            {
                int nummer = 1; //Nummerierung der Abzugstellen ist unabhängig von der Übersichtsdatei, daher Neustart bei 1
                // New numbers continue after the highest one in use, e.g. rows numbered 1, 2 and 5
                // give the next row number 6.
                if (lstData.Count > 0)
                    nummer = lstData.Max(x => x.Nummer) + 1;

                while ((int)this.seAnzahlEbenheit.Value > lstData.Count)
                {
                    this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                    this.tlpMain.RowCount++;

                    var seKilometrierung = Utils.GetSpinEditor(5, 1000, 0, 90);
                    seKilometrierung.Increment = 0.1M;
                    // Values are set before the handlers are attached, so new rows show no
                    // deduction until edited.
                    seKilometrierung.Value = 0;
                    var tbLage = Utils.GetTextbox("", 180);

                    var seBreite = Utils.GetSpinEditor(2, 100, 0, 50);
                    seBreite.Increment = 0.1M;
                    seBreite.Value = 0;

                    var seIstWert = Utils.GetSpinEditor(0, 10000, 0, 50);
                    seIstWert.Increment = 1;
                    seIstWert.Value = 0;

                    var lblLimit = Utils.GetLabel($"≤ {dblSollwert:F0}");
                    var lblKeineUebernahme = Utils.GetLabel($"> {dblKeineUebernahme:F0}");
                    var lblAbzug = Utils.GetLabel("", System.Drawing.ContentAlignment.MiddleRight);

                    seIstWert.ValueChanged += SpinEditor_ValueChanged;
                    seBreite.ValueChanged += SpinEditor_ValueChanged;

                    this.tlpMain.Controls.Add(seKilometrierung, 0, this.tlpMain.RowCount - 1);
                    this.tlpMain.Controls.Add(tbLage, 1, this.tlpMain.RowCount - 1);
                    this.tlpMain.Controls.Add(seBreite, 2, this.tlpMain.RowCount - 1);
                    this.tlpMain.Controls.Add(seIstWert, 3, this.tlpMain.RowCount - 1);
                    this.tlpMain.Controls.Add(lblLimit, 4, this.tlpMain.RowCount - 1);
                    this.tlpMain.Controls.Add(lblKeineUebernahme, 5, this.tlpMain.RowCount - 1);
                    this.tlpMain.Controls.Add(lblAbzug, 6, this.tlpMain.RowCount - 1);

                    var sd = new SDEbenheitInputData(nummer)
                    {
                        Abzug = 0,
                        LblKeineUebernahme = lblKeineUebernahme,
                        LblSoll = lblLimit,
                        SM = SM,
                        SpinEditorBreite = seBreite,
                        SpinEditorIstWert = seIstWert,
                        SpinEditorKilometrierung = seKilometrierung,
                        TextBoxLage = tbLage,
                        LblAbzug = lblAbzug
                    };
                    seIstWert.Tag = sd;
                    seBreite.Tag = sd;
                    lstData.Add(sd);
                    nummer++;
                }
            }
            else if ((int)this.seAnzahlEbenheit.Value < lstData.Count)
            {
                // Removes from the end of both the table and lstData in step, so the remaining
                // rows keep their numbers.
                while ((int)this.seAnzahlEbenheit.Value < lstData.Count)
                {
                    tlpMain.DeleteRow(tlpMain.RowCount - 1);
                    var deleteItem = lstData[lstData.Count - 1];
                    lstData.Remove(deleteItem);
                    deleteItem.Dispose();
                }
            }

            this.tlpMain.ResumeLayout(true);
        }

        /// <summary>
        /// Shared by every width and actual-value editor; editors without a Tag are ignored.
        /// </summary>
        private void SpinEditor_ValueChanged(object sender, EventArgs e)
        {
            var se = (RadSpinEditorEnhanced)sender;
            if (se.Tag != null)
                CalcAbzug((SDEbenheitInputData)se.Tag);
        }

        /// <summary>
        /// Three outcomes, with the limits from HerkunftWerte: value ≤ Sollwert gives Abzug 0;
        /// value above it and ≤ KeineUebernahme gives a priced deduction; anything higher gives
        /// Abzug null, marking no acceptance.
        /// </summary>
        private void CalcAbzug(SDEbenheitInputData data)
        {
            double dblIstWert = (double)data.SpinEditorIstWert.Value;

            if (dblIstWert <= dblSollwert) //Wert ist gleich/besser Soll
            {
                data.Abzug = 0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = System.Drawing.SystemColors.ControlText;
                data.LblAbzug.BackColor = System.Drawing.Color.White;
                data.LblAbzug.Cursor = Cursors.Default;
                data.AbzugInfo = null;
            }
            else
            {
                // Example with Sollwert 6, KeineUebernahme 18, Einheitspreis 10, width 3.5, factor
                // 0.5 and actual 9: diff 3, then 10 × 3.5 × 3² × 0.5 = 157.5, rounded to 157.50
                // and then scaled by DblAbzugsNegativeFactor. An actual value of exactly 18 is
                // still priced, with diff 12.
                if (dblIstWert > dblSollwert && dblIstWert <= dblKeineUebernahme)
                {
                    double diff = dblIstWert - dblSollwert;
                    var dblAbzug = Math.Round(Einheitspreis * (double)data.SpinEditorBreite.Value * Math.Pow(diff, 2) * dblAbzugsFaktor, 2, MidpointRounding.AwayFromZero);
                    dblAbzug *= Utils.DblAbzugsNegativeFactor;
                    data.Abzug = dblAbzug;
                    // AbzugInfo keeps the inputs of the calculation alongside the result; the
                    // other two branches clear it.
                    data.AbzugInfo = new AsBer.MGA.LEAbzugInfoData
                    {
                        Abzug = dblAbzug,
                        Abzugsfaktor = dblAbzugsFaktor,
                        Diff_P = diff,
                        Einheitspreis = Einheitspreis,
                        Prueflosflaeche = (double)data.SpinEditorBreite.Value,
                        Typ = AsphaltEigenschaftTyp.Ebenheit
                    };
                    data.LblAbzug.Text = $"<html><b>{dblAbzug:C2}</b></html>";
                    data.LblAbzug.ForeColor = System.Drawing.Color.Red;
                    data.LblAbzug.BackColor = System.Drawing.Color.White;
                }
                else
                {
                    // Null rather than 0 keeps this case apart from "no deduction"; SetSEColor
                    // colours it separately and SetSumAbzuege counts it as 0.
                    data.Abzug = null;
                    data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
                    data.LblAbzug.ForeColor = System.Drawing.SystemColors.ControlText;
                    data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
                    data.LblAbzug.Cursor = Cursors.Default;
                    data.AbzugInfo = null;
                }
            }
            // These run after Abzug is set, since colour, row label and total all read it.
            SetSEColor(data);
            data.SetAbzugLabel();
            SetSumAbzuege();
        }

        /// <summary>
        /// Colours the actual-value editor from Abzug: 0 as OK, negative as deduction, null as no
        /// acceptance; a positive Abzug matches no branch and leaves the colour as it was.
        /// </summary>
        private void SetSEColor(SDEbenheitInputData data)
        {
            if (data.Abzug != null && data.Abzug == 0)
                data.SpinEditorIstWert.BackColor = Utils.ColorOK;
            else if (data.Abzug != null && data.Abzug < 0)
                data.SpinEditorIstWert.BackColor = Utils.ColorAbzug;
            else if (data.Abzug == null)
                data.SpinEditorIstWert.BackColor = Utils.ColorlKeineUebernahme;
        }

        /// <summary>
        /// Adds all row deductions, with null rows counting as 0; a total of exactly 0 shows a dash
        /// instead of a currency amount.
        /// </summary>
        private void SetSumAbzuege()
        {
            var dblSum = 0d;
            foreach (var item in lstData)
                dblSum += item.Abzug.HasValue ? item.Abzug.Value : 0;

            if (dblSum == 0)
                this.lblSummeAbzuege.Text = "Summe Abzüge: - ";
            else
                this.lblSummeAbzuege.Text = $"Summe Abzüge: {dblSum:C2}";
        }

        /// <summary>
        /// SM.LstEbenheit is replaced by an empty list first, so entries from before are dropped
        /// before the rows are saved in table order; LoadData must have run, since SM is read here.
        /// </summary>
        internal void SaveData()
        {
            SM.LstEbenheit = new List<EbenheitModel>();
            foreach (var item in lstData)
            {
                item.SaveData();
            }
        }
    }
}
