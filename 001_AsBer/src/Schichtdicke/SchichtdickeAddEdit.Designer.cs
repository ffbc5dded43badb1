namespace AsBer.Schichtdicke
{
    partial class SchichtdickeAddEdit
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.pageView = new Telerik.WinControls.UI.RadPageView();
            this.radPageViewPageEingabeDaten = new Telerik.WinControls.UI.RadPageViewPage();
            this.tlpSD = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.sdControl1 = new AsBer.UserControls.Schichtdicke.SD1Control();
            this.sdControl2 = new AsBer.UserControls.Schichtdicke.SD2Control();
            this.sdControl3 = new AsBer.UserControls.Schichtdicke.SD3Control();
            this.sdCustomQualiteatsabzugControl = new AsBer.UserControls.SDCustomQualiteatsabzugControl();
            this.radPageViewPage2 = new Telerik.WinControls.UI.RadPageViewPage();
            this.tlpGrenzwerte = new System.Windows.Forms.TableLayoutPanel();
            this.schichtdickeControl = new AsBer.UserControls.HerkunftWerteSchichtdickeUserControl();
            this.verdichtungsgradControl = new AsBer.UserControls.HerkunftWerteSingleUserControl();
            this.mischgutmehrverbrauchControl = new AsBer.UserControls.HerkunftWerteMischgutmehrverbrauchUserControl();
            this.schichtverbundControl = new AsBer.UserControls.HerkunftWerteSingleUserControl();
            this.ebenheitControl = new AsBer.UserControls.HerkunftWerteSingleUserControl();
            this.hohlraumgehaltControl = new AsBer.UserControls.HerkunftWerteHohlraumgehaltUserControl();
            this.radPageViewPage3 = new Telerik.WinControls.UI.RadPageViewPage();
            this.deckelungAbzugControl = new AsBer.UserControls.DeckelungAbzugControl();
            this.lblSchicht = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pageView)).BeginInit();
            this.pageView.SuspendLayout();
            this.radPageViewPageEingabeDaten.SuspendLayout();
            this.tlpSD.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            this.radPageViewPage2.SuspendLayout();
            this.tlpGrenzwerte.SuspendLayout();
            this.radPageViewPage3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(416, 695);
            this.btnOK.Size = new System.Drawing.Size(72, 26);
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(511, 695);
            this.btnCancel.Size = new System.Drawing.Size(84, 26);
            // 
            // tlpMain
            // 
            this.tlpMain.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 1;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Controls.Add(this.pageView, 0, 2);
            this.tlpMain.Controls.Add(this.lblSchicht, 0, 1);
            this.tlpMain.Controls.Add(this.radLabel1, 0, 0);
            this.tlpMain.Location = new System.Drawing.Point(13, 30);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 3;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Size = new System.Drawing.Size(990, 659);
            this.tlpMain.TabIndex = 1;
            // 
            // pageView
            // 
            this.pageView.Controls.Add(this.radPageViewPageEingabeDaten);
            this.pageView.Controls.Add(this.radPageViewPage2);
            this.pageView.Controls.Add(this.radPageViewPage3);
            this.pageView.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pageView.Location = new System.Drawing.Point(4, 87);
            this.pageView.Name = "pageView";
            this.pageView.SelectedPage = this.radPageViewPageEingabeDaten;
            this.pageView.Size = new System.Drawing.Size(982, 568);
            this.pageView.TabIndex = 5;
            ((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ShowItemPinButton = false;
            ((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).StripButtons = ~Telerik.WinControls.UI.StripViewButtons.None;
            ((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ItemAlignment = Telerik.WinControls.UI.StripViewItemAlignment.Near;
            ((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ItemFitMode = Telerik.WinControls.UI.StripViewItemFitMode.None;
            ((Telerik.WinControls.UI.RadPageViewStripElement)(this.pageView.GetChildAt(0))).ShowItemCloseButton = false;
            // 
            // radPageViewPageEingabeDaten
            // 
            this.radPageViewPageEingabeDaten.AutoScroll = true;
            this.radPageViewPageEingabeDaten.Controls.Add(this.tlpSD);
            this.radPageViewPageEingabeDaten.ItemSize = new System.Drawing.SizeF(94F, 27F);
            this.radPageViewPageEingabeDaten.Location = new System.Drawing.Point(5, 31);
            this.radPageViewPageEingabeDaten.Name = "radPageViewPageEingabeDaten";
            this.radPageViewPageEingabeDaten.Size = new System.Drawing.Size(972, 532);
            this.radPageViewPageEingabeDaten.Text = "Eingabe Daten";
            // 
            // tlpSD
            // 
            this.tlpSD.AutoSize = true;
            this.tlpSD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpSD.ColumnCount = 1;
            this.tlpSD.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpSD.Controls.Add(this.lblHeader, 0, 3);
            this.tlpSD.Controls.Add(this.sdControl1, 0, 0);
            this.tlpSD.Controls.Add(this.sdControl2, 0, 1);
            this.tlpSD.Controls.Add(this.sdControl3, 0, 2);
            this.tlpSD.Controls.Add(this.sdCustomQualiteatsabzugControl, 0, 4);
            this.tlpSD.Location = new System.Drawing.Point(0, 0);
            this.tlpSD.Margin = new System.Windows.Forms.Padding(0);
            this.tlpSD.Name = "tlpSD";
            this.tlpSD.RowCount = 5;
            this.tlpSD.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpSD.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpSD.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpSD.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpSD.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpSD.Size = new System.Drawing.Size(1211, 713);
            this.tlpSD.TabIndex = 5;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.tlpSD.SetColumnSpan(this.lblHeader, 2);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold);
            this.lblHeader.ForeColor = System.Drawing.Color.White;
            this.lblHeader.Location = new System.Drawing.Point(0, 607);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(1211, 22);
            this.lblHeader.TabIndex = 4;
            this.lblHeader.Text = "Sonstige bauvertragliche Qualitätsabzüge";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // sdControl1
            // 
            this.sdControl1.AutoSize = true;
            this.sdControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdControl1.Location = new System.Drawing.Point(0, 0);
            this.sdControl1.Margin = new System.Windows.Forms.Padding(0);
            this.sdControl1.Name = "sdControl1";
            this.sdControl1.SchichtdickePresent = false;
            this.sdControl1.Size = new System.Drawing.Size(1211, 225);
            this.sdControl1.TabIndex = 0;
            this.sdControl1.VerdichtungsgradPresent = false;
            // 
            // sdControl2
            // 
            this.sdControl2.AutoSize = true;
            this.sdControl2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdControl2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdControl2.Location = new System.Drawing.Point(0, 225);
            this.sdControl2.Margin = new System.Windows.Forms.Padding(0);
            this.sdControl2.MaximalAbzugSchicht = 0D;
            this.sdControl2.Name = "sdControl2";
            this.sdControl2.Size = new System.Drawing.Size(1211, 199);
            this.sdControl2.TabIndex = 1;
            // 
            // sdControl3
            // 
            this.sdControl3.AutoSize = true;
            this.sdControl3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdControl3.Dock = System.Windows.Forms.DockStyle.Top;
            this.sdControl3.Location = new System.Drawing.Point(0, 424);
            this.sdControl3.Margin = new System.Windows.Forms.Padding(0);
            this.sdControl3.Name = "sdControl3";
            this.sdControl3.Size = new System.Drawing.Size(1211, 183);
            this.sdControl3.TabIndex = 2;
            // 
            // sdCustomQualiteatsabzugControl
            // 
            this.sdCustomQualiteatsabzugControl.AutoSize = true;
            this.sdCustomQualiteatsabzugControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.sdCustomQualiteatsabzugControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdCustomQualiteatsabzugControl.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.sdCustomQualiteatsabzugControl.Location = new System.Drawing.Point(0, 629);
            this.sdCustomQualiteatsabzugControl.Margin = new System.Windows.Forms.Padding(0);
            this.sdCustomQualiteatsabzugControl.Name = "sdCustomQualiteatsabzugControl";
            this.sdCustomQualiteatsabzugControl.Size = new System.Drawing.Size(1211, 84);
            this.sdCustomQualiteatsabzugControl.TabIndex = 3;
            // 
            // radPageViewPage2
            // 
            this.radPageViewPage2.AutoScroll = true;
            this.radPageViewPage2.Controls.Add(this.tlpGrenzwerte);
            this.radPageViewPage2.ItemSize = new System.Drawing.SizeF(198F, 27F);
            this.radPageViewPage2.Location = new System.Drawing.Point(5, 31);
            this.radPageViewPage2.Name = "radPageViewPage2";
            this.radPageViewPage2.Size = new System.Drawing.Size(972, 532);
            this.radPageViewPage2.Text = "Definition der Grenzwerte - BB TP";
            // 
            // tlpGrenzwerte
            // 
            this.tlpGrenzwerte.AutoSize = true;
            this.tlpGrenzwerte.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpGrenzwerte.ColumnCount = 1;
            this.tlpGrenzwerte.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpGrenzwerte.Controls.Add(this.schichtdickeControl, 0, 0);
            this.tlpGrenzwerte.Controls.Add(this.verdichtungsgradControl, 0, 1);
            this.tlpGrenzwerte.Controls.Add(this.mischgutmehrverbrauchControl, 0, 2);
            this.tlpGrenzwerte.Controls.Add(this.schichtverbundControl, 0, 3);
            this.tlpGrenzwerte.Controls.Add(this.ebenheitControl, 0, 5);
            this.tlpGrenzwerte.Controls.Add(this.hohlraumgehaltControl, 0, 4);
            this.tlpGrenzwerte.Dock = System.Windows.Forms.DockStyle.Top;
            this.tlpGrenzwerte.Location = new System.Drawing.Point(0, 0);
            this.tlpGrenzwerte.Margin = new System.Windows.Forms.Padding(0);
            this.tlpGrenzwerte.Name = "tlpGrenzwerte";
            this.tlpGrenzwerte.RowCount = 6;
            this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpGrenzwerte.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpGrenzwerte.Size = new System.Drawing.Size(955, 877);
            this.tlpGrenzwerte.TabIndex = 0;
            // 
            // schichtdickeControl
            // 
            this.schichtdickeControl.Abzugsfaktor = 0D;
            this.schichtdickeControl.AbzugsfaktorDivisor = false;
            this.schichtdickeControl.AbzugsfaktorGrenzwert = 0D;
            this.schichtdickeControl.AbzugsfaktorRVS = 0D;
            this.schichtdickeControl.AutoSize = true;
            this.schichtdickeControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.schichtdickeControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.schichtdickeControl.KeineUebernahme = 0D;
            this.schichtdickeControl.KeineUebernahmeAbsolut = null;
            this.schichtdickeControl.KeineUebernahmeAbsolutCM = null;
            this.schichtdickeControl.KeineUebernahmeRelativ = 0D;
            this.schichtdickeControl.KeineUebernahmeRelativPercent = 0D;
            this.schichtdickeControl.KeineUebernahmeRVSAbsolut = 0D;
            this.schichtdickeControl.KeineUebernahmeRVSRelativ = 0D;
            this.schichtdickeControl.Location = new System.Drawing.Point(0, 0);
            this.schichtdickeControl.Margin = new System.Windows.Forms.Padding(0);
            this.schichtdickeControl.MaxVerguetung = 0D;
            this.schichtdickeControl.MaxVerguetungAbsolut = null;
            this.schichtdickeControl.MaxVerguetungAbsolutCM = null;
            this.schichtdickeControl.MaxVerguetungRelativ = 0D;
            this.schichtdickeControl.MaxVerguetungRelativPercent = 0D;
            this.schichtdickeControl.MaxVerguetungRVSAbsolut = 0D;
            this.schichtdickeControl.MaxVerguetungRVSRelativ = 0D;
            this.schichtdickeControl.Name = "schichtdickeControl";
            this.schichtdickeControl.Size = new System.Drawing.Size(955, 178);
            this.schichtdickeControl.SollSchichtdicke = 0D;
            this.schichtdickeControl.Sollwert = 0D;
            this.schichtdickeControl.SollwertAbsolut = null;
            this.schichtdickeControl.SollwertAbsolutCM = null;
            this.schichtdickeControl.SollwertRelativ = 0D;
            this.schichtdickeControl.SollwertRelativPercent = 0D;
            this.schichtdickeControl.SollwertRVSAbsolut = null;
            this.schichtdickeControl.SollwertRVSRelativ = 0D;
            this.schichtdickeControl.TabIndex = 0;
            // 
            // verdichtungsgradControl
            // 
            this.verdichtungsgradControl.AbsolutValues = false;
            this.verdichtungsgradControl.Abzugsfaktor = 0D;
            this.verdichtungsgradControl.AbzugsfaktorDivisor = false;
            this.verdichtungsgradControl.AbzugsfaktorRVS = 0D;
            this.verdichtungsgradControl.AutoSize = true;
            this.verdichtungsgradControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.verdichtungsgradControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.verdichtungsgradControl.GrenzeHeader = "Untere Grenze";
            this.verdichtungsgradControl.Header = "Verdichtungsgrad";
            this.verdichtungsgradControl.KeineUebernahme = 0D;
            this.verdichtungsgradControl.KeineUebernahmeRVS = 0D;
            this.verdichtungsgradControl.Location = new System.Drawing.Point(0, 178);
            this.verdichtungsgradControl.Margin = new System.Windows.Forms.Padding(0);
            this.verdichtungsgradControl.MaximumSollwert = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.verdichtungsgradControl.Name = "verdichtungsgradControl";
            this.verdichtungsgradControl.Size = new System.Drawing.Size(955, 143);
            this.verdichtungsgradControl.SollSchichtdicke = 0D;
            this.verdichtungsgradControl.Sollwert = 0D;
            this.verdichtungsgradControl.SollwertRVS = 0D;
            this.verdichtungsgradControl.TabIndex = 1;
            this.verdichtungsgradControl.UseMax = false;
            // 
            // mischgutmehrverbrauchControl
            // 
            this.mischgutmehrverbrauchControl.AutoSize = true;
            this.mischgutmehrverbrauchControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.mischgutmehrverbrauchControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.mischgutmehrverbrauchControl.Location = new System.Drawing.Point(0, 321);
            this.mischgutmehrverbrauchControl.Margin = new System.Windows.Forms.Padding(0);
            this.mischgutmehrverbrauchControl.Name = "mischgutmehrverbrauchControl";
            this.mischgutmehrverbrauchControl.Size = new System.Drawing.Size(955, 123);
            this.mischgutmehrverbrauchControl.Sollwert = 0D;
            this.mischgutmehrverbrauchControl.SollwertRVS = 0D;
            this.mischgutmehrverbrauchControl.TabIndex = 2;
            // 
            // schichtverbundControl
            // 
            this.schichtverbundControl.AbsolutValues = false;
            this.schichtverbundControl.Abzugsfaktor = 0D;
            this.schichtverbundControl.AbzugsfaktorDivisor = false;
            this.schichtverbundControl.AbzugsfaktorRVS = 0D;
            this.schichtverbundControl.AutoSize = true;
            this.schichtverbundControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.schichtverbundControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.schichtverbundControl.GrenzeHeader = "Untere Grenze";
            this.schichtverbundControl.Header = "Schichtverbund";
            this.schichtverbundControl.KeineUebernahme = 0D;
            this.schichtverbundControl.KeineUebernahmeRVS = 0D;
            this.schichtverbundControl.Location = new System.Drawing.Point(0, 444);
            this.schichtverbundControl.Margin = new System.Windows.Forms.Padding(0);
            this.schichtverbundControl.MaximumSollwert = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.schichtverbundControl.Name = "schichtverbundControl";
            this.schichtverbundControl.Size = new System.Drawing.Size(955, 143);
            this.schichtverbundControl.SollSchichtdicke = 0D;
            this.schichtverbundControl.Sollwert = 0D;
            this.schichtverbundControl.SollwertRVS = 0D;
            this.schichtverbundControl.TabIndex = 3;
            this.schichtverbundControl.UseMax = false;
            // 
            // ebenheitControl
            // 
            this.ebenheitControl.AbsolutValues = false;
            this.ebenheitControl.Abzugsfaktor = 0D;
            this.ebenheitControl.AbzugsfaktorDivisor = false;
            this.ebenheitControl.AbzugsfaktorRVS = 0D;
            this.ebenheitControl.AutoSize = true;
            this.ebenheitControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.ebenheitControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ebenheitControl.GrenzeHeader = "Obere Grenze";
            this.ebenheitControl.Header = "Ebenheit";
            this.ebenheitControl.KeineUebernahme = 0D;
            this.ebenheitControl.KeineUebernahmeRVS = 0D;
            this.ebenheitControl.Location = new System.Drawing.Point(0, 734);
            this.ebenheitControl.Margin = new System.Windows.Forms.Padding(0);
            this.ebenheitControl.MaximumSollwert = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
            this.ebenheitControl.Name = "ebenheitControl";
            this.ebenheitControl.Size = new System.Drawing.Size(955, 143);
            this.ebenheitControl.SollSchichtdicke = 0D;
            this.ebenheitControl.Sollwert = 0D;
            this.ebenheitControl.SollwertRVS = 0D;
            this.ebenheitControl.TabIndex = 4;
            this.ebenheitControl.UseMax = false;
            // 
            // hohlraumgehaltControl
            // 
            this.hohlraumgehaltControl.Abzugsfaktor = 0D;
            this.hohlraumgehaltControl.AbzugsfaktorRVS = 0D;
            this.hohlraumgehaltControl.AutoSize = true;
            this.hohlraumgehaltControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.hohlraumgehaltControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.hohlraumgehaltControl.KeineUebernahmeOberGrenze = 0D;
            this.hohlraumgehaltControl.KeineUebernahmeOberGrenzeRVS = 0D;
            this.hohlraumgehaltControl.KeineUebernahmeUnterGrenze = 0D;
            this.hohlraumgehaltControl.Location = new System.Drawing.Point(0, 587);
            this.hohlraumgehaltControl.Margin = new System.Windows.Forms.Padding(0);
            this.hohlraumgehaltControl.MindestAbzugsfaktor = 0D;
            this.hohlraumgehaltControl.MindestAbzugsfaktorRVS = 0D;
            this.hohlraumgehaltControl.Name = "hohlraumgehaltControl";
            this.hohlraumgehaltControl.QualitaetsAbzugUnterschreitung = false;
            this.hohlraumgehaltControl.Size = new System.Drawing.Size(955, 147);
            this.hohlraumgehaltControl.SollwertOberGrenze = 0D;
            this.hohlraumgehaltControl.SollwertOberGrenzeRVS = 0D;
            this.hohlraumgehaltControl.SollwertUnterGrenze = 0D;
            this.hohlraumgehaltControl.SollwertUnterGrenzeRVS = 0D;
            this.hohlraumgehaltControl.TabIndex = 5;
            // 
            // radPageViewPage3
            // 
            this.radPageViewPage3.Controls.Add(this.deckelungAbzugControl);
            this.radPageViewPage3.ItemSize = new System.Drawing.SizeF(185F, 27F);
            this.radPageViewPage3.Location = new System.Drawing.Point(5, 31);
            this.radPageViewPage3.Name = "radPageViewPage3";
            this.radPageViewPage3.Size = new System.Drawing.Size(972, 532);
            this.radPageViewPage3.Text = "Deckelung der Qualitätsabzüge";
            // 
            // deckelungAbzugControl
            // 
            this.deckelungAbzugControl.Abzug = 0D;
            this.deckelungAbzugControl.AbzugRVS = 0D;
            this.deckelungAbzugControl.AutoSize = true;
            this.deckelungAbzugControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.deckelungAbzugControl.Dock = System.Windows.Forms.DockStyle.Top;
            this.deckelungAbzugControl.Header = "Deckelung der schichtbezogenen Qualitätsabzüge";
            this.deckelungAbzugControl.Location = new System.Drawing.Point(0, 0);
            this.deckelungAbzugControl.Margin = new System.Windows.Forms.Padding(0, 3, 0, 0);
            this.deckelungAbzugControl.Name = "deckelungAbzugControl";
            this.deckelungAbzugControl.Size = new System.Drawing.Size(972, 126);
            this.deckelungAbzugControl.TabIndex = 3;
            // 
            // lblSchicht
            // 
            this.lblSchicht.AutoSize = false;
            this.lblSchicht.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSchicht.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
            this.lblSchicht.Location = new System.Drawing.Point(4, 55);
            this.lblSchicht.Name = "lblSchicht";
            this.lblSchicht.Size = new System.Drawing.Size(982, 25);
            this.lblSchicht.TabIndex = 1;
            this.lblSchicht.Text = "Schicht SX - xxxxx";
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
            this.radLabel1.Size = new System.Drawing.Size(988, 50);
            this.radLabel1.TabIndex = 0;
            this.radLabel1.Text = "Mischgutmehr- und Mischgutminderverbrauch, Schichtdicke, Verdichtungsgrad, Schichtverbund, Hohlraumgehalt und Ebenheit";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // SchichtdickeAddEdit
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.ClientSize = new System.Drawing.Size(1016, 737);
            this.Controls.Add(this.tlpMain);
            this.MinimumSize = new System.Drawing.Size(1024, 768);
            this.Name = "SchichtdickeAddEdit";
            this.Text = "SchichtdickeAddEdit";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.SchichtdickeAddEdit_FormClosing);
            this.Load += new System.EventHandler(this.SchichtdickeAddEdit_Load);
            this.Controls.SetChildIndex(this.btnOK, 0);
            this.Controls.SetChildIndex(this.btnCancel, 0);
            this.Controls.SetChildIndex(this.tlpMain, 0);
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.pageView)).EndInit();
            this.pageView.ResumeLayout(false);
            this.radPageViewPageEingabeDaten.ResumeLayout(false);
            this.radPageViewPageEingabeDaten.PerformLayout();
            this.tlpSD.ResumeLayout(false);
            this.tlpSD.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            this.radPageViewPage2.ResumeLayout(false);
            this.radPageViewPage2.PerformLayout();
            this.tlpGrenzwerte.ResumeLayout(false);
            this.tlpGrenzwerte.PerformLayout();
            this.radPageViewPage3.ResumeLayout(false);
            this.radPageViewPage3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadPageView pageView;
        private Telerik.WinControls.UI.RadPageViewPage radPageViewPageEingabeDaten;
        private ZenmeVia.TableLayoutPanelEnhanced tlpSD;
        private Telerik.WinControls.UI.RadPageViewPage radPageViewPage2;
        private System.Windows.Forms.TableLayoutPanel tlpGrenzwerte;
        private Telerik.WinControls.UI.RadLabel lblSchicht;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private AsBer.UserControls.HerkunftWerteSchichtdickeUserControl schichtdickeControl;
        private AsBer.UserControls.HerkunftWerteSingleUserControl verdichtungsgradControl;
        private AsBer.UserControls.HerkunftWerteMischgutmehrverbrauchUserControl mischgutmehrverbrauchControl;
        private AsBer.UserControls.HerkunftWerteSingleUserControl schichtverbundControl;
        private AsBer.UserControls.HerkunftWerteSingleUserControl ebenheitControl;
        private AsBer.UserControls.HerkunftWerteHohlraumgehaltUserControl hohlraumgehaltControl;
        private AsBer.UserControls.Schichtdicke.SD1Control sdControl1;
        private AsBer.UserControls.Schichtdicke.SD2Control sdControl2;
        private Telerik.WinControls.UI.RadPageViewPage radPageViewPage3;
        private AsBer.UserControls.DeckelungAbzugControl deckelungAbzugControl;
        private AsBer.UserControls.Schichtdicke.SD3Control sdControl3;
        private AsBer.UserControls.SDCustomQualiteatsabzugControl sdCustomQualiteatsabzugControl;
        private Telerik.WinControls.UI.RadLabel lblHeader;
    }
}
