/*
 * Shows one figure, the chargeable sum of a layer's evenness deductions, under a title row in a
 * three-column table whose last column is a white filler panel. The caller sets AbzugAnrechenbar,
 * and the label reads "€ 0,00" until then.
 */
using System;
using Telerik.WinControls.UI;

namespace AsBer.Qualitaetsabzuege
{
    /// <summary>
    /// The evenness deductions of one layer; they are not capped.
    /// </summary>
    public class QAEbenheitControl : System.Windows.Forms.UserControl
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
            radLabel1 = new RadLabel();
            lblAbzugAnrechenbar = new RadLabel();
            pnlDummy1 = new System.Windows.Forms.Panel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugAnrechenbar)).BeginInit();
            SuspendLayout();
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 3;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 384F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 191F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(radLabel1, 0, 1);
            tlpMain.Controls.Add(lblAbzugAnrechenbar, 1, 1);
            tlpMain.Controls.Add(pnlDummy1, 2, 1);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 2;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.Size = new System.Drawing.Size(679, 53);
            tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            tlpMain.SetColumnSpan(lblHeader, 3);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblHeader.ForeColor = System.Drawing.Color.White;
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(677, 25);
            lblHeader.TabIndex = 0;
            lblHeader.Text = "Qualitätsabzüge Ebenheit";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel1
            // 
            radLabel1.AutoSize = false;
            radLabel1.BackColor = System.Drawing.Color.White;
            radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel1.EnableTheming = false;
            radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel1.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            radLabel1.Margin = new System.Windows.Forms.Padding(0);
            radLabel1.Name = "radLabel1";
            radLabel1.Size = new System.Drawing.Size(384, 25);
            radLabel1.TabIndex = 1;
            radLabel1.Text = "Summe der verrechenbaren Qualitätsabzüge Ebenheit";
            radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugAnrechenbar
            // 
            lblAbzugAnrechenbar.AutoSize = false;
            lblAbzugAnrechenbar.BackColor = System.Drawing.Color.White;
            lblAbzugAnrechenbar.Dock = System.Windows.Forms.DockStyle.Fill;
            lblAbzugAnrechenbar.EnableTheming = false;
            lblAbzugAnrechenbar.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblAbzugAnrechenbar.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            lblAbzugAnrechenbar.Margin = new System.Windows.Forms.Padding(0);
            lblAbzugAnrechenbar.Name = "lblAbzugAnrechenbar";
            lblAbzugAnrechenbar.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblAbzugAnrechenbar.Size = new System.Drawing.Size(191, 25);
            lblAbzugAnrechenbar.TabIndex = 2;
            lblAbzugAnrechenbar.Text = "€ 0,00";
            lblAbzugAnrechenbar.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // pnlDummy1
            // 
            pnlDummy1.BackColor = System.Drawing.Color.White;
            pnlDummy1.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy1.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy1.Name = "pnlDummy1";
            pnlDummy1.Size = new System.Drawing.Size(100, 25);
            pnlDummy1.TabIndex = 11;
            // 
            // QAEbenheitControl
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Name = "QAEbenheitControl";
            Size = new System.Drawing.Size(679, 53);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugAnrechenbar)).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }


        #endregion

        #region Properties

        private double dblAbzugAnrechenbar;
        public double AbzugAnrechenbar
        {
            get { return dblAbzugAnrechenbar; }
            // The getter returns the stored double, not the label text. Each set rewrites the
            // label as currency in the current culture; 12.5 becomes "€ 12,50" under the culture
            // set at start-up.
            set
            {
                dblAbzugAnrechenbar = value;
                lblAbzugAnrechenbar.Text = dblAbzugAnrechenbar.ToString("C2");
            }
        }

        #endregion

        #region Methods

        public QAEbenheitControl()
        {
            InitializeComponent();
        }


        #endregion

        #region Variables

        private System.ComponentModel.IContainer components = null;
        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private RadLabel lblHeader;
        private RadLabel radLabel1;
        private RadLabel lblAbzugAnrechenbar;
        private System.Windows.Forms.Panel pnlDummy1;
        #endregion
    }
}
