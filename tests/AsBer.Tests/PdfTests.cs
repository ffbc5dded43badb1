/*
 * End-to-end tests of the PDF export dialog. A project file is written, the main window is started
 * on it and the dialog's checkboxes are set. The written PDF is then converted to text with the
 * pdftotext tool so its content can be asserted. Layer builds a layer whose deductions add up to
 * known totals. One test checks that an empty layer choice is refused and that the totals appear;
 * the other checks that limit tables the dialog greys out are left out.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using AsBer.UserControls;
using AsBerData.Models;
using Telerik.WinControls.Enumerations;
using Telerik.WinControls.UI;
using Xunit;

namespace AsBer.Tests
{
    /// <summary>
    /// "PDF-Dokument erstellen" as the main window opens it, on a project of two calculated layers
    /// of the seed's mix type 1 on road type 1.
    /// </summary>
    public class PdfTests
    {
        /// <summary>
        /// 1000 m² at € 10/m², one type test with one analysis of 1000 m², two cores of 500 m²;
        /// the analysis and core 1 carry one deduction each, both below their caps.
        /// </summary>
        private static SchichtModel Layer(int nummer, double abzugMischgut, double abzugSchichtdicke)
        {
            var sm = new SchichtModel(nummer)
            {
                MischgutTypID = 1, Groesstkorn = 8, BindemittelSorteID = 3, GesteinsklasseID = 1, VorspritzmittelBitumenArtID = -1,
                Solldicke = 4, Flaeche = 1000, Einheitspreis = 10, LeistungsErklaerungAnzahl = 1, BohrkernAnzahl = 2
            };
            // A single analysis of 1000 m² is shared by both cores; the expected totals count its
            // deduction once per layer.
            var mga = new LeistungserklaerungMGAModel { LeistungserklaerungNummer = 1, Nummer = 1, Prueflosflaeche = 1000, AbzugBindemittelgehalt = abzugMischgut };
            sm.LstLeistungserklaerungen = new List<LeistungserklaerungModel>
            {
                new LeistungserklaerungModel(sm) { Nummer = 1, AnzahlMGA = 1, LstMischgutanalysen = new List<LeistungserklaerungMGAModel> { mga } }
            };
            sm.LstBohrkerne = Enumerable.Range(1, 2).Select(i => new BohrkernModel
            {
                Nummer = i, Bezeichnung = i.ToString(), Prueflosflaeche = 500, Schichtdicke = 4,
                LstAuswahlMischgutanalysen = new List<LeistungserklaerungMGAModel> { mga }
            }).ToList();
            // Only core 1 gets the thickness deduction; core 2 stays at zero.
            sm.LstBohrkerne[0].AbzugSchichtdicke = abzugSchichtdicke;
            return sm;
        }

        private static string PdfText(string file)
        {
            // UseShellExecute must be false to redirect standard output, and the trailing "-"
            // makes pdftotext write the text there instead of to a file.
            using (Process p = Process.Start(new ProcessStartInfo("pdftotext", $"-layout \"{file}\" -") { UseShellExecute = false, RedirectStandardOutput = true }))
            {
                // Reading to the end before WaitForExit keeps the child process from blocking on a
                // full output pipe.
                string text = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                return text;
            }
        }

        [Fact]
        public void PdfDokument_HoldsTheChosenLayersWithTheirTotals_AndRefusesAnEmptyChoice()
        {
            string project = Path.Combine(Path.GetTempPath(), "PdfTests.fsvaab");
            string pdf = Path.Combine(Path.GetTempPath(), "PdfTests.pdf");
            // A PDF left from an earlier run is removed, so the text read later can only come from
            // this run.
            File.Delete(pdf);
            using (var f = File.Create(project))
            {
                // Layer 1 carries -500 for the mix and -400 for a core; layer 2 carries -300 and
                // -100.
                ProtoBuf.Serializer.Serialize(f, new BauprojektModel
                {
                    Erstelldatum = DateTime.Today, Stichtag = DateTime.Today, StrassentypID = 1, BnlwID = 1, Strasse = "B 317",
                    Schichten = new List<SchichtModel> { Layer(1, -500, -400), Layer(2, -300, -100) }
                });
            }
            MainForm main = null;
            Assert.Empty(Ui.Run(() => main = Ui.StartMainForm(project)));
            try
            {
                List<string> refused = null, saved = null;
                Ui.Run(() => Ui.Call(main, "btnSchichtZusammenfassungPDF_Click"), f =>
                {
                    var layers = ((RadCheckedListBox)Ui.Field(f, "clbSchichten")).Items;
                    var summary = (RadCheckBox)Ui.Field(f, "cbSchichtdicke");
                    var ok = (Control)Ui.Field(f, "btnOK");
                    // All layers and the summary checkbox are turned off, which is the empty
                    // choice that must be refused.
                    foreach (ListViewDataItem item in layers)
                        item.CheckState = ToggleState.Off;
                    summary.Checked = false;
                    refused = Ui.Run(() => Ui.Click(ok), Ui.Press(DialogResult.OK));
                    // The refused dialog stays open and is reused for the valid choice.
                    Assert.True(f.Visible);

                    summary.Checked = true;
                    layers[0].CheckState = layers[1].CheckState = ToggleState.On;
                    // Without a PDF viewer here, opening the written file fails with a message.
                    saved = Ui.Run(() => Ui.Click(ok), Ui.FileName(pdf), Ui.Press(DialogResult.OK));
                });

                Assert.Contains("Es muss zumindest eine Schicht", refused.Single());
                // Only an error while writing the PDF fails the test; a message about opening it
                // is tolerated.
                Assert.DoesNotContain(saved, x => x.Contains("Fehler beim Erstellen"));
                string text = PdfText(pdf);
                // Each layer's mix name, as the overview holds it, must appear in the text.
                foreach (SchichtModel sm in ((SchichtOverviewControl)Ui.Field(main, "schichtOverview")).SchichtModels)
                    Assert.Contains(sm.Mischgutbezeichnung, text);
                // Each layer's billable total: its mix and its core deduction.
                Assert.Contains((-900.0).ToString("C2"), text);
                Assert.Contains((-400.0).ToString("C2"), text);
            }
            finally
            {
                Ui.Close(main);
            }
        }

        [Fact]
        public void PdfDokument_LeavesOutTheLimitsTheDialogShowsDisabled()
        {
            string pdf = Path.Combine(Path.GetTempPath(), "PdfTests.Grenzwerte.pdf");
            File.Delete(pdf);
            // Mix type 1 (A2) has no voids rule and the layer no primer: "Schichtdicke etc." greys
            // both limit tables.
            MainForm main = MgaTests.Open(Layer(1, -500, -400));
            try
            {
                Ui.Run(() => Ui.Call(main, "btnSchichtZusammenfassungPDF_Click"), f =>
                {
                    foreach (string name in new[] { "cbDetailsSchichten", "cbSchichtbezogeneDetails", "cbSchichtbezogeneGrenzwerte" })
                        ((RadCheckBox)Ui.Field(f, name)).Checked = true;
                    Ui.Run(() => Ui.Click((Control)Ui.Field(f, "btnOK")), Ui.FileName(pdf), Ui.Press(DialogResult.OK));
                });

                string text = PdfText(pdf);
                // (?m) makes ^ and $ match at each line, so a heading must stand alone on its
                // line. Verdichtungsgrad must appear; the greyed Hohlraumgehalt and Schichtverbund
                // headings must not.
                Assert.Matches(@"(?m)^\s*Verdichtungsgrad\s*$", text);
                Assert.DoesNotMatch(@"(?m)^\s*(Hohlraumgehalt|Schichtverbund)\s*$", text);
            }
            finally
            {
                Ui.Close(main);
            }
        }
    }
}
