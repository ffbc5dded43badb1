/*
 * Binds the controls of one numbered flatness row to SM. SaveData reads the spin editors and text
 * box into a new EbenheitModel and appends it to SM.LstEbenheit. SetAbzugLabel turns the deduction
 * label into a link to an AbzugInfoForm when AbzugInfo is set. Dispose releases all seven
 * controls, so each must be assigned beforehand.
 */
using AsBerData.Models;
using System;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.Schichtdicke
{
    public class SDEbenheitInputData : IDisposable
    {
        public SchichtModel SM { get; internal set; }

        public RadSpinEditorEnhanced SpinEditorKilometrierung { get; set; }

        public RadTextBoxControl TextBoxLage { get; set; }

        public RadSpinEditorEnhanced SpinEditorBreite { get; set; }

        public RadSpinEditorEnhanced SpinEditorIstWert { get; set; }

        public RadLabel LblSoll { get; set; }

        public RadLabel LblKeineUebernahme { get; set; }

        public RadLabel LblAbzug { get; set; }

        public double? Abzug { get; set; }

        public MGA.LEAbzugInfoData AbzugInfo { get; set; }

        public int Nummer { get; }

        public SDEbenheitInputData(int _nummer)
        {
            Nummer = _nummer;
        }

        internal void SetAbzugLabel()
        {
            // Detaching first keeps repeated calls from stacking handlers, which would otherwise
            // open the dialog once per extra subscription. Removing an unattached handler does
            // nothing.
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
            // The dialog is modal and is disposed as soon as it closes.
            using (var f = new Helpers.AbzugInfoForm(AbzugInfo))
            {
                f.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
                f.ShowDialog();
            }
        }

        internal void SaveData()
        {
            var eben = new EbenheitModel()
            {
                Kilometrierung = (double)SpinEditorKilometrierung.Value,
                Lage = TextBoxLage.Text,
                Breite = (double)SpinEditorBreite.Value,
                AbweichungEbenheit = (double)SpinEditorIstWert.Value,
                AbzugEbenheit = Abzug,
                Nummer = Nummer
            };

            // This appends rather than replaces, so each call adds another entry with the same
            // Nummer.
            SM.LstEbenheit.Add(eben);
        }

        public void Dispose()
        {
            SpinEditorKilometrierung.Dispose();
            TextBoxLage.Dispose();
            SpinEditorBreite.Dispose();
            SpinEditorIstWert.Dispose();
            LblSoll.Dispose();
            LblKeineUebernahme.Dispose();
            LblAbzug.Dispose();
        }
    }
}
