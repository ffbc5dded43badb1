using AsBer.MGA;
using AsBerData.Models;
using System;
using System.Drawing;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer.Schichtdicke
{
    /// <summary>
    /// Enthält alle Eingabewerte für die Tabellenspalten "Verdichtung" in Stufe 5, bzw. "Zwf.Lage" in Stufe 4F u.F.
    /// </summary>
    public class SDVerdichtungsgradInputData
    {
        /// <summary>
        /// Bohrkern
        /// </summary>
        public BohrkernModel BK { get; internal set; }
        /// <summary>
        /// Label mit dem DS - in Stufe 5 Spalte "Verdicht.", in 4F u.F. Spalte "Zwf.Lage"
        /// </summary>
        public Telerik.WinControls.UI.RadLabel LblIst { get; set; }
        /// <summary>
        /// Label mit dem Vertragswert in Stufe 5 Spalte "Verdicht.", in 4F u.F. Spalte "Zwf.Lage"
        /// </summary>
        public RadLabel LblSoll { get; set; }
        /// <summary>
        /// Label "Keine Übernahme" in Stufe 5 Spalte "Verdicht.", in 4F u.F. Spalte "Zwf.Lage"
        /// </summary>
        public RadLabel LblKeineUbernahme { get; set; }
        /// <summary>
        /// Label mit dem Abzug in Stufe 5 Spalte "Verdicht.", in 4F u.F. Spalte "Zwf.Lage"
        /// </summary>
        public RadLabel LblAbzug { get; set; }
        /// <summary>
        /// Optionale Klasse mit Informationen mit Angaben zum hinterlegten Abzug in Stufe 5 Spalte "Verdicht.", in 4F u.F. Spalte "Zwf.Lage"
        /// </summary>
        public LEAbzugInfoData AbzugInfo { get; set; }

        /// <summary>
        /// TRUE, wenn DS bearbeitet werden darf. Steuert die Sichtbarkeit in Stufe 4, spaltenweise
        /// </summary>
        public bool IsEnabled
        {
            get => isEnabled;
            set
            {
                // Re-enabling only sets the flag; the dash texts and cleared deduction stay until
                // the caller refills the labels.
                isEnabled = value;
                // wenn die Tabellenspalte nicht bearbeitet wird, müssen die Labels auf ein Minimum reduziert werden
                if (!IsEnabled)
                {
                    // The labels are dereferenced without checks, so LblAbzug, LblSoll and
                    // LblKeineUbernahme must be assigned before IsEnabled is set to false.
                    LblAbzug.Text = "-";
                    LblAbzug.BackColor = Color.White;
                    LblSoll.Text = "-";
                    LblKeineUbernahme.Text = "-";
                    // Clearing the core's compaction deduction means a disabled column contributes
                    // no deduction to the stored data.
                    BK.AbzugVerdichtungsgrad = null;
                }
            }
        }
        private bool isEnabled = true;

        public SDVerdichtungsgradInputData(BohrkernModel _bk)
        {
            BK = _bk;
        }

        /// <summary>
        /// Wenn ein AbzugInfo vorliegt, parametriere das Label entsprechend. Bei Klick auf das Label wird ein Info-Fenster geöffnet
        /// </summary>
        internal void SetAbzugLabel()
        {
            // Removing the handler first keeps repeated calls from attaching it more than once, so
            // a single click never opens the info window twice. Removing a handler that was never
            // attached does nothing.
            LblAbzug.Click -= LblAbzug_Click;
            if (AbzugInfo != null)
            {
                LblAbzug.Click += LblAbzug_Click;
                LblAbzug.Cursor = Cursors.Hand;
            }
            else
            {
                LblAbzug.Cursor = Cursors.Default;
            }
        }

        /// <summary>
        /// Anzeige des Abzug-Info-Fensters
        /// </summary>
        private void LblAbzug_Click(object sender, EventArgs e)
        {
            // The form is disposed once the modal dialog closes; AbzugInfo is read at click time,
            // so later changes to it are shown.
            using (Helpers.AbzugInfoForm frm = new Helpers.AbzugInfoForm(AbzugInfo))
            {
                frm.StartPosition = FormStartPosition.CenterScreen;
                frm.ShowDialog();
            }
        }
    }
}
