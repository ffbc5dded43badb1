/*
 * Gathers shared static helpers for the Windows Forms UI: fonts, colors and constants, factories
 * that return preconfigured Telerik controls, message boxes titled with SoftwareName, display
 * texts for layers and type tests, the mixed-material deduction calculation, and the license
 * check. The two GetMischgutAbzugVerguetung overloads each reduce their input to a list of
 * BohrkernModel and hand it to GetMischgutAbzug, which does all of the arithmetic. CheckLicense
 * goes through the static LicenseManager and writes LizenzKunde and LizenzGueltigBis. Those two
 * values therefore reflect the license only after CheckLicense has returned true. Until then,
 * LizenzGueltigBis holds its default of one year after type initialization.
 */
using AsBerData.Models;
using RENBEDORLizenzAbo;
using System;
using System.Collections.Generic;
using System.Deployment.Application;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Telerik.WinControls;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.Helpers
{
    /// <summary>
    /// Hilfsklasse mit verschiedenen Funktionen.
    /// </summary>
    internal static class Utils
    {
        #region Fonts

        /// <summary>
        /// Each font is created once for the process and shared by every caller, so no caller
        /// should dispose one, because every later user would then receive the disposed object.
        /// </summary>
        internal static Font FontBold825 = new("Segoe UI", 8.25f, FontStyle.Bold);
        internal static Font FontBold9 = new("Segoe UI", 9, FontStyle.Bold);
        internal static Font FontBold10 = new("Segoe UI", 10, FontStyle.Bold);
        internal static Font FontBold11 = new("Segoe UI", 11, FontStyle.Bold);
        internal static Font FontBold12 = new("Segoe UI", 12, FontStyle.Bold);

        internal static readonly Color ColorOK = Color.LightGreen;
        internal static readonly Color ColorAbzug = Color.Gold;
        internal static readonly Color ColorlKeineUebernahme = Color.Salmon;

        #endregion Fonts

        #region Konstanten

        internal const string LizenzSoftwareName = "RENBEDORAsBer";
        internal const int MaxNumSchichten = 5;
        internal const double MinRaumdichte_kg_pro_m3 = 1000;

        internal static string SoftwareName = "RENBEDOR - Asphaltabnahmeberechnung: Qualitätsabzüge und Mischgutverbrauch (nach RVS)";

        internal static string SoftwareNameShort = "RENBEDOR - Asphaltabnahmeberechnung";

        /// <summary>
        /// Loaded from the project resources when the type is first initialized.
        /// </summary>
        internal static Icon SoftwareIcon = Properties.Resources.RENBEDOR;

        internal const double DblAbzugsNegativeFactor = -1;

        /// <summary>
        /// Holds the 26 uppercase letters in order, so index 0 is A and index 25 is Z.
        /// </summary>
        internal static string[] StrArrAlphabet = { "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z" };

        #endregion Konstanten

        #region Methoden

        /// <summary>
        /// Gibt die aktuelle Programmversion zurück.
        /// </summary>
        internal static string GetSoftwareVersion()
        {
            // A ClickOnce installation reports its deployment version with all four parts, for
            // example 1.2.3.4. Otherwise the assembly version is cut to three parts, for example
            // 1.2.3.
            if (ApplicationDeployment.IsNetworkDeployed)
                return ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString(4);

            return Assembly.GetExecutingAssembly().GetName().Version.ToString(3);
        }

        /// <summary>
        /// Zeigt die Standard-Warnmeldung mit dem Fragetext an, ob ein Datensatz wirklich gelöscht werden soll.
        /// </summary>
        internal static bool ShowDeleteWarning(string msg = "Soll dieser Eintrag wirklich gelöscht werden?", RadMessageIcon icon = RadMessageIcon.Exclamation)
        {
            // Any result other than Yes yields false.
            DialogResult res = RadMessageBox.Show(msg, SoftwareName, MessageBoxButtons.YesNo, icon);
            return res == DialogResult.Yes;
        }

        /// <summary>
        /// Zeigt eine Meldung als Fehler an.
        /// </summary>
        internal static void ShowErrorMessage(string msg, RadMessageIcon icon = RadMessageIcon.Error)
        {
            RadMessageBox.Show(msg, SoftwareName, MessageBoxButtons.OK, icon);
        }

        /// <summary>
        /// Zeigt eine Meldung als Warnung an.
        /// </summary>
        internal static bool ShowWarningMessage(string msg, RadMessageIcon icon = RadMessageIcon.Exclamation)
        {
            // This asks Yes/No just like ShowDeleteWarning, but the caller must supply the text,
            // and it returns true only for Yes.
            DialogResult res = RadMessageBox.Show(msg, SoftwareName, MessageBoxButtons.YesNo, icon);
            return res == DialogResult.Yes;
        }

        /// <summary>
        /// Bereitet den Spin Editor für die weitere Verwendung vor (Anzahl der Nachkommastellen und Max-Wert)
        /// </summary>
        internal static RadSpinEditorEnhanced GetSpinEditor(int decimalPlaces, decimal maxValue, decimal minValue = 0, int width = 50)
        {
            // Null input is switched off, so the editor always holds a number between minValue and
            // maxValue. With AnchorStyles.None the editor stays at (28, 5) with a height of 20 and
            // does not stretch when its parent resizes.
            return new RadSpinEditorEnhanced
            {
                Anchor = AnchorStyles.None,
                DecimalPlaces = decimalPlaces,
                EnableNullValueInput = false,
                Location = new System.Drawing.Point(28, 5),
                Maximum = maxValue,
                Minimum = minValue,
                Size = new Size(width, 20)
            };
        }

        /// <summary>
        /// Liefert ein RadLabel für die Tabelle.
        /// </summary>
        /// <returns>Label</returns>
        internal static RadLabel GetLabel(string txt = "", ContentAlignment align = ContentAlignment.MiddleCenter)
        {
            RadLabel label = new()
            {
                AutoSize = false,
                BackColor = System.Drawing.Color.White,
                Dock = DockStyle.Fill,
                EnableTheming = false,
                Margin = new Padding(0),
                Size = new Size(20, 20),
                Text = txt,
                TextAlignment = ContentAlignment.MiddleCenter,
                TextWrap = false
            };

            label.TextAlignment = align;

            // Right-aligned text gets 4 pixels of right padding so it keeps off the right edge.
            // Every other alignment keeps zero padding.
            if (align == ContentAlignment.MiddleRight)
                label.Padding = new Padding(0, 0, 4, 0);

            return label;
        }

        internal static RadTextBoxControl GetTextbox(string txt, int width)
        {
            // Input is capped at 50 characters. Because of Dock Fill, the width argument acts only
            // as the preferred size until the control is laid out.
            return new RadTextBoxControl
            {
                Dock = DockStyle.Fill,
                MaxLength = 50,
                Size = new Size(width, 24),
                Text = txt
            };
        }

        /// <summary>
        /// Bereitet die DropDownList für die weitere Verwendung vor (DropDown-Stil und alle anderen Einstellungen).
        /// </summary>
        internal static RadDropDownListEnhanced GetDDL(int width)
        {
            // The DropDownList style lets the user pick only existing items and not type free
            // text.
            return new RadDropDownListEnhanced
            {
                Anchor = AnchorStyles.None,
                DropDownStyle = RadDropDownStyle.DropDownList,
                Size = new Size(width, 20)
            };
        }

        /// <summary>
        /// Bereitet die CheckedDropDownList für die weitere Verwendung vor.
        /// </summary>
        internal static ObratorRadCheckedDropDownList GetCheckedDDL(int width)
        {
            return new ObratorRadCheckedDropDownList
            {
                Dock = DockStyle.Fill,
                Size = new Size(width, 20)
            };
        }

        /// <summary>
        /// Gibt die Text-Repräsentation einer Typprüfung zurück.
        /// </summary>
        internal static string GetTyppruefungBezeichnung(LeistungserklaerungModel typPruefung)
        {
            // For example, Nummer 3 with Anmerkung "neu" gives "Typprüfung 3 (neu)". A null or
            // empty Anmerkung leaves out the parentheses.
            string typPruefungName = string.Format("Typprüfung {0}", typPruefung.Nummer);

            if (!string.IsNullOrEmpty(typPruefung.Anmerkung))
                typPruefungName += " (" + typPruefung.Anmerkung + ")";

            return typPruefungName;
        }

        /// <summary>
        /// Bietet die Möglichkeit zur Berechnung der maximalen Vergütung.
        /// </summary>
        internal static (double abzugVerguetung, double abzugVerguetungQM, double abzugVerguetungTonnen, double anteilMehrverbrauch) GetMischgutAbzugVerguetung(SchichtModel sm, double dblMaxVerguetungMehrverbrauch)
        {
            (double abzugVerguetung, double abzugVerguetungQM, double abzugVerguetungTonnen, double anteilMehrverbrauch, _, _, _, _, _, _) = GetMischgutAbzug((double)sm.Einheitspreis, dblMaxVerguetungMehrverbrauch, sm.LstBohrkerne);
            // Passes the layer's unit price and its cores along and keeps only the first four
            // results, dropping the sums and caps.
            return (abzugVerguetung, abzugVerguetungQM, abzugVerguetungTonnen, anteilMehrverbrauch);
        }

        /// <summary>
        /// Bietet die Möglichkeit zur Berechnung der maximalen Vergütung.
        /// </summary>
        internal static (double abzugVerguetung, double abzugVerguetungQM, double abzugVerguetungTonnen, double anteilMehrverbrauch, double sumeSoll, double sumeSollQM, double sumeIst, double sumeIstQM, double mehrverbrauchTonnen, double mehrverbrauchQM) GetMischgutAbzugVerguetung(double einheitspreis, double dblMaxVerguetungMehrverbrauch, List<AsBer.Schichtdicke.SDMischgutverbrauchData> lstSDMGData)
        {
            // Only each entry's BohrkernModel is used. Order does not matter, because
            // GetMischgutAbzug only forms sums.
            List<BohrkernModel> lstData = lstSDMGData.Select(x => x.BK).ToList();
            return GetMischgutAbzug(einheitspreis, dblMaxVerguetungMehrverbrauch, lstData);
        }

        /// <summary>
        /// Bietet die Möglichkeit zur Berechnung der maximalen Vergütung.
        /// </summary>
        internal static (double abzugVerguetung, double abzugVerguetungQM, double abzugVerguetungTonnen, double anteilMehrverbrauch, double sumeSoll, double sumeSollQM, double sumeIst, double sumeIstQM, double mehrverbrauchTonnen, double mehrverbrauchQM) GetMischgutAbzug(double einheitspreis, double dblMaxVerguetungMehrverbrauch, List<BohrkernModel> lstData)
        {
            // Cores flagged KeineUebernahme are left out of every sum, and a core with a null
            // value is left out of that particular sum only. Each sum is rounded to two decimals,
            // with halves rounded away from zero, before any difference is taken.
            double TonnageBK = Math.Round(lstData.Where(x => !x.KeineUebernahme && x.MischgutverbrauchE_S.HasValue).Sum(x => (double)x.MischgutverbrauchE_S), 2, MidpointRounding.AwayFromZero);
            double Deckungsflaeche = Math.Round((double)lstData.Where(x => !x.KeineUebernahme).Sum(x => x.Prueflosflaeche), 2, MidpointRounding.AwayFromZero);
            double TonnageIM = Math.Round(lstData.Where(x => !x.KeineUebernahme && x.MischgutverbrauchE_I.HasValue).Sum(x => (double)x.MischgutverbrauchE_I), 2, MidpointRounding.AwayFromZero);
            // TonnageM2 adds the MischgutverbrauchM2 sum on top of Deckungsflaeche. The difference
            // IMAbzug below therefore comes out equal to that sum, up to rounding.
            double TonnageM2 = Math.Round(Deckungsflaeche + lstData.Where(x => !x.KeineUebernahme && x.MischgutverbrauchM2.HasValue).Sum(x => (double)x.MischgutverbrauchM2), 2, MidpointRounding.AwayFromZero);
            // Both caps scale by dblMaxVerguetungMehrverbrauch, the BK cap from the core tonnage
            // and the IM cap from the covered area.
            double MaxToleranzBK = Math.Round(TonnageBK * dblMaxVerguetungMehrverbrauch, 2, MidpointRounding.AwayFromZero);
            double MaxToleranzIM = Math.Round(Deckungsflaeche * dblMaxVerguetungMehrverbrauch, 2, MidpointRounding.AwayFromZero);

            double BKAbzug = TonnageIM - TonnageBK;
            double IMAbzug = TonnageM2 - Deckungsflaeche;

            // Math.Min caps only from above, so a negative difference passes through unchanged.
            // The raw differences are rounded only after capping.
            BKAbzug = Math.Round(Math.Min(BKAbzug, MaxToleranzBK), 2, MidpointRounding.AwayFromZero);
            IMAbzug = Math.Round(Math.Min(IMAbzug, MaxToleranzIM), 2, MidpointRounding.AwayFromZero);

            // Example: two kept cores with E_S 10 and 12, E_I 11 and 13, Prueflosflaeche 100 each,
            // M2 3 and 2, a factor of 0.03 and a unit price of 20. That gives TonnageBK 22,
            // TonnageIM 24, Deckungsflaeche 200 and TonnageM2 205, with caps 0.66 and 6. BKAbzug
            // is min(2, 0.66) = 0.66, IMAbzug is min(5, 6) = 5, and Verguetung is 5 × 20 = 100.
            double Verguetung = Math.Round(IMAbzug * einheitspreis, 2, MidpointRounding.AwayFromZero);

            // The share is not rounded. In the example, 1 − 22/24 ≈ 0.083 is capped to 0.03. If
            // TonnageIM is zero, the quotient is infinite or NaN, and that value comes back as the
            // share.
            double AnteilMehrverbrauch = Math.Min(1 - (TonnageBK / TonnageIM), dblMaxVerguetungMehrverbrauch);

            // Positions five to eight are the rounded sums TonnageBK, Deckungsflaeche, TonnageIM
            // and TonnageM2. Positions nine and ten carry MaxToleranzBK and MaxToleranzIM.
            return (Verguetung, IMAbzug, BKAbzug, AnteilMehrverbrauch, TonnageBK, Deckungsflaeche, TonnageIM, TonnageM2, MaxToleranzBK, MaxToleranzIM);
        }

        /// <summary>
        /// Baut die Schichtbezeichnung zusammen.
        /// </summary>
        internal static string GetSchichtBezeichnung(SchichtModel sm)
        {
            // A layer billed by tonnage shows "-" for the target thickness. Otherwise Solldicke is
            // printed with one decimal in the current culture, so 4 becomes "4,0" under a German
            // culture.
            if (sm.AbrechnungNachTonnen)
                return "Schicht: " + sm.SchichtName + " - " + sm.Mischgutbezeichnung + " - Sollschichtdicke: - cm";

            return string.Format("Schicht: {0} - {1} - Sollschichtdicke: {2:F1} cm", sm.SchichtName, sm.Mischgutbezeichnung, sm.Solldicke);
        }

        /// <summary>
        /// Baut die Schichtbezeichnung zusammen.
        /// </summary>
        internal static string GetSchichtBezeichnungWithEinheitspreis(SchichtModel sm)
        {
            // Uses the same tonnage split as GetSchichtBezeichnung and adds Einheitspreis as
            // current-culture currency with two decimals and Flaeche with two decimals.
            if (sm.AbrechnungNachTonnen)
                return string.Format("Schicht: {0} - {1} - Solldicke: - cm - Einheitspreis: {2:C2}/m² - Fläche: {3:F2} m²", sm.SchichtName, sm.Mischgutbezeichnung, sm.Einheitspreis, sm.Flaeche);

            return string.Format("Schicht: {0} - {1} - Solldicke: {2:F1} cm - Einheitspreis: {3:C2}/m² - Fläche: {4:F2} m²", sm.SchichtName, sm.Mischgutbezeichnung, sm.Solldicke, sm.Einheitspreis, sm.Flaeche);
        }

        internal static RadButton GetButton(string btnText)
        {
            return new RadButton
            {
                Text = btnText,
            };
        }

        /// <summary>
        /// CheckLicense writes this on a successful check, and it stays null until something sets
        /// it.
        /// </summary>
        public static string LizenzKunde { get; internal set; }

        internal static bool CheckLicense()
        {
            const string Msg = "Die Lizenz wird in {0} Tagen ablaufen! Bitte vergessen Sie nicht, die Lizenz rechtzeitig zu verlängern!";

            if (LicenseManager.CheckLicense(out string Kunde, out DateTime dt, out string error))
            {
                LizenzKunde = Kunde;
                LizenzGueltigBis = dt;
                // TimeSpan.Days truncates toward zero, so an expiry 10 days and 20 hours away
                // gives 10. An expiry already past gives zero or a negative count, which also
                // passes the 30-day test and is shown as that number.
                int diff = (dt - DateTime.Now).Days;
                if (diff <= 30)
                    Utils.ShowWarningMessage(string.Format(Msg, diff), RadMessageIcon.Exclamation);
                return true;
            }
            else
            {
                // A failed check with a null or empty error text returns false without showing any
                // message.
                if (!string.IsNullOrEmpty(error))
                    Utils.ShowErrorMessage(error);

                return false;
            }
        }

        /// <summary>
        /// Defaults to one year after type initialization and is replaced by the real expiry once
        /// CheckLicense succeeds.
        /// </summary>
        public static DateTime LizenzGueltigBis = DateTime.Now.AddYears(1);
        /// <summary>
        /// Static initializers run in textual order, but LizenzSoftwareName is a constant and is
        /// therefore already available here.
        /// </summary>
        internal static RENBEDORLizenzAbo.RENBEDORLizenzAbo LicenseManager = new(LizenzSoftwareName, 11);

        #endregion Methoden
    }
}
