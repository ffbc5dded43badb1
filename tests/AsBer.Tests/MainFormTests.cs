/*
 * Drives MainForm through its private click handlers and the controls it holds. Projects are
 * written and read as protobuf files in the temp folder. Unsaved-change prompts are answered
 * through Ui.Run with scripted dialog results. Entries added through the overview dialogs are
 * checked both in AsBerUserDB and in the general-data drop-downs. The helpers at the top reach the
 * form's private fields and controls by name, so renaming any of them on the form means changing
 * these strings too.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using AsBer.UserControls;
using AsBer.Verwaltung;
using AsBerData.Models;
using AsBerUserData.GeneratedModels;
using ProtoBuf;
using Telerik.WinControls.UI;
using Xunit;

namespace AsBer.Tests
{
    /// <summary>
    /// The main window's jobs, behind the licence check: MainForm created with the two contexts
    /// as Program creates it.
    /// </summary>
    public class MainFormTests
    {
        private static GeneralDataControl GeneralData(MainForm form) => (GeneralDataControl)Ui.Field(form, "generalData");

        private static string Text(MainForm form, string name) => Ui.Find<Control>(GeneralData(form), name).Text;

        /// <summary>
        /// SelectedValue is compared as an object, so numeric ids must be given as long (2L), not
        /// int.
        /// </summary>
        private static object Value(MainForm form, string name) => Ui.Find<RadDropDownList>(GeneralData(form), name).SelectedValue;

        private static SchichtOverviewControl Layers(MainForm form) => (SchichtOverviewControl)Ui.Field(form, "schichtOverview");

        /// <summary>
        /// The Schichten tab is selected first, as a user would do it; setting IsSelected raises
        /// the ribbon's CommandTabSelected before the add handler runs.
        /// </summary>
        private static void AddLayers(MainForm form, int count)
        {
            ((RibbonTab)Ui.Field(form, "ribbonTabSchichten")).IsSelected = true;
            for (int i = 0; i < count; i++)
                Ui.Call(form, "btnStartSchichtenAdd_Click");
        }

        private static bool Enabled(MainForm form, string button) => ((RadButtonElement)Ui.Field(form, button)).Enabled;

        /// <summary>
        /// Each call gives a new name under the temp folder; the file itself is never created here,
        /// which the failing-save steps rely on.
        /// </summary>
        private static string TempProjectFile() => Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".fsvaab");

        [Fact]
        public void StartFile_ShowsItsGeneralData()
        {
            // The Baufirma must exist in the user database so the drop-down has an item with this
            // id to select.
            string baufirmaId = Guid.NewGuid().ToString();
            using (var db = new AsBerUserDB())
            {
                db.Baufirma.Add(new Baufirma { IdBaufirma = baufirmaId, Firmenname = "Straßenbau Mur" });
                db.SaveChanges();
            }
            string file = TempProjectFile();
            using (var stream = File.Create(file))
                Serializer.Serialize(stream, new BauprojektModel { Strasse = "B 317", Baulos = "Los 4", BaufirmaID = baufirmaId, StrassentypID = 2, BnlwID = 2, Stichtag = new DateTime(2023, 6, 1) });

            MainForm form = Ui.StartMainForm(file);
            try
            {
                Assert.Equal(file, form.CurrentFileName);
                Assert.Equal(("B 317", "Los 4"), (Text(form, "tbStrasse"), Text(form, "tbBaulos")));
                Assert.Equal((object)baufirmaId, Value(form, "ddlBaufirma"));
                Assert.Equal((object)2L, Value(form, "ddlStrassentyp"));
                Assert.Equal((object)2L, Value(form, "ddlBNLW"));
                Assert.Equal(new DateTime(2023, 6, 1), Ui.Find<DateTimePicker>(GeneralData(form), "dtpStichtag").Value);
                // A date the file does not hold shows as today.
                Assert.Equal(DateTime.Today, Ui.Find<DateTimePicker>(GeneralData(form), "dtpErstelldatum").Value.Date);
            }
            finally
            {
                Ui.Close(form);
                File.Delete(file);
            }
        }

        [Fact]
        public void SaveAsThenOpen_ReturnsTheSameProject()
        {
            string file = TempProjectFile();
            MainForm form = Ui.StartMainForm();
            try
            {
                Ui.Type(Ui.Find<Control>(GeneralData(form), "tbStrasse"), "A 9 Pyhrnautobahn");
                Ui.Find<RadDropDownList>(GeneralData(form), "ddlBNLW").SelectedValue = 2L;
                // The save-as dialog is answered with the chosen file name; afterwards the form
                // must track that file as its current one.
                Ui.Run(() => Ui.Call(form, "BtnSaveAs_Click"), Ui.FileName(file));
                Assert.Equal(file, form.CurrentFileName);

                Ui.Type(Ui.Find<Control>(GeneralData(form), "tbStrasse"), "geändert");
                Ui.Find<RadDropDownList>(GeneralData(form), "ddlBNLW").SelectedValue = 1L;
                AddLayers(form, 1);
                // Yes with a save that fails keeps the changed project: no file is opened over it.
                form.CurrentFileName = Path.Combine(TempProjectFile(), "Projekt.fsvaab");
                // The answers are given in order: Yes to the save prompt, OK to the error box, and
                // a file name in case an open dialog appears. failed[1] is the error box's text.
                var failed = Ui.Run(() => Ui.Call(form, "BtnOpen_Click"), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK), Ui.FileName(file));
                Assert.Contains("Fehler beim Speichern der Daten!", failed[1]);
                Assert.Equal("geändert", Text(form, "tbStrasse"));

                // No discards the changes, so the saved file is opened over them.
                var seen = Ui.Run(() => Ui.Call(form, "BtnOpen_Click"), Ui.Press(DialogResult.No), Ui.FileName(file));

                Assert.Contains("Wollen Sie die Änderungen der aktuellen Datei speichern?", seen[0]);
                Assert.Equal("A 9 Pyhrnautobahn", Text(form, "tbStrasse"));
                Assert.Equal((object)2L, Value(form, "ddlBNLW"));
                // The layer was added after the save, so the reopened project has none.
                Assert.Empty(Layers(form).SchichtModels);
            }
            finally
            {
                Ui.Close(form);
                File.Delete(file);
            }
        }

        [Fact]
        public void Neu_ClearsTheProject()
        {
            MainForm form = Ui.StartMainForm();
            try
            {
                Ui.Type(Ui.Find<Control>(GeneralData(form), "tbStrasse"), "L 201");
                Ui.Find<RadDropDownList>(GeneralData(form), "ddlStrassentyp").SelectedValue = 2L;
                AddLayers(form, 5);
                // After five layers the add button is disabled; the reset must enable it again.
                Assert.False(Enabled(form, "btnSchichtAdd"));

                // Yes with the save dialog cancelled, and closing with Yes and a save that fails,
                // keep the project and the window.
                Ui.Run(() => Ui.Call(form, "BtnNew_Click"), Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.Cancel));
                form.CurrentFileName = Path.Combine(TempProjectFile(), "Projekt.fsvaab");
                // Closing with a failed save must leave the window open and keep its data.
                var seen = Ui.Run(form.Close, Ui.Press(DialogResult.Yes), Ui.Press(DialogResult.OK));
                Assert.Contains("Fehler beim Speichern der Daten!", seen[1]);
                Assert.True(form.Visible);
                Assert.Equal(("L 201", 5), (Text(form, "tbStrasse"), Layers(form).SchichtModels.Count));

                // No discards the changes, so the new project replaces the old one.
                Ui.Run(() => Ui.Call(form, "BtnNew_Click"), Ui.Press(DialogResult.No));

                Assert.Null(form.CurrentFileName);
                Assert.Equal("", Text(form, "tbStrasse"));
                // A new project falls back to road type 1, not to an empty selection.
                Assert.Equal((object)1L, Value(form, "ddlStrassentyp"));
                Assert.Empty(Layers(form).SchichtModels);
                Assert.Equal((true, false), (Enabled(form, "btnSchichtAdd"), Enabled(form, "btnSchichtDelete")));
            }
            finally
            {
                Ui.Close(form);
            }
        }

        [Theory]
        [InlineData("btnAllgemeinBaufirmen_Click", "ddlBaufirma", "tbFirmenname")]
        [InlineData("btnAllgemeinBerichtersteller_Click", "ddlFirma", "tbFirmenname")]
        [InlineData("btnAllgemeinSachbearbeiter_Click", "ddlSachbearbeiter", "tbNachname")]
        public void AddedThroughItsOverview_ReachesUserDBAndGeneralDataList(string overviewButton, string list, string nameBox)
        {
            // A unique name makes the count across all three tables exactly one, whichever table
            // the overview writes to.
            string name = "Test " + Guid.NewGuid().ToString("N").Substring(0, 8);
            MainForm form = Ui.StartMainForm();
            try
            {
                Ui.Run(() => Ui.Call(form, overviewButton), overview =>
                {
                    Ui.Run(() => Ui.Click(Ui.Find<Control>(overview, "btnAdd")), dialog =>
                    {
                        // The Sachbearbeiter dialog also needs a first name; the firm dialogs do
                        // not have that box.
                        if (nameBox == "tbNachname")
                            Ui.Type(Ui.Find<Control>(dialog, "tbVorname"), "Eva");
                        Ui.Type(Ui.Find<Control>(dialog, nameBox), name);
                        Ui.Click(Ui.Find<Control>(dialog, "btnOK"));
                    });
                    Ui.Click(Ui.Find<Control>(overview, "btnClose"));
                });

                using (var db = new AsBerUserDB())
                {
                    // The three counts are summed, so the assertion also fails if the entry landed
                    // in a second table.
                    int rows = db.Baufirma.Count(x => x.Firmenname == name) + db.Firma.Count(x => x.Firmenname == name) + db.Sachbearbeiter.Count(x => x.Nachname == name);
                    Assert.Equal(1, rows);
                }
                // EndsWith allows the list to show more before the name, such as the first name
                // typed for a Sachbearbeiter.
                Assert.Contains(Ui.Find<RadDropDownList>(GeneralData(form), list).Items, item => item.Text.EndsWith(name));
            }
            finally
            {
                Ui.Close(form);
            }
        }

        [Fact]
        public void EmptyRequiredName_IsRefused()
        {
            // The dialog is built directly with its own context, without the main window, so the
            // context can be inspected afterwards.
            using (var db = new AsBerUserDB())
            using (var dialog = new FirmaAddEditForm(null, db, Firmentyp.Firma))
            {
                int before = db.Firma.Count();
                bool stillOpen = false;
                DialogResult result = DialogResult.None;

                Ui.Run(() => result = dialog.ShowDialog(), f =>
                {
                    Ui.Type(Ui.Find<Control>(f, "tbPLZ"), "8010 Graz");
                    Ui.Click(Ui.Find<Control>(f, "btnOK"));
                    // The form's state is read before Cancel closes it: OK with an empty name must
                    // leave it open with no result.
                    stillOpen = f.Visible && f.DialogResult == DialogResult.None;
                    Ui.Click(Ui.Find<Control>(f, "btnCancel"));
                });

                Assert.True(stillOpen);
                Assert.Equal(DialogResult.Cancel, result);
                Assert.Equal(before, db.Firma.Count());
                // The refused OK must not have added anything to the context, not even an unsaved
                // entity.
                Assert.Empty(db.ChangeTracker.Entries());
            }
        }
    }
}
