/*
 * Shows quality deductions for asphalt mix analyses as a table that keeps a fixed seven-row
 * header. Below the header it adds one row per analysis with three labels, and tracks each row
 * through an LEAbzugData entry. Setting MaxAbzug or Einheitspreis passes the new value to every
 * current entry. LoadData rebuilds the rows from a LeistungserklaerungModel. SetAbzugSums
 * recalculates every entry and refreshes the total label.
 */
using AsBer.Helpers;
using AsBer.MGA;
using AsBerData.Models;
using System.Collections.Generic;
using System.Windows.Forms;
using Telerik.WinControls.UI;

namespace AsBer.UserControls
{

    public partial class LEQualitaetsabzuegeControl : UserControl
    {

        #region Felder

        /// <summary>
        /// Holds one entry per analysis, in the same order as the rows that LoadData appends after
        /// the seven designer rows.
        /// </summary>
        private List<LEAbzugData> lstData = new List<LEAbzugData>();

        private double dblMaxAbzug;

        private double dblSumAbzug;

        private double dblEinheitspreis;

        #endregion

        #region Eigenschaften

        public double MaxAbzug
        {
            get { return dblMaxAbzug; }
            set
            {
                dblMaxAbzug = value;
                this.lblMaxAbzug.Text = string.Format("Maximaler Qualitätsabzug = {0:F1} %", dblMaxAbzug);

                // Existing entries are updated here; entries created later by LoadData copy the
                // current field value instead.
                foreach (LEAbzugData data in lstData)
                {
                    data.MaxAbzug = dblMaxAbzug;
                }
            }
        }

        public double SumAbzug
        {
            get { return dblSumAbzug; }
            set
            {
                dblSumAbzug = value;
                this.lblSumAbzug.Text = string.Format("<html>Summe verrechenbare Abzüge<br/><b>{0:C2}</b></html>", dblSumAbzug);
            }
        }

        public double Einheitspreis
        {
            get { return dblEinheitspreis; }
            set
            {
                dblEinheitspreis = value;

                foreach (LEAbzugData data in lstData)
                {
                    data.Einheitspreis = dblEinheitspreis;
                }
            }
        }

        #endregion

        #region Konstruktion

        public LEQualitaetsabzuegeControl()
        {
            InitializeComponent();
        }

        #endregion

        #region Öffentliche Methoden

        /// <summary>
        /// Load die Teile aus der Leistungserklärung 
        /// </summary>
        internal void LoadData(LeistungserklaerungModel le)
        {
            // Loops until only the seven rows defined in the designer remain, which removes the
            // rows of any previous load.
            while (this.tlpMain.RowCount > 7)
            {
                this.tlpMain.DeleteRow(tlpMain.RowCount - 1);
            }

            // The old labels are disposed because clearing lstData below drops the only references
            // this control keeps to them.
            foreach (LEAbzugData data in lstData)
            {
                data.LblAbzugSum.Dispose();
                data.LblAbzugMax.Dispose();
                data.LblAbzugVerrechenbar.Dispose();
            }
           
            lstData.Clear();
            foreach (LeistungserklaerungMGAModel LEMischgut in le.LstMischgutanalysen)
            {

                // RowCount is raised after the row style is added so that RowCount - 1 below
                // points at the new row: the first analysis goes into row 7, the second into row
                // 8.
                this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30));
                this.tlpMain.RowCount++;
                RadLabel lblAbzugSum = Utils.GetLabel("", System.Drawing.ContentAlignment.MiddleRight);
                RadLabel lblAbzugMax = Utils.GetLabel("", System.Drawing.ContentAlignment.MiddleRight);
                RadLabel lblAbzugVerrechenbar = Utils.GetLabel("", System.Drawing.ContentAlignment.MiddleRight);
                LEAbzugData data = new LEAbzugData()
                {
                    Einheitspreis = this.Einheitspreis,
                    MGA = LEMischgut,
                    LblAbzugMax = lblAbzugMax,
                    LblAbzugSum = lblAbzugSum,
                    LblAbzugVerrechenbar = lblAbzugVerrechenbar,
                    MaxAbzug = dblMaxAbzug
                };

                // This computes the entry's own values, but the total label is refreshed only by
                // SetAbzugSums or the SumAbzug setter.
                data.SetAbzug();
                lstData.Add(data);

                this.tlpMain.Controls.Add(lblAbzugSum, 0, tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblAbzugMax, 1, tlpMain.RowCount - 1);
                this.tlpMain.Controls.Add(lblAbzugVerrechenbar, 2, tlpMain.RowCount - 1);
            }
        }

        internal void SetAbzugSums()
        {
            // Every entry is recalculated first, so the sum below uses current Abzug values.
            foreach (LEAbzugData data in lstData)
            {
                data.SetAbzug();
            }

            // The total is kept in the field, so SumAbzug returns the same value the label
            // shows.
            dblSumAbzug = 0;
            foreach (LEAbzugData data in lstData)
            {
                // Analyses with KeineUebernahme set still get a row but are left out of the total.
                if (data.MGA.KeineUebernahme == false)
                    dblSumAbzug += data.Abzug;
            }

            this.lblSumAbzug.Text = string.Format("<html>Summe verrechenbare Abzüge<br/><b>{0:C2}</b></html>", dblSumAbzug);
        }
        #endregion
    }
}
