namespace AsBer.UserControls
{
    partial class SDQualitaetsabzuegeControl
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

        /// <summary>
        /// Erforderliche Methode für die Designerunterstützung.
        /// Der Inhalt der Methode darf nicht mit dem Code-Editor geändert werden.
        /// </summary>
        private void InitializeComponent()
        {
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblVonBisHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblSumAbzug = new Telerik.WinControls.UI.RadLabel();
            this.lblIST = new Telerik.WinControls.UI.RadLabel();
            this.lblSOLL = new Telerik.WinControls.UI.RadLabel();
            this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxAbzug = new Telerik.WinControls.UI.RadLabel();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblVonBisHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSumAbzug)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxAbzug)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.BackColor = System.Drawing.Color.White;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 3;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90F));
            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblVonBisHeader, 0, 1);
            this.tlpMain.Controls.Add(this.lblSumAbzug, 0, 3);
            this.tlpMain.Controls.Add(this.lblIST, 0, 4);
            this.tlpMain.Controls.Add(this.lblSOLL, 1, 4);
            this.tlpMain.Controls.Add(this.radLabel3, 2, 4);
            this.tlpMain.Controls.Add(this.lblMaxAbzug, 0, 2);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 6;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.Size = new System.Drawing.Size(274, 177);
            this.tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblHeader, 3);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(272, 35);
            this.lblHeader.TabIndex = 2;
            this.lblHeader.Text = "Summe Qualitätsabzüge Schicht";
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
            this.lblVonBisHeader.Size = new System.Drawing.Size(272, 25);
            this.lblVonBisHeader.TabIndex = 0;
            this.lblVonBisHeader.Text = "Deckelung des Qualitätsabzuges";
            this.lblVonBisHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSumAbzug
            // 
            this.lblSumAbzug.AutoSize = false;
            this.lblSumAbzug.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSumAbzug, 3);
            this.lblSumAbzug.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSumAbzug.EnableTheming = false;
            this.lblSumAbzug.Location = new System.Drawing.Point(1, 89);
            this.lblSumAbzug.Margin = new System.Windows.Forms.Padding(0);
            this.lblSumAbzug.Name = "lblSumAbzug";
            this.lblSumAbzug.Size = new System.Drawing.Size(272, 25);
            this.lblSumAbzug.TabIndex = 5;
            this.lblSumAbzug.Text = "<html>Summe verrechenbare Abzüge<br/><b>125785</b></html>";
            this.lblSumAbzug.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblIST
            // 
            this.lblIST.AutoSize = false;
            this.lblIST.BackColor = System.Drawing.Color.White;
            this.lblIST.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblIST.EnableTheming = false;
            this.lblIST.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblIST.Location = new System.Drawing.Point(1, 115);
            this.lblIST.Margin = new System.Windows.Forms.Padding(0);
            this.lblIST.Name = "lblIST";
            this.tlpMain.SetRowSpan(this.lblIST, 2);
            this.lblIST.Size = new System.Drawing.Size(90, 61);
            this.lblIST.TabIndex = 5;
            this.lblIST.Text = "Summe ermittelte Abzüge";
            this.lblIST.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSOLL
            // 
            this.lblSOLL.AutoSize = false;
            this.lblSOLL.BackColor = System.Drawing.Color.White;
            this.lblSOLL.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSOLL.EnableTheming = false;
            this.lblSOLL.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSOLL.Location = new System.Drawing.Point(92, 115);
            this.lblSOLL.Margin = new System.Windows.Forms.Padding(0);
            this.lblSOLL.Name = "lblSOLL";
            this.tlpMain.SetRowSpan(this.lblSOLL, 2);
            this.lblSOLL.Size = new System.Drawing.Size(90, 61);
            this.lblSOLL.TabIndex = 5;
            this.lblSOLL.Text = "Maximaler Abzug";
            this.lblSOLL.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel3
            // 
            this.radLabel3.AutoSize = false;
            this.radLabel3.BackColor = System.Drawing.Color.White;
            this.radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel3.EnableTheming = false;
            this.radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel3.Location = new System.Drawing.Point(183, 115);
            this.radLabel3.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel3.Name = "radLabel3";
            this.tlpMain.SetRowSpan(this.radLabel3, 2);
            this.radLabel3.Size = new System.Drawing.Size(90, 61);
            this.radLabel3.TabIndex = 5;
            this.radLabel3.Text = "Verrechen- barer Abzug";
            this.radLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxAbzug
            // 
            this.lblMaxAbzug.AutoSize = false;
            this.lblMaxAbzug.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblMaxAbzug, 3);
            this.lblMaxAbzug.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxAbzug.EnableTheming = false;
            this.lblMaxAbzug.Location = new System.Drawing.Point(1, 63);
            this.lblMaxAbzug.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxAbzug.Name = "lblMaxAbzug";
            this.lblMaxAbzug.Size = new System.Drawing.Size(272, 25);
            this.lblMaxAbzug.TabIndex = 5;
            this.lblMaxAbzug.Text = "Maximaler Qualitätsabzug = 50,0 %";
            this.lblMaxAbzug.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // SDQualitaetsabzuegeControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "SDQualitaetsabzuegeControl";
            this.Size = new System.Drawing.Size(274, 177);
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblVonBisHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSumAbzug)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxAbzug)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel              lblHeader;
        private Telerik.WinControls.UI.RadLabel              lblVonBisHeader;
        private Telerik.WinControls.UI.RadLabel              lblSumAbzug;
        private Telerik.WinControls.UI.RadLabel              lblMaxAbzug;
        private Telerik.WinControls.UI.RadLabel              lblIST;
        private Telerik.WinControls.UI.RadLabel              lblSOLL;
        private Telerik.WinControls.UI.RadLabel              radLabel3;
        private double dblMaxAbzug;
        private double dblSumAbzug;
        private double dblEinheitspreis;
    }
}
