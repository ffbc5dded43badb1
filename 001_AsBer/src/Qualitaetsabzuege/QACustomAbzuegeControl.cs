/*
 * Shows the user-entered other deductions of one layer as a read-only table. The designer builds a
 * four-column grid with a title row, a sum row and a column-heading row. LoadData then appends one
 * row per deduction below these and writes their total into the sum row. It also stretches the
 * white panel in the last column from the sum row down to the last row, so that column stays
 * filled as rows are added.
 */
using System;
using Telerik.WinControls.UI;

namespace AsBer.Qualitaetsabzuege
{
    /// <summary>
    /// Read-only list of the other contractual deductions of one layer.
    /// </summary>
    public class QACustomAbzuegeControl : System.Windows.Forms.UserControl
    {
        #region Component Designer generated code

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            lblHeader = new RadLabel();
            radLabel5 = new RadLabel();
            lblSumAbzug = new RadLabel();
            radLabel1 = new RadLabel();
            radLabel2 = new RadLabel();
            radLabel3 = new RadLabel();
            pnlDummy1 = new System.Windows.Forms.Panel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblSumAbzug)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).BeginInit();
            SuspendLayout();
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 4;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 500F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 191F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(radLabel5, 0, 1);
            tlpMain.Controls.Add(lblSumAbzug, 2, 1);
            tlpMain.Controls.Add(radLabel1, 0, 2);
            tlpMain.Controls.Add(radLabel2, 1, 2);
            tlpMain.Controls.Add(radLabel3, 2, 2);
            tlpMain.Controls.Add(pnlDummy1, 3, 1);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 3;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            tlpMain.Size = new System.Drawing.Size(888, 89);
            tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            tlpMain.SetColumnSpan(lblHeader, 4);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblHeader.ForeColor = System.Drawing.Color.White;
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(886, 25);
            lblHeader.TabIndex = 0;
            lblHeader.Text = "Sonstige Qualitätsabzüge";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            radLabel5.AutoSize = false;
            radLabel5.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(radLabel5, 2);
            radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel5.EnableTheming = false;
            radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel5.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            radLabel5.Margin = new System.Windows.Forms.Padding(0);
            radLabel5.Name = "radLabel5";
            radLabel5.Size = new System.Drawing.Size(593, 25);
            radLabel5.TabIndex = 1;
            radLabel5.Text = "Summe der sonstigen Qualitätsabzüge";
            radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSumAbzug
            // 
            lblSumAbzug.AutoSize = false;
            lblSumAbzug.BackColor = System.Drawing.Color.White;
            lblSumAbzug.Dock = System.Windows.Forms.DockStyle.Fill;
            lblSumAbzug.EnableTheming = false;
            lblSumAbzug.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblSumAbzug.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            lblSumAbzug.Margin = new System.Windows.Forms.Padding(0);
            lblSumAbzug.Name = "lblSumAbzug";
            lblSumAbzug.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblSumAbzug.Size = new System.Drawing.Size(191, 25);
            lblSumAbzug.TabIndex = 2;
            lblSumAbzug.Text = "€ 0,00";
            lblSumAbzug.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // radLabel1
            // 
            radLabel1.AutoSize = false;
            radLabel1.BackColor = System.Drawing.Color.White;
            radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel1.EnableTheming = false;
            radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel1.Margin = new System.Windows.Forms.Padding(0);
            radLabel1.Name = "radLabel1";
            radLabel1.Size = new System.Drawing.Size(92, 35);
            radLabel1.TabIndex = 3;
            radLabel1.Text = "Nr.";
            radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel2
            // 
            radLabel2.AutoSize = false;
            radLabel2.BackColor = System.Drawing.Color.White;
            radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel2.EnableTheming = false;
            radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel2.Margin = new System.Windows.Forms.Padding(0);
            radLabel2.Name = "radLabel2";
            radLabel2.Size = new System.Drawing.Size(500, 35);
            radLabel2.TabIndex = 4;
            radLabel2.Text = "Beschreibung";
            radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel3
            // 
            radLabel3.AutoSize = false;
            radLabel3.BackColor = System.Drawing.Color.White;
            radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel3.EnableTheming = false;
            radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel3.Margin = new System.Windows.Forms.Padding(0);
            radLabel3.Name = "radLabel3";
            radLabel3.Size = new System.Drawing.Size(191, 35);
            radLabel3.TabIndex = 5;
            radLabel3.Text = "Abzug";
            radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy1
            // 
            pnlDummy1.BackColor = System.Drawing.Color.White;
            tlpMain.SetRowSpan(pnlDummy1, 2);
            pnlDummy1.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy1.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy1.Name = "pnlDummy1";
            pnlDummy1.Size = new System.Drawing.Size(100, 61);
            pnlDummy1.TabIndex = 11;
            // 
            // QACustomAbzuegeControl
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Name = "QACustomAbzuegeControl";
            Size = new System.Drawing.Size(888, 89);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblSumAbzug)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }


        #endregion

        #region Properties


        #endregion

        #region Methods

        public QACustomAbzuegeControl()
        {
            InitializeComponent();
        }


        /// <summary>
        /// One row per deduction entered by the user and their sum; the amounts are shown as they
        /// are stored.
        /// </summary>
        internal void LoadData(AsBerData.Models.SchichtModel sm)
        {
            var summe = 0D;
            foreach (var abzug in sm.LstCustomQualitaetsabzug)
            {
                // Each new row gets its own fixed 25-pixel style, and RowCount is raised before
                // the cells are placed, so RowCount - 1 is the index of the row just added; the
                // first deduction lands in row 3.
                tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25));
                tlpMain.RowCount++;

                tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(abzug.Nummer.ToString()), 0, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(abzug.Beschreibung ?? "", System.Drawing.ContentAlignment.MiddleLeft), 1, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzug.Abzug), System.Drawing.ContentAlignment.MiddleRight), 2, tlpMain.RowCount - 1);
                summe += abzug.Abzug;
            }

            // With an empty list the total stays 0 and shows as currency in the thread culture set
            // at start-up.
            lblSumAbzug.Text = summe.ToString("C2");
            // The panel starts in row 1, so a span of RowCount - 1 reaches the last row: two
            // deductions give RowCount 5 and a span of 4, covering rows 1 to 4.
            tlpMain.SetRowSpan(pnlDummy1, tlpMain.RowCount - 1);
        }

        #endregion

        #region Variables

        private System.ComponentModel.IContainer components = null;
        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private RadLabel lblHeader;
        private RadLabel radLabel5;
        private RadLabel lblSumAbzug;
        private RadLabel radLabel1;
        private RadLabel radLabel2;
        private RadLabel radLabel3;
        private System.Windows.Forms.Panel pnlDummy1;
        #endregion
    }
}
