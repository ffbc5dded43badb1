/*
 * Edits a layer model so that each type test gets a number of mix analyses and each drill core is
 * tied to those analyses. The constructor works on a clone and fills the two dropdowns, and Load
 * brings the core, type-test and analysis lists into line with their stored counts, shows the
 * first type test and only then attaches the dropdown handlers. Switching type test writes the
 * remark and the analysis control's data back to the test that was shown, and changing the count
 * rebuilds the list of analyses offered to the core control. ValidateInput checks the cores, and
 * SaveData hands the edited clone out through ChangedSchichtModel.
 */
using AsBer.UserControls;
using AsBer.UserControls.MGA;
using AsBerData.Models;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using Telerik.WinControls.UI.Data;
using ZenmeVia.Helpers;

namespace AsBer.ZuordnungTP
{
	public partial class ZuordnungTPMGAAddEdit : Helpers.AddEditBaseForm
	{
		/// <summary>
		/// Upper bound of the count dropdown, which offers 1 to 20.
		/// </summary>
		private const int intMaxProbenCount = 20;
		private readonly SchichtModel sm;
		public SchichtModel ChangedSchichtModel { get; private set; }

		/// <summary>
		/// -1 means no type test has been shown yet, so the first run of the type-test handler has
		/// nothing to write back.
		/// </summary>
		private int prevSelectedLENummer = -1;

		/// <summary>
		/// Is false while a test's stored mix-analysis count is shown, so the count handler keeps it.
		/// </summary>
		private bool bCallEventHandler = true;

		public ZuordnungTPMGAAddEdit(SchichtModel _sm)
		{
			InitializeComponent();

			// All edits go to the object returned by Clone; the caller only gets it through
			// ChangedSchichtModel, which SaveData sets.
			sm = (SchichtModel)_sm.Clone();
			bohrkernControl.Schichtmodel = sm;

			this.Text = Helpers.Utils.SoftwareName + string.Format($" - Zuordnung Typprüfungen für Schicht { sm.SchichtName }");

			lblSchicht.Text = Helpers.Utils.GetSchichtBezeichnungWithEinheitspreis(sm);

			List<int> intList = new List<int>();
			// One entry per type test, e.g. LeistungsErklaerungAnzahl 3 gives 1, 2, 3, used later
			// as the Nummer to look up.
			for (int i = 1; i <= sm.LeistungsErklaerungAnzahl; i++)
			{
				intList.Add(i);
			}
			ddlTyppruefung.DataSource = intList;
			ddlTyppruefung.SelectedIndex = 0;

			List<int> lstProbeCounts = new List<int>();
			for (int i = 1; i <= intMaxProbenCount; i++)
			{
				lstProbeCounts.Add(i);
			}
			ddlProbenCount.DataSource = lstProbeCounts;
			ddlProbenCount.SelectedIndex = 0;


		}

		private void ZuordnungTPMGAAddEdit_Load(object sender, EventArgs e)
		{
			//load formsize
			ObratorRadHelpers.LoadFormSize(Properties.Settings.Default.LEZuordnungFormSettings, this);

			// Bohrkerne
			if (sm.LstBohrkerne == null)
			{
				// New cores share the layer area evenly, e.g. Flaeche 3000 with 3 cores gives 1000
				// each.
				sm.LstBohrkerne = new List<BohrkernModel>(sm.BohrkernAnzahl);
				for (int i = 0; i < sm.BohrkernAnzahl; i++)
				{
					sm.LstBohrkerne.Add(new BohrkernModel() { Nummer = i+1, Bezeichnung= (i+1).ToString(), Prueflosflaeche = sm.Flaeche / sm.BohrkernAnzahl });
				}
			}
			else if (sm.LstBohrkerne.Count > sm.BohrkernAnzahl) {
				// Surplus cores are dropped from the end; cores added in the next branch start at
				// area 0, which ValidateInput rejects until an area is entered.
				while (sm.LstBohrkerne.Count > sm.BohrkernAnzahl)
				{
					sm.LstBohrkerne.RemoveAt(sm.LstBohrkerne.Count - 1);
				}
			}
			else if (sm.LstBohrkerne.Count < sm.BohrkernAnzahl) {
				var nummer = sm.LstBohrkerne.Count + 1;
				while (sm.LstBohrkerne.Count < sm.BohrkernAnzahl)
				{
					sm.LstBohrkerne.Add(new BohrkernModel() { Nummer = nummer, Bezeichnung = (nummer).ToString(), Prueflosflaeche = 0 });
					nummer++;
				}
			}

			// Leistungserklärungen
			if (sm.LstLeistungserklaerungen == null)
			{
				sm.LstLeistungserklaerungen = new List<LeistungserklaerungModel>();
				for (int i = 0; i < sm.LeistungsErklaerungAnzahl; i++)
				{
					sm.LstLeistungserklaerungen.Add(new LeistungserklaerungModel(sm) { Nummer = i + 1, AnzahlMGA = 1 });
				}
			}
			else if (sm.LstLeistungserklaerungen.Count > sm.LeistungsErklaerungAnzahl) {
				while (sm.LstLeistungserklaerungen.Count > sm.LeistungsErklaerungAnzahl)
				{
					sm.LstLeistungserklaerungen.RemoveAt(sm.LstLeistungserklaerungen.Count - 1);
				}
			}
			else if (sm.LstLeistungserklaerungen.Count < sm.LeistungsErklaerungAnzahl) {
				// Numbering continues after the existing entries, e.g. 2 present and 4 wanted adds
				// numbers 3 and 4, each with one analysis.
				var nummer = sm.LstLeistungserklaerungen.Count + 1;
				while (sm.LstLeistungserklaerungen.Count < sm.LeistungsErklaerungAnzahl) {
					sm.LstLeistungserklaerungen.Add(new LeistungserklaerungModel(sm) { Nummer = nummer, AnzahlMGA = 1 });
					nummer++;
				}
			}

			foreach (var typPruefung in sm.LstLeistungserklaerungen)
			{
				//Mischgutanalysen
				if (typPruefung.LstMischgutanalysen == null)
				{
					typPruefung.LstMischgutanalysen = new List<LeistungserklaerungMGAModel>();
				}
				else if (typPruefung.LstMischgutanalysen.Count > typPruefung.AnzahlMGA) {
					while (typPruefung.LstMischgutanalysen.Count > typPruefung.AnzahlMGA)
					{
						typPruefung.LstMischgutanalysen.RemoveAt(typPruefung.LstMischgutanalysen.Count - 1);
					}
				}

				// Makes sure an analysis exists for every number 1 to AnzahlMGA; SingleOrDefault
				// throws if two entries share the same test and number.
				for (int i = 0; i < typPruefung.AnzahlMGA; i++)
				{
					var nummer = i + 1;
					var mgaModel = typPruefung.LstMischgutanalysen.SingleOrDefault(x => x.LeistungserklaerungNummer == typPruefung.Nummer && x.Nummer == nummer);
					if (mgaModel == null)
					{
						mgaModel = new LeistungserklaerungMGAModel() { LeistungserklaerungNummer = typPruefung.Nummer, Nummer = nummer };
						typPruefung.LstMischgutanalysen.Add(mgaModel);
					}
				}
			}

			mgaControl.GesamtPrueflosflaeche = sm.Flaeche;

			// Called directly while prevSelectedLENummer is -1, so it only loads the first type
			// test into the controls.
			DdlTyppruefung_SelectedIndexChanged(null, null);


			bohrkernControl.GesamtPrueflosflaeche = sm.Flaeche;
			bohrkernControl.LstBohrkerne = sm.LstBohrkerne;
			SetupDataMGADataBinding();


			// Attached last so the values set in the constructor and above do not fire the
			// handlers.
			ddlTyppruefung.SelectedIndexChanged += DdlTyppruefung_SelectedIndexChanged;
			ddlProbenCount.SelectedIndexChanged += DdlProbenCount_SelectedIndexChanged;

		}

		private void DdlProbenCount_SelectedIndexChanged(object sender, PositionChangedEventArgs e)
		{
			if (!bCallEventHandler)
				return;

			// Stores the new count on the selected type test before the controls are refreshed
			// from it.
			var selectedTyp = sm.LstLeistungserklaerungen.Single(x => x.Nummer == (int)ddlTyppruefung.SelectedValue);
			selectedTyp.AnzahlMGA = (int)ddlProbenCount.SelectedValue;

			mgaControl.AnzahlMGA = (int)ddlProbenCount.SelectedValue;

			SetupDataMGADataBinding();
		}

		private void DdlTyppruefung_SelectedIndexChanged(object sender, PositionChangedEventArgs e)
		{
			// Before switching, the remark (empty becomes null) and the analysis control's edits
			// are saved into the previously shown test.
			if (prevSelectedLENummer != -1) {
				var prevSelectLEModel = sm.LstLeistungserklaerungen.Single(x => x.Nummer == prevSelectedLENummer);
				if (!string.IsNullOrEmpty(tbAnmerkung.Text))
				{
					prevSelectLEModel.Anmerkung = tbAnmerkung.Text;
				}
				else {
					prevSelectLEModel.Anmerkung = null;
				}

				mgaControl.SaveData();
			}

			var selectedTyp = sm.LstLeistungserklaerungen.Single(x => x.Nummer == (int)ddlTyppruefung.SelectedValue);
			if (!string.IsNullOrEmpty(selectedTyp.Anmerkung))
			{
				tbAnmerkung.Text = selectedTyp.Anmerkung;
			}
			else {
				tbAnmerkung.Clear();
			}

			// While the stored count is put into the dropdown, the count handler and
			// SetupDataMGADataBinding return early, so the test's count is not rewritten.
			bCallEventHandler = false;
			ddlProbenCount.SelectedValue = selectedTyp.AnzahlMGA;
			mgaControl.TypPruefung = selectedTyp;
			bCallEventHandler = true;

			prevSelectedLENummer = selectedTyp.Nummer;

		}

		private void SetupDataMGADataBinding()
		{
			if (!bCallEventHandler)
				return;

			// Lists every analysis of every test in test order, e.g. test 2 with 3 analyses adds
			// ids (2,1), (2,2), (2,3) named "TP 2 PR 1" to "TP 2 PR 3".
			List<MGATyppruefungModel> lst = new List<MGATyppruefungModel>();
			foreach (var item in sm.LstLeistungserklaerungen.OrderBy(x => x.Nummer))
			{
				for (int i = 1; i <= item.AnzahlMGA; i++)
				{
					var mgatpmodel = new MGATyppruefungModel() { TPMGAId = (item.Nummer, i), MGAName = $"TP {item.Nummer} PR {i}" };
					lst.Add(mgatpmodel);
				}
			}
			this.bohrkernControl.LstMGA = lst;
		}

		protected override bool ValidateInput()
		{
			// Flushes the remark and analysis data of the test on screen, so the last edits are
			// kept even without switching tests.
			DdlTyppruefung_SelectedIndexChanged(null, null);

			bool bContinue = true;
			bool bWarned = false;

			// Checks run in order and the first failing one ends validation with an error.
			if (!bohrkernControl.BezeichnungOK())
			{
				Helpers.Utils.ShowErrorMessage("Es muss für jeden Bohrkern eine eindeutige Bezeichnug eingegeben werden!");
				return false;
			}

			if (!bohrkernControl.FlaecheOK())
			{
				Helpers.Utils.ShowErrorMessage("Die Summe der Prüflosflächen der Bohrkerne muss der Gesamtsumme entsprechen!");
				return false;
			}


			if (!bohrkernControl.ZuordnungOK())
			{
				Helpers.Utils.ShowErrorMessage("Es muss für jeden Bohrkern mindestens eine Mischgutanalyse ausgewählt werden!");
				return false;
			}

			// The area loop below reads sm.LstBohrkerne after the core control has saved into it.
			bohrkernControl.SaveData();
			foreach (var item in sm.LstBohrkerne)
			{
				if (item.Prueflosflaeche == 0)
				{
					Helpers.Utils.ShowErrorMessage("Mindestens eine Prüflosfläche ist 0 m²!");
					return false;
				}

				// Over 2,000 m² is only a warning; the user may still save, and the warning is
				// shown only once.
				if (item.Prueflosflaeche > 2000 && !bWarned)
				{
					bContinue = Helpers.Utils.ShowWarningMessage("Mindestens einem Bohrkern wurde eine Prüflosfläche größer als 2.000 m² zugeordnet! Wollen Sie trotzdem speichern?");
					bWarned = true;
					if (!bContinue)
						break;
				}
			}

			
				// False only if the user declines the warning for areas over 2,000 m².
				return bContinue;
		}

		protected override void SaveData()
		{
			// Saves the analysis control's data into the type test on screen.
			mgaControl.SaveData();

			// Marks the assignment as complete on the edited copy.
			sm.LEZuordnungOK = true;
			// hier noch die Bohrkernanzahl updaten, da sie noch geändert werden kann
			sm.BohrkernAnzahl = sm.LstBohrkerne.Count;

			// The caller reads this property to take over the edited model.
			ChangedSchichtModel = sm;
		}

		private void ZuordnungTPMGAAddEdit_FormClosing(object sender, FormClosingEventArgs e)
		{
			//save formsize
			Properties.Settings.Default.LEZuordnungFormSettings =
				ObratorRadHelpers.SaveFormSize(this);
		}
	}
}
