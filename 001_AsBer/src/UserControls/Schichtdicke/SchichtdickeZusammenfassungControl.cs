using AsBer.Helpers;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using ZenmeVia.Helpers;

namespace AsBer.UserControls.Schichtdicke
{
    /// <summary>
    /// Per drill core the measured thickness of every layer, their sum against the sum of the
    /// Solldicken, and whether the difference stays within the allowed deviation.
    /// </summary>
    public partial class SchichtdickeZusammenfassungControl : UserControl
    {
        private double dblMaxAbweichung;

        /// <summary>
        /// The difference label of each core with ∑ Ist − ∑ Soll in cm.
        /// </summary>
        private List<(RadLabel Label, double Abweichung)> lstAbweichung = new List<(RadLabel Label, double Abweichung)>();

        public SchichtdickeZusammenfassungControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Allowed shortfall of the total thickness in cm.
        /// </summary>
        public double MaxAbweichung
        {
            get => dblMaxAbweichung;
            set
            {
                dblMaxAbweichung = value;
                SetAbweichungColors();
            }
        }

        /// <summary>
        /// Cores of different layers belong together by their Bezeichnung. A layer counts for a
        /// core only where that core has a measured thickness, in ∑ Ist and in ∑ Soll alike.
        /// </summary>
        public List<SchichtModel> LstSchichten
        {
            set
            {
                var lstSchichten = value.OrderBy(x => x.Nummer).ToList();

                foreach (var sm in lstSchichten)
                    AddHeader(string.Format("{0} [cm] (Soll {1:F1})", sm.SchichtName, sm.Solldicke));
                AddHeader("∑ Soll [cm]");
                AddHeader("∑ Ist [cm]");
                AddHeader("Abweichung [cm]");

                var bezeichnungen = lstSchichten.SelectMany(x => x.LstBohrkerne).Select(x => x.Bezeichnung ?? "").Distinct().OrderBy(x => x, new NaturalStringComparer());
                foreach (var bezeichnung in bezeichnungen)
                {
                    tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 25));
                    tlpMain.RowCount++;
                    tlpMain.Controls.Add(Utils.GetLabel(bezeichnung, ContentAlignment.MiddleCenter), 0, tlpMain.RowCount - 1);

                    double sumSoll = 0, sumIst = 0;
                    for (int i = 0; i < lstSchichten.Count; i++)
                    {
                        var bk = lstSchichten[i].LstBohrkerne.FirstOrDefault(x => (x.Bezeichnung ?? "") == bezeichnung);
                        if (bk != null && bk.Schichtdicke.HasValue)
                        {
                            sumIst += bk.Schichtdicke.Value;
                            sumSoll += lstSchichten[i].Solldicke;
                            tlpMain.Controls.Add(Utils.GetLabel(bk.Schichtdicke.Value.ToString("F2"), ContentAlignment.MiddleRight), i + 1, tlpMain.RowCount - 1);
                        }
                        else
                        {
                            tlpMain.Controls.Add(Utils.GetLabel("-", ContentAlignment.MiddleCenter), i + 1, tlpMain.RowCount - 1);
                        }
                    }

                    var abweichung = Math.Round(sumIst - sumSoll, 2, MidpointRounding.AwayFromZero);
                    var lblAbweichung = Utils.GetLabel(abweichung.ToString("F2"), ContentAlignment.MiddleRight);
                    tlpMain.Controls.Add(Utils.GetLabel(sumSoll.ToString("F2"), ContentAlignment.MiddleRight), lstSchichten.Count + 1, tlpMain.RowCount - 1);
                    tlpMain.Controls.Add(Utils.GetLabel(sumIst.ToString("F2"), ContentAlignment.MiddleRight), lstSchichten.Count + 2, tlpMain.RowCount - 1);
                    tlpMain.Controls.Add(lblAbweichung, lstSchichten.Count + 3, tlpMain.RowCount - 1);
                    lstAbweichung.Add((lblAbweichung, abweichung));
                }

                SetAbweichungColors();
            }
        }

        private void AddHeader(string text)
        {
            tlpMain.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 90));
            tlpMain.ColumnCount++;
            var lbl = Utils.GetLabel(text, ContentAlignment.MiddleCenter);
            lbl.Font = Utils.FontBold825;
            lbl.TextWrap = true;
            tlpMain.Controls.Add(lbl, tlpMain.ColumnCount - 1, 0);
        }

        /// <summary>
        /// Only a shortfall counts: a core whose total thickness lies more than MaxAbweichung
        /// below the total Solldicke is marked.
        /// </summary>
        private void SetAbweichungColors()
        {
            foreach (var (lbl, abweichung) in lstAbweichung)
            {
                lbl.BackColor = abweichung < -dblMaxAbweichung ? Utils.ColorlKeineUebernahme : Utils.ColorOK;
            }
        }
    }
}
