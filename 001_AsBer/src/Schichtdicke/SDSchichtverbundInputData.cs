/*
 * Connects the layer-bond controls to BK. SaveData copies the spin editor into BK.Schichtverbund,
 * IsEnabled shows or hides the editor and its labels, and SetAbzugLabel makes the deduction label
 * open an AbzugInfoForm only when AbzugInfo is set.
 */
using AsBerData.Models;
using System;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.Schichtdicke
{
    public class SDSchichtverbundInputData
    {
        /// <summary>
        /// Defaults to false, so the getter reports disabled until the setter runs, even though no
        /// control has been hidden yet.
        /// </summary>
        private bool isEnabled;
        public BohrkernModel BK { get; internal set; }

        public RadSpinEditorEnhanced SpinEditorIstWert { get; set; }

        public RadLabel LblSoll { get; set; }

        public RadLabel LblKeineUbernahme { get; set; }

        public RadLabel LblAbzug { get; set; }

        public bool IsEnabled
        {
            get
            {
                return isEnabled;
            }

            set
            {
                isEnabled = value;

                SpinEditorIstWert.Visible = isEnabled;
                LblAbzug.Visible = isEnabled;

                // On disable the label shows "-", both back colours return to white, and
                // BK.AbzugSchichtverbund becomes null, which SDAbzugData.SetAbzug sums as 0.
                if (!IsEnabled)
                {
                    LblAbzug.Text = "-";
                    LblAbzug.BackColor = System.Drawing.Color.White;

                    SpinEditorIstWert.BackColor = System.Drawing.Color.White;
                    BK.AbzugSchichtverbund = null;
                }
                LblSoll.Visible = isEnabled;
                LblKeineUbernahme.Visible = isEnabled;
            }
        }

        public MGA.LEAbzugInfoData AbzugInfo { get; set; }

        public SDSchichtverbundInputData(BohrkernModel _bk)
        {
            BK = _bk;
        }

        internal void SetAbzugLabel()
        {
            // Removing first means at most one handler stays attached, however often this runs.
            LblAbzug.Click -= LblAbzug_Click;

            if (AbzugInfo != null)
            {
                LblAbzug.Click += LblAbzug_Click;
                LblAbzug.Cursor = System.Windows.Forms.Cursors.Hand;
            }
            else
            {
                LblAbzug.Cursor = System.Windows.Forms.Cursors.Default;
            }
        }

        private void LblAbzug_Click(object sender, EventArgs e)
        {
            using (var f = new Helpers.AbzugInfoForm(AbzugInfo))
            {
                f.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
                f.ShowDialog();
            }
        }

        internal void SaveData()
        {
            // Saved even when disabled, since the hidden editor still holds a value.
            BK.Schichtverbund = (double)SpinEditorIstWert.Value;
        }
    }
}
