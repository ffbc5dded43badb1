/*
 * Builds a table of one layer's mix-related deductions. Under the designer's fixed header rows,
 * LoadData appends one row per mix analysis, grouped by type test. Each row shows the analysis,
 * its lot area, seven single deductions, the row sum, the type test's cap and the billable amount,
 * which is the sum limited by the cap. The billable amounts of all rows add up into the summary
 * label. LoadData appends without removing earlier rows, so each call on the same instance adds
 * its rows again.
 */
using System;
using System.Linq;
using Telerik.WinControls.UI;

namespace AsBer.Qualitaetsabzuege
{
    /// <summary>
    /// The mix deductions of one layer, one row per mix analysis, with the cap of each type test.
    /// </summary>
    public class QALEControl : System.Windows.Forms.UserControl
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
            radLabel13 = new RadLabel();
            lblGesamtAbzugAbrechenbar = new RadLabel();
            radLabel1 = new RadLabel();
            radLabel2 = new RadLabel();
            radLabel3 = new RadLabel();
            radLabel4 = new RadLabel();
            radLabel5 = new RadLabel();
            radLabel6 = new RadLabel();
            radLabel7 = new RadLabel();
            radLabel8 = new RadLabel();
            radLabel9 = new RadLabel();
            radLabel10 = new RadLabel();
            radLabel11 = new RadLabel();
            radLabel12 = new RadLabel();
            pnlDummy1 = new System.Windows.Forms.Panel();
            pnlDummy2 = new System.Windows.Forms.Panel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblGesamtAbzugAbrechenbar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel12)).BeginInit();
            SuspendLayout();
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 13;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(radLabel13, 0, 1);
            tlpMain.Controls.Add(lblGesamtAbzugAbrechenbar, 5, 1);
            tlpMain.Controls.Add(radLabel1, 0, 2);
            tlpMain.Controls.Add(radLabel2, 1, 2);
            tlpMain.Controls.Add(radLabel3, 2, 2);
            tlpMain.Controls.Add(radLabel4, 3, 2);
            tlpMain.Controls.Add(radLabel5, 4, 2);
            tlpMain.Controls.Add(radLabel6, 5, 2);
            tlpMain.Controls.Add(radLabel7, 6, 2);
            tlpMain.Controls.Add(radLabel8, 7, 2);
            tlpMain.Controls.Add(radLabel9, 8, 2);
            tlpMain.Controls.Add(radLabel10, 9, 2);
            tlpMain.Controls.Add(radLabel11, 10, 2);
            tlpMain.Controls.Add(radLabel12, 11, 2);
            tlpMain.Controls.Add(pnlDummy1, 7, 1);
            tlpMain.Controls.Add(pnlDummy2, 12, 2);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 3;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            tlpMain.Size = new System.Drawing.Size(1064, 89);
            tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            tlpMain.SetColumnSpan(lblHeader, 13);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblHeader.ForeColor = System.Drawing.Color.White;
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(1062, 25);
            lblHeader.TabIndex = 0;
            lblHeader.Text = "Summe der mischgutbezogenen Qualitätsabzüge";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel13
            // 
            radLabel13.AutoSize = false;
            radLabel13.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(radLabel13, 5);
            radLabel13.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel13.EnableTheming = false;
            radLabel13.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel13.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            radLabel13.Margin = new System.Windows.Forms.Padding(0);
            radLabel13.Name = "radLabel13";
            radLabel13.Size = new System.Drawing.Size(399, 25);
            radLabel13.TabIndex = 1;
            radLabel13.Text = "Summe der verrechenbaren mischgutbezogenen Qualitätsabzüge";
            radLabel13.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblGesamtAbzugAbrechenbar
            // 
            lblGesamtAbzugAbrechenbar.AutoSize = false;
            lblGesamtAbzugAbrechenbar.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(lblGesamtAbzugAbrechenbar, 2);
            lblGesamtAbzugAbrechenbar.Dock = System.Windows.Forms.DockStyle.Fill;
            lblGesamtAbzugAbrechenbar.EnableTheming = false;
            lblGesamtAbzugAbrechenbar.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblGesamtAbzugAbrechenbar.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            lblGesamtAbzugAbrechenbar.Margin = new System.Windows.Forms.Padding(0);
            lblGesamtAbzugAbrechenbar.Name = "lblGesamtAbzugAbrechenbar";
            lblGesamtAbzugAbrechenbar.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblGesamtAbzugAbrechenbar.Size = new System.Drawing.Size(161, 25);
            lblGesamtAbzugAbrechenbar.TabIndex = 2;
            lblGesamtAbzugAbrechenbar.Text = "€ 0,00";
            lblGesamtAbzugAbrechenbar.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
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
            radLabel1.Size = new System.Drawing.Size(80, 35);
            radLabel1.TabIndex = 3;
            radLabel1.Text = "Mischgut- analyse";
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
            radLabel2.Size = new System.Drawing.Size(75, 35);
            radLabel2.TabIndex = 4;
            radLabel2.Text = "Prüflosfläche [m²]";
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
            radLabel3.Size = new System.Drawing.Size(80, 35);
            radLabel3.TabIndex = 5;
            radLabel3.Text = "Abzüge Bindemittel";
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
            radLabel4.Size = new System.Drawing.Size(80, 35);
            radLabel4.TabIndex = 6;
            radLabel4.Text = "Abzüge < 0,063 mm";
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
            radLabel5.Size = new System.Drawing.Size(80, 35);
            radLabel5.TabIndex = 7;
            radLabel5.Text = "Abzüge < 2 mm";
            radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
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
            radLabel6.Size = new System.Drawing.Size(80, 35);
            radLabel6.TabIndex = 8;
            radLabel6.Text = "Abzüge Grobsieb";
            radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel7
            // 
            radLabel7.AutoSize = false;
            radLabel7.BackColor = System.Drawing.Color.White;
            radLabel7.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel7.EnableTheming = false;
            radLabel7.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel7.Margin = new System.Windows.Forms.Padding(0);
            radLabel7.Name = "radLabel7";
            radLabel7.Size = new System.Drawing.Size(80, 35);
            radLabel7.TabIndex = 9;
            radLabel7.Text = "Abzüge Spurbildung";
            radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel8
            // 
            radLabel8.AutoSize = false;
            radLabel8.BackColor = System.Drawing.Color.White;
            radLabel8.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel8.EnableTheming = false;
            radLabel8.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel8.Margin = new System.Windows.Forms.Padding(0);
            radLabel8.Name = "radLabel8";
            radLabel8.Size = new System.Drawing.Size(75, 35);
            radLabel8.TabIndex = 10;
            radLabel8.Text = "Abzüge PSV";
            radLabel8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel9
            // 
            radLabel9.AutoSize = false;
            radLabel9.BackColor = System.Drawing.Color.White;
            radLabel9.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel9.EnableTheming = false;
            radLabel9.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel9.Margin = new System.Windows.Forms.Padding(0);
            radLabel9.Name = "radLabel9";
            radLabel9.Size = new System.Drawing.Size(80, 35);
            radLabel9.TabIndex = 11;
            radLabel9.Text = "Abzüge Kalkhydrat";
            radLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel10
            // 
            radLabel10.AutoSize = false;
            radLabel10.BackColor = System.Drawing.Color.White;
            radLabel10.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel10.EnableTheming = false;
            radLabel10.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel10.Margin = new System.Windows.Forms.Padding(0);
            radLabel10.Name = "radLabel10";
            radLabel10.Size = new System.Drawing.Size(80, 35);
            radLabel10.TabIndex = 12;
            radLabel10.Text = "Summe Abzüge";
            radLabel10.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel11
            // 
            radLabel11.AutoSize = false;
            radLabel11.BackColor = System.Drawing.Color.White;
            radLabel11.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel11.EnableTheming = false;
            radLabel11.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel11.Margin = new System.Windows.Forms.Padding(0);
            radLabel11.Name = "radLabel11";
            radLabel11.Size = new System.Drawing.Size(80, 35);
            radLabel11.TabIndex = 13;
            radLabel11.Text = "Maximaler Abzug";
            radLabel11.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel12
            // 
            radLabel12.AutoSize = false;
            radLabel12.BackColor = System.Drawing.Color.White;
            radLabel12.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel12.EnableTheming = false;
            radLabel12.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel12.Margin = new System.Windows.Forms.Padding(0);
            radLabel12.Name = "radLabel12";
            radLabel12.Size = new System.Drawing.Size(80, 35);
            radLabel12.TabIndex = 14;
            radLabel12.Text = "Verrechenbarer Abzug";
            radLabel12.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy1
            // 
            pnlDummy1.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(pnlDummy1, 6);
            pnlDummy1.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy1.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy1.Name = "pnlDummy1";
            pnlDummy1.Size = new System.Drawing.Size(500, 25);
            pnlDummy1.TabIndex = 11;
            // 
            // pnlDummy2
            // 
            pnlDummy2.BackColor = System.Drawing.Color.White;
            pnlDummy2.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy2.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy2.Name = "pnlDummy2";
            pnlDummy2.Size = new System.Drawing.Size(100, 35);
            pnlDummy2.TabIndex = 11;
            // 
            // QALEControl
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Name = "QALEControl";
            Size = new System.Drawing.Size(1064, 89);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblGesamtAbzugAbrechenbar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel12)).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }


        #endregion

        #region Properties


        #endregion

        #region Methods

        public QALEControl()
        {
            InitializeComponent();
        }


        /// <summary>
        /// Appends one row per mix analysis of each type test and writes the billable total into
        /// the summary label. The cap applies as in the totals of the form: the type test's own
        /// percentage, or the passed default, of the summed area of all its analyses.
        /// </summary>
        internal void LoadData(AsBerData.Models.SchichtModel sm, double maxAbzugRVS)
        {
            // Running total of the capped amounts of every row across all type tests.
            var gesamt = 0D;

            // Type tests appear in ascending Nummer, while the analyses within one type test keep
            // their list order.
            foreach (var le in sm.LstLeistungserklaerungen.OrderBy(x => x.Nummer))
            {
                // The type test's own percentage takes precedence over the passed default. Both
                // are percent values, so 3 becomes 0.03.
                var prozent = le.MaxMischgutAbzug.HasValue ? le.MaxMischgutAbzug.Value / 100D : maxAbzugRVS / 100D;
                // The area is summed over all analyses of the type test, so every row of that type
                // test shows the same cap, based on the whole area rather than on its own lot
                // area.
                double flaeche = le.LstMischgutanalysen.Sum(x => x.Prueflosflaeche);
                // The cap is negated to match the negative deductions and rounded to cents, with
                // halves going away from zero. For example, 2,000 m² × unit price 10 × 0.03 = 600
                // gives a cap of -600.
                var maxAbzug = -Math.Round(flaeche * (double)sm.Einheitspreis * prozent, 2, MidpointRounding.AwayFromZero);

                foreach (var mga in le.LstMischgutanalysen)
                {
                    // The row index grows before any cell is added, so RowCount - 1 is the new row.
                    tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25));
                    tlpMain.RowCount++;

                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("TP {0} PR {1}", le.Nummer, mga.Nummer)), 0, tlpMain.RowCount - 1);
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:N2}", mga.Prueflosflaeche)), 1, tlpMain.RowCount - 1);

                    // The order of this array fixes the columns: entry i goes to column i + 2. So
                    // the first entry lands under "Abzüge Bindemittel" in column 2 and the last
                    // under "Abzüge Kalkhydrat" in column 8.
                    var abzuege = new (double? Abzug, bool KeineUebernahme)[]
                    {
                        (mga.AbzugBindemittelgehalt, mga.KeineUebernahmeBindemittelgehalt),
                        (mga.AbzugSiebdurchgang0063, mga.KeineUebernahmeSiebdurchgang0063),
                        (mga.AbzugSiebdurchgang2, mga.KeineUebernahmeSiebdurchgang2),
                        (mga.AbzugSiebdurchgangGrobsieb, mga.KeineUebernahmeSiebdurchgangGrobsieb),
                        (mga.AbzugSpurbildung, mga.KeineUebernahmeSpurbildung),
                        (mga.AbzugPSV, mga.KeineUebernahmePSV),
                        (mga.AbzugKalkhydrat, mga.KeineUebernahmeKalkhydrat)
                    };
                    for (int i = 0; i < abzuege.Length; i++)
                    {
                        // A null and a zero amount both show a dash. Only a nonzero amount is
                        // printed, as right-aligned currency.
                        RadLabel l;
                        // A "k.Ü." cell shows a marker and adds nothing to the row sum.
                        if (abzuege[i].KeineUebernahme)
                        {
                            l = AsBer.Helpers.Utils.GetLabel("k.Ü.!");
                            l.BackColor = AsBer.Helpers.Utils.ColorlKeineUebernahme;
                        }
                        else if (abzuege[i].Abzug.HasValue && abzuege[i].Abzug.Value != 0)
                            l = AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzuege[i].Abzug.Value), System.Drawing.ContentAlignment.MiddleRight);
                        else
                            l = AsBer.Helpers.Utils.GetLabel("-");
                        tlpMain.Controls.Add(l, i + 2, tlpMain.RowCount - 1);
                    }

                    // The row sum is taken from the model, not added up from the seven cells
                    // written above.
                    var summe = mga.AbzugSumWithoutKeineUebernahme;
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", summe), System.Drawing.ContentAlignment.MiddleRight), 9, tlpMain.RowCount - 1);
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", maxAbzug), System.Drawing.ContentAlignment.MiddleRight), 10, tlpMain.RowCount - 1);
                    // Deductions are negative, so Max caps the sum at the limit.
                    var abzug = Math.Max(summe, maxAbzug);
                    var lblAbzug = AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzug), System.Drawing.ContentAlignment.MiddleRight);
                    lblAbzug.Font = AsBer.Helpers.Utils.FontBold825;
                    tlpMain.Controls.Add(lblAbzug, 11, tlpMain.RowCount - 1);
                    // The total adds the capped amount of each row, not its raw sum. With rows of
                    // -400 and -900 under a cap of -600, the total becomes -400 + -600 = -1,000.
                    gesamt += abzug;
                }
            }

            // The total is written once, after all rows. With no analyses it stays 0. For the
            // filler span below, two analyses give RowCount 5 and a span of 3 over rows 2 to 4.
            lblGesamtAbzugAbrechenbar.Text = gesamt.ToString("C2");
            // The filler spans from row 2 to the last row.
            tlpMain.SetRowSpan(pnlDummy2, tlpMain.RowCount - 2);
        }

        #endregion

        #region Variables

        private System.ComponentModel.IContainer components = null;
        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private RadLabel lblHeader;
        private RadLabel radLabel13;
        private RadLabel lblGesamtAbzugAbrechenbar;
        private RadLabel radLabel1;
        private RadLabel radLabel2;
        private RadLabel radLabel3;
        private RadLabel radLabel4;
        private RadLabel radLabel5;
        private RadLabel radLabel6;
        private RadLabel radLabel7;
        private RadLabel radLabel8;
        private RadLabel radLabel9;
        private RadLabel radLabel10;
        private RadLabel radLabel11;
        private RadLabel radLabel12;
        private System.Windows.Forms.Panel pnlDummy1;
        private System.Windows.Forms.Panel pnlDummy2;
        #endregion
    }
}
