namespace AsBer.UserControls
{
    partial class HerkunftWerteBindemittelUserControl
    {
        /// <summary>
        /// Erforderliche Designervariable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Verwendete Ressourcen bereinigen.
        /// </summary>
        /// <param name="disposing">True, wenn verwaltete Ressourcen gelöscht werden sollen; andernfalls False.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Vom Komponenten-Designer generierter Code

        private void InitializeComponent()
        {
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblSollwertHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel6 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel7 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel8 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel9 = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertUntereGrenzeRVS = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertUntereGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertObereGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertObereGrenzeRVS = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeUntereGrenzeRVS = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeOberGrenzeRVS = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorRVS1 = new Telerik.WinControls.UI.RadLabel();
            this.seSollwertUnterGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seSollwertOberGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seKeineUebernahmeUnterGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seKeineUebernahmeOberGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seAbzugsfaktor1 = new ZenmeVia.RadSpinEditorEnhanced();
            this.lblKeineUebernahmeUnterGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUbernahmeOberGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktor1 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktor3 = new Telerik.WinControls.UI.RadLabel();
            this.pnlDummy = new System.Windows.Forms.Panel();
            this.lblAbzugsfaktor2 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorHeader1 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorHeader2 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorHeader3 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorRVS2 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorRVS3 = new Telerik.WinControls.UI.RadLabel();
            this.seAbzugsfaktor2 = new ZenmeVia.RadSpinEditorEnhanced();
            this.seAbzugsfaktor3 = new ZenmeVia.RadSpinEditorEnhanced();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUntereGrenzeRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUntereGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertObereGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertObereGrenzeRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUntereGrenzeRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeOberGrenzeRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertOberGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeOberGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUbernahmeOberGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor3)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 9;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Controls.Add(this.lblSollwertHeader, 1, 1);
            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblKeineUebernahme, 3, 1);
            this.tlpMain.Controls.Add(this.radLabel4, 5, 1);
            this.tlpMain.Controls.Add(this.radLabel5, 0, 4);
            this.tlpMain.Controls.Add(this.radLabel6, 0, 3);
            this.tlpMain.Controls.Add(this.radLabel3, 0, 5);
            this.tlpMain.Controls.Add(this.radLabel2, 1, 2);
            this.tlpMain.Controls.Add(this.radLabel7, 2, 2);
            this.tlpMain.Controls.Add(this.radLabel8, 3, 2);
            this.tlpMain.Controls.Add(this.radLabel9, 4, 2);
            this.tlpMain.Controls.Add(this.lblSollwertUntereGrenzeRVS, 1, 3);
            this.tlpMain.Controls.Add(this.lblSollwertUntereGrenze, 1, 5);
            this.tlpMain.Controls.Add(this.lblSollwertObereGrenze, 2, 5);
            this.tlpMain.Controls.Add(this.lblSollwertObereGrenzeRVS, 2, 3);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeUntereGrenzeRVS, 3, 3);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeOberGrenzeRVS, 4, 3);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS1, 5, 3);
            this.tlpMain.Controls.Add(this.seSollwertUnterGrenze, 1, 4);
            this.tlpMain.Controls.Add(this.seSollwertOberGrenze, 2, 4);
            this.tlpMain.Controls.Add(this.seKeineUebernahmeUnterGrenze, 3, 4);
            this.tlpMain.Controls.Add(this.seKeineUebernahmeOberGrenze, 4, 4);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor1, 5, 4);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeUnterGrenze, 3, 5);
            this.tlpMain.Controls.Add(this.lblKeineUbernahmeOberGrenze, 4, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor1, 5, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor3, 7, 5);
            this.tlpMain.Controls.Add(this.pnlDummy, 8, 1);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor2, 6, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorHeader1, 5, 2);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorHeader2, 6, 2);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorHeader3, 7, 2);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS2, 6, 3);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS3, 7, 3);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor2, 6, 4);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor3, 7, 4);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 6;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.Size = new System.Drawing.Size(832, 143);
            this.tlpMain.TabIndex = 0;
            // 
            // lblSollwertHeader
            // 
            this.lblSollwertHeader.AutoSize = false;
            this.lblSollwertHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSollwertHeader, 2);
            this.lblSollwertHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertHeader.EnableTheming = false;
            this.lblSollwertHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertHeader.Location = new System.Drawing.Point(144, 24);
            this.lblSollwertHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertHeader.Name = "lblSollwertHeader";
            this.lblSollwertHeader.Size = new System.Drawing.Size(181, 20);
            this.lblSollwertHeader.TabIndex = 0;
            this.lblSollwertHeader.Text = "Sollwert [M-%]";
            this.lblSollwertHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            this.tlpMain.SetColumnSpan(this.lblHeader, 9);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            this.lblHeader.ForeColor = System.Drawing.Color.White;
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(830, 22);
            this.lblHeader.TabIndex = 0;
            this.lblHeader.Text = "Bindemittel";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahme
            // 
            this.lblKeineUebernahme.AutoSize = false;
            this.lblKeineUebernahme.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblKeineUebernahme, 2);
            this.lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahme.EnableTheming = false;
            this.lblKeineUebernahme.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahme.Location = new System.Drawing.Point(326, 24);
            this.lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahme.Name = "lblKeineUebernahme";
            this.lblKeineUebernahme.Size = new System.Drawing.Size(181, 20);
            this.lblKeineUebernahme.TabIndex = 0;
            this.lblKeineUebernahme.Text = "Keine Übernahme";
            this.lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            this.radLabel4.AutoSize = false;
            this.radLabel4.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.radLabel4, 3);
            this.radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel4.EnableTheming = false;
            this.radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel4.Location = new System.Drawing.Point(508, 24);
            this.radLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel4.Name = "radLabel4";
            this.radLabel4.Size = new System.Drawing.Size(302, 20);
            this.radLabel4.TabIndex = 0;
            this.radLabel4.Text = "Abzugsfaktor f %";
            this.radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            this.radLabel5.AutoSize = false;
            this.radLabel5.BackColor = System.Drawing.Color.White;
            this.radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel5.EnableTheming = false;
            this.radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel5.Location = new System.Drawing.Point(1, 87);
            this.radLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel5.Name = "radLabel5";
            this.radLabel5.Size = new System.Drawing.Size(142, 27);
            this.radLabel5.TabIndex = 0;
            this.radLabel5.Text = "Werte gemäß Bauvertrag";
            // 
            // radLabel6
            // 
            this.radLabel6.AutoSize = false;
            this.radLabel6.BackColor = System.Drawing.Color.White;
            this.radLabel6.EnableTheming = false;
            this.radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel6.Location = new System.Drawing.Point(1, 66);
            this.radLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel6.Name = "radLabel6";
            this.radLabel6.Size = new System.Drawing.Size(142, 20);
            this.radLabel6.TabIndex = 0;
            this.radLabel6.Text = "Anforderung gemäß RVS";
            // 
            // radLabel3
            // 
            this.radLabel3.AutoSize = false;
            this.radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel3.EnableTheming = false;
            this.radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel3.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.radLabel3.Location = new System.Drawing.Point(1, 115);
            this.radLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel3.Name = "radLabel3";
            this.radLabel3.Size = new System.Drawing.Size(142, 27);
            this.radLabel3.TabIndex = 0;
            this.radLabel3.Text = "Maßgebliche Werte";
            // 
            // radLabel2
            // 
            this.radLabel2.AutoSize = false;
            this.radLabel2.BackColor = System.Drawing.Color.White;
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.EnableTheming = false;
            this.radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel2.Location = new System.Drawing.Point(144, 45);
            this.radLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(90, 20);
            this.radLabel2.TabIndex = 1;
            this.radLabel2.Text = "Untere Grenze";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel7
            // 
            this.radLabel7.AutoSize = false;
            this.radLabel7.BackColor = System.Drawing.Color.White;
            this.radLabel7.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel7.EnableTheming = false;
            this.radLabel7.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel7.Location = new System.Drawing.Point(235, 45);
            this.radLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel7.Name = "radLabel7";
            this.radLabel7.Size = new System.Drawing.Size(90, 20);
            this.radLabel7.TabIndex = 1;
            this.radLabel7.Text = "Obere Grenze";
            this.radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel8
            // 
            this.radLabel8.AutoSize = false;
            this.radLabel8.BackColor = System.Drawing.Color.White;
            this.radLabel8.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel8.EnableTheming = false;
            this.radLabel8.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel8.Location = new System.Drawing.Point(326, 45);
            this.radLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel8.Name = "radLabel8";
            this.radLabel8.Size = new System.Drawing.Size(90, 20);
            this.radLabel8.TabIndex = 1;
            this.radLabel8.Text = "Untere Grenze";
            this.radLabel8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel9
            // 
            this.radLabel9.AutoSize = false;
            this.radLabel9.BackColor = System.Drawing.Color.White;
            this.radLabel9.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel9.EnableTheming = false;
            this.radLabel9.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel9.Location = new System.Drawing.Point(417, 45);
            this.radLabel9.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel9.Name = "radLabel9";
            this.radLabel9.Size = new System.Drawing.Size(90, 20);
            this.radLabel9.TabIndex = 1;
            this.radLabel9.Text = "Obere Grenze";
            this.radLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertUntereGrenzeRVS
            // 
            this.lblSollwertUntereGrenzeRVS.AutoSize = false;
            this.lblSollwertUntereGrenzeRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertUntereGrenzeRVS.Location = new System.Drawing.Point(144, 66);
            this.lblSollwertUntereGrenzeRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertUntereGrenzeRVS.Name = "lblSollwertUntereGrenzeRVS";
            this.lblSollwertUntereGrenzeRVS.Size = new System.Drawing.Size(90, 20);
            this.lblSollwertUntereGrenzeRVS.TabIndex = 2;
            this.lblSollwertUntereGrenzeRVS.Text = "0";
            this.lblSollwertUntereGrenzeRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertUntereGrenze
            // 
            this.lblSollwertUntereGrenze.AutoSize = false;
            this.lblSollwertUntereGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertUntereGrenze.EnableTheming = false;
            this.lblSollwertUntereGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertUntereGrenze.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblSollwertUntereGrenze.Location = new System.Drawing.Point(144, 115);
            this.lblSollwertUntereGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertUntereGrenze.Name = "lblSollwertUntereGrenze";
            this.lblSollwertUntereGrenze.Size = new System.Drawing.Size(90, 27);
            this.lblSollwertUntereGrenze.TabIndex = 0;
            this.lblSollwertUntereGrenze.Text = "0";
            this.lblSollwertUntereGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertObereGrenze
            // 
            this.lblSollwertObereGrenze.AutoSize = false;
            this.lblSollwertObereGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertObereGrenze.EnableTheming = false;
            this.lblSollwertObereGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertObereGrenze.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblSollwertObereGrenze.Location = new System.Drawing.Point(235, 115);
            this.lblSollwertObereGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertObereGrenze.Name = "lblSollwertObereGrenze";
            this.lblSollwertObereGrenze.Size = new System.Drawing.Size(90, 27);
            this.lblSollwertObereGrenze.TabIndex = 0;
            this.lblSollwertObereGrenze.Text = "0";
            this.lblSollwertObereGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertObereGrenzeRVS
            // 
            this.lblSollwertObereGrenzeRVS.AutoSize = false;
            this.lblSollwertObereGrenzeRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertObereGrenzeRVS.Location = new System.Drawing.Point(235, 66);
            this.lblSollwertObereGrenzeRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertObereGrenzeRVS.Name = "lblSollwertObereGrenzeRVS";
            this.lblSollwertObereGrenzeRVS.Size = new System.Drawing.Size(90, 20);
            this.lblSollwertObereGrenzeRVS.TabIndex = 2;
            this.lblSollwertObereGrenzeRVS.Text = "0";
            this.lblSollwertObereGrenzeRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeUntereGrenzeRVS
            // 
            this.lblKeineUebernahmeUntereGrenzeRVS.AutoSize = false;
            this.lblKeineUebernahmeUntereGrenzeRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeUntereGrenzeRVS.Location = new System.Drawing.Point(326, 66);
            this.lblKeineUebernahmeUntereGrenzeRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeUntereGrenzeRVS.Name = "lblKeineUebernahmeUntereGrenzeRVS";
            this.lblKeineUebernahmeUntereGrenzeRVS.Size = new System.Drawing.Size(90, 20);
            this.lblKeineUebernahmeUntereGrenzeRVS.TabIndex = 2;
            this.lblKeineUebernahmeUntereGrenzeRVS.Text = "0";
            this.lblKeineUebernahmeUntereGrenzeRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeOberGrenzeRVS
            // 
            this.lblKeineUebernahmeOberGrenzeRVS.AutoSize = false;
            this.lblKeineUebernahmeOberGrenzeRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeOberGrenzeRVS.Location = new System.Drawing.Point(417, 66);
            this.lblKeineUebernahmeOberGrenzeRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeOberGrenzeRVS.Name = "lblKeineUebernahmeOberGrenzeRVS";
            this.lblKeineUebernahmeOberGrenzeRVS.Size = new System.Drawing.Size(90, 20);
            this.lblKeineUebernahmeOberGrenzeRVS.TabIndex = 2;
            this.lblKeineUebernahmeOberGrenzeRVS.Text = "0";
            this.lblKeineUebernahmeOberGrenzeRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorRVS1
            // 
            this.lblAbzugsfaktorRVS1.AutoSize = false;
            this.lblAbzugsfaktorRVS1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS1.Location = new System.Drawing.Point(508, 66);
            this.lblAbzugsfaktorRVS1.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS1.Name = "lblAbzugsfaktorRVS1";
            this.lblAbzugsfaktorRVS1.Size = new System.Drawing.Size(100, 20);
            this.lblAbzugsfaktorRVS1.TabIndex = 2;
            this.lblAbzugsfaktorRVS1.Text = "0";
            this.lblAbzugsfaktorRVS1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seSollwertUnterGrenze
            // 
            this.seSollwertUnterGrenze.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwertUnterGrenze.AutoSize = false;
            this.seSollwertUnterGrenze.EnableNullValueInput = true;
            this.seSollwertUnterGrenze.Location = new System.Drawing.Point(157, 90);
            this.seSollwertUnterGrenze.Maximum = new decimal(new int[] { 1215752192, 23, 0, 0 });
            this.seSollwertUnterGrenze.Minimum = new decimal(new int[] { 1410065408, 2, 0, -2147483648 });
            this.seSollwertUnterGrenze.Name = "seSollwertUnterGrenze";
            this.seSollwertUnterGrenze.Size = new System.Drawing.Size(63, 21);
            this.seSollwertUnterGrenze.TabIndex = 3;
            // 
            // seSollwertOberGrenze
            // 
            this.seSollwertOberGrenze.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwertOberGrenze.AutoSize = false;
            this.seSollwertOberGrenze.EnableNullValueInput = true;
            this.seSollwertOberGrenze.Location = new System.Drawing.Point(248, 90);
            this.seSollwertOberGrenze.Maximum = new decimal(new int[] { 1215752192, 23, 0, 0 });
            this.seSollwertOberGrenze.Minimum = new decimal(new int[] { 1410065408, 2, 0, -2147483648 });
            this.seSollwertOberGrenze.Name = "seSollwertOberGrenze";
            this.seSollwertOberGrenze.Size = new System.Drawing.Size(63, 21);
            this.seSollwertOberGrenze.TabIndex = 3;
            // 
            // seKeineUebernahmeUnterGrenze
            // 
            this.seKeineUebernahmeUnterGrenze.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seKeineUebernahmeUnterGrenze.AutoSize = false;
            this.seKeineUebernahmeUnterGrenze.EnableNullValueInput = true;
            this.seKeineUebernahmeUnterGrenze.Location = new System.Drawing.Point(339, 90);
            this.seKeineUebernahmeUnterGrenze.Maximum = new decimal(new int[] { 1215752192, 23, 0, 0 });
            this.seKeineUebernahmeUnterGrenze.Minimum = new decimal(new int[] { 1410065408, 2, 0, -2147483648 });
            this.seKeineUebernahmeUnterGrenze.Name = "seKeineUebernahmeUnterGrenze";
            this.seKeineUebernahmeUnterGrenze.Size = new System.Drawing.Size(63, 21);
            this.seKeineUebernahmeUnterGrenze.TabIndex = 3;
            // 
            // seKeineUebernahmeOberGrenze
            // 
            this.seKeineUebernahmeOberGrenze.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seKeineUebernahmeOberGrenze.AutoSize = false;
            this.seKeineUebernahmeOberGrenze.EnableNullValueInput = true;
            this.seKeineUebernahmeOberGrenze.Location = new System.Drawing.Point(430, 90);
            this.seKeineUebernahmeOberGrenze.Maximum = new decimal(new int[] { 1215752192, 23, 0, 0 });
            this.seKeineUebernahmeOberGrenze.Minimum = new decimal(new int[] { 1410065408, 2, 0, -2147483648 });
            this.seKeineUebernahmeOberGrenze.Name = "seKeineUebernahmeOberGrenze";
            this.seKeineUebernahmeOberGrenze.Size = new System.Drawing.Size(63, 21);
            this.seKeineUebernahmeOberGrenze.TabIndex = 3;
            // 
            // seAbzugsfaktor1
            // 
            this.seAbzugsfaktor1.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor1.AutoSize = false;
            this.seAbzugsfaktor1.EnableNullValueInput = true;
            this.seAbzugsfaktor1.Location = new System.Drawing.Point(526, 90);
            this.seAbzugsfaktor1.Maximum = new decimal(new int[] { 1215752192, 23, 0, 0 });
            this.seAbzugsfaktor1.Minimum = new decimal(new int[] { 1410065408, 2, 0, -2147483648 });
            this.seAbzugsfaktor1.Name = "seAbzugsfaktor1";
            this.seAbzugsfaktor1.Size = new System.Drawing.Size(63, 21);
            this.seAbzugsfaktor1.TabIndex = 3;
            // 
            // lblKeineUebernahmeUnterGrenze
            // 
            this.lblKeineUebernahmeUnterGrenze.AutoSize = false;
            this.lblKeineUebernahmeUnterGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeUnterGrenze.EnableTheming = false;
            this.lblKeineUebernahmeUnterGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahmeUnterGrenze.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblKeineUebernahmeUnterGrenze.Location = new System.Drawing.Point(326, 115);
            this.lblKeineUebernahmeUnterGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeUnterGrenze.Name = "lblKeineUebernahmeUnterGrenze";
            this.lblKeineUebernahmeUnterGrenze.Size = new System.Drawing.Size(90, 27);
            this.lblKeineUebernahmeUnterGrenze.TabIndex = 0;
            this.lblKeineUebernahmeUnterGrenze.Text = "0";
            this.lblKeineUebernahmeUnterGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUbernahmeOberGrenze
            // 
            this.lblKeineUbernahmeOberGrenze.AutoSize = false;
            this.lblKeineUbernahmeOberGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUbernahmeOberGrenze.EnableTheming = false;
            this.lblKeineUbernahmeOberGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUbernahmeOberGrenze.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblKeineUbernahmeOberGrenze.Location = new System.Drawing.Point(417, 115);
            this.lblKeineUbernahmeOberGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUbernahmeOberGrenze.Name = "lblKeineUbernahmeOberGrenze";
            this.lblKeineUbernahmeOberGrenze.Size = new System.Drawing.Size(90, 27);
            this.lblKeineUbernahmeOberGrenze.TabIndex = 0;
            this.lblKeineUbernahmeOberGrenze.Text = "0";
            this.lblKeineUbernahmeOberGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktor1
            // 
            this.lblAbzugsfaktor1.AutoSize = false;
            this.lblAbzugsfaktor1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktor1.EnableTheming = false;
            this.lblAbzugsfaktor1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktor1.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblAbzugsfaktor1.Location = new System.Drawing.Point(508, 115);
            this.lblAbzugsfaktor1.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor1.Name = "lblAbzugsfaktor1";
            this.lblAbzugsfaktor1.Size = new System.Drawing.Size(100, 27);
            this.lblAbzugsfaktor1.TabIndex = 0;
            this.lblAbzugsfaktor1.Text = "0";
            this.lblAbzugsfaktor1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktor3
            // 
            this.lblAbzugsfaktor3.AutoSize = false;
            this.lblAbzugsfaktor3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktor3.EnableTheming = false;
            this.lblAbzugsfaktor3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktor3.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblAbzugsfaktor3.Location = new System.Drawing.Point(710, 115);
            this.lblAbzugsfaktor3.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor3.Name = "lblAbzugsfaktor3";
            this.lblAbzugsfaktor3.Size = new System.Drawing.Size(100, 27);
            this.lblAbzugsfaktor3.TabIndex = 0;
            this.lblAbzugsfaktor3.Text = "0";
            this.lblAbzugsfaktor3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy
            // 
            this.pnlDummy.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlDummy.Location = new System.Drawing.Point(811, 24);
            this.pnlDummy.Margin = new System.Windows.Forms.Padding(0);
            this.pnlDummy.Name = "pnlDummy";
            this.tlpMain.SetRowSpan(this.pnlDummy, 5);
            this.pnlDummy.Size = new System.Drawing.Size(20, 118);
            this.pnlDummy.TabIndex = 5;
            // 
            // lblAbzugsfaktor2
            // 
            this.lblAbzugsfaktor2.AutoSize = false;
            this.lblAbzugsfaktor2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktor2.EnableTheming = false;
            this.lblAbzugsfaktor2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktor2.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblAbzugsfaktor2.Location = new System.Drawing.Point(609, 115);
            this.lblAbzugsfaktor2.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor2.Name = "lblAbzugsfaktor2";
            this.lblAbzugsfaktor2.Size = new System.Drawing.Size(100, 27);
            this.lblAbzugsfaktor2.TabIndex = 0;
            this.lblAbzugsfaktor2.Text = "0";
            this.lblAbzugsfaktor2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorHeader1
            // 
            this.lblAbzugsfaktorHeader1.AutoSize = false;
            this.lblAbzugsfaktorHeader1.BackColor = System.Drawing.Color.White;
            this.lblAbzugsfaktorHeader1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorHeader1.EnableTheming = false;
            this.lblAbzugsfaktorHeader1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktorHeader1.Location = new System.Drawing.Point(508, 45);
            this.lblAbzugsfaktorHeader1.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorHeader1.Name = "lblAbzugsfaktorHeader1";
            this.lblAbzugsfaktorHeader1.Size = new System.Drawing.Size(100, 20);
            this.lblAbzugsfaktorHeader1.TabIndex = 1;
            this.lblAbzugsfaktorHeader1.Text = "0,1 %";
            this.lblAbzugsfaktorHeader1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorHeader2
            // 
            this.lblAbzugsfaktorHeader2.AutoSize = false;
            this.lblAbzugsfaktorHeader2.BackColor = System.Drawing.Color.White;
            this.lblAbzugsfaktorHeader2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorHeader2.EnableTheming = false;
            this.lblAbzugsfaktorHeader2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktorHeader2.Location = new System.Drawing.Point(609, 45);
            this.lblAbzugsfaktorHeader2.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorHeader2.Name = "lblAbzugsfaktorHeader2";
            this.lblAbzugsfaktorHeader2.Size = new System.Drawing.Size(100, 20);
            this.lblAbzugsfaktorHeader2.TabIndex = 1;
            this.lblAbzugsfaktorHeader2.Text = "0,2 %";
            this.lblAbzugsfaktorHeader2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorHeader3
            // 
            this.lblAbzugsfaktorHeader3.AutoSize = false;
            this.lblAbzugsfaktorHeader3.BackColor = System.Drawing.Color.White;
            this.lblAbzugsfaktorHeader3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorHeader3.EnableTheming = false;
            this.lblAbzugsfaktorHeader3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktorHeader3.Location = new System.Drawing.Point(710, 45);
            this.lblAbzugsfaktorHeader3.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorHeader3.Name = "lblAbzugsfaktorHeader3";
            this.lblAbzugsfaktorHeader3.Size = new System.Drawing.Size(100, 20);
            this.lblAbzugsfaktorHeader3.TabIndex = 1;
            this.lblAbzugsfaktorHeader3.Text = "0,3 %";
            this.lblAbzugsfaktorHeader3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorRVS2
            // 
            this.lblAbzugsfaktorRVS2.AutoSize = false;
            this.lblAbzugsfaktorRVS2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS2.Location = new System.Drawing.Point(609, 66);
            this.lblAbzugsfaktorRVS2.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS2.Name = "lblAbzugsfaktorRVS2";
            this.lblAbzugsfaktorRVS2.Size = new System.Drawing.Size(100, 20);
            this.lblAbzugsfaktorRVS2.TabIndex = 2;
            this.lblAbzugsfaktorRVS2.Text = "0";
            this.lblAbzugsfaktorRVS2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorRVS3
            // 
            this.lblAbzugsfaktorRVS3.AutoSize = false;
            this.lblAbzugsfaktorRVS3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS3.Location = new System.Drawing.Point(710, 66);
            this.lblAbzugsfaktorRVS3.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS3.Name = "lblAbzugsfaktorRVS3";
            this.lblAbzugsfaktorRVS3.Size = new System.Drawing.Size(100, 20);
            this.lblAbzugsfaktorRVS3.TabIndex = 2;
            this.lblAbzugsfaktorRVS3.Text = "0";
            this.lblAbzugsfaktorRVS3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seAbzugsfaktor2
            // 
            this.seAbzugsfaktor2.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor2.AutoSize = false;
            this.seAbzugsfaktor2.EnableNullValueInput = true;
            this.seAbzugsfaktor2.Location = new System.Drawing.Point(627, 90);
            this.seAbzugsfaktor2.Maximum = new decimal(new int[] { 1215752192, 23, 0, 0 });
            this.seAbzugsfaktor2.Minimum = new decimal(new int[] { 1410065408, 2, 0, -2147483648 });
            this.seAbzugsfaktor2.Name = "seAbzugsfaktor2";
            this.seAbzugsfaktor2.Size = new System.Drawing.Size(63, 21);
            this.seAbzugsfaktor2.TabIndex = 3;
            // 
            // seAbzugsfaktor3
            // 
            this.seAbzugsfaktor3.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor3.AutoSize = false;
            this.seAbzugsfaktor3.EnableNullValueInput = true;
            this.seAbzugsfaktor3.Location = new System.Drawing.Point(728, 90);
            this.seAbzugsfaktor3.Maximum = new decimal(new int[] { 1215752192, 23, 0, 0 });
            this.seAbzugsfaktor3.Minimum = new decimal(new int[] { 1410065408, 2, 0, -2147483648 });
            this.seAbzugsfaktor3.Name = "seAbzugsfaktor3";
            this.seAbzugsfaktor3.Size = new System.Drawing.Size(63, 21);
            this.seAbzugsfaktor3.TabIndex = 3;
            // 
            // HerkunftWerteBindemittelUserControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "HerkunftWerteBindemittelUserControl";
            this.Size = new System.Drawing.Size(832, 143);
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUntereGrenzeRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUntereGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertObereGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertObereGrenzeRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUntereGrenzeRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeOberGrenzeRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertOberGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeOberGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUbernahmeOberGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor3)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblSollwertHeader;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
        private Telerik.WinControls.UI.RadLabel radLabel4;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel radLabel7;
        private Telerik.WinControls.UI.RadLabel radLabel8;
        private Telerik.WinControls.UI.RadLabel radLabel9;
        private Telerik.WinControls.UI.RadLabel lblSollwertUntereGrenzeRVS;
        private Telerik.WinControls.UI.RadLabel lblSollwertObereGrenze;
        private Telerik.WinControls.UI.RadLabel lblSollwertUntereGrenze;
        private Telerik.WinControls.UI.RadLabel lblSollwertObereGrenzeRVS;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeUntereGrenzeRVS;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeOberGrenzeRVS;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS1;
        private ZenmeVia.RadSpinEditorEnhanced seSollwertUnterGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seSollwertOberGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seKeineUebernahmeUnterGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seKeineUebernahmeOberGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seAbzugsfaktor1;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeUnterGrenze;
        private Telerik.WinControls.UI.RadLabel lblKeineUbernahmeOberGrenze;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor1;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor3;
        private System.Windows.Forms.Panel pnlDummy;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor2;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorHeader1;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorHeader2;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorHeader3;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS2;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS3;
        private ZenmeVia.RadSpinEditorEnhanced seAbzugsfaktor2;
        private ZenmeVia.RadSpinEditorEnhanced seAbzugsfaktor3;
    }
}
