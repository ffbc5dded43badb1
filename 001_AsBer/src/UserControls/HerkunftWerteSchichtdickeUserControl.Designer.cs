namespace AsBer.UserControls
{
    partial class HerkunftWerteSchichtdickeUserControl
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
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxVerguetungHeader = new Telerik.WinControls.UI.RadLabel();
            this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
            this.pnlDummy = new System.Windows.Forms.Panel();
            this.radLabel7 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel8 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel9 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel10 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel11 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel12 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel6 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertRVSRelativ = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertRVSAbsolut = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeRVSRelativ = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeRVSAbsolut = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxVerguetungRVSRelativ = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxVerguetungRVSAbsolut = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorRVS = new Telerik.WinControls.UI.RadLabel();
            this.seSollwertRelativ = new ZenmeVia.RadSpinEditorEnhanced();
            this.seSollwertAbsolut = new ZenmeVia.RadSpinEditorEnhanced();
            this.seKeineUebernahmeRelativ = new ZenmeVia.RadSpinEditorEnhanced();
            this.seKeineUebernahmeAbsolut = new ZenmeVia.RadSpinEditorEnhanced();
            this.seMaxVerguetungRelativ = new ZenmeVia.RadSpinEditorEnhanced();
            this.seMaxVerguetungAbsolut = new ZenmeVia.RadSpinEditorEnhanced();
            this.seAbzugsfaktor = new ZenmeVia.RadSpinEditorEnhanced();
            this.lblSollwertRelativ = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertAbsolut = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeRelativ = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeAbsolut = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxVerguetungRelativ = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxVerguetungAbsolut = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktor = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwert = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxVerguetung = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorGrenzwert = new Telerik.WinControls.UI.RadLabel();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel12)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertRVSRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertRVSAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeRVSRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeRVSAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungRVSRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungRVSAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMaxVerguetungRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMaxVerguetungAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungRelativ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetung)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorGrenzwert)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 9;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 185F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblSollwertHeader, 1, 1);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeHeader, 3, 1);
            this.tlpMain.Controls.Add(this.lblMaxVerguetungHeader, 5, 1);
            this.tlpMain.Controls.Add(this.radLabel4, 7, 1);
            this.tlpMain.Controls.Add(this.pnlDummy, 8, 1);
            this.tlpMain.Controls.Add(this.radLabel7, 1, 2);
            this.tlpMain.Controls.Add(this.radLabel8, 2, 2);
            this.tlpMain.Controls.Add(this.radLabel9, 3, 2);
            this.tlpMain.Controls.Add(this.radLabel10, 4, 2);
            this.tlpMain.Controls.Add(this.radLabel11, 5, 2);
            this.tlpMain.Controls.Add(this.radLabel12, 6, 2);
            this.tlpMain.Controls.Add(this.radLabel6, 0, 3);
            this.tlpMain.Controls.Add(this.radLabel5, 0, 4);
            this.tlpMain.Controls.Add(this.radLabel3, 0, 5);
            this.tlpMain.Controls.Add(this.radLabel1, 0, 6);
            this.tlpMain.Controls.Add(this.lblSollwertRVSRelativ, 1, 3);
            this.tlpMain.Controls.Add(this.lblSollwertRVSAbsolut, 2, 3);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeRVSRelativ, 3, 3);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeRVSAbsolut, 4, 3);
            this.tlpMain.Controls.Add(this.lblMaxVerguetungRVSRelativ, 5, 3);
            this.tlpMain.Controls.Add(this.lblMaxVerguetungRVSAbsolut, 6, 3);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS, 7, 3);
            this.tlpMain.Controls.Add(this.seSollwertRelativ, 1, 4);
            this.tlpMain.Controls.Add(this.seSollwertAbsolut, 2, 4);
            this.tlpMain.Controls.Add(this.seKeineUebernahmeRelativ, 3, 4);
            this.tlpMain.Controls.Add(this.seKeineUebernahmeAbsolut, 4, 4);
            this.tlpMain.Controls.Add(this.seMaxVerguetungRelativ, 5, 4);
            this.tlpMain.Controls.Add(this.seMaxVerguetungAbsolut, 6, 4);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor, 7, 4);
            this.tlpMain.Controls.Add(this.lblSollwertRelativ, 1, 5);
            this.tlpMain.Controls.Add(this.lblSollwertAbsolut, 2, 5);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeRelativ, 3, 5);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeAbsolut, 4, 5);
            this.tlpMain.Controls.Add(this.lblMaxVerguetungRelativ, 5, 5);
            this.tlpMain.Controls.Add(this.lblMaxVerguetungAbsolut, 6, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor, 7, 5);
            this.tlpMain.Controls.Add(this.lblSollwert, 1, 6);
            this.tlpMain.Controls.Add(this.lblKeineUebernahme, 3, 6);
            this.tlpMain.Controls.Add(this.lblMaxVerguetung, 5, 6);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorGrenzwert, 7, 6);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 7;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.Size = new System.Drawing.Size(845, 171);
            this.tlpMain.TabIndex = 0;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.tlpMain.SetColumnSpan(this.lblHeader, 9);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            this.lblHeader.ForeColor = System.Drawing.Color.White;
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(843, 22);
            this.lblHeader.TabIndex = 0;
            this.lblHeader.Text = "Schichtdicke";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertHeader
            // 
            this.lblSollwertHeader.AutoSize = false;
            this.lblSollwertHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSollwertHeader, 2);
            this.lblSollwertHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertHeader.EnableTheming = false;
            this.lblSollwertHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertHeader.Location = new System.Drawing.Point(187, 24);
            this.lblSollwertHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertHeader.Name = "lblSollwertHeader";
            this.lblSollwertHeader.Size = new System.Drawing.Size(171, 20);
            this.lblSollwertHeader.TabIndex = 1;
            this.lblSollwertHeader.Text = "Sollwert";
            this.lblSollwertHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeHeader
            // 
            this.lblKeineUebernahmeHeader.AutoSize = false;
            this.lblKeineUebernahmeHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblKeineUebernahmeHeader, 2);
            this.lblKeineUebernahmeHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeHeader.EnableTheming = false;
            this.lblKeineUebernahmeHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahmeHeader.Location = new System.Drawing.Point(359, 24);
            this.lblKeineUebernahmeHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeHeader.Name = "lblKeineUebernahmeHeader";
            this.lblKeineUebernahmeHeader.Size = new System.Drawing.Size(171, 20);
            this.lblKeineUebernahmeHeader.TabIndex = 2;
            this.lblKeineUebernahmeHeader.Text = "Keine Übernahme";
            this.lblKeineUebernahmeHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxVerguetungHeader
            // 
            this.lblMaxVerguetungHeader.AutoSize = false;
            this.lblMaxVerguetungHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblMaxVerguetungHeader, 2);
            this.lblMaxVerguetungHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxVerguetungHeader.EnableTheming = false;
            this.lblMaxVerguetungHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblMaxVerguetungHeader.Location = new System.Drawing.Point(531, 24);
            this.lblMaxVerguetungHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxVerguetungHeader.Name = "lblMaxVerguetungHeader";
            this.lblMaxVerguetungHeader.Size = new System.Drawing.Size(171, 20);
            this.lblMaxVerguetungHeader.TabIndex = 3;
            this.lblMaxVerguetungHeader.Text = "Max. Vergütung";
            this.lblMaxVerguetungHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            this.radLabel4.AutoSize = false;
            this.radLabel4.BackColor = System.Drawing.Color.White;
            this.radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel4.EnableTheming = false;
            this.radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel4.Location = new System.Drawing.Point(703, 24);
            this.radLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel4.Name = "radLabel4";
            this.tlpMain.SetRowSpan(this.radLabel4, 2);
            this.radLabel4.Size = new System.Drawing.Size(120, 41);
            this.radLabel4.TabIndex = 4;
            this.radLabel4.Text = "Abzugsfaktor f";
            this.radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy
            // 
            this.pnlDummy.BackColor = System.Drawing.Color.White;
            this.pnlDummy.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlDummy.Location = new System.Drawing.Point(824, 24);
            this.pnlDummy.Margin = new System.Windows.Forms.Padding(0);
            this.pnlDummy.Name = "pnlDummy";
            this.tlpMain.SetRowSpan(this.pnlDummy, 6);
            this.pnlDummy.Size = new System.Drawing.Size(20, 146);
            this.pnlDummy.TabIndex = 5;
            // 
            // radLabel7
            // 
            this.radLabel7.AutoSize = false;
            this.radLabel7.BackColor = System.Drawing.Color.White;
            this.radLabel7.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel7.EnableTheming = false;
            this.radLabel7.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel7.Location = new System.Drawing.Point(187, 45);
            this.radLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel7.Name = "radLabel7";
            this.radLabel7.Size = new System.Drawing.Size(85, 20);
            this.radLabel7.TabIndex = 6;
            this.radLabel7.Text = "relativ [%]";
            this.radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel8
            // 
            this.radLabel8.AutoSize = false;
            this.radLabel8.BackColor = System.Drawing.Color.White;
            this.radLabel8.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel8.EnableTheming = false;
            this.radLabel8.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel8.Location = new System.Drawing.Point(273, 45);
            this.radLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel8.Name = "radLabel8";
            this.radLabel8.Size = new System.Drawing.Size(85, 20);
            this.radLabel8.TabIndex = 7;
            this.radLabel8.Text = "absolut [cm]";
            this.radLabel8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel9
            // 
            this.radLabel9.AutoSize = false;
            this.radLabel9.BackColor = System.Drawing.Color.White;
            this.radLabel9.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel9.EnableTheming = false;
            this.radLabel9.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel9.Location = new System.Drawing.Point(359, 45);
            this.radLabel9.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel9.Name = "radLabel9";
            this.radLabel9.Size = new System.Drawing.Size(85, 20);
            this.radLabel9.TabIndex = 8;
            this.radLabel9.Text = "relativ [%]";
            this.radLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel10
            // 
            this.radLabel10.AutoSize = false;
            this.radLabel10.BackColor = System.Drawing.Color.White;
            this.radLabel10.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel10.EnableTheming = false;
            this.radLabel10.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel10.Location = new System.Drawing.Point(445, 45);
            this.radLabel10.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel10.Name = "radLabel10";
            this.radLabel10.Size = new System.Drawing.Size(85, 20);
            this.radLabel10.TabIndex = 9;
            this.radLabel10.Text = "absolut [cm]";
            this.radLabel10.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel11
            // 
            this.radLabel11.AutoSize = false;
            this.radLabel11.BackColor = System.Drawing.Color.White;
            this.radLabel11.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel11.EnableTheming = false;
            this.radLabel11.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel11.Location = new System.Drawing.Point(531, 45);
            this.radLabel11.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel11.Name = "radLabel11";
            this.radLabel11.Size = new System.Drawing.Size(85, 20);
            this.radLabel11.TabIndex = 10;
            this.radLabel11.Text = "relativ [%]";
            this.radLabel11.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel12
            // 
            this.radLabel12.AutoSize = false;
            this.radLabel12.BackColor = System.Drawing.Color.White;
            this.radLabel12.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel12.EnableTheming = false;
            this.radLabel12.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel12.Location = new System.Drawing.Point(617, 45);
            this.radLabel12.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel12.Name = "radLabel12";
            this.radLabel12.Size = new System.Drawing.Size(85, 20);
            this.radLabel12.TabIndex = 11;
            this.radLabel12.Text = "absolut [cm]";
            this.radLabel12.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel6
            // 
            this.radLabel6.AutoSize = false;
            this.radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel6.EnableTheming = false;
            this.radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel6.Location = new System.Drawing.Point(1, 66);
            this.radLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel6.Name = "radLabel6";
            this.radLabel6.Size = new System.Drawing.Size(185, 20);
            this.radLabel6.TabIndex = 12;
            this.radLabel6.Text = "Anforderung gemäß RVS";
            this.radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // radLabel5
            // 
            this.radLabel5.AutoSize = false;
            this.radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel5.EnableTheming = false;
            this.radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel5.Location = new System.Drawing.Point(1, 87);
            this.radLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel5.Name = "radLabel5";
            this.radLabel5.Size = new System.Drawing.Size(185, 27);
            this.radLabel5.TabIndex = 13;
            this.radLabel5.Text = "Werte gemäß Bauvertrag";
            this.radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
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
            this.radLabel3.Size = new System.Drawing.Size(185, 27);
            this.radLabel3.TabIndex = 14;
            this.radLabel3.Text = "Maßgebliche Werte";
            this.radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel1.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.radLabel1.Location = new System.Drawing.Point(1, 143);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.radLabel1.Size = new System.Drawing.Size(185, 27);
            this.radLabel1.TabIndex = 15;
            this.radLabel1.Text = "Grenzwerte [cm]";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblSollwertRVSRelativ
            // 
            this.lblSollwertRVSRelativ.AutoSize = false;
            this.lblSollwertRVSRelativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertRVSRelativ.EnableTheming = false;
            this.lblSollwertRVSRelativ.Location = new System.Drawing.Point(187, 66);
            this.lblSollwertRVSRelativ.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertRVSRelativ.Name = "lblSollwertRVSRelativ";
            this.lblSollwertRVSRelativ.Size = new System.Drawing.Size(85, 20);
            this.lblSollwertRVSRelativ.TabIndex = 16;
            this.lblSollwertRVSRelativ.Text = "0";
            this.lblSollwertRVSRelativ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertRVSAbsolut
            // 
            this.lblSollwertRVSAbsolut.AutoSize = false;
            this.lblSollwertRVSAbsolut.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertRVSAbsolut.EnableTheming = false;
            this.lblSollwertRVSAbsolut.Location = new System.Drawing.Point(273, 66);
            this.lblSollwertRVSAbsolut.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertRVSAbsolut.Name = "lblSollwertRVSAbsolut";
            this.lblSollwertRVSAbsolut.Size = new System.Drawing.Size(85, 20);
            this.lblSollwertRVSAbsolut.TabIndex = 17;
            this.lblSollwertRVSAbsolut.Text = "-";
            this.lblSollwertRVSAbsolut.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeRVSRelativ
            // 
            this.lblKeineUebernahmeRVSRelativ.AutoSize = false;
            this.lblKeineUebernahmeRVSRelativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeRVSRelativ.EnableTheming = false;
            this.lblKeineUebernahmeRVSRelativ.Location = new System.Drawing.Point(359, 66);
            this.lblKeineUebernahmeRVSRelativ.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeRVSRelativ.Name = "lblKeineUebernahmeRVSRelativ";
            this.lblKeineUebernahmeRVSRelativ.Size = new System.Drawing.Size(85, 20);
            this.lblKeineUebernahmeRVSRelativ.TabIndex = 18;
            this.lblKeineUebernahmeRVSRelativ.Text = "0";
            this.lblKeineUebernahmeRVSRelativ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeRVSAbsolut
            // 
            this.lblKeineUebernahmeRVSAbsolut.AutoSize = false;
            this.lblKeineUebernahmeRVSAbsolut.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeRVSAbsolut.EnableTheming = false;
            this.lblKeineUebernahmeRVSAbsolut.Location = new System.Drawing.Point(445, 66);
            this.lblKeineUebernahmeRVSAbsolut.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeRVSAbsolut.Name = "lblKeineUebernahmeRVSAbsolut";
            this.lblKeineUebernahmeRVSAbsolut.Size = new System.Drawing.Size(85, 20);
            this.lblKeineUebernahmeRVSAbsolut.TabIndex = 19;
            this.lblKeineUebernahmeRVSAbsolut.Text = "-";
            this.lblKeineUebernahmeRVSAbsolut.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxVerguetungRVSRelativ
            // 
            this.lblMaxVerguetungRVSRelativ.AutoSize = false;
            this.lblMaxVerguetungRVSRelativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxVerguetungRVSRelativ.EnableTheming = false;
            this.lblMaxVerguetungRVSRelativ.Location = new System.Drawing.Point(531, 66);
            this.lblMaxVerguetungRVSRelativ.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxVerguetungRVSRelativ.Name = "lblMaxVerguetungRVSRelativ";
            this.lblMaxVerguetungRVSRelativ.Size = new System.Drawing.Size(85, 20);
            this.lblMaxVerguetungRVSRelativ.TabIndex = 20;
            this.lblMaxVerguetungRVSRelativ.Text = "0";
            this.lblMaxVerguetungRVSRelativ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxVerguetungRVSAbsolut
            // 
            this.lblMaxVerguetungRVSAbsolut.AutoSize = false;
            this.lblMaxVerguetungRVSAbsolut.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxVerguetungRVSAbsolut.EnableTheming = false;
            this.lblMaxVerguetungRVSAbsolut.Location = new System.Drawing.Point(617, 66);
            this.lblMaxVerguetungRVSAbsolut.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxVerguetungRVSAbsolut.Name = "lblMaxVerguetungRVSAbsolut";
            this.lblMaxVerguetungRVSAbsolut.Size = new System.Drawing.Size(85, 20);
            this.lblMaxVerguetungRVSAbsolut.TabIndex = 21;
            this.lblMaxVerguetungRVSAbsolut.Text = "-";
            this.lblMaxVerguetungRVSAbsolut.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorRVS
            // 
            this.lblAbzugsfaktorRVS.AutoSize = false;
            this.lblAbzugsfaktorRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS.EnableTheming = false;
            this.lblAbzugsfaktorRVS.Location = new System.Drawing.Point(703, 66);
            this.lblAbzugsfaktorRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS.Name = "lblAbzugsfaktorRVS";
            this.lblAbzugsfaktorRVS.Size = new System.Drawing.Size(120, 20);
            this.lblAbzugsfaktorRVS.TabIndex = 22;
            this.lblAbzugsfaktorRVS.Text = "0";
            this.lblAbzugsfaktorRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seSollwertRelativ
            // 
            this.seSollwertRelativ.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwertRelativ.AutoSize = false;
            this.seSollwertRelativ.DecimalPlaces = 1;
            this.seSollwertRelativ.EnableNullValueInput = true;
            this.seSollwertRelativ.Location = new System.Drawing.Point(198, 90);
            this.seSollwertRelativ.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seSollwertRelativ.Name = "seSollwertRelativ";
            this.seSollwertRelativ.NullableValue = null;
            this.seSollwertRelativ.Size = new System.Drawing.Size(63, 21);
            this.seSollwertRelativ.TabIndex = 23;
            // 
            // seSollwertAbsolut
            // 
            this.seSollwertAbsolut.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwertAbsolut.AutoSize = false;
            this.seSollwertAbsolut.DecimalPlaces = 2;
            this.seSollwertAbsolut.EnableNullValueInput = true;
            this.seSollwertAbsolut.Location = new System.Drawing.Point(284, 90);
            this.seSollwertAbsolut.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seSollwertAbsolut.Name = "seSollwertAbsolut";
            this.seSollwertAbsolut.NullableValue = null;
            this.seSollwertAbsolut.Size = new System.Drawing.Size(63, 21);
            this.seSollwertAbsolut.TabIndex = 24;
            // 
            // seKeineUebernahmeRelativ
            // 
            this.seKeineUebernahmeRelativ.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seKeineUebernahmeRelativ.AutoSize = false;
            this.seKeineUebernahmeRelativ.DecimalPlaces = 1;
            this.seKeineUebernahmeRelativ.EnableNullValueInput = true;
            this.seKeineUebernahmeRelativ.Location = new System.Drawing.Point(370, 90);
            this.seKeineUebernahmeRelativ.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seKeineUebernahmeRelativ.Name = "seKeineUebernahmeRelativ";
            this.seKeineUebernahmeRelativ.NullableValue = null;
            this.seKeineUebernahmeRelativ.Size = new System.Drawing.Size(63, 21);
            this.seKeineUebernahmeRelativ.TabIndex = 25;
            // 
            // seKeineUebernahmeAbsolut
            // 
            this.seKeineUebernahmeAbsolut.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seKeineUebernahmeAbsolut.AutoSize = false;
            this.seKeineUebernahmeAbsolut.DecimalPlaces = 2;
            this.seKeineUebernahmeAbsolut.EnableNullValueInput = true;
            this.seKeineUebernahmeAbsolut.Location = new System.Drawing.Point(456, 90);
            this.seKeineUebernahmeAbsolut.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seKeineUebernahmeAbsolut.Name = "seKeineUebernahmeAbsolut";
            this.seKeineUebernahmeAbsolut.NullableValue = null;
            this.seKeineUebernahmeAbsolut.Size = new System.Drawing.Size(63, 21);
            this.seKeineUebernahmeAbsolut.TabIndex = 26;
            // 
            // seMaxVerguetungRelativ
            // 
            this.seMaxVerguetungRelativ.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seMaxVerguetungRelativ.AutoSize = false;
            this.seMaxVerguetungRelativ.DecimalPlaces = 1;
            this.seMaxVerguetungRelativ.EnableNullValueInput = true;
            this.seMaxVerguetungRelativ.Location = new System.Drawing.Point(542, 90);
            this.seMaxVerguetungRelativ.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seMaxVerguetungRelativ.Name = "seMaxVerguetungRelativ";
            this.seMaxVerguetungRelativ.NullableValue = null;
            this.seMaxVerguetungRelativ.Size = new System.Drawing.Size(63, 21);
            this.seMaxVerguetungRelativ.TabIndex = 27;
            // 
            // seMaxVerguetungAbsolut
            // 
            this.seMaxVerguetungAbsolut.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seMaxVerguetungAbsolut.AutoSize = false;
            this.seMaxVerguetungAbsolut.DecimalPlaces = 2;
            this.seMaxVerguetungAbsolut.EnableNullValueInput = true;
            this.seMaxVerguetungAbsolut.Location = new System.Drawing.Point(628, 90);
            this.seMaxVerguetungAbsolut.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seMaxVerguetungAbsolut.Name = "seMaxVerguetungAbsolut";
            this.seMaxVerguetungAbsolut.NullableValue = null;
            this.seMaxVerguetungAbsolut.Size = new System.Drawing.Size(63, 21);
            this.seMaxVerguetungAbsolut.TabIndex = 28;
            // 
            // seAbzugsfaktor
            // 
            this.seAbzugsfaktor.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor.AutoSize = false;
            this.seAbzugsfaktor.DecimalPlaces = 6;
            this.seAbzugsfaktor.EnableNullValueInput = true;
            this.seAbzugsfaktor.Location = new System.Drawing.Point(731, 90);
            this.seAbzugsfaktor.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seAbzugsfaktor.Name = "seAbzugsfaktor";
            this.seAbzugsfaktor.NullableValue = null;
            this.seAbzugsfaktor.Size = new System.Drawing.Size(63, 21);
            this.seAbzugsfaktor.TabIndex = 29;
            // 
            // lblSollwertRelativ
            // 
            this.lblSollwertRelativ.AutoSize = false;
            this.lblSollwertRelativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertRelativ.EnableTheming = false;
            this.lblSollwertRelativ.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertRelativ.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblSollwertRelativ.Location = new System.Drawing.Point(187, 115);
            this.lblSollwertRelativ.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertRelativ.Name = "lblSollwertRelativ";
            this.lblSollwertRelativ.Size = new System.Drawing.Size(85, 27);
            this.lblSollwertRelativ.TabIndex = 30;
            this.lblSollwertRelativ.Text = "0";
            this.lblSollwertRelativ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertAbsolut
            // 
            this.lblSollwertAbsolut.AutoSize = false;
            this.lblSollwertAbsolut.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertAbsolut.EnableTheming = false;
            this.lblSollwertAbsolut.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertAbsolut.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblSollwertAbsolut.Location = new System.Drawing.Point(273, 115);
            this.lblSollwertAbsolut.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertAbsolut.Name = "lblSollwertAbsolut";
            this.lblSollwertAbsolut.Size = new System.Drawing.Size(85, 27);
            this.lblSollwertAbsolut.TabIndex = 31;
            this.lblSollwertAbsolut.Text = "-";
            this.lblSollwertAbsolut.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeRelativ
            // 
            this.lblKeineUebernahmeRelativ.AutoSize = false;
            this.lblKeineUebernahmeRelativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeRelativ.EnableTheming = false;
            this.lblKeineUebernahmeRelativ.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahmeRelativ.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblKeineUebernahmeRelativ.Location = new System.Drawing.Point(359, 115);
            this.lblKeineUebernahmeRelativ.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeRelativ.Name = "lblKeineUebernahmeRelativ";
            this.lblKeineUebernahmeRelativ.Size = new System.Drawing.Size(85, 27);
            this.lblKeineUebernahmeRelativ.TabIndex = 32;
            this.lblKeineUebernahmeRelativ.Text = "0";
            this.lblKeineUebernahmeRelativ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeAbsolut
            // 
            this.lblKeineUebernahmeAbsolut.AutoSize = false;
            this.lblKeineUebernahmeAbsolut.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeAbsolut.EnableTheming = false;
            this.lblKeineUebernahmeAbsolut.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahmeAbsolut.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblKeineUebernahmeAbsolut.Location = new System.Drawing.Point(445, 115);
            this.lblKeineUebernahmeAbsolut.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeAbsolut.Name = "lblKeineUebernahmeAbsolut";
            this.lblKeineUebernahmeAbsolut.Size = new System.Drawing.Size(85, 27);
            this.lblKeineUebernahmeAbsolut.TabIndex = 33;
            this.lblKeineUebernahmeAbsolut.Text = "-";
            this.lblKeineUebernahmeAbsolut.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxVerguetungRelativ
            // 
            this.lblMaxVerguetungRelativ.AutoSize = false;
            this.lblMaxVerguetungRelativ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxVerguetungRelativ.EnableTheming = false;
            this.lblMaxVerguetungRelativ.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblMaxVerguetungRelativ.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblMaxVerguetungRelativ.Location = new System.Drawing.Point(531, 115);
            this.lblMaxVerguetungRelativ.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxVerguetungRelativ.Name = "lblMaxVerguetungRelativ";
            this.lblMaxVerguetungRelativ.Size = new System.Drawing.Size(85, 27);
            this.lblMaxVerguetungRelativ.TabIndex = 34;
            this.lblMaxVerguetungRelativ.Text = "0";
            this.lblMaxVerguetungRelativ.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxVerguetungAbsolut
            // 
            this.lblMaxVerguetungAbsolut.AutoSize = false;
            this.lblMaxVerguetungAbsolut.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxVerguetungAbsolut.EnableTheming = false;
            this.lblMaxVerguetungAbsolut.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblMaxVerguetungAbsolut.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblMaxVerguetungAbsolut.Location = new System.Drawing.Point(617, 115);
            this.lblMaxVerguetungAbsolut.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxVerguetungAbsolut.Name = "lblMaxVerguetungAbsolut";
            this.lblMaxVerguetungAbsolut.Size = new System.Drawing.Size(85, 27);
            this.lblMaxVerguetungAbsolut.TabIndex = 35;
            this.lblMaxVerguetungAbsolut.Text = "-";
            this.lblMaxVerguetungAbsolut.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktor
            // 
            this.lblAbzugsfaktor.AutoSize = false;
            this.lblAbzugsfaktor.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktor.EnableTheming = false;
            this.lblAbzugsfaktor.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktor.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblAbzugsfaktor.Location = new System.Drawing.Point(703, 115);
            this.lblAbzugsfaktor.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor.Name = "lblAbzugsfaktor";
            this.lblAbzugsfaktor.Size = new System.Drawing.Size(120, 27);
            this.lblAbzugsfaktor.TabIndex = 36;
            this.lblAbzugsfaktor.Text = "0";
            this.lblAbzugsfaktor.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwert
            // 
            this.lblSollwert.AutoSize = false;
            this.tlpMain.SetColumnSpan(this.lblSollwert, 2);
            this.lblSollwert.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwert.EnableTheming = false;
            this.lblSollwert.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwert.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblSollwert.Location = new System.Drawing.Point(187, 143);
            this.lblSollwert.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwert.Name = "lblSollwert";
            this.lblSollwert.Size = new System.Drawing.Size(171, 27);
            this.lblSollwert.TabIndex = 37;
            this.lblSollwert.Text = "0";
            this.lblSollwert.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahme
            // 
            this.lblKeineUebernahme.AutoSize = false;
            this.tlpMain.SetColumnSpan(this.lblKeineUebernahme, 2);
            this.lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahme.EnableTheming = false;
            this.lblKeineUebernahme.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahme.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblKeineUebernahme.Location = new System.Drawing.Point(359, 143);
            this.lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahme.Name = "lblKeineUebernahme";
            this.lblKeineUebernahme.Size = new System.Drawing.Size(171, 27);
            this.lblKeineUebernahme.TabIndex = 38;
            this.lblKeineUebernahme.Text = "0";
            this.lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxVerguetung
            // 
            this.lblMaxVerguetung.AutoSize = false;
            this.tlpMain.SetColumnSpan(this.lblMaxVerguetung, 2);
            this.lblMaxVerguetung.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxVerguetung.EnableTheming = false;
            this.lblMaxVerguetung.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblMaxVerguetung.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblMaxVerguetung.Location = new System.Drawing.Point(531, 143);
            this.lblMaxVerguetung.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxVerguetung.Name = "lblMaxVerguetung";
            this.lblMaxVerguetung.Size = new System.Drawing.Size(171, 27);
            this.lblMaxVerguetung.TabIndex = 39;
            this.lblMaxVerguetung.Text = "0";
            this.lblMaxVerguetung.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorGrenzwert
            // 
            this.lblAbzugsfaktorGrenzwert.AutoSize = false;
            this.lblAbzugsfaktorGrenzwert.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorGrenzwert.EnableTheming = false;
            this.lblAbzugsfaktorGrenzwert.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktorGrenzwert.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblAbzugsfaktorGrenzwert.Location = new System.Drawing.Point(703, 143);
            this.lblAbzugsfaktorGrenzwert.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorGrenzwert.Name = "lblAbzugsfaktorGrenzwert";
            this.lblAbzugsfaktorGrenzwert.Size = new System.Drawing.Size(120, 27);
            this.lblAbzugsfaktorGrenzwert.TabIndex = 40;
            this.lblAbzugsfaktorGrenzwert.Text = "0";
            this.lblAbzugsfaktorGrenzwert.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // HerkunftWerteSchichtdickeUserControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "HerkunftWerteSchichtdickeUserControl";
            this.Size = new System.Drawing.Size(845, 171);
            this.tlpMain.ResumeLayout(false);
            this.tlpMain.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel12)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertRVSRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertRVSAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeRVSRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeRVSAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungRVSRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungRVSAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMaxVerguetungRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seMaxVerguetungAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungRelativ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetungAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxVerguetung)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorGrenzwert)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblSollwertHeader;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeHeader;
        private Telerik.WinControls.UI.RadLabel lblMaxVerguetungHeader;
        private Telerik.WinControls.UI.RadLabel radLabel4;
        private System.Windows.Forms.Panel pnlDummy;
        private Telerik.WinControls.UI.RadLabel radLabel7;
        private Telerik.WinControls.UI.RadLabel radLabel8;
        private Telerik.WinControls.UI.RadLabel radLabel9;
        private Telerik.WinControls.UI.RadLabel radLabel10;
        private Telerik.WinControls.UI.RadLabel radLabel11;
        private Telerik.WinControls.UI.RadLabel radLabel12;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel lblSollwertRVSRelativ;
        private Telerik.WinControls.UI.RadLabel lblSollwertRVSAbsolut;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeRVSRelativ;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeRVSAbsolut;
        private Telerik.WinControls.UI.RadLabel lblMaxVerguetungRVSRelativ;
        private Telerik.WinControls.UI.RadLabel lblMaxVerguetungRVSAbsolut;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS;
        private ZenmeVia.RadSpinEditorEnhanced seSollwertRelativ;
        private ZenmeVia.RadSpinEditorEnhanced seSollwertAbsolut;
        private ZenmeVia.RadSpinEditorEnhanced seKeineUebernahmeRelativ;
        private ZenmeVia.RadSpinEditorEnhanced seKeineUebernahmeAbsolut;
        private ZenmeVia.RadSpinEditorEnhanced seMaxVerguetungRelativ;
        private ZenmeVia.RadSpinEditorEnhanced seMaxVerguetungAbsolut;
        private ZenmeVia.RadSpinEditorEnhanced seAbzugsfaktor;
        private Telerik.WinControls.UI.RadLabel lblSollwertRelativ;
        private Telerik.WinControls.UI.RadLabel lblSollwertAbsolut;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeRelativ;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeAbsolut;
        private Telerik.WinControls.UI.RadLabel lblMaxVerguetungRelativ;
        private Telerik.WinControls.UI.RadLabel lblMaxVerguetungAbsolut;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor;
        private Telerik.WinControls.UI.RadLabel lblSollwert;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
        private Telerik.WinControls.UI.RadLabel lblMaxVerguetung;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorGrenzwert;
    }
}
