namespace AsBer.MGA
{
	partial class MGAAddEdit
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

		#region Vom Windows Form-Designer generierter Code

		private void InitializeComponent()
		{
			this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
			this.pageView = new Telerik.WinControls.UI.RadPageView();
			this.radPageViewPageEingabe = new Telerik.WinControls.UI.RadPageViewPage();
			this.tlpLE = new ZenmeVia.TableLayoutPanelEnhanced();
			this.leControl1 = new AsBer.UserControls.LE1Control();
			this.leControl2 = new AsBer.UserControls.LE2Control();
			this.radPageViewPage2 = new Telerik.WinControls.UI.RadPageViewPage();
			this.tlpGrenzwerte = new System.Windows.Forms.TableLayoutPanel();
			this.lblGrenzwerteLEHeader = new Telerik.WinControls.UI.RadLabel();
			this.durchgang0063Control = new AsBer.UserControls.HerkunftWerteUserControl();
			this.bindemittelControl = new AsBer.UserControls.HerkunftWerteBindemittelUserControl();
			this.durchgang2Control = new AsBer.UserControls.HerkunftWerteUserControl();
			this.durchgangGrobsiebControl = new AsBer.UserControls.HerkunftWerteUserControl();
			this.spurbildungControl = new AsBer.UserControls.HerkunftWerteSpurbildungUserControl();
			this.kalkhydratControl = new AsBer.UserControls.HerkunftWerteSingleUserControl();
			this.psvControl = new AsBer.UserControls.HerkunftWertePSVUserControl();
			this.radPageViewPage3 = new Telerik.WinControls.UI.RadPageViewPage();
			this.tlpDeckelung = new System.Windows.Forms.TableLayoutPanel();
			this.lblDeckelungLEHEader = new Telerik.WinControls.UI.RadLabel();
			this.deckelungAbzugControl = new AsBer.UserControls.DeckelungAbzugControl();
			this.lblSchicht = new Telerik.WinControls.UI.RadLabel();
			this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
			this.flpTop1 = new System.Windows.Forms.FlowLayoutPanel();
			this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
			this.ddlLEKennzeichnung = new ZenmeVia.RadDropDownListEnhanced();
			((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
			this.tlpMain.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.pageView)).BeginInit();
			this.pageView.SuspendLayout();
			this.radPageViewPageEingabe.SuspendLayout();
			this.tlpLE.SuspendLayout();
			this.radPageViewPage2.SuspendLayout();
			this.tlpGrenzwerte.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.lblGrenzwerteLEHeader)).BeginInit();
			this.radPageViewPage3.SuspendLayout();
			this.tlpDeckelung.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.lblDeckelungLEHEader)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
			this.flpTop1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.ddlLEKennzeichnung)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
			this.SuspendLayout();
			// 
			// btnOK
			// 
			this.btnOK.Location = new System.Drawing.Point(573, 703);
			// 
			// btnCancel
			// 
			this.btnCancel.Location = new System.Drawing.Point(665, 703);
			// 
			// tlpMain
			// 
			this.tlpMain.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
			this.tlpMain.ColumnCount = 1;
			this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
			this.tlpMain.Controls.Add(this.pageView, 0, 3);
			this.tlpMain.Controls.Add(this.lblSchicht, 0, 1);
			this.tlpMain.Controls.Add(this.radLabel1, 0, 0);
			this.tlpMain.Controls.Add(this.flpTop1, 0, 2);
			this.tlpMain.Location = new System.Drawing.Point(16, 12);
			this.tlpMain.Name = "tlpMain";
			this.tlpMain.RowCount = 4;
			this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
			this.tlpMain.Size = new System.Drawing.Size(1284, 685);
			this.tlpMain.TabIndex = 0;
			// 
			// pageView
			// 
			this.pageView.Controls.Add(this.radPageViewPageEingabe);
			this.pageView.Controls.Add(this.radPageViewPage2);
			this.pageView.Controls.Add(this.radPageViewPage3);
			this.pageView.Dock = System.Windows.Forms.DockStyle.Fill;
			this.pageView.Location = new System.Drawing.Point(4, 89);
			this.pageView.Name = "pageView";
			this.pageView.SelectedPage = this.radPageViewPageEingabe;
			this.pageView.Size = new System.Drawing.Size(1276, 592);
			this.pageView.TabIndex = 5;
			((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ShowItemPinButton = false;
			((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).StripButtons = Telerik.WinControls.UI.StripViewButtons.All;
			((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ItemAlignment = Telerik.WinControls.UI.StripViewItemAlignment.Near;
			((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ItemFitMode = Telerik.WinControls.UI.StripViewItemFitMode.None;
			((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ShowItemCloseButton = false;
			// 
			// radPageViewPageEingabe
			// 
			this.radPageViewPageEingabe.AutoScroll = true;
			this.radPageViewPageEingabe.Controls.Add(this.tlpLE);
			this.radPageViewPageEingabe.ItemSize = new System.Drawing.SizeF(94F, 27F);
			this.radPageViewPageEingabe.Location = new System.Drawing.Point(5, 31);
			this.radPageViewPageEingabe.Name = "radPageViewPageEingabe";
			this.radPageViewPageEingabe.Size = new System.Drawing.Size(1266, 556);
			this.radPageViewPageEingabe.Text = "Eingabe Daten";
			// 
			// tlpLE
			// 
			this.tlpLE.AutoSize = true;
			this.tlpLE.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.tlpLE.ColumnCount = 1;
			this.tlpLE.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpLE.Controls.Add(this.leControl1, 0, 0);
			this.tlpLE.Controls.Add(this.leControl2, 0, 1);
			this.tlpLE.Location = new System.Drawing.Point(0, 0);
			this.tlpLE.Margin = new System.Windows.Forms.Padding(0);
			this.tlpLE.Name = "tlpLE";
			this.tlpLE.RowCount = 2;
			this.tlpLE.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpLE.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpLE.Size = new System.Drawing.Size(1228, 460);
			this.tlpLE.TabIndex = 5;
			// 
			// leControl1
			// 
			this.leControl1.AutoSize = true;
			this.leControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.leControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.leControl1.Location = new System.Drawing.Point(0, 0);
			this.leControl1.Margin = new System.Windows.Forms.Padding(0);
			this.leControl1.Name = "leControl1";
			this.leControl1.Size = new System.Drawing.Size(1228, 230);
			this.leControl1.TabIndex = 4;
			// 
			// leControl2
			// 
			this.leControl2.AutoSize = true;
			this.leControl2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.leControl2.Dock = System.Windows.Forms.DockStyle.Fill;
			this.leControl2.Location = new System.Drawing.Point(0, 230);
			this.leControl2.Margin = new System.Windows.Forms.Padding(0);
			this.leControl2.MaximalAbzugMischgut = 0D;
			this.leControl2.Name = "leControl2";
			this.leControl2.Size = new System.Drawing.Size(1228, 230);
			this.leControl2.TabIndex = 5;
			// 
			// radPageViewPage2
			// 
			this.radPageViewPage2.AutoScroll = true;
			this.radPageViewPage2.Controls.Add(this.tlpGrenzwerte);
			this.radPageViewPage2.ItemSize = new System.Drawing.SizeF(198F, 27F);
			this.radPageViewPage2.Location = new System.Drawing.Point(5, 31);
			this.radPageViewPage2.Name = "radPageViewPage2";
			this.radPageViewPage2.Size = new System.Drawing.Size(1266, 556);
			this.radPageViewPage2.Text = "Definition der Grenzwerte - BB TP";
			// 
			// tlpGrenzwerte
			// 
			this.tlpGrenzwerte.AutoSize = true;
			this.tlpGrenzwerte.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.tlpGrenzwerte.ColumnCount = 1;
			this.tlpGrenzwerte.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpGrenzwerte.Controls.Add(this.lblGrenzwerteLEHeader, 0, 0);
			this.tlpGrenzwerte.Controls.Add(this.durchgang0063Control, 0, 4);
			this.tlpGrenzwerte.Controls.Add(this.bindemittelControl, 0, 1);
			this.tlpGrenzwerte.Controls.Add(this.durchgang2Control, 0, 2);
			this.tlpGrenzwerte.Controls.Add(this.durchgangGrobsiebControl, 0, 3);
			this.tlpGrenzwerte.Controls.Add(this.spurbildungControl, 0, 5);
			this.tlpGrenzwerte.Controls.Add(this.kalkhydratControl, 0, 6);
			this.tlpGrenzwerte.Controls.Add(this.psvControl, 0, 7);
			this.tlpGrenzwerte.Dock = System.Windows.Forms.DockStyle.Top;
			this.tlpGrenzwerte.Location = new System.Drawing.Point(0, 0);
			this.tlpGrenzwerte.Margin = new System.Windows.Forms.Padding(0);
			this.tlpGrenzwerte.Name = "tlpGrenzwerte";
			this.tlpGrenzwerte.RowCount = 8;
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpGrenzwerte.Size = new System.Drawing.Size(1249, 1029);
			this.tlpGrenzwerte.TabIndex = 0;
			// 
			// lblGrenzwerteLEHeader
			// 
			this.lblGrenzwerteLEHeader.AutoSize = false;
			this.lblGrenzwerteLEHeader.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
			this.lblGrenzwerteLEHeader.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblGrenzwerteLEHeader.EnableTheming = false;
			this.lblGrenzwerteLEHeader.Font = new System.Drawing.Font("Segoe UI", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblGrenzwerteLEHeader.ForeColor = System.Drawing.Color.White;
			this.lblGrenzwerteLEHeader.Location = new System.Drawing.Point(0, 0);
			this.lblGrenzwerteLEHeader.Margin = new System.Windows.Forms.Padding(0);
			this.lblGrenzwerteLEHeader.Name = "lblGrenzwerteLEHeader";
			this.lblGrenzwerteLEHeader.Size = new System.Drawing.Size(1249, 25);
			this.lblGrenzwerteLEHeader.TabIndex = 1;
			this.lblGrenzwerteLEHeader.Text = "Leistungserklärung 1";
			this.lblGrenzwerteLEHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// durchgang0063Control
			// 
			this.durchgang0063Control.Abzugsfaktor = 0D;
			this.durchgang0063Control.AbzugsfaktorRVS = 0D;
			this.durchgang0063Control.AutoSize = true;
			this.durchgang0063Control.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.durchgang0063Control.Dock = System.Windows.Forms.DockStyle.Fill;
			this.durchgang0063Control.Header = "Siebdurchgang < 0,063 mm";
			this.durchgang0063Control.KeineUebernahmeOberGrenze = 0D;
			this.durchgang0063Control.KeineUebernahmeOberGrenzeRVS = 0D;
			this.durchgang0063Control.KeineUebernahmeUnterGrenze = 0D;
			this.durchgang0063Control.KeineUebernahmeUnterGrenzeRVS = 0D;
			this.durchgang0063Control.Location = new System.Drawing.Point(0, 457);
			this.durchgang0063Control.Margin = new System.Windows.Forms.Padding(0);
			this.durchgang0063Control.MindestAbzugsfaktor = 0D;
			this.durchgang0063Control.MindestAbzugsfaktorRVS = 0D;
			this.durchgang0063Control.Name = "durchgang0063Control";
			this.durchgang0063Control.ShowMindestabzug = true;
			this.durchgang0063Control.Size = new System.Drawing.Size(1249, 143);
			this.durchgang0063Control.SollwertOberGrenze = 0D;
			this.durchgang0063Control.SollwertOberGrenzeRVS = 0D;
			this.durchgang0063Control.SollwertUnterGrenze = 0D;
			this.durchgang0063Control.SollwertUnterGrenzeRVS = 0D;
			this.durchgang0063Control.TabIndex = 2;
			// 
			// bindemittelControl
			// 
			this.bindemittelControl.Abzugsfaktor1 = 0D;
			this.bindemittelControl.Abzugsfaktor2 = 0D;
			this.bindemittelControl.Abzugsfaktor3 = null;
			this.bindemittelControl.AbzugsfaktorRVS1 = 0D;
			this.bindemittelControl.AbzugsfaktorRVS2 = 0D;
			this.bindemittelControl.AbzugsfaktorRVS3 = null;
			this.bindemittelControl.AutoSize = true;
			this.bindemittelControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.bindemittelControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.bindemittelControl.Header = "Bindemittelgehalt";
			this.bindemittelControl.KeineUebernahmeOberGrenze = 0D;
			this.bindemittelControl.KeineUebernahmeOberGrenzeRVS = 0D;
			this.bindemittelControl.KeineUebernahmeUnterGrenze = 0D;
			this.bindemittelControl.KeineUebernahmeUnterGrenzeRVS = 0D;
			this.bindemittelControl.Location = new System.Drawing.Point(0, 28);
			this.bindemittelControl.Margin = new System.Windows.Forms.Padding(0, 3, 0, 0);
			this.bindemittelControl.Name = "bindemittelControl";
			this.bindemittelControl.Size = new System.Drawing.Size(1249, 143);
			this.bindemittelControl.SollwertOberGrenze = 0D;
			this.bindemittelControl.SollwertOberGrenzeRVS = 0D;
			this.bindemittelControl.SollwertUnterGrenze = 0D;
			this.bindemittelControl.SollwertUnterGrenzeRVS = 0D;
			this.bindemittelControl.TabIndex = 3;
			// 
			// durchgang2Control
			// 
			this.durchgang2Control.Abzugsfaktor = 0D;
			this.durchgang2Control.AbzugsfaktorRVS = 0D;
			this.durchgang2Control.AutoSize = true;
			this.durchgang2Control.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.durchgang2Control.Dock = System.Windows.Forms.DockStyle.Fill;
			this.durchgang2Control.Header = "Siebdurchgang < 2 mm";
			this.durchgang2Control.KeineUebernahmeOberGrenze = 0D;
			this.durchgang2Control.KeineUebernahmeOberGrenzeRVS = 0D;
			this.durchgang2Control.KeineUebernahmeUnterGrenze = 0D;
			this.durchgang2Control.KeineUebernahmeUnterGrenzeRVS = 0D;
			this.durchgang2Control.Location = new System.Drawing.Point(0, 171);
			this.durchgang2Control.Margin = new System.Windows.Forms.Padding(0);
			this.durchgang2Control.MindestAbzugsfaktor = 0D;
			this.durchgang2Control.MindestAbzugsfaktorRVS = 0D;
			this.durchgang2Control.Name = "durchgang2Control";
			this.durchgang2Control.ShowMindestabzug = true;
			this.durchgang2Control.Size = new System.Drawing.Size(1249, 143);
			this.durchgang2Control.SollwertOberGrenze = 0D;
			this.durchgang2Control.SollwertOberGrenzeRVS = 0D;
			this.durchgang2Control.SollwertUnterGrenze = 0D;
			this.durchgang2Control.SollwertUnterGrenzeRVS = 0D;
			this.durchgang2Control.TabIndex = 0;
			// 
			// durchgangGrobsiebControl
			// 
			this.durchgangGrobsiebControl.Abzugsfaktor = 0D;
			this.durchgangGrobsiebControl.AbzugsfaktorRVS = 0D;
			this.durchgangGrobsiebControl.AutoSize = true;
			this.durchgangGrobsiebControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.durchgangGrobsiebControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.durchgangGrobsiebControl.Header = "Siebdurchgang charakteristisches Grobsieb";
			this.durchgangGrobsiebControl.KeineUebernahmeOberGrenze = 0D;
			this.durchgangGrobsiebControl.KeineUebernahmeOberGrenzeRVS = 0D;
			this.durchgangGrobsiebControl.KeineUebernahmeUnterGrenze = 0D;
			this.durchgangGrobsiebControl.KeineUebernahmeUnterGrenzeRVS = 0D;
			this.durchgangGrobsiebControl.Location = new System.Drawing.Point(0, 314);
			this.durchgangGrobsiebControl.Margin = new System.Windows.Forms.Padding(0);
			this.durchgangGrobsiebControl.MindestAbzugsfaktor = 0D;
			this.durchgangGrobsiebControl.MindestAbzugsfaktorRVS = 0D;
			this.durchgangGrobsiebControl.Name = "durchgangGrobsiebControl";
			this.durchgangGrobsiebControl.ShowMindestabzug = true;
			this.durchgangGrobsiebControl.Size = new System.Drawing.Size(1249, 143);
			this.durchgangGrobsiebControl.SollwertOberGrenze = 0D;
			this.durchgangGrobsiebControl.SollwertOberGrenzeRVS = 0D;
			this.durchgangGrobsiebControl.SollwertUnterGrenze = 0D;
			this.durchgangGrobsiebControl.SollwertUnterGrenzeRVS = 0D;
			this.durchgangGrobsiebControl.TabIndex = 1;
			// 
			// spurbildungControl
			// 
			this.spurbildungControl.Abzugsfaktor = 0D;
			this.spurbildungControl.AbzugsfaktorRVS = 0D;
			this.spurbildungControl.AutoSize = true;
			this.spurbildungControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.spurbildungControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.spurbildungControl.Header = "Spurbildungstest";
			this.spurbildungControl.KeineUebernahmeOberGrenze = 0D;
			this.spurbildungControl.KeineUebernahmeOberGrenzeRVS = 0D;
			this.spurbildungControl.Location = new System.Drawing.Point(0, 600);
			this.spurbildungControl.Margin = new System.Windows.Forms.Padding(0);
			this.spurbildungControl.MindestAbzugsfaktor = 0D;
			this.spurbildungControl.MindestAbzugsfaktorRVS = 0D;
			this.spurbildungControl.Name = "spurbildungControl";
			this.spurbildungControl.Size = new System.Drawing.Size(1249, 143);
			this.spurbildungControl.SollwertOberGrenze = 0D;
			this.spurbildungControl.SollwertOberGrenzeRVS = 0D;
			this.spurbildungControl.TabIndex = 4;
			// 
			// kalkhydratControl
			// 
			this.kalkhydratControl.AbsolutValues = false;
			this.kalkhydratControl.Abzugsfaktor = 0D;
			this.kalkhydratControl.AbzugsfaktorDivisor = false;
			this.kalkhydratControl.AbzugsfaktorRVS = 0D;
			this.kalkhydratControl.AutoSize = true;
			this.kalkhydratControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.kalkhydratControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.kalkhydratControl.GrenzeHeader = "Untere Grenze";
			this.kalkhydratControl.Header = "Calciumhydroxidgehalt Sollwert nach Vertrag: XX%";
			this.kalkhydratControl.KeineUebernahme = 0D;
			this.kalkhydratControl.KeineUebernahmeRVS = 0D;
			this.kalkhydratControl.Location = new System.Drawing.Point(0, 743);
			this.kalkhydratControl.Margin = new System.Windows.Forms.Padding(0);
			this.kalkhydratControl.MaximumSollwert = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
			this.kalkhydratControl.Name = "kalkhydratControl";
			this.kalkhydratControl.Size = new System.Drawing.Size(1249, 143);
			this.kalkhydratControl.SollSchichtdicke = 0D;
			this.kalkhydratControl.Sollwert = 0D;
			this.kalkhydratControl.SollwertRVS = 0D;
			this.kalkhydratControl.TabIndex = 5;
			this.kalkhydratControl.UseMax = false;
			// 
			// psvControl
			// 
			this.psvControl.Abzugsfaktor1 = null;
			this.psvControl.Abzugsfaktor2 = null;
			this.psvControl.AbzugsfaktorRVS1 = null;
			this.psvControl.AbzugsfaktorRVS2 = null;
			this.psvControl.AutoSize = true;
			this.psvControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.psvControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.psvControl.Header = "PSV";
			this.psvControl.KeineUebernahmeUnterGrenze = 0D;
			this.psvControl.KeineUebernahmeUnterGrenzeRVS = 0D;
			this.psvControl.Location = new System.Drawing.Point(0, 886);
			this.psvControl.Margin = new System.Windows.Forms.Padding(0);
			this.psvControl.Name = "psvControl";
			this.psvControl.Size = new System.Drawing.Size(1249, 143);
			this.psvControl.SollwertAbsolut = 0D;
			this.psvControl.SollwertAbsolutRVS = 0D;
			this.psvControl.SollwertUnterGrenze = 0D;
			this.psvControl.SollwertUnterGrenzeRVS = 0D;
			this.psvControl.TabIndex = 6;
			// 
			// radPageViewPage3
			// 
			this.radPageViewPage3.Controls.Add(this.tlpDeckelung);
			this.radPageViewPage3.ItemSize = new System.Drawing.SizeF(185F, 27F);
			this.radPageViewPage3.Location = new System.Drawing.Point(5, 31);
			this.radPageViewPage3.Name = "radPageViewPage3";
			this.radPageViewPage3.Size = new System.Drawing.Size(972, 551);
			this.radPageViewPage3.Text = "Deckelung der Qualitätsabzüge";
			// 
			// tlpDeckelung
			// 
			this.tlpDeckelung.AutoSize = true;
			this.tlpDeckelung.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.tlpDeckelung.ColumnCount = 1;
			this.tlpDeckelung.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
			this.tlpDeckelung.Controls.Add(this.lblDeckelungLEHEader, 0, 0);
			this.tlpDeckelung.Controls.Add(this.deckelungAbzugControl, 0, 1);
			this.tlpDeckelung.Dock = System.Windows.Forms.DockStyle.Top;
			this.tlpDeckelung.Location = new System.Drawing.Point(0, 0);
			this.tlpDeckelung.Margin = new System.Windows.Forms.Padding(0);
			this.tlpDeckelung.Name = "tlpDeckelung";
			this.tlpDeckelung.RowCount = 2;
			this.tlpDeckelung.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpDeckelung.RowStyles.Add(new System.Windows.Forms.RowStyle());
			this.tlpDeckelung.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.tlpDeckelung.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.tlpDeckelung.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.tlpDeckelung.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
			this.tlpDeckelung.Size = new System.Drawing.Size(972, 154);
			this.tlpDeckelung.TabIndex = 1;
			// 
			// lblDeckelungLEHEader
			// 
			this.lblDeckelungLEHEader.AutoSize = false;
			this.lblDeckelungLEHEader.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
			this.lblDeckelungLEHEader.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblDeckelungLEHEader.EnableTheming = false;
			this.lblDeckelungLEHEader.Font = new System.Drawing.Font("Segoe UI", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblDeckelungLEHEader.ForeColor = System.Drawing.Color.White;
			this.lblDeckelungLEHEader.Location = new System.Drawing.Point(0, 0);
			this.lblDeckelungLEHEader.Margin = new System.Windows.Forms.Padding(0);
			this.lblDeckelungLEHEader.Name = "lblDeckelungLEHEader";
			this.lblDeckelungLEHEader.Size = new System.Drawing.Size(972, 25);
			this.lblDeckelungLEHEader.TabIndex = 1;
			this.lblDeckelungLEHEader.Text = "Leistungserklärung 1";
			this.lblDeckelungLEHEader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// deckelungAbzugControl
			// 
			this.deckelungAbzugControl.Abzug = 0D;
			this.deckelungAbzugControl.AbzugRVS = 0D;
			this.deckelungAbzugControl.AutoSize = true;
			this.deckelungAbzugControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
			this.deckelungAbzugControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.deckelungAbzugControl.Header = "Deckelung der mischgutbezogenen Qualitätsabzüge";
			this.deckelungAbzugControl.Location = new System.Drawing.Point(0, 28);
			this.deckelungAbzugControl.Margin = new System.Windows.Forms.Padding(0, 3, 0, 0);
			this.deckelungAbzugControl.Name = "deckelungAbzugControl";
			this.deckelungAbzugControl.Size = new System.Drawing.Size(972, 126);
			this.deckelungAbzugControl.TabIndex = 2;
			// 
			// lblSchicht
			// 
			this.lblSchicht.AutoSize = false;
			this.lblSchicht.Dock = System.Windows.Forms.DockStyle.Fill;
			this.lblSchicht.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
			this.lblSchicht.Location = new System.Drawing.Point(4, 30);
			this.lblSchicht.Name = "lblSchicht";
			this.lblSchicht.Size = new System.Drawing.Size(1276, 25);
			this.lblSchicht.TabIndex = 1;
			this.lblSchicht.Text = "Schicht S3 - sdölfölds";
			this.lblSchicht.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// radLabel1
			// 
			this.radLabel1.AutoSize = false;
			this.radLabel1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
			this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.radLabel1.EnableTheming = false;
			this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
			this.radLabel1.ForeColor = System.Drawing.Color.White;
			this.radLabel1.Location = new System.Drawing.Point(1, 1);
			this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
			this.radLabel1.Name = "radLabel1";
			this.radLabel1.Size = new System.Drawing.Size(1282, 25);
			this.radLabel1.TabIndex = 0;
			this.radLabel1.Text = "Mischgutanalyse";
			this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// flpTop1
			// 
			this.flpTop1.Controls.Add(this.radLabel2);
			this.flpTop1.Controls.Add(this.ddlLEKennzeichnung);
			this.flpTop1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.flpTop1.Location = new System.Drawing.Point(1, 59);
			this.flpTop1.Margin = new System.Windows.Forms.Padding(0);
			this.flpTop1.Name = "flpTop1";
			this.flpTop1.Size = new System.Drawing.Size(1282, 26);
			this.flpTop1.TabIndex = 2;
			// 
			// radLabel2
			// 
			this.radLabel2.Location = new System.Drawing.Point(3, 3);
			this.radLabel2.Name = "radLabel2";
			this.radLabel2.Size = new System.Drawing.Size(133, 19);
			this.radLabel2.TabIndex = 0;
			this.radLabel2.Text = "Typprüfung auswählen:";
			// 
			// ddlLEKennzeichnung
			// 
			this.ddlLEKennzeichnung.DropDownAnimationEnabled = true;
			this.ddlLEKennzeichnung.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
			this.ddlLEKennzeichnung.Location = new System.Drawing.Point(142, 3);
			this.ddlLEKennzeichnung.Name = "ddlLEKennzeichnung";
			this.ddlLEKennzeichnung.Size = new System.Drawing.Size(68, 21);
			this.ddlLEKennzeichnung.TabIndex = 1;
			// 
			// MGAAddEdit
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.ClientSize = new System.Drawing.Size(1310, 742);
			this.Controls.Add(this.tlpMain);
			this.MinimumSize = new System.Drawing.Size(1024, 768);
			this.Name = "MGAAddEdit";
			this.Text = "MGAAddEdit";
			this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.MGAAddEdit_FormClosing);
			this.Load += new System.EventHandler(this.MGAAddEdit_Load);
			this.Controls.SetChildIndex(this.btnOK, 0);
			this.Controls.SetChildIndex(this.btnCancel, 0);
			this.Controls.SetChildIndex(this.tlpMain, 0);
			((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
			this.tlpMain.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.pageView)).EndInit();
			this.pageView.ResumeLayout(false);
			this.radPageViewPageEingabe.ResumeLayout(false);
			this.radPageViewPageEingabe.PerformLayout();
			this.tlpLE.ResumeLayout(false);
			this.tlpLE.PerformLayout();
			this.radPageViewPage2.ResumeLayout(false);
			this.radPageViewPage2.PerformLayout();
			this.tlpGrenzwerte.ResumeLayout(false);
			this.tlpGrenzwerte.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.lblGrenzwerteLEHeader)).EndInit();
			this.radPageViewPage3.ResumeLayout(false);
			this.radPageViewPage3.PerformLayout();
			this.tlpDeckelung.ResumeLayout(false);
			this.tlpDeckelung.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.lblDeckelungLEHEader)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
			this.flpTop1.ResumeLayout(false);
			this.flpTop1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.ddlLEKennzeichnung)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this)).EndInit();
			this.ResumeLayout(false);

		}

		#endregion

		private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
		private Telerik.WinControls.UI.RadLabel radLabel1;
		private Telerik.WinControls.UI.RadLabel lblSchicht;
		private System.Windows.Forms.FlowLayoutPanel flpTop1;
		private Telerik.WinControls.UI.RadLabel radLabel2;
		private ZenmeVia.RadDropDownListEnhanced ddlLEKennzeichnung;
		private AsBer.UserControls.HerkunftWerteUserControl durchgang2Control;
		private AsBer.UserControls.HerkunftWerteUserControl durchgang0063Control;
		private AsBer.UserControls.HerkunftWerteUserControl durchgangGrobsiebControl;
		private AsBer.UserControls.HerkunftWerteBindemittelUserControl bindemittelControl;
		private AsBer.UserControls.LE1Control leControl1;
		private Telerik.WinControls.UI.RadPageView pageView;
		private Telerik.WinControls.UI.RadPageViewPage radPageViewPageEingabe;
		private Telerik.WinControls.UI.RadPageViewPage radPageViewPage2;
		private System.Windows.Forms.TableLayoutPanel tlpGrenzwerte;
		private Telerik.WinControls.UI.RadLabel lblGrenzwerteLEHeader;
		private Telerik.WinControls.UI.RadPageViewPage radPageViewPage3;
		private System.Windows.Forms.TableLayoutPanel tlpDeckelung;
		private Telerik.WinControls.UI.RadLabel lblDeckelungLEHEader;
		private AsBer.UserControls.DeckelungAbzugControl deckelungAbzugControl;
		private AsBer.UserControls.HerkunftWerteSpurbildungUserControl spurbildungControl;
		private AsBer.UserControls.HerkunftWerteSingleUserControl kalkhydratControl;
		private AsBer.UserControls.HerkunftWertePSVUserControl psvControl;
		private ZenmeVia.TableLayoutPanelEnhanced tlpLE;
		private AsBer.UserControls.LE2Control leControl2;
	}
}
