/*
 * Binds one MGA model to the label, text box and spin editor that display it, and copies the
 * edited values back into the model when asked.
 */
using AsBerData.Models;
using Telerik.WinControls.UI;

namespace AsBer.UserControls.MGA
{
    internal class MGAFlaecheData
    {
        public LeistungserklaerungMGAModel MGAModel { get; }
        public RadLabel LabelMGANummer { get; set; }
        public RadTextBoxControl TextBoxMGABezeichnung { get; }
        public RadSpinEditor SpinEditorPrueflosflaeche { get; }

        public MGAFlaecheData(LeistungserklaerungMGAModel mgam, RadLabel _lblNummer, RadTextBoxControl _tb, RadSpinEditor _se)
        {
            MGAModel = mgam;
            LabelMGANummer = _lblNummer;
            TextBoxMGABezeichnung = _tb;
            SpinEditorPrueflosflaeche = _se;
        }

        /// <summary>
        /// The model changes only when this runs; the spin editor's decimal Value is narrowed to
        /// float, so digits beyond float precision are lost.
        /// </summary>
        internal void SaveData()
        {
            MGAModel.Bezeichnung = TextBoxMGABezeichnung.Text;
            MGAModel.Prueflosflaeche = (float)SpinEditorPrueflosflaeche.Value;
        }
    }
}
