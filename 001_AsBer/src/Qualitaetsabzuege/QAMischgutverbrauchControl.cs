/*
 * A WinForms user control that shows one layer's mix consumption result in a bordered table: the
 * difference in m² and in tonnes, its share in percent, and the amount billed. LoadData gets all
 * four values as one tuple from a helper and assigns them through the properties. Each property
 * setter stores the number and formats its label. LoadData then picks the header wording from the
 * sign of the amount, so calling it keeps the texts matching the figures.
 */
using System;
using Telerik.WinControls.UI;

namespace AsBer.Qualitaetsabzuege
{
    /// <summary>
    /// The mix consumption of one layer: the difference to the target and the amount billed.
    /// </summary>
    public class QAMischgutverbrauchControl : System.Windows.Forms.UserControl
    {
        #region Component Designer generated code

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            // Only the designer container is disposed here, and only on an explicit Dispose(true);
            // the base call handles the child controls.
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
            lblMischgutHeader = new RadLabel();
            lblProzentHeader = new RadLabel();
            radLabel1 = new RadLabel();
            radLabel2 = new RadLabel();
            radLabel3 = new RadLabel();
            radLabel4 = new RadLabel();
            radLabel6 = new RadLabel();
            lblMischgutVerbrauchM2 = new RadLabel();
            lblMischgutVerbrauchTonnen = new RadLabel();
            lblMischgutverbrauchAnrechenbarProzent = new RadLabel();
            lblMischgutverbrauchAnrechenbar = new RadLabel();
            pnlDummy1 = new System.Windows.Forms.Panel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblProzentHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutVerbrauchM2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutVerbrauchTonnen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutverbrauchAnrechenbarProzent)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutverbrauchAnrechenbar)).BeginInit();
            SuspendLayout();
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 5;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 194F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(lblMischgutHeader, 0, 1);
            tlpMain.Controls.Add(lblProzentHeader, 2, 1);
            tlpMain.Controls.Add(radLabel1, 3, 1);
            tlpMain.Controls.Add(radLabel2, 0, 2);
            tlpMain.Controls.Add(radLabel3, 1, 2);
            tlpMain.Controls.Add(radLabel4, 2, 2);
            tlpMain.Controls.Add(radLabel6, 3, 2);
            tlpMain.Controls.Add(lblMischgutVerbrauchM2, 0, 3);
            tlpMain.Controls.Add(lblMischgutVerbrauchTonnen, 1, 3);
            tlpMain.Controls.Add(lblMischgutverbrauchAnrechenbarProzent, 2, 3);
            tlpMain.Controls.Add(lblMischgutverbrauchAnrechenbar, 3, 3);
            tlpMain.Controls.Add(pnlDummy1, 4, 1);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 4;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.Size = new System.Drawing.Size(882, 115);
            tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            tlpMain.SetColumnSpan(lblHeader, 5);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblHeader.ForeColor = System.Drawing.Color.White;
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(880, 25);
            lblHeader.TabIndex = 0;
            lblHeader.Text = "Mischgutverbrauch";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMischgutHeader
            // 
            lblMischgutHeader.AutoSize = false;
            lblMischgutHeader.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(lblMischgutHeader, 2);
            lblMischgutHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblMischgutHeader.EnableTheming = false;
            lblMischgutHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblMischgutHeader.Margin = new System.Windows.Forms.Padding(0);
            lblMischgutHeader.Name = "lblMischgutHeader";
            lblMischgutHeader.Size = new System.Drawing.Size(389, 35);
            lblMischgutHeader.TabIndex = 1;
            lblMischgutHeader.Text = "Ermittelter abzuziehender Mischgutminderverbrauch";
            lblMischgutHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblProzentHeader
            // 
            lblProzentHeader.AutoSize = false;
            lblProzentHeader.BackColor = System.Drawing.Color.White;
            lblProzentHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblProzentHeader.EnableTheming = false;
            lblProzentHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblProzentHeader.Margin = new System.Windows.Forms.Padding(0);
            lblProzentHeader.Name = "lblProzentHeader";
            lblProzentHeader.Size = new System.Drawing.Size(194, 35);
            lblProzentHeader.TabIndex = 2;
            lblProzentHeader.Text = "Vergütung in % der Solleinbaumenge";
            lblProzentHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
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
            radLabel1.TabIndex = 3;
            radLabel1.Text = "Verrechenbarer Betrag";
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
            radLabel2.Size = new System.Drawing.Size(194, 25);
            radLabel2.TabIndex = 4;
            radLabel2.Text = "[m²]";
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
            radLabel3.Size = new System.Drawing.Size(194, 25);
            radLabel3.TabIndex = 5;
            radLabel3.Text = "[t]";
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
            radLabel4.Size = new System.Drawing.Size(194, 25);
            radLabel4.TabIndex = 6;
            radLabel4.Text = "[%]";
            radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel6
            // 
            radLabel6.AutoSize = false;
            radLabel6.BackColor = System.Drawing.Color.White;
            radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel6.EnableTheming = false;
            radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel6.Margin = new System.Windows.Forms.Padding(0);
            radLabel6.Name = "radLabel6";
            radLabel6.Size = new System.Drawing.Size(194, 25);
            radLabel6.TabIndex = 7;
            radLabel6.Text = "[€]";
            radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMischgutVerbrauchM2
            // 
            lblMischgutVerbrauchM2.AutoSize = false;
            lblMischgutVerbrauchM2.BackColor = System.Drawing.Color.White;
            lblMischgutVerbrauchM2.Dock = System.Windows.Forms.DockStyle.Fill;
            lblMischgutVerbrauchM2.EnableTheming = false;
            lblMischgutVerbrauchM2.Margin = new System.Windows.Forms.Padding(0);
            lblMischgutVerbrauchM2.Name = "lblMischgutVerbrauchM2";
            lblMischgutVerbrauchM2.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblMischgutVerbrauchM2.Size = new System.Drawing.Size(194, 25);
            lblMischgutVerbrauchM2.TabIndex = 8;
            lblMischgutVerbrauchM2.Text = "0,00";
            lblMischgutVerbrauchM2.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblMischgutVerbrauchTonnen
            // 
            lblMischgutVerbrauchTonnen.AutoSize = false;
            lblMischgutVerbrauchTonnen.BackColor = System.Drawing.Color.White;
            lblMischgutVerbrauchTonnen.Dock = System.Windows.Forms.DockStyle.Fill;
            lblMischgutVerbrauchTonnen.EnableTheming = false;
            lblMischgutVerbrauchTonnen.Margin = new System.Windows.Forms.Padding(0);
            lblMischgutVerbrauchTonnen.Name = "lblMischgutVerbrauchTonnen";
            lblMischgutVerbrauchTonnen.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblMischgutVerbrauchTonnen.Size = new System.Drawing.Size(194, 25);
            lblMischgutVerbrauchTonnen.TabIndex = 9;
            lblMischgutVerbrauchTonnen.Text = "0,00";
            lblMischgutVerbrauchTonnen.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblMischgutverbrauchAnrechenbarProzent
            // 
            lblMischgutverbrauchAnrechenbarProzent.AutoSize = false;
            lblMischgutverbrauchAnrechenbarProzent.BackColor = System.Drawing.Color.White;
            lblMischgutverbrauchAnrechenbarProzent.Dock = System.Windows.Forms.DockStyle.Fill;
            lblMischgutverbrauchAnrechenbarProzent.EnableTheming = false;
            lblMischgutverbrauchAnrechenbarProzent.Margin = new System.Windows.Forms.Padding(0);
            lblMischgutverbrauchAnrechenbarProzent.Name = "lblMischgutverbrauchAnrechenbarProzent";
            lblMischgutverbrauchAnrechenbarProzent.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblMischgutverbrauchAnrechenbarProzent.Size = new System.Drawing.Size(194, 25);
            lblMischgutverbrauchAnrechenbarProzent.TabIndex = 10;
            lblMischgutverbrauchAnrechenbarProzent.Text = "0,00";
            lblMischgutverbrauchAnrechenbarProzent.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lblMischgutverbrauchAnrechenbar
            // 
            lblMischgutverbrauchAnrechenbar.AutoSize = false;
            lblMischgutverbrauchAnrechenbar.BackColor = System.Drawing.Color.White;
            lblMischgutverbrauchAnrechenbar.Dock = System.Windows.Forms.DockStyle.Fill;
            lblMischgutverbrauchAnrechenbar.EnableTheming = false;
            lblMischgutverbrauchAnrechenbar.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblMischgutverbrauchAnrechenbar.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            lblMischgutverbrauchAnrechenbar.Margin = new System.Windows.Forms.Padding(0);
            lblMischgutverbrauchAnrechenbar.Name = "lblMischgutverbrauchAnrechenbar";
            lblMischgutverbrauchAnrechenbar.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblMischgutverbrauchAnrechenbar.Size = new System.Drawing.Size(194, 25);
            lblMischgutverbrauchAnrechenbar.TabIndex = 11;
            lblMischgutverbrauchAnrechenbar.Text = "€ 0,00";
            lblMischgutverbrauchAnrechenbar.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // pnlDummy1
            // 
            pnlDummy1.BackColor = System.Drawing.Color.White;
            tlpMain.SetRowSpan(pnlDummy1, 3);
            pnlDummy1.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy1.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy1.Name = "pnlDummy1";
            pnlDummy1.Size = new System.Drawing.Size(100, 87);
            pnlDummy1.TabIndex = 11;
            // 
            // QAMischgutverbrauchControl
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Name = "QAMischgutverbrauchControl";
            Size = new System.Drawing.Size(882, 115);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblProzentHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutVerbrauchM2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutVerbrauchTonnen)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutverbrauchAnrechenbarProzent)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblMischgutverbrauchAnrechenbar)).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }


        #endregion

        #region Properties

        /// <summary>
        /// These header texts have no backing field and go straight into the labels; every LoadData
        /// call overwrites them.
        /// </summary>
        public string MischgutHeader { get => lblMischgutHeader.Text; set => lblMischgutHeader.Text = value; }

        public string ProzentHeader { get => lblProzentHeader.Text; set => lblProzentHeader.Text = value; }

        /// <summary>
        /// This backing field is written only through the property setter, which is also the only
        /// place the label text is refreshed; assigning the field directly would leave the label
        /// stale.
        /// </summary>
        private double dblMischgutVerbrauchM2;
        public double MischgutVerbrauchM2
        {
            get { return dblMischgutVerbrauchM2; }
            set
            {
                dblMischgutVerbrauchM2 = value;
                // "N2" gives two decimals with group separators in the current culture, so 1234.5
                // shows as "1.234,50" under a German culture.
                lblMischgutVerbrauchM2.Text = dblMischgutVerbrauchM2.ToString("N2");
            }
        }

        private double dblMischgutVerbrauchTonnen;
        public double MischgutVerbrauchTonnen
        {
            get { return dblMischgutVerbrauchTonnen; }
            set
            {
                dblMischgutVerbrauchTonnen = value;
                lblMischgutVerbrauchTonnen.Text = dblMischgutVerbrauchTonnen.ToString("N2");
            }
        }

        private double dblMischgutverbrauchAnrechenbarProzent;
        public double MischgutverbrauchAnrechenbarProzent
        {
            get { return dblMischgutverbrauchAnrechenbarProzent; }
            set
            {
                dblMischgutverbrauchAnrechenbarProzent = value;
                lblMischgutverbrauchAnrechenbarProzent.Text = dblMischgutverbrauchAnrechenbarProzent.ToString("N2");
            }
        }

        private double dblMischgutverbrauchAnrechenbar;
        public double MischgutverbrauchAnrechenbar
        {
            get { return dblMischgutverbrauchAnrechenbar; }
            set
            {
                dblMischgutverbrauchAnrechenbar = value;
                // "C2" takes the currency symbol, its placement and the negative pattern from the
                // current culture, so a deduction appears in that culture's negative currency
                // form.
                lblMischgutverbrauchAnrechenbar.Text = dblMischgutverbrauchAnrechenbar.ToString("C2");
            }
        }

        #endregion

        #region Methods

        public QAMischgutverbrauchControl()
        {
            // This call must run before any property is set, because every setter writes to labels
            // that are created in InitializeComponent.
            InitializeComponent();
        }


        /// <summary>
        /// The mix consumption of the layer's cores against their target, capped at the maximum
        /// extra consumption (a fraction, 0.05 for 5 %). A shortfall is deducted, an extra
        /// consumption is paid.
        /// </summary>
        internal void LoadData(AsBerData.Models.SchichtModel sm, double maxMehrverbrauch)
        {
            // By position: the amount in €, the difference in m² and in t, and its share.
            var (verguetung, flaeche, tonnen, anteil) = AsBer.Helpers.Utils.GetMischgutAbzugVerguetung(sm, maxMehrverbrauch);

            MischgutVerbrauchM2 = flaeche;
            MischgutVerbrauchTonnen = tonnen;
            // The helper's share is a fraction and is scaled for the [%] column, so 0.035 shows as
            // 3.50.
            MischgutverbrauchAnrechenbarProzent = anteil * 100;
            MischgutverbrauchAnrechenbar = verguetung;

            // A negative amount means a shortfall and gets the deduction texts; zero falls into
            // the else branch and gets the payment wording.
            if (verguetung < 0)
            {
                MischgutHeader = "Ermittelter abzuziehender Mischgutminderverbrauch";
                ProzentHeader = "Abzug in % der Solleinbaumenge";
            }
            else
            {
                MischgutHeader = "Ermittelter zu vergütender Mischgutmehrverbrauch";
                ProzentHeader = "Vergütung in % der Solleinbaumenge";
            }
        }

        #endregion

        #region Variables

        private System.ComponentModel.IContainer components = null;
        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private RadLabel lblHeader;
        private RadLabel lblMischgutHeader;
        private RadLabel lblProzentHeader;
        private RadLabel radLabel1;
        private RadLabel radLabel2;
        private RadLabel radLabel3;
        private RadLabel radLabel4;
        private RadLabel radLabel6;
        private RadLabel lblMischgutVerbrauchM2;
        private RadLabel lblMischgutVerbrauchTonnen;
        private RadLabel lblMischgutverbrauchAnrechenbarProzent;
        private RadLabel lblMischgutverbrauchAnrechenbar;
        private System.Windows.Forms.Panel pnlDummy1;
        #endregion
    }
}
