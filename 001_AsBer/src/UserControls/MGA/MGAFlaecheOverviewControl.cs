/*
 * Shows one table row per mixed-material analysis of the assigned declaration model, below the two
 * header rows built in the designer. Each row has a number label, a text box and an area spin
 * editor. Setting TypPruefung rebuilds every row from the model's list. Setting AnzahlMGA then
 * adds or removes rows at the end, changing the model's list in the same way. lstMGAData and the
 * model's list therefore stay in step. Each spin editor change sums all areas and shows the sum in
 * red or green, depending on whether it matches GesamtPrueflosflaeche. TypPruefung must be set
 * before AnzahlMGA, because AnzahlMGA reads and changes the model's list.
 */
using AsBer.Helpers;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace AsBer.UserControls.MGA
{
    public partial class MGAFlaecheOverviewControl : UserControl
    {
        LeistungserklaerungModel typPruefung;
        /// <summary>
        /// One entry per data row, in display order: entry i sits in table row i + 2.
        /// </summary>
        List<MGAFlaecheData> lstMGAData = new List<MGAFlaecheData>();
        public LeistungserklaerungModel TypPruefung
        {
            get { return typPruefung; }
            set
            {
                typPruefung = value;

                // Cleared together with the table rows, so both start empty before the rebuild.
                lstMGAData.Clear();

                tlp.SuspendLayout();
                //Alle Zeilen entfernen (statisticher Header wird übersprungen)
                for (int i = tlp.RowCount - 1; i > 1; i--)
                {
                    // A data row always has exactly three cells (columns 0 to 2). Rows are removed
                    // from the bottom up and the loop stops at index 2, so header rows 0 and 1
                    // survive.
                    for (int j = 0; j < 3; j++)
                    {
                        tlp.Controls.Remove(tlp.GetControlFromPosition(j, i));
                    }

                    // Row style indexes match row indexes, because the designer adds two styles
                    // and AddMGARow adds one style per row.
                    tlp.RowStyles.RemoveAt(i);
                    tlp.RowCount--;
                }

                // A model without a list gets a new list holding one analysis numbered 1. This
                // changes the model itself and ensures at least one row is shown.
                if (typPruefung.LstMischgutanalysen == null)
                {
                    typPruefung.LstMischgutanalysen = new List<LeistungserklaerungMGAModel>();

                    var mga = new AsBerData.Models.LeistungserklaerungMGAModel() { Nummer = 1, LeistungserklaerungNummer = typPruefung.Nummer };
                    typPruefung.LstMischgutanalysen.Add(mga);
                    AddMGARow(mga);
                }
                else
                {
                    // Rows follow Nummer order; the model's list itself is not reordered.
                    foreach (var mga in typPruefung.LstMischgutanalysen.OrderBy(x => x.Nummer))
                    {
                        AddMGARow(mga);
                    }
                }

                tlp.ResumeLayout();
                // The handler ignores its arguments, so calling it with nulls just refreshes the
                // sum label after the rebuild.
                Se_ValueChanged(null, null);
            }
        }

        /// <summary>
        /// Prüflosfläche der gesamten Leistungserklärung
        /// </summary>
        public float GesamtPrueflosflaeche { get; set; }

        /// <summary>
        /// Anzahl der Mischgutanalysen. Es werden entsprechend Controls hinzugefügt, oder entfernt, wenn das nicht passen sollte.
        /// </summary>
        int anzahlMGA;
        public int AnzahlMGA
        {
            get { return anzahlMGA; }
            set
            {
                anzahlMGA = value;
                tlp.SuspendLayout();

                //Möge der Spass beginnen
                while (anzahlMGA < lstMGAData.Count)
                {
                    //Letzfall entfernen
                    for (int i = 0; i < 3; i++)
                    {
                        tlp.Controls.Remove(tlp.GetControlFromPosition(i, tlp.RowCount - 1));
                    }
                    //Style der letzten Zeile entfernen
                    tlp.RowStyles.RemoveAt(tlp.RowCount - 1);
                    //Und zur Sicherheit die Konstrollvariable aktualisieren
                    tlp.RowCount--;

                    lstMGAData.RemoveAt(lstMGAData.Count - 1);
                    typPruefung.LstMischgutanalysen.Remove(typPruefung.LstMischgutanalysen.Last());
                }

                while (anzahlMGA > lstMGAData.Count)
                {
                    // A new analysis is numbered one past the model's current count, so with 2
                    // entries the next gets Nummer 3.
                    int nummerMGA = typPruefung.LstMischgutanalysen.Count + 1;
                    var mga = new AsBerData.Models.LeistungserklaerungMGAModel() { Nummer = nummerMGA, LeistungserklaerungNummer = typPruefung.Nummer };
                    typPruefung.LstMischgutanalysen.Add(mga);
                    AddMGARow(mga);
                }
                tlp.ResumeLayout();
            }
        }
        public MGAFlaecheOverviewControl()
        {
            InitializeComponent();
        }
        /// <summary>
        /// Appends one 30-pixel row: label in column 0, description text box in column 1, area spin
        /// editor in column 2.
        /// </summary>
        void AddMGARow(LeistungserklaerungMGAModel mga)
        {
            //Style für leeren Platz hinzufügen
            tlp.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
            tlp.RowCount++;
            int nummerMGA = mga.Nummer;

            var lbl = Utils.GetLabel(nummerMGA.ToString(), System.Drawing.ContentAlignment.MiddleCenter);
            tlp.Controls.Add(lbl, 0, tlp.RowCount - 1);
            var txt = Utils.GetTextbox(txt: mga.Bezeichnung, width: 150);
            tlp.Controls.Add(txt, 1, tlp.RowCount - 1);

            var se = Utils.GetSpinEditor(2, 10000000, 0, 110);
            // The value is set before ValueChanged is subscribed, so loading a row does not
            // trigger a sum update.
            se.Value = (decimal)mga.Prueflosflaeche;
            se.ValueChanged += Se_ValueChanged;
            tlp.Controls.Add(se, 2, tlp.RowCount - 1);

            lstMGAData.Add(new MGAFlaecheData(mga, lbl, txt, se));
        }
        private void Se_ValueChanged(object sender, EventArgs e)
        {
            var sum = lstMGAData.Sum(x => (float)x.SpinEditorPrueflosflaeche.Value);
            // The comparison is on whole numbers: with a total of 1000, a sum of 999.99 counts as
            // matching.
            if (Math.Round(sum) != Math.Round(GesamtPrueflosflaeche))
            {
                lblGesamtflaeche.Text = $"<html>Prüflosfläche [m²]<br /><span style=\"color: red\">Summe: {sum:N2} m²</span></html>";
            }
            else
            {
                lblGesamtflaeche.Text = $"<html>Prüflosfläche [m²]<br /><span style=\"color: green\">Summe: {sum:N2} m²</span></html>";
            }
        }

        private void btnPrueflosflaeche_Click(object sender, EventArgs e)
        {
            DivideArea();
        }
        /// <summary>
        /// Summe der Prüflosflächen auf alle Mischgutanalyn gleich verteilen.
        /// </summary>
        internal void DivideArea()
        {
            // Gives every row the same share: 1000 over 3 rows gives 333.333 each. Each assignment
            // fires ValueChanged, so the label is refreshed once per row.
            float divide = GesamtPrueflosflaeche / lstMGAData.Count;
            foreach (var data in lstMGAData)
            {
                data.SpinEditorPrueflosflaeche.Value = (decimal)divide;
            }
        }
        /// <summary>
        /// Only delegates to each row; the area sum is not checked here, FlaecheOK is the separate
        /// test.
        /// </summary>
        internal void SaveData()
        {
            foreach (var data in lstMGAData)
            {
                data.SaveData();
            }
        }

        /// <summary>
        /// Prüflosflächen kontrollieren, gerundete Summe der Mischgutanalysen muss der Leistungserklärung entsprechen
        /// </summary>
        /// <returns></returns>
        internal bool FlaecheOK()
        {
            // Uses the same rounded comparison as Se_ValueChanged, so a green label means this
            // returns true.
            var sum = lstMGAData.Sum(x => (float)x.SpinEditorPrueflosflaeche.Value);
            if (Math.Round(sum) != Math.Round(GesamtPrueflosflaeche))
            {
                return false;
            }
            return true;
        }
    }
}
