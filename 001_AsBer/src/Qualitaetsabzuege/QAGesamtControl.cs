/*
 * Shows one summary row of a layer's quality deductions: the layer sum, the mix sum, their total,
 * the project cap and the billable amount. Callers set the three inputs AbzugAsphalt,
 * AbzugMischgut and AbzugMax in any order. Each input setter stores the value, writes it as
 * currency into its label and calls SetAbzug. SetAbzug then sets the total and billable
 * properties, whose setters only update their labels.
 */
using System;
using Telerik.WinControls.UI;

namespace AsBer.Qualitaetsabzuege
{
    /// <summary>
    /// Totals of the layer and the mix deductions of one layer with the project cap.
    /// </summary>
    public class QAGesamtControl : System.Windows.Forms.UserControl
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
            radLabel2 = new RadLabel();
            radLabel3 = new RadLabel();
            radLabel4 = new RadLabel();
            radLabel5 = new RadLabel();
            lblAbzugAsphalt = new RadLabel();
            lblAbzugMischgut = new RadLabel();
            lblAbzugGesamt = new RadLabel();
            lblAbzugMax = new RadLabel();
            lblAbzugAnrechenbar = new RadLabel();
            pnlDummy1 = new System.Windows.Forms.Panel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugAsphalt)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugMischgut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugGesamt)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugMax)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugAnrechenbar)).BeginInit();
            SuspendLayout();
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 6;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(radLabel1, 0, 1);
            tlpMain.Controls.Add(radLabel2, 1, 1);
            tlpMain.Controls.Add(radLabel3, 2, 1);
            tlpMain.Controls.Add(radLabel4, 3, 1);
            tlpMain.Controls.Add(radLabel5, 4, 1);
            tlpMain.Controls.Add(lblAbzugAsphalt, 0, 2);
            tlpMain.Controls.Add(lblAbzugMischgut, 1, 2);
            tlpMain.Controls.Add(lblAbzugGesamt, 2, 2);
            tlpMain.Controls.Add(lblAbzugMax, 3, 2);
            tlpMain.Controls.Add(lblAbzugAnrechenbar, 4, 2);
            tlpMain.Controls.Add(pnlDummy1, 5, 1);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 3;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.Size = new System.Drawing.Size(1077, 89);
            tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            tlpMain.SetColumnSpan(lblHeader, 6);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblHeader.ForeColor = System.Drawing.Color.White;
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(1075, 25);
            lblHeader.TabIndex = 0;
            lblHeader.Text = "Zusammenstellung der Qualitätsabzüge";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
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
            radLabel1.Size = new System.Drawing.Size(194, 35);
            radLabel1.TabIndex = 1;
            radLabel1.Text = "Summe der schichtbezogenen Qualitätsabzüge";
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
            radLabel2.Size = new System.Drawing.Size(194, 35);
            radLabel2.TabIndex = 2;
            radLabel2.Text = "Summe der mischgutbezogenen Qualitätsabzüge";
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
            radLabel3.Size = new System.Drawing.Size(194, 35);
            radLabel3.TabIndex = 3;
            radLabel3.Text = "Summe der Qualitätsabzüge";
            radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            radLabel4.AutoSize = false;
            radLabel4.BackColor = System.Drawing.Color.White;
            radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel4.EnableTheming = false;
            radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel4.Margin = new System.Windows.Forms.Padding(0);
            radLabel4.Name = "radLabel4";
            radLabel4.Size = new System.Drawing.Size(194, 35);
            radLabel4.TabIndex = 4;
            radLabel4.Text = "Maximaler Abzug (baulosbezogen)";
            radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            radLabel5.AutoSize = false;
            radLabel5.BackColor = System.Drawing.Color.White;
            radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel5.EnableTheming = false;
            radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel5.Margin = new System.Windows.Forms.Padding(0);
            radLabel5.Name = "radLabel5";
            radLabel5.Size = new System.Drawing.Size(194, 35);
            radLabel5.TabIndex = 5;
            radLabel5.Text = "Verrechenbarer Abzug";
            radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugAsphalt
            // 
            lblAbzugAsphalt.AutoSize = false;
            lblAbzugAsphalt.BackColor = System.Drawing.Color.White;
            lblAbzugAsphalt.Dock = System.Windows.Forms.DockStyle.Fill;
            lblAbzugAsphalt.EnableTheming = false;
            lblAbzugAsphalt.Margin = new System.Windows.Forms.Padding(0);
            lblAbzugAsphalt.Name = "lblAbzugAsphalt";
            lblAbzugAsphalt.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblAbzugAsphalt.Size = new System.Drawing.Size(194, 25);
            lblAbzugAsphalt.TabIndex = 6;
            lblAbzugAsphalt.Text = "€ 0,00";
            lblAbzugAsphalt.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblAbzugMischgut
            // 
            lblAbzugMischgut.AutoSize = false;
            lblAbzugMischgut.BackColor = System.Drawing.Color.White;
            lblAbzugMischgut.Dock = System.Windows.Forms.DockStyle.Fill;
            lblAbzugMischgut.EnableTheming = false;
            lblAbzugMischgut.Margin = new System.Windows.Forms.Padding(0);
            lblAbzugMischgut.Name = "lblAbzugMischgut";
            lblAbzugMischgut.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblAbzugMischgut.Size = new System.Drawing.Size(194, 25);
            lblAbzugMischgut.TabIndex = 7;
            lblAbzugMischgut.Text = "€ 0,00";
            lblAbzugMischgut.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblAbzugGesamt
            // 
            lblAbzugGesamt.AutoSize = false;
            lblAbzugGesamt.BackColor = System.Drawing.Color.White;
            lblAbzugGesamt.Dock = System.Windows.Forms.DockStyle.Fill;
            lblAbzugGesamt.EnableTheming = false;
            lblAbzugGesamt.Margin = new System.Windows.Forms.Padding(0);
            lblAbzugGesamt.Name = "lblAbzugGesamt";
            lblAbzugGesamt.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblAbzugGesamt.Size = new System.Drawing.Size(194, 25);
            lblAbzugGesamt.TabIndex = 8;
            lblAbzugGesamt.Text = "€ 0,00";
            lblAbzugGesamt.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblAbzugMax
            // 
            lblAbzugMax.AutoSize = false;
            lblAbzugMax.BackColor = System.Drawing.Color.White;
            lblAbzugMax.Dock = System.Windows.Forms.DockStyle.Fill;
            lblAbzugMax.EnableTheming = false;
            lblAbzugMax.Margin = new System.Windows.Forms.Padding(0);
            lblAbzugMax.Name = "lblAbzugMax";
            lblAbzugMax.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblAbzugMax.Size = new System.Drawing.Size(194, 25);
            lblAbzugMax.TabIndex = 9;
            lblAbzugMax.Text = "€ 0,00";
            lblAbzugMax.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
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
            lblAbzugAnrechenbar.Size = new System.Drawing.Size(194, 25);
            lblAbzugAnrechenbar.TabIndex = 10;
            lblAbzugAnrechenbar.Text = "€ 0,00";
            lblAbzugAnrechenbar.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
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
            // QAGesamtControl
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Name = "QAGesamtControl";
            Size = new System.Drawing.Size(1077, 89);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugAsphalt)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugMischgut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugGesamt)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblAbzugAnrechenbar)).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }


        #endregion

        #region Properties

        private double dblAbzugAsphalt;
        /// <summary>
        /// Expected to be negative, as SetAbzug assumes. The label uses the current culture's
        /// two-decimal currency format, which replaces the designer's placeholder text.
        /// </summary>
        public double AbzugAsphalt
        {
            get { return dblAbzugAsphalt; }
            set
            {
                dblAbzugAsphalt = value;
                lblAbzugAsphalt.Text = dblAbzugAsphalt.ToString("C2");
                SetAbzug();
            }
        }

        private double dblAbzugMischgut;
        public double AbzugMischgut
        {
            get { return dblAbzugMischgut; }
            set
            {
                dblAbzugMischgut = value;
                lblAbzugMischgut.Text = dblAbzugMischgut.ToString("C2");
                SetAbzug();
            }
        }

        private double dblAbzugMax;
        /// <summary>
        /// While the cap is still 0, Math.Max of any negative total and 0 gives 0. For example, a
        /// sum of -700 against a cap of 0 bills 0, so the billable amount stays zero until a
        /// negative cap is set.
        /// </summary>
        public double AbzugMax
        {
            get { return dblAbzugMax; }
            set
            {
                dblAbzugMax = value;
                lblAbzugMax.Text = dblAbzugMax.ToString("C2");
                SetAbzug();
            }
        }

        private double dblAbzugGesamt;
        /// <summary>
        /// Written by SetAbzug. Its setter does not recompute, so a value set from outside is
        /// replaced the next time any input changes.
        /// </summary>
        public double AbzugGesamt
        {
            get { return dblAbzugGesamt; }
            set
            {
                dblAbzugGesamt = value;
                lblAbzugGesamt.Text = dblAbzugGesamt.ToString("C2");
            }
        }

        private double dblAbzugAnrechenbar;
        /// <summary>
        /// Not calling SetAbzug here keeps SetAbzug from re-entering itself while it sets this
        /// value.
        /// </summary>
        public double AbzugAnrechenbar
        {
            get { return dblAbzugAnrechenbar; }
            set
            {
                dblAbzugAnrechenbar = value;
                lblAbzugAnrechenbar.Text = dblAbzugAnrechenbar.ToString("C2");
            }
        }

        #endregion

        #region Methods

        public QAGesamtControl()
        {
            InitializeComponent();
        }


        /// <summary>
        /// The layer and mix deductions are added and capped at the project cap. All amounts are
        /// negative, so Max keeps the smaller deduction: a sum of -700 against a cap of -500 bills
        /// -500.
        /// </summary>
        private void SetAbzug()
        {
            AbzugGesamt = dblAbzugAsphalt + dblAbzugMischgut;
            // This reads dblAbzugGesamt, which the setter on the line above has just written, so
            // these two steps must stay in this order.
            AbzugAnrechenbar = Math.Max(dblAbzugGesamt, dblAbzugMax);
        }

        #endregion

        #region Variables

        private System.ComponentModel.IContainer components = null;
        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private RadLabel lblHeader;
        private RadLabel radLabel1;
        private RadLabel radLabel2;
        private RadLabel radLabel3;
        private RadLabel radLabel4;
        private RadLabel radLabel5;
        private RadLabel lblAbzugAsphalt;
        private RadLabel lblAbzugMischgut;
        private RadLabel lblAbzugGesamt;
        private RadLabel lblAbzugMax;
        private RadLabel lblAbzugAnrechenbar;
        private System.Windows.Forms.Panel pnlDummy1;
        #endregion
    }
}
