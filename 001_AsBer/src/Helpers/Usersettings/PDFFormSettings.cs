/*
 * Holds six public read-write boolean flags for a PDF form and is marked [Serializable], so the
 * runtime serializers can write and read an instance as one object. The constructor switches every
 * flag on.
 */
using System;
using System.Windows.Forms;
using Telerik.WinControls;
using Telerik.WinControls.UI;

namespace AsBer.Helpers.Usersettings
{
    /// <summary>
    /// Programm-Einstellungen welche der Benutzer zur Laufzeit provozieren kann.
    /// </summary>
    [Serializable]
    public class PDFFormSettings
    {
        public bool ZusammenfassungSchichtdicke { get; set; }

        public bool Schichtdetails { get; set; }

        public bool MischgutbezogeneDetails { get; set; }

        public bool MischgutbezogeneGrenzwerte { get; set; }

        public bool SchichtbezogeneDetails { get; set; }

        public bool SchichtbezogeneGrenzwerte { get; set; }

        /// <summary>
        /// A new instance starts with all six flags true, so a caller has to set a flag to false to
        /// turn it off.
        /// </summary>
        public PDFFormSettings()
        {
            ZusammenfassungSchichtdicke = true;

            Schichtdetails = true;
            MischgutbezogeneDetails = true;
            MischgutbezogeneGrenzwerte = true;
            SchichtbezogeneDetails = true;
            SchichtbezogeneGrenzwerte = true;
        }
    }
}
