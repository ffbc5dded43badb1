namespace AsBer.UserControls.MGA
{
    partial class MGAFlaecheOverviewControl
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
            this.lblMGAHEader = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.lblGesamtflaeche = new Telerik.WinControls.UI.RadLabel();
            this.btnPrueflosflaeche = new Telerik.WinControls.UI.RadButton();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.tlp.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblMGAHEader)).BeginInit();
            this.lblMGAHEader.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGesamtflaeche)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnPrueflosflaeche)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            this.SuspendLayout();
            // 
            // tlp
            // 
            this.tlp.AutoSize = true;
            this.tlp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlp.ColumnCount = 3;
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlp.Controls.Add(this.lblMGAHEader, 0, 0);
            this.tlp.Controls.Add(this.lblGesamtflaeche, 2, 0);
            this.tlp.Controls.Add(this.btnPrueflosflaeche, 2, 1);
            this.tlp.Controls.Add(this.radLabel3, 1, 0);
            this.tlp.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlp.Location = new System.Drawing.Point(0, 0);
            this.tlp.Margin = new System.Windows.Forms.Padding(0);
            this.tlp.Name = "tlp";
            this.tlp.RowCount = 2;
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.Size = new System.Drawing.Size(374, 68);
            this.tlp.TabIndex = 0;
            // 
            // lblMGAHEader
            // 
            this.lblMGAHEader.AutoSize = false;
            this.lblMGAHEader.BackColor = System.Drawing.Color.White;
            this.lblMGAHEader.Controls.Add(this.radLabel1);
            this.lblMGAHEader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMGAHEader.EnableTheming = false;
            this.lblMGAHEader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblMGAHEader.Location = new System.Drawing.Point(1, 1);
            this.lblMGAHEader.Margin = new System.Windows.Forms.Padding(0);
            this.lblMGAHEader.Name = "lblMGAHEader";
            this.tlp.SetRowSpan(this.lblMGAHEader, 2);
            this.lblMGAHEader.Size = new System.Drawing.Size(80, 66);
            this.lblMGAHEader.TabIndex = 6;
            this.lblMGAHEader.Text = "Mischgut-\r\nuntersuchung";
            this.lblMGAHEader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.BackColor = System.Drawing.Color.White;
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel1.Location = new System.Drawing.Point(0, 0);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.radLabel1.Size = new System.Drawing.Size(80, 66);
            this.radLabel1.TabIndex = 7;
            this.radLabel1.Text = "Mischgut-\r\nuntersuchung";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblGesamtflaeche
            // 
            this.lblGesamtflaeche.AutoSize = false;
            this.lblGesamtflaeche.BackColor = System.Drawing.Color.White;
            this.lblGesamtflaeche.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblGesamtflaeche.EnableTheming = false;
            this.lblGesamtflaeche.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblGesamtflaeche.Location = new System.Drawing.Point(233, 1);
            this.lblGesamtflaeche.Margin = new System.Windows.Forms.Padding(0);
            this.lblGesamtflaeche.Name = "lblGesamtflaeche";
            this.lblGesamtflaeche.Size = new System.Drawing.Size(140, 35);
            this.lblGesamtflaeche.TabIndex = 6;
            this.lblGesamtflaeche.Text = "<html>Prüflosfläche [m²]<br /><span style=\"color: red\">Summe: 234.567,12 m²</span></html>";
            this.lblGesamtflaeche.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnPrueflosflaeche
            // 
            this.btnPrueflosflaeche.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.btnPrueflosflaeche.Location = new System.Drawing.Point(248, 40);
            this.btnPrueflosflaeche.Name = "btnPrueflosflaeche";
            this.btnPrueflosflaeche.Size = new System.Drawing.Size(110, 24);
            this.btnPrueflosflaeche.TabIndex = 7;
            this.btnPrueflosflaeche.Text = "Fläche aufteilen";
            this.btnPrueflosflaeche.Click += new System.EventHandler(this.btnPrueflosflaeche_Click);
            // 
            // radLabel3
            // 
            this.radLabel3.AutoSize = false;
            this.radLabel3.BackColor = System.Drawing.Color.White;
            this.radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel3.EnableTheming = false;
            this.radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel3.Location = new System.Drawing.Point(82, 1);
            this.radLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel3.Name = "radLabel3";
            this.tlp.SetRowSpan(this.radLabel3, 2);
            this.radLabel3.Size = new System.Drawing.Size(150, 66);
            this.radLabel3.TabIndex = 8;
            this.radLabel3.Text = "Optionale\r\nBezeichnung /\r\nPrüfbericht-Nr.\r\n";
            this.radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // MGAFlaecheOverviewControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tlp);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "MGAFlaecheOverviewControl";
            this.Size = new System.Drawing.Size(374, 68);
            this.tlp.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblMGAHEader)).EndInit();
            this.lblMGAHEader.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblGesamtflaeche)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnPrueflosflaeche)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private ZenmeVia.TableLayoutPanelEnhanced tlp;
        private Telerik.WinControls.UI.RadLabel lblMGAHEader;
        private Telerik.WinControls.UI.RadLabel lblGesamtflaeche;
        private Telerik.WinControls.UI.RadButton btnPrueflosflaeche;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel radLabel3;
    }
}
