using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using AsBer.Schichtdicke;
using AsBerData.Models;
using Telerik.WinControls.UI;

namespace AsBer.UserControls
{
    public partial class SDCustomQualiteatsabzugControl : UserControl
    {
        /// <summary>
        /// List of controls used for data entry
        /// </summary>
        private List<SDQualitaetsabzugInputData> lstData = new List<SDQualitaetsabzugInputData>();

        /// <summary>
        /// Current Schichtmodel
        /// </summary>
        public SchichtModel SM { get; private set; }

        public SDCustomQualiteatsabzugControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Populates the user control with the data from the current Schichtmodel
        /// </summary>
        /// <param name="sm"></param>
        internal void LoadData(SchichtModel sm)
        {
            SM = sm
                ;
            seAnzahlQualitaetsabzug.Value = sm.LstCustomQualitaetsabzug.Count;

            //Create new row in table
            tlpMain.RowCount++;
            tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));

            //delete newly created row
            tlpMain.DeleteRow(tlpMain.RowCount - 1);

            // Rows are added while layout is suspended, so the panel lays out once at
            // ResumeLayout.
            tlpMain.SuspendLayout();
            //construct new rows for each Qualitaetsabzug in the Schichtmodel
            foreach (var modSDCustomAbzug in sm.LstCustomQualitaetsabzug)
            {
                tlpMain.RowCount++;
                tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));

                //Add textbox for description of this data entry
                var tbBeschreibung = Helpers.Utils.GetTextbox(modSDCustomAbzug.Beschreibung, 180);
                tbBeschreibung.Dock = DockStyle.Fill;

                //Add SpinEditor for amount of this data entry
                var seBetrag = Helpers.Utils.GetSpinEditor(2, 1000000000, 0.0m, 90);

                seBetrag.Increment = 1;
                seBetrag.Value = (decimal)modSDCustomAbzug.Abzug;
                seBetrag.ValueChanged += SpinEditorBetrag_ValueChanged;

                // Column 0 takes the description and column 1 takes the amount, both in the newly
                // added last row.
                tlpMain.Controls.Add(tbBeschreibung, 0, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(seBetrag, 1, tlpMain.RowCount - 1);

                lstData.Add(new SDQualitaetsabzugInputData(modSDCustomAbzug.Nummer)
                {
                    SM = sm,
                    SpinEditorAbzug = seBetrag,
                    TextBoxBeschreibung = tbBeschreibung,
                    Abzug = modSDCustomAbzug.Abzug
                });
            }
            tlpMain.ResumeLayout(true);
            // Subscribed only after the count editor's Value is set above, so that assignment
            // doesn't fire the handler and add blank rows on top of the rows built from the model.
            seAnzahlQualitaetsabzug.ValueChanged += SeAnzahlQualitaetsabzug_ValueChanged;

            //after constructing all the data entries, calculated the Abzuege and set the label
            SetAbzug();
        }

        /// <summary>
        /// Is executed when one of the amount inputs has been changed.
        /// Calculates the total Abzuege and sets the Label
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void SpinEditorBetrag_ValueChanged(object sender, EventArgs e)
        {
            SetAbzug();
        }

        /// <summary>
        /// Calculates the total Abzuege and sets the total label
        /// </summary>
        private void SetAbzug()
        {
            // An empty list sums to 0, so the label still shows a currency value. Example: 12.5
            // and 7.25 show 19.75 in the current culture's currency format.
            double dblSummeAbzuege = lstData.Sum(x => x.Abzug);
            lblSummeAbzuege.Text = $"Summe Abzüge: {dblSummeAbzuege:C2}";
        }

        /// <summary>
        /// Is executed, when the amount of new inputs is changed
        /// Adds or removes new data entries and calculates the Abzuege again
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void SeAnzahlQualitaetsabzug_ValueChanged(object sender, EventArgs e)
        {
            tlpMain.SuspendLayout();
            if ((int)seAnzahlQualitaetsabzug.Value > lstData.Count)
            {
                //New csutom Qualitaetsabzug9e) added
                //missing controls are added

                //get next number for Qualitaetsabzug
                int nummer = 1;
                if (lstData.Count > 0)
                {
                    // Continues from the highest existing number, not the count, so numbers stay
                    // unique when there are gaps. Example: numbers 1, 2, 5 give 6 next.
                    nummer = lstData.Max(x => x.Nummer) + 1;
                }

                // Adds rows until the entry count matches the editor. Going from 0 to 3 adds three
                // entries numbered in sequence.
                while ((int)seAnzahlQualitaetsabzug.Value > lstData.Count)
                {
                    tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                    tlpMain.RowCount++;

                    //Add textbox for description of this data entry
                    var tbBeschreibung = Helpers.Utils.GetTextbox("", 180);
                    tbBeschreibung.Dock = DockStyle.Fill;

                    //Add SpinEditor for amount of this data entry
                    var seBetrag = Helpers.Utils.GetSpinEditor(2, 1000000000, 0.0m, 90);

                    seBetrag.Increment = 1;
                    seBetrag.Value = 0m;
                    // Each amount editor refreshes the total when its value changes.
                    seBetrag.ValueChanged += SpinEditorBetrag_ValueChanged;

                    tlpMain.Controls.Add(tbBeschreibung, 0, tlpMain.RowCount - 1);
                    tlpMain.Controls.Add(seBetrag, 1, tlpMain.RowCount - 1);

                    lstData.Add(new SDQualitaetsabzugInputData(nummer)
                    {
                        SM = SM,
                        SpinEditorAbzug = seBetrag,
                        TextBoxBeschreibung = tbBeschreibung,
                        Abzug = 0
                    });
                    nummer++;
                }
            }
            else if ((int)seAnzahlQualitaetsabzug.Value < lstData.Count)
            {
                ////Custom Qualitaetsabzug removed
                //surperfluous controls are removed
                while ((int)seAnzahlQualitaetsabzug.Value < lstData.Count)
                {
                    // Entries are always appended as the table's last row, so the last row and the
                    // last list entry belong together and are removed as a pair.
                    tlpMain.DeleteRow(tlpMain.RowCount - 1);
                    SDQualitaetsabzugInputData obj = lstData[lstData.Count - 1];
                    lstData.Remove(obj);
                    obj.Dispose();
                }
            }
            tlpMain.ResumeLayout(true);
            SetAbzug();
        }


        /// <summary>
        /// Saves the data entry from the controls to the Schichtmodel
        /// </summary>
        internal void SaveData()
        {
            // The model's previous list is discarded before each entry writes itself, so only the
            // entries now in lstData are saved.
            SM.LstCustomQualitaetsabzug = new List<QualitaetsabzugModel>();
            foreach (var item in lstData)
            {
                item.SaveData();
            }
        }

        internal bool ValidateInput()
        {
            bool ok = true;
            if (lstData != null && lstData.Count > 0)
            {
                // An entry is valid only with an amount above zero and a non-blank description. A
                // list with no entries passes.
                ok = lstData.All(x => x.Abzug > 0 && !string.IsNullOrWhiteSpace(x.TextBoxBeschreibung.Text));
            }
            return ok;
        }
    }
}
