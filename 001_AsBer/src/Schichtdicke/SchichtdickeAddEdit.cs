/*
 * Lets the user edit one pavement layer's quality deductions against reference values looked up in
 * the database, working on a clone of the layer model. The constructor clones the model, replaces
 * null sub-objects with empty ones and sets units, decimal places and limits on the controls. On
 * Load, the form looks up requirement and deduction rows by mix type, road type, bitumen type and
 * layer number, feeds them into the reference-value controls and disables any control with no
 * matching rows. It then loads the input controls (SD1, SD2, SD3) and wires change events so
 * reference values and the deduction cap flow into them. ValidateInput and SaveData run after
 * Load: the first checks core densities and custom deductions, and the second writes every control
 * back into the clone and exposes it through ChangedSchichtModel.
 */
using AsBer.Helpers;
using AsBer.Properties;
using AsBerData.GeneratedModels;
using AsBerData.Models;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.Linq;
using Telerik.WinControls;
using ZenmeVia.Helpers;

namespace AsBer.Schichtdicke
{
    public partial class SchichtdickeAddEdit : AddEditBaseForm
    {
        /// <summary>
        /// Working copy made in the constructor; every control loads from and saves into this
        /// object, and SaveData publishes it as ChangedSchichtModel.
        /// </summary>
        private readonly SchichtModel sm;
        /// <summary>
        /// Supplies StrassentypID and BnlwID for the lookups, and the layer list used to find the
        /// layer directly above this one.
        /// </summary>
        private readonly BauprojektModel bauProjekt;
        /// <summary>
        /// Context used for every requirement, deduction and cap lookup in Load.
        /// </summary>
        private readonly AsBerDB asberDB;

        public SchichtdickeAddEdit(SchichtModel _sm, BauprojektModel _bauProjekt, AsBerDB _db)
        {
            InitializeComponent();

            // Everything after this line uses the clone, never _sm, so the null checks below fill
            // the clone's sub-objects.
            sm = (SchichtModel)_sm.Clone();

            // Load and SaveData hand these sub-objects and lists straight to the controls, so each
            // one is given an empty instance if it is missing.
            if (sm.SchichtDicke == null)
                sm.SchichtDicke = new SchichtDickeModel();
            if (sm.VerdichtungsgradCustomSollwert == null)
                sm.VerdichtungsgradCustomSollwert = new CustomSollwertModel();
            if (sm.SchichtverbundCustomSollwert == null)
                sm.SchichtverbundCustomSollwert = new CustomSollwertModel();
            if (sm.HohlraumgehaltCustomSollwert == null)
                sm.HohlraumgehaltCustomSollwert = new CustomSollwertModel();
            if (sm.EbenheitCustomSollwert == null)
                sm.EbenheitCustomSollwert = new CustomSollwertModel();
            if (sm.LstEbenheit == null)
                sm.LstEbenheit = new System.Collections.Generic.List<EbenheitModel>();
            if (sm.LstCustomQualitaetsabzug == null)
                sm.LstCustomQualitaetsabzug = new System.Collections.Generic.List<QualitaetsabzugModel>();
            bauProjekt = _bauProjekt;
            asberDB = _db;

            Text = Utils.SoftwareName + string.Format(" - Schicht {0}", sm.SchichtName);
            lblSchicht.Text = Utils.GetSchichtBezeichnung(sm);

            //Schichtdicke 
            schichtdickeControl.SollSchichtdicke = sm.Solldicke;
            //Verdichtungsgrad
            verdichtungsgradControl.AbsolutValues = true;
            // Compaction values are absolute percentages with whole-number targets;
            // MaximumSollwert replaces the designer's much larger bound with 100.
            verdichtungsgradControl.EinheitSollwert = "%";
            verdichtungsgradControl.DecimalPlacesAbzugsfaktor = 4;
            verdichtungsgradControl.DecimalPlacesSollwert = 0;
            verdichtungsgradControl.MaximumSollwert = 100;
            //Schichtverbund 
            schichtverbundControl.AbsolutValues = true;
            schichtverbundControl.EinheitSollwert = "N/mm²";
            schichtverbundControl.DecimalPlacesAbzugsfaktor = 4;
            schichtverbundControl.DecimalPlacesSollwert = 1;
            // Layer-bond targets take one decimal place in N/mm² and may go up to 100000.
            schichtverbundControl.MaximumSollwert = 100000;
            //Ebenheit
            ebenheitControl.UseMax = true;
            // Evenness is the only single-value control here that gets UseMax, AbzugsfaktorDivisor
            // and the layer's target thickness. Compaction and bond keep the designer's false and
            // 0 for these.
            ebenheitControl.AbsolutValues = true;
            ebenheitControl.SollSchichtdicke = sm.Solldicke;
            ebenheitControl.AbzugsfaktorDivisor = true;
            ebenheitControl.EinheitSollwert = "mm/4m";
            ebenheitControl.DecimalPlacesAbzugsfaktor = 4;
            ebenheitControl.DecimalPlacesSollwert = 0;
            ebenheitControl.MaximumSollwert = 100000;

            //Eingabe Qualitätsabzüge
            sdControl1.Einheitspreis = (double)sm.Einheitspreis;
            // All three input controls receive the same unit price, converted from the model's
            // type to double.
            sdControl2.Einheitspreis = (double)sm.Einheitspreis;
            sdControl3.Einheitspreis = (double)sm.Einheitspreis;

            //Deckelung Abzüge
            deckelungAbzugControl.Einheit = "%";
            // The cap is shown in percent with one decimal place, matching MaximumAbzug * 100
            // passed in Load.
            deckelungAbzugControl.DecimalPlaces = 1;
        }

        private void SchichtdickeAddEdit_Load(object sender, EventArgs e)
        {
            bool isDeckschicht = false;
            // A layer counts as a surface course when its mix type's layer-sort label is "MA".
            // Single throws if MischgutTypID matches no row or more than one. The flag later
            // disables the voids check and is passed to sdControl2.
            if (asberDB.SchichtMischgutTyp.Single(x => x.IdSchichtMischguttyp == sm.MischgutTypID).FidSchichtsorteNavigation.Bezeichnung == "MA")
            {
                isDeckschicht = true;
            }

            pageView.SelectedPage = radPageViewPageEingabeDaten;
            // Restores the size saved by FormClosing.
            ObratorRadHelpers.LoadFormSize(Settings.Default.SchichtdickeFormSettings, this);

            // The bulk Load of all requirement and deduction tables happens only when this count
            // returns zero. The lookups below query their sets directly in either case.
            if (asberDB.AnforderungSchichtdicke.Count() == 0)
            {
                //Für Performanteres Loadverhalten werden hier alle Tabellen geladen.
                asberDB.AnforderungSchichtdicke.Load();
                asberDB.AbzugSchichtdicke.Load();

                asberDB.AnforderungVersichtungsgrad.Load();
                asberDB.AbzugVerdichtungsgrad.Load();

                asberDB.Mischgutmehrverbrauch.Load();

                asberDB.AnforderungSchubfestigkeit.Load();
                asberDB.AbzugSchubfestigkeit.Load();

                asberDB.AnforderungHohlraumgehalt.Load();
                asberDB.AbzugHohlraumgehalt.Load();

                asberDB.AnforderungEbenheit.Load();
                asberDB.AbzugEbenheit.Load();
            }

            //Herkunftswerte/Normalwerte laden
            AnforderungSchichtdicke asd;
            // Stays null when the layer is billed by tonnage, because the thickness branch below
            // is skipped.
            AbzugSchichtdicke abzugDicke = null;

            //Schichtdicke
            if (!sm.AbrechnungNachTonnen)
            {
                // Requires exactly one thickness requirement for this mix type and road type;
                // otherwise Single throws.
                asd = asberDB.AnforderungSchichtdicke.Single(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidStrassentyp == bauProjekt.StrassentypID);

                List<AbzugSchichtdicke> lstAbzugschichten = asberDB.AbzugSchichtdicke.Where(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidStrassentyp == bauProjekt.StrassentypID).ToList();
                // Several deduction rows mean thickness bands, and the band whose Min and Max
                // (both inclusive) bracket Solldicke is chosen. Example: bands 3–5 and 6–8 with
                // Solldicke 7 pick the second band.
                if (lstAbzugschichten.Count() > 1)
                {
                    abzugDicke = lstAbzugschichten.SingleOrDefault(x => x.SchichtdickeMin <= sm.Solldicke && x.SchichtdickeMax >= sm.Solldicke);
                    //Wenn der mitgelieferte Min/Max nicht Stimmt muss wieder manuel gesucht werden.
                    if (abzugDicke == null)
                    {
                        // No band matched, so Solldicke is compared with the largest band maximum.
                        // Rows with a null max are ignored.
                        double max = lstAbzugschichten.Where(x => x.SchichtdickeMax.HasValue).Max(x => x.SchichtdickeMax.Value);
                        if (sm.Solldicke > max)
                        {
                            // Example: largest max 8 and Solldicke 10 show this warning; answering
                            // yes continues with the band whose maximum is highest.
                            if (Utils.ShowWarningMessage(string.Format("Die Schichtdicke von {0} cm ist größer als das in der RVS definierte gültige Maximum von {1} cm! Wollen Sie trotzdem fortfahren?", sm.Solldicke, max), RadMessageIcon.Exclamation))
                            {
                                abzugDicke = lstAbzugschichten.Where(x => x.SchichtdickeMax.HasValue).OrderBy(x => x.SchichtdickeMax).Last();
                            }
                            else
                            {
                                // Return after Close is needed so the rest of Load does not run
                                // against a missing band.
                                Close();
                                return;
                            }
                        }
                        else
                        {
                            // Reached when Solldicke is not above the largest maximum yet falls in
                            // no band, for example below every minimum or in a gap between bands.
                            // An error is shown and the form closes.
                            double min = lstAbzugschichten.Where(x => x.SchichtdickeMin.HasValue).Min(x => x.SchichtdickeMin.Value);
                            max = lstAbzugschichten.Where(x => x.SchichtdickeMax.HasValue).Min(x => x.SchichtdickeMax.Value);
                            Utils.ShowErrorMessage(string.Format("Die Schichtdicke von {0} cm liegt außerhalb des gültigen Bereichs (von {1} bis {2} cm)!", sm.Solldicke, min, max), RadMessageIcon.Error);
                            Close();
                            return;
                        }
                    }
                }
                else
                {
                    // With one row there is no thickness check at all; Single throws if the list
                    // is empty.
                    abzugDicke = lstAbzugschichten.Single();
                }

                sdControl1.SchichtdickePresent = true;
                // The pattern for each reference control is: clear, set the RVS values, load the
                // stored custom values, then attach the change handler. Relative values are stored
                // as fractions and shown as percent, so 0.1 becomes 10.
                schichtdickeControl.SetSENullValues();
                schichtdickeControl.SetRVSData(asd.SollwertRelativ * 100, asd.SollwertAbsoult, asd.QualitaetsabzugMaxRelativ * 100, asd.QualitaetsabzugMaxAbsolut, asd.SollwertRelativ * 100, asd.SollwertAbsoult, abzugDicke.SdDivisor, abzugDicke.F);
                schichtdickeControl.LoadData(sm.SchichtDicke, true);
                schichtdickeControl.HerkunftWerteChanged += SchichtdickeControl_HerkunftWerteChanged;
            }
            else
            {
                // Under tonnage billing no handler is attached, but the explicit call at the end
                // of Load still copies this control's values into sdControl1.
                schichtdickeControl.SetSENullValues();
                schichtdickeControl.Enabled = false;
                sdControl1.DisableSchichtdicke();
                sdControl1.SchichtdickePresent = false;
            }

            //Verdichtungsgrad
            var asv = asberDB.AnforderungVersichtungsgrad.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidStrassentyp == bauProjekt.StrassentypID);
            // The deduction row is looked up by mix type alone. Both rows must exist, or
            // compaction is disabled in both controls.
            var abzug = asberDB.AbzugVerdichtungsgrad.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID);
            if (asv != null && abzug != null)
            {
                verdichtungsgradControl.SetSENullValues();
                verdichtungsgradControl.SetRVSData(asv.Sollwert, asv.QualitaetsabzugMin, abzug.F);
                verdichtungsgradControl.LoadData(sm.VerdichtungsgradCustomSollwert, true);
                verdichtungsgradControl.HerkunftWerteChanged += VerdichtungsgradControl_HerkunftWerteChanged;

                sdControl1.VerdichtungsgradPresent = true;
            }
            else
            {
                verdichtungsgradControl.SetSENullValues();
                verdichtungsgradControl.Enabled = false;
                sdControl1.DisableVerdichtungsgrad();
                sdControl1.VerdichtungsgradPresent = false;
            }
            //Mischgutmehrverbrauch
            var mehrverbrauch = asberDB.Mischgutmehrverbrauch.Single(x => x.FidSchichtMischguttyp == sm.MischgutTypID);
            // A mix-consumption row is mandatory for every mix type (Single). Its maximum is a
            // fraction shown as percent.
            mischgutmehrverbrauchControl.SetSENullValues();
            mischgutmehrverbrauchControl.SetRVSData(mehrverbrauch.MaximumMehrverbrauch * 100);
            mischgutmehrverbrauchControl.LoadData(sm.MischgutMehrverbrauch);
            mischgutmehrverbrauchControl.HerkunftWerteChanged += MischgutmehrverbrauchControl_HerkunftWerteChanged;

            // Example: layer S2 with Nummer 2 and a layer Nummer 3 named S3 give "S2 - S3".
            // Without a layer above, the text ends in "Bestand".
            string schutzschichtTitel = sm.SchichtName + " - Bestand";

            var aufSchicht = bauProjekt.Schichten.SingleOrDefault(x => x.Nummer == sm.Nummer + 1);
            if (aufSchicht != null)
            {
                schutzschichtTitel = sm.SchichtName + " - " + aufSchicht.SchichtName;
            }

            // SD2 is loaded before bond and voids may be disabled below, so LoadData cannot
            // re-enable them.
            sdControl2.LoadData(sm, isDeckschicht, schutzschichtTitel);

            //Schichtverbund
            var asschub = asberDB.AnforderungSchubfestigkeit.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidStrassentyp == bauProjekt.StrassentypID && x.FidBitumenart == sm.VorspritzmittelBitumenArtID);
            var abzugSchub = asberDB.AbzugSchubfestigkeit.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidStrassentyp == bauProjekt.StrassentypID && x.FidBitumenart == sm.VorspritzmittelBitumenArtID);

            // -1 means no bitumen type is selected. Bond values also need both rows for that type,
            // or bond is disabled here and in sdControl2.
            if (-1 != sm.VorspritzmittelBitumenArtID && asschub != null && abzugSchub != null)
            {
                schichtverbundControl.SetSENullValues();
                schichtverbundControl.SetRVSData(asschub.Sollwert, asschub.QualitaetsabzugMin, abzugSchub.F);
                schichtverbundControl.LoadData(sm.SchichtverbundCustomSollwert, true);
                schichtverbundControl.HerkunftWerteChanged += SchichtverbundControl_HerkunftWerteChanged;
            }
            else
            {
                schichtverbundControl.SetSENullValues();
                schichtverbundControl.Enabled = false;
                sdControl2.DisableSchichtverbund();
            }

            //Hohlraumgehalt
            AnforderungHohlraumgehalt hrg = null;
            var abzughohlraum = asberDB.AbzugHohlraumgehalt.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID);
            // Layer number 1 uses the project's BnlwID; every other layer uses the row with
            // FidBnlw 1. Both also match on mix type and maximum grain size.
            if (sm.Nummer == 1)
                hrg = asberDB.AnforderungHohlraumgehalt.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidBnlw == bauProjekt.BnlwID && x.Groesstkorn == sm.Groesstkorn);
            else
            {
                hrg = asberDB.AnforderungHohlraumgehalt.SingleOrDefault(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidBnlw == 1 && x.Groesstkorn == sm.Groesstkorn);
            }

            // Voids are disabled for surface courses even when rows exist.
            if (hrg != null && abzughohlraum != null && !isDeckschicht)
            {
                hohlraumgehaltControl.SetSENullValues();
                hohlraumgehaltControl.SetRVSData(hrg.SollwertMin, hrg.SollwertMax, hrg.QualitaetsabzugMax, abzughohlraum.F, abzughohlraum.Mindestabzug);
                hohlraumgehaltControl.LoadData(sm.HohlraumgehaltCustomSollwert, true);
                hohlraumgehaltControl.HerkunftWerteChanged += HohlraumgehaltControl_HerkunftWerteChanged;
            }
            else
            {
                hohlraumgehaltControl.SetSENullValues();
                hohlraumgehaltControl.Enabled = false;
                sdControl2.DisableHohlraumgehalt();
            }

            //Deckelung Qualitätsabzug
            deckelungAbzugControl.SetSENullValues();
            // A cap row of type "Schicht" is mandatory (Single). It is stored as a fraction and
            // passed in percent.
            var deck = asberDB.DeckelungQualitaetsabzug.Single(x => x.Typ == "Schicht");
            deckelungAbzugControl.SetRVSData(deck.MaximumAbzug * 100);
            deckelungAbzugControl.LoadData(sm);
            deckelungAbzugControl.AbzugChanged += DeckelungAbzugControl_AbzugChanged;
            // Called directly so sdControl2 gets the cap and recomputes its sums before any
            // deduction input has been loaded.
            DeckelungAbzugControl_AbzugChanged(null, null);

            //Ebenheit
            var asEbenheit = asberDB.AnforderungEbenheit.Single(x => x.FidSchichtMischguttyp == sm.MischgutTypID && x.FidStrassentyp == bauProjekt.StrassentypID);
            // Evenness rows are mandatory and have no disabled path; a missing row makes Single
            // throw.
            var abzugEbenheit = asberDB.AbzugEbenheit.Single(x => x.FidStrassentyp == bauProjekt.StrassentypID);

            ebenheitControl.SetSENullValues();
            ebenheitControl.SetRVSData(asEbenheit.Sollwert, asEbenheit.QualitaetsabzugMax, abzugEbenheit.F);
            ebenheitControl.LoadData(sm.EbenheitCustomSollwert, true);
            ebenheitControl.HerkunftWerteChanged += EbenheitControl_HerkunftWerteChanged;

            // The input controls load only after every Disable call and Present flag above, so
            // they start with the final enabled state.
            sdControl3.LoadData(sm);

            //Qualitätsabzüge   
            sdControl1.LoadData(sm);

            sdCustomQualiteatsabzugControl.LoadData(sm);

            // Changes in SD1 and SD2 share one handler that recomputes both.
            sdControl1.AbzugChanged += SdControl1_AbzugChanged;
            sdControl2.AbzugChanged += SdControl1_AbzugChanged;

            // Pushes the initial reference values into the input controls, since the handlers were
            // attached after each LoadData. Bond is skipped without a bitumen type, but voids are
            // pushed even when disabled.
            SchichtdickeControl_HerkunftWerteChanged(null, null);
            VerdichtungsgradControl_HerkunftWerteChanged(null, null);
            MischgutmehrverbrauchControl_HerkunftWerteChanged(null, null);
            if (-1 != sm.VorspritzmittelBitumenArtID)
                SchichtverbundControl_HerkunftWerteChanged(null, null);
            HohlraumgehaltControl_HerkunftWerteChanged(null, null);
            EbenheitControl_HerkunftWerteChanged(null, null);
        }

        /// <summary>
        /// SD2's sums are recomputed first, then SD1's mix consumption, whichever control raised
        /// the change.
        /// </summary>
        private void SdControl1_AbzugChanged(object sender, EventArgs e)
        {
            sdControl2.SetAbzugSums();
            sdControl1.CalcMischgutVerbrauch();
        }

        /// <summary>
        /// Stores the cap in sdControl2, then recomputes its sums so the totals use the new cap.
        /// </summary>
        private void DeckelungAbzugControl_AbzugChanged(object sender, EventArgs e)
        {
            sdControl2.MaximalAbzugSchicht = deckelungAbzugControl.Abzug;
            sdControl2.SetAbzugSums();
        }

        /// <summary>
        /// This and the five handlers below copy a reference control's ErstpruefungValues into the
        /// input control that uses them. Each runs on every change and once at the end of Load.
        /// </summary>
        private void HohlraumgehaltControl_HerkunftWerteChanged(object sender, EventArgs e)
        {
            sdControl2.HohlraumgehaltHerkunftWerte = hohlraumgehaltControl.ErstpruefungValues;
        }

        private void EbenheitControl_HerkunftWerteChanged(object sender, EventArgs e)
        {
            sdControl3.EbenheitHerkunftWerte = ebenheitControl.ErstpruefungValues;
        }

        private void SchichtverbundControl_HerkunftWerteChanged(object sender, EventArgs e)
        {
            sdControl2.SchichtverbundHerkunftWerte = schichtverbundControl.ErstpruefungValues;
        }

        private void MischgutmehrverbrauchControl_HerkunftWerteChanged(object sender, EventArgs e)
        {
            sdControl1.MaxVerguetungMischgutMehrverbrauch = mischgutmehrverbrauchControl.ErstpruefungValues;
        }

        private void VerdichtungsgradControl_HerkunftWerteChanged(object sender, EventArgs e)
        {
            sdControl1.VerdichtungsgradHerkunftWerte = verdichtungsgradControl.ErstpruefungValues;
        }

        private void SchichtdickeControl_HerkunftWerteChanged(object sender, EventArgs e)
        {
            sdControl1.SchichtdickeHerkunftWerte = schichtdickeControl.ErstpruefungValues;
        }

        /// <summary>
        /// Stops at the first core whose density is below Utils.MinRaumdichte_kg_pro_m3. An empty
        /// core list passes this check. Custom deductions are validated only when every density
        /// passes, so at most one error message appears.
        /// </summary>
        protected override bool ValidateInput()
        {
            bool result = true;

            foreach (BohrkernModel bkm in sm.LstBohrkerne)
            {
                if (bkm.Raumdichte < Utils.MinRaumdichte_kg_pro_m3)
                {
                    result = false;
                    break;
                }
            }

            if (!result)//Raumdichte nicht auf 100% berechnet
            {
                Utils.ShowErrorMessage("Bei mindestens einem Bohrkern ist die Raumdichte kleiner als 1.000 kg/m³!", RadMessageIcon.Error);
            }

            if (result)
            {
                result = sdCustomQualiteatsabzugControl.ValidateInput();
                if (!result)//Input fuer QA invalid
                    Utils.ShowErrorMessage("Bei jedem bauvertaglichen Qualitätsabzug muss die Beschreibung und ein Abzug größer als € 0,- eingegeben werden!", RadMessageIcon.Error);

            }

            return result;
        }

        /// <summary>
        /// Reference controls write into the clone's sub-objects first, then the input controls
        /// write their data. The layer is marked as calculated and the clone is published for the
        /// caller.
        /// </summary>
        protected override void SaveData()
        {
            schichtdickeControl.SaveData(sm.SchichtDicke);
            verdichtungsgradControl.SaveData(sm.VerdichtungsgradCustomSollwert);
            mischgutmehrverbrauchControl.SaveData(sm);
            schichtverbundControl.SaveData(sm.SchichtverbundCustomSollwert);
            hohlraumgehaltControl.SaveData(sm.HohlraumgehaltCustomSollwert);
            ebenheitControl.SaveData(sm.EbenheitCustomSollwert);
            sdCustomQualiteatsabzugControl.SaveData();
            deckelungAbzugControl.SaveData(sm);
            sdControl2.SaveData(sm);
            sdControl3.SaveData();
            sm.SchichtCalculationOK = true;
            ChangedSchichtModel = sm;
        }

        /// <summary>
        /// Stores the size that Load restores next time.
        /// </summary>
        private void SchichtdickeAddEdit_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
        {
            Settings.Default.SchichtdickeFormSettings = ObratorRadHelpers.SaveFormSize(this);
        }

        /// <summary>
        /// Null until SaveData has run, so callers should read it only after a successful save.
        /// </summary>
        public SchichtModel ChangedSchichtModel { get; private set; }
    }
}
