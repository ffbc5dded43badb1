/*
 * Dialog that shows a project's road type and lets anforderungControl edit the maximum
 * total-thickness deviation. It forwards that value to sdZusammenfassungControl, which is also
 * handed the layer list. Load fetches the reference row, wires the change event and pushes the
 * first value; SaveData writes the control's data back into bm.
 */
using AsBer.Helpers;
using AsBerData.GeneratedModels;
using AsBerData.Models;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.Linq;
using ZenmeVia.Helpers;

namespace AsBer.Schichtdicke
{
    public partial class SchichtdickeZusammenfassung : AddEditBaseForm
    {
        private readonly List<SchichtModel> schichtModels;

        private readonly BauprojektModel bm;

        private readonly AsBerDB asberDB;

        public SchichtdickeZusammenfassung(List<SchichtModel> _schichtModels, BauprojektModel _bm, AsBerDB _db)
        {
            InitializeComponent();

            schichtModels = _schichtModels;

            bm = _bm;
            asberDB = _db;

            Text = Utils.SoftwareName + " - Zusammenstellung der Schichtdicken";

            this.Icon = Utils.SoftwareIcon;

            anforderungControl.AbzugHeader = "Max. Abweichung [cm]";
            anforderungControl.DecimalPlaces = 1;
            anforderungControl.Increment = 0.1M;

            // Single throws unless exactly one road type matches bm.StrassentypID.
            lblStraßentyp.Text = _db.Strassentyp.Single(x => x.IdStrassentyp == bm.StrassentypID).Bezeichnung;
        }

        private void SchichtdickeZusammenfassung_Load(object sender, EventArgs e)
        {
            ObratorRadHelpers.LoadFormSize(Properties.Settings.Default.SchichtdickeZusammenfassungFormSettings, this);

            if (asberDB.DeckelungQualitaetsabzug.Count() == 0)
            {
                asberDB.DeckelungQualitaetsabzug.Load();
            }

            // Exactly one row with Typ "Gesamtschichtdicke" must exist, or Single throws.
            var abzug = asberDB.DeckelungQualitaetsabzug.Single(x => x.Typ == "Gesamtschichtdicke");

            anforderungControl.SetRVSData(abzug.MaximumAbzug);
            anforderungControl.LoadData(bm, true);
            anforderungControl.AbzugChanged += AnforderungControl_AbzugChanged;

            sdZusammenfassungControl.LstSchichten = schichtModels;

            // Called once by hand after subscribing, so sdZusammenfassungControl gets the starting
            // value even without a change event.
            AnforderungControl_AbzugChanged(null, null);
        }

        private void AnforderungControl_AbzugChanged(object sender, EventArgs e)
        {
            sdZusammenfassungControl.MaxAbweichung = anforderungControl.Abzug;
        }

        private void SchichtdickeZusammenfassung_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
        {
            // The size is captured on every close, whether the dialog was confirmed or cancelled.
            Properties.Settings.Default.SchichtdickeZusammenfassungFormSettings = ObratorRadHelpers.SaveFormSize(this);
        }

        protected override void SaveData()
        {
            anforderungControl.SaveData(bm, true);
        }
    }
}
