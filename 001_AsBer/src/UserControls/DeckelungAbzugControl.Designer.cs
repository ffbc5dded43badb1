namespace AsBer.UserControls
{
    partial class DeckelungAbzugControl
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
            lblAbzug = new Telerik.WinControls.UI.RadLabel();
            lblAbzugRVS = new Telerik.WinControls.UI.RadLabel();
            seAbzug = new ZenmeVia.RadSpinEditorEnhanced();
            pnlDummy = new System.Windows.Forms.Panel();
            lblAbzugHeader = new Telerik.WinControls.UI.RadLabel();
            tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)lblHeader).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblAbzug).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblAbzugRVS).BeginInit();
            ((System.ComponentModel.ISupportInitialize)seAbzug).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblAbzugHeader).BeginInit();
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
            tlpMain.Controls.Add(lblAbzugHeader, 1, 1);
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(radLabel5, 0, 3);
            tlpMain.Controls.Add(radLabel6, 0, 2);
            tlpMain.Controls.Add(radLabel3, 0, 4);
            tlpMain.Controls.Add(lblAbzug, 1, 4);
            tlpMain.Controls.Add(lblAbzugRVS, 1, 2);
            tlpMain.Controls.Add(seAbzug, 1, 3);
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
            lblHeader.Text = "Deckelung der Qualitätsabzüge";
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
            radLabel6.Text = "Werte gemäß RVS";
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
            // lblAbzug
            // 
            lblAbzug.AutoSize = false;
            lblAbzug.Dock = System.Windows.Forms.DockStyle.Fill;
            lblAbzug.EnableTheming = false;
            lblAbzug.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblAbzug.ForeColor = System.Drawing.Color.FromArgb(16, 110, 190);
            lblAbzug.Location = new System.Drawing.Point(162, 95);
            lblAbzug.Margin = new System.Windows.Forms.Padding(0);
            lblAbzug.Name = "lblAbzug";
            lblAbzug.Size = new System.Drawing.Size(160, 27);
            lblAbzug.TabIndex = 0;
            lblAbzug.Text = "0";
            lblAbzug.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAbzugRVS
            // 
            lblAbzugRVS.AutoSize = false;
            lblAbzugRVS.Dock = System.Windows.Forms.DockStyle.Fill;
            lblAbzugRVS.Location = new System.Drawing.Point(162, 46);
            lblAbzugRVS.Margin = new System.Windows.Forms.Padding(0);
            lblAbzugRVS.Name = "lblAbzugRVS";
            lblAbzugRVS.Size = new System.Drawing.Size(160, 20);
            lblAbzugRVS.TabIndex = 2;
            lblAbzugRVS.Text = "0";
            lblAbzugRVS.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // seAbzug
            // 
            seAbzug.Anchor = System.Windows.Forms.AnchorStyles.None;
            seAbzug.AutoSize = false;
            seAbzug.DecimalPlaces = 1;
            seAbzug.EnableNullValueInput = true;
            seAbzug.Location = new System.Drawing.Point(210, 70);
            seAbzug.Name = "seAbzug";
            seAbzug.Size = new System.Drawing.Size(63, 21);
            seAbzug.TabIndex = 3;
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
            // lblAbzugHeader
            // 
            lblAbzugHeader.AutoSize = false;
            lblAbzugHeader.BackColor = System.Drawing.Color.White;
            lblAbzugHeader.EnableTheming = false;
            lblAbzugHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblAbzugHeader.Location = new System.Drawing.Point(162, 24);
            lblAbzugHeader.Margin = new System.Windows.Forms.Padding(0);
            lblAbzugHeader.Name = "lblAbzugHeader";
            lblAbzugHeader.Size = new System.Drawing.Size(160, 20);
            lblAbzugHeader.TabIndex = 6;
            lblAbzugHeader.Text = "Max. Abzug [%]";
            lblAbzugHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // DeckelungAbzugControl
            // 
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Margin = new System.Windows.Forms.Padding(0);
            Name = "DeckelungAbzugControl";
            Size = new System.Drawing.Size(558, 123);
            tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)lblHeader).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel5).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel6).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel3).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblAbzug).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblAbzugRVS).EndInit();
            ((System.ComponentModel.ISupportInitialize)seAbzug).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblAbzugHeader).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel radLabel3;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel lblAbzug;
        private Telerik.WinControls.UI.RadLabel lblAbzugRVS;
        private ZenmeVia.RadSpinEditorEnhanced seAbzug;
        private System.Windows.Forms.Panel pnlDummy;
        private Telerik.WinControls.UI.RadLabel lblAbzugHeader;
    }
}
