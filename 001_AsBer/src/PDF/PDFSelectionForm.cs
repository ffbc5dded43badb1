/*
 * Lets the user choose layers and report options and writes a summary PDF to a file of their
 * choice. The constructor fills the checked list with one checked item per layer and keeps the
 * layer model in each item's Tag. OnLoad restores the option boxes from the persisted PDF
 * settings, and OnClosed writes them back. OnClosed relies on OnLoad having created that settings
 * object. The OK handler collects the checked layers, validates the choice, asks for a path and
 * passes everything to PDFGeneration.CreateZusammenfassungPDF. The CheckStateChanged handlers
 * enable or disable the dependent option boxes.
 */
using AsBer.Helpers;
using AsBer.Helpers.Usersettings;
using AsBer.Properties;
using AsBerData.GeneratedModels;
using AsBerData.Models;
using AsBerUserData.GeneratedModels;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Windows.Forms;
using Telerik.WinControls;
using Telerik.WinControls.UI;

namespace AsBer.PDF
{
    public partial class PDFSelectionForm : AddEditBaseForm
    {
        /// <summary>
        /// These four values are never changed here after construction and are handed on as they
        /// are to the PDF generation.
        /// </summary>
        readonly List<SchichtModel> schichtModels;
        BauprojektModel bp;

        readonly AsBerDB asberDB;
        readonly AsBerUserDB asberUserDB;

        public PDFSelectionForm(List<SchichtModel> _schichtModels, BauprojektModel _bp, AsBerDB _asberDB, AsBerUserDB _asberUserDB)
        {
            InitializeComponent();

            Text = Utils.SoftwareName;

            schichtModels = _schichtModels;
            bp = _bp;
            asberDB = _asberDB;
            asberUserDB = _asberUserDB;

            foreach (SchichtModel sm in schichtModels)
            {
                // The Tag is what btnOK_Click casts back to SchichtModel, so every item in this
                // list must carry one.
                ListViewDataItem item = new ListViewDataItem
                {
                    CheckState = Telerik.WinControls.Enumerations.ToggleState.On,
                    Tag = sm,
                    Text = sm.SchichtName + " - " + sm.Mischgutbezeichnung
                };

                clbSchichten.Items.Add(item);
            }
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);

            if (Settings.Default.PDFSettings == null)
                Settings.Default.PDFSettings = new PDFFormSettings();

            // Assigning Checked raises the CheckStateChanged handlers when the restored value
            // differs from the designer default of checked, so the enabled state of the dependent
            // boxes follows the restored values.
            cbSchichtdicke.Checked = Settings.Default.PDFSettings.ZusammenfassungSchichtdicke;
            cbDetailsSchichten.Checked = Settings.Default.PDFSettings.Schichtdetails;
            cbMischgutbezogeneDetails.Checked = Settings.Default.PDFSettings.MischgutbezogeneDetails;
            cbMischgutbezogeneGrenzwerte.Checked = Settings.Default.PDFSettings.MischgutbezogeneGrenzwerte;
            cbSchichtbezogeneDetails.Checked = Settings.Default.PDFSettings.SchichtbezogeneDetails;
            cbSchichtbezogeneGrenzwerte.Checked = Settings.Default.PDFSettings.SchichtbezogeneGrenzwerte;
        }

        protected override void OnClosed(EventArgs e)
        {
            base.OnClosed(e);

            // The separator-page box is neither restored nor saved, so it starts checked every
            // time the dialog opens.
            Settings.Default.PDFSettings.ZusammenfassungSchichtdicke = cbSchichtdicke.Checked;
            Settings.Default.PDFSettings.Schichtdetails = cbDetailsSchichten.Checked;
            Settings.Default.PDFSettings.MischgutbezogeneDetails = cbMischgutbezogeneDetails.Checked;
            Settings.Default.PDFSettings.MischgutbezogeneGrenzwerte = cbMischgutbezogeneGrenzwerte.Checked;
            Settings.Default.PDFSettings.SchichtbezogeneDetails = cbSchichtbezogeneDetails.Checked;
            Settings.Default.PDFSettings.SchichtbezogeneGrenzwerte = cbSchichtbezogeneGrenzwerte.Checked;
        }

        protected override void btnOK_Click(object sender, EventArgs e)
        {
            List<SchichtModel> sel_schichtModels = new List<SchichtModel>();

            // Selected layers keep their list order, which is the order the layers were passed to
            // the constructor.
            foreach (ListViewDataItem item in clbSchichten.Items)
            {
                if (item.CheckState == Telerik.WinControls.Enumerations.ToggleState.On)
                {
                    SchichtModel sm = (SchichtModel)item.Tag;
                    sel_schichtModels.Add(sm);
                }
            }

            // At least one of the two kinds of output must be chosen. For example, with the
            // thickness summary off and no layer checked, an error is shown and the dialog stays
            // open.
            if (!cbSchichtdicke.Checked && sel_schichtModels.Count == 0)
            {
                Utils.ShowErrorMessage("Es muss zumindest eine Schicht, oder die Option \"Zusammenfassung Schichtdicke\" ausgewählt werden!", RadMessageIcon.Error);
                return;
            }

            SaveFileDialog sfd = new SaveFileDialog
            {
                Title = "PDF speichern unter:",
                Filter = "PDF-Dateien (*.pdf)|*.pdf"
            };

            using (sfd)
            {
                if (sfd.ShowDialog(this) == DialogResult.OK)
                {
                    Cursor = Cursors.WaitCursor;
                    // If generation throws, exit stays false and the form remains open so the user
                    // can retry. On success, the form closes in the finally block even if opening
                    // the file fails.
                    bool exit = true;

                    try
                    {
                        PDFGeneration.CreateZusammenfassungPDF(sfd.FileName,
                                                               sel_schichtModels,
                                                               bp,
                                                               asberDB,
                                                               asberUserDB,
                                                               cbSchichtdicke.Checked,
                                                               cbDetailsSchichten.Checked,
                                                               cbMischgutbezogeneDetails.Checked,
                                                               cbMischgutbezogeneGrenzwerte.Checked,
                                                               cbSchichtbezogeneDetails.Checked,
                                                               cbSchichtbezogeneGrenzwerte.Checked,
                                                               cbSchichtTrennseite.Checked);
                    }
                    catch (Exception ex)
                    {
                        Utils.ShowErrorMessage("Fehler beim Erstellen der PDF-Datei!\r\n" + ex, RadMessageIcon.Error);
                        exit = false;
                    }
                    if (exit)
                    {
                        try
                        {
                            Process.Start(sfd.FileName);
                        }
                        catch (Exception ex)
                        {
                            Utils.ShowErrorMessage("Fehler beim Öffnen der PDF-Datei!\r\n" + ex, RadMessageIcon.Error);
                        }
                        finally
                        {
                            Close();
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Disabling a box does not clear it. A disabled but checked box still passes true to the
        /// PDF generation.
        /// </summary>
        private void cbDetailsSchichten_CheckStateChanged(object sender, EventArgs e)
        {
            cbMischgutbezogeneDetails.Enabled = cbDetailsSchichten.Checked;
            cbMischgutbezogeneGrenzwerte.Enabled = cbDetailsSchichten.Checked;
            cbSchichtbezogeneDetails.Enabled = cbDetailsSchichten.Checked;
            cbSchichtbezogeneGrenzwerte.Enabled = cbDetailsSchichten.Checked;
            cbSchichtTrennseite.Enabled = cbDetailsSchichten.Checked;
        }

        /// <summary>
        /// This covers the second level of nesting: the mixture-related limit option is usable only
        /// while its details box is checked. The outer handler can still re-enable that option even
        /// when its details box is unchecked.
        /// </summary>
        private void cbMischgutbezogeneDetails_CheckStateChanged(object sender, EventArgs e)
        {
            cbMischgutbezogeneGrenzwerte.Enabled = cbMischgutbezogeneDetails.Checked;
        }

        /// <summary>
        /// This is the same nesting as for the mixture-related pair, applied to the layer-related
        /// details and limits.
        /// </summary>
        private void cbSchichtbezogeneDetails_CheckStateChanged(object sender, EventArgs e)
        {
            cbSchichtbezogeneGrenzwerte.Enabled = cbSchichtbezogeneDetails.Checked;
        }

    }
}
