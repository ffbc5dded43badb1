using AsBer.MGA;
using System.Drawing;
using System.Windows.Forms;
using Telerik.WinControls.UI;

namespace AsBer.Helpers
{
    /// <summary>
    /// Explains one deduction: the values it is computed from and the formula, here the quadratic
    /// one round(Δ², 3) × A × EP × F with an optional minimum deduction.
    /// </summary>
    public partial class AbzugInfoForm : RadForm
    {
        public AbzugInfoForm(LEAbzugInfoData info)
        {
            InitializeComponent();

            Text = Utils.SoftwareNameShort;
            lblHeader.Text = "Qualitätsabzug " + GetBezeichnung(info.Typ);
            SetRows(info);
            AddRow("Qualitätsabzug", info.Abzug.ToString("C2")).Font = Utils.FontBold825;
            ClientSize = new Size(ClientSize.Width, tlpMain.PreferredSize.Height + pnlButton.Height);
        }

        /// <summary>
        /// Adds the input rows and the formula; for evenness the width stands in for the area and
        /// the deviation is not rounded.
        /// </summary>
        protected virtual void SetRows(LEAbzugInfoData info)
        {
            bool ebenheit = info.Typ == AsphaltEigenschaftTyp.Ebenheit;
            AddRow(ebenheit ? "Breite B" : "Prüflosfläche A", info.Prueflosflaeche.ToString("N2") + (ebenheit ? " m" : " m²"));
            AddRow("Einheitspreis EP", info.Einheitspreis.ToString("C2"));
            AddRow("Abweichung Δ", info.Diff_P.ToString("0.###"));
            AddRow("Abzugsfaktor F", info.Abzugsfaktor.ToString("0.#####"));
            string formel = ebenheit ? "Δ² × B × EP × F" : "round(Δ², 3) × A × EP × F";
            if (info.MindestAbzug.HasValue)
            {
                AddRow("Mindestabzug M", info.MindestAbzug.Value.ToString("0.##' %'"));
                formel = "max(" + formel + "; A × EP × M / 100)";
            }
            AddRow("Berechnung", "Abzug = " + formel);
        }

        /// <summary>
        /// Appends a row of a bold name and its value and returns the value label.
        /// </summary>
        protected RadLabel AddRow(string text, string value)
        {
            tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 25));
            tlpMain.RowCount++;
            var lbl = Utils.GetLabel(text, ContentAlignment.MiddleLeft);
            lbl.Font = Utils.FontBold825;
            tlpMain.Controls.Add(lbl, 0, tlpMain.RowCount - 1);
            lbl = Utils.GetLabel(value, ContentAlignment.MiddleRight);
            tlpMain.Controls.Add(lbl, 1, tlpMain.RowCount - 1);
            return lbl;
        }

        private void BtnOK_Click(object sender, System.EventArgs e)
        {
            Close();
        }

        private static string GetBezeichnung(AsphaltEigenschaftTyp typ)
        {
            return typ switch
            {
                AsphaltEigenschaftTyp.Siebdurchgang0063 => "Siebdurchgang < 0,063 mm",
                AsphaltEigenschaftTyp.Siebdurchgang2 => "Siebdurchgang < 2 mm",
                AsphaltEigenschaftTyp.SiebdurchgangGrobsieb => "Siebdurchgang charakteristisches Grobsieb",
                AsphaltEigenschaftTyp.Kalkhydrat => "Calciumhydroxidgehalt",
                _ => typ.ToString()
            };
        }
    }
}
