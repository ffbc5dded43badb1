/*
 * Builds the info window from the designer layout, then fills its title, logo and text from Utils;
 * the OK button just closes it.
 */
using AsBer.Helpers;
using System;
using Telerik.WinControls.UI;

namespace AsBer.RENBEDOR
{
    /// <summary>
    /// Program name, version, licence holder and expiry.
    /// </summary>
    public partial class InfoForm : RadForm
    {
        public InfoForm()
        {
            // Must run first: the lines below set pbLogo and lblInfo, which it creates.
            InitializeComponent();

            this.Text = Utils.SoftwareName + " - Info";
            pbLogo.Image = Utils.SoftwareIcon.ToBitmap();
            // {3:d} formats the expiry date as a short date in the current culture.
            lblInfo.Text = string.Format("<html><b>{0}</b><br/>Version {1}<br/><br/>Lizenziert für: {2}<br/>Ablaufdatum: {3:d}</html>",
                Utils.SoftwareName, Utils.GetSoftwareVersion(), Utils.LizenzKunde, Utils.LizenzGueltigBis);
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            this.Close();
        }
    }
}
