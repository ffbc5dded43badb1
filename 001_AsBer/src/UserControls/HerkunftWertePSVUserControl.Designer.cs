using ZenmeVia;

namespace AsBer.UserControls
{
    partial class HerkunftWertePSVUserControl
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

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
            this.tlpMain = new TableLayoutPanelEnhanced();

            this.lblSollwertHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel6 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel8 = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertUnterGrenzeRVS = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertUnterGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahmeUnterGrenzeRVS = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorRVS1 = new Telerik.WinControls.UI.RadLabel();
            this.seSollwertUnterGrenze = new RadSpinEditorEnhanced();
            this.seKeineUebernahmeUnterGrenze = new RadSpinEditorEnhanced();
            this.seAbzugsfaktor1 = new RadSpinEditorEnhanced();
            this.lblKeineUebernahmeUnterGrenze = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktor1 = new Telerik.WinControls.UI.RadLabel();
            this.pnlDummy = new System.Windows.Forms.Panel();
            this.lblAbzugsfaktor2 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorHeader1 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorHeader2 = new Telerik.WinControls.UI.RadLabel();
            this.lblAbzugsfaktorRVS2 = new Telerik.WinControls.UI.RadLabel();
            this.seAbzugsfaktor2 = new RadSpinEditorEnhanced();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwertAbsolutRVS = new Telerik.WinControls.UI.RadLabel();
            this.seSollwertAbsolut = new RadSpinEditorEnhanced();
            this.lblSollwertAbsolut = new Telerik.WinControls.UI.RadLabel();

            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUnterGrenzeRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenzeRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenze)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertAbsolutRVS)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertAbsolut)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertAbsolut)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 7;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));

            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblKeineUebernahme, 3, 1);
            this.tlpMain.Controls.Add(this.radLabel4, 4, 1);
            this.tlpMain.Controls.Add(this.radLabel5, 0, 4);
            this.tlpMain.Controls.Add(this.radLabel6, 0, 3);
            this.tlpMain.Controls.Add(this.radLabel3, 0, 5);
            this.tlpMain.Controls.Add(this.radLabel8, 3, 2);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeUnterGrenzeRVS, 3, 3);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS1, 4, 3);
            this.tlpMain.Controls.Add(this.seKeineUebernahmeUnterGrenze, 3, 4);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor1, 4, 4);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeUnterGrenze, 3, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor1, 4, 5);
            this.tlpMain.Controls.Add(this.pnlDummy, 6, 1);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor2, 5, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorHeader1, 4, 2);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorHeader2, 5, 2);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS2, 5, 3);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor2, 5, 4);

            this.tlpMain.Controls.Add(this.lblSollwertHeader, 2, 1);
            this.tlpMain.Controls.Add(this.radLabel2, 2, 2);
            this.tlpMain.Controls.Add(this.radLabel1, 1, 1);
            this.tlpMain.Controls.Add(this.seSollwertUnterGrenze, 2, 4);
            this.tlpMain.Controls.Add(this.lblSollwertUnterGrenzeRVS, 2, 3);
            this.tlpMain.Controls.Add(this.lblSollwertUnterGrenze, 2, 5);
            this.tlpMain.Controls.Add(this.lblSollwertAbsolutRVS, 1, 3);
            this.tlpMain.Controls.Add(this.seSollwertAbsolut, 1, 4);
            this.tlpMain.Controls.Add(this.lblSollwertAbsolut, 1, 5);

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
            this.tlpMain.Size = new System.Drawing.Size(800, 143);
            this.tlpMain.TabIndex = 0;
            // 
            // lblSollwertHeader
            // 
            this.lblSollwertHeader.AutoSize = false;
            this.lblSollwertHeader.BackColor = System.Drawing.Color.White;
            this.lblSollwertHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertHeader.EnableTheming = false;
            this.lblSollwertHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertHeader.Location = new System.Drawing.Point(265, 24);
            this.lblSollwertHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertHeader.Name = "lblSollwertHeader";
            this.lblSollwertHeader.Size = new System.Drawing.Size(120, 20);
            this.lblSollwertHeader.TabIndex = 0;
            this.lblSollwertHeader.Text = "Sollwert";
            this.lblSollwertHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.tlpMain.SetColumnSpan(this.lblHeader, 7);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            this.lblHeader.ForeColor = System.Drawing.Color.White;
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(798, 22);
            this.lblHeader.TabIndex = 0;
            this.lblHeader.Text = "PSV (verpflichtend, da blbbl)";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahme
            // 
            this.lblKeineUebernahme.AutoSize = false;
            this.lblKeineUebernahme.BackColor = System.Drawing.Color.White;
            this.lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahme.EnableTheming = false;
            this.lblKeineUebernahme.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahme.Location = new System.Drawing.Point(386, 24);
            this.lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahme.Name = "lblKeineUebernahme";
            this.lblKeineUebernahme.Size = new System.Drawing.Size(150, 20);
            this.lblKeineUebernahme.TabIndex = 0;
            this.lblKeineUebernahme.Text = "Keine Übernahme";
            this.lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            this.radLabel4.AutoSize = false;
            this.radLabel4.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.radLabel4, 2);
            this.radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel4.EnableTheming = false;
            this.radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel4.Location = new System.Drawing.Point(537, 24);
            this.radLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel4.Name = "radLabel4";
            this.radLabel4.Size = new System.Drawing.Size(241, 20);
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
            this.radLabel2.Location = new System.Drawing.Point(265, 45);
            this.radLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(120, 20);
            this.radLabel2.TabIndex = 1;
            this.radLabel2.Text = "Untere Grenze";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel8
            // 
            this.radLabel8.AutoSize = false;
            this.radLabel8.BackColor = System.Drawing.Color.White;
            this.radLabel8.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel8.EnableTheming = false;
            this.radLabel8.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel8.Location = new System.Drawing.Point(386, 45);
            this.radLabel8.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel8.Name = "radLabel8";
            this.radLabel8.Size = new System.Drawing.Size(150, 20);
            this.radLabel8.TabIndex = 1;
            this.radLabel8.Text = "Untere Grenze";
            this.radLabel8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertUnterGrenzeRVS
            // 
            this.lblSollwertUnterGrenzeRVS.AutoSize = false;
            this.lblSollwertUnterGrenzeRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertUnterGrenzeRVS.Location = new System.Drawing.Point(265, 66);
            this.lblSollwertUnterGrenzeRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertUnterGrenzeRVS.Name = "lblSollwertUntereGrenzeRVS";
            this.lblSollwertUnterGrenzeRVS.Size = new System.Drawing.Size(120, 20);
            this.lblSollwertUnterGrenzeRVS.TabIndex = 2;
            this.lblSollwertUnterGrenzeRVS.Text = "0";
            this.lblSollwertUnterGrenzeRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertUnterGrenze
            // 
            this.lblSollwertUnterGrenze.AutoSize = false;
            this.lblSollwertUnterGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertUnterGrenze.EnableTheming = false;
            this.lblSollwertUnterGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertUnterGrenze.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblSollwertUnterGrenze.Location = new System.Drawing.Point(265, 115);
            this.lblSollwertUnterGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertUnterGrenze.Name = "lblSollwertUntereGrenze";
            this.lblSollwertUnterGrenze.Size = new System.Drawing.Size(120, 27);
            this.lblSollwertUnterGrenze.TabIndex = 0;
            this.lblSollwertUnterGrenze.Text = "0";
            this.lblSollwertUnterGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeUnterGrenzeRVS
            // 
            this.lblKeineUebernahmeUnterGrenzeRVS.AutoSize = false;
            this.lblKeineUebernahmeUnterGrenzeRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeUnterGrenzeRVS.Location = new System.Drawing.Point(386, 66);
            this.lblKeineUebernahmeUnterGrenzeRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeUnterGrenzeRVS.Name = "lblKeineUebernahmeUntereGrenzeRVS";
            this.lblKeineUebernahmeUnterGrenzeRVS.Size = new System.Drawing.Size(150, 20);
            this.lblKeineUebernahmeUnterGrenzeRVS.TabIndex = 2;
            this.lblKeineUebernahmeUnterGrenzeRVS.Text = "0";
            this.lblKeineUebernahmeUnterGrenzeRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorRVS1
            // 
            this.lblAbzugsfaktorRVS1.AutoSize = false;
            this.lblAbzugsfaktorRVS1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS1.Location = new System.Drawing.Point(537, 66);
            this.lblAbzugsfaktorRVS1.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS1.Name = "lblAbzugsfaktorRVS1";
            this.lblAbzugsfaktorRVS1.Size = new System.Drawing.Size(120, 20);
            this.lblAbzugsfaktorRVS1.TabIndex = 2;
            this.lblAbzugsfaktorRVS1.Text = "0";
            this.lblAbzugsfaktorRVS1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seSollwertUnterGrenze
            // 
            this.seSollwertUnterGrenze.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwertUnterGrenze.AutoSize = false;
            this.seSollwertUnterGrenze.EnableNullValueInput = true;
            this.seSollwertUnterGrenze.Location = new System.Drawing.Point(293, 90);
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
            // seKeineUebernahmeUnterGrenze
            // 
            this.seKeineUebernahmeUnterGrenze.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seKeineUebernahmeUnterGrenze.AutoSize = false;
            this.seKeineUebernahmeUnterGrenze.EnableNullValueInput = true;
            this.seKeineUebernahmeUnterGrenze.Location = new System.Drawing.Point(429, 90);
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
            // seAbzugsfaktor1
            // 
            this.seAbzugsfaktor1.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor1.AutoSize = false;
            this.seAbzugsfaktor1.EnableNullValueInput = true;
            this.seAbzugsfaktor1.Location = new System.Drawing.Point(565, 90);
            this.seAbzugsfaktor1.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seAbzugsfaktor1.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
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
            this.lblKeineUebernahmeUnterGrenze.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblKeineUebernahmeUnterGrenze.Location = new System.Drawing.Point(386, 115);
            this.lblKeineUebernahmeUnterGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeUnterGrenze.Name = "lblKeineUebernahmeUnterGrenze";
            this.lblKeineUebernahmeUnterGrenze.Size = new System.Drawing.Size(150, 27);
            this.lblKeineUebernahmeUnterGrenze.TabIndex = 0;
            this.lblKeineUebernahmeUnterGrenze.Text = "0";
            this.lblKeineUebernahmeUnterGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktor1
            // 
            this.lblAbzugsfaktor1.AutoSize = false;
            this.lblAbzugsfaktor1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktor1.EnableTheming = false;
            this.lblAbzugsfaktor1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktor1.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblAbzugsfaktor1.Location = new System.Drawing.Point(537, 115);
            this.lblAbzugsfaktor1.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor1.Name = "lblAbzugsfaktor1";
            this.lblAbzugsfaktor1.Size = new System.Drawing.Size(120, 27);
            this.lblAbzugsfaktor1.TabIndex = 0;
            this.lblAbzugsfaktor1.Text = "0";
            this.lblAbzugsfaktor1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy
            // 
            this.pnlDummy.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlDummy.Location = new System.Drawing.Point(779, 24);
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
            this.lblAbzugsfaktor2.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblAbzugsfaktor2.Location = new System.Drawing.Point(658, 115);
            this.lblAbzugsfaktor2.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor2.Name = "lblAbzugsfaktor2";
            this.lblAbzugsfaktor2.Size = new System.Drawing.Size(120, 27);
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
            this.lblAbzugsfaktorHeader1.Location = new System.Drawing.Point(537, 45);
            this.lblAbzugsfaktorHeader1.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorHeader1.Name = "lblAbzugsfaktorHeader1";
            this.lblAbzugsfaktorHeader1.Size = new System.Drawing.Size(120, 20);
            this.lblAbzugsfaktorHeader1.TabIndex = 1;
            this.lblAbzugsfaktorHeader1.Text = "Abweichung 1";
            this.lblAbzugsfaktorHeader1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorHeader2
            // 
            this.lblAbzugsfaktorHeader2.AutoSize = false;
            this.lblAbzugsfaktorHeader2.BackColor = System.Drawing.Color.White;
            this.lblAbzugsfaktorHeader2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorHeader2.EnableTheming = false;
            this.lblAbzugsfaktorHeader2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktorHeader2.Location = new System.Drawing.Point(658, 45);
            this.lblAbzugsfaktorHeader2.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorHeader2.Name = "lblAbzugsfaktorHeader2";
            this.lblAbzugsfaktorHeader2.Size = new System.Drawing.Size(120, 20);
            this.lblAbzugsfaktorHeader2.TabIndex = 1;
            this.lblAbzugsfaktorHeader2.Text = "Abweichung 2";
            this.lblAbzugsfaktorHeader2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorRVS2
            // 
            this.lblAbzugsfaktorRVS2.AutoSize = false;
            this.lblAbzugsfaktorRVS2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS2.Location = new System.Drawing.Point(658, 66);
            this.lblAbzugsfaktorRVS2.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS2.Name = "lblAbzugsfaktorRVS2";
            this.lblAbzugsfaktorRVS2.Size = new System.Drawing.Size(120, 20);
            this.lblAbzugsfaktorRVS2.TabIndex = 2;
            this.lblAbzugsfaktorRVS2.Text = "0";
            this.lblAbzugsfaktorRVS2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seAbzugsfaktor2
            // 
            this.seAbzugsfaktor2.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor2.AutoSize = false;
            this.seAbzugsfaktor2.EnableNullValueInput = true;
            this.seAbzugsfaktor2.Location = new System.Drawing.Point(686, 90);
            this.seAbzugsfaktor2.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seAbzugsfaktor2.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            this.seAbzugsfaktor2.Name = "seAbzugsfaktor2";
            this.seAbzugsfaktor2.Size = new System.Drawing.Size(63, 21);
            this.seAbzugsfaktor2.TabIndex = 3;
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.BackColor = System.Drawing.Color.White;
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel1.Location = new System.Drawing.Point(144, 24);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.tlpMain.SetRowSpan(this.radLabel1, 2);
            this.radLabel1.Size = new System.Drawing.Size(120, 41);
            this.radLabel1.TabIndex = 1;
            this.radLabel1.Text = "Anforderung\r\nan PSV-Wert";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertAbsolutRVS
            // 
            this.lblSollwertAbsolutRVS.AutoSize = false;
            this.lblSollwertAbsolutRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertAbsolutRVS.Location = new System.Drawing.Point(144, 66);
            this.lblSollwertAbsolutRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertAbsolutRVS.Name = "lblSollwertAbsolutRVS";
            this.lblSollwertAbsolutRVS.Size = new System.Drawing.Size(120, 20);
            this.lblSollwertAbsolutRVS.TabIndex = 2;
            this.lblSollwertAbsolutRVS.Text = "0";
            this.lblSollwertAbsolutRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seSollwertAbsolut
            // 
            this.seSollwertAbsolut.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwertAbsolut.AutoSize = false;
            this.seSollwertAbsolut.EnableNullValueInput = true;
            this.seSollwertAbsolut.Location = new System.Drawing.Point(172, 90);
            this.seSollwertAbsolut.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seSollwertAbsolut.Name = "seSollwertAbsolutRVS";
            this.seSollwertAbsolut.Size = new System.Drawing.Size(63, 21);
            this.seSollwertAbsolut.TabIndex = 3;
            // 
            // lblSollwertAbsolut
            // 
            this.lblSollwertAbsolut.AutoSize = false;
            this.lblSollwertAbsolut.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertAbsolut.EnableTheming = false;
            this.lblSollwertAbsolut.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertAbsolut.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(16)))), ((int)(((byte)(110)))), ((int)(((byte)(190)))));
            this.lblSollwertAbsolut.Location = new System.Drawing.Point(144, 115);
            this.lblSollwertAbsolut.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertAbsolut.Name = "lblSollwertAbsolut";
            this.lblSollwertAbsolut.Size = new System.Drawing.Size(120, 27);
            this.lblSollwertAbsolut.TabIndex = 0;
            this.lblSollwertAbsolut.Text = "0";
            this.lblSollwertAbsolut.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // HerkunftWertePSVUserControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "HerkunftWertePSVUserControl";
            this.Size = new System.Drawing.Size(800, 143);

            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUnterGrenzeRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenzeRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seKeineUebernahmeUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeUnterGrenze)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktor2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorHeader2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblAbzugsfaktorRVS2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAbzugsfaktor2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertAbsolutRVS)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seSollwertAbsolut)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwertAbsolut)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        private TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblSollwertHeader;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
        private Telerik.WinControls.UI.RadLabel radLabel4;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel radLabel8;
        private Telerik.WinControls.UI.RadLabel lblSollwertUnterGrenzeRVS;
        private Telerik.WinControls.UI.RadLabel lblSollwertUnterGrenze;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeUnterGrenzeRVS;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS1;
        private RadSpinEditorEnhanced seSollwertUnterGrenze;
        private RadSpinEditorEnhanced seKeineUebernahmeUnterGrenze;
        private RadSpinEditorEnhanced seAbzugsfaktor1;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeUnterGrenze;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor1;
        private System.Windows.Forms.Panel pnlDummy;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor2;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorHeader1;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorHeader2;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS2;
        private RadSpinEditorEnhanced seAbzugsfaktor2;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel lblSollwertAbsolutRVS;
        private RadSpinEditorEnhanced seSollwertAbsolut;
        private Telerik.WinControls.UI.RadLabel lblSollwertAbsolut;
    }
}
