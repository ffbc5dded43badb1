using AsBer.Helpers;
using AsBerData.GeneratedModels;
using AsBerUserData.GeneratedModels;
using System;
using System.Globalization;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using Telerik.WinControls;
using ZenmeVia.Helpers;

namespace AsBer
{
    internal static class Program
    {
        /// <summary>
        /// args[0] is the project file (*.fsvaab) to open at start.
        /// </summary>
        [STAThread]
        private static void Main(string[] args)
        {
            // Amounts, numbers and dates are shown the Austrian way ("€ 12,50"), whatever the
            // system's culture is.
            CultureInfo culture = new CultureInfo("de-AT");
            CultureInfo.DefaultThreadCurrentCulture = culture;
            CultureInfo.DefaultThreadCurrentUICulture = culture;
            Thread.CurrentThread.CurrentCulture = culture;
            Thread.CurrentThread.CurrentUICulture = culture;

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);

            // Ja/Nein/Abbrechen on every message box, the licence check's included.
            RadMessageLocalizationProvider.CurrentProvider = new RadGermanLocalizationProvider();

            // CheckLicense has already shown why the licence is not valid.
            if (!Utils.CheckLicense())
            {
                return;
            }

            var (ok, msg) = AsBerUserData.AsBerUserData.CreateUserDB();
            if (!ok)
            {
                Utils.ShowErrorMessage(msg);
                return;
            }

            // One context of each for the program's whole life: MainForm hands them to every
            // window, and the lookup tables loaded once stay in the change tracker.
            using (AsBerUserDB userDB = new AsBerUserDB())
            using (AsBerDB asberDB = new AsBerDB())
            {
                Application.Run(new MainForm(userDB, asberDB, args.FirstOrDefault()));
            }
        }
    }
}
