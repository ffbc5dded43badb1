namespace AsBer.UserControls
{
    partial class SDCustomQualiteatsabzugControl
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblSummeAbzuege = new Telerik.WinControls.UI.RadLabel();
            this.lblIST = new Telerik.WinControls.UI.RadLabel();
            this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
            this.flpTop = new System.Windows.Forms.FlowLayoutPanel();
            this.radLabel6 = new Telerik.WinControls.UI.RadLabel();
            this.seAnzahlQualitaetsabzug = new ZenmeVia.RadSpinEditorEnhanced();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
            this.flpTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAnzahlQualitaetsabzug)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.BackColor = System.Drawing.Color.White;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 2;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100F));
            this.tlpMain.Controls.Add(this.lblSummeAbzuege, 0, 1);
            this.tlpMain.Controls.Add(this.lblIST, 0, 2);
            this.tlpMain.Controls.Add(this.radLabel5, 1, 2);
            this.tlpMain.Controls.Add(this.flpTop, 0, 0);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 3;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.Size = new System.Drawing.Size(708, 84);
            this.tlpMain.TabIndex = 1;
            // 
            // lblSummeAbzuege
            // 
            this.lblSummeAbzuege.AutoSize = false;
            this.lblSummeAbzuege.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSummeAbzuege, 2);
            this.lblSummeAbzuege.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSummeAbzuege.EnableTheming = false;
            this.lblSummeAbzuege.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSummeAbzuege.Location = new System.Drawing.Point(1, 32);
            this.lblSummeAbzuege.Margin = new System.Windows.Forms.Padding(0);
            this.lblSummeAbzuege.Name = "lblSummeAbzuege";
            this.lblSummeAbzuege.Size = new System.Drawing.Size(706, 25);
            this.lblSummeAbzuege.TabIndex = 8;
            this.lblSummeAbzuege.Text = "Summe Abzüge: -";
            this.lblSummeAbzuege.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblIST
            // 
            this.lblIST.AutoSize = false;
            this.lblIST.BackColor = System.Drawing.Color.White;
            this.lblIST.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblIST.EnableTheming = false;
            this.lblIST.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblIST.Location = new System.Drawing.Point(1, 58);
            this.lblIST.Margin = new System.Windows.Forms.Padding(0);
            this.lblIST.Name = "lblIST";
            this.lblIST.Size = new System.Drawing.Size(605, 25);
            this.lblIST.TabIndex = 5;
            this.lblIST.Text = "Beschreibung";
            this.lblIST.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            this.radLabel5.AutoSize = false;
            this.radLabel5.BackColor = System.Drawing.Color.White;
            this.radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel5.EnableTheming = false;
            this.radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel5.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight;
            this.radLabel5.Location = new System.Drawing.Point(607, 58);
            this.radLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel5.Name = "radLabel5";
            this.radLabel5.Size = new System.Drawing.Size(100, 25);
            this.radLabel5.TabIndex = 5;
            this.radLabel5.Text = "Abzug";
            this.radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // flpTop
            // 
            this.tlpMain.SetColumnSpan(this.flpTop, 2);
            this.flpTop.Controls.Add(this.radLabel6);
            this.flpTop.Controls.Add(this.seAnzahlQualitaetsabzug);
            this.flpTop.Dock = System.Windows.Forms.DockStyle.Fill;
            this.flpTop.Location = new System.Drawing.Point(1, 1);
            this.flpTop.Margin = new System.Windows.Forms.Padding(0);
            this.flpTop.Name = "flpTop";
            this.flpTop.Size = new System.Drawing.Size(706, 30);
            this.flpTop.TabIndex = 9;
            // 
            // radLabel6
            // 
            this.radLabel6.Anchor = System.Windows.Forms.AnchorStyles.Left;
            this.radLabel6.Location = new System.Drawing.Point(3, 4);
            this.radLabel6.Name = "radLabel6";
            this.radLabel6.Size = new System.Drawing.Size(159, 19);
            this.radLabel6.TabIndex = 0;
            this.radLabel6.Text = "Anzahl der Qualitätsabzüge:";
            // 
            // seAnzahlQualitaetsabzug
            // 
            this.seAnzahlQualitaetsabzug.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAnzahlQualitaetsabzug.AutoSize = false;
            this.seAnzahlQualitaetsabzug.Location = new System.Drawing.Point(168, 3);
            this.seAnzahlQualitaetsabzug.Name = "seAnzahlQualitaetsabzug";
            this.seAnzahlQualitaetsabzug.Size = new System.Drawing.Size(63, 21);
            this.seAnzahlQualitaetsabzug.TabIndex = 4;
            // 
            // SDQualiteatsabzugControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "SDQualiteatsabzugControl";
            this.Size = new System.Drawing.Size(708, 84);
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
            this.flpTop.ResumeLayout(false);
            this.flpTop.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAnzahlQualitaetsabzug)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblIST;
        private Telerik.WinControls.UI.RadLabel lblSummeAbzuege;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private System.Windows.Forms.FlowLayoutPanel flpTop;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private ZenmeVia.RadSpinEditorEnhanced seAnzahlQualitaetsabzug;
    }
}
