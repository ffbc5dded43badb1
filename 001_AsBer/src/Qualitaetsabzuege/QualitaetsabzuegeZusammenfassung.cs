/*
 * Summarises the quality deductions for one layer. On load it reads the deduction caps from the
 * database, sums the capped drill-core and mix-analysis deductions, and fills the child controls
 * with totals and layer data. The cap control's AbzugChanged event recomputes the maximum overall
 * deduction. Saving writes only that control's values back to the project. The form size is
 * restored on load and stored when the form closes.
 */
using AsBer.Helpers;
using AsBer.UserControls;
using AsBerData;
using AsBerData.GeneratedModels;
using AsBerData.Models;
using Microsoft.EntityFrameworkCore;
using System;
using System.Linq;
using System.Windows.Forms;
using ZenmeVia.Helpers;

namespace AsBer.Qualitaetsabzuege
{
    public partial class QualitaetsabzuegeZusammenfassung : AddEditBaseForm
    {
        readonly SchichtModel sm;
        readonly BauprojektModel bm;
        readonly AsBerDB asberDB;


        public QualitaetsabzuegeZusammenfassung(SchichtModel _sm, BauprojektModel _bauProjekt, AsBerDB _db)
        {
            // Must run before lblSchicht is assigned, because the designer creates the label.
            InitializeComponent();
            sm = _sm;
            bm = _bauProjekt;
            asberDB = _db;

            Text = $"{Utils.SoftwareName} - Qualitätsabzüge für Schicht " + sm.SchichtName;
            lblSchicht.Text = Utils.GetSchichtBezeichnungWithEinheitspreis(sm);
        }

        private void QualitaetsabzuegeZusammenfassung_Load(object sender, EventArgs e)
        {
            ObratorRadHelpers.LoadFormSize(Properties.Settings.Default.QualitaetsabzuegeZusammenfassungFormSettings, this, null);

            // If nothing is tracked yet, the whole cap table is loaded. Each Single below throws
            // if its Typ row is missing or appears twice.
            if (asberDB.DeckelungQualitaetsabzug.Count() == 0)
            {
                asberDB.DeckelungQualitaetsabzug.Load();
            }

            // Caps are stored as fractions and scaled to percent here, e.g. 0.05 becomes 5.
            var deckelungGesamt = asberDB.DeckelungQualitaetsabzug.Single(x => x.Typ == "Gesamt").MaximumAbzug * 100;
            var deckelungSchicht = asberDB.DeckelungQualitaetsabzug.Single(x => x.Typ == "Schicht").MaximumAbzug * 100;
            var deckelungMischgut = asberDB.DeckelungQualitaetsabzug.Single(x => x.Typ == "Mischgut").MaximumAbzug * 100;

            anforderungControl.SetRVSData(deckelungGesamt);
            anforderungControl.LoadData(bm, false);
            anforderungControl.AbzugChanged += AnforderungControl_AbzugChanged;

            // Asphaltabzug berechnen und befüllen

            double abzugAsphalt = 0;
            foreach (var boh in sm.LstBohrkerne.Where(x => !x.KeineUebernahme))
            {
                double abzugTemp = boh.AbzugSumWithoutKeineUebernahme;
                // A layer-level MaxMischgutAbzug, in percent, overrides the table cap. Example:
                // area 100, price 10, cap 5 gives 100 * 10 * 5 / 100 = 50.00 before the sign
                // factor is applied.
                double maxAbzug = Math.Round(boh.Prueflosflaeche * (double)sm.Einheitspreis * (sm.MaxMischgutAbzug ?? deckelungSchicht) / 100, 2, MidpointRounding.AwayFromZero);
                maxAbzug *= Utils.DblAbzugsNegativeFactor;

                // Math.Max keeps the greater of the core's own sum and the sign-adjusted cap.
                abzugAsphalt += Math.Max(abzugTemp, maxAbzug);
            }

            qaGesamtControl.AbzugAsphalt = abzugAsphalt;

            double abzugMischgut = 0;
            foreach (var le in sm.LstLeistungserklaerungen)
            {
                // The percent cap is turned back into a fraction, and a per-declaration override
                // is converted the same way.
                double prozent = deckelungMischgut / 100;

                //Wenns von 1 LE ein individuellen Deckelung gibt...
                if (le.MaxMischgutAbzug != null)
                {
                    prozent = le.MaxMischgutAbzug.Value / 100;
                }

                // The cap uses the summed test area of all analyses in the declaration, so each
                // analysis in it is compared against the same cap. An empty list adds nothing.
                double mgSumPruefflache = le.LstMischgutanalysen.Sum(x => x.Prueflosflaeche);


                foreach (var mg in le.LstMischgutanalysen)
                {
                    double abzugTemp = mg.AbzugSumWithoutKeineUebernahme;
                    double maxAbzug = Math.Round(mgSumPruefflache * (double)sm.Einheitspreis * prozent, 2, MidpointRounding.AwayFromZero);
                    maxAbzug *= Utils.DblAbzugsNegativeFactor;

                    abzugMischgut += Math.Max(abzugTemp, maxAbzug);
                }
            }

            qaGesamtControl.AbzugMischgut = abzugMischgut;

            // Called directly so AbzugMax is filled once on load, since the handler otherwise runs
            // only when the cap changes.
            AnforderungControl_AbzugChanged(null, null);

            double abzugEbenheit = 0;
            if (sm.LstEbenheit != null)
            {
                foreach (EbenheitModel ebenheit in sm.LstEbenheit)
                {
                    if (!ebenheit.KeineUebernahme)
                    {
                        // Value throws if an entry that is not excluded has no deduction.
                        abzugEbenheit += ebenheit.AbzugEbenheit.Value;
                    }
                }
            }

            qaEbenheitControl.AbzugAnrechenbar = abzugEbenheit;

            // Mischgut MehrVerbrauch
            double mischgutMehrverbrauchMax = asberDB.Mischgutmehrverbrauch.Single(x => x.FidSchichtMischguttyp == sm.MischgutTypID).MaximumMehrverbrauch;
            // A layer-specific additional-consumption value, in percent, replaces the table
            // maximum after conversion to a fraction.
            if (sm.MischgutMehrverbrauch != null)
            {
                mischgutMehrverbrauchMax = sm.MischgutMehrverbrauch.Value / 100;
            }

            qaMischgutverbrauchControl.LoadData(sm, mischgutMehrverbrauchMax);

            qaLEControl.LoadData(sm, deckelungMischgut);

            qaSchichtDatenControl.LoadData(sm, deckelungSchicht);

            if (sm.LstCustomQualitaetsabzug != null && sm.LstCustomQualitaetsabzug.Count > 0)
            {
                qaCustomAbzuegeControl.LoadData(sm);
            }
            else
            {
                // The custom-deduction section is hidden when the layer has none.
                qaCustomAbzuegeControl.Visible = false;
            }
        }

        private void AnforderungControl_AbzugChanged(object sender, EventArgs e)
        {
            // Example: area 1000, price 12, cap 3 % gives 360 before the sign factor is applied.
            double abzug = sm.Flaeche * (double)sm.Einheitspreis * anforderungControl.Abzug / 100;
            abzug *= Utils.DblAbzugsNegativeFactor;
            qaGesamtControl.AbzugMax = abzug;
        }

        protected override bool ValidateInput()
        {
            // No input is checked here.
            return true;
        }

        protected override void SaveData()
        {
            // Only the cap settings are persisted. The computed totals are display-only.
            anforderungControl.SaveData(bm, false);
        }

        private void QualitaetsabzuegeZusammenfassung_FormClosing(object sender, FormClosingEventArgs e)
        {
            Properties.Settings.Default.QualitaetsabzuegeZusammenfassungFormSettings =
                ObratorRadHelpers.SaveFormSize(this);
        }
    }
}
