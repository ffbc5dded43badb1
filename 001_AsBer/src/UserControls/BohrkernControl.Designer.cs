namespace AsBer.UserControls
{
    partial class BohrkernControl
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

        private void InitializeComponent()
        {
            this.tlp = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblHeaderSpacer = new Telerik.WinControls.UI.RadLabel();
            this.lblIST = new Telerik.WinControls.UI.RadLabel();
            this.lblGesamtflaeche = new Telerik.WinControls.UI.RadLabel();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.btnPrueflosflaeche = new Telerik.WinControls.UI.RadButton();
            this.btnSelectAllMGA = new Telerik.WinControls.UI.RadButton();
            this.tlpData = new ZenmeVia.TableLayoutPanelEnhanced();
            this.tlp.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeaderSpacer)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGesamtflaeche)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnPrueflosflaeche)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnSelectAllMGA)).BeginInit();
            this.SuspendLayout();
            // 
            // tlp
            // 
            this.tlp.AutoSize = true;
            this.tlp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlp.ColumnCount = 4;
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140F));
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250F));
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlp.Controls.Add(this.lblHeaderSpacer, 3, 0);
            this.tlp.Controls.Add(this.lblIST, 0, 0);
            this.tlp.Controls.Add(this.lblGesamtflaeche, 1, 0);
            this.tlp.Controls.Add(this.radLabel2, 2, 0);
            this.tlp.Controls.Add(this.btnPrueflosflaeche, 1, 1);
            this.tlp.Controls.Add(this.btnSelectAllMGA, 2, 1);
            this.tlp.Dock = System.Windows.Forms.DockStyle.Top;
            this.tlp.Location = new System.Drawing.Point(0, 0);
            this.tlp.Margin = new System.Windows.Forms.Padding(0);
            this.tlp.Name = "tlp";
            this.tlp.RowCount = 2;
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.Size = new System.Drawing.Size(470, 80);
            this.tlp.TabIndex = 0;
            // 
            // lblHeaderSpacer
            // 
            this.lblHeaderSpacer.AutoSize = false;
            this.lblHeaderSpacer.BackColor = System.Drawing.Color.White;
            this.lblHeaderSpacer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeaderSpacer.EnableTheming = false;
            this.lblHeaderSpacer.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblHeaderSpacer.Location = new System.Drawing.Point(469, 1);
            this.lblHeaderSpacer.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeaderSpacer.Name = "lblHeaderSpacer";
            this.tlp.SetRowSpan(this.lblHeaderSpacer, 2);
            this.lblHeaderSpacer.Size = new System.Drawing.Size(1, 78);
            this.lblHeaderSpacer.TabIndex = 8;
            this.lblHeaderSpacer.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblIST
            // 
            this.lblIST.AutoSize = false;
            this.lblIST.BackColor = System.Drawing.Color.White;
            this.lblIST.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblIST.EnableTheming = false;
            this.lblIST.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblIST.Location = new System.Drawing.Point(1, 1);
            this.lblIST.Margin = new System.Windows.Forms.Padding(0);
            this.lblIST.Name = "lblIST";
            this.tlp.SetRowSpan(this.lblIST, 2);
            this.lblIST.Size = new System.Drawing.Size(75, 78);
            this.lblIST.TabIndex = 6;
            this.lblIST.Text = "Bohrkern";
            this.lblIST.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblGesamtflaeche
            // 
            this.lblGesamtflaeche.AutoSize = false;
            this.lblGesamtflaeche.BackColor = System.Drawing.Color.White;
            this.lblGesamtflaeche.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblGesamtflaeche.EnableTheming = false;
            this.lblGesamtflaeche.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblGesamtflaeche.Location = new System.Drawing.Point(77, 1);
            this.lblGesamtflaeche.Margin = new System.Windows.Forms.Padding(0);
            this.lblGesamtflaeche.Name = "lblGesamtflaeche";
            this.lblGesamtflaeche.Size = new System.Drawing.Size(140, 47);
            this.lblGesamtflaeche.TabIndex = 6;
            this.lblGesamtflaeche.Text = "<html>Prüflosfläche [m²]<br /><span style=\"color: red\">Summe: 234.567,12 m²</span></html>";
            this.lblGesamtflaeche.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel2
            // 
            this.radLabel2.AutoSize = false;
            this.radLabel2.BackColor = System.Drawing.Color.White;
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.EnableTheming = false;
            this.radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel2.Location = new System.Drawing.Point(218, 1);
            this.radLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(250, 47);
            this.radLabel2.TabIndex = 6;
            this.radLabel2.Text = "Auswahl\r\nMischgut-\r\nuntersuchung";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnPrueflosflaeche
            // 
            this.btnPrueflosflaeche.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.btnPrueflosflaeche.Location = new System.Drawing.Point(92, 52);
            this.btnPrueflosflaeche.Name = "btnPrueflosflaeche";
            this.btnPrueflosflaeche.Size = new System.Drawing.Size(110, 24);
            this.btnPrueflosflaeche.TabIndex = 7;
            this.btnPrueflosflaeche.Text = "Fläche aufteilen";
            this.btnPrueflosflaeche.Click += new System.EventHandler(this.btnPrueflosflaeche_Click);
            // 
            // btnSelectAllMGA
            // 
            this.btnSelectAllMGA.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.btnSelectAllMGA.Location = new System.Drawing.Point(254, 52);
            this.btnSelectAllMGA.Name = "btnSelectAllMGA";
            this.btnSelectAllMGA.Size = new System.Drawing.Size(178, 24);
            this.btnSelectAllMGA.TabIndex = 7;
            this.btnSelectAllMGA.Text = "Für alle BK alle MGU auswählen";
            this.btnSelectAllMGA.Click += new System.EventHandler(this.btnSelectAllMGA_Click);
            // 
            // tlpData
            // 
            this.tlpData.AutoSize = true;
            this.tlpData.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpData.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpData.ColumnCount = 4;
            this.tlpData.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpData.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140F));
            this.tlpData.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250F));
            this.tlpData.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpData.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpData.Location = new System.Drawing.Point(0, 80);
            this.tlpData.Margin = new System.Windows.Forms.Padding(0);
            this.tlpData.Name = "tlpData";
            this.tlpData.RowCount = 1;
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpData.Size = new System.Drawing.Size(470, 27);
            this.tlpData.TabIndex = 1;
            // 
            // BohrkernControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tlpData);
            this.Controls.Add(this.tlp);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "BohrkernControl";
            this.Size = new System.Drawing.Size(470, 107);
            this.tlp.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblHeaderSpacer)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGesamtflaeche)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnPrueflosflaeche)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnSelectAllMGA)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private ZenmeVia.TableLayoutPanelEnhanced tlp;
        private Telerik.WinControls.UI.RadLabel lblIST;
        private Telerik.WinControls.UI.RadLabel lblGesamtflaeche;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private Telerik.WinControls.UI.RadButton btnPrueflosflaeche;
        private Telerik.WinControls.UI.RadButton btnSelectAllMGA;
        private Telerik.WinControls.UI.RadLabel lblHeaderSpacer;
        private ZenmeVia.TableLayoutPanelEnhanced tlpData;
    }
}
