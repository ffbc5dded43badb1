/*
 * Drives MainForm's layer editor and its two thickness dialogs through private handlers and
 * fields, reached by name through Ui. Each test starts a MainForm and closes it in finally, so a
 * failed assertion still closes it. Test data comes from Layer1, Layer2 and Layer: these build
 * whole SchichtModel objects with cores, and the tests assign them to the overview's
 * SchichtModels. The dialog tests pass Ui.Run a callback that gets the opened form, acts on it
 * while it is open, and lets it close. Afterwards the tests check what the overview's selected
 * layer holds.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using AsBer.Schichtdicke;
using AsBer.UserControls;
using AsBer.UserControls.Schichtdicke;
using AsBerData.Models;
using Telerik.WinControls.UI;
using Xunit;
using ZenmeVia;

namespace AsBer.Tests
{
    /// <summary>
    /// The layer editor on the "Schichten" tab, and the dialogs "Schichtdicke etc." and
    /// "Zusammenfassung Schichtdicken" as MainForm opens them on layers of the seeded rule set
    /// (road type 1; layer 2 is mix type T1: thickness ≥ 95 % / k.Ü. below 80 % of the Solldicke,
    /// f 0.05; compaction ≥ 97 / k.Ü. below 94, f 0.01; bond ≥ 1.0 / k.Ü. below 0.6, f 0.5;
    /// voids 3–6 / k.Ü. above 8, f 0.02, minimum 1 %; over-consumption 3 %).
    /// </summary>
    public class SchichtdickeTests
    {
        [Fact]
        public void Schichten_AddsUpToFiveLayers_MovesAndDeletes()
        {
            MainForm form = Ui.StartMainForm();
            try
            {
                SchichtOverviewControl overview = OpenSchichten(form);
                // Six adds against a limit of five: the sixth is expected to change nothing and to
                // leave the add button disabled.
                for (int i = 0; i < 6; i++)
                    Ui.Call(form, "btnStartSchichtenAdd_Click");

                Assert.Equal(new[] { "OS", "OS-1", "OS-2", "OS-3", "OS-4" }, overview.SchichtModels.Select(x => x.SchichtName));
                Assert.False(((RadButtonElement)Ui.Field(form, "btnSchichtAdd")).Enabled);

                // After the move up, the test expects the moved model to be named OS and the model
                // still held by controls[0] to be number 2, so names and numbers follow position.
                var controls = (List<SchichtControl>)Ui.Field(overview, "lstSchichtControls");
                SchichtModel second = controls[1].Model;
                controls[1].Selected = true;
                Ui.Call(form, "btnSchichtMoveUp_Click");
                Assert.Equal("OS", second.SchichtName);
                Assert.Equal(2, controls[0].Model.Nummer);
                Ui.Call(form, "btnSchichtMoveDown_Click");
                // Two moves down take the moved layer from position 1 to position 3.
                Ui.Call(form, "btnSchichtMoveDown_Click");
                Assert.Equal(3, second.Nummer);

                // Deleting removes the selected layer, which is still second's. The rest are
                // expected renumbered 1 to 4, the selection on controls[0], and add enabled again
                // at four layers.
                Ui.Call(form, "btnStartSchichtenDelete_Click");
                Assert.Equal(new[] { 1, 2, 3, 4 }, overview.SchichtModels.Select(x => x.Nummer));
                Assert.DoesNotContain(second, overview.SchichtModels);
                Assert.Same(controls[0], overview.SelectedSchichtControl);
                Assert.True(((RadButtonElement)Ui.Field(form, "btnSchichtAdd")).Enabled);
            }
            finally
            {
                Ui.Close(form);
            }
        }

        [Fact]
        public void Schicht_NamesTheMixByType_BillsByTonnes_AndAnAreaChangeClearsTheFlags()
        {
            MainForm form = Ui.StartMainForm();
            try
            {
                SchichtOverviewControl overview = OpenSchichten(form);
                Ui.Call(form, "btnStartSchichtenAdd_Click");
                SchichtControl sc = overview.SelectedSchichtControl;

                ((RadDropDownListEnhanced)Ui.Field(sc, "ddlTyp")).SelectedIndex = 1;
                // Index 1 is the T1 type; the expected name joins AC, grain size 16, trag and
                // binder 50/70, then T1 and G4.
                Assert.Equal("AC 16 trag 50/70, T1, G4", ((Control)Ui.Field(sc, "tbMischgutBezeichnung")).Text);

                // The flags are set true first, so the assertion below shows that the area change
                // cleared each of them.
                sc.Model.LEZuordnungOK = sc.Model.MischgutCalculationOK = sc.Model.SchichtCalculationOK = true;
                Spin(sc, "seFlaecheM2").Value = 1000;
                Assert.False(sc.Model.LEZuordnungOK || sc.Model.MischgutCalculationOK || sc.Model.SchichtCalculationOK);

                // 120 t on 1000 m² at 2400 kg/m³ are 120 kg/m², i.e. 5 cm; 80 €/t make 9.60 €/m².
                ((RadRadioButton)Ui.Field(sc, "rbTonnen")).IsChecked = true;
                Spin(sc, "seEinbauTonnen").Value = 120;
                Spin(sc, "seMWRaumdichte").Value = 2400;
                Spin(sc, "seEinheitspreisProTonne").Value = 80;

                // Only one layer was added, so Single finds it; Flaeche keeps the 1000 m² set
                // before billing switched to tonnes.
                SchichtModel sm = overview.SchichtModels.Single();
                Assert.True(sm.AbrechnungNachTonnen && sm.AbrechnungNachTonnenOK);
                Assert.Equal(1000f, sm.Flaeche);
                Assert.Equal(5f, sm.Solldicke);
                Assert.Equal(9.60m, sm.Einheitspreis);
            }
            finally
            {
                Ui.Close(form);
            }
        }

        [Fact]
        public void SchichtdickeEtc_GivesEachCriterionsDeduction_RefusesALowDensity_AndReturnsTheLayer()
        {
            MainForm form = Ui.StartMainForm();
            try
            {
                SchichtOverviewControl overview = OpenSchichten(form);
                // BK 1 is inside every band, BK 2 lies between band and limit on every criterion,
                // and BK 3 is beyond every limit. BK 2's 7.8 cm is overwritten with 7.0 in the
                // dialog.
                SchichtModel layer = Layer2(("BK 1", 9.0, 2376, 1.1, 5.0), ("BK 2", 7.8, 2280, 0.8, 7.0), ("BK 3", 6.0, 2208, 0.5, 9.0));
                // Set false so that a true value on the result shows that the dialog's OK
                // recalculated the layer.
                layer.SchichtCalculationOK = false;
                overview.SchichtModels = new List<SchichtModel> { Layer1(("BK 1", 4.0), ("BK 2", 4.0), ("BK 3", 4.0)), layer };
                ((List<SchichtControl>)Ui.Field(overview, "lstSchichtControls"))[1].Selected = true;

                SchichtdickeAddEdit dialog = null;
                List<string> refused = null;
                Ui.Run(() => Ui.Call(form, "btnSchichtenDicke_Click"), f =>
                {
                    dialog = (SchichtdickeAddEdit)f;
                    var sd1 = (SD1Control)Ui.Field(dialog, "sdControl1");
                    var btnOK = (Control)Ui.Field(dialog, "btnOK");
                    // Typed into SD1 the thickness goes to the core at once: 7.0 cm lie 0.6 cm
                    // under the Sollwert of 7.60 cm.
                    ((List<SDSchichtdickeInputData>)Ui.Field(sd1, "lstData"))[1].SpinEditorIstWert.Value = 7.0m;
                    // A new layer's bond check starts switched off; the user switches it on.
                    Ui.Click((Control)Ui.Field(Ui.Field(Ui.Field(dialog, "sdControl2"), "sdSchichtverbundInputControl"), "cbMain"));
                    // Index 2 is the third core row, BK 3.
                    Density(sd1, 2).Value = 900;
                    // The test expects this click to be refused with exactly one message; after
                    // 2208 is put back, the second click is accepted.
                    refused = Ui.Run(() => Ui.Click(btnOK), Ui.Press(DialogResult.OK));
                    Density(sd1, 2).Value = 2208;
                    Ui.Click(btnOK);
                });

                Assert.Contains("Bei mindestens einem Bohrkern ist die Raumdichte kleiner als 1.000 kg/m³!", Assert.Single(refused));

                SchichtModel result = overview.SelectedSchichtControl.Model;
                // The dialog is expected to hand back a new model in place of layer rather than
                // edit layer itself.
                Assert.NotSame(layer, result);
                Assert.True(result.SchichtCalculationOK && result.SchichtverbundEnabled);
                BohrkernModel[] bk = result.LstBohrkerne.OrderBy(x => x.Bezeichnung).ToArray();
                Assert.Equal(7.0, bk[1].Schichtdicke);

                // Inside the band: no deduction; in the band: round(diff², 3) · 500 m² · 20 €/m² · f;
                // beyond: no deduction and "keine Übernahme".
                Assert.Equal(new double?[] { 0, -180, null }, bk.Select(x => x.AbzugSchichtdicke));
                // BK 3's 6.0 cm lies below 80 % of 8 cm, which is 6.40 cm; BK 2's −180 is 0.6² =
                // 0.36 · 500 · 20 · 0.05.
                Assert.Equal(new[] { false, false, true }, bk.Select(x => x.KeineUebernahmeSchichtdicke));
                // Each core's Raumdichte is taken over the analysis' 2400 kg/m³: 2376 gives 99,
                // 2280 gives 95, 2208 gives 92.
                Assert.Equal(new double?[] { 99, 95, 92 }, bk.Select(x => x.Verdichtungsgrad));
                // BK 2: 97 − 95 = 2, and 2² · 500 · 20 · 0.01 = 400; BK 3's 92 lies below 94.
                Assert.Equal(new double?[] { 0, -400, null }, bk.Select(x => x.AbzugVerdichtungsgrad));
                Assert.Equal(new[] { false, false, true }, bk.Select(x => x.KeineUebernahmeVerdichtungsgrad));
                // BK 2: 1.0 − 0.8 = 0.2, and 0.04 · 10000 € · 0.5 = 200; BK 3's 0.5 lies below
                // 0.6.
                Assert.Equal(new double?[] { 0, -200, null }, bk.Select(x => x.AbzugSchichtverbund));
                Assert.Equal(new[] { false, false, true }, bk.Select(x => x.KeineUebernahmeSchichtverbund));
                // BK 2: 7.0 − 6 = 1, and 1 · 10000 € · 0.02 = 200; BK 3's 9.0 lies above 8.
                Assert.Equal(new double?[] { 0, -200, null }, bk.Select(x => x.AbzugHohlraumgehalt));
                Assert.Equal(new[] { false, false, true }, bk.Select(x => x.KeineUebernahmeHohlraumgehalt));

                // The layer sum leaves out the core without acceptance; the cap (15 % of 10000 €)
                // is not reached.
                var qa = (SDQualitaetsabzuegeControl)Ui.Field((SD2Control)Ui.Field(dialog, "sdControl2"), "sdQualitaetsabzuegeControl");
                // −980 is BK 2's −180 − 400 − 200 − 200, plus BK 1's zeros. The third argument
                // makes xUnit compare to 2 decimal places.
                Assert.Equal(-980, qa.SumAbzug, 2);
            }
            finally
            {
                Ui.Close(form);
            }
        }

        [Fact]
        public void SchichtdickeEtc_CreditsExtraMixUpToTheCaps()
        {
            MainForm form = Ui.StartMainForm();
            try
            {
                SchichtOverviewControl overview = OpenSchichten(form);
                // Both cores are thicker than the Solldicke, and their density, bond and voids are
                // all inside the bands, so only the extra mix matters.
                overview.SchichtModels = new List<SchichtModel> { Layer1(("BK 1", 4.0), ("BK 2", 4.0)), Layer2(("BK 1", 9.0, 2400, 1.1, 5.0), ("BK 2", 9.0, 2400, 1.1, 5.0)) };
                ((List<SchichtControl>)Ui.Field(overview, "lstSchichtControls"))[1].Selected = true;

                var labels = new Dictionary<string, string>();
                Ui.Run(() => Ui.Call(form, "btnSchichtenDicke_Click"), f =>
                {
                    var verbrauch = Ui.Field((SD1Control)Ui.Field(f, "sdControl1"), "sdMischgutverbrauchInputControl");
                    // The label texts are read while the dialog is still open, before OK closes
                    // it.
                    foreach (string name in new[] { "lblSollMischgutverbrauch", "lblIstMischgutverbrauch", "lblMaxMischgutverbrauch", "lblSummeAbzuege", "lblSummeAbzuegeEuro" })
                        labels[name] = ((Control)Ui.Field(verbrauch, name)).Text;
                    Ui.Click((Control)Ui.Field(f, "btnOK"));
                });

                // Each core: 9.0 cm credited only up to 8.40 cm (Solldicke + 5 %), so
                // E(I) = 500 · 8.40 · 2400 · 1e-5 = 100.80 t against E(S) = 500 · 8 · 2400 · 97 · 1e-7
                // = 93.12 t; the 7.68 t are 7.68 · 100/8 / (2.4 · 0.97) = 41.24 m².
                foreach (BohrkernModel bk in overview.SelectedSchichtControl.Model.LstBohrkerne)
                {
                    // Only MischgutverbrauchTonnen is rounded here; the other three are compared
                    // as they come, so they must already be rounded to 2 decimals.
                    Assert.Equal(new double?[] { 100.80, 93.12, 7.68, 41.24 },
                        new[] { bk.MischgutverbrauchE_I, bk.MischgutverbrauchE_S, Math.Round(bk.MischgutverbrauchTonnen.Value, 2), bk.MischgutverbrauchM2 });
                }

                // The credit is capped at 3 % of ∑ E(S) in t and of the area in m²: 30 m² · 20 €/m².
                Assert.Equal(string.Format("∑ E (S): {0:N2} t | {1:N2} m²", 186.24, 1000.0), labels["lblSollMischgutverbrauch"]);
                // 201.60 t is 2 · 100.80; 1082.48 m² is the 1000 m² plus 2 · 41.24.
                Assert.Equal(string.Format("∑ E (I): {0:N2} t | {1:N2} m²", 201.60, 1082.48), labels["lblIstMischgutverbrauch"]);
                // 3 % of 186.24 t is 5.5872, shown as 5.59; 3 % of 1000 m² is 30.
                Assert.Equal(string.Format("Max. Mehrverbrauch ({0} %): {1:N2} t | {2:N2} m²", 0.03 * 100, 5.59, 30.0), labels["lblMaxMischgutverbrauch"]);
                // The raw extra of 2 · 7.68 = 15.36 t and 2 · 41.24 = 82.48 m² exceeds both caps,
                // so the caps are what is credited.
                Assert.Equal(string.Format("Summe Vergütung: {0:N2} t | {1:N2} m²", 5.59, 30.0), labels["lblSummeAbzuege"]);
                Assert.Equal(string.Format("Summe Vergütung: {0:C2}", 600.0), labels["lblSummeAbzuegeEuro"]);
            }
            finally
            {
                Ui.Close(form);
            }
        }

        [Fact]
        public void ZusammenfassungSchichtdicken_MarksACoreWhoseTotalThicknessFallsShortByMoreThanAllowed()
        {
            MainForm form = Ui.StartMainForm();
            try
            {
                SchichtOverviewControl overview = OpenSchichten(form);
                overview.SchichtModels = new List<SchichtModel>
                {
                    Layer1(("BK 1", 4.0), ("BK 2", 3.5)),
                    Layer2(("BK 1", 7.8, 2376, 1.1, 5.0), ("BK 2", 7.0, 2376, 1.1, 5.0))
                };

                var abweichung = new List<(string Text, System.Drawing.Color Back)>();
                Ui.Run(() => Ui.Call(form, "btnSchichtZusammenfassungUebersicht_Click"), f =>
                {
                    var tlp = (TableLayoutPanel)Ui.Field(Ui.Field(f, "sdZusammenfassungControl"), "tlpMain");
                    // Row 0 is skipped; from row 1 on, each row's last column is read as one
                    // core's deviation.
                    for (int row = 1; row < tlp.RowCount; row++)
                    {
                        Control lbl = tlp.GetControlFromPosition(tlp.ColumnCount - 1, row);
                        abweichung.Add((lbl.Text, lbl.BackColor));
                    }
                    // Setting DialogResult on a form shown modally closes it.
                    f.DialogResult = DialogResult.Cancel;
                });

                // Against 4 + 8 cm with 1.0 cm allowed: 11.8 cm pass, 10.5 cm do not.
                Assert.Equal(new[] { (-0.2).ToString("F2"), (-1.5).ToString("F2") }, abweichung.Select(x => x.Text));
                // Utils.ColorOK and Utils.ColorlKeineUebernahme.
                Assert.Equal(new[] { System.Drawing.Color.LightGreen, System.Drawing.Color.Salmon }, abweichung.Select(x => x.Back));
            }
            finally
            {
                Ui.Close(form);
            }
        }

        /// <summary>
        /// Selects the Schichten ribbon tab before returning the overview field, as a user would
        /// open it.
        /// </summary>
        private static SchichtOverviewControl OpenSchichten(MainForm form)
        {
            ((RibbonTab)Ui.Field(form, "ribbonTabSchichten")).IsSelected = true;
            return (SchichtOverviewControl)Ui.Field(form, "schichtOverview");
        }

        private static RadSpinEditorEnhanced Spin(Control owner, string name)
        {
            return (RadSpinEditorEnhanced)Ui.Field(owner, name);
        }

        /// <summary>
        /// The density editor of the core in row index of SD1.
        /// </summary>
        private static RadSpinEditorEnhanced Density(SD1Control sd1, int index)
        {
            // Column 6 and row offset 7 are fixed grid positions in tlpSchichtdicke. If that
            // layout changes, the cast throws on another control type or yields null on an empty
            // cell.
            return (RadSpinEditorEnhanced)((TableLayoutPanel)Ui.Field(sd1, "tlpSchichtdicke")).GetControlFromPosition(6, 7 + index);
        }

        /// <summary>
        /// Layer 1: AC deck A2 11, Solldicke 4 cm, cores with a thickness only.
        /// </summary>
        private static SchichtModel Layer1(params (string Name, double Dicke)[] cores)
        {
            // Every core gets density 2400, bond 1.0 and voids 4.0, so only its thickness varies.
            return Layer(1, 1, 11, 3, 1, 4, cores.Select(x => (x.Name, x.Dicke, 2400.0, 1.0, 4.0)).ToArray());
        }

        /// <summary>
        /// Layer 2: AC trag T1 16 50/70, Solldicke 8 cm, primer 1; each core 500 m² at 20 €/m²,
        /// the mix analysis' density 2400 kg/m³.
        /// </summary>
        private static SchichtModel Layer2(params (string Name, double Dicke, double Raumdichte, double Verbund, double Hohlraum)[] cores)
        {
            return Layer(2, 2, 16, 1, 2, 8, cores);
        }

        private static SchichtModel Layer(int nummer, long typ, int groesstkorn, long bindemittel, long gestein, float solldicke, (string Name, double Dicke, double Raumdichte, double Verbund, double Hohlraum)[] cores)
        {
            // One analysis is shared by the single declaration and every core. Its
            // Prueflosflaeche, like the layer's Flaeche, is 500 m² per core, so three cores give
            // 1500 m². Its Raumdichte of 2400 is what the core densities are measured against.
            var mga = new LeistungserklaerungMGAModel { LeistungserklaerungNummer = 1, Nummer = 1, Prueflosflaeche = 500 * cores.Length, Raumdichte = 2400 };
            // Einheitspreis 20 €/m² on 500 m² per core gives each core the 10000 € that the
            // deductions scale with.
            return new SchichtModel(nummer)
            {
                MischgutTypID = typ,
                Groesstkorn = groesstkorn,
                BindemittelSorteID = bindemittel,
                GesteinsklasseID = gestein,
                Solldicke = solldicke,
                Flaeche = 500 * cores.Length,
                Einheitspreis = 20,
                VorspritzmittelBitumenArtID = 1,
                LeistungsErklaerungAnzahl = 1,
                BohrkernAnzahl = cores.Length,
                LstLeistungserklaerungen = new List<LeistungserklaerungModel>
                {
                    new LeistungserklaerungModel { Nummer = 1, AnzahlMGA = 1, LstMischgutanalysen = new List<LeistungserklaerungMGAModel> { mga } }
                },
                LstBohrkerne = cores.Select((x, i) => new BohrkernModel
                {
                    Nummer = i + 1,
                    Bezeichnung = x.Name,
                    Prueflosflaeche = 500,
                    Schichtdicke = x.Dicke,
                    Raumdichte = x.Raumdichte,
                    Schichtverbund = x.Verbund,
                    Hohlraumgehalt = x.Hohlraum,
                    LstAuswahlMischgutanalysen = new List<LeistungserklaerungMGAModel> { mga }
                }).ToList()
            };
        }
    }
}
