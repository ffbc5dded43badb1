/*
 * Connects the void-content controls to BK. SaveData copies the spin editor into
 * BK.Hohlraumgehalt, IsEnabled shows or hides the related labels, and SetAbzugLabel makes the
 * deduction label open an AbzugInfoForm when AbzugInfo is set.
 */
using AsBerData.Models;
using System;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.Schichtdicke
{
    public class SDHohlraumgehaltInputData
    {
        public BohrkernModel BK { get; internal set; }

        public RadSpinEditorEnhanced SpinEditorIstWert { get; set; }

        public RadLabel LblSollMin { get; set; }

        public RadLabel LblSollMax { get; set; }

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
                // Disabling resets the deduction label to "-" and sets BK.AbzugHohlraumgehalt to
                // null, which SDAbzugData.SetAbzug counts as 0. The spin editor stays visible
                // either way, and all four labels must be assigned before this runs.
                isEnabled = value;

                LblAbzug.Visible = isEnabled;

                if (!IsEnabled)
                {
                    LblAbzug.Text = "-";
                    LblAbzug.BackColor = System.Drawing.Color.White;

                    BK.AbzugHohlraumgehalt = null;
                }

                LblSollMin.Visible = isEnabled;
                LblSollMax.Visible = isEnabled;

                LblKeineUbernahme.Visible = isEnabled;
            }
        }
        public MGA.LEAbzugInfoData AbzugInfo { get; set; }

        /// <summary>
        /// Starts true, so the getter reports enabled before the setter has ever touched the
        /// labels.
        /// </summary>
        private bool isEnabled = true;

        public SDHohlraumgehaltInputData(BohrkernModel _bk)
        {
            BK = _bk;
        }

        internal void SetAbzugLabel()
        {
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
            // Written whether or not IsEnabled is set; the decimal editor value is cast to double.
            BK.Hohlraumgehalt = (double)SpinEditorIstWert.Value;
        }
    }
}
