namespace AsBer.UserControls
{
    partial class HerkunftWerteSingleUserControl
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
            lblSollwertGrenze = new Telerik.WinControls.UI.RadLabel();
            lblKeineUebernahmeGrenze = new Telerik.WinControls.UI.RadLabel();
            tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            lblSollwertHeader = new Telerik.WinControls.UI.RadLabel();
            lblHeader = new Telerik.WinControls.UI.RadLabel();
            lblKeineUebernahmeHeader = new Telerik.WinControls.UI.RadLabel();
            radLabel5 = new Telerik.WinControls.UI.RadLabel();
            radLabel6 = new Telerik.WinControls.UI.RadLabel();
            radLabel3 = new Telerik.WinControls.UI.RadLabel();
            lblSollwert = new Telerik.WinControls.UI.RadLabel();
            lblSollwertRVS = new Telerik.WinControls.UI.RadLabel();
            lblKeineUebernahmeRVS = new Telerik.WinControls.UI.RadLabel();
            lblAbzugsfaktorRVS = new Telerik.WinControls.UI.RadLabel();
            seSollwert = new ZenmeVia.RadSpinEditorEnhanced();
            seKeineUebernahme = new ZenmeVia.RadSpinEditorEnhanced();
            seAbzugsfaktor = new ZenmeVia.RadSpinEditorEnhanced();
            lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            lblAbzugsfaktor = new Telerik.WinControls.UI.RadLabel();
            pnlDummy = new System.Windows.Forms.Panel();
            var radLabel4 = new Telerik.WinControls.UI.RadLabel();
            ((System.ComponentModel.ISupportInitialize)radLabel4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblSollwertGrenze).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahmeGrenze).BeginInit();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.lblSollwertHeader).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblHeader).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahmeHeader).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.radLabel5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.radLabel6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.radLabel3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblSollwert).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblSollwertRVS).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahmeRVS).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblAbzugsfaktorRVS).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.seSollwert).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.seKeineUebernahme).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.seAbzugsfaktor).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahme).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lblAbzugsfaktor).BeginInit();
            this.SuspendLayout();
            // 
            // radLabel4
            // 
            radLabel4.AutoSize = false;
            radLabel4.BackColor = System.Drawing.Color.White;
            radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel4.EnableTheming = false;
            radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel4.Location = new System.Drawing.Point(446, 24);
            radLabel4.Margin = new System.Windows.Forms.Padding(0);
            radLabel4.Name = "radLabel4";
            this.tlpMain.SetRowSpan(radLabel4, 2);
            radLabel4.Size = new System.Drawing.Size(120, 41);
            radLabel4.TabIndex = 0;
            radLabel4.Text = "Abzugsfaktor f";
            radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertGrenze
            // 
            this.lblSollwertGrenze.AutoSize = false;
            this.lblSollwertGrenze.BackColor = System.Drawing.Color.White;
            this.lblSollwertGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertGrenze.EnableTheming = false;
            this.lblSollwertGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertGrenze.Location = new System.Drawing.Point(144, 45);
            this.lblSollwertGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertGrenze.Name = "lblSollwertGrenze";
            this.lblSollwertGrenze.Size = new System.Drawing.Size(120, 20);
            this.lblSollwertGrenze.TabIndex = 1;
            this.lblSollwertGrenze.Text = "Untere Grenze";
            this.lblSollwertGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeGrenze
            // 
            this.lblKeineUebernahmeGrenze.AutoSize = false;
            this.lblKeineUebernahmeGrenze.BackColor = System.Drawing.Color.White;
            this.lblKeineUebernahmeGrenze.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeGrenze.EnableTheming = false;
            this.lblKeineUebernahmeGrenze.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahmeGrenze.Location = new System.Drawing.Point(265, 45);
            this.lblKeineUebernahmeGrenze.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeGrenze.Name = "lblKeineUebernahmeGrenze";
            this.lblKeineUebernahmeGrenze.Size = new System.Drawing.Size(180, 20);
            this.lblKeineUebernahmeGrenze.TabIndex = 1;
            this.lblKeineUebernahmeGrenze.Text = "Untere Grenze";
            this.lblKeineUebernahmeGrenze.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 5;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Controls.Add(this.lblSollwertHeader, 1, 1);
            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeHeader, 2, 1);
            this.tlpMain.Controls.Add(radLabel4, 3, 1);
            this.tlpMain.Controls.Add(this.radLabel5, 0, 4);
            this.tlpMain.Controls.Add(this.radLabel6, 0, 3);
            this.tlpMain.Controls.Add(this.radLabel3, 0, 5);
            this.tlpMain.Controls.Add(this.lblSollwertGrenze, 1, 2);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeGrenze, 2, 2);
            this.tlpMain.Controls.Add(this.lblSollwert, 1, 5);
            this.tlpMain.Controls.Add(this.lblSollwertRVS, 1, 3);
            this.tlpMain.Controls.Add(this.lblKeineUebernahmeRVS, 2, 3);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktorRVS, 3, 3);
            this.tlpMain.Controls.Add(this.seSollwert, 1, 4);
            this.tlpMain.Controls.Add(this.seKeineUebernahme, 2, 4);
            this.tlpMain.Controls.Add(this.seAbzugsfaktor, 3, 4);
            this.tlpMain.Controls.Add(this.lblKeineUebernahme, 2, 5);
            this.tlpMain.Controls.Add(this.lblAbzugsfaktor, 3, 5);
            this.tlpMain.Controls.Add(this.pnlDummy, 4, 1);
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
            this.tlpMain.Size = new System.Drawing.Size(588, 143);
            this.tlpMain.TabIndex = 0;
            // 
            // lblSollwertHeader
            // 
            this.lblSollwertHeader.AutoSize = false;
            this.lblSollwertHeader.BackColor = System.Drawing.Color.White;
            this.lblSollwertHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertHeader.EnableTheming = false;
            this.lblSollwertHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwertHeader.Location = new System.Drawing.Point(144, 24);
            this.lblSollwertHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertHeader.Name = "lblSollwertHeader";
            this.lblSollwertHeader.Size = new System.Drawing.Size(120, 20);
            this.lblSollwertHeader.TabIndex = 0;
            this.lblSollwertHeader.Text = "Sollwert [M-%]";
            this.lblSollwertHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            this.tlpMain.SetColumnSpan(this.lblHeader, 5);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            this.lblHeader.ForeColor = System.Drawing.Color.White;
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(586, 22);
            this.lblHeader.TabIndex = 0;
            this.lblHeader.Text = "Calciumhydroxidgehalt Sollwert nach Vertrag: XX%";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeHeader
            // 
            this.lblKeineUebernahmeHeader.AutoSize = false;
            this.lblKeineUebernahmeHeader.BackColor = System.Drawing.Color.White;
            this.lblKeineUebernahmeHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeHeader.EnableTheming = false;
            this.lblKeineUebernahmeHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahmeHeader.Location = new System.Drawing.Point(265, 24);
            this.lblKeineUebernahmeHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeHeader.Name = "lblKeineUebernahmeHeader";
            this.lblKeineUebernahmeHeader.Size = new System.Drawing.Size(180, 20);
            this.lblKeineUebernahmeHeader.TabIndex = 0;
            this.lblKeineUebernahmeHeader.Text = "Keine Übernahme";
            this.lblKeineUebernahmeHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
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
            this.radLabel3.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.radLabel3.Location = new System.Drawing.Point(1, 115);
            this.radLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel3.Name = "radLabel3";
            this.radLabel3.Size = new System.Drawing.Size(142, 27);
            this.radLabel3.TabIndex = 0;
            this.radLabel3.Text = "Maßgebliche Werte";
            // 
            // lblSollwert
            // 
            this.lblSollwert.AutoSize = false;
            this.lblSollwert.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwert.EnableTheming = false;
            this.lblSollwert.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSollwert.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblSollwert.Location = new System.Drawing.Point(144, 115);
            this.lblSollwert.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwert.Name = "lblSollwert";
            this.lblSollwert.Size = new System.Drawing.Size(120, 27);
            this.lblSollwert.TabIndex = 0;
            this.lblSollwert.Text = "0";
            this.lblSollwert.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertRVS
            // 
            this.lblSollwertRVS.AutoSize = false;
            this.lblSollwertRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwertRVS.Location = new System.Drawing.Point(144, 66);
            this.lblSollwertRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwertRVS.Name = "lblSollwertRVS";
            this.lblSollwertRVS.Size = new System.Drawing.Size(120, 20);
            this.lblSollwertRVS.TabIndex = 2;
            this.lblSollwertRVS.Text = "0";
            this.lblSollwertRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeRVS
            // 
            this.lblKeineUebernahmeRVS.AutoSize = false;
            this.lblKeineUebernahmeRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahmeRVS.Location = new System.Drawing.Point(265, 66);
            this.lblKeineUebernahmeRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahmeRVS.Name = "lblKeineUebernahmeRVS";
            this.lblKeineUebernahmeRVS.Size = new System.Drawing.Size(180, 20);
            this.lblKeineUebernahmeRVS.TabIndex = 2;
            this.lblKeineUebernahmeRVS.Text = "0";
            this.lblKeineUebernahmeRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktorRVS
            // 
            this.lblAbzugsfaktorRVS.AutoSize = false;
            this.lblAbzugsfaktorRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktorRVS.Location = new System.Drawing.Point(446, 66);
            this.lblAbzugsfaktorRVS.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktorRVS.Name = "lblAbzugsfaktorRVS";
            this.lblAbzugsfaktorRVS.Size = new System.Drawing.Size(120, 20);
            this.lblAbzugsfaktorRVS.TabIndex = 2;
            this.lblAbzugsfaktorRVS.Text = "0";
            this.lblAbzugsfaktorRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seSollwert
            // 
            this.seSollwert.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seSollwert.AutoSize = false;
            this.seSollwert.EnableNullValueInput = true;
            this.seSollwert.Location = new System.Drawing.Point(172, 90);
            this.seSollwert.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seSollwert.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            this.seSollwert.Name = "seSollwert";
            this.seSollwert.NullableValue = null;
            this.seSollwert.Size = new System.Drawing.Size(63, 21);
            this.seSollwert.TabIndex = 3;
            this.seSollwert.Value = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            // 
            // seKeineUebernahme
            // 
            this.seKeineUebernahme.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seKeineUebernahme.AutoSize = false;
            this.seKeineUebernahme.EnableNullValueInput = true;
            this.seKeineUebernahme.Location = new System.Drawing.Point(323, 90);
            this.seKeineUebernahme.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seKeineUebernahme.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            this.seKeineUebernahme.Name = "seKeineUebernahme";
            this.seKeineUebernahme.NullableValue = null;
            this.seKeineUebernahme.Size = new System.Drawing.Size(63, 21);
            this.seKeineUebernahme.TabIndex = 3;
            this.seKeineUebernahme.Value = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            // 
            // seAbzugsfaktor
            // 
            this.seAbzugsfaktor.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seAbzugsfaktor.AutoSize = false;
            this.seAbzugsfaktor.DecimalPlaces = 6;
            this.seAbzugsfaktor.EnableNullValueInput = true;
            this.seAbzugsfaktor.Location = new System.Drawing.Point(474, 90);
            this.seAbzugsfaktor.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seAbzugsfaktor.Name = "seAbzugsfaktor";
            this.seAbzugsfaktor.NullableValue = null;
            this.seAbzugsfaktor.Size = new System.Drawing.Size(63, 21);
            this.seAbzugsfaktor.TabIndex = 3;
            // 
            // lblKeineUebernahme
            // 
            this.lblKeineUebernahme.AutoSize = false;
            this.lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahme.EnableTheming = false;
            this.lblKeineUebernahme.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblKeineUebernahme.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblKeineUebernahme.Location = new System.Drawing.Point(265, 115);
            this.lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahme.Name = "lblKeineUebernahme";
            this.lblKeineUebernahme.Size = new System.Drawing.Size(180, 27);
            this.lblKeineUebernahme.TabIndex = 0;
            this.lblKeineUebernahme.Text = "0";
            this.lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugsfaktor
            // 
            this.lblAbzugsfaktor.AutoSize = false;
            this.lblAbzugsfaktor.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblAbzugsfaktor.EnableTheming = false;
            this.lblAbzugsfaktor.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblAbzugsfaktor.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            this.lblAbzugsfaktor.Location = new System.Drawing.Point(446, 115);
            this.lblAbzugsfaktor.Margin = new System.Windows.Forms.Padding(0);
            this.lblAbzugsfaktor.Name = "lblAbzugsfaktor";
            this.lblAbzugsfaktor.Size = new System.Drawing.Size(120, 27);
            this.lblAbzugsfaktor.TabIndex = 0;
            this.lblAbzugsfaktor.Text = "0";
            this.lblAbzugsfaktor.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlDummy
            // 
            this.pnlDummy.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlDummy.Location = new System.Drawing.Point(567, 24);
            this.pnlDummy.Margin = new System.Windows.Forms.Padding(0);
            this.pnlDummy.Name = "pnlDummy";
            this.tlpMain.SetRowSpan(this.pnlDummy, 5);
            this.pnlDummy.Size = new System.Drawing.Size(20, 118);
            this.pnlDummy.TabIndex = 5;
            // 
            // HerkunftWerteSingleUserControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "HerkunftWerteSingleUserControl";
            this.Size = new System.Drawing.Size(588, 143);

            ((System.ComponentModel.ISupportInitialize)radLabel4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblSollwertGrenze).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahmeGrenze).EndInit();
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.lblSollwertHeader).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblHeader).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahmeHeader).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.radLabel5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.radLabel6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.radLabel3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblSollwert).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblSollwertRVS).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahmeRVS).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblAbzugsfaktorRVS).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.seSollwert).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.seKeineUebernahme).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.seAbzugsfaktor).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblKeineUebernahme).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lblAbzugsfaktor).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblSollwertHeader;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeHeader;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel lblSollwert;
        private Telerik.WinControls.UI.RadLabel lblSollwertRVS;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeRVS;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktorRVS;
        private ZenmeVia.RadSpinEditorEnhanced seSollwert;
        private ZenmeVia.RadSpinEditorEnhanced seKeineUebernahme;
        private ZenmeVia.RadSpinEditorEnhanced seAbzugsfaktor;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
        private Telerik.WinControls.UI.RadLabel lblAbzugsfaktor;
        private System.Windows.Forms.Panel pnlDummy;
        private Telerik.WinControls.UI.RadLabel lblSollwertGrenze;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeGrenze;
    }
}
