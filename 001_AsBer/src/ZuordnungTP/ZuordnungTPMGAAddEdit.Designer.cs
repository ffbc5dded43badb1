namespace AsBer.ZuordnungTP
{
	partial class ZuordnungTPMGAAddEdit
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
			this.pnlMain = new Telerik.WinControls.UI.RadScrollablePanel();
			this.tlpMGABK = new System.Windows.Forms.TableLayoutPanel();
			this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
			this.bohrkernControl = new AsBer.UserControls.BohrkernControl();
			this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
			this.mgaControl = new AsBer.UserControls.MGA.MGAFlaecheOverviewControl();
			this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
			this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
			this.ddlTyppruefung = new ZenmeVia.RadDropDownListEnhanced();
			this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
			this.lblSchicht = new Telerik.WinControls.UI.RadLabel();
			this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
			this.ddlProbenCount = new ZenmeVia.RadDropDownListEnhanced();
			this.tbAnmerkung = new Telerik.WinControls.UI.RadTextBoxControl();
			((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pnlMain)).BeginInit();
			this.pnlMain.PanelContainer.SuspendLayout();
			this.pnlMain.SuspendLayout();
			this.tlpMGABK.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
			this.tlpMain.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ddlTyppruefung)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ddlProbenCount)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
			this.SuspendLayout();
			// 
			// btnOK
			// 
			this.btnOK.Location = new System.Drawing.Point(426, 701);
			// 
			// btnCancel
			// 
			this.btnCancel.Location = new System.Drawing.Point(518, 701);
			// 
			// pnlMain
			// 
			this.pnlMain.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.pnlMain.Location = new System.Drawing.Point(12, 12);
			this.pnlMain.Name = "pnlMain";
			// 
			// pnlMain.PanelContainer
			// 
			this.pnlMain.PanelContainer.Controls.Add(this.tlpMGABK);
			this.pnlMain.PanelContainer.Controls.Add(this.tlpMain);
			this.pnlMain.PanelContainer.Size = new System.Drawing.Size(990, 681);
			this.pnlMain.Size = new System.Drawing.Size(992, 683);
			this.pnlMain.TabIndex = 1;
			// 
			// tlpMGABK
			// 
			this.tlpMGABK.AutoSize = true;
			this.tlpMGABK.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.tlpMGABK.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
			this.tlpMGABK.ColumnCount = 2;
			this.tlpMGABK.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpMGABK.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpMGABK.Controls.Add(this.radLabel4, 0, 0);
			this.tlpMGABK.Controls.Add(this.bohrkernControl, 1, 1);
			this.tlpMGABK.Controls.Add(this.radLabel5, 1, 0);
			this.tlpMGABK.Controls.Add(this.mgaControl, 0, 1);
			this.tlpMGABK.Location = new System.Drawing.Point(-1, 84);
			this.tlpMGABK.Name = "tlpMGABK";
			this.tlpMGABK.RowCount = 2;
			this.tlpMGABK.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.tlpMGABK.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpMGABK.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.tlpMGABK.Size = new System.Drawing.Size(706, 91);
			this.tlpMGABK.TabIndex = 4;
			// 
			// radLabel4
			// 
			this.radLabel4.AutoSize = false;
			this.radLabel4.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
			this.radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
			this.radLabel4.Font = new System.Drawing.Font("Segoe UI", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.radLabel4.ForeColor = System.Drawing.Color.White;
			this.radLabel4.Location = new System.Drawing.Point(1, 1);
			this.radLabel4.Margin = new System.Windows.Forms.Padding(0);
			this.radLabel4.Name = "radLabel4";
			this.radLabel4.Size = new System.Drawing.Size(374, 20);
			this.radLabel4.TabIndex = 4;
			this.radLabel4.Text = "Mischgutuntersuchungen";
			this.radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// bohrkernControl
			// 
			this.bohrkernControl.AutoSize = true;
			this.bohrkernControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.bohrkernControl.BackColor = System.Drawing.Color.White;
			this.bohrkernControl.GesamtPrueflosflaeche = 0F;
			this.bohrkernControl.Location = new System.Drawing.Point(376, 22);
			this.bohrkernControl.Margin = new System.Windows.Forms.Padding(0);
			this.bohrkernControl.Name = "bohrkernControl";
			this.bohrkernControl.Size = new System.Drawing.Size(329, 68);
			this.bohrkernControl.TabIndex = 3;
			// 
			// radLabel5
			// 
			this.radLabel5.AutoSize = false;
			this.radLabel5.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
			this.radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
			this.radLabel5.Font = new System.Drawing.Font("Segoe UI", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.radLabel5.ForeColor = System.Drawing.Color.White;
			this.radLabel5.Location = new System.Drawing.Point(376, 1);
			this.radLabel5.Margin = new System.Windows.Forms.Padding(0);
			this.radLabel5.Name = "radLabel5";
			this.radLabel5.Size = new System.Drawing.Size(329, 20);
			this.radLabel5.TabIndex = 4;
			this.radLabel5.Text = "Bohrkerne";
			this.radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// mgaControl
			// 
			this.mgaControl.AutoSize = true;
			this.mgaControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.mgaControl.BackColor = System.Drawing.Color.White;
			this.mgaControl.GesamtPrueflosflaeche = 0F;
			this.mgaControl.Location = new System.Drawing.Point(1, 22);
			this.mgaControl.Margin = new System.Windows.Forms.Padding(0);
			this.mgaControl.Name = "mgaControl";
			this.mgaControl.Size = new System.Drawing.Size(374, 68);
			this.mgaControl.TabIndex = 5;
			// 
			// tlpMain
			// 
			this.tlpMain.AutoSize = true;
			this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
			this.tlpMain.ColumnCount = 4;
			this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
			this.tlpMain.Controls.Add(this.radLabel3, 2, 1);
			this.tlpMain.Controls.Add(this.ddlTyppruefung, 1, 1);
			this.tlpMain.Controls.Add(this.radLabel2, 0, 1);
			this.tlpMain.Controls.Add(this.lblSchicht, 0, 0);
			this.tlpMain.Controls.Add(this.radLabel1, 0, 2);
			this.tlpMain.Controls.Add(this.ddlProbenCount, 3, 1);
			this.tlpMain.Controls.Add(this.tbAnmerkung, 1, 2);
			this.tlpMain.Dock = System.Windows.Forms.DockStyle.Top;
			this.tlpMain.Location = new System.Drawing.Point(0, 0);
			this.tlpMain.Name = "tlpMain";
			this.tlpMain.RowCount = 3;
			this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28F));
			this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28F));
			this.tlpMain.Size = new System.Drawing.Size(990, 85);
			this.tlpMain.TabIndex = 0;
			// 
			// radLabel3
			// 
			this.radLabel3.Location = new System.Drawing.Point(341, 30);
			this.radLabel3.Name = "radLabel3";
			this.radLabel3.Size = new System.Drawing.Size(345, 19);
			this.radLabel3.TabIndex = 2;
			this.radLabel3.Text = "Anzahl Mischgutuntersuchungen für ausgewählte Typprüfung:";
			// 
			// ddlTyppruefung
			// 
			this.ddlTyppruefung.DropDownAnimationEnabled = true;
			this.ddlTyppruefung.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
			this.ddlTyppruefung.Location = new System.Drawing.Point(274, 30);
			this.ddlTyppruefung.Name = "ddlTyppruefung";
			this.ddlTyppruefung.Size = new System.Drawing.Size(60, 21);
			this.ddlTyppruefung.TabIndex = 1;
			// 
			// radLabel2
			// 
			this.radLabel2.Location = new System.Drawing.Point(4, 30);
			this.radLabel2.Name = "radLabel2";
			this.radLabel2.Size = new System.Drawing.Size(133, 19);
			this.radLabel2.TabIndex = 0;
			this.radLabel2.Text = "Typprüfung auswählen:";
			// 
			// lblSchicht
			// 
			this.lblSchicht.AutoSize = false;
			this.lblSchicht.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
			this.tlpMain.SetColumnSpan(this.lblSchicht, 4);
			this.lblSchicht.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblSchicht.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
			this.lblSchicht.ForeColor = System.Drawing.Color.White;
			this.lblSchicht.Location = new System.Drawing.Point(1, 1);
			this.lblSchicht.Margin = new System.Windows.Forms.Padding(0);
			this.lblSchicht.Name = "lblSchicht";
			this.lblSchicht.Size = new System.Drawing.Size(988, 25);
			this.lblSchicht.TabIndex = 1;
			this.lblSchicht.Text = "Schicht S3 - sdölfölds";
			this.lblSchicht.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// radLabel1
			// 
			this.radLabel1.Location = new System.Drawing.Point(4, 59);
			this.radLabel1.Name = "radLabel1";
			this.radLabel1.Size = new System.Drawing.Size(263, 19);
			this.radLabel1.TabIndex = 0;
			this.radLabel1.Text = "Optionale Bezeichnung / Typprüfung Nummer:";
			// 
			// ddlProbenCount
			// 
			this.ddlProbenCount.DropDownAnimationEnabled = true;
			this.ddlProbenCount.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
			this.ddlProbenCount.Location = new System.Drawing.Point(693, 30);
			this.ddlProbenCount.Name = "ddlProbenCount";
			this.ddlProbenCount.Size = new System.Drawing.Size(60, 21);
			this.ddlProbenCount.TabIndex = 3;
			// 
			// tbAnmerkung
			// 
			this.tlpMain.SetColumnSpan(this.tbAnmerkung, 3);
			this.tbAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tbAnmerkung.Location = new System.Drawing.Point(274, 59);
			this.tbAnmerkung.Name = "tbAnmerkung";
			this.tbAnmerkung.Size = new System.Drawing.Size(712, 22);
			this.tbAnmerkung.TabIndex = 4;
			// 
			// ZuordnungTPMGAAddEdit
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.ClientSize = new System.Drawing.Size(1016, 737);
			this.Controls.Add(this.pnlMain);
			this.MinimumSize = new System.Drawing.Size(1024, 768);
			this.Name = "ZuordnungTPMGAAddEdit";
			this.Text = "MGAAddEdit";
			this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.ZuordnungTPMGAAddEdit_FormClosing);
			this.Load += new System.EventHandler(this.ZuordnungTPMGAAddEdit_Load);
			this.Controls.SetChildIndex(this.btnOK, 0);
			this.Controls.SetChildIndex(this.btnCancel, 0);
			this.Controls.SetChildIndex(this.pnlMain, 0);
			((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
			this.pnlMain.PanelContainer.ResumeLayout(false);
			this.pnlMain.PanelContainer.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pnlMain)).EndInit();
			this.pnlMain.ResumeLayout(false);
			this.tlpMGABK.ResumeLayout(false);
			this.tlpMGABK.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
			this.tlpMain.ResumeLayout(false);
			this.tlpMain.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ddlTyppruefung)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ddlProbenCount)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this)).EndInit();
			this.ResumeLayout(false);

		}

		private Telerik.WinControls.UI.RadScrollablePanel pnlMain;
		private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
		private Telerik.WinControls.UI.RadLabel lblSchicht;
		private Telerik.WinControls.UI.RadLabel radLabel2;
		private ZenmeVia.RadDropDownListEnhanced ddlTyppruefung;
		private Telerik.WinControls.UI.RadLabel radLabel3;
		private ZenmeVia.RadDropDownListEnhanced ddlProbenCount;
		private AsBer.UserControls.BohrkernControl bohrkernControl;
		private Telerik.WinControls.UI.RadLabel radLabel1;
		private Telerik.WinControls.UI.RadTextBoxControl tbAnmerkung;
		private System.Windows.Forms.TableLayoutPanel tlpMGABK;
		private Telerik.WinControls.UI.RadLabel radLabel4;
		private Telerik.WinControls.UI.RadLabel radLabel5;
		private AsBer.UserControls.MGA.MGAFlaecheOverviewControl mgaControl;
	}
}
