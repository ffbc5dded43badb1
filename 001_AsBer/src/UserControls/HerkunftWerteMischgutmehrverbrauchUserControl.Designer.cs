namespace AsBer.UserControls
{
    partial class HerkunftWerteMischgutmehrverbrauchUserControl
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose( bool disposing )
        {
            if ( disposing && ( components != null ) )
            {
                components.Dispose();
            }
            base.Dispose( disposing );
        }

        #region Komponenten-Designer generierter Code

        private void InitializeComponent()
        {
            tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            lblHeader = new Telerik.WinControls.UI.RadLabel();
            radLabel5 = new Telerik.WinControls.UI.RadLabel();
            radLabel6 = new Telerik.WinControls.UI.RadLabel();
            radLabel3 = new Telerik.WinControls.UI.RadLabel();
            lblSollwert = new Telerik.WinControls.UI.RadLabel();
            lblSollwertRVS = new Telerik.WinControls.UI.RadLabel();
            seSollwert = new ZenmeVia.RadSpinEditorEnhanced();
            pnlDummy = new System.Windows.Forms.Panel();
            radLabel2 = new Telerik.WinControls.UI.RadLabel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)lblHeader).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblSollwert).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblSollwertRVS).BeginInit();
            ((System.ComponentModel.ISupportInitialize)seSollwert).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel2).BeginInit();
            SuspendLayout();
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 3;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            tlpMain.Controls.Add(radLabel2, 1, 1);
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(radLabel5, 0, 3);
            tlpMain.Controls.Add(radLabel6, 0, 2);
            tlpMain.Controls.Add(radLabel3, 0, 4);
            tlpMain.Controls.Add(lblSollwert, 1, 4);
            tlpMain.Controls.Add(lblSollwertRVS, 1, 2);
            tlpMain.Controls.Add(seSollwert, 1, 3);
            tlpMain.Controls.Add(pnlDummy, 2, 1);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 5;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            tlpMain.Size = new System.Drawing.Size(558, 123);
            tlpMain.TabIndex = 0;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.FromArgb(191, 4, 24);
            tlpMain.SetColumnSpan(lblHeader, 3);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            lblHeader.ForeColor = System.Drawing.Color.White;
            lblHeader.Location = new System.Drawing.Point(1, 1);
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(556, 22);
            lblHeader.TabIndex = 0;
            lblHeader.Text = "Mischgutmehrverbrauch";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            radLabel5.AutoSize = false;
            radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel5.Location = new System.Drawing.Point(1, 67);
            radLabel5.Margin = new System.Windows.Forms.Padding(0);
            radLabel5.Name = "radLabel5";
            radLabel5.Size = new System.Drawing.Size(160, 27);
            radLabel5.TabIndex = 0;
            radLabel5.Text = "Werte gemäß Bauvertrag";
            // 
            // radLabel6
            // 
            radLabel6.AutoSize = false;
            radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel6.Location = new System.Drawing.Point(1, 46);
            radLabel6.Margin = new System.Windows.Forms.Padding(0);
            radLabel6.Name = "radLabel6";
            radLabel6.Size = new System.Drawing.Size(160, 20);
            radLabel6.TabIndex = 0;
            radLabel6.Text = "Max. Vergütung gemäß RVS";
            // 
            // radLabel3
            // 
            radLabel3.AutoSize = false;
            radLabel3.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel3.EnableTheming = false;
            radLabel3.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel3.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            radLabel3.Location = new System.Drawing.Point(1, 95);
            radLabel3.Margin = new System.Windows.Forms.Padding(0);
            radLabel3.Name = "radLabel3";
            radLabel3.Size = new System.Drawing.Size(160, 27);
            radLabel3.TabIndex = 0;
            radLabel3.Text = "Maßgebliche Werte";
            // 
            // lblSollwert
            // 
            lblSollwert.AutoSize = false;
            lblSollwert.Dock = System.Windows.Forms.DockStyle.Fill;
            lblSollwert.EnableTheming = false;
            lblSollwert.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblSollwert.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            lblSollwert.Location = new System.Drawing.Point(162, 95);
            lblSollwert.Margin = new System.Windows.Forms.Padding(0);
            lblSollwert.Name = "lblSollwert";
            lblSollwert.Size = new System.Drawing.Size(160, 27);
            lblSollwert.TabIndex = 0;
            lblSollwert.Text = "0";
            lblSollwert.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwertRVS
            // 
            lblSollwertRVS.AutoSize = false;
            lblSollwertRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            lblSollwertRVS.Location = new System.Drawing.Point(162, 46);
            lblSollwertRVS.Margin = new System.Windows.Forms.Padding(0);
            lblSollwertRVS.Name = "lblSollwertRVS";
            lblSollwertRVS.Size = new System.Drawing.Size(160, 20);
            lblSollwertRVS.TabIndex = 2;
            lblSollwertRVS.Text = "0";
            lblSollwertRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seSollwert
            // 
            seSollwert.Anchor = System.Windows.Forms.AnchorStyles.None;
            seSollwert.AutoSize = false;
            seSollwert.DecimalPlaces = 1;
            seSollwert.EnableNullValueInput = true;
            seSollwert.Location = new System.Drawing.Point(210, 70);
            seSollwert.Name = "seSollwert";
            seSollwert.Size = new System.Drawing.Size(63, 21);
            seSollwert.TabIndex = 3;
            // 
            // pnlDummy
            // 
            pnlDummy.Dock = System.Windows.Forms.DockStyle.Fill;
            pnlDummy.Location = new System.Drawing.Point(323, 24);
            pnlDummy.Margin = new System.Windows.Forms.Padding(0);
            pnlDummy.Name = "pnlDummy";
            tlpMain.SetRowSpan(pnlDummy, 4);
            pnlDummy.Size = new System.Drawing.Size(234, 98);
            pnlDummy.TabIndex = 5;
            // 
            // radLabel2
            // 
            radLabel2.AutoSize = false;
            radLabel2.BackColor = System.Drawing.Color.White;
            radLabel2.EnableTheming = false;
            radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel2.Location = new System.Drawing.Point(162, 24);
            radLabel2.Margin = new System.Windows.Forms.Padding(0);
            radLabel2.Name = "radLabel2";
            radLabel2.Size = new System.Drawing.Size(160, 20);
            radLabel2.TabIndex = 6;
            radLabel2.Text = "Mischgutmehrverbrauch [%]";
            radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // HerkunftWerteMischgutmehrverbrauchUserControl
            // 
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Margin = new System.Windows.Forms.Padding(0);
            Name = "HerkunftWerteMischgutmehrverbrauchUserControl";
            Size = new System.Drawing.Size(558, 123);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)lblHeader).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel5).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel6).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel3).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblSollwert).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblSollwertRVS).EndInit();
            ((System.ComponentModel.ISupportInitialize)seSollwert).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel2).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel lblSollwert;
        private Telerik.WinControls.UI.RadLabel lblSollwertRVS;
        private ZenmeVia.RadSpinEditorEnhanced seSollwert;
        private System.Windows.Forms.Panel pnlDummy;
        private Telerik.WinControls.UI.RadLabel radLabel2;
    }
}
