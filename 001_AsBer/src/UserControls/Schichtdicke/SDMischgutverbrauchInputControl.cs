/*
 * Shows, for each item of a SchichtModel's LstBohrkerne, a row of four computed mix-consumption
 * values under fixed summary labels. LoadData builds the rows and records each item with its
 * labels in lstData. Setting MaxVerguetungMehrverbrauch, MaxSchichtDicke or SollVerdichtungsgrad
 * calls CalcVebrauch, which recomputes every row through CalcVerbrauch and writes the results back
 * into the item and its labels. It then calls SetSums, which totals the list through
 * Utils.GetMischgutAbzugVerguetung. LoadData must run before those setters, or they only refresh
 * sums over an empty list; EinheitsPreis and the two Present flags take effect only at the next
 * recompute.
 */
using AsBer.Helpers;
using AsBer.Schichtdicke;
using AsBerData.Models;
using Telerik.WinControls.UI;
using ZenmeVia.Helpers;
using System.Linq;
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;

namespace AsBer.UserControls.Schichtdicke
{
    public partial class SDMischgutverbrauchInputControl : UserControl
    {
        /// <summary>
        /// Raised inside CalcVerbrauch once per row that reaches the full computation, so a
        /// recompute over n such rows raises it n times, each before SetSums has refreshed the
        /// totals.
        /// </summary>
        public event EventHandler AbzugChanged;

        /// <summary>
        /// Read only by SetSums for the money total; setting it does not trigger a recompute.
        /// </summary>
        public double EinheitsPreis { get; internal set; }

        /// <summary>
        /// Ist mass = area × thickness × density × this factor; e.g. 1000 × 4 × 2400 × 0.00001 =
        /// 96.
        /// </summary>
        private const double FaktorIstEinbaumenge = 0.00001d;

        /// <summary>
        /// One hundredth of the Ist factor, because the Soll formula also multiplies by the
        /// compaction degree, which is given in percent (the m² formula divides it by 100).
        /// </summary>
        private const double FaktorSollEinbaumenge = 0.0000001d;

        /// <summary>
        /// Held as a percent: SetSums passes it divided by 100 (5 becomes 0.05) but prints it
        /// unscaled in the label.
        /// </summary>
        private double dblMaxVerguetungMehrverbrauch;
        public double MaxVerguetungMehrverbrauch
        {
            set
            {
                dblMaxVerguetungMehrverbrauch = value;
                CalcVebrauch();
            }
        }

        private double dblMaxSchichtdicke;
        /// <summary>
        /// Caps each row's measured thickness through Math.Min in CalcVerbrauch.
        /// </summary>
        public double MaxSchichtDicke
        {
            get
            {
                return dblMaxSchichtdicke;
            }
            set
            {
                dblMaxSchichtdicke = value;
                CalcVebrauch();
            }
        }

        private double dblSollVerdichtungsgrad;
        /// <summary>
        /// Percent value; used directly in the Soll mass and divided by 100 in the m² formula.
        /// </summary>
        public double SollVerdichtungsgrad
        {
            set
            {
                dblSollVerdichtungsgrad = value;

                CalcVebrauch();
            }
        }

        /// <summary>
        /// Both flags default to true in the constructor; when false, CalcVerbrauch and SetSums
        /// show "-" for the values that depend on them.
        /// </summary>
        public bool VerdichtungsgradPresent { get; set; }

        public bool SchichtdickePresent { get; set; }

        /// <summary>
        /// Divisor in the m² formula; with 0 the double division yields infinity or NaN rather than
        /// an exception.
        /// </summary>
        public float SollschichtDicke { get; private set; }

        /// <summary>
        /// One entry per loaded item, in display order; LoadData only appends to it.
        /// </summary>
        private List<SDMischgutverbrauchData> lstData = new List<SDMischgutverbrauchData>();

        public SDMischgutverbrauchInputControl()
        {
            InitializeComponent();

            VerdichtungsgradPresent = true;
            SchichtdickePresent = true;
        }

        /// <summary>
        /// Rows come first because SetSums reads the values CalcVerbrauch writes back into each
        /// item.
        /// </summary>
        internal void CalcVebrauch()
        {
            foreach (var item in lstData)
            {
                CalcVerbrauch(item);
            }

            SetSums();
        }

        private void SetSums()
        {
            var tplData = Utils.GetMischgutAbzugVerguetung(EinheitsPreis, dblMaxVerguetungMehrverbrauch / 100.0d, lstData);

            // Without a compaction degree the Soll, maximum and deduction labels fall back to
            // dashes, while the Ist sum below is always printed.
            if (VerdichtungsgradPresent)
            {
                lblSollMischgutverbrauch.Text = string.Format("∑ E (S): {0:N2} t | {1:N2} m²", tplData.sumeSoll, tplData.sumeSollQM);
                lblMaxMischgutverbrauch.Text = string.Format("Max. Mehrverbrauch ({0} %): {1:N2} t | {2:N2} m²", dblMaxVerguetungMehrverbrauch, tplData.mehrverbrauchTonnen, tplData.mehrverbrauchQM);

                // The sign picks the wording: a negative tonnage reads as Abzug in red, zero or
                // positive as Vergütung; tonnes and money are checked separately, so the two
                // labels can disagree.
                if (tplData.abzugVerguetungTonnen < 0)
                {
                    lblSummeAbzuege.Text = string.Format("Summe Abzug: {0:N2} t | {1:N2} m²", tplData.abzugVerguetungTonnen, tplData.abzugVerguetungQM);
                    lblSummeAbzuege.ForeColor = Color.Red;
                }
                else
                {
                    lblSummeAbzuege.Text = string.Format("Summe Vergütung: {0:N2} t | {1:N2} m²", tplData.abzugVerguetungTonnen, tplData.abzugVerguetungQM);
                    lblSummeAbzuege.ForeColor = SystemColors.ControlText;
                }

                if (tplData.abzugVerguetung < 0)
                {
                    // C2 formats with the current culture's currency symbol.
                    lblSummeAbzuegeEuro.Text = string.Format("Summe Abzug: {0:C2}", tplData.abzugVerguetung);
                    lblSummeAbzuegeEuro.ForeColor = Color.Red;
                }
                else
                {
                    lblSummeAbzuegeEuro.Text = string.Format("Summe Vergütung: {0:C2}", tplData.abzugVerguetung);
                    lblSummeAbzuegeEuro.ForeColor = SystemColors.ControlText;
                }
            }
            else
            {
                lblSollMischgutverbrauch.Text = "∑ E (S): - t | - m²";
                lblMaxMischgutverbrauch.Text = "Max. Mehrverbrauch: - t | - m²";
                lblSummeAbzuege.Text = "Summe Vergütung: - t | - m²";
                lblSummeAbzuege.ForeColor = SystemColors.ControlText;
                lblSummeAbzuegeEuro.Text = "Summe Vergütung: -";
                lblSummeAbzuegeEuro.ForeColor = SystemColors.ControlText;
            }

            lblIstMischgutverbrauch.Text = string.Format("∑ E (I): {0:N2} t | {1:N2} m²", tplData.sumeIst, tplData.sumeIstQM);
        }

        internal void LoadData(SchichtModel sm)
        {
            SollschichtDicke = sm.Solldicke;

            // The designer supplies seven fixed rows, so RowCount - 1 after the increment puts the
            // first item into row 7, the next into row 8, and so on.
            foreach (var item in sm.LstBohrkerne.OrderBy(x => x.Bezeichnung, new NaturalStringComparer()))
            {
                tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30.0f));
                tlpMain.RowCount++;

                // Missing stored values show as 0.00 until CalcVebrauch overwrites the labels.
                var lblEIst = Utils.GetLabel(item.MischgutverbrauchE_I.HasValue ? item.MischgutverbrauchE_I.Value.ToString("F2") : 0.0.ToString("F2"), ContentAlignment.MiddleRight);
                var lblESoll = Utils.GetLabel(item.MischgutverbrauchE_S.HasValue ? item.MischgutverbrauchE_S.Value.ToString("F2") : 0.0.ToString("F2"), ContentAlignment.MiddleRight);
                var lblVerbrauchTonnen = Utils.GetLabel(item.MischgutverbrauchTonnen.HasValue ? item.MischgutverbrauchTonnen.Value.ToString("F2") : 0.0.ToString("F2"), ContentAlignment.MiddleRight);
                var lblVerbrauchM2 = Utils.GetLabel(item.MischgutverbrauchM2.HasValue ? item.MischgutverbrauchM2.Value.ToString("F2") : 0.0.ToString("F2"), ContentAlignment.MiddleRight);

                tlpMain.Controls.Add(lblEIst, 0, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblESoll, 1, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblVerbrauchTonnen, 2, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblVerbrauchM2, 3, tlpMain.RowCount - 1);

                // The mean density is copied once here; later changes to MWMGARaumdichte on the
                // item are not seen.
                var data = new SDMischgutverbrauchData() { LblEIst = lblEIst, LblESoll = lblESoll, LblVerbrauchTonnen = lblVerbrauchTonnen, LblVerbrauchM2 = lblVerbrauchM2, BK = item, RaumdichteMW = item.MWMGARaumdichte };

                lstData.Add(data);
            }
        }

        private void CalcVerbrauch(SDMischgutverbrauchData data)
        {
            double schichtdicke = 0.0d;

            // Without a thickness or either flag, only a partial result is possible: no thickness
            // flag blanks both masses, no compaction degree computes only Ist (falling back to the
            // maximum thickness), and a missing core thickness computes only Soll with the
            // unrounded mean density.
            if (data.BK.Schichtdicke == null || !VerdichtungsgradPresent || !SchichtdickePresent)
            {
                if (!SchichtdickePresent)
                {
                    data.BK.MischgutverbrauchE_S = null;
                    data.LblESoll.Text = "-";

                    data.BK.MischgutverbrauchE_I = null;
                    data.LblEIst.Text = "-";
                }
                else if (!VerdichtungsgradPresent)
                {
                    data.BK.MischgutverbrauchE_S = null;
                    data.LblESoll.Text = "-";

                    if (data.BK.Schichtdicke != null)
                    {
                        schichtdicke = Math.Min(dblMaxSchichtdicke, data.BK.Schichtdicke.Value);
                    }
                    else
                    {
                        schichtdicke = dblMaxSchichtdicke;
                    }

                    // Raumdichte.Value throws InvalidOperationException when the item has no
                    // density.
                    data.BK.MischgutverbrauchE_I = Math.Round(data.BK.Prueflosflaeche * schichtdicke * data.BK.Raumdichte.Value * FaktorIstEinbaumenge, 2, MidpointRounding.AwayFromZero);
                    data.LblEIst.Text = data.BK.MischgutverbrauchE_I.Value.ToString("F2");
                }
                else
                {
                    data.BK.MischgutverbrauchE_S = Math.Round(data.BK.Prueflosflaeche * SollschichtDicke * data.RaumdichteMW * dblSollVerdichtungsgrad * FaktorSollEinbaumenge, 2, MidpointRounding.AwayFromZero);
                    data.LblESoll.Text = data.BK.MischgutverbrauchE_S.Value.ToString("F2");
                }

                // Every partial case blanks both differences, since they need both masses.
                data.BK.MischgutverbrauchTonnen = null;
                data.LblVerbrauchTonnen.Text = "-";

                data.BK.MischgutverbrauchM2 = null;
                data.LblVerbrauchM2.Text = "-";
            }
            else
            {
                // Rows marked this way keep the values already stored on the item and raise no
                // event.
                if (data.BK.KeineUebernahme)
                {
                    data.LblEIst.Text = "k.Ü.!";
                    data.LblEIst.BackColor = Utils.ColorlKeineUebernahme;

                    data.LblESoll.Text = "k.Ü.!";
                    data.LblESoll.BackColor = Utils.ColorlKeineUebernahme;

                    data.LblVerbrauchTonnen.Text = "k.Ü.!";
                    data.LblVerbrauchTonnen.BackColor = Utils.ColorlKeineUebernahme;

                    data.LblVerbrauchM2.Text = "k.Ü.!";
                    data.LblVerbrauchM2.BackColor = Utils.ColorlKeineUebernahme;
                }
                else
                {
                    // Restores the background in case the row was marked earlier and is now
                    // computed normally.
                    data.LblEIst.BackColor = Color.White;
                    data.LblESoll.BackColor = Color.White;
                    data.LblVerbrauchTonnen.BackColor = Color.White;
                    data.LblVerbrauchM2.BackColor = Color.White;

                    // E.g. a core thickness of 5 with a maximum of 4 uses 4.
                    schichtdicke = Math.Min(dblMaxSchichtdicke, data.BK.Schichtdicke.Value);

                    data.BK.MischgutverbrauchE_I = Math.Round(data.BK.Prueflosflaeche * schichtdicke * data.BK.Raumdichte.Value * FaktorIstEinbaumenge, 2, MidpointRounding.AwayFromZero);
                    data.LblEIst.Text = data.BK.MischgutverbrauchE_I.Value.ToString("F2");

                    // The mean density is rounded to a whole number here, and the same r is used
                    // below so the m² value matches these tonnes.
                    data.BK.MischgutverbrauchE_S = Math.Round(data.BK.Prueflosflaeche * SollschichtDicke * Math.Round(data.RaumdichteMW, 0, MidpointRounding.AwayFromZero) * dblSollVerdichtungsgrad * FaktorSollEinbaumenge, 2, MidpointRounding.AwayFromZero);
                    data.LblESoll.Text = data.BK.MischgutverbrauchE_S.Value.ToString("F2");

                    // Difference of the two already rounded masses, so it has at most two
                    // decimals.
                    data.BK.MischgutverbrauchTonnen = data.BK.MischgutverbrauchE_I - data.BK.MischgutverbrauchE_S;
                    data.LblVerbrauchTonnen.Text = data.BK.MischgutverbrauchTonnen.Value.ToString("F2");

                    var r = Math.Round(data.RaumdichteMW, 0, MidpointRounding.AwayFromZero);

                    // Converts the tonnage difference back to an area through the target thickness
                    // and rounded density; e.g. E_I 96, E_S 90, thickness 4, r 2400, degree 100: 6
                    // × 25 / (2.4 × 1.0) = 62.50.
                    data.BK.MischgutverbrauchM2 = Math.Round(((data.BK.MischgutverbrauchE_I.Value - data.BK.MischgutverbrauchE_S.Value) * (100.0d / SollschichtDicke) / ((r / 1000.0d) * (dblSollVerdichtungsgrad / 100.0d))), 2, MidpointRounding.AwayFromZero);

                    data.LblVerbrauchM2.Text = data.BK.MischgutverbrauchM2.Value.ToString("F2");

                    AbzugChanged?.Invoke(this, new EventArgs());
                }
            }
        }
    }
}
