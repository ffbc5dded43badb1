/*
 * Builds a bordered grid of per-core quality deductions for one layer, plus a total of the
 * deductions that can be charged. InitializeComponent creates three fixed rows: a title, a summary
 * row holding the total label, and a row of column headings. LoadData then appends one row per
 * Bohrkern, fills each deduction cell, derives a row sum and a capped limit, and shows the
 * chargeable amount. It adds the chargeable amounts of rows not flagged KeineUebernahme into the
 * total. The last column is a filler panel that is stretched over all rows from the headings down.
 */
using System;
using System.Linq;
using Telerik.WinControls.UI;

namespace AsBer.Qualitaetsabzuege
{
    /// <summary>
    /// The ten grid columns are fixed widths, except the last one, which is a percent column and
    /// takes the remaining width.
    /// </summary>
    public class QASchichtDatenControl : System.Windows.Forms.UserControl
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
            tlpMain = new
                       ZenmeVia.TableLayoutPanelEnhanced();
            radLabel2 = new RadLabel();
            radLabel1 = new RadLabel();
            lblHeader = new RadLabel();
            radLabel5 = new RadLabel();
            pnlDummy1 = new System.Windows.Forms.Panel();
            lblGesamtAbzugAbrechenbar = new RadLabel();
            radLabel3 = new RadLabel();
            radLabel4 = new RadLabel();
            radLabel6 = new RadLabel();
            radLabel7 = new RadLabel();
            radLabel8 = new RadLabel();
            radLabel9 = new RadLabel();
            radLabel10 = new RadLabel();
            pnlDummy2 = new System.Windows.Forms.Panel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(lblGesamtAbzugAbrechenbar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel10)).BeginInit();
            SuspendLayout();
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 10;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(radLabel4, 3, 2);
            tlpMain.Controls.Add(radLabel3, 2, 2);
            tlpMain.Controls.Add(radLabel2, 0, 2);
            tlpMain.Controls.Add(radLabel5, 0, 1);
            tlpMain.Controls.Add(pnlDummy1, 6, 1);
            tlpMain.Controls.Add(lblGesamtAbzugAbrechenbar, 4, 1);
            tlpMain.Controls.Add(radLabel1, 1, 2);
            tlpMain.Controls.Add(radLabel6, 4, 2);
            tlpMain.Controls.Add(radLabel7, 5, 2);
            tlpMain.Controls.Add(radLabel8, 6, 2);
            tlpMain.Controls.Add(radLabel9, 7, 2);
            tlpMain.Controls.Add(radLabel10, 8, 2);
            tlpMain.Controls.Add(pnlDummy2, 9, 2);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 3;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            tlpMain.Size = new System.Drawing.Size(979, 89);
            tlpMain.TabIndex = 1;
            // 
            // radLabel2
            // 
            radLabel2.AutoSize = false;
            radLabel2.BackColor = System.Drawing.Color.White;
            radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel2.EnableTheming = false;
            radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel2.Location = new System.Drawing.Point(1, 53);
            radLabel2.Margin = new System.Windows.Forms.Padding(0);
            radLabel2.Name = "radLabel2";
            radLabel2.Size = new System.Drawing.Size(92, 35);
            radLabel2.TabIndex = 14;
            radLabel2.Text = "Bohrkern";
            radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel1
            // 
            radLabel1.AutoSize = false;
            radLabel1.BackColor = System.Drawing.Color.White;
            radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel1.EnableTheming = false;
            radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel1.Location = new System.Drawing.Point(94, 53);
            radLabel1.Margin = new System.Windows.Forms.Padding(0);
            radLabel1.Name = "radLabel1";
            radLabel1.Size = new System.Drawing.Size(92, 35);
            radLabel1.TabIndex = 13;
            radLabel1.Text = "Prüflosfläche [m²]";
            radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            tlpMain.SetColumnSpan(lblHeader, 10);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblHeader.ForeColor = System.Drawing.Color.White;
            lblHeader.Location = new System.Drawing.Point(1, 1);
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(977, 25);
            lblHeader.TabIndex = 9;
            lblHeader.Text = "Summe der schichtbezogenen Qualitätsabzüge";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            radLabel5.AutoSize = false;
            radLabel5.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(radLabel5, 4);
            radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel5.EnableTheming = false;
            radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel5.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            radLabel5.Location = new System.Drawing.Point(1, 27);
            radLabel5.Margin = new System.Windows.Forms.Padding(0);
            radLabel5.Name = "radLabel5";
            radLabel5.Size = new System.Drawing.Size(384, 25);
            radLabel5.TabIndex = 8;
            radLabel5.Text = "Summe der verrechenbaren schichtbezogenen Qualitätsabzüge";
            radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy1
            // 
            pnlDummy1.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(pnlDummy1, 4);
            pnlDummy1.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy1.Location = new System.Drawing.Point(578, 27);
            pnlDummy1.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy1.Name = "pnlDummy1";
            pnlDummy1.Size = new System.Drawing.Size(400, 25);
            pnlDummy1.TabIndex = 11;
            // 
            // lblGesamtAbzugAbrechenbar
            // 
            lblGesamtAbzugAbrechenbar.AutoSize = false;
            lblGesamtAbzugAbrechenbar.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(lblGesamtAbzugAbrechenbar, 2);
            lblGesamtAbzugAbrechenbar.Dock = System.Windows.Forms.DockStyle.Fill;
            lblGesamtAbzugAbrechenbar.EnableTheming = false;
            lblGesamtAbzugAbrechenbar.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            lblGesamtAbzugAbrechenbar.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            lblGesamtAbzugAbrechenbar.Location = new System.Drawing.Point(386, 27);
            lblGesamtAbzugAbrechenbar.Margin = new System.Windows.Forms.Padding(0);
            lblGesamtAbzugAbrechenbar.Name = "lblGesamtAbzugAbrechenbar";
            lblGesamtAbzugAbrechenbar.Padding = new System.Windows.Forms.Padding(0, 0, 4, 0);
            lblGesamtAbzugAbrechenbar.Size = new System.Drawing.Size(191, 25);
            lblGesamtAbzugAbrechenbar.TabIndex = 12;
            lblGesamtAbzugAbrechenbar.Text = "€ 123.456,78";
            lblGesamtAbzugAbrechenbar.TextAlignment = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // radLabel3
            // 
            radLabel3.AutoSize = false;
            radLabel3.BackColor = System.Drawing.Color.White;
            radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel3.EnableTheming = false;
            radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel3.Location = new System.Drawing.Point(187, 53);
            radLabel3.Margin = new System.Windows.Forms.Padding(0);
            radLabel3.Name = "radLabel3";
            radLabel3.Size = new System.Drawing.Size(92, 35);
            radLabel3.TabIndex = 15;
            radLabel3.Text = "Abzüge Schichtdicke";
            radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            radLabel4.AutoSize = false;
            radLabel4.BackColor = System.Drawing.Color.White;
            radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel4.EnableTheming = false;
            radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel4.Location = new System.Drawing.Point(280, 53);
            radLabel4.Margin = new System.Windows.Forms.Padding(0);
            radLabel4.Name = "radLabel4";
            radLabel4.Size = new System.Drawing.Size(105, 35);
            radLabel4.TabIndex = 16;
            radLabel4.Text = "Abzüge Verdichtungsgrad";
            radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel6
            // 
            radLabel6.AutoSize = false;
            radLabel6.BackColor = System.Drawing.Color.White;
            radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel6.EnableTheming = false;
            radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel6.Location = new System.Drawing.Point(386, 53);
            radLabel6.Margin = new System.Windows.Forms.Padding(0);
            radLabel6.Name = "radLabel6";
            radLabel6.Size = new System.Drawing.Size(95, 35);
            radLabel6.TabIndex = 16;
            radLabel6.Text = "Abzüge Hohlraumgehalt";
            radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel7
            // 
            radLabel7.AutoSize = false;
            radLabel7.BackColor = System.Drawing.Color.White;
            radLabel7.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel7.EnableTheming = false;
            radLabel7.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel7.Location = new System.Drawing.Point(482, 53);
            radLabel7.Margin = new System.Windows.Forms.Padding(0);
            radLabel7.Name = "radLabel7";
            radLabel7.Size = new System.Drawing.Size(95, 35);
            radLabel7.TabIndex = 16;
            radLabel7.Text = "Abzüge Schichtverbund";
            radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel8
            // 
            radLabel8.AutoSize = false;
            radLabel8.BackColor = System.Drawing.Color.White;
            radLabel8.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel8.EnableTheming = false;
            radLabel8.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel8.Location = new System.Drawing.Point(578, 53);
            radLabel8.Margin = new System.Windows.Forms.Padding(0);
            radLabel8.Name = "radLabel8";
            radLabel8.Size = new System.Drawing.Size(100, 35);
            radLabel8.TabIndex = 16;
            radLabel8.Text = "Summe Abzüge";
            radLabel8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel9
            // 
            radLabel9.AutoSize = false;
            radLabel9.BackColor = System.Drawing.Color.White;
            radLabel9.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel9.EnableTheming = false;
            radLabel9.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel9.Location = new System.Drawing.Point(679, 53);
            radLabel9.Margin = new System.Windows.Forms.Padding(0);
            radLabel9.Name = "radLabel9";
            radLabel9.Size = new System.Drawing.Size(100, 35);
            radLabel9.TabIndex = 16;
            radLabel9.Text = "Maximaler Abzug";
            radLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel10
            // 
            radLabel10.AutoSize = false;
            radLabel10.BackColor = System.Drawing.Color.White;
            radLabel10.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel10.EnableTheming = false;
            radLabel10.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel10.Location = new System.Drawing.Point(780, 53);
            radLabel10.Margin = new System.Windows.Forms.Padding(0);
            radLabel10.Name = "radLabel10";
            radLabel10.Size = new System.Drawing.Size(100, 35);
            radLabel10.TabIndex = 16;
            radLabel10.Text = "Verrechenbarer Abzug";
            radLabel10.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy2
            // 
            pnlDummy2.BackColor = System.Drawing.Color.White;
            pnlDummy2.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy2.Location = new System.Drawing.Point(881, 53);
            pnlDummy2.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy2.Name = "pnlDummy2";
            pnlDummy2.Size = new System.Drawing.Size(97, 35);
            pnlDummy2.TabIndex = 11;
            // 
            // QASchichtDatenControl
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Name = "QASchichtDatenControl";
            Size = new System.Drawing.Size(979, 89);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(lblGesamtAbzugAbrechenbar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(radLabel10)).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }


        #endregion

        #region Methods

        /// <summary>
        /// The three designer rows must exist before LoadData runs, because LoadData adds rows
        /// after them and addresses each new row as RowCount - 1.
        /// </summary>
        public QASchichtDatenControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Each call adds rows after those already in the grid; nothing is removed first. An empty
        /// LstBohrkerne adds no rows, so the total shows zero and the filler keeps a span of 1.
        /// </summary>
        internal void LoadData(AsBerData.Models.SchichtModel sm, double maxAbzugRVS)
        {
            var gesamt = 0D;

            // Cores are listed in the order given by NaturalStringComparer on Bezeichnung, not in
            // list order.
            foreach (var bk in sm.LstBohrkerne.OrderBy(x => x.Bezeichnung, new ZenmeVia.Helpers.NaturalStringComparer()))
            {
                // The row style is added together with the RowCount increment so that styles and
                // rows stay in step at 25 px per data row.
                tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25));
                tlpMain.RowCount++;

                // A null Bezeichnung is shown as an empty cell.
                tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(bk.Bezeichnung ?? "", System.Drawing.ContentAlignment.MiddleCenter), 0, tlpMain.RowCount - 1);
                tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:N2}", bk.Prueflosflaeche), System.Drawing.ContentAlignment.MiddleCenter), 1, tlpMain.RowCount - 1);
                var summeZeile = 0D;
                var maxAbzug = 0D;
                var abzugZelle = 0D;
                // Each deduction cell has three states, checked in this order: the k.Ü. flag wins
                // even if a value is present, then a stored value, then "-". Only the value case
                // adds to summeZeile.
                if (bk.KeineUebernahmeSchichtdicke)
                {
                    var l = AsBer.Helpers.Utils.GetLabel("k.Ü.!", System.Drawing.ContentAlignment.MiddleCenter);
                    l.BackColor = AsBer.Helpers.Utils.ColorlKeineUebernahme;
                    l.ForeColor = System.Drawing.Color.Black;
                    tlpMain.Controls.Add(l, 2, tlpMain.RowCount - 1);
                }
                else if (bk.AbzugSchichtdicke.HasValue)
                {
                    abzugZelle = bk.AbzugSchichtdicke.Value;
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzugZelle), System.Drawing.ContentAlignment.MiddleRight), 2, tlpMain.RowCount - 1);
                }
                else
                {
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel("-", System.Drawing.ContentAlignment.MiddleCenter), 2, tlpMain.RowCount - 1);
                }
                summeZeile += abzugZelle;

                // The variable is reused for each deduction type. Resetting it means a "k.Ü." or
                // missing value adds 0 to summeZeile instead of repeating the previous amount.
                abzugZelle = 0D;
                if (bk.KeineUebernahmeVerdichtungsgrad)
                {
                    var l = AsBer.Helpers.Utils.GetLabel("k.Ü.!", System.Drawing.ContentAlignment.MiddleCenter);
                    l.BackColor = AsBer.Helpers.Utils.ColorlKeineUebernahme;
                    l.ForeColor = System.Drawing.Color.Black;
                    tlpMain.Controls.Add(l, 3, tlpMain.RowCount - 1);
                }
                else if (bk.AbzugVerdichtungsgrad.HasValue)
                {
                    abzugZelle = bk.AbzugVerdichtungsgrad.Value;
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzugZelle), System.Drawing.ContentAlignment.MiddleRight), 3, tlpMain.RowCount - 1);
                }
                else
                {
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel("-", System.Drawing.ContentAlignment.MiddleCenter), 3, tlpMain.RowCount - 1);
                }
                summeZeile += abzugZelle;

                abzugZelle = 0D;
                if (bk.KeineUebernahmeHohlraumgehalt)
                {
                    var l = AsBer.Helpers.Utils.GetLabel("k.Ü.!", System.Drawing.ContentAlignment.MiddleCenter);
                    l.BackColor = AsBer.Helpers.Utils.ColorlKeineUebernahme;
                    l.ForeColor = System.Drawing.Color.Black;
                    tlpMain.Controls.Add(l, 4, tlpMain.RowCount - 1);
                }
                else if (bk.AbzugHohlraumgehalt.HasValue)
                {
                    abzugZelle = bk.AbzugHohlraumgehalt.Value;
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzugZelle), System.Drawing.ContentAlignment.MiddleRight), 4, tlpMain.RowCount - 1);
                }
                else
                {
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel("-", System.Drawing.ContentAlignment.MiddleCenter), 4, tlpMain.RowCount - 1);
                }
                summeZeile += abzugZelle;

                abzugZelle = 0D;
                if (bk.KeineUebernahmeSchichtverbund)
                {
                    var l = AsBer.Helpers.Utils.GetLabel("k.Ü.!", System.Drawing.ContentAlignment.MiddleCenter);
                    l.BackColor = AsBer.Helpers.Utils.ColorlKeineUebernahme;
                    l.ForeColor = System.Drawing.Color.Black;
                    tlpMain.Controls.Add(l, 5, tlpMain.RowCount - 1);
                }
                else if (bk.AbzugSchichtverbund.HasValue)
                {
                    abzugZelle = bk.AbzugSchichtverbund.Value;
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzugZelle), System.Drawing.ContentAlignment.MiddleRight), 5, tlpMain.RowCount - 1);
                }
                else
                {
                    tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel("-", System.Drawing.ContentAlignment.MiddleCenter), 5, tlpMain.RowCount - 1);
                }
                summeZeile += abzugZelle;
                // Column 6 holds the plain sum of the four deduction cells before the limit is
                // applied.
                tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", summeZeile), System.Drawing.ContentAlignment.MiddleRight), 6, tlpMain.RowCount - 1);
                // A layer-level MaxMischgutAbzug overrides the percentage passed in; either one is
                // a percent, so 5 becomes 0.05.
                var abzugRVS = sm.MaxMischgutAbzug.HasValue ? sm.MaxMischgutAbzug.Value / 100D : maxAbzugRVS / 100D;
                // The limit is rounded to cents with halves away from zero: 1000 m² × 10 × 0.05
                // gives 500, and 0.125 would become 0.13.
                maxAbzug = Math.Round(bk.Prueflosflaeche * (double)sm.Einheitspreis * abzugRVS, 2, MidpointRounding.AwayFromZero);
                // The limit is scaled by Utils.DblAbzugsNegativeFactor before it is displayed and
                // compared, so column 7 and the comparison use the scaled value.
                maxAbzug *= Helpers.Utils.DblAbzugsNegativeFactor;
                tlpMain.Controls.Add(AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", maxAbzug), System.Drawing.ContentAlignment.MiddleRight), 7, tlpMain.RowCount - 1);
                // Math.Max keeps the greater of the limit and the row sum. For example, with a
                // limit of -500 and a sum of -620 it keeps -500, so the amount charged is bounded
                // by the limit.
                var abzug = Math.Max(maxAbzug, summeZeile);
                var lblAbzug = AsBer.Helpers.Utils.GetLabel(string.Format("{0:C2}", abzug), System.Drawing.ContentAlignment.MiddleRight);
                lblAbzug.Font = AsBer.Helpers.Utils.FontBold825;
                tlpMain.Controls.Add(lblAbzug, 8, tlpMain.RowCount - 1);

                // The row-level KeineUebernahme flag is separate from the four per-type flags. It
                // only replaces the chargeable cell's text and leaves the other cells of the row
                // as computed.
                if (bk.KeineUebernahme)
                {
                    lblAbzug.Text = "k.Ü.!";
                    lblAbzug.BackColor = AsBer.Helpers.Utils.ColorlKeineUebernahme;
                    lblAbzug.ForeColor = System.Drawing.Color.Black;
                }
                else
                {
                    // Only rows without the row-level flag reach the total.
                    gesamt += abzug;
                }
            }

            // C2 uses the current culture's currency format and overwrites the designer text.
            lblGesamtAbzugAbrechenbar.Text = gesamt.ToString("C2");
            // The filler panel starts at row 2, so RowCount - 2 covers the heading row and every
            // data row. For example, four cores give RowCount 7 and a span of 5.
            tlpMain.SetRowSpan(pnlDummy2, tlpMain.RowCount - 2);
        }
        #endregion

        #region Variables

        private System.ComponentModel.IContainer? components = null;
        /// <summary>
        /// The designer sets this grid to three rows, and LoadData grows it at runtime.
        /// </summary>
        private ZenmeVia.TableLayoutPanelEnhanced
                                                              tlpMain;
        private RadLabel radLabel5;
        private System.Windows.Forms.Panel pnlDummy1;
        /// <summary>
        /// This is the only designer label whose text LoadData changes.
        /// </summary>
        private RadLabel lblGesamtAbzugAbrechenbar;
        private RadLabel lblHeader;
        private RadLabel radLabel2;
        private RadLabel radLabel1;
        private RadLabel radLabel4;
        private RadLabel radLabel3;
        private RadLabel radLabel6;
        private RadLabel radLabel7;
        private RadLabel radLabel8;
        private RadLabel radLabel9;
        private RadLabel radLabel10;
        private System.Windows.Forms.Panel pnlDummy2;
        #endregion
    }
}
