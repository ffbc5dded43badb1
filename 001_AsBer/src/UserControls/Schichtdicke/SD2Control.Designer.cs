namespace AsBer.UserControls.Schichtdicke
{
    partial class SD2Control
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
            this.tlpBohrkern = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblBohrkernHeader = new Telerik.WinControls.UI.RadLabel();
            this.pnlBohrkern = new System.Windows.Forms.Panel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.sdSchichtverbundInputControl = new AsBer.UserControls.Schichtdicke.SDSchichtverbundInputControl();
            this.sdHohlraumgehaltInputControl = new AsBer.UserControls.Schichtdicke.SDHohlraumgehaltInputControl();
            this.sdQualitaetsabzuegeControl = new AsBer.UserControls.SDQualitaetsabzuegeControl();
            this.tlpMain.SuspendLayout();
            this.tlpBohrkern.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblBohrkernHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.ColumnCount = 4;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.Controls.Add(this.tlpBohrkern, 0, 0);
            this.tlpMain.Controls.Add(this.sdSchichtverbundInputControl, 1, 0);
            this.tlpMain.Controls.Add(this.sdHohlraumgehaltInputControl, 2, 0);
            this.tlpMain.Controls.Add(this.sdQualitaetsabzuegeControl, 3, 0);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 1;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.Size = new System.Drawing.Size(1072, 177);
            this.tlpMain.TabIndex = 0;
            // 
            // tlpBohrkern
            // 
            this.tlpBohrkern.AutoSize = true;
            this.tlpBohrkern.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpBohrkern.BackColor = System.Drawing.Color.White;
            this.tlpBohrkern.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpBohrkern.ColumnCount = 1;
            this.tlpBohrkern.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpBohrkern.Controls.Add(this.lblBohrkernHeader, 0, 0);
            this.tlpBohrkern.Controls.Add(this.pnlBohrkern, 0, 1);
            this.tlpBohrkern.Controls.Add(this.radLabel1, 0, 4);
            this.tlpBohrkern.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpBohrkern.Location = new System.Drawing.Point(0, 0);
            this.tlpBohrkern.Margin = new System.Windows.Forms.Padding(0);
            this.tlpBohrkern.Name = "tlpBohrkern";
            this.tlpBohrkern.RowCount = 6;
            this.tlpBohrkern.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpBohrkern.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpBohrkern.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpBohrkern.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpBohrkern.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpBohrkern.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpBohrkern.Size = new System.Drawing.Size(77, 177);
            this.tlpBohrkern.TabIndex = 0;
            // 
            // lblBohrkernHeader
            // 
            this.lblBohrkernHeader.AutoSize = false;
            this.lblBohrkernHeader.BackColor = System.Drawing.Color.White;
            this.lblBohrkernHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblBohrkernHeader.EnableTheming = false;
            this.lblBohrkernHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblBohrkernHeader.Location = new System.Drawing.Point(1, 1);
            this.lblBohrkernHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblBohrkernHeader.Name = "lblBohrkernHeader";
            this.lblBohrkernHeader.Size = new System.Drawing.Size(75, 35);
            this.lblBohrkernHeader.TabIndex = 0;
            this.lblBohrkernHeader.Text = "Bohrkern";
            this.lblBohrkernHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlBohrkern
            // 
            this.pnlBohrkern.BackColor = System.Drawing.Color.White;
            this.pnlBohrkern.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlBohrkern.Location = new System.Drawing.Point(1, 37);
            this.pnlBohrkern.Margin = new System.Windows.Forms.Padding(0);
            this.pnlBohrkern.Name = "pnlBohrkern";
            this.tlpBohrkern.SetRowSpan(this.pnlBohrkern, 3);
            this.pnlBohrkern.Size = new System.Drawing.Size(75, 77);
            this.pnlBohrkern.TabIndex = 1;
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.BackColor = System.Drawing.Color.White;
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel1.Location = new System.Drawing.Point(1, 115);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.tlpBohrkern.SetRowSpan(this.radLabel1, 2);
            this.radLabel1.Size = new System.Drawing.Size(75, 61);
            this.radLabel1.TabIndex = 2;
            this.radLabel1.Text = "Bezeichnung";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // sdSchichtverbundInputControl
            // 
            this.sdSchichtverbundInputControl.AutoSize = true;
            this.sdSchichtverbundInputControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdSchichtverbundInputControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdSchichtverbundInputControl.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.sdSchichtverbundInputControl.IsEnabled = true;
            this.sdSchichtverbundInputControl.Location = new System.Drawing.Point(77, 0);
            this.sdSchichtverbundInputControl.Margin = new System.Windows.Forms.Padding(0);
            this.sdSchichtverbundInputControl.Name = "sdSchichtverbundInputControl";
            this.sdSchichtverbundInputControl.Size = new System.Drawing.Size(305, 177);
            this.sdSchichtverbundInputControl.TabIndex = 1;
            // 
            // sdHohlraumgehaltInputControl
            // 
            this.sdHohlraumgehaltInputControl.AutoSize = true;
            this.sdHohlraumgehaltInputControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdHohlraumgehaltInputControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdHohlraumgehaltInputControl.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.sdHohlraumgehaltInputControl.IsEnabled = true;
            this.sdHohlraumgehaltInputControl.Location = new System.Drawing.Point(382, 0);
            this.sdHohlraumgehaltInputControl.Margin = new System.Windows.Forms.Padding(0);
            this.sdHohlraumgehaltInputControl.Name = "sdHohlraumgehaltInputControl";
            this.sdHohlraumgehaltInputControl.Size = new System.Drawing.Size(416, 177);
            this.sdHohlraumgehaltInputControl.TabIndex = 2;
            // 
            // sdQualitaetsabzuegeControl
            // 
            this.sdQualitaetsabzuegeControl.AutoSize = true;
            this.sdQualitaetsabzuegeControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdQualitaetsabzuegeControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdQualitaetsabzuegeControl.Einheitspreis = 0D;
            this.sdQualitaetsabzuegeControl.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.sdQualitaetsabzuegeControl.MaxAbzug = 0D;
            this.sdQualitaetsabzuegeControl.SumAbzug = 0D;
            this.sdQualitaetsabzuegeControl.Location = new System.Drawing.Point(798, 0);
            this.sdQualitaetsabzuegeControl.Margin = new System.Windows.Forms.Padding(0);
            this.sdQualitaetsabzuegeControl.Name = "sdQualitaetsabzuegeControl";
            this.sdQualitaetsabzuegeControl.Size = new System.Drawing.Size(274, 177);
            this.sdQualitaetsabzuegeControl.TabIndex = 3;
            // 
            // SD2Control
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "SD2Control";
            this.Size = new System.Drawing.Size(1072, 177);
            this.tlpMain.ResumeLayout(false);
            this.tlpMain.PerformLayout();
            this.tlpBohrkern.ResumeLayout(false);
            this.tlpBohrkern.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblBohrkernHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private ZenmeVia.TableLayoutPanelEnhanced tlpBohrkern;
        private Telerik.WinControls.UI.RadLabel lblBohrkernHeader;
        private System.Windows.Forms.Panel pnlBohrkern;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private AsBer.UserControls.Schichtdicke.SDSchichtverbundInputControl sdSchichtverbundInputControl;
        private AsBer.UserControls.Schichtdicke.SDHohlraumgehaltInputControl sdHohlraumgehaltInputControl;
        private AsBer.UserControls.SDQualitaetsabzuegeControl sdQualitaetsabzuegeControl;
    }
}
