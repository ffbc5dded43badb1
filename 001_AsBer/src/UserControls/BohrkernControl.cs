/*
 * Shows one table row per core sample and keeps the shown models and their row controls in step.
 * Setting LstBohrkerne rebuilds the rows, each row held as a BohrkernData in lstBKData. Setting
 * LstMGA then fills each row's drop-down, so it must come after LstBohrkerne, because
 * SetMGASelection only walks rows that already exist. A split raised by a row saves all rows,
 * updates the models, rebuilds the rows and refills the drop-downs. BezeichnungOK, ZuordnungOK and
 * FlaecheOK let callers check the entries before saving.
 */
using AsBer.Helpers;
using AsBer.UserControls.MGA;
using AsBer.ZuordnungTP;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using ZenmeVia;
using ZenmeVia.Helpers;

namespace AsBer.UserControls
{
    public partial class BohrkernControl : UserControl
    {
        private SchichtModel sm;
        /// <summary>
        /// Holds the same list object the caller passed in, so cores added by the split handler
        /// also appear in the caller's list.
        /// </summary>
        private List<BohrkernModel> lstBohrkerne;
        /// <summary>
        /// One entry per displayed row, in display order; SetupBKs clears and refills it.
        /// </summary>
        private List<ZuordnungTP.BohrkernData> lstBKData = new List<ZuordnungTP.BohrkernData>();

        /// <summary>
        /// Target total area; the header colour and FlaecheOK compare it with the rows' sum after
        /// rounding both.
        /// </summary>
        public float GesamtPrueflosflaeche { get; set; }

        public SchichtModel Schichtmodel
        {
            get
            {
                return sm;
            }

            set
            {
                sm = value;
            }
        }

        public List<MGATyppruefungModel> LstMGA
        {
            set
            {
                SetMGASelection(value);
            }
        }

        /// <summary>
        /// Gives each row its own copies of the items, so ticking an item in one row does not tick
        /// it in another. A copy is preselected when its TPMGAId pair equals a saved selection's
        /// LeistungserklaerungNummer and Nummer; a saved (2, 1) ticks the item with TPMGAId (2, 1).
        /// </summary>
        private void SetMGASelection(List<MGATyppruefungModel> lstMGAData)
        {
            foreach (ZuordnungTP.BohrkernData bkData in lstBKData)
            {
                List<MGATyppruefungModel> lstMGAActual = new List<MGATyppruefungModel>();
                foreach (MGATyppruefungModel mgaData in lstMGAData)
                {
                    MGATyppruefungModel newMGA = new MGATyppruefungModel(mgaData);
                    if (bkData.Bohrkernmodel.LstAuswahlMischgutanalysen != null)
                    {
                        foreach (LeistungserklaerungMGAModel le in bkData.Bohrkernmodel.LstAuswahlMischgutanalysen)
                        {
                            int tpNr = le.LeistungserklaerungNummer;
                            int mgaNr = le.Nummer;

                            if (newMGA.TPMGAId.Item1 == tpNr && newMGA.TPMGAId.Item2 == mgaNr)
                            {
                                newMGA.Selected = true;
                            }
                        }
                    }

                    lstMGAActual.Add(newMGA);
                }
                bkData.CheckedDropDownListMGA.DataSource = lstMGAActual;
            }
        }
        public List<BohrkernModel> LstBohrkerne
        {
            set
            {
                lstBohrkerne = value;
                SetupBKs();
            }
        }

        private void SetupBKs()
        {
            this.lstBKData.Clear();
            this.tlpData.SuspendLayout();

            this.tlpData.Controls.Clear();
            this.tlpData.RowStyles.Clear();
            this.tlpData.RowCount = 0;

            // Rows are sorted naturally by name, so "BK 2" comes before "BK 10" and row order can
            // differ from the order of lstBohrkerne.
            foreach (BohrkernModel bk in lstBohrkerne.OrderBy(x => x.Bezeichnung, new NaturalStringComparer()))
            {
                this.tlpData.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                this.tlpData.RowCount++;

                RadTextBoxControl txt = Utils.GetTextbox(bk.Bezeichnung, 75);
                this.tlpData.Controls.Add(txt, 0, this.tlpData.RowCount - 1);

                RadSpinEditorEnhanced spin = Utils.GetSpinEditor(2, 10000000, 0, 110);
                spin.Value = (decimal)bk.Prueflosflaeche;
                // Every change to a row's area recomputes the header sum.
                spin.ValueChanged += Se_ValueChanged;
                this.tlpData.Controls.Add(spin, 1, this.tlpData.RowCount - 1);

                var ddl = Utils.GetCheckedDDL(90);
                ddl.CheckedMember = "Selected";
                ddl.DisplayMember = "MGAName";
                ddl.ValueMember = "TPMGAId";
                ddl.TextBoxText = "MGU ausgewählt";
                ddl.FormatTextBoxWithColors = true;
                ddl.DropDownSizingMode = SizingMode.UpDownAndRightBottom;
                ddl.ShowCheckAllItems = true;
                this.tlpData.Controls.Add(ddl, 2, this.tlpData.RowCount - 1);

                RadButton btn = Utils.GetButton("Eingrenzung");
                btn.Anchor = AnchorStyles.None;
                this.tlpData.Controls.Add(btn, 3, this.tlpData.RowCount - 1);
                // The row wrapper gets all four controls; its EingrenzungChanged event triggers
                // the split handling below.
                ZuordnungTP.BohrkernData bkData = new ZuordnungTP.BohrkernData(sm, bk, txt, spin, ddl, btn); bkData.EingrenzungChanged += BkData_EingrenzungChanged;
                this.lstBKData.Add(bkData);

            }
            this.tlpData.ResumeLayout(true);

            // Refreshes the header once after the rebuild; the handler ignores its arguments, so
            // nulls are fine.
            Se_ValueChanged(null, null);
        }

        private void BkData_EingrenzungChanged(object sender, EingrenzungChangedEventArgs e)
        {
            // Lets every row save its state before SetupBKs discards and recreates the row
            // controls.
            this.SaveData();
            (string name, float flaeche) originalBK = e.LstNewBK.First();

            // The first tuple is the core being split, found by name; Single throws if no core or
            // more than one core has that name.
            BohrkernModel bmOriginal = this.lstBohrkerne.Single(x => x.Bezeichnung == originalBK.name);
            bmOriginal.Prueflosflaeche = originalBK.flaeche;

            int count = this.lstBohrkerne.Count;
            for (int i = 1; i < e.LstNewBK.Count; i++)
            {
                (string name, float flaeche) newBK = e.LstNewBK[i];
                // Numbers continue from the old count: with 3 cores and two new parts, the new
                // ones get 4 and 5.
                BohrkernModel bmNew = new BohrkernModel()
                {
                    Nummer = count + i,
                    Bezeichnung = newBK.name,
                    Prueflosflaeche = newBK.flaeche
                };

                if (bmOriginal.LstAuswahlMischgutanalysen != null)
                {
                    bmNew.LstAuswahlMischgutanalysen = new List<LeistungserklaerungMGAModel>();
                    foreach (LeistungserklaerungMGAModel mgame in bmOriginal.LstAuswahlMischgutanalysen)
                    {
                        // The new list holds the same selection objects as the original, so both
                        // cores start with the same analyses.
                        bmNew.LstAuswahlMischgutanalysen.Add(mgame);
                    }
                }

                this.lstBohrkerne.Add(bmNew);
            }
            
            this.SetupBKs();

            // MGA neu setzen
            List <MGATyppruefungModel> lstMGA = new List<MGATyppruefungModel>();
            // Rebuilds the drop-down items in Leistungserklaerung number order; Nummer 2 with
            // AnzahlMGA 3 yields "TP 2 PR 1" to "TP 2 PR 3".
            foreach (LeistungserklaerungModel le in sm.LstLeistungserklaerungen.OrderBy(x => x.Nummer))
            {
                for (int i = 1; i <= le.AnzahlMGA; i++)
                {
                    MGATyppruefungModel m = new MGATyppruefungModel()
                    {
                        TPMGAId = (le.Nummer, i),
                        MGAName = "TP " + le.Nummer + " PR " + i
                    };
                    lstMGA.Add(m);
                }
            }

            this.SetMGASelection(lstMGA);
        }

        private void Se_ValueChanged(object sender, EventArgs e)
        {
            float sum = lstBKData.Sum(x => (float)x.SpinEditorPrueflosflaeche.Value);


            // Red when the rounded sum differs from the rounded target, green when they match;
            // 100.4 against 100 rounds to 100 on both sides and shows green.
            if (Math.Round(sum) < Math.Round(this.GesamtPrueflosflaeche) || Math.Round(sum) > Math.Round(this.GesamtPrueflosflaeche))
            {
                this.lblGesamtflaeche.Text = $"<html>Prüflosfläche [m²]<br /><span style=\"color: red\">Summe: {sum:N2} m²</span></html>";
            }
            else
            {
                this.lblGesamtflaeche.Text = $"<html>Prüflosfläche [m²]<br /><span style=\"color: green\">Summe: {sum:N2} m²</span></html>";
            }
        }

        public BohrkernControl()
        {
            InitializeComponent();
        }

        private void btnPrueflosflaeche_Click(object sender, EventArgs e)
        {
            this.DivideArea();
        }

        internal void DivideArea()
        {
            // Splits the target evenly, e.g. 300 over 4 rows gives 75 each; each assignment fires
            // ValueChanged, so the header updates. With no rows the quotient is never used.
            float newFlaeche = this.GesamtPrueflosflaeche / lstBKData.Count;
            foreach (ZuordnungTP.BohrkernData bkData in lstBKData)
            {
                bkData.SpinEditorPrueflosflaeche.Value = (decimal)newFlaeche;
            }
        }

        internal void SaveData()
        {
            foreach (ZuordnungTP.BohrkernData bkData in lstBKData)
            {
                bkData.SaveData();
            }
        }

        internal bool BezeichnungOK()
        {
            // Names pass when none is blank and all texts differ exactly; "BK1" and "bk1" count as
            // different.
            bool keinerLeer = lstBKData.Where(x => string.IsNullOrWhiteSpace(x.TextBoxBohrkernBezeichnung.Text)).Count() == 0;
            bool alleVerschieden = lstBKData.Select(x => x.TextBoxBohrkernBezeichnung.Text).Distinct().Count() == this.lstBKData.Count;

            return keinerLeer && alleVerschieden;
        }

        internal bool ZuordnungOK()
        {
            // Every row needs at least one ticked analysis.
            return lstBKData.Where(x => x.CheckedDropDownListMGA.CheckedItems.Count == 0).Count() == 0;
        }

        internal bool FlaecheOK()
        {
            float sum = lstBKData.Sum(x => (float)x.SpinEditorPrueflosflaeche.Value);


            // Uses the same rounding as the header colour, so a green sum means this returns true.
            return Math.Round(sum) == Math.Round(this.GesamtPrueflosflaeche);
        }


        private void btnSelectAllMGA_Click(object sender, EventArgs e)
        {
            foreach (ZuordnungTP.BohrkernData bkData in lstBKData)
            {
                // Ticks every item in every row's drop-down.
                foreach (RadListDataItem obj in bkData.CheckedDropDownListMGA.Items)
                {
                    ((RadCheckedListDataItem)obj).Checked = true;
                }
            }
        }
    }
}
