using AsBer.Helpers;
using AsBer.Schichtdicke;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using ZenmeVia;
using ZenmeVia.Helpers;

namespace AsBer.UserControls.Schichtdicke
{
    /// <summary>
    /// Upper block of "Eingabe Daten": per drill core the layer thickness with its deduction, the
    /// core density with the compaction degree, and the mix consumption.
    /// </summary>
    public partial class SD1Control : UserControl
    {
        private double dblSollwert;
        private double dblKeineUebernahme;
        private double dblMaxVerguetung;
        private double dblAbzugsFaktor;
        private double dblEinheitspreis;
        private bool isSchichtdickeEnabled = true;
        private List<SDSchichtdickeInputData> lstData = new List<SDSchichtdickeInputData>();

        /// <summary>
        /// Raised when a thickness or compaction deduction changes. The consumption control's own
        /// AbzugChanged is not passed on: the form answers this event with CalcMischgutVerbrauch,
        /// which would raise it again without end.
        /// </summary>
        public event EventHandler AbzugChanged;

        public SD1Control()
        {
            InitializeComponent();
            sdVerdichtungsgradInputControl.AbzugChanged += SdVerdichtungsgradInputControl_AbzugChanged;
        }

        private void SdVerdichtungsgradInputControl_AbzugChanged(object sender, EventArgs e)
        {
            AbzugChanged?.Invoke(this, new EventArgs());
        }

        public double Einheitspreis
        {
            set
            {
                dblEinheitspreis = value;
                sdVerdichtungsgradInputControl.EinheitsPreis = value;
                sdMischgutverbrauchInputControl.EinheitsPreis = value;
            }
        }

        public bool SchichtdickePresent
        {
            get => sdMischgutverbrauchInputControl.SchichtdickePresent;
            set => sdMischgutverbrauchInputControl.SchichtdickePresent = value;
        }

        public bool VerdichtungsgradPresent
        {
            get => sdMischgutverbrauchInputControl.VerdichtungsgradPresent;
            set => sdMischgutverbrauchInputControl.VerdichtungsgradPresent = value;
        }

        /// <summary>
        /// Maximum over-consumption in percent.
        /// </summary>
        public double MaxVerguetungMischgutMehrverbrauch
        {
            set => sdMischgutverbrauchInputControl.MaxVerguetungMehrverbrauch = value;
        }

        public AsBer.MGA.HerkunftWerte VerdichtungsgradHerkunftWerte
        {
            set
            {
                sdVerdichtungsgradInputControl.ErstpruefungValues = value;
                sdMischgutverbrauchInputControl.SollVerdichtungsgrad = value.SollwertUnterGrenze;
            }
        }

        /// <summary>
        /// The limits in force, in cm: no deduction from Sollwert up, "keine Übernahme" below
        /// KeineUebernahme; a thickness above MaxVerguetung is credited only up to it.
        /// </summary>
        public HerkunftWerteSchichtdicke SchichtdickeHerkunftWerte
        {
            set
            {
                dblSollwert = value.Sollwert;
                dblKeineUebernahme = value.KeineUebernahme;
                dblMaxVerguetung = value.MaxVerguetung;
                dblAbzugsFaktor = Math.Round(value.Abzugsfaktor, 4, MidpointRounding.AwayFromZero);

                SetLabels();
                foreach (var data in lstData)
                {
                    CalcAbzug(data);
                }

                sdMischgutverbrauchInputControl.MaxSchichtDicke = dblMaxVerguetung;
            }
        }

        /// <summary>
        /// Billing by tonnes: no thickness check. Rows loaded later start disabled too.
        /// </summary>
        internal void DisableSchichtdicke()
        {
            isSchichtdickeEnabled = false;
            SetLabels();
            foreach (var data in lstData)
            {
                data.IsEnabled = false;
                CalcAbzug(data);
            }
        }

        internal void DisableVerdichtungsgrad()
        {
            sdVerdichtungsgradInputControl.IsEnabled = false;
        }

        internal void CalcMischgutVerbrauch()
        {
            sdMischgutverbrauchInputControl.CalcVebrauch();
        }

        internal void LoadData(SchichtModel sm)
        {
            lblSollschichtdicke.Text = isSchichtdickeEnabled ? $"Sollschichtdicke: {sm.Solldicke:F1} cm" : "Sollschichtdicke: - cm";

            foreach (var bk in sm.LstBohrkerne.OrderBy(x => x.Bezeichnung, new NaturalStringComparer()))
            {
                tlpSchichtdicke.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                tlpSchichtdicke.RowCount++;

                var seSchichtdicke = Utils.GetSpinEditor(2, 100, 0, 50);
                seSchichtdicke.Increment = 0.1M;
                // The handler skips the editor until its Tag is set below.
                seSchichtdicke.ValueChanged += SpinEditorSchichtdicke_ValueChanged;
                seSchichtdicke.Value = bk.Schichtdicke.HasValue ? (decimal)bk.Schichtdicke.Value : 0;

                var seRaumdichte = Utils.GetSpinEditor(0, 10000, 0, 50);
                seRaumdichte.Value = bk.Raumdichte.HasValue ? (decimal)bk.Raumdichte.Value : 0;

                var lblSoll = Utils.GetLabel("", ContentAlignment.MiddleCenter);
                var lblMaxVerguetung = Utils.GetLabel("", ContentAlignment.MiddleCenter);
                var lblAbzug = Utils.GetLabel("", ContentAlignment.MiddleRight);
                var lblRaumdichteMW = Utils.GetLabel(bk.MWMGARaumdichte.ToString("F0"), ContentAlignment.MiddleCenter);

                tlpSchichtdicke.Controls.Add(Utils.GetLabel(bk.Bezeichnung ?? "", ContentAlignment.MiddleCenter), 0, tlpSchichtdicke.RowCount - 1);
                tlpSchichtdicke.Controls.Add(Utils.GetLabel(bk.Prueflosflaeche.ToString("N2"), ContentAlignment.MiddleRight), 1, tlpSchichtdicke.RowCount - 1);
                tlpSchichtdicke.Controls.Add(seSchichtdicke, 2, tlpSchichtdicke.RowCount - 1);
                tlpSchichtdicke.Controls.Add(lblSoll, 3, tlpSchichtdicke.RowCount - 1);
                tlpSchichtdicke.Controls.Add(lblMaxVerguetung, 4, tlpSchichtdicke.RowCount - 1);
                tlpSchichtdicke.Controls.Add(lblAbzug, 5, tlpSchichtdicke.RowCount - 1);
                tlpSchichtdicke.Controls.Add(seRaumdichte, 6, tlpSchichtdicke.RowCount - 1);
                tlpSchichtdicke.Controls.Add(lblRaumdichteMW, 7, tlpSchichtdicke.RowCount - 1);

                var sd = new SDSchichtdickeInputData()
                {
                    BK = bk,
                    SpinEditorIstWert = seSchichtdicke,
                    LblSollVertrag = lblSoll,
                    LblMaxVerguetung = lblMaxVerguetung,
                    LblAbzug = lblAbzug,
                    IsEnabled = isSchichtdickeEnabled
                };
                seSchichtdicke.Tag = sd;
                lstData.Add(sd);

                // Writes the core's density and compaction degree at once, so the compaction
                // control below loads the current degree.
                var rd = new SDRaumdichteData(bk, bk.MWMGARaumdichte, seRaumdichte) { LblRaumdichteMW = lblRaumdichteMW };
                rd.RaumdichteChanged += Raumdichte_RaumdichteChanged;
            }

            sdVerdichtungsgradInputControl.LoadData(sm);
            sdMischgutverbrauchInputControl.LoadData(sm);
        }

        private void Raumdichte_RaumdichteChanged(object sender, EventArgs e)
        {
            // Raises AbzugChanged through the compaction control, and the form then recalculates
            // the consumption with the new density.
            sdVerdichtungsgradInputControl.CalcAbzug();
        }

        private void SpinEditorSchichtdicke_ValueChanged(object sender, EventArgs e)
        {
            var se = (RadSpinEditorEnhanced)sender;
            if (se.Tag != null)
            {
                // The form calls no SaveData on SD1, so the thickness goes to the core right away.
                var data = (SDSchichtdickeInputData)se.Tag;
                data.BK.Schichtdicke = (double)se.Value;
                CalcAbzug(data);
            }
        }

        /// <summary>
        /// The layer-thickness deduction follows the rule of the sibling criteria (compaction,
        /// bond, voids): a thickness at or above the Sollwert in force gets none; down to the
        /// "keine Übernahme" limit the shortfall under the Sollwert, rounded to 0.1 cm, is squared
        /// and charged as −round(round(diff², 3) · Prüflosfläche · Einheitspreis · f, 2) with the
        /// factor f in force (already divided by the Solldicke where the RVS says so); below that
        /// limit the deduction is null and the core is "keine Übernahme".
        /// </summary>
        private void CalcAbzug(SDSchichtdickeInputData data)
        {
            data.BK.KeineUebernahmeSchichtdicke = false;
            if (!data.IsEnabled)
            {
                data.SetMaxVerguetungLabel();
                AbzugChanged?.Invoke(this, new EventArgs());
                return;
            }

            double value = (double)data.SpinEditorIstWert.Value;
            data.LblSollVertrag.Text = string.Format("≥ {0:F2}", dblSollwert);
            data.MaxVerguetung = dblMaxVerguetung;
            SetSEColor(data.SpinEditorIstWert);

            if (value >= dblSollwert)
            {
                data.BK.AbzugSchichtdicke = 0;
                data.LblAbzug.Text = "-";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Color.White;
                data.AbzugInfo = null;
            }
            else if (value >= dblKeineUebernahme)
            {
                double diffP = Math.Round(dblSollwert - value, 1, MidpointRounding.AwayFromZero);
                double abzug = Math.Round(Math.Round(Math.Pow(diffP, 2), 3, MidpointRounding.AwayFromZero) * data.BK.Prueflosflaeche * dblEinheitspreis * dblAbzugsFaktor, 2, MidpointRounding.AwayFromZero);
                abzug *= Utils.DblAbzugsNegativeFactor;

                data.BK.AbzugSchichtdicke = abzug;
                data.AbzugInfo = new AsBer.MGA.LEAbzugInfoData()
                {
                    Abzug = abzug,
                    Abzugsfaktor = dblAbzugsFaktor,
                    Diff_P = diffP,
                    Einheitspreis = dblEinheitspreis,
                    Prueflosflaeche = data.BK.Prueflosflaeche,
                    Typ = AsphaltEigenschaftTyp.Schichtdicke
                };
                data.LblAbzug.Text = string.Format("<html><b>{0:C2}</b></html>", abzug);
                data.LblAbzug.ForeColor = Color.Red;
                data.LblAbzug.BackColor = Color.White;
            }
            else
            {
                data.BK.AbzugSchichtdicke = null;
                data.BK.KeineUebernahmeSchichtdicke = true;
                data.LblAbzug.Text = "<html><b>k.Ü.!</b></html>";
                data.LblAbzug.ForeColor = SystemColors.ControlText;
                data.LblAbzug.BackColor = Utils.ColorlKeineUebernahme;
                data.AbzugInfo = null;
            }

            data.SetAbzugLabel();
            SetSumAbzuege();
            AbzugChanged?.Invoke(this, new EventArgs());
        }

        private void SetSEColor(RadSpinEditorEnhanced se)
        {
            if ((double)se.Value >= dblSollwert)
                se.BackColor = Utils.ColorOK;
            else if ((double)se.Value >= dblKeineUebernahme)
                se.BackColor = Utils.ColorAbzug;
            else
                se.BackColor = Utils.ColorlKeineUebernahme;
        }

        private void SetSumAbzuege()
        {
            double sum = 0;
            foreach (var data in lstData)
            {
                sum += data.BK.AbzugSchichtdicke.HasValue ? data.BK.AbzugSchichtdicke.Value : 0;
            }

            if (sum == 0)
                lblSummeAbzuege.Text = "Summe Abzüge: - ";
            else
                lblSummeAbzuege.Text = string.Format("Summe Abzüge: {0:C2}", sum);
        }

        private void SetLabels()
        {
            if (!isSchichtdickeEnabled)
            {
                lblSollwert.Text = "Sollwert: -";
                lblKeineUebernahme.Text = "Keine Übernahme: -";
                lblSummeAbzuege.Text = "Summe Abzüge: - ";
            }
            else
            {
                lblSollwert.Text = string.Format("Sollwert: ≥ {0:F2} cm", dblSollwert);
                lblKeineUebernahme.Text = string.Format("Keine Übernahme: < {0:F2} cm", dblKeineUebernahme);
            }
        }
    }
}
