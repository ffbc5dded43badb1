namespace AsBer.UserControls {
    partial class LEInputSingleControl {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent() {
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblVonBisHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblBBAP = new Telerik.WinControls.UI.RadLabel();
            this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            this.lblSummeAbzuege = new Telerik.WinControls.UI.RadLabel();
            this.lblIST = new Telerik.WinControls.UI.RadLabel();
            this.lblSOLL = new Telerik.WinControls.UI.RadLabel();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.seEP = new ZenmeVia.RadSpinEditorEnhanced();
            this.cbMain = new Telerik.WinControls.UI.RadCheckBox();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            this.lblHeader.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblVonBisHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblBBAP)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.seEP)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMain)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.BackColor = System.Drawing.Color.White;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 3;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81F));
            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblVonBisHeader, 0, 1);
            this.tlpMain.Controls.Add(this.lblBBAP, 0, 3);
            this.tlpMain.Controls.Add(this.lblKeineUebernahme, 0, 4);
            this.tlpMain.Controls.Add(this.lblSummeAbzuege, 0, 5);
            this.tlpMain.Controls.Add(this.lblIST, 0, 6);
            this.tlpMain.Controls.Add(this.lblSOLL, 1, 6);
            this.tlpMain.Controls.Add(this.radLabel3, 2, 6);
            this.tlpMain.Controls.Add(this.panel1, 0, 2);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 7;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.Size = new System.Drawing.Size(245, 208);
            this.tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblHeader, 3);
            this.lblHeader.Controls.Add(this.cbMain);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(243, 35);
            this.lblHeader.TabIndex = 2;
            this.lblHeader.Text = "Bindemittelgehalt [M.-%]";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblVonBisHeader
            // 
            this.lblVonBisHeader.AutoSize = false;
            this.lblVonBisHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblVonBisHeader, 3);
            this.lblVonBisHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblVonBisHeader.EnableTheming = false;
            this.lblVonBisHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblVonBisHeader.Location = new System.Drawing.Point(1, 37);
            this.lblVonBisHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblVonBisHeader.Name = "lblVonBisHeader";
            this.lblVonBisHeader.Size = new System.Drawing.Size(243, 25);
            this.lblVonBisHeader.TabIndex = 0;
            this.lblVonBisHeader.Text = "von";
            this.lblVonBisHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblBBAP
            // 
            this.lblBBAP.AutoSize = false;
            this.lblBBAP.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblBBAP, 3);
            this.lblBBAP.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblBBAP.EnableTheming = false;
            this.lblBBAP.Location = new System.Drawing.Point(1, 94);
            this.lblBBAP.Margin = new System.Windows.Forms.Padding(0);
            this.lblBBAP.Name = "lblBBAP";
            this.lblBBAP.Size = new System.Drawing.Size(243, 25);
            this.lblBBAP.TabIndex = 5;
            this.lblBBAP.Text = "4,5";
            this.lblBBAP.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahme
            // 
            this.lblKeineUebernahme.AutoSize = false;
            this.lblKeineUebernahme.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblKeineUebernahme, 3);
            this.lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahme.EnableTheming = false;
            this.lblKeineUebernahme.ForeColor = System.Drawing.Color.Red;
            this.lblKeineUebernahme.Location = new System.Drawing.Point(1, 120);
            this.lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahme.Name = "lblKeineUebernahme";
            this.lblKeineUebernahme.Size = new System.Drawing.Size(243, 25);
            this.lblKeineUebernahme.TabIndex = 5;
            this.lblKeineUebernahme.Text = "< 4,4";
            this.lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSummeAbzuege
            // 
            this.lblSummeAbzuege.AutoSize = false;
            this.lblSummeAbzuege.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSummeAbzuege, 3);
            this.lblSummeAbzuege.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSummeAbzuege.EnableTheming = false;
            this.lblSummeAbzuege.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSummeAbzuege.Location = new System.Drawing.Point(1, 146);
            this.lblSummeAbzuege.Margin = new System.Windows.Forms.Padding(0);
            this.lblSummeAbzuege.Name = "lblSummeAbzuege";
            this.lblSummeAbzuege.Size = new System.Drawing.Size(243, 25);
            this.lblSummeAbzuege.TabIndex = 5;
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
            this.lblIST.Location = new System.Drawing.Point(1, 172);
            this.lblIST.Margin = new System.Windows.Forms.Padding(0);
            this.lblIST.Name = "lblIST";
            this.lblIST.Size = new System.Drawing.Size(80, 35);
            this.lblIST.TabIndex = 5;
            this.lblIST.Text = "BMF\r\nIST";
            this.lblIST.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSOLL
            // 
            this.lblSOLL.AutoSize = false;
            this.lblSOLL.BackColor = System.Drawing.Color.White;
            this.lblSOLL.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSOLL.EnableTheming = false;
            this.lblSOLL.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSOLL.Location = new System.Drawing.Point(82, 172);
            this.lblSOLL.Margin = new System.Windows.Forms.Padding(0);
            this.lblSOLL.Name = "lblSOLL";
            this.lblSOLL.Size = new System.Drawing.Size(80, 35);
            this.lblSOLL.TabIndex = 5;
            this.lblSOLL.Text = "<html>&lt; 2 mm<br />SOLL</html>";
            this.lblSOLL.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel3
            // 
            this.radLabel3.AutoSize = false;
            this.radLabel3.BackColor = System.Drawing.Color.White;
            this.radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel3.EnableTheming = false;
            this.radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel3.Location = new System.Drawing.Point(163, 172);
            this.radLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel3.Name = "radLabel3";
            this.radLabel3.Size = new System.Drawing.Size(81, 35);
            this.radLabel3.TabIndex = 5;
            this.radLabel3.Text = "Abzug";
            this.radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // panel1
            // 
            this.tlpMain.SetColumnSpan(this.panel1, 3);
            this.panel1.Controls.Add(this.seEP);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel1.Location = new System.Drawing.Point(1, 63);
            this.panel1.Margin = new System.Windows.Forms.Padding(0);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(243, 30);
            this.panel1.TabIndex = 6;
            // 
            // seEP
            // 
            this.seEP.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.seEP.AutoSize = false;
            this.seEP.DecimalPlaces = 1;
            this.seEP.EnableNullValueInput = true;
            this.seEP.Location = new System.Drawing.Point(96, 5);
            this.seEP.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.seEP.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
            this.seEP.Name = "seEP";
            this.seEP.Size = new System.Drawing.Size(50, 20);
            this.seEP.TabIndex = 3;
            // 
            // cbMain
            // 
            this.cbMain.CheckAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbMain.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbMain.Location = new System.Drawing.Point(9, 8);
            this.cbMain.Name = "cbMain";
            this.cbMain.Size = new System.Drawing.Size(18, 18);
            this.cbMain.TabIndex = 1;
            this.cbMain.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            // 
            // LEInputSingleControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "LEInputSingleControl";
            this.Size = new System.Drawing.Size(245, 208);
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            this.lblHeader.ResumeLayout(false);
            this.lblHeader.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblVonBisHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblBBAP)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.seEP)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMain)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblVonBisHeader;
        private ZenmeVia.RadSpinEditorEnhanced seEP;
        private Telerik.WinControls.UI.RadLabel lblBBAP;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
        private Telerik.WinControls.UI.RadLabel lblSummeAbzuege;
        private Telerik.WinControls.UI.RadLabel lblIST;
        private Telerik.WinControls.UI.RadLabel lblSOLL;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private System.Windows.Forms.Panel panel1;
        private Telerik.WinControls.UI.RadCheckBox cbMain;
    }
}
