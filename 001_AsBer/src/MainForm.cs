/*
 * Runs a ribbon-driven editor for a project file that holds general data and a list of layers,
 * which it saves and loads with protobuf-net. The selected ribbon tab decides which of three
 * cached user controls fills pnlMain. generalData holds the project model and schichtOverview
 * holds the layer models; both are created lazily, so Load must run the tab handler before any
 * file is loaded or reset. The backstage buttons for new, open, save and close all lead into
 * SaveData, SaveDataAs, LoadData or ResetAllData, and CurrentFileName keeps the status bar in
 * step. Layer buttons commit pending edits, check the layers through SchichtDataOK and open modal
 * dialogs that hand back a changed layer model.
 */
using AsBer.RENBEDOR;
using AsBer.Helpers;
using AsBer.MGA;
using AsBer.PDF;
using AsBer.Qualitaetsabzuege;
using AsBerData.GeneratedModels;
using AsBerUserData.GeneratedModels;
using RENBEDORLizenzAbo;
using MilaNor;
using ProtoBuf;
using System;
using System.Diagnostics;
using System.Windows.Forms;
using Telerik.WinControls;
using Telerik.WinControls.UI;
using ZenmeVia.Helpers;

namespace AsBer
{
    public partial class MainForm : RadRibbonForm
    {
        #region Variablen

        /// <summary>
        /// Shown for every tab other than ribbonTabAllgemein and ribbonTabSchichten; created on
        /// first use and then reused.
        /// </summary>
        private UserControls.RENBEDORLogoControl logoControl;

        /// <summary>
        /// Holds the project model. It is created only in RibbonBar_CommandTabChanged, and
        /// ResetAllData, LoadData, SaveData and the management buttons use it without a null check,
        /// so it must exist before any of them runs.
        /// </summary>
        private UserControls.GeneralDataControl generalData;

        /// <summary>
        /// Null until the layers tab is first shown or a file with layers is loaded. SaveData,
        /// LoadData and ResetAllData check for null. The layer buttons live on ribbonTabSchichten,
        /// and selecting that tab creates this control.
        /// </summary>
        private UserControls.SchichtOverviewControl schichtOverview;

        /// <summary>
        /// Passed to GeneralDataControl, the management dialogs and the PDF selection form.
        /// </summary>
        private readonly AsBerUserDB userDB;

        /// <summary>
        /// Passed to the data and layer controls and to every calculation dialog opened from the
        /// ribbon.
        /// </summary>
        private readonly AsBerDB asberDB;

        /// <summary>
        /// File path given to the constructor. It is opened in MainForm_Load only if it is
        /// non-empty and exists on disk; otherwise the form starts with reset data.
        /// </summary>
        private readonly string initialFileName;
		/// <summary>
		/// Backing field for CurrentFileName. Write it only through the property so that the status
		/// bar label matches it.
		/// </summary>
		private string strCurrentFilename;

        #endregion Variablen

        #region Properties

        /// <summary>
        /// Dateiname der aktuellen(ifmt.) Datei
        /// </summary>
        public string CurrentFileName
		{
			// Returns the stored path, which is null for a project that was never saved or opened.
			get 
			{ 
				return strCurrentFilename; 
			}
			// Every assignment also rewrites the status bar text, so setting null after "new" is
			// what shows the placeholder again.
			set	
			{ 
				strCurrentFilename = value;

                // Null and an empty string both count as "no file yet" and show the same
                // placeholder text.
                if (string.IsNullOrEmpty(strCurrentFilename))
                {
                    lblStatusFIle.Text = "<html>Aktueller Dateiname: Es wurde noch keine Datei gespeichert!</html>";
                }
                else
                {
                    // The path is placed inside a strong tag of the label's HTML-like markup so it
                    // appears in bold.
                    lblStatusFIle.Text = "<html>Aktueller Dateiname: <strong>" + strCurrentFilename + "</strong></html>";
                }
			}
		}

        #endregion Properties

        #region Constructor

        /// <summary>
        /// Cleared only after the license has been deleted, so that the form closes without asking
        /// to save.
        /// </summary>
        private bool bAskSaveData = true;

        /// <summary>
        /// Takes the two databases and an optional file path. The designer controls are built
        /// first, because every later statement uses them.
        /// </summary>
        public MainForm(AsBerUserDB _userDB, AsBerDB _asberDB, string fn)
        {
            // Must run first: the ribbon, labels and buttons used below are created here.
            InitializeComponent();

            // CommandTabs[0] is ribbonTabAllgemein, the first tab the designer added. This
            // overrides the designer's selection of ribbonTabSchichten, so the form opens on the
            // general data tab.
            ribbonBar.CommandTabs[0].IsSelected = true;

            this.Text = Utils.SoftwareName;
            this.Icon = Utils.SoftwareIcon;

            // Moves the tab strip 70 pixels to the right through a theme value override.
            this.ribbonBar.RibbonBarElement.TabStripElement.ItemContainer.SetThemeValueOverride(RadElement.MarginProperty, new System.Windows.Forms.Padding(70, 0, 0, 0), "");

            // The theme package is loaded from an embedded resource before its name is set as the
            // application theme; setting the name alone would not find the theme.
            ThemeResolutionService.LoadPackageResource("AsBer.RENBEDORThemeAsBer.tssp");
            ThemeResolutionService.ApplicationThemeName = "RENBEDORThemeAsBer";

            // Adds the backstage file commands and fills the license label. Both depend on the
            // controls that InitializeComponent created.
            SetupBackstageMenu();

            userDB = _userDB;
            asberDB = _asberDB;
            initialFileName = fn;

            ribbonBar.HelpButton.Click += new EventHandler(HelpButton_Click);

            // Each link button gets its link type in Tag and the shared click handler. The Info
            // and Hilfe buttons are routed here too and are handled specially in
            // BtnRENBEDORButton_Click.
            SetupRENBEDORButtons(btnRENBEDORServicebereich, RENBEDORLinkTyp.ServicebereichAbo);
            SetupRENBEDORButtons(btnRENBEDORNewsletter, RENBEDORLinkTyp.Newsletter);
            SetupRENBEDORButtons(btnRENBEDORShop, RENBEDORLinkTyp.Shop);
            SetupRENBEDORButtons(btnRENBEDORVeranstaltungen, RENBEDORLinkTyp.Veranstaltungen);
            SetupRENBEDORButtons(btnRENBEDORPublikationen, RENBEDORLinkTyp.Publikationen);
            SetupRENBEDORButtons(btnFSVRVE, RENBEDORLinkTyp.RVE);
            SetupRENBEDORButtons(btnFSVRVS, RENBEDORLinkTyp.RVS);
            SetupRENBEDORButtons(btnRENBEDORWoerterbuch, RENBEDORLinkTyp.Woerterbuch);
            SetupRENBEDORButtons(btnRENBEDORLeistungsbeschreibungen, RENBEDORLinkTyp.Leistungsbeschreibungen);
            SetupRENBEDORButtons(btnRENBEDORAuthentInterpret, RENBEDORLinkTyp.AuthentischeInterpretationen);
            SetupRENBEDORButtons(btnRENBEDOROrganisation, RENBEDORLinkTyp.Organisation);
            SetupRENBEDORButtons(btnInfoHomepage, RENBEDORLinkTyp.Homepage);
            SetupRENBEDORButtons(btnInfoKontakt, RENBEDORLinkTyp.Kontakt);
            SetupRENBEDORButtons(btnInfoAGBs, RENBEDORLinkTyp.AGB);
            SetupRENBEDORButtons(btnInfoInfo, RENBEDORLinkTyp.Info);
            SetupRENBEDORButtons(btnInfoHilfe, RENBEDORLinkTyp.Hilfe);
        }

        #endregion Constructor

        #region RibbonBar

        /// <summary>
        /// Restores the window layout, shows the initial tab content and then either loads the
        /// start file or resets all data.
        /// </summary>
        private void MainForm_Load(object sender, EventArgs e)
        {
            // Restores size and position from the user settings that MainForm_FormClosing writes
            // through ObratorRadHelpers.SaveFormSize.
            ObratorRadHelpers.LoadFormSize(AsBer.Properties.Settings.Default.MainFormSettings, this, null);

            ribbonBar.CommandTabSelected += new CommandTabEventHandler(RibbonBar_CommandTabChanged);
            // The handler is called directly, with null arguments it never reads, so pnlMain gets
            // its first content. With ribbonTabAllgemein selected this also creates generalData,
            // which LoadData and ResetAllData below need.
            RibbonBar_CommandTabChanged(null, null);

            if (!string.IsNullOrEmpty(initialFileName) && System.IO.File.Exists(initialFileName))
            {
                CurrentFileName = initialFileName;
                LoadData();
            }
            else
            {
                //Alles zurücksetzen
                ResetAllData();
            }
        }

        /// <summary>
        /// Stores the link type in the button's Tag and attaches the shared handler, so a new link
        /// button needs only one call in the constructor.
        /// </summary>
        private void SetupRENBEDORButtons(RadButtonElement btn, RENBEDORLinkTyp typ)
        {
            btn.Tag = typ;
            btn.Click += new EventHandler(BtnRENBEDORButton_Click);
        }

        private void BtnRENBEDORButton_Click(object sender, EventArgs e)
        {
            try
            {
                // The Tag holds the link type that SetupRENBEDORButtons stored, so one handler
                // serves every link button.
                RENBEDORLinkTyp lnkTyp = (RENBEDORLinkTyp)((RadButtonElement)sender).Tag;
                // AGB and Hilfe open a bundled PDF in a modal PDFForm, and Info opens InfoForm.
                // Every other type is looked up through MilaNor.MilaNor.GetRENBEDORLink and the
                // result is handed to Process.Start.
                switch (lnkTyp)
                {
                    case RENBEDORLinkTyp.AGB:
                        try
                        {
                            // The second argument is appended to the dialog title. A failure to
                            // open the PDF is shown with the exception text instead of being
                            // passed to the outer handler.
                            using (PDFForm frm = new PDFForm("AGB_20170501.pdf", " - Allgemeine Geschäftsbedingungen"))
                            {
                                frm.StartPosition = FormStartPosition.CenterParent;
                                frm.ShowDialog(this);
                            }
                        }
                        catch (Exception ex)
                        {
                            Utils.ShowErrorMessage("Fehler beim Öffnen der AGB:\r\n" + ex?.ToString(), RadMessageIcon.Error);
                        }
                        break;

                    case RENBEDORLinkTyp.Info:
                        using (InfoForm frm = new InfoForm())
                        {
                            frm.StartPosition = FormStartPosition.CenterParent;
                            frm.ShowDialog(this);
                        }
                        break;

                    case RENBEDORLinkTyp.Hilfe:
                        try
                        {
                            using (PDFForm frm = new PDFForm("AsBer_Hilfe.pdf", " - Hilfe"))
                            {
                                frm.StartPosition = FormStartPosition.CenterParent;
                                frm.ShowDialog(this);
                            }
                        }
                        catch (Exception ex)
                        {
                            Utils.ShowErrorMessage("Fehler beim Öffnen der Hilfedatei:\r\n" + ex?.ToString(), RadMessageIcon.Error);
                        }
                        break;

                    default:
                        Process.Start(MilaNor.MilaNor.GetRENBEDORLink(lnkTyp));
                        break;
                }

            }
            catch (Exception)
            {
            }
        }

        private void HelpButton_Click(object sender, EventArgs e)
        {
            Utils.ShowErrorMessage("Help clicked!", RadMessageIcon.Info);
        }

        /// <summary>
        /// Adds the five backstage commands in display order and writes the license holder and end
        /// date into the backstage page label.
        /// </summary>
        private void SetupBackstageMenu()
        {
            BackstageButtonItem btn = new BackstageButtonItem("Neu");
            btn.Click += new EventHandler(BtnNew_Click);
            ribbonBar.BackstageControl.Items.Add(btn);

            btn = new BackstageButtonItem("Öffnen");
            btn.Click += new EventHandler(BtnOpen_Click);
            ribbonBar.BackstageControl.Items.Add(btn);

            btn = new BackstageButtonItem("Speichern");
            btn.Click += new EventHandler(BtnSave_Click);
            ribbonBar.BackstageControl.Items.Add(btn);

            btn = new BackstageButtonItem("Speichern unter");
            btn.Click += new EventHandler(BtnSaveAs_Click);
            ribbonBar.BackstageControl.Items.Add(btn);

            btn = new BackstageButtonItem("Schließen");
            btn.Click += new EventHandler(BtnClose_Click);
            ribbonBar.BackstageControl.Items.Add(btn);

            // The {1:d} format shows Utils.LizenzGueltigBis as a short date in the current
            // culture. The designer's sample text is replaced at start-up.
            lblLizenzInfo.Text = string.Format("<html>Eine gültige Lizenz für {0} ist vorhanden! Ablaufdatum: <strong>{1:d}</strong></html>", Utils.LizenzKunde, Utils.LizenzGueltigBis);
        }

        private void BtnNew_Click(object sender, EventArgs e)
        {
            // Asks unconditionally, even when no file name is set yet. Yes picks SaveData or
            // SaveDataAs depending on whether a path is known.
            DialogResult result = RadMessageBox.Show("Wollen Sie die Änderungen der aktuellen Datei speichern?", Utils.SoftwareName, MessageBoxButtons.YesNoCancel, RadMessageIcon.Question);
            // Cancel leaves the current data untouched and only closes the backstage view. Yes
            // saves first, to the current file or via a dialog, before everything is reset; a
            // cancelled or failed save leaves the data untouched.
            if (result == DialogResult.Cancel)
            {
                ribbonBar.BackstageControl.Hide();
                return;
            }
            else if (result == DialogResult.Yes)
            {
                //SaveDaten
                if (!string.IsNullOrEmpty(CurrentFileName))
                {
                    if (!SaveData())
                        return;
                }
                else
                {
                    if (!SaveDataAs())
                        return;
                }
            }

            // The data is reset before the name is cleared; the CurrentFileName setter then shows
            // the placeholder in the status bar.
            ResetAllData();
            CurrentFileName = null;

            ribbonBar.BackstageControl.Hide();
        }

        /// <summary>
        /// The result is ignored here, since nothing else depends on it.
        /// </summary>
        private void BtnSaveAs_Click(object sender, EventArgs e)
        {
            SaveDataAs();
        }

        /// <summary>
        /// Without a known path, saving falls through to the file dialog.
        /// </summary>
        private void BtnSave_Click(object sender, EventArgs e)
        {
            if (!string.IsNullOrEmpty(CurrentFileName))
            {
                SaveData();
            }
            else
            {
                SaveDataAs();
            }
        }

        /// <summary>
        /// Returns false when the dialog is cancelled, without touching CurrentFileName. On OK the
        /// chosen path becomes current and SaveData decides the result.
        /// </summary>
        private bool SaveDataAs()
        {
            using (SaveFileDialog saveFileDialog = new SaveFileDialog()
            {
                Filter = "RENBEDOR-Asphaltabrechnungsdateien (*.fsvaab)|*.fsvaab",
                Title = "RENBEDOR-Asphaltabrechnungsdatei speichern unter"
            })
            {
                // The filter limits the dialog to the .fsvaab extension that BtnOpen_Click also
                // uses.
                if (saveFileDialog.ShowDialog(this) == DialogResult.OK)
                {
                    CurrentFileName = saveFileDialog.FileName;
                    return SaveData();
                }
            }

            return false;
        }

        /// <summary>
        /// Collects the project model from generalData, attaches the current layer list and writes
        /// everything to CurrentFileName. It returns false only when an exception occurs while
        /// creating or writing the file.
        /// </summary>
        private bool SaveData()
        {
            // The layers travel inside the project model, so one serialized object holds the whole
            // project.
            AsBerData.Models.BauprojektModel m = generalData.ModelData;
            // When the layer control was never created, the model keeps whatever Schichten list it
            // already holds.
            if (schichtOverview != null)
            {
                m.Schichten = schichtOverview.SchichtModels;
            }

            bool saved = true;
            try
            {
                // File.Create overwrites an existing file of the same name completely. A failed
                // serialization is reported and returns false; the backstage view is closed either
                // way.
                using (var file = System.IO.File.Create(CurrentFileName))
                {
                    Serializer.Serialize(file, m);
                }
            }
            catch (Exception ex)
            {
                Utils.ShowErrorMessage("Fehler beim Speichern der Daten!\r\n" + ex?.ToString(), RadMessageIcon.Error);
                saved = false;
            }

            ribbonBar.BackstageControl.Hide();
            return saved;
        }

        /// <summary>
        /// Asks to save only when a file name is already set. An unsaved new project is replaced
        /// without a prompt.
        /// </summary>
        private void BtnOpen_Click(object sender, EventArgs e)
        {
            if (!string.IsNullOrEmpty(CurrentFileName))
            {
                //Nachfragen, ob Änderungen gespeichert werden sollen.
                DialogResult result = RadMessageBox.Show("Wollen Sie die Änderungen der aktuellen Datei speichern?", Utils.SoftwareName, MessageBoxButtons.YesNoCancel, RadMessageIcon.Question);
                // Cancel leaves both the data and the current file unchanged and skips the open
                // dialog.
                if (result == DialogResult.Cancel)
                {
                    return;
                }
                else if (result == DialogResult.Yes)
                {
                    //SaveDaten
                    if (!SaveData())
                        return;
                }
            }

            using (OpenFileDialog openFileDialog = new OpenFileDialog()
            {
                Filter = "RENBEDOR-Asphaltabrechnungsdateien (*.fsvaab)|*.fsvaab",
                Title = "RENBEDOR-Asphaltabrechnungsdatei öffnen"
            })
            {
                // Cancelling the open dialog keeps the current project. On OK the name is set
                // before LoadData, which reads from CurrentFileName.
                if (openFileDialog.ShowDialog(this) == DialogResult.OK)
                {
                    CurrentFileName = openFileDialog.FileName;
                    LoadData();
                }
            }
        }

        /// <summary>
        /// Lädt die Daten aus der aktuellen Datei
        /// </summary>
        private void LoadData()
        {
            // Reads CurrentFileName with protobuf-net, pushes the model into generalData and the
            // layers into schichtOverview, and resets the add and delete button states. Errors are
            // shown as a message, and the backstage view is closed in every case.
            try
            {
                AsBerData.Models.BauprojektModel m;

                using (var file = System.IO.File.OpenRead(CurrentFileName))
                {
                    m = Serializer.Deserialize<AsBerData.Models.BauprojektModel>(file);
                }

                // The general data control takes the whole model, layers included, as its current
                // project.
                generalData.ModelData = m;

                // A file without layers clears the layers of the previous project, in the else
                // branch.
                if (m.Schichten != null && m.Schichten.Count > 0)
                {
                    // A file can be loaded before the layers tab was ever shown; the control is
                    // created here so that it can hold the loaded layers until that tab is opened.
                    if (schichtOverview == null)
                    {
                        schichtOverview = new UserControls.SchichtOverviewControl(asberDB);
                    }

                    schichtOverview.SchichtModels = m.Schichten;
                    // A file holding as many layers as Utils.MaxNumSchichten disables adding.
                    // Delete is enabled for any non-empty list.
                    btnSchichtAdd.Enabled = (m.Schichten.Count < Utils.MaxNumSchichten);
                    btnSchichtDelete.Enabled = (m.Schichten.Count > 0);
                    //die Leistungserklärungen bekommen noch ein Schicht-Model angehängt
                    foreach (AsBerData.Models.SchichtModel s in m.Schichten)
                    {
                        if (s.LstLeistungserklaerungen != null)
                        {
                            foreach (AsBerData.Models.LeistungserklaerungModel l in s.LstLeistungserklaerungen)
                            {
                                // Sets each declaration's back-reference to the layer object that
                                // now holds it. Layers without a declaration list are skipped.
                                l.SchichtModel = s;
                            }
                        }
                    }
                }
                else
                {
                    schichtOverview?.ClearSchichtData();
                    btnSchichtAdd.Enabled = true;
                    btnSchichtDelete.Enabled = false;
                }
            }
            catch (Exception ex)
            {
                Utils.ShowErrorMessage("Fehler beim Laden der Daten!\r\n" + ex?.ToString(), RadMessageIcon.Error);
            }

            ribbonBar.BackstageControl.Hide();
        }

        /// <summary>
        /// Clears the general data and any layers, restores the button states of an empty project
        /// and switches to the general data tab.
        /// </summary>
        private void ResetAllData()
        {
            generalData.ClearData();
            if (schichtOverview != null)
            {
                schichtOverview.ClearSchichtData();
            }
            // With no layers, adding is allowed and deleting is not; these states match what
            // LoadData sets for a file without layers.
            btnSchichtAdd.Enabled = true;
            btnSchichtDelete.Enabled = false;

            ribbonTabAllgemein.IsSelected = true;
        }

        private void BtnClose_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void BtnOptionen_Click(object sender, EventArgs e)
        {
            RadMessageBox.Show(this, "Option button clicked", Utils.SoftwareName, MessageBoxButtons.OK, RadMessageIcon.Info);
        }

        /// <summary>
        /// Replaces the content of pnlMain with the control of the selected tab. The controls are
        /// kept in fields and reused, so their data survives tab switches.
        /// </summary>
        private void RibbonBar_CommandTabChanged(object sender, EventArgs e)
        {
            // Clear only detaches the previous control; it stays in its field and is added again
            // on the next visit.
            pnlMain.Controls.Clear();

            if (ribbonBar.SelectedCommandTab == ribbonTabAllgemein)
            {
                if (generalData == null)
                {
                    generalData = new UserControls.GeneralDataControl(asberDB, userDB);
                }
                generalData.Visible = true;
                generalData.Dock = DockStyle.Fill;
                pnlMain.Controls.Add(generalData);
            }
            else if (ribbonBar.SelectedCommandTab == ribbonTabSchichten)
            {
                if (schichtOverview == null)
                {
                    schichtOverview = new UserControls.SchichtOverviewControl(asberDB);
                }
                schichtOverview.Visible = true;
                // Docked to the top rather than filling the panel, so the layer list keeps its own
                // height inside the auto-scrolling panel.
                schichtOverview.Dock = DockStyle.Top;
                pnlMain.Controls.Add(schichtOverview);
            }
            else
            {
                if (logoControl == null)
                {
                    logoControl = new UserControls.RENBEDORLogoControl();
                }
                logoControl.Visible = true;
                logoControl.Dock = DockStyle.Fill;
                pnlMain.Controls.Add(logoControl);
            }
        }

        /// <summary>
        /// After the management dialog closes, the binding in generalData is rebuilt so that added
        /// or changed entries appear in its selection lists.
        /// </summary>
        private void btnAllgemeinSachbearbeiter_Click(object sender, EventArgs e)
        {
            using (Verwaltung.SachbearbeiterOverview frm = new Verwaltung.SachbearbeiterOverview(userDB))
            {
                frm.ShowDialog(this);
            }

            generalData.SetupSachbearbeiterBinding();
        }

        private void btnAllgemeinBaufirmen_Click(object sender, EventArgs e)
        {
            // The same overview form serves both construction companies and report authors; the
            // Firmentyp argument picks which list it manages.
            using (Verwaltung.FirmaOverview frm = new Verwaltung.FirmaOverview(userDB, Verwaltung.Firmentyp.Baufirma))
            {
                frm.ShowDialog(this);
            }

            generalData.SetupBaufirmaBinding();
        }

        private void btnAllgemeinBerichtersteller_Click(object sender, EventArgs e)
        {
            using (Verwaltung.FirmaOverview frm = new Verwaltung.FirmaOverview(userDB, Verwaltung.Firmentyp.Firma))
            {
                frm.ShowDialog(this);
            }

            generalData.SetupFirmaBinding();
        }

        /// <summary>
        /// The value returned by AddNewSchicht is compared with Utils.MaxNumSchichten; reaching the
        /// limit disables adding. After any add, delete is enabled.
        /// </summary>
        private void btnStartSchichtenAdd_Click(object sender, EventArgs e)
        {
            if (schichtOverview.AddNewSchicht() == Utils.MaxNumSchichten)
            {
                btnSchichtAdd.Enabled = false;
            }

            btnSchichtDelete.Enabled = true;
        }

        /// <summary>
        /// A return value of 0 from DeleteSchicht disables delete. After any delete, adding is
        /// enabled again.
        /// </summary>
        private void btnStartSchichtenDelete_Click(object sender, EventArgs e)
        {
            if (schichtOverview.DeleteSchicht() == 0)
            {
                btnSchichtDelete.Enabled = false;
            }

            btnSchichtAdd.Enabled = true;
        }

        private void btnSchichtMoveDown_Click(object sender, EventArgs e)
        {
            schichtOverview.MoveSchichtDown();
        }

        private void btnSchichtMoveUp_Click(object sender, EventArgs e)
        {
            schichtOverview.MoveSchichtUp();
        }

        /// <summary>
        /// Cancel in the prompt, or a cancelled or failed save, keeps the form open. In every other
        /// case the window size is stored in the user settings.
        /// </summary>
        private void MainForm_FormClosing(object sender, FormClosingEventArgs e)
        {
            //Fragen, ob noch geänderte Daten gespeichert werden sollen:
            if (bAskSaveData)
            {
                // Yes saves to the current file, or through the dialog when no name is set; No
                // closes without saving.
                DialogResult result = RadMessageBox.Show("Wollen Sie die Änderungen der aktuellen Datei speichern?", Utils.SoftwareName, MessageBoxButtons.YesNoCancel, RadMessageIcon.Question);
                if (result == DialogResult.Cancel)
                {
                    e.Cancel = true;
                    return;
                }

                if (result == DialogResult.Yes)
                {
                    //SaveDaten
                    bool saved;
                    if (string.IsNullOrEmpty(CurrentFileName))
                    {
                        saved = SaveDataAs();
                    }
                    else
                    {
                        saved = SaveData();
                    }

                    if (!saved)
                    {
                        e.Cancel = true;
                        return;
                    }
                }
            }

            // Runs on every close that is not cancelled, including the one after the license was
            // deleted.
            AsBer.Properties.Settings.Default.MainFormSettings = ObratorRadHelpers.SaveFormSize(this);
            // The stored state is forced to Normal, so the next start does not restore a minimized
            // or maximized window.
            AsBer.Properties.Settings.Default.MainFormSettings.FormWinState = FormWindowState.Normal;
            AsBer.Properties.Settings.Default.Save();
        }

        #endregion RibbonBar

        #region Ribbonbar-Buttonclickmethoden

        /// <summary>
        /// Opens the thickness dialog for the selected layer and, on OK, replaces that layer's
        /// model with the dialog's result.
        /// </summary>
        private void btnSchichtenDicke_Click(object sender, EventArgs e)
        {
            // Both checks run before any data is committed; they need a selected layer that is not
            // flagged as SAMISchicht.
            if (schichtOverview.SelectedSchichtControl == null)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Schicht angelegt werden!", RadMessageIcon.Error);
                return;
            }
            if (schichtOverview.SelectedSchichtControl.SAMISchicht)
            {
                Utils.ShowErrorMessage("Diese Funktionalität ist für die SAMI-Schicht nicht vorgesehen!", RadMessageIcon.Error);
                return;
            }

            // The model is read before SaveData runs; the same object is then checked and passed
            // to the dialog.
            AsBerData.Models.SchichtModel m = schichtOverview.SelectedSchichtControl.Model;
            //Daten werden unbedingt gespeichert, bevor die Formulare geöffnet werden!
            schichtOverview.SaveData();
            // The project model gets the current layer list, because the dialog receives
            // generalData.ModelData as well as the single layer.
            generalData.ModelData.Schichten = schichtOverview.SchichtModels;

            //Daten prüfen:
            if (!SchichtDataOK(m, false))
            {
                return;
            }

            using (Schichtdicke.SchichtdickeAddEdit frm = new Schichtdicke.SchichtdickeAddEdit(m, generalData.ModelData, asberDB))
            {
                if (frm.ShowDialog(this) == DialogResult.OK)
                {
                    schichtOverview.SelectedSchichtControl.Model = frm.ChangedSchichtModel;
                }
            }
        }

        /// <summary>
        /// Checks a layer in a fixed order and shows a message naming the layer at the first
        /// failure. It needs at least one declaration and one drill core, a confirmed declaration
        /// assignment, and non-zero target thickness, area and unit price. When
        /// checkSchichtAndMischgut is true, both calculation flags must also be set.
        /// </summary>
        private bool SchichtDataOK(AsBerData.Models.SchichtModel sm, bool checkSchichtAndMischgut)
        {
            // Both the stored count and the actual list are checked, so a count of 0, a null list
            // or an empty list each fail here.
            if (sm.LeistungsErklaerungAnzahl == 0 || sm.LstLeistungserklaerungen == null || sm.LstLeistungserklaerungen.Count == 0)
            {
                Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Es muss zumindest eine Leistungserklärung angelegt bzw. zugeordnet werden!", RadMessageIcon.Error);
                return false;
            }
            if (sm.BohrkernAnzahl == 0 || sm.LstBohrkerne == null || sm.LstBohrkerne.Count == 0)
            {
                Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Es muss zumindest ein Bohrkern mit einer Zuordnung zu einer Leistungserklärung angelegt werden!", RadMessageIcon.Error);
                return false;
            }

            if (!sm.LEZuordnungOK)
            {
                Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Mindestens eine wesentliche Eigenschaft der Schicht (Fläche, Anzahl Bohrkerne, Anzahl Leistungserklärungen) wurde geändert! Bitte öffnen Sie zuerst das Fenster \"Zuordnungen Leistungserklärung\" um die Prüflosflächen und die Zuordnung der Leistungserklärungen zu definieren!", RadMessageIcon.Error);
                return false;
            }

            // Only an exact zero is rejected, so 0.1 cm passes while 0.0 cm fails.
            if (sm.Solldicke == 0.0f)
            {
                Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Die Sollschichtdicke muss größer als 0 cm sein!", RadMessageIcon.Error);
                return false;
            }

            if (sm.Flaeche == 0.0f)
            {
                Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Die Prüflosfläche der Schicht muss größer als 0 m² sein!", RadMessageIcon.Error);
                return false;
            }

            if (sm.Einheitspreis == 0.0M)
            {
                Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Der Einheitspreis der Schicht muss größer als € 0,- sein!", RadMessageIcon.Error);
                return false;
            }

            // The per-layer dialogs pass false. The summaries and the PDF pass true, so that they
            // run only on layers whose mix and layer calculations are up to date.
            if (checkSchichtAndMischgut)
            {
                if (!sm.MischgutCalculationOK)
                {
                    Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Mindestens eine wesentliche Eigenschaft der Schicht (Typ, Sorte, Größtkorn, Bindemittel, Gesteinsklasse, Solldicke, Einheitspreis, etc.) wurde geändert! Bitte öffnen Sie zuerst das Fenster \"Mischgutuntersuchung\" um etwaige Abzüge zu berechnen!", RadMessageIcon.Error);
                    return false;
                }

                if (!sm.SchichtCalculationOK)
                {
                    Utils.ShowErrorMessage("Schicht " + sm.SchichtName + ": Mindestens eine wesentliche Eigenschaft der Schicht (Typ, Sorte, Größtkorn, Bindemittel, Gesteinsklasse, Solldicke, Einheitspreis, etc.) wurde geändert! Bitte öffnen Sie zuerst das Fenster \"Schichtdicke etc.\" um etwaige Abzüge zu berechnen!", RadMessageIcon.Error);
                    return false;
                }
            }

            return true;
        }

        /// <summary>
        /// Commits pending edits first, then checks the selected layer and opens the mix
        /// examination dialog. On OK the returned model replaces the layer's model.
        /// </summary>
        private void btnSchichtMischgutuntersuchung_Click(object sender, EventArgs e)
        {
            //Daten werden unbedingt gespeichert, bevor die Formulare geöffnet werden!
            schichtOverview.SaveData();

            if (schichtOverview.SelectedSchichtControl == null)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Schicht angelegt werden!", RadMessageIcon.Error);
                return;
            }
            if (schichtOverview.SelectedSchichtControl.SAMISchicht)
            {
                Utils.ShowErrorMessage("Diese Funktionalität ist für die SAMI-Schicht nicht vorgesehen!", RadMessageIcon.Error);
                return;
            }

            AsBerData.Models.SchichtModel m = schichtOverview.SelectedSchichtControl.Model;

            if (!SchichtDataOK(m, false))
            {
                return;
            }

            using (MGAAddEdit frm = new MGAAddEdit(m, generalData.ModelData, asberDB))
            {
                if (frm.ShowDialog(this) == DialogResult.OK)
                {
                    schichtOverview.SelectedSchichtControl.Model = frm.ChangedSchichtModel;
                }
            }
        }

        /// <summary>
        /// Needs only at least one declaration, not the full SchichtDataOK check, because this
        /// dialog sets up the assignment that SchichtDataOK later demands.
        /// </summary>
        private void btnSchichtZuordnungCE_Click(object sender, EventArgs e)
        {
            schichtOverview.SaveData();

            if (schichtOverview.SelectedSchichtControl == null)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Schicht angelegt werden!", RadMessageIcon.Error);
                return;
            }
            if (schichtOverview.SelectedSchichtControl.SAMISchicht)
            {
                Utils.ShowErrorMessage("Diese Funktionalität ist für die SAMI-Schicht nicht vorgesehen!", RadMessageIcon.Error);
                return;
            }
            if (schichtOverview.SelectedSchichtControl.Model.LeistungsErklaerungAnzahl == 0)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Leistungserklärung angelegt werden!", RadMessageIcon.Error);
                return;
            }

            using (ZuordnungTP.ZuordnungTPMGAAddEdit frm = new ZuordnungTP.ZuordnungTPMGAAddEdit(schichtOverview.SelectedSchichtControl.Model))
            {
                if (frm.ShowDialog(this) == DialogResult.OK)
                {
                    // After the new model is stored, NumberBohrkernChanged makes the layer control
                    // update itself for the changed drill core data.
                    schichtOverview.SelectedSchichtControl.Model = frm.ChangedSchichtModel;
                    schichtOverview.SelectedSchichtControl.NumberBohrkernChanged();
                }
            }
        }

        /// <summary>
        /// Every layer, not only the selected one, must pass the full check; the first failing
        /// layer stops the loop and no summary opens.
        /// </summary>
        private void btnSchichtZusammenfassungUebersicht_Click(object sender, EventArgs e)
        {
            schichtOverview.SaveData();

            if (schichtOverview.SelectedSchichtControl == null)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Schicht angelegt werden!", RadMessageIcon.Error);
                return;
            }

            foreach (AsBerData.Models.SchichtModel sm in schichtOverview.SchichtModels)
            {
                if (sm.Solldicke == 0.0d)
                {
                    Utils.ShowErrorMessage("Bei mindestens einer Schicht ist die Schichtdicke 0 cm! Für jede Schicht muss eine gültige Schichtdicke angegeben sein!", RadMessageIcon.Error);
                    return;
                }
                if (!SchichtDataOK(sm, true))
                {
                    return;
                }
            }

            using (Schichtdicke.SchichtdickeZusammenfassung frm = new Schichtdicke.SchichtdickeZusammenfassung(schichtOverview.SchichtModels, generalData.ModelData, asberDB))
            {
                frm.ShowDialog(this);
            }
        }

        /// <summary>
        /// Unlike the thickness summary, this checks and passes only the selected layer.
        /// </summary>
        private void btnSchichtZusammenfassungQualitaetsabzuege_Click(object sender, EventArgs e)
        {
            schichtOverview.SaveData();

            if (schichtOverview.SelectedSchichtControl == null)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Schicht angelegt werden!", RadMessageIcon.Error);
                return;
            }

            AsBerData.Models.SchichtModel sm = schichtOverview.SelectedSchichtControl.Model;

            if (!SchichtDataOK(sm, true))
            {
                return;
            }

            using (QualitaetsabzuegeZusammenfassung frm = new QualitaetsabzuegeZusammenfassung(sm, generalData.ModelData, asberDB))
            {
                frm.ShowDialog(this);
            }
        }

        /// <summary>
        /// Uses the same full check over all layers as the thickness summary before the PDF
        /// selection form opens.
        /// </summary>
        private void btnSchichtZusammenfassungPDF_Click(object sender, EventArgs e)
        {
            schichtOverview.SaveData();

            if (schichtOverview.SelectedSchichtControl == null)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Schicht angelegt werden!", RadMessageIcon.Error);
                return;
            }

            foreach (AsBerData.Models.SchichtModel sm in schichtOverview.SchichtModels)
            {
                if (sm.Solldicke == 0.0d)
                {
                    Utils.ShowErrorMessage("Bei mindestens einer Schicht ist die Schichtdicke 0 cm! Für jede Schicht muss eine gültige Schichtdicke angegeben sein!", RadMessageIcon.Error);
                    return;
                }
                if (!SchichtDataOK(sm, true))
                {
                    return;
                }
            }

            // The report's thickness summary covers all layers of the project model.
            generalData.ModelData.Schichten = schichtOverview.SchichtModels;

            using(PDFSelectionForm frm = new PDFSelectionForm(schichtOverview.SchichtModels, generalData.ModelData, asberDB, userDB))
            {
                frm.ShowDialog(this);
            }
        }


        /// <summary>
        /// Reports success as an info message. On failure a message appears only when the license
        /// manager returned error text.
        /// </summary>
        private void btnLizenzVerlaengern_Click(object sender, EventArgs e)
        {
            string error = null;
            if (Utils.LicenseManager.ProlongLicense(out error))
            {
                Utils.ShowWarningMessage("Die Lizenz wurde erfolgreich verlängert!", RadMessageIcon.Info);
            }
            else
            {
                if (!string.IsNullOrEmpty(error))
                {
                    Utils.ShowErrorMessage(error, RadMessageIcon.Error);
                }
            }
        }

        /// <summary>
        /// On success the prompt on closing is switched off before Close, so the form shuts down
        /// without asking to save.
        /// </summary>
        private void btnLizenzDelete_Click(object sender, EventArgs e)
        {
            string error;
            if (Utils.LicenseManager.DeleteLicense(out error))
            {
                Utils.ShowErrorMessage("Die Lizenz wurde erfolgreich gelöscht, das Programm wird beendet!", RadMessageIcon.Exclamation);
                //damit beim Schließen nicht nachgefragt wird, ob noch gespeichert werden soll!
                bAskSaveData = false;
                this.Close();
            }
            else
            {
                if (!string.IsNullOrEmpty(error))
                {
                    Utils.ShowErrorMessage(error, RadMessageIcon.Error);
                }
            }
        }

        /// <summary>
        /// The data path test, the online connection test and the proxy setting are each one call
        /// into Utils.LicenseManager.
        /// </summary>
        private void btnLizenzTestDataPath_Click(object sender, EventArgs e)
        {
            Utils.LicenseManager.TestDataDirectory();
        }

        private void btnLizenzTestOnlineConnection_Click(object sender, EventArgs e)
        {
            Utils.LicenseManager.TestOnlineConnection();
        }

        private void btnLizenzProxy_Click(object sender, EventArgs e)
        {
            Utils.LicenseManager.SetProxyServer();
        }

        #endregion Ribbonbar-Buttonclickmethoden
    }
}
