/*
 * Edits the mix analyses of a layer on a copy of the layer model. The dropdown picks one
 * declaration by number, and the tab pages show that declaration's target values, deductions and
 * cap. On load, each limit-value control is filled with reference rows from the database and with
 * declaration 1's data. Only after that are its change events subscribed, and each event copies
 * the control's initial-test values into one of the two declaration controls. Switching the
 * dropdown first writes the shown values into the previously selected declaration and then loads
 * the new one. Validation and saving both work on that copy, which callers read through
 * ChangedSchichtModel.
 */
using AsBer.Helpers;
using AsBerData;
using AsBerData.GeneratedModels;
using AsBerData.Models;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls;
using Telerik.WinControls.Data;
using Telerik.WinControls.UI;
using Telerik.WinControls.UI.Data;
using ZenmeVia.Helpers;

namespace AsBer.MGA
{
	public partial class MGAAddEdit : AddEditBaseForm
	{
		#region Felder

		/// <summary>
		/// Holds the result of Clone on the passed model; every load, save and validation in this
		/// form reads or writes this instance, never the caller's argument.
		/// </summary>
		private readonly SchichtModel sm;
		private readonly BauprojektModel bauProjekt;
		/// <summary>
		/// Context used in the Load handler to read the reference and deduction rows for the
		/// controls.
		/// </summary>
		private readonly AsBerDB asberDB;

		/// <summary>
		/// Tatsächlich verwendete Schicht
		/// </summary>
		public SchichtModel ChangedSchichtModel { get; private set; }

		/// <summary>
		/// Speichert die zuvor ausgewählte Leistungserklärungsnummer, um deren Werte beim Wechsel der Auswahl sichern zu können
		/// </summary>
		private int prevSelectedLENummer = -1;

		#endregion

		#region Konstruktor

		/// <summary>
		/// Prepares the static parts of the dialog: title, layer label, the dropdown values, unit
		/// and decimal settings of each control, and the unit price. No database rows are read and
		/// no handlers are attached here; that happens in the Load handler.
		/// </summary>
		public MGAAddEdit(SchichtModel _sm, BauprojektModel _bauProjekt, AsBerDB _db)
		{
			InitializeComponent();

			this.sm = (SchichtModel)_sm.Clone();  //keine Referenz ansonsten achtung!!!
			this.bauProjekt = _bauProjekt;
			this.asberDB = _db;

			Text = Utils.SoftwareName + string.Format(" - Schicht " + sm.SchichtName);
			lblSchicht.Text = Utils.GetSchichtBezeichnung(sm);
			//FÜLLEN ZU WERTEN von 1 zu n
			var le = new List<int>();
			// Dropdown values are the declaration numbers 1 to LeistungsErklaerungAnzahl, e.g. a
			// count of 3 yields 1, 2, 3. The selection handler looks these values up against
			// Nummer, so they must match the numbering of the declarations.
			for (int i = 1; i <= (sm.LeistungsErklaerungAnzahl); i++)
			{
				le.Add(i);
			}
			ddlLEKennzeichnung.DataSource = le;
			// The selection handler is not attached yet, so setting the index here triggers no
			// save or load.
			ddlLEKennzeichnung.SelectedIndex = 0;

			#region Übernahmewert RVS.Control festlegen

			//-----------bindemittel--------------
			bindemittelControl.EinheitSollwert = "M.-%";
			// Decimal places and units only set how each control formats its values; they differ
			// per control, e.g. 4 decimals for the sieve deduction factors.
			bindemittelControl.DecimalPlacesSollwert = 1;
			bindemittelControl.DecimalPlacesAbzugsfaktor = 1;

			//-----------durchgang2--------------
			durchgang2Control.ShowMindestabzug = false;
			durchgang2Control.EinheitSollwert = "M.-%";
			durchgang2Control.DecimalPlacesSollwert = 0;
			durchgang2Control.DecimalPlacesAbzugsfaktor = 4;

			//-----------durchgangGrobsiebControl--------------
			durchgangGrobsiebControl.ShowMindestabzug = true;
			durchgangGrobsiebControl.EinheitSollwert = "M.-%";
			durchgangGrobsiebControl.DecimalPlacesSollwert = 0;
			durchgangGrobsiebControl.DecimalPlacesAbzugsfaktor = 4;
			durchgangGrobsiebControl.DecimalPlacesMindestAbzug = 1;

			//-----------durchgang0063Control--------------
			durchgang0063Control.ShowMindestabzug = false;
			durchgang0063Control.EinheitSollwert = "M.-%";
			durchgang0063Control.DecimalPlacesSollwert = 1;
			durchgang0063Control.DecimalPlacesAbzugsfaktor = 4;

			//-----------deckelungAbzugControl--------------
			deckelungAbzugControl.Einheit = "%";
			deckelungAbzugControl.DecimalPlaces = 1;

			//-----------spurbildung--------------
			spurbildungControl.EinheitSollwert = "%";
			spurbildungControl.DecimalPlacesSollwert = 1;

			//-----------kalkhydratControl--------------
			kalkhydratControl.UseMax = false;
			kalkhydratControl.EinheitSollwert = "M.-%";
			kalkhydratControl.DecimalPlacesSollwert = 1;

			//-----------psv--------------
			psvControl.EinheitSollwert = "-";
			psvControl.DecimalPlacesSollwert = 0;

			#endregion

			#region Einheitspreis im LEControl setzen

			// Both declaration controls get the layer's unit price converted to double.
			leControl1.Einheitspreis = (Double)sm.Einheitspreis;
			leControl2.Einheitspreis = (Double)sm.Einheitspreis;

			#endregion

			#region "Eingabe"-Tab auswählen
			// Opens the dialog on the input tab regardless of the designer's page order.
			pageView.SelectedPage = radPageViewPageEingabe;
			#endregion
		}

		#endregion

		#region Formel

		/// <summary>
		/// Initialises every limit-value control in the same order: reset with SetSENullValues, set
		/// the reference values with SetRVSData, load declaration 1's custom target values, then
		/// subscribe. Afterwards the selection handler and each sync handler are called directly,
		/// so the declaration controls start from the loaded state.
		/// </summary>
		private void MGAAddEdit_Load(object sender, EventArgs e)
		{
			ObratorRadHelpers.LoadFormSize(Properties.Settings.Default.MGAFormSettings, this);
			#region Initial Loads
			//Initial Load asberDB
			if (asberDB.AnforderungKorngroessenverteilung.Count() == 0)
			{
				asberDB.AnforderungKorngroessenverteilung.Load();
				asberDB.AbzugKorngroessenverteilung.Load();
				asberDB.AnforderungBindemittelgehalt.Load();
				asberDB.AbzugBindemittelgehalt.Load();
				asberDB.DeckelungQualitaetsabzug.Load();
				asberDB.AnforderungSpurrinnentiefe.Load();
				asberDB.AbzugSpurrinnentiefe.Load();
				asberDB.AnforderungCalciumHydroxidgehalt.Load();
				asberDB.AbzugCalciumhydroxidgehalt.Load();
				asberDB.AnforderungPsv.Load();
				asberDB.AbzugPsv.Load();
			}
			#endregion
			#region bindemittelControl
			// Single throws unless exactly one declaration has number 1, so a layer needs at least
			// that declaration before the form can load.
			var le = sm.LstLeistungserklaerungen.Single(x => x.Nummer == 1);
			var bg = asberDB.AnforderungBindemittelgehalt.Single(x => x.FidSchichtMischguttyp == sm.MischgutTypID);
			// Deduction rows are sorted by deviation, and the first two are required. A third is
			// optional: with only two rows, SeBgVariante3 stays null and is passed as such.
			var bgaAry = asberDB.AbzugBindemittelgehalt.OrderBy(x => x.Abweichung).Where(x => x.FidSchichtMischguttyp == sm.MischgutTypID).ToArray();
			bindemittelControl.SetSENullValues();
			double? SeBgVariante3 = null;
			if (bgaAry.Length > 2)
			{
				SeBgVariante3 = bgaAry[2].Abzug;
			}

			bindemittelControl.SetRVSData(bg.ZulaessigeUnterschreitung, bg.ZulaessigeUeberschreitung,
				bg.QualitaetsabzugUnterschreitungMax, bg.QualitaetsabzugUeberschreitungMax,
				bgaAry[0].Abzug, bgaAry[1].Abzug, SeBgVariante3);
			bindemittelControl.LoadData(le.BindemittelgehaltCustomSollwert);
			bindemittelControl.HerkunftWerteChanged += BindemittelControl_HerkunftWerteChanged;
			#endregion

			#region durchgang2Control
			// Single throws unless exactly one requirement row and one deduction row exist for
			// this sieve id; the same holds for the other two sieve controls below.
			var k2 = asberDB.AnforderungKorngroessenverteilung.Single(x => x.FidSiebdurchgang == 2);
			var k2a = asberDB.AbzugKorngroessenverteilung.Single(x => x.FidSiebdurchgang == 2);
			durchgang2Control.SetSENullValues();
			// A missing permitted exceedance is passed to the control as 0.
			durchgang2Control.SetRVSData(k2.ZulaessigeUnterschreitung, k2.ZulaessigeUeberschreitung.HasValue ? k2.ZulaessigeUeberschreitung.Value : 0d,
				k2.QualitaetsabzugUnterschreitungMax, k2.QualitaetsabzugUeberschreitungMax, k2a.F);
			durchgang2Control.LoadData(le.Siebdurchgang2CustomSollwert);
			durchgang2Control.HerkunftWerteChanged += Durchgang2Control_HerkunftWerteChanged;
			#endregion

			#region durchgang0063Control
			var g = asberDB.AnforderungKorngroessenverteilung.Single(x => x.FidSiebdurchgang == 1);
			var ga = asberDB.AbzugKorngroessenverteilung.Single(x => x.FidSiebdurchgang == 1);
			durchgang0063Control.SetSENullValues();
			durchgang0063Control.SetRVSData(g.ZulaessigeUnterschreitung, g.ZulaessigeUeberschreitung.HasValue ? g.ZulaessigeUeberschreitung.Value : 0d,
				g.QualitaetsabzugUnterschreitungMax, g.QualitaetsabzugUeberschreitungMax, ga.F);
			durchgang0063Control.LoadData(le.Siebdurchgang0063CustomSollwert);
			durchgang0063Control.HerkunftWerteChanged += Durchgang0063Control_HerkunftWerteChanged;
			#endregion

			#region durchgangGrobsiebControl
			var gr = asberDB.AnforderungKorngroessenverteilung.Single(x => x.FidSiebdurchgang == 3);
			var gra = asberDB.AbzugKorngroessenverteilung.Single(x => x.FidSiebdurchgang == 3);
			durchgangGrobsiebControl.SetSENullValues();
			durchgangGrobsiebControl.SetRVSData(gr.ZulaessigeUnterschreitung, gr.ZulaessigeUeberschreitung.HasValue ? gr.ZulaessigeUeberschreitung.Value : 0d,
				gr.QualitaetsabzugUnterschreitungMax, gr.QualitaetsabzugUeberschreitungMax, gra.F, gra.Mindestabzug);
			durchgangGrobsiebControl.LoadData(le.SiebdurchgangGrobsiebCustomSollwert);
			durchgangGrobsiebControl.HerkunftWerteChanged += DurchgangGrobsiebControl_HerkunftWerteChanged;
			#endregion

			#region SpurbildungControl
			// The header changes only above 20,000; an area of exactly 20,000 keeps the designer
			// text.
			if (sm.Flaeche > 20000)
				spurbildungControl.Header = "Spurbildungstest (verpflichtend, da Baulos > 20.000 m²)";

			var sa = asberDB.AnforderungSpurrinnentiefe.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID);
			var saa = asberDB.AbzugSpurrinnentiefe.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID);

			// Without a requirement row for this mix type, the rut control is neither filled nor
			// subscribed and keeps its designer defaults.
			if (sa != null)
			{
				spurbildungControl.SetSENullValues();
				spurbildungControl.SetRVSData(sa.ZulaessigeUeberschreitung, sa.QualitaetsabzugMax, saa.F, saa.Mindestabzug);
				spurbildungControl.LoadData(le.SpurbildungCustomSollwert);
				spurbildungControl.HerkunftWerteChanged += SpurbildungControl_HerkunftWerteChanged;
			}
			#endregion

			#region KalkhydratHydratControl (falls vorgesehen: Info im Control und im LE-Header anzeigen)
			// A positive lime hydrate share shows the control and the matching part of the second
			// declaration control; zero or less hides both and skips this control in every later
			// save and load.
			if (sm.AnteilKA > 0)
			{
				leControl2.KalkHydratVisible = true;
				kalkhydratControl.Header = String.Format("Calciumhydroxidgehalt Sollwert nach Vertrag: {0} %", sm.AnteilKA);
				var ka = asberDB.AnforderungCalciumHydroxidgehalt.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID);
				var kaa = asberDB.AbzugCalciumhydroxidgehalt.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID);

				kalkhydratControl.SetSENullValues();
				// Reference values are set only if both rows exist; otherwise the control is still
				// loaded and subscribed, but without reference values.
				if (ka != null && kaa != null)
				{
					kalkhydratControl.SetRVSData(ka.ZulaessigeUnterschreitung, ka.QualitaetsabzugMax, kaa.F);
				}
				kalkhydratControl.LoadData(le.KalkhydratCustomSollwert);
				kalkhydratControl.HerkunftWerteChanged += KalkhydratControl_HerkunftWerteChanged;
			}
			else
			{
				kalkhydratControl.Visible = false;
				leControl2.KalkHydratVisible = false;
			}
			#endregion

			#region PSVControl
			if (sm.Flaeche > 20000)
				psvControl.Header = "PSV (verpflichtend, da Baulos > 20.000 m²)";

			var psv = asberDB.AnforderungPsv.Single(x => x.FidSchichtGesteinsklasse == sm.GesteinsklasseID);
			// Deductions are chosen by the project's road type and sorted by deviation; the first
			// two entries are passed to the control.
			var psvA = asberDB.AbzugPsv.OrderBy(x => x.Abweichung).Where(x => x.FidStrassentyp == bauProjekt.StrassentypID).ToArray();
			psvControl.SetSENullValues();
			psvControl.SetRVSData(psv.SollwertAbsolut, psv.Sollwert, psv.KeineUebernahme, psvA[0].Abzug, psvA[1].Abzug);
			psvControl.LoadData(le.PSVCustomSollwert);
			psvControl.HerkunftWerteChanged += PsvControl_HerkunftWerteChanged;
			#endregion

			#region DeckelungMischgutAbzugControl
			deckelungAbzugControl.SetSENullValues();
			var c = asberDB.DeckelungQualitaetsabzug.Single(x => x.Typ == "Mischgut");
			// The stored maximum is scaled by 100 to match the "%" unit set in the constructor,
			// e.g. 0.05 becomes 5.
			deckelungAbzugControl.SetRVSData(c.MaximumAbzug * 100);
			deckelungAbzugControl.LoadData(le);
			deckelungAbzugControl.AbzugChanged += DeckelungMischgutAbzugControl_AbzugChanged;
			// Pushes the initial cap into the second declaration control before that control is
			// loaded below.
			DeckelungMischgutAbzugControl_AbzugChanged(null, null);
			#endregion

			#region LE1Control
			leControl1.LoadData(le);
			leControl2.LoadData(le);
			// Only the first control's deduction changes are wired, because they feed the sums
			// computed in the second control.
			leControl1.AbzugChanged += LeControl1_AbzugChanged;
			#endregion

			//Beim Wechsel der Auswahl werden die Werte der jeweiligen LE gespeichert bzw. geladen; für die erste Auswahl wird die Funktion direkt aufgerufen
			ddlLEKennzeichnung.SelectedIndexChanged += DdlLEKennzeichnung_SelectedIndexChanged;
			// With prevSelectedLENummer still -1, this first call saves nothing; it only loads the
			// declaration selected at index 0.
			DdlLEKennzeichnung_SelectedIndexChanged(null, null);

			//Nach dem füllen der Werte, wird hier die Funktion wieder aufgerufen, um die Controls aufeinander abzugleichen
			DurchgangGrobsiebControl_HerkunftWerteChanged(null, null);
			// These calls pass the values now loaded in each limit control to the declaration
			// controls, because the selection handler loads the controls without raising these
			// events itself.
			Durchgang0063Control_HerkunftWerteChanged(null, null);
			Durchgang2Control_HerkunftWerteChanged(null, null);
			BindemittelControl_HerkunftWerteChanged(null, null);
			SpurbildungControl_HerkunftWerteChanged(null, null);
			// Same condition as the subscription above, so a hidden lime hydrate control never
			// feeds the second declaration control.
			if (sm.AnteilKA > 0)
			{
				KalkhydratControl_HerkunftWerteChanged(null, null);
			}
			PsvControl_HerkunftWerteChanged(null, null);
			DeckelungMischgutAbzugControl_AbzugChanged(null, null);
		}

		/// <summary>
		/// Any deduction change in the first control recomputes the sums shown in the second.
		/// </summary>
		private void LeControl1_AbzugChanged(object sender, EventArgs e)
		{
			leControl2.SetAbzugSums();
		}

		/// <summary>
		/// Each HerkunftWerteChanged handler copies one limit control's initial-test values into
		/// the matching property of one declaration control; the sieve and binder values go to the
		/// first, the others to the second.
		/// </summary>
		private void PsvControl_HerkunftWerteChanged(object sender, EventArgs e)
		{
			leControl2.PSVHerkunftWerte = psvControl.ErstpruefungValues;
		}

		private void KalkhydratControl_HerkunftWerteChanged(object sender, EventArgs e)
		{
			leControl2.KalkhydratHerkunftWerte = kalkhydratControl.ErstpruefungValues;
		}

		private void SpurbildungControl_HerkunftWerteChanged(object sender, EventArgs e)
		{
			leControl2.SpurbildungHerkunftWerte = spurbildungControl.ErstpruefungValues;
		}

		/// <summary>
		/// The cap has to be set before SetAbzugSums, so the new sums use the current cap.
		/// </summary>
		private void DeckelungMischgutAbzugControl_AbzugChanged(object sender, EventArgs e)
		{
			leControl2.MaximalAbzugMischgut = deckelungAbzugControl.Abzug;
			leControl2.SetAbzugSums();
		}

		private void DurchgangGrobsiebControl_HerkunftWerteChanged(object sender, EventArgs e)
		{
			leControl1.DurchgangGrobsiebHerkunftWerte = durchgangGrobsiebControl.ErstpruefungValues;
		}

		private void Durchgang0063Control_HerkunftWerteChanged(object sender, EventArgs e)
		{
			leControl1.Durchgang0063HerkunftWerte = durchgang0063Control.ErstpruefungValues;
		}

		private void Durchgang2Control_HerkunftWerteChanged(object sender, EventArgs e)
		{
			leControl1.Durchgang2HerkunftWerte = durchgang2Control.ErstpruefungValues;
		}

		private void BindemittelControl_HerkunftWerteChanged(object sender, EventArgs e)
		{
			leControl1.BindemittelHerkunftWerte = bindemittelControl.ErstpruefungValues;
		}

		/// <summary>
		/// Event arguments are ignored, which lets Load and ValidateInput call this method with
		/// nulls to save and reload the current declaration.
		/// </summary>
		private void DdlLEKennzeichnung_SelectedIndexChanged(object sender, Telerik.WinControls.UI.Data.PositionChangedEventArgs e)
		{
			#region Alte Werte speichern
			// -1 marks that no declaration has been shown yet, so there are no edits to save.
			if (prevSelectedLENummer != -1)
			{
				var le2 = sm.LstLeistungserklaerungen.Single(x => x.Nummer == prevSelectedLENummer);
				bindemittelControl.SaveData(le2.BindemittelgehaltCustomSollwert);
				durchgang2Control.SaveData(le2.Siebdurchgang2CustomSollwert);
				durchgang0063Control.SaveData(le2.Siebdurchgang0063CustomSollwert);
				durchgangGrobsiebControl.SaveData(le2.SiebdurchgangGrobsiebCustomSollwert);
				spurbildungControl.SaveData(le2.SpurbildungCustomSollwert);
				if (sm.AnteilKA > 0)
					kalkhydratControl.SaveData(le2.KalkhydratCustomSollwert);
				psvControl.SaveData(le2.PSVCustomSollwert);
				deckelungAbzugControl.SaveData(le2);
				leControl1.SaveData(le2);
				leControl2.SaveData(le2);
			}
			#endregion
			#region Neue Werte festlegen
			// Single throws if the selected value matches no declaration number, or more than one.
			var selectedLe = sm.LstLeistungserklaerungen.Single(x => x.Nummer == (Int32)ddlLEKennzeichnung.SelectedValue);
			lblGrenzwerteLEHeader.Text = Utils.GetTyppruefungBezeichnung(selectedLe);
			lblDeckelungLEHEader.Text = Utils.GetTyppruefungBezeichnung(selectedLe);
			bindemittelControl.LoadData(selectedLe.BindemittelgehaltCustomSollwert, false);
			durchgang2Control.LoadData(selectedLe.Siebdurchgang2CustomSollwert, false);
			durchgang0063Control.LoadData(selectedLe.Siebdurchgang0063CustomSollwert, false);
			durchgangGrobsiebControl.LoadData(selectedLe.SiebdurchgangGrobsiebCustomSollwert, false);
			spurbildungControl.LoadData(selectedLe.SpurbildungCustomSollwert, false);
			if (sm.AnteilKA > 0)
				kalkhydratControl.LoadData(selectedLe.KalkhydratCustomSollwert, false);
			psvControl.LoadData(selectedLe.PSVCustomSollwert, false);
			deckelungAbzugControl.LoadData(selectedLe, false);

			// Suspends the layout while both controls reload, so the panel is laid out only once
			// afterwards.
			tlpLE.SuspendLayout();

			leControl1.LoadData(selectedLe);
			leControl2.LoadData(selectedLe);

			tlpLE.ResumeLayout(true);

			// Remembers which declaration is shown now, so the next switch saves into this one and
			// not into the newly selected one.
			prevSelectedLENummer = selectedLe.Nummer;

			//Nachdem die Werte für die tatsächliche LE geladen sind, die AbzugsControls und User-Control abschließen abgleichen
			//Zweimal AbzugChanged, wegen Deckelung und Summenberechnung
			DeckelungMischgutAbzugControl_AbzugChanged(null, null);
			leControl2.SetAbzugSums();
			#endregion
		}

		protected override bool ValidateInput()
		{
			// Writes the values still shown on screen into the selected declaration, then reloads
			// it, so the check below also sees unsaved edits.
			DdlLEKennzeichnung_SelectedIndexChanged(null, null);

			bool calculationOk = true;

			// Checks the analyses of every declaration; the first density below
			// Utils.MinRaumdichte_kg_pro_m3 fails the whole check.
			foreach (var mga in sm.LstLeistungserklaerungen.SelectMany(y => y.LstMischgutanalysen))
			{
				if (mga.Raumdichte < Utils.MinRaumdichte_kg_pro_m3)
				{
					calculationOk = false;
					break;
				}
			}

			if (!calculationOk)
			{
				Utils.ShowErrorMessage("Bei mindestens einer Mischgutanalyse ist die Raumdichte kleiner als 1.000 kg/m³!", RadMessageIcon.Error);
			}
			return calculationOk;
		}

		/// <summary>
		/// Marks the calculation as done and replaces each core's chosen analyses with the matching
		/// instances from the declarations. The match is on declaration number and analysis number.
		/// Choices with no match are dropped.
		/// </summary>
		protected override void SaveData()
		{
			// The flag is set on the copy; the caller receives it only through
			// ChangedSchichtModel.
			sm.MischgutCalculationOK = true;

			//die anzuzeigenden Mischanalysen pro Bohrkern ermitteln
			foreach (var bk in sm.LstBohrkerne)
			{
				var lstMGA = new List<LeistungserklaerungMGAModel>();
				foreach (var mga in bk.LstAuswahlMischgutanalysen)
				{
					foreach (var le in sm.LstLeistungserklaerungen)
					{
						foreach (var mga2 in le.LstMischgutanalysen)
						{
							// Matches a chosen analysis to the declaration's analysis with the
							// same declaration number and analysis number. If several analyses
							// match, each one is added.
							if (le.Nummer == mga2.LeistungserklaerungNummer && mga.LeistungserklaerungNummer == mga2.LeistungserklaerungNummer && mga.Nummer == mga2.Nummer)
							{
								lstMGA.Add(mga2);
							}
						}
					}
				}
				// The old selection list is replaced, so the core refers to the declarations'
				// instances from now on.
				bk.LstAuswahlMischgutanalysen = new List<LeistungserklaerungMGAModel>(lstMGA);
			}

			// Until this point ChangedSchichtModel is null; it is set only after validation has
			// passed and the data has been saved.
			this.ChangedSchichtModel = this.sm;
		}

		private void MGAAddEdit_FormClosing(object sender, FormClosingEventArgs e)
		{
			// Stores the current window size in the settings; the Load handler restores it with
			// LoadFormSize.
			Properties.Settings.Default.MGAFormSettings = ObratorRadHelpers.SaveFormSize(this);
		}

		#endregion
	}
}
