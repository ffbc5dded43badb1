namespace AsBer.UserControls.Schichtdicke
{
    partial class SD1Control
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
            this.tlpSchichtdicke = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblBohrkernHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblRaumdichteHeader = new Telerik.WinControls.UI.RadLabel();
            this.pnlBohrkern = new System.Windows.Forms.Panel();
            this.lblSollschichtdicke = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwert = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            this.lblSummeAbzuege = new Telerik.WinControls.UI.RadLabel();
            this.pnlRaumdichte = new System.Windows.Forms.Panel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel6 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel7 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel8 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel9 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel10 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel11 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel12 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel13 = new Telerik.WinControls.UI.RadLabel();
            this.sdVerdichtungsgradInputControl = new AsBer.UserControls.Schichtdicke.SDVerdichtungsgradInputControl();
            this.sdMischgutverbrauchInputControl = new AsBer.UserControls.Schichtdicke.SDMischgutverbrauchInputControl();
            this.tlpMain.SuspendLayout();
            this.tlpSchichtdicke.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblBohrkernHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblRaumdichteHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollschichtdicke)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel12)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel13)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.ColumnCount = 3;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.Controls.Add(this.tlpSchichtdicke, 0, 0);
            this.tlpMain.Controls.Add(this.sdVerdichtungsgradInputControl, 1, 0);
            this.tlpMain.Controls.Add(this.sdMischgutverbrauchInputControl, 2, 0);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 1;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.Size = new System.Drawing.Size(1219, 203);
            this.tlpMain.TabIndex = 0;
            // 
            // tlpSchichtdicke
            // 
            this.tlpSchichtdicke.AutoSize = true;
            this.tlpSchichtdicke.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpSchichtdicke.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpSchichtdicke.ColumnCount = 8;
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpSchichtdicke.Controls.Add(this.lblBohrkernHeader, 0, 0);
            this.tlpSchichtdicke.Controls.Add(this.lblHeader, 2, 0);
            this.tlpSchichtdicke.Controls.Add(this.lblRaumdichteHeader, 6, 0);
            this.tlpSchichtdicke.Controls.Add(this.pnlBohrkern, 0, 1);
            this.tlpSchichtdicke.Controls.Add(this.lblSollschichtdicke, 2, 1);
            this.tlpSchichtdicke.Controls.Add(this.lblSollwert, 2, 2);
            this.tlpSchichtdicke.Controls.Add(this.lblKeineUebernahme, 2, 3);
            this.tlpSchichtdicke.Controls.Add(this.lblSummeAbzuege, 2, 4);
            this.tlpSchichtdicke.Controls.Add(this.pnlRaumdichte, 6, 1);
            this.tlpSchichtdicke.Controls.Add(this.radLabel1, 0, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel2, 1, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel3, 2, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel4, 3, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel5, 4, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel6, 5, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel7, 2, 6);
            this.tlpSchichtdicke.Controls.Add(this.radLabel8, 3, 6);
            this.tlpSchichtdicke.Controls.Add(this.radLabel9, 4, 6);
            this.tlpSchichtdicke.Controls.Add(this.radLabel10, 6, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel11, 7, 5);
            this.tlpSchichtdicke.Controls.Add(this.radLabel12, 6, 6);
            this.tlpSchichtdicke.Controls.Add(this.radLabel13, 7, 6);
            this.tlpSchichtdicke.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpSchichtdicke.Location = new System.Drawing.Point(0, 0);
            this.tlpSchichtdicke.Margin = new System.Windows.Forms.Padding(0);
            this.tlpSchichtdicke.Name = "tlpSchichtdicke";
            this.tlpSchichtdicke.RowCount = 7;
            this.tlpSchichtdicke.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpSchichtdicke.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpSchichtdicke.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpSchichtdicke.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpSchichtdicke.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpSchichtdicke.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpSchichtdicke.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpSchichtdicke.Size = new System.Drawing.Size(609, 203);
            this.tlpSchichtdicke.TabIndex = 0;
            // 
            // lblBohrkernHeader
            // 
            this.lblBohrkernHeader.AutoSize = false;
            this.lblBohrkernHeader.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.lblBohrkernHeader, 2);
            this.lblBohrkernHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblBohrkernHeader.EnableTheming = false;
            this.lblBohrkernHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblBohrkernHeader.Location = new System.Drawing.Point(1, 1);
            this.lblBohrkernHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblBohrkernHeader.Name = "lblBohrkernHeader";
            this.lblBohrkernHeader.Size = new System.Drawing.Size(151, 35);
            this.lblBohrkernHeader.TabIndex = 0;
            this.lblBohrkernHeader.Text = "Bohrkern";
            this.lblBohrkernHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.lblHeader, 4);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblHeader.Location = new System.Drawing.Point(153, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(303, 35);
            this.lblHeader.TabIndex = 1;
            this.lblHeader.Text = "Schichtdicke [cm]";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblRaumdichteHeader
            // 
            this.lblRaumdichteHeader.AutoSize = false;
            this.lblRaumdichteHeader.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.lblRaumdichteHeader, 2);
            this.lblRaumdichteHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblRaumdichteHeader.EnableTheming = false;
            this.lblRaumdichteHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblRaumdichteHeader.Location = new System.Drawing.Point(457, 1);
            this.lblRaumdichteHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblRaumdichteHeader.Name = "lblRaumdichteHeader";
            this.lblRaumdichteHeader.Size = new System.Drawing.Size(151, 35);
            this.lblRaumdichteHeader.TabIndex = 2;
            this.lblRaumdichteHeader.Text = "Raumdichte [kg/m³]";
            this.lblRaumdichteHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlBohrkern
            // 
            this.pnlBohrkern.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.pnlBohrkern, 2);
            this.pnlBohrkern.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlBohrkern.Location = new System.Drawing.Point(1, 37);
            this.pnlBohrkern.Margin = new System.Windows.Forms.Padding(0);
            this.pnlBohrkern.Name = "pnlBohrkern";
            this.tlpSchichtdicke.SetRowSpan(this.pnlBohrkern, 4);
            this.pnlBohrkern.Size = new System.Drawing.Size(151, 103);
            this.pnlBohrkern.TabIndex = 3;
            // 
            // lblSollschichtdicke
            // 
            this.lblSollschichtdicke.AutoSize = false;
            this.lblSollschichtdicke.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.lblSollschichtdicke, 4);
            this.lblSollschichtdicke.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollschichtdicke.EnableTheming = false;
            this.lblSollschichtdicke.Location = new System.Drawing.Point(153, 37);
            this.lblSollschichtdicke.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollschichtdicke.Name = "lblSollschichtdicke";
            this.lblSollschichtdicke.Size = new System.Drawing.Size(303, 25);
            this.lblSollschichtdicke.TabIndex = 4;
            this.lblSollschichtdicke.Text = "Sollschichtdicke: 4,0 cm";
            this.lblSollschichtdicke.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwert
            // 
            this.lblSollwert.AutoSize = false;
            this.lblSollwert.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.lblSollwert, 4);
            this.lblSollwert.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwert.EnableTheming = false;
            this.lblSollwert.Location = new System.Drawing.Point(153, 63);
            this.lblSollwert.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwert.Name = "lblSollwert";
            this.lblSollwert.Size = new System.Drawing.Size(303, 25);
            this.lblSollwert.TabIndex = 5;
            this.lblSollwert.Text = "Sollwert: ≥ 3,60 cm";
            this.lblSollwert.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahme
            // 
            this.lblKeineUebernahme.AutoSize = false;
            this.lblKeineUebernahme.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.lblKeineUebernahme, 4);
            this.lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahme.EnableTheming = false;
            this.lblKeineUebernahme.ForeColor = System.Drawing.Color.Red;
            this.lblKeineUebernahme.Location = new System.Drawing.Point(153, 89);
            this.lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahme.Name = "lblKeineUebernahme";
            this.lblKeineUebernahme.Size = new System.Drawing.Size(303, 25);
            this.lblKeineUebernahme.TabIndex = 6;
            this.lblKeineUebernahme.Text = "Keine Übernahme: < 3,20 cm";
            this.lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSummeAbzuege
            // 
            this.lblSummeAbzuege.AutoSize = false;
            this.lblSummeAbzuege.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.lblSummeAbzuege, 4);
            this.lblSummeAbzuege.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSummeAbzuege.EnableTheming = false;
            this.lblSummeAbzuege.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSummeAbzuege.Location = new System.Drawing.Point(153, 115);
            this.lblSummeAbzuege.Margin = new System.Windows.Forms.Padding(0);
            this.lblSummeAbzuege.Name = "lblSummeAbzuege";
            this.lblSummeAbzuege.Size = new System.Drawing.Size(303, 25);
            this.lblSummeAbzuege.TabIndex = 7;
            this.lblSummeAbzuege.Text = "Summe Abzüge: -";
            this.lblSummeAbzuege.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlRaumdichte
            // 
            this.pnlRaumdichte.BackColor = System.Drawing.Color.White;
            this.tlpSchichtdicke.SetColumnSpan(this.pnlRaumdichte, 2);
            this.pnlRaumdichte.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlRaumdichte.Location = new System.Drawing.Point(457, 37);
            this.pnlRaumdichte.Margin = new System.Windows.Forms.Padding(0);
            this.pnlRaumdichte.Name = "pnlRaumdichte";
            this.tlpSchichtdicke.SetRowSpan(this.pnlRaumdichte, 4);
            this.pnlRaumdichte.Size = new System.Drawing.Size(151, 103);
            this.pnlRaumdichte.TabIndex = 8;
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.BackColor = System.Drawing.Color.White;
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel1.Location = new System.Drawing.Point(1, 141);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.tlpSchichtdicke.SetRowSpan(this.radLabel1, 2);
            this.radLabel1.Size = new System.Drawing.Size(75, 61);
            this.radLabel1.TabIndex = 9;
            this.radLabel1.Text = "Bezeichnung";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel2
            // 
            this.radLabel2.AutoSize = false;
            this.radLabel2.BackColor = System.Drawing.Color.White;
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.EnableTheming = false;
            this.radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel2.Location = new System.Drawing.Point(77, 141);
            this.radLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel2.Name = "radLabel2";
            this.tlpSchichtdicke.SetRowSpan(this.radLabel2, 2);
            this.radLabel2.Size = new System.Drawing.Size(75, 61);
            this.radLabel2.TabIndex = 10;
            this.radLabel2.Text = "Prüflos- fläche [m²]";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel3
            // 
            this.radLabel3.AutoSize = false;
            this.radLabel3.BackColor = System.Drawing.Color.White;
            this.radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel3.EnableTheming = false;
            this.radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel3.Location = new System.Drawing.Point(153, 141);
            this.radLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel3.Name = "radLabel3";
            this.radLabel3.Size = new System.Drawing.Size(75, 35);
            this.radLabel3.TabIndex = 11;
            this.radLabel3.Text = "Bohrkern";
            this.radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            this.radLabel4.AutoSize = false;
            this.radLabel4.BackColor = System.Drawing.Color.White;
            this.radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel4.EnableTheming = false;
            this.radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel4.Location = new System.Drawing.Point(229, 141);
            this.radLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel4.Name = "radLabel4";
            this.radLabel4.Size = new System.Drawing.Size(75, 35);
            this.radLabel4.TabIndex = 12;
            this.radLabel4.Text = "Gemäß Vertrag";
            this.radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            this.radLabel5.AutoSize = false;
            this.radLabel5.BackColor = System.Drawing.Color.White;
            this.radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel5.EnableTheming = false;
            this.radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel5.Location = new System.Drawing.Point(305, 141);
            this.radLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel5.Name = "radLabel5";
            this.radLabel5.Size = new System.Drawing.Size(75, 35);
            this.radLabel5.TabIndex = 13;
            this.radLabel5.Text = "Max. Vergütung";
            this.radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel6
            // 
            this.radLabel6.AutoSize = false;
            this.radLabel6.BackColor = System.Drawing.Color.White;
            this.radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel6.EnableTheming = false;
            this.radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel6.Location = new System.Drawing.Point(381, 141);
            this.radLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel6.Name = "radLabel6";
            this.tlpSchichtdicke.SetRowSpan(this.radLabel6, 2);
            this.radLabel6.Size = new System.Drawing.Size(75, 61);
            this.radLabel6.TabIndex = 14;
            this.radLabel6.Text = "Abzug";
            this.radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel7
            // 
            this.radLabel7.AutoSize = false;
            this.radLabel7.BackColor = System.Drawing.Color.White;
            this.radLabel7.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel7.EnableTheming = false;
            this.radLabel7.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel7.Location = new System.Drawing.Point(153, 177);
            this.radLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel7.Name = "radLabel7";
            this.radLabel7.Size = new System.Drawing.Size(75, 25);
            this.radLabel7.TabIndex = 15;
            this.radLabel7.Text = "SD (I)";
            this.radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel8
            // 
            this.radLabel8.AutoSize = false;
            this.radLabel8.BackColor = System.Drawing.Color.White;
            this.radLabel8.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel8.EnableTheming = false;
            this.radLabel8.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel8.Location = new System.Drawing.Point(229, 177);
            this.radLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel8.Name = "radLabel8";
            this.radLabel8.Size = new System.Drawing.Size(75, 25);
            this.radLabel8.TabIndex = 16;
            this.radLabel8.Text = "SD (min)";
            this.radLabel8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel9
            // 
            this.radLabel9.AutoSize = false;
            this.radLabel9.BackColor = System.Drawing.Color.White;
            this.radLabel9.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel9.EnableTheming = false;
            this.radLabel9.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel9.Location = new System.Drawing.Point(305, 177);
            this.radLabel9.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel9.Name = "radLabel9";
            this.radLabel9.Size = new System.Drawing.Size(75, 25);
            this.radLabel9.TabIndex = 17;
            this.radLabel9.Text = "SD (max)";
            this.radLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel10
            // 
            this.radLabel10.AutoSize = false;
            this.radLabel10.BackColor = System.Drawing.Color.White;
            this.radLabel10.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel10.EnableTheming = false;
            this.radLabel10.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel10.Location = new System.Drawing.Point(457, 141);
            this.radLabel10.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel10.Name = "radLabel10";
            this.radLabel10.Size = new System.Drawing.Size(75, 35);
            this.radLabel10.TabIndex = 18;
            this.radLabel10.Text = "Bohrkern";
            this.radLabel10.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel11
            // 
            this.radLabel11.AutoSize = false;
            this.radLabel11.BackColor = System.Drawing.Color.White;
            this.radLabel11.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel11.EnableTheming = false;
            this.radLabel11.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel11.Location = new System.Drawing.Point(533, 141);
            this.radLabel11.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel11.Name = "radLabel11";
            this.radLabel11.Size = new System.Drawing.Size(75, 35);
            this.radLabel11.TabIndex = 19;
            this.radLabel11.Text = "Mittelwert MGA";
            this.radLabel11.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel12
            // 
            this.radLabel12.AutoSize = false;
            this.radLabel12.BackColor = System.Drawing.Color.White;
            this.radLabel12.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel12.EnableTheming = false;
            this.radLabel12.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel12.Location = new System.Drawing.Point(457, 177);
            this.radLabel12.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel12.Name = "radLabel12";
            this.radLabel12.Size = new System.Drawing.Size(75, 25);
            this.radLabel12.TabIndex = 20;
            this.radLabel12.Text = "RD (I)";
            this.radLabel12.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel13
            // 
            this.radLabel13.AutoSize = false;
            this.radLabel13.BackColor = System.Drawing.Color.White;
            this.radLabel13.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel13.EnableTheming = false;
            this.radLabel13.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel13.Location = new System.Drawing.Point(533, 177);
            this.radLabel13.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel13.Name = "radLabel13";
            this.radLabel13.Size = new System.Drawing.Size(75, 25);
            this.radLabel13.TabIndex = 21;
            this.radLabel13.Text = "RD (MW)";
            this.radLabel13.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // sdVerdichtungsgradInputControl
            // 
            this.sdVerdichtungsgradInputControl.AutoSize = true;
            this.sdVerdichtungsgradInputControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdVerdichtungsgradInputControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdVerdichtungsgradInputControl.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.sdVerdichtungsgradInputControl.IsEnabled = true;
            this.sdVerdichtungsgradInputControl.Location = new System.Drawing.Point(609, 0);
            this.sdVerdichtungsgradInputControl.Margin = new System.Windows.Forms.Padding(0);
            this.sdVerdichtungsgradInputControl.Name = "sdVerdichtungsgradInputControl";
            this.sdVerdichtungsgradInputControl.Size = new System.Drawing.Size(305, 203);
            this.sdVerdichtungsgradInputControl.TabIndex = 1;
            // 
            // sdMischgutverbrauchInputControl
            // 
            this.sdMischgutverbrauchInputControl.AutoSize = true;
            this.sdMischgutverbrauchInputControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdMischgutverbrauchInputControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdMischgutverbrauchInputControl.MaxSchichtDicke = 0D;
            this.sdMischgutverbrauchInputControl.SchichtdickePresent = true;
            this.sdMischgutverbrauchInputControl.VerdichtungsgradPresent = true;
            this.sdMischgutverbrauchInputControl.Location = new System.Drawing.Point(914, 0);
            this.sdMischgutverbrauchInputControl.Margin = new System.Windows.Forms.Padding(0);
            this.sdMischgutverbrauchInputControl.Name = "sdMischgutverbrauchInputControl";
            this.sdMischgutverbrauchInputControl.Size = new System.Drawing.Size(305, 203);
            this.sdMischgutverbrauchInputControl.TabIndex = 2;
            // 
            // SD1Control
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "SD1Control";
            this.Size = new System.Drawing.Size(1219, 203);
            this.tlpMain.ResumeLayout(false);
            this.tlpMain.PerformLayout();
            this.tlpSchichtdicke.ResumeLayout(false);
            this.tlpSchichtdicke.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblBohrkernHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblRaumdichteHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollschichtdicke)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel12)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel13)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private ZenmeVia.TableLayoutPanelEnhanced tlpSchichtdicke;
        private Telerik.WinControls.UI.RadLabel lblBohrkernHeader;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblRaumdichteHeader;
        private System.Windows.Forms.Panel pnlBohrkern;
        private Telerik.WinControls.UI.RadLabel lblSollschichtdicke;
        private Telerik.WinControls.UI.RadLabel lblSollwert;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
        private Telerik.WinControls.UI.RadLabel lblSummeAbzuege;
        private System.Windows.Forms.Panel pnlRaumdichte;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private Telerik.WinControls.UI.RadLabel radLabel4;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel radLabel7;
        private Telerik.WinControls.UI.RadLabel radLabel8;
        private Telerik.WinControls.UI.RadLabel radLabel9;
        private Telerik.WinControls.UI.RadLabel radLabel10;
        private Telerik.WinControls.UI.RadLabel radLabel11;
        private Telerik.WinControls.UI.RadLabel radLabel12;
        private Telerik.WinControls.UI.RadLabel radLabel13;
        private AsBer.UserControls.Schichtdicke.SDVerdichtungsgradInputControl sdVerdichtungsgradInputControl;
        private AsBer.UserControls.Schichtdicke.SDMischgutverbrauchInputControl sdMischgutverbrauchInputControl;
    }
}
