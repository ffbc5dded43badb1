/*
 * Binds one measured asphalt property, chosen by MgaTyp, to a spin editor and a deduction label on
 * a shared MGA model. SaveData copies the editor's value into the matching model field. IsEnabled
 * shows or hides both controls, and on disable it clears that property's deduction and
 * no-acceptance flag. SetAbzugLabel makes the label clickable while deduction details exist, and a
 * click opens a modal dialog showing them.
 */
using AsBer.Helpers;
using AsBerData.Models;
using System;
using System.Drawing;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.MGA
{
    public class LEInputData
    {
        /// <summary>
        /// The constructor sets this field directly, so no control is touched before the controls
        /// are assigned.
        /// </summary>
        private bool isEnabled;
        public AsphaltEigenschaftTyp MgaTyp { get; set; }
        public LeistungserklaerungMGAModel MGA { get; internal set; }
        public RadSpinEditorEnhanced SpinEditorIstWert { get; set; }
        public RadLabel LblSollMinLabel { get; set; }
        public RadLabel LblSollMaxLabel { get; set; }
        public RadLabel LblAbzug { get; set; }
        public LEAbzugInfoData AbzugInfo { get; set; }
        public bool IsEnabled
        {
            get { return isEnabled; }
            set
            {
                // The setter needs SpinEditorIstWert and LblAbzug to be assigned. Disabling also
                // needs MGA and MgaTyp.
                isEnabled = value;
                SpinEditorIstWert.Visible = isEnabled;
                LblAbzug.Visible = isEnabled;
                if (!IsEnabled)
                {
                    LblAbzug.Text = "-";
                    LblAbzug.BackColor = Color.White;
                    SpinEditorIstWert.BackColor = Color.White;
                    // Setting the model's deduction to 0 and its flag to false means a hidden
                    // property adds nothing to the sum in LEAbzugData.SetAbzug. A MgaTyp without a
                    // case here leaves the model unchanged.
                    switch (MgaTyp)
                    {
                        case AsphaltEigenschaftTyp.Bindemittelgehalt:
                            MGA.AbzugBindemittelgehalt = 0;
                            MGA.KeineUebernahmeBindemittelgehalt = false;
                            break;
                        case AsphaltEigenschaftTyp.Siebdurchgang0063:
                            MGA.AbzugSiebdurchgang0063 = 0;
                            MGA.KeineUebernahmeSiebdurchgang0063 = false;
                            break;
                        case AsphaltEigenschaftTyp.Siebdurchgang2:
                            MGA.AbzugSiebdurchgang2 = 0;
                            MGA.KeineUebernahmeSiebdurchgang2 = false;
                            break;
                        case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
                            MGA.AbzugSiebdurchgangGrobsieb = 0;
                            MGA.KeineUebernahmeSiebdurchgangGrobsieb = false;
                            break;
                        case AsphaltEigenschaftTyp.Spurbildung:
                            MGA.AbzugSpurbildung = 0;
                            MGA.KeineUebernahmeSpurbildung = false;
                            break;
                        case AsphaltEigenschaftTyp.Kalkhydrat:
                            MGA.AbzugKalkhydrat = 0;
                            MGA.KeineUebernahmeKalkhydrat = false;
                            break;
                        case AsphaltEigenschaftTyp.PSV:
                            MGA.AbzugPSV = 0;
                            MGA.KeineUebernahmePSV = false;
                            break;
                    }
                }
            }
        }

        public LEInputData()
        {
            isEnabled = true;
        }

        internal void SaveData()
        {
            // The editor's Value is cast to double. A type outside these cases writes nothing.
            switch (MgaTyp)
            {
                case AsphaltEigenschaftTyp.Bindemittelgehalt:
                    MGA.Bindemittelgehalt = (double)SpinEditorIstWert.Value;
                    break;
                case AsphaltEigenschaftTyp.Siebdurchgang0063:
                    MGA.Siebdurchgang0063 = (double)SpinEditorIstWert.Value;
                    break;
                case AsphaltEigenschaftTyp.Siebdurchgang2:
                    MGA.Siebdurchgang2 = (double)SpinEditorIstWert.Value;
                    break;
                case AsphaltEigenschaftTyp.SiebdurchgangGrobsieb:
                    MGA.SiebdurchgangGrobsieb = (double)SpinEditorIstWert.Value;
                    break;
                case AsphaltEigenschaftTyp.Spurbildung:
                    MGA.Spurbildung = (double)SpinEditorIstWert.Value;
                    break;
                case AsphaltEigenschaftTyp.PSV:
                    MGA.PSV = (double)SpinEditorIstWert.Value;
                    break;
                case AsphaltEigenschaftTyp.Kalkhydrat:
                    MGA.Kalkhydrat = (double)SpinEditorIstWert.Value;
                    break;
            }
        }

        internal void SetAbzugLabel()
        {
            // Removing the handler first stops repeated calls from attaching it twice. Removing a
            // handler that is not attached has no effect.
            LblAbzug.Click -= LblAbzug_Click;
            if (AbzugInfo != null)
            {
                LblAbzug.Click += LblAbzug_Click;
                LblAbzug.Cursor = Cursors.Hand;
            }
            else
                LblAbzug.Cursor = Cursors.Default;
        }

        private void LblAbzug_Enter(object sender, EventArgs e)
        {
        }

        private void LblAbzug_Click(object sender, EventArgs e)
        {
            // Bindemittelgehalt and PSV share one dialog, and every other type uses the general
            // one. The handler is only attached if AbzugInfo was non-null at the last
            // SetAbzugLabel call.
            switch (AbzugInfo.Typ)
            {
                case AsphaltEigenschaftTyp.Bindemittelgehalt:
                case AsphaltEigenschaftTyp.PSV:
                    // ShowDialog blocks until the dialog is closed, and the using block then
                    // disposes the form.
                    using (AbzugBindemittelInfoForm form = new AbzugBindemittelInfoForm(AbzugInfo))
                    {
                        form.StartPosition = FormStartPosition.CenterScreen;
                        form.ShowDialog();
                    }
                    break;
                default:
                    using (AbzugInfoForm form = new AbzugInfoForm(AbzugInfo))
                    {
                        form.StartPosition = FormStartPosition.CenterScreen;
                        form.ShowDialog();
                    }
                    break;
            }
        }
    }
}
