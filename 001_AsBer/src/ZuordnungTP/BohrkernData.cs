/*
 * Binds one core-sample model to the controls that edit it: a text box for the name, a spin editor
 * for the test-lot area, a checked drop-down of mix analyses and a button. Clicking the button
 * opens BKEingrenzungForm with this instance, and that form reads the name and area controls
 * directly. On OK, the form's list of new cores is passed on through EingrenzungChanged. SaveData
 * copies the name and area back into the model. It also rebuilds the model's selected analyses
 * from the checked drop-down entries, looking each one up in the layer's declarations by its
 * two-part id.
 */
using AsBerData.Models;
using System;
using System.Linq;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.ZuordnungTP
{
    /// <summary>
    /// Bohrkerndaten
    /// </summary>
    internal class BohrkernData
    {
        #region private Felder
        /// <summary>
        /// Supplies the declarations that SaveData searches to resolve the checked analyses.
        /// </summary>
        private readonly SchichtModel sm;

        /// <summary>
        /// Eingrenzung
        /// </summary>
        private readonly RadButton btn;
        #endregion

        #region public Proberties
        /// <summary>
        /// Dateneinheit
        /// </summary>
        public BohrkernModel Bohrkernmodel { get; }

        /// <summary>
        /// Bezeichnung des Bohrkerns
        /// </summary>
        public RadTextBoxControl TextBoxBohrkernBezeichnung { get; }

        /// <summary>
        /// Prüflosfläche
        /// </summary>
        public RadSpinEditor SpinEditorPrueflosflaeche { get; }

        /// <summary>
        /// Auswahl an Mischgutanalysen
        /// </summary>
        public ObratorRadCheckedDropDownList CheckedDropDownListMGA { get; }
        #endregion

        #region Konstruktoren
        /// <summary>
        /// Konstruktor der Klasse
        /// </summary>
        public BohrkernData(
            SchichtModel sm,
            BohrkernModel bm,
            RadTextBoxControl tb,
            RadSpinEditor se,
            ObratorRadCheckedDropDownList ddl,
            RadButton btn)
        {
            this.sm = sm;
            this.Bohrkernmodel = bm;
            this.TextBoxBohrkernBezeichnung = tb;
            this.SpinEditorPrueflosflaeche = se;
            this.CheckedDropDownListMGA = ddl;
            this.btn = btn;

            // Each click of this button opens a new limiting dialog for this core.
            this.btn.Click += Btn_Click;
        }

        #endregion

        #region Events

        internal event EventHandler<EingrenzungChangedEventArgs> EingrenzungChanged;

        private void Btn_Click(object sender, EventArgs e)
        {
            using (var bkEinFrm = new BKEingrenzungForm(this))
            {
                // The event is raised only on OK, and LstNewBK is read before the using block
                // disposes the form.
                if (bkEinFrm.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                {
                    EingrenzungChanged?.Invoke(this, new EingrenzungChangedEventArgs(bkEinFrm.LstNewBK));
                }
            }
        }

        #endregion

        #region internal Methoden

        /// <summary>
        /// Daten in Datensatz übernehmen
        /// </summary>
        internal void SaveData()
        {
            this.Bohrkernmodel.Bezeichnung = this.TextBoxBohrkernBezeichnung.Text;
            this.Bohrkernmodel.Prueflosflaeche = (float)this.SpinEditorPrueflosflaeche.Value;

            // Setzen der Leistungserklärung und MGA
            if (this.Bohrkernmodel.LstAuswahlMischgutanalysen == null)
            {
                this.Bohrkernmodel.LstAuswahlMischgutanalysen = new System.Collections.Generic.List<LeistungserklaerungMGAModel>();
            }
            // The list is created if missing and then emptied, so each save rebuilds the selection
            // from scratch instead of appending to it.
            this.Bohrkernmodel.LstAuswahlMischgutanalysen.Clear();

            // Aufsammeln der Daten
            foreach (var data in (System.Collections.Generic.List<UserControls.MGA.MGATyppruefungModel>)this.CheckedDropDownListMGA.DataSource)
            {
                // Only checked entries count: TPMGAId.Item1 picks the declaration by Nummer, and
                // Item2 picks the analysis within it.
                if (data.Selected)
                {
                    // SingleOrDefault throws if two declarations share a number, while a missing
                    // declaration or analysis just skips the entry.
                    LeistungserklaerungModel le = this.sm.LstLeistungserklaerungen.SingleOrDefault(x => x.Nummer == data.TPMGAId.Item1);
                    if (le is object)
                    {
                        LeistungserklaerungMGAModel mga = le.LstMischgutanalysen.SingleOrDefault(x => x.Nummer == data.TPMGAId.Item2);
                        if (mga is object)
                        {
                            this.Bohrkernmodel.LstAuswahlMischgutanalysen.Add(mga);
                        }
                    }
                }
            }
        }
        #endregion
    }
}
