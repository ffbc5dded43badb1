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
    /// Enthält alle Eingabewerte für die Tabellenspalten "Dicke" in Stufe 5, bzw. "Zwf.D." in Stufe 4F und Stufe 4S.
    /// </summary>
    public class SDSchichtdickeInputData
    {
        /// <summary>
        /// Bohrkern
        /// </summary>
        public BohrkernModel BK { get; internal set; }
        /// <summary>
        /// Spinedit mit dem DS - in Stufe 5 Spalte "Dicke", in 4F Spalte "Zwf.D." und in 4S Spalte "DS MB".
        /// Wird in 4S nu verwendet, um Werte anzuzeigen
        /// </summary>
        public ZenmeVia.RadSpinEditorEnhanced SpinEditorIstWert { get; set; }
        /// <summary>
        /// Label mit dem Vertragswert in Stufe 5 Spalte "Dicke", in 4F Spalte "Zwf.D." und in 4S Spalte "DS MB".
        /// </summary>
        public RadLabel LblSollVertrag { get; set; }
        /// <summary>
        /// Label mit der Vergütung in Stufe 5 Spalte "Dicke", in 4F Spalte "Zwf.D." und in 4S Spalte "DS MB".
        /// Zusätzlich wird in 4F und 4S die prozentuale Abweichung gezeigt;
        /// Zusätzlich wird bei Überschreitung der erlaubten Schichtdicke der verbleibende DS angezeigt
        /// </summary>
        public RadLabel LblMaxVerguetung { get; set; }
        /// <summary>
        /// Label mit dem Abzug in Stufe 5 Spalte "Dicke", in 4F Spalte "Zwf.D." und in 4S Spalte "DS MB".
        /// </summary>
        public RadLabel LblAbzug { get; set; }
        /// <summary>
        /// Optionale Klasse mit Informationen mit Angaben zum hinterlegten Abzug in Stufe 5 Spalte "Dicke", in 4F Spalte "Zwf.D." und in 4S Spalte "DS MB".
        /// </summary>
        public LEAbzugInfoData AbzugInfo { get; set; }
        /// <summary>
        /// 5% des Sollwertes in cm. Darüber hinausgehender DS wird nicht in der Vergütung berücksichtigt, sondern abgezogen
        /// </summary>
        public double MaxVerguetung
        {
            get => dblMaxVerguetung;
            set
            {
                dblMaxVerguetung = value;
                // Setting the limit refreshes the label at once, so SpinEditorIstWert and
                // LblMaxVerguetung must already be assigned before MaxVerguetung is set.
                SetMaxVerguetungLabel();
            }
        }
        /// <summary>
        /// TRUE, wenn DS bearbeitet werden darf. Steuert die Sichtbarkeit in Stufe 4F und Stufe 4S, spaltenweise
        /// </summary>
        public bool IsEnabled
        {
            get => isEnabled;
            set
            {
                // Re-enabling only sets the flag; labels keep their dashes until
                // SetMaxVerguetungLabel or the caller refreshes them.
                isEnabled = value;
                // wenn die Tabellenspalte nicht bearbeitet wird, müssen die Labels auf ein Minimum reduziert werden
                if (!IsEnabled)
                {
                    // The labels are dereferenced without checks, so they and BK must be assigned
                    // before IsEnabled is set to false. BK has no constructor parameter here and
                    // must be set separately.
                    LblAbzug.Text = "-";
                    LblAbzug.BackColor = Color.White;
                    LblSollVertrag.Text = "-";
                    LblMaxVerguetung.Text = "-";
                    // Clearing the core's thickness deduction means a disabled column contributes
                    // no deduction to the stored data.
                    BK.AbzugSchichtdicke = null;
                }
            }
        }
        private bool isEnabled = true;
        /// <summary>
        /// Max Vergütung aus 5% des Sollwertes
        /// </summary>
        private double dblMaxVerguetung;

        public SDSchichtdickeInputData()
        {

        }

        /// <summary>
        /// Stellt das Label zur Anzeige der möglichen Vergütung dar
        /// </summary>
        internal void SetMaxVerguetungLabel()
        {
            // A disabled column shows a dash in the normal text colour, matching the reset done in
            // IsEnabled.
            if (!IsEnabled)
            {
                LblMaxVerguetung.Text = "-";
                LblMaxVerguetung.ForeColor = SystemColors.ControlText;
            }
            else
            {
                // wenn der eingebbene DS innerhalb der 5% liegt, wird der dargestellt, ansonsten nur diese 5%
                if ((double)SpinEditorIstWert.Value <= dblMaxVerguetung)
                {
                    LblMaxVerguetung.Text = SpinEditorIstWert.Value.ToString("F2");
                    LblMaxVerguetung.ForeColor = SystemColors.ControlText;
                }
                else
                {
                    LblMaxVerguetung.Text = dblMaxVerguetung.ToString("F2");
                    LblMaxVerguetung.ForeColor = Color.Red;
                }
            }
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
            // The form is disposed once the modal dialog closes; AbzugInfo is read at click time.
            using (Helpers.AbzugInfoForm frm = new Helpers.AbzugInfoForm(AbzugInfo))
            {
                frm.StartPosition = FormStartPosition.CenterScreen;
                frm.ShowDialog();
            }
        }
    }
}
