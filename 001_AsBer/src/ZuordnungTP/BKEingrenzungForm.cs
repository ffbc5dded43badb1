using System;
using AsBer.Helpers;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.ZuordnungTP
{
    /// <summary>
    /// Form zur Eingrenzung des Bohrkerns
    /// </summary>
    public partial class BKEingrenzungForm : AddEditBaseForm
    {
        #region private Felder
        private readonly BohrkernData bohrkernData;

        #endregion

        #region public Proberties
        /// <summary>
        /// Liste der BK, die bei der Eingrenzung entstehen
        /// </summary>
        public System.Collections.Generic.List<(string name, float fläche)> LstNewBK { get; private set; }
        #endregion

        #region Konstruktoren
        /// <summary>
        /// Konstruktor der Klasse BKEingrenzungForm
        /// </summary>
        internal BKEingrenzungForm(BohrkernData bohrkernData)
        {
            InitializeComponent();

            this.Text = Utils.SoftwareNameShort;

            this.bohrkernData = bohrkernData;
            this.lblHeader.Text = "Eingrenzung für BK " + this.bohrkernData.TextBoxBohrkernBezeichnung.Text + ", ursprüngliche Prüflosfläche: " + this.bohrkernData.SpinEditorPrueflosflaeche.Value.ToString("0.##") + " m²";

            // Bohrkerndaten laden in Grid des neuen Bohrkerns
            this.gvBK.Rows.Add(new object[] { this.bohrkernData.TextBoxBohrkernBezeichnung.Text ?? "", this.bohrkernData.SpinEditorPrueflosflaeche.Value });
            // The names are derived from the original core and may not be edited in the grid.
            this.gvBK.Columns[0].ReadOnly = true;
            this.gvBK.MasterTemplate.BestFitColumns();
        }
        #endregion

        #region Events
        private void BtnAddBK_Click(object sender, System.EventArgs e)
        {
            // Bei Neuberechnung Liste löschen
            this.gvBK.Rows.Clear();

            // Vorbereitung: Ersten BK für Eingrenzung aufbereiten
            this.gvBK.Rows.Add(new object[] { bohrkernData.TextBoxBohrkernBezeichnung.Text ?? "", 0 });

            // Alle weiteren Bohrkerndaten laden im Grid
            for (int i = 0; i < this.seAnzahl.Value; i++)
            {
                // The extra cores get the original name plus a letter by index, so seAnzahl may
                // not exceed the length of Utils.StrArrAlphabet.
                this.gvBK.Rows.Add(new object[] { this.bohrkernData.TextBoxBohrkernBezeichnung.Text + Utils.StrArrAlphabet[i], 0 });
            }
            // Every rebuild of the rows splits the area again, so no row is left at 0 before
            // validation.
            btnPrueflosflaeche_Click(null, null);
            this.gvBK.MasterTemplate.BestFitColumns();
        }
        #endregion        

        #region private Methoden
        /// <summary>
        /// Validierung der Eingaben
        /// </summary>
        protected override bool ValidateInput()
        {
            bool test = true;

            // Prüfung auf mindestens einen BK bei Eingrenzung
            if (this.gvBK.Rows.Count == 1)
            {
                Utils.ShowErrorMessage("Es muss mindestens ein zusätzlicher Bohrkern angelegt werden!");
                test = false;
            }

            // wenn noch okay, dann kommen weitere Prüfungen.
            if (test)
            {
                // prüfen, wie wert für neuen BK eingetragen wird: >= 20% der Prüflosfläche
                // Wert in Klammern ist der Mindestwert laut RVS für die Eingrenzung
                float aktWertGesamt = 0;
                bool gewarnt = false;
                foreach (GridViewRowInfo dr in this.gvBK.Rows)
                {
                    // The cast assumes the area cell holds a boxed float, as the float column type
                    // and the split both set it.
                    float aktWert = (float)dr.Cells[1].Value;
                    aktWertGesamt += aktWert;

                    // Each row must hold at least 20 % of the original area; e.g. 50 m² gives a
                    // minimum of 10 m². On the first short row the user decides whether to go on,
                    // and the loop keeps summing the remaining rows.
                    if (!gewarnt && aktWert < (float)this.bohrkernData.SpinEditorPrueflosflaeche.Value * 0.2f)
                    {
                        test = Utils.ShowWarningMessage("Laut RVS muss die Fläche der neuen Bohrkerne für die Eingrenzung mind. 20 % (das sind " + (this.bohrkernData.SpinEditorPrueflosflaeche.Value * 0.2m).ToString("0.##") + " m²) der ursprünglichen Prüflosfläche betragen! Bei Bohrkern " + dr.Cells[0].Value + " ist die Fläche kleiner als 20 % ursprünglichen Prüflosfläche! Wollen Sie trotzdem fortfahren?");
                        gewarnt = true;
                    }
                }

                // Summe der Flächen darf gleich oder kleiner sein als die ursprüngliche Prüflosfläche
                if (test && (Math.Round(aktWertGesamt) > Math.Round((float)this.bohrkernData.SpinEditorPrueflosflaeche.Value)))
                {
                    Utils.ShowErrorMessage("Die Summe der Flächen darf nicht größer als die ursprüngliche " + "Prüflosfläche sein!");
                    test = false;
                }
            }

            return test;
        }

        /// <summary>
        /// Speichern der Daten
        /// </summary>
        protected override void SaveData()
        {
            // The list is built anew on each save and only read by the caller after the dialog
            // returns OK.
            this.LstNewBK = new System.Collections.Generic.List<(string name, float fläche)>();
            foreach (GridViewRowInfo dr in this.gvBK.Rows)
            {
                this.LstNewBK.Add(((string)dr.Cells[0].Value, (float)dr.Cells[1].Value));
            }
        }

        /// <summary>
        /// Aufteilen der Prüflosfläche auf die Bohrkerne
        /// </summary>
        private void btnPrueflosflaeche_Click(object sender, System.EventArgs e)
        {
            // The area is split over all rows, the original core included, rounded to two
            // decimals; e.g. 100 m² over 3 rows gives 33.33 each, a total of 99.99.
            float flaeche = (float)System.Math.Round(bohrkernData.SpinEditorPrueflosflaeche.Value / gvBK.RowCount, 2, System.MidpointRounding.AwayFromZero);
            foreach (Telerik.WinControls.UI.GridViewRowInfo dr in this.gvBK.Rows)
            {
                dr.Cells[1].Value = flaeche;
            }
        }
        #endregion
    }
}
