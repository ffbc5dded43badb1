/*
 * End-to-end tests of the mix-analysis, deduction-summary and type-test-assignment dialogs, each
 * opened from a click handler of the main window on one seeded layer. Each test builds the layer
 * with Layer, may alter it, writes it into a project file with Open and starts the main window on
 * it. It then sets controls inside the dialog and either confirms or cancels it. Assertions check
 * the values the dialog shows while open and, after it closes, the selected layer's model read
 * back through Model. Every test passes the main window to Ui.Close in a finally block, including
 * when an assertion fails.
 */
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using AsBer.MGA;
using AsBer.Qualitaetsabzuege;
using AsBerData.Models;
using Telerik.WinControls.UI;
using Xunit;

namespace AsBer.Tests
{
    /// <summary>
    /// "Mischgutuntersuchung", "Qualitätsabzüge" and "Zuordnung Typprüfungen" as the main window
    /// opens them, on a layer of the seed's mix type 1 (A2, PmB 45/80-65, G1) on road type 1:
    /// 1000 m² at € 10/m², one type test with two analyses of 500 m², two cores of 500 m².
    /// </summary>
    public class MgaTests
    {
        /// <summary>
        /// Builds the shared fixture. Every measured value of both analyses equals the type test's
        /// target, so nothing is deducted until a test changes a value. Each core selects the
        /// analysis with its own number. MischgutCalculationOK starts false, so the first test can
        /// see confirming the dialog turn it true.
        /// </summary>
        private static SchichtModel Layer()
        {
            var sm = new SchichtModel(1)
            {
                MischgutTypID = 1, Groesstkorn = 8, BindemittelSorteID = 3, GesteinsklasseID = 1, VorspritzmittelBitumenArtID = -1,
                Solldicke = 4, Flaeche = 1000, Einheitspreis = 10, AnteilKA = 5,
                LeistungsErklaerungAnzahl = 1, BohrkernAnzahl = 2, MischgutCalculationOK = false
            };
            // The type test's values, each analysis inside every band.
            var le = new LeistungserklaerungModel(sm) { Nummer = 1, AnzahlMGA = 2 };
            // The chained assignment writes the same value to ErstpruefungVon and ErstpruefungBis,
            // giving a single target instead of a range.
            le.BindemittelgehaltCustomSollwert.ErstpruefungVon = le.BindemittelgehaltCustomSollwert.ErstpruefungBis = 5;
            le.Siebdurchgang0063CustomSollwert.ErstpruefungVon = le.Siebdurchgang0063CustomSollwert.ErstpruefungBis = 6;
            le.Siebdurchgang2CustomSollwert.ErstpruefungVon = le.Siebdurchgang2CustomSollwert.ErstpruefungBis = 40;
            le.SiebdurchgangGrobsiebCustomSollwert.ErstpruefungVon = le.SiebdurchgangGrobsiebCustomSollwert.ErstpruefungBis = 90;
            // Wheel tracking and PSV get only a lower value. PSV 50 is the target that the first
            // test's PSV checks measure against.
            le.SpurbildungCustomSollwert.ErstpruefungVon = 5;
            le.PSVCustomSollwert.ErstpruefungVon = 50;
            // Two analyses numbered 1 and 2, 500 m² each, so together they cover the layer's 1000
            // m².
            le.LstMischgutanalysen = Enumerable.Range(1, 2).Select(i => new LeistungserklaerungMGAModel
            {
                LeistungserklaerungNummer = 1, Nummer = i, Prueflosflaeche = 500, Bindemittelgehalt = 5, Siebdurchgang0063 = 6,
                Siebdurchgang2 = 40, SiebdurchgangGrobsieb = 90, Spurbildung = 5, PSV = 50, Kalkhydrat = 5
            }).ToList();
            sm.LstLeistungserklaerungen = new List<LeistungserklaerungModel> { le };
            // One core per analysis, holding the very analysis objects of the type test. The first
            // test relies on this when it reads the new density through the cores.
            sm.LstBohrkerne = le.LstMischgutanalysen.Select(x => new BohrkernModel
            {
                Nummer = x.Nummer, Bezeichnung = x.Nummer.ToString(), Prueflosflaeche = 500,
                LstAuswahlMischgutanalysen = new List<LeistungserklaerungMGAModel> { x }
            }).ToList();
            return sm;
        }

        /// <summary>
        /// The main window with a project file holding the layer, its first layer selected.
        /// </summary>
        internal static MainForm Open(SchichtModel sm)
        {
            // A project with today's dates, road type 1 and the given layer as its only layer.
            var bm = new BauprojektModel
            {
                Erstelldatum = System.DateTime.Today, Stichtag = System.DateTime.Today, StrassentypID = 1, BnlwID = 1,
                Schichten = new List<SchichtModel> { sm }
            };
            // Every call writes the same temporary path, so each test's project file replaces the
            // previous one.
            string file = Path.Combine(Path.GetTempPath(), "MgaTests.fsvaab");
            // The using block closes the stream before StartMainForm reads the file.
            using (var f = File.Create(file))
                ProtoBuf.Serializer.Serialize(f, bm);
            MainForm main = null;
            // main is assigned inside the lambda, which is why it starts as null. Assert.Empty
            // requires the returned list to be empty while the window starts.
            Assert.Empty(Ui.Run(() => main = Ui.StartMainForm(file)));
            return main;
        }

        private static SchichtModel Model(MainForm main)
        {
            // The model of the layer currently selected in the overview, which is the layer the
            // dialogs edit.
            return ((AsBer.UserControls.SchichtOverviewControl)Ui.Field(main, "schichtOverview")).SelectedSchichtControl.Model;
        }

        /// <summary>
        /// The rows of one property column of the dialog's first part (LE1Control).
        /// </summary>
        private static List<LEInputData> Rows(Form mgaAddEdit, string column)
        {
            // Follows leControl1, then the named column control, then its lstData list, so column
            // must be the field name of a column control.
            return (List<LEInputData>)Ui.Field(Ui.Field(Ui.Field(mgaAddEdit, "leControl1"), column), "lstData");
        }

        private static void SetRaumdichte(Form mgaAddEdit, params decimal[] values)
        {
            // Indexes the density rows in analysis order, so the list needs at least as many rows
            // as values are given.
            var lst = (List<LERaumdichteData>)Ui.Field(Ui.Field(mgaAddEdit, "leControl1"), "lstRaumdichte");
            for (int i = 0; i < values.Length; i++)
                lst[i].SpinEditorRaumdichte.Value = values[i];
        }

        private static void Ok(Form f)
        {
            Ui.Click((Control)Ui.Field(f, "btnOK"));
        }

        [Fact]
        public void Mischgutuntersuchung_DeductsByTheRulesCapsEachAnalysisAndReturnsTheLayer()
        {
            MainForm main = Open(Layer());
            try
            {
                var seen = Ui.Run(() => Ui.Call(main, "btnSchichtMischgutuntersuchung_Click"), f =>
                {
                    // Binder content against 5.0 %: ±0.3 without deduction, then 3/6/10 % of
                    // 500 m² × € 10 per 0.1, beyond ±0.6 no acceptance.
                    LEInputData binder = Rows(f, "bindemittelControl")[0];
                    // 5.3 lies exactly on the tolerance edge 5.0 + 0.3, so the deduction is zero,
                    // not null, and the lot stays accepted.
                    binder.SpinEditorIstWert.Value = 5.3m;
                    Assert.Equal(0d, binder.MGA.AbzugBindemittelgehalt);
                    // 5.5 is 0.5 over the target, which is the second 0.1 step beyond the
                    // tolerance: 6 % of 500 m² × € 10 = 300, stored as negative.
                    binder.SpinEditorIstWert.Value = 5.5m;
                    Assert.Equal(-300, binder.MGA.AbzugBindemittelgehalt.Value, 6);
                    // A click on the deduction explains it.
                    string info = Ui.Run(() => Ui.Click(binder.LblAbzug), Ui.Press(DialogResult.OK)).Single();
                    // With A = 500, EP = 10 and F = 6, the explained formula gives 500 × 10 × 6 /
                    // 100 = 300.
                    Assert.Contains("Abzug = A × EP × F / 100", info);
                    Assert.Contains((-300.0).ToString("C2"), info);
                    // 5.7 is 0.7 over the target, past ±0.6. The deduction becomes null, the
                    // no-acceptance flag is set and the label shows k.Ü.!
                    binder.SpinEditorIstWert.Value = 5.7m;
                    Assert.Null(binder.MGA.AbzugBindemittelgehalt);
                    Assert.True(binder.MGA.KeineUebernahmeBindemittelgehalt);
                    Assert.Contains("k.Ü.!", binder.LblAbzug.Text);
                    // 5.6 is the third step: 10 % of 5000 = 500. This value stays set and is what
                    // the model must hold after OK.
                    binder.SpinEditorIstWert.Value = 5.6m;
                    Assert.Equal(-500, binder.MGA.AbzugBindemittelgehalt.Value, 6);

                    // Passing 0,063 mm 9.0 against 6.0 ± 1.5: 1.5² × 500 m² × € 10 × 0.01.
                    LEInputData fines = Rows(f, "durchgang0063Control")[1];
                    // Row 1 is analysis 2, so this deduction and the coarse one below add up
                    // separately from analysis 1's -500 when the cap is applied.
                    fines.SpinEditorIstWert.Value = 9m;
                    Assert.Equal(-112.5, fines.MGA.AbzugSiebdurchgang0063.Value, 6);
                    // Coarse sieve 84 against 90 ± 5: 1² × 500 × 10 × 0.001 = 5 is below the
                    // minimum of 1 % of 500 × 10.
                    LEInputData coarse = Rows(f, "durchgangGrobsiebControl")[1];
                    // 84 is 1 below the band's bottom of 85. Analysis 2's total becomes -112.5 +
                    // -50 = -162.5, the value the cap check below expects.
                    coarse.SpinEditorIstWert.Value = 84m;
                    Assert.Equal(-50, coarse.MGA.AbzugSiebdurchgangGrobsieb.Value, 6);
                    // The max in the explained formula is what picks the minimum charge of 50 over
                    // the squared term of 5.
                    Assert.Contains("Abzug = max(round(Δ², 3) × A × EP × F; A × EP × M / 100)", Ui.Run(() => Ui.Click(coarse.LblAbzug), Ui.Press(DialogResult.OK)).Single());

                    // The contract's cap of 5 % instead of the RVS 15 % limits analysis 1 to
                    // 5 % of 500 m² × € 10; analysis 2 stays below it.
                    ((RadSpinEditor)Ui.Field(Ui.Field(f, "deckelungAbzugControl"), "seAbzug")).Value = 5;
                    // The list holds one entry per analysis. Analysis 1's -500 exceeds 5 % of 5000
                    // = 250 and is cut to -250; analysis 2's -162.5 is under 250 and stays.
                    var caps = (List<LEAbzugData>)Ui.Field(Ui.Field(Ui.Field(f, "leControl2"), "leQualitaetsabzuegeControl"), "lstData");
                    Assert.Equal(-250, caps[0].Abzug, 6);
                    Assert.Equal(-162.5, caps[1].Abzug, 6);

                    // PSV 46 against 50 - 3 gets the factor of a gap of 1 (5 %). With the contract's
                    // limit of 10 below 50, 44 lies in the band but its gap of 3 has no factor, so
                    // the lot is not accepted and its deduction is gone.
                    object psvControl = Ui.Field(Ui.Field(f, "leControl2"), "psvControl");
                    LEInputData psv = ((List<LEInputData>)Ui.Field(psvControl, "lstData"))[0];
                    // 46 is 1 below the lower limit 50 - 3 = 47, so 5 % of 500 × 10 gives -250.
                    psv.SpinEditorIstWert.Value = 46;
                    Assert.Equal(-250, psv.MGA.AbzugPSV.Value, 6);
                    ((RadSpinEditor)Ui.Field(Ui.Field(f, "psvControl"), "seKeineUebernahmeUnterGrenze")).Value = 10;
                    psv.SpinEditorIstWert.Value = 44;
                    Assert.True(psv.MGA.KeineUebernahmePSV);
                    // A null AbzugInfo and a sum label that ends after the dash show that no
                    // amount is left for the lot.
                    Assert.Null(psv.AbzugInfo);
                    Assert.Equal("Summe Abzüge: - ", ((RadLabel)Ui.Field(psvControl, "lblSummeAbzuege")).Text);
                    // Back to the target 50, so neither a PSV deduction nor a no-acceptance
                    // reaches the model when the dialog is confirmed.
                    psv.SpinEditorIstWert.Value = 50;

                    // Both densities are set to at least 1000 before OK; the next test shows that
                    // a lower one is refused.
                    SetRaumdichte(f, 2400, 2400);
                    Ok(f);
                });

                Assert.Single(seen);
                SchichtModel sm = Model(main);
                LeistungserklaerungModel le = sm.LstLeistungserklaerungen.Single();
                // After OK the layer counts as calculated and the type test keeps the contract cap
                // of 5. The analysis keeps its uncapped -500: the cut to -250 only showed in the
                // per-analysis cap list.
                Assert.True(sm.MischgutCalculationOK);
                Assert.Equal(5, le.MaxMischgutAbzug);
                Assert.Equal(5.6, le.LstMischgutanalysen[0].Bindemittelgehalt.Value, 6);
                Assert.Equal(-500, le.LstMischgutanalysen[0].AbzugBindemittelgehalt.Value, 6);
                // The cores point at the returned analyses, so their mean density is the new one.
                Assert.All(sm.LstBohrkerne, bk => Assert.Equal(2400, bk.MWMGARaumdichte));
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void Mischgutuntersuchung_RefusesABulkDensityBelow1000()
        {
            MainForm main = Open(Layer());
            try
            {
                List<string> refused = null;
                Ui.Run(() => Ui.Call(main, "btnSchichtMischgutuntersuchung_Click"), f =>
                {
                    // Only analysis 2 gets 999, one below the 1000 kg/m³ minimum; analysis 1's
                    // 2400 is valid.
                    SetRaumdichte(f, 2400, 999);
                    refused = Ui.Run(() => Ok(f), Ui.Press(DialogResult.OK));
                    // The refused dialog stays open, so the test closes it by setting DialogResult
                    // to Cancel.
                    Assert.True(f.Visible);
                    f.DialogResult = DialogResult.Cancel;
                });

                Assert.Contains("Raumdichte kleiner als 1.000 kg/m³", refused.Single());
                // Cancelling leaves the layer uncalculated, as Layer built it.
                Assert.False(Model(main).MischgutCalculationOK);
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void Mischgutuntersuchung_KeepsEachCoresAnalysesOfItsOwnTypeTest()
        {
            // A second type test like the first; core 2 chose its analysis 2.
            SchichtModel sm = Layer();
            // The copy becomes type test 2, and its analyses are given type test number 2, so both
            // type tests hold analyses numbered 1 and 2.
            var le2 = (LeistungserklaerungModel)sm.LstLeistungserklaerungen[0].Clone();
            le2.Nummer = 2;
            le2.LstMischgutanalysen.ForEach(x => x.LeistungserklaerungNummer = 2);
            sm.LstLeistungserklaerungen.Add(le2);
            sm.LeistungsErklaerungAnzahl = 2;
            // Core 2 now points at analysis 2 of type test 2, which has the same analysis number
            // it had before. Only the type test number tells the two apart.
            sm.LstBohrkerne[1].LstAuswahlMischgutanalysen[0] = le2.LstMischgutanalysen[1];
            // Every analysis gets a valid density, so OK is expected to pass without any message.
            sm.LstLeistungserklaerungen.SelectMany(x => x.LstMischgutanalysen).ToList().ForEach(x => x.Raumdichte = 2400);
            MainForm main = Open(sm);
            try
            {
                Ui.Run(() => Ui.Call(main, "btnSchichtMischgutuntersuchung_Click"), f => Assert.Empty(Ui.Run(() => Ok(f))));
                // After the dialog returns, core 1 must still hold type test 1 analysis 1 and core
                // 2 type test 2 analysis 2.
                Assert.Equal(new[] { "TP 1 PR 1", "TP 2 PR 2" }, Model(main).LstBohrkerne.Select(bk =>
                    string.Join(" + ", bk.LstAuswahlMischgutanalysen.Select(x => $"TP {x.LeistungserklaerungNummer} PR {x.Nummer}"))));
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void Qualitaetsabzuege_ShowsTheTotalsOfAFullyCalculatedLayerWithTheirCaps()
        {
            SchichtModel sm = Layer();
            sm.MischgutCalculationOK = sm.SchichtCalculationOK = true;
            // Mix deductions -500 and -112.5 stay under the cap of 15 % of the type test's
            // 1000 m² × € 10.
            sm.LstLeistungserklaerungen[0].LstMischgutanalysen[0].AbzugBindemittelgehalt = -500;
            sm.LstLeistungserklaerungen[0].LstMischgutanalysen[1].AbzugSiebdurchgang0063 = -112.5;
            // Core 1's -900 is capped at 15 % of its 500 m² × € 10, core 2 keeps its -100.
            sm.LstBohrkerne[0].AbzugSchichtdicke = -400;
            sm.LstBohrkerne[0].AbzugVerdichtungsgrad = -500;
            sm.LstBohrkerne[1].AbzugHohlraumgehalt = -100;
            // Consumption: 1030 m² covered against 1000 m², 30 m² paid at € 10.
            foreach (BohrkernModel bk in sm.LstBohrkerne)
            {
                // 103 against 100 is a ratio of 1.03, which applied to 1000 m² gives the 1030 m²
                // named above.
                bk.MischgutverbrauchE_S = 100;
                bk.MischgutverbrauchE_I = 103;
                bk.MischgutverbrauchM2 = 15;
            }
            // The evenness deduction of -50 shows on its own control and is not part of the
            // -1462.5 total, since -850 + -612.5 already make that total.
            sm.LstEbenheit.Add(new EbenheitModel { Nummer = 1, AbzugEbenheit = -50 });
            MainForm main = Open(sm);
            try
            {
                var seen = Ui.Run(() => Ui.Call(main, "btnSchichtZusammenfassungQualitaetsabzuege_Click"), f =>
                {
                    var gesamt = (QAGesamtControl)Ui.Field(f, "qaGesamtControl");
                    // In order: asphalt -850, mix -500 + -112.5 = -612.5, their sum -1462.5, the
                    // maximum -2000 for the layer's € 10,000, and the billable total. The billable
                    // total equals the sum because the sum stays above -2000.
                    Assert.Equal(new[] { -850, -612.5, -1462.5, -2000, -1462.5 },
                        new[] { gesamt.AbzugAsphalt, gesamt.AbzugMischgut, gesamt.AbzugGesamt, gesamt.AbzugMax, gesamt.AbzugAnrechenbar });
                    Assert.Equal((-612.5).ToString("C2"), ((RadLabel)Ui.Field(Ui.Field(f, "qaLEControl"), "lblGesamtAbzugAbrechenbar")).Text);
                    Assert.Equal((-850.0).ToString("C2"), ((RadLabel)Ui.Field(Ui.Field(f, "qaSchichtDatenControl"), "lblGesamtAbzugAbrechenbar")).Text);
                    Assert.Equal(-50, ((QAEbenheitControl)Ui.Field(f, "qaEbenheitControl")).AbzugAnrechenbar);
                    // 30 m² × € 10 = 300, positive because it is paid rather than deducted.
                    Assert.Equal(300, ((QAMischgutverbrauchControl)Ui.Field(f, "qaMischgutverbrauchControl")).MischgutverbrauchAnrechenbar, 6);
                    // No custom deductions are set, so their control is hidden.
                    Assert.False(((Control)Ui.Field(f, "qaCustomAbzuegeControl")).Visible);

                    // The contract's project cap of 10 % of 1000 m² × € 10 limits the total.
                    ((RadSpinEditor)Ui.Field(Ui.Field(f, "anforderungControl"), "seAbzug")).Value = 10;
                    // 10 % of 10000 = 1000 is now smaller than the 1462.5 sum, so the billable
                    // total drops to -1000.
                    Assert.Equal(-1000, gesamt.AbzugAnrechenbar);
                    Ok(f);
                });

                Assert.Single(seen);
                // The project cap must reach the project model, read here through the ModelData
                // getter of the generalData control.
                var bm = (BauprojektModel)Ui.Call(Ui.Field(main, "generalData"), "get_ModelData");
                Assert.Equal(10, bm.MaxGesamtAbzug);
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void Qualitaetsabzuege_CapsEachCoreWithTheLayersOwnCap()
        {
            SchichtModel sm = Layer();
            sm.MischgutCalculationOK = sm.SchichtCalculationOK = true;
            // The layer's cap of 5 % ("Schichtdicke etc.", "Deckelung") limits core 1's -900 to
            // 5 % of its 500 m² × € 10; core 2 keeps its -100.
            sm.MaxMischgutAbzug = 5;
            sm.LstBohrkerne[0].AbzugVerdichtungsgrad = -900;
            sm.LstBohrkerne[1].AbzugHohlraumgehalt = -100;
            MainForm main = Open(sm);
            try
            {
                Ui.Run(() => Ui.Call(main, "btnSchichtZusammenfassungQualitaetsabzuege_Click"), f =>
                {
                    // Both the label and the summary control show the capped -250 + -100 = -350,
                    // not the raw -1000.
                    Assert.Equal((-350.0).ToString("C2"), ((RadLabel)Ui.Field(Ui.Field(f, "qaSchichtDatenControl"), "lblGesamtAbzugAbrechenbar")).Text);
                    Assert.Equal(-350, ((QAGesamtControl)Ui.Field(f, "qaGesamtControl")).AbzugAsphalt);
                    Ok(f);
                });
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void ZuordnungTyppruefungen_DividesTheAreaAssignsTheAnalysesAndSplitsACore()
        {
            SchichtModel sm = Layer();
            // With no type tests, no cores and the assignment flag false, the dialog has to create
            // both.
            sm.LstLeistungserklaerungen = null;
            sm.LstBohrkerne = null;
            sm.LEZuordnungOK = false;
            MainForm main = Open(sm);
            try
            {
                List<string> refused = null;
                Ui.Run(() => Ui.Call(main, "btnSchichtZuordnungCE_Click"), f =>
                {
                    // Two analyses for type test 1, sharing the layer's area.
                    ((RadDropDownList)Ui.Field(f, "ddlProbenCount")).SelectedIndex = 1;
                    object mgaControl = Ui.Field(f, "mgaControl");
                    // The area button shares the layer's 1000 m² as 500 + 500, the split asserted
                    // at the end.
                    Ui.Call(mgaControl, "btnPrueflosflaeche_Click");
                    Assert.True((bool)Ui.Call(mgaControl, "FlaecheOK"));

                    // Cores whose areas do not add up to the layer's are refused.
                    var bohrkerne = (Control)Ui.Field(f, "bohrkernControl");
                    var rows = (TableLayoutPanel)Ui.Field(bohrkerne, "tlpData");
                    ((RadSpinEditor)rows.GetControlFromPosition(1, 0)).Value = 400;
                    Ui.Call(bohrkerne, "btnSelectAllMGA_Click");
                    refused = Ui.Run(() => Ok(f), Ui.Press(DialogResult.OK));

                    // "Eingrenzung" splits core 1 into 1 and 1A, 200 m² each.
                    Ui.Run(() => Ui.Click(rows.GetControlFromPosition(3, 0)), e =>
                    {
                        ((RadSpinEditor)Ui.Field(e, "seAnzahl")).Value = 1;
                        // Adds seAnzahl new cores to the split before it is confirmed.
                        Ui.Call(e, "BtnAddBK_Click");
                        Ok(e);
                    });
                    // Three rows now: 1, 1A and 2.
                    Assert.Equal(3, rows.RowCount);
                    // The area button runs again after the split, and the analyses are selected
                    // again so the new core 1A gets them too.
                    Ui.Call(bohrkerne, "btnPrueflosflaeche_Click");
                    Ui.Call(bohrkerne, "btnSelectAllMGA_Click");
                    Ok(f);
                });

                Assert.Contains("Summe der Prüflosflächen der Bohrkerne", refused.Single());
                SchichtModel result = Model(main);
                Assert.True(result.LEZuordnungOK);
                // The analyses keep 500 m² each after the cores' areas are redistributed.
                Assert.Equal(new float[] { 500, 500 }, result.LstLeistungserklaerungen.Single().LstMischgutanalysen.Select(x => x.Prueflosflaeche));
                Assert.Equal(new[] { "1", "1A", "2" }, result.LstBohrkerne.Select(x => x.Bezeichnung).OrderBy(x => x));
                // BohrkernAnzahl follows the split from 2 to 3.
                Assert.Equal(3, result.BohrkernAnzahl);
                Assert.All(result.LstBohrkerne, bk => Assert.Equal(new[] { 1, 2 }, bk.LstAuswahlMischgutanalysen.Select(x => x.Nummer)));
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void ZuordnungTyppruefungen_ChecksEveryCoreAfterAWarningTheUserAccepted()
        {
            SchichtModel sm = Layer();
            // The larger layer area lets core 1 be set to 3000 m² further down.
            sm.Flaeche = 3000;
            MainForm main = Open(sm);
            try
            {
                List<string> eingrenzung = null, zuordnung = null;
                Ui.Run(() => Ui.Call(main, "btnSchichtZuordnungCE_Click"), f =>
                {
                    var rows = (TableLayoutPanel)Ui.Field(Ui.Field(f, "bohrkernControl"), "tlpData");
                    // Core 1 (500 m²) split in three: 1 gets under 20 % and is accepted, but the
                    // three together hold more than the 500 m².
                    Ui.Run(() => Ui.Click(rows.GetControlFromPosition(3, 0)), e =>
                    {
                        ((RadSpinEditor)Ui.Field(e, "seAnzahl")).Value = 2;
                        Ui.Call(e, "BtnAddBK_Click");
                        var bk = ((RadGridView)Ui.Field(e, "gvBK")).Rows.ToList();
                        // 50 is under 20 % of 500 = 100, which only warns. 50 + 300 + 300 = 650
                        // exceeds 500, which is refused.
                        bk[0].Cells[1].Value = 50f;
                        bk[1].Cells[1].Value = bk[2].Cells[1].Value = 300f;
                        // The area warning is accepted and the sum check still refuses. The split
                        // dialog is then cancelled, so core 1 stays whole.
                        eingrenzung = Ui.Run(() => Ok(e), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK));
                        e.DialogResult = DialogResult.Cancel;
                    });

                    // Core 1 over 2,000 m² is accepted, but core 2 has no area.
                    ((RadSpinEditor)rows.GetControlFromPosition(1, 0)).Value = 3000;
                    ((RadSpinEditor)rows.GetControlFromPosition(1, 1)).Value = 0;
                    zuordnung = Ui.Run(() => Ok(f), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK));
                    // The refused dialog stays open and is cancelled, so nothing is returned to
                    // the layer.
                    Assert.True(f.Visible);
                    f.DialogResult = DialogResult.Cancel;
                });

                // In both dialogs the warning comes first and the refusal second.
                Assert.Contains("Bei Bohrkern 1 ist die Fläche kleiner als 20 %", eingrenzung[0]);
                Assert.Contains("Die Summe der Flächen darf nicht größer", eingrenzung[1]);
                Assert.Contains("größer als 2.000 m²", zuordnung[0]);
                Assert.Contains("Mindestens eine Prüflosfläche ist 0 m²!", zuordnung[1]);
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void ZuordnungTyppruefungen_AssignsTheAnalysesOfATypeTestNeverShown()
        {
            // The dialog adds type test 2 with one analysis; it is never shown.
            SchichtModel sm = Layer();
            // The layer asks for two type tests while its model holds only one.
            sm.LeistungsErklaerungAnzahl = 2;
            MainForm main = Open(sm);
            try
            {
                Ui.Run(() => Ui.Call(main, "btnSchichtZuordnungCE_Click"), f =>
                {
                    // Selecting all analyses also includes the analysis of the type test the
                    // dialog added.
                    Ui.Call(Ui.Field(f, "bohrkernControl"), "btnSelectAllMGA_Click");
                    Assert.Empty(Ui.Run(() => Ok(f)));
                });

                // Every core ends with three analyses, ordered by type test and then by number.
                Assert.All(Model(main).LstBohrkerne, bk => Assert.Equal(new[] { (1, 1), (1, 2), (2, 1) },
                    bk.LstAuswahlMischgutanalysen.Select(x => (x.LeistungserklaerungNummer, x.Nummer))));
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void ZuordnungTyppruefungen_SplitsARenamedCoreAndKeepsTheOtherCoresEdits()
        {
            MainForm main = Open(Layer());
            try
            {
                Ui.Run(() => Ui.Call(main, "btnSchichtZuordnungCE_Click"), f =>
                {
                    var rows = (TableLayoutPanel)Ui.Field(Ui.Field(f, "bohrkernControl"), "tlpData");
                    // Core 1: 600 m² and analysis 2 as well; core 2: renamed, 400 m², split in two.
                    ((RadSpinEditor)rows.GetControlFromPosition(1, 0)).Value = 600;
                    ((RadCheckedListDataItem)((RadCheckedDropDownList)rows.GetControlFromPosition(2, 0)).Items[1]).Checked = true;
                    // Column 0 holds the name, so the split has to derive "BK 2A" from the new
                    // name.
                    rows.GetControlFromPosition(0, 1).Text = "BK 2";
                    ((RadSpinEditor)rows.GetControlFromPosition(1, 1)).Value = 400;
                    // Splitting core 2 halves its 400 m² into 200 + 200 and gives both parts its
                    // single analysis 2.
                    Ui.Run(() => Ui.Click(rows.GetControlFromPosition(3, 1)), e =>
                    {
                        ((RadSpinEditor)Ui.Field(e, "seAnzahl")).Value = 1;
                        Ui.Call(e, "BtnAddBK_Click");
                        Ok(e);
                    });
                    Assert.Empty(Ui.Run(() => Ok(f)));
                });

                // Ordered by name. Core 1 keeps its 600 m² and both analyses, so splitting core 2
                // did not reset core 1's row.
                Assert.Equal(new[] { "1: 600 m², 1 2", "BK 2: 200 m², 2", "BK 2A: 200 m², 2" }, Model(main).LstBohrkerne.OrderBy(x => x.Bezeichnung)
                    .Select(x => $"{x.Bezeichnung}: {x.Prueflosflaeche} m², " + string.Join(" ", x.LstAuswahlMischgutanalysen.Select(m => m.Nummer))));
            }
            finally
            {
                Ui.Close(main);
            }
        }
    }
}
