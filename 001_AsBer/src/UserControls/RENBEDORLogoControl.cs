using AsBer.Helpers;
using System.Windows.Forms;

namespace AsBer.UserControls
{
    /// <summary>
    /// The RENBEDOR branding shown for the tabs that have no own page (Lizenz, RENBEDOR, Info).
    /// </summary>
    public partial class RENBEDORLogoControl : UserControl
    {
        public RENBEDORLogoControl()
        {
            InitializeComponent();

            pbLogo.Image = Utils.SoftwareIcon.ToBitmap();
            lblSoftwareName.Text = Utils.SoftwareName;
        }
    }
}
