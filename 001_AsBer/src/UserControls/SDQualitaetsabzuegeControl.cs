/*
 * Builds a per-drill-core deduction table under the fixed header rows and keeps it in sync with
 * the control's settings. LoadData adds one SDAbzugData and three labels per core. The MaxAbzug
 * and Einheitspreis setters push new values into every loaded entry. SetAbzugSums recomputes each
 * entry and writes the total to SumAbzug. Values set before LoadData are copied into new entries;
 * values set after it reach the labels only through SetAbzugSums.
 */
#region

using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using AsBer.Helpers;
using Telerik.WinControls.UI;
using ZenmeVia.Helpers;

#endregion

namespace AsBer.UserControls
{
    public partial class SDQualitaetsabzuegeControl : UserControl
    {
        public double MaxAbzug
        {
            get => dblMaxAbzug;
            set
            {
                dblMaxAbzug = value;
                lblMaxAbzug.Text = string.Format("Maximaler Qualitätsabzug = {0:F1} %", dblMaxAbzug);
                // This setter does not call SetAbzug on the entries, so call SetAbzugSums
                // afterwards to refresh their labels.
                foreach (var sd in lstData)
                {
                    sd.MaxAbzug = dblMaxAbzug;
                }
            }
        }

        public double SumAbzug
        {
            get => dblSumAbzug;
            set
            {
                dblSumAbzug = value;
                // C2 formats with the current culture's currency symbol, inside RadLabel HTML
                // markup.
                lblSumAbzug.Text = string.Format("<html>Summe verrechenbare Abzüge: <b>{0:C2}</b></html>", dblSumAbzug);
            }
        }

        public double Einheitspreis
        {
            get => dblEinheitspreis;
            set
            {
                dblEinheitspreis = value;
                foreach (var sd in lstData)
                {
                    sd.Einheitspreis = dblEinheitspreis;
                }
            }
        }

        private List<AsBer.Schichtdicke.SDAbzugData> lstData = new List<AsBer.Schichtdicke.SDAbzugData>();

        public SDQualitaetsabzuegeControl()
        {
            InitializeComponent();
        }

        internal void LoadData(AsBerData.Models.SchichtModel sm)
        {
            // Rows follow NaturalStringComparer order on Bezeichnung. Each call appends rows and
            // entries, so a second call duplicates them.
            foreach (AsBerData.Models.BohrkernModel bk in sm.LstBohrkerne
                                                            .OrderBy(x => x.Bezeichnung,
                                                                     new NaturalStringComparer()))
            {
                tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30f));
                // After the increment, RowCount - 1 is the new row. The designer starts at six
                // rows, so the first core lands in row 6.
                tlpMain.RowCount++;

                RadLabel lblAbzugSum          = Utils.GetLabel("",    ContentAlignment.MiddleRight);
                RadLabel lblAbzugMax          = Utils.GetLabel("",    ContentAlignment.MiddleRight);
                RadLabel lblAbzugVerrechenbar = Utils.GetLabel("",    ContentAlignment.MiddleRight);
                var sd = new AsBer.Schichtdicke.SDAbzugData
                         {
                             Einheitspreis      = Einheitspreis,
                             BK                 = bk,
                             LblAbzugMax        = lblAbzugMax,
                             LblAbzugSum        = lblAbzugSum,
                             LblAbzugVerrechenbar = lblAbzugVerrechenbar,
                             MaxAbzug = dblMaxAbzug
                         };
                sd.SetAbzug();
                lstData.Add(sd);

                tlpMain.Controls.Add(lblAbzugSum,          0, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblAbzugMax,          1, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(lblAbzugVerrechenbar, 2, tlpMain.RowCount - 1);
            }
        }

        internal void SetAbzugSums()
        {
            foreach (var sd in lstData)
            {
                sd.SetAbzug();
            }

            var dblTtl = 0d;
            foreach (var x in lstData)
            {
                // Cores flagged KeineUebernahme are still recomputed but left out of the total. An
                // empty list gives 0.
                if (!x.BK.KeineUebernahme)
                    dblTtl += x.Abzug;
            }

            SumAbzug = dblTtl;
        }
    }
}
