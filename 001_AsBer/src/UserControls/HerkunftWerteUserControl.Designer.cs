namespace AsBer.UserControls
{
    partial class HerkunftWerteUserControl
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        private void InitializeComponent()
        {
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblSollwertHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
            this.lblMindestabzugHeader = new Telerik.WinControls.UI.RadLabel();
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
            this.lblAbzugsfaktorRVS = new Telerik.WinControls.UI.RadLabel();
            this.lblMindestabzugRVS = new Telerik.WinControls.UI.RadLabel();
            this.seSollwertUnterGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seSollwertOberGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seKeineUebernahmeUnterGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seKeineUebernahmeOberGrenze = new ZenmeVia.RadSpinEditorEnhanced();
            this.seAbzugsfaktor = new ZenmeVia.RadSpinEditorEnhanced();
            this.seMindestAbzugsfaktor = new ZenmeVia.RadSpinEditorEnhanced();
            this.lblKeineUebernahmeUnterGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUbernahmeOberGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktor = new Telerik.WinControls.UI.RadLabel();
            this.lblMindestAbzug = new Telerik.WinControls.UI.RadLabel();
            this.pnlDummy = new System.Windows.Forms.Panel();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMindestabzugHeader)).BeginInit();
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
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMindestabzugRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertOberGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeOberGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMindestAbzugsfaktor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUbernahmeOberGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMindestAbzug)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 8;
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
            this.tlpMain.Controls.Add(this.lblMindestabzugHeader, 6, 1);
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
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS, 5, 3);
            this.tlpMain.Controls.Add(this.lblMindestabzugRVS, 6, 3);
            this.tlpMain.Controls.Add(this.seSollwertUnterGrenze, 1, 4);
            this.tlpMain.Controls.Add(this.seSollwertOberGrenze, 2, 4);
            this.tlpMain.Controls.Add(this.seKeineUebernahmeUnterGrenze, 3, 4);
            this.tlpMain.Controls.Add(this.seKeineUebernahmeOberGrenze, 4, 4);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor, 5, 4);
            this.tlpMain.Controls.Add(this.seMindestAbzugsfaktor, 6, 4);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeUnterGrenze, 3, 5);
            this.tlpMain.Controls.Add(this.lblKeineUbernahmeOberGrenze, 4, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor, 5, 5);
            this.tlpMain.Controls.Add(this.lblMindestAbzug, 6, 5);
            this.tlpMain.Controls.Add(this.pnlDummy, 7, 1);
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
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Size = new System.Drawing.Size(731, 143);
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
            this.lblHeader.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.tlpMain.SetColumnSpan(this.lblHeader, 8);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            this.lblHeader.ForeColor = System.Drawing.Color.White;
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(729, 22);
            this.lblHeader.TabIndex = 0;
            this.lblHeader.Text = "Siebdurchgang < 2 mm";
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
            this.radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel4.EnableTheming = false;
            this.radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel4.Location = new System.Drawing.Point(508, 24);
            this.radLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel4.Name = "radLabel4";
            this.tlpMain.SetRowSpan(this.radLabel4, 2);
            this.radLabel4.Size = new System.Drawing.Size(100, 41);
            this.radLabel4.TabIndex = 0;
            this.radLabel4.Text = "Abzugsfaktor f";
            this.radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMindestabzugHeader
            // 
            this.lblMindestabzugHeader.AutoSize = false;
            this.lblMindestabzugHeader.BackColor = System.Drawing.Color.White;
            this.lblMindestabzugHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMindestabzugHeader.EnableTheming = false;
            this.lblMindestabzugHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblMindestabzugHeader.Location = new System.Drawing.Point(609, 24);
            this.lblMindestabzugHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblMindestabzugHeader.Name = "lblMindestabzugHeader";
            this.tlpMain.SetRowSpan(this.lblMindestabzugHeader, 2);
            this.lblMindestabzugHeader.Size = new System.Drawing.Size(100, 41);
            this.lblMindestabzugHeader.TabIndex = 0;
            this.lblMindestabzugHeader.Text = "Mindestabzug";
            this.lblMindestabzugHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            this.radLabel5.AutoSize = false;
            this.radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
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
            this.radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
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
            this.radLabel3.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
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
            this.lblSollwertUntereGrenze.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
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
            this.lblSollwertObereGrenze.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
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
            // lblAbzugsfaktorRVS
            // 
            this.lblAbzugsfaktorRVS.AutoSize = false;
            this.lblAbzugsfaktorRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS.Location = new System.Drawing.Point(508, 66);
            this.lblAbzugsfaktorRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS.Name = "lblAbzugsfaktorRVS";
            this.lblAbzugsfaktorRVS.Size = new System.Drawing.Size(100, 20);
            this.lblAbzugsfaktorRVS.TabIndex = 2;
            this.lblAbzugsfaktorRVS.Text = "0";
            this.lblAbzugsfaktorRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMindestabzugRVS
            // 
            this.lblMindestabzugRVS.AutoSize = false;
            this.lblMindestabzugRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMindestabzugRVS.Location = new System.Drawing.Point(609, 66);
            this.lblMindestabzugRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblMindestabzugRVS.Name = "lblMindestabzugRVS";
            this.lblMindestabzugRVS.Size = new System.Drawing.Size(100, 20);
            this.lblMindestabzugRVS.TabIndex = 2;
            this.lblMindestabzugRVS.Text = "0";
            this.lblMindestabzugRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seSollwertUnterGrenze
            // 
            this.seSollwertUnterGrenze.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwertUnterGrenze.AutoSize = false;
            this.seSollwertUnterGrenze.EnableNullValueInput = true;
            this.seSollwertUnterGrenze.Location = new System.Drawing.Point(157, 90);
            this.seSollwertUnterGrenze.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seSollwertUnterGrenze.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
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
            this.seSollwertOberGrenze.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seSollwertOberGrenze.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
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
            this.seKeineUebernahmeUnterGrenze.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seKeineUebernahmeUnterGrenze.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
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
            this.seKeineUebernahmeOberGrenze.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seKeineUebernahmeOberGrenze.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            this.seKeineUebernahmeOberGrenze.Name = "seKeineUebernahmeOberGrenze";
            this.seKeineUebernahmeOberGrenze.Size = new System.Drawing.Size(63, 21);
            this.seKeineUebernahmeOberGrenze.TabIndex = 3;
            // 
            // seAbzugsfaktor
            // 
            this.seAbzugsfaktor.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor.AutoSize = false;
            this.seAbzugsfaktor.EnableNullValueInput = true;
            this.seAbzugsfaktor.Location = new System.Drawing.Point(526, 90);
            this.seAbzugsfaktor.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seAbzugsfaktor.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            this.seAbzugsfaktor.Name = "seAbzugsfaktor";
            this.seAbzugsfaktor.Size = new System.Drawing.Size(63, 21);
            this.seAbzugsfaktor.TabIndex = 3;
            // 
            // seMindestAbzugsfaktor
            // 
            this.seMindestAbzugsfaktor.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seMindestAbzugsfaktor.AutoSize = false;
            this.seMindestAbzugsfaktor.EnableNullValueInput = true;
            this.seMindestAbzugsfaktor.Location = new System.Drawing.Point(627, 90);
            this.seMindestAbzugsfaktor.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seMindestAbzugsfaktor.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            this.seMindestAbzugsfaktor.Name = "seMindestAbzugsfaktor";
            this.seMindestAbzugsfaktor.Size = new System.Drawing.Size(63, 21);
            this.seMindestAbzugsfaktor.TabIndex = 3;
            // 
            // lblKeineUebernahmeUnterGrenze
            // 
            this.lblKeineUebernahmeUnterGrenze.AutoSize = false;
            this.lblKeineUebernahmeUnterGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeUnterGrenze.EnableTheming = false;
            this.lblKeineUebernahmeUnterGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahmeUnterGrenze.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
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
            this.lblKeineUbernahmeOberGrenze.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblKeineUbernahmeOberGrenze.Location = new System.Drawing.Point(417, 115);
            this.lblKeineUbernahmeOberGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUbernahmeOberGrenze.Name = "lblKeineUbernahmeOberGrenze";
            this.lblKeineUbernahmeOberGrenze.Size = new System.Drawing.Size(90, 27);
            this.lblKeineUbernahmeOberGrenze.TabIndex = 0;
            this.lblKeineUbernahmeOberGrenze.Text = "0";
            this.lblKeineUbernahmeOberGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktor
            // 
            this.lblAbzugsfaktor.AutoSize = false;
            this.lblAbzugsfaktor.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktor.EnableTheming = false;
            this.lblAbzugsfaktor.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktor.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblAbzugsfaktor.Location = new System.Drawing.Point(508, 115);
            this.lblAbzugsfaktor.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor.Name = "lblAbzugsfaktor";
            this.lblAbzugsfaktor.Size = new System.Drawing.Size(100, 27);
            this.lblAbzugsfaktor.TabIndex = 0;
            this.lblAbzugsfaktor.Text = "0";
            this.lblAbzugsfaktor.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMindestAbzug
            // 
            this.lblMindestAbzug.AutoSize = false;
            this.lblMindestAbzug.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMindestAbzug.EnableTheming = false;
            this.lblMindestAbzug.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblMindestAbzug.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblMindestAbzug.Location = new System.Drawing.Point(609, 115);
            this.lblMindestAbzug.Margin = new System.Windows.Forms.Padding(0);
            this.lblMindestAbzug.Name = "lblMindestAbzug";
            this.lblMindestAbzug.Size = new System.Drawing.Size(100, 27);
            this.lblMindestAbzug.TabIndex = 0;
            this.lblMindestAbzug.Text = "0";
            this.lblMindestAbzug.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy
            // 
            this.pnlDummy.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlDummy.Location = new System.Drawing.Point(710, 24);
            this.pnlDummy.Margin = new System.Windows.Forms.Padding(0);
            this.pnlDummy.Name = "pnlDummy";
            this.tlpMain.SetRowSpan(this.pnlDummy, 5);
            this.pnlDummy.Size = new System.Drawing.Size(20, 118);
            this.pnlDummy.TabIndex = 5;
            // 
            // HerkunftWerteUserControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "HerkunftWerteUserControl";
            this.Size = new System.Drawing.Size(731, 143);
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMindestabzugHeader)).EndInit();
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
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMindestabzugRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertOberGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeOberGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMindestAbzugsfaktor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUbernahmeOberGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMindestAbzug)).EndInit();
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
        private Telerik.WinControls.UI.RadLabel lblMindestabzugHeader;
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
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS;
        private Telerik.WinControls.UI.RadLabel lblMindestabzugRVS;
        private ZenmeVia.RadSpinEditorEnhanced seSollwertUnterGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seSollwertOberGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seKeineUebernahmeUnterGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seKeineUebernahmeOberGrenze;
        private ZenmeVia.RadSpinEditorEnhanced seAbzugsfaktor;
        private ZenmeVia.RadSpinEditorEnhanced seMindestAbzugsfaktor;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeUnterGrenze;
        private Telerik.WinControls.UI.RadLabel lblKeineUbernahmeOberGrenze;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor;
        private Telerik.WinControls.UI.RadLabel lblMindestAbzug;
        private System.Windows.Forms.Panel pnlDummy;
    }
}
