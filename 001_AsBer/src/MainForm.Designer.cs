namespace AsBer
{
    partial class MainForm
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
            this.ribbonBar = new Telerik.WinControls.UI.RadRibbonBar();
            this.radRibbonBarBackstageView1 = new Telerik.WinControls.UI.RadRibbonBarBackstageView();
            this.backstageViewPage1 = new Telerik.WinControls.UI.BackstageViewPage();
            this.lblLizenzInfo = new Telerik.WinControls.UI.RadLabel();
            this.backstageTabItem1 = new Telerik.WinControls.UI.BackstageTabItem();
            this.ribbonTabAllgemein = new Telerik.WinControls.UI.RibbonTab();
            this.ribbonBarGroupAllgemeinBaufirma = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnAllgemeinBaufirmen = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonBarGroupAllgemeinBerichterstellung = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnAllgemeinSachbearbeiter = new Telerik.WinControls.UI.RadButtonElement();
            this.btnAllgemeinBerichtersteller = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonTabSchichten = new Telerik.WinControls.UI.RibbonTab();
            this.ribbonBarGroupSchichten = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnSchichtAdd = new Telerik.WinControls.UI.RadButtonElement();
            this.btnSchichtDelete = new Telerik.WinControls.UI.RadButtonElement();
            this.btnSchichtMoveUp = new Telerik.WinControls.UI.RadButtonElement();
            this.btnSchichtMoveDown = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonBarGroupSchichtenEingabe = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnSchichtZuordnungCE = new Telerik.WinControls.UI.RadButtonElement();
            this.btnSchichtMischgutuntersuchung = new Telerik.WinControls.UI.RadButtonElement();
            this.btnSchichtenDicke = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonBarGroupSchichtenZusammenfassungen = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnSchichtZusammenfassungUebersicht = new Telerik.WinControls.UI.RadButtonElement();
            this.btnSchichtZusammenfassungQualitaetsabzuege = new Telerik.WinControls.UI.RadButtonElement();
            this.btnSchichtZusammenfassungPDF = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonTabLizenz = new Telerik.WinControls.UI.RibbonTab();
            this.ribbonBarGroupLizenzLizenz = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnLizenzVerlaengern = new Telerik.WinControls.UI.RadButtonElement();
            this.btnLizenzDelete = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonBarGroupLizenzConfig = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnLizenzProxy = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonBarGroupLizenzTools = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnLizenzTestOnlineConnection = new Telerik.WinControls.UI.RadButtonElement();
            this.btnLizenzTestDataPath = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonTabRENBEDOR = new Telerik.WinControls.UI.RibbonTab();
            this.ribbonBarGroupRENBEDOR = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnRENBEDORServicebereich = new Telerik.WinControls.UI.RadButtonElement();
            this.btnGroupRENBEDOR1 = new Telerik.WinControls.UI.RadRibbonBarButtonGroup();
            this.btnRENBEDORNewsletter = new Telerik.WinControls.UI.RadButtonElement();
            this.btnRENBEDORShop = new Telerik.WinControls.UI.RadButtonElement();
            this.btnRENBEDORVeranstaltungen = new Telerik.WinControls.UI.RadButtonElement();
            this.btnRENBEDORPublikationen = new Telerik.WinControls.UI.RadButtonElement();
            this.btnFSVRVE = new Telerik.WinControls.UI.RadButtonElement();
            this.btnFSVRVS = new Telerik.WinControls.UI.RadButtonElement();
            this.btnGroupRENBEDOR2 = new Telerik.WinControls.UI.RadRibbonBarButtonGroup();
            this.btnRENBEDORWoerterbuch = new Telerik.WinControls.UI.RadButtonElement();
            this.btnRENBEDORLeistungsbeschreibungen = new Telerik.WinControls.UI.RadButtonElement();
            this.btnRENBEDORAuthentInterpret = new Telerik.WinControls.UI.RadButtonElement();
            this.btnRENBEDOROrganisation = new Telerik.WinControls.UI.RadButtonElement();
            this.ribbonTabInfo = new Telerik.WinControls.UI.RibbonTab();
            this.ribbonBarGroupInfo = new Telerik.WinControls.UI.RadRibbonBarGroup();
            this.btnGroupInfo1 = new Telerik.WinControls.UI.RadRibbonBarButtonGroup();
            this.btnInfoHomepage = new Telerik.WinControls.UI.RadButtonElement();
            this.btnInfoKontakt = new Telerik.WinControls.UI.RadButtonElement();
            this.btnInfoAGBs = new Telerik.WinControls.UI.RadButtonElement();
            this.btnGroupInfo2 = new Telerik.WinControls.UI.RadRibbonBarButtonGroup();
            this.btnInfoHilfe = new Telerik.WinControls.UI.RadButtonElement();
            this.btnInfoInfo = new Telerik.WinControls.UI.RadButtonElement();
            this.statusStrip = new Telerik.WinControls.UI.RadStatusStrip();
            this.lblStatusFIle = new Telerik.WinControls.UI.RadLabelElement();
            this.pnlMain = new Telerik.WinControls.UI.RadPanel();
            this.radButtonElement1 = new Telerik.WinControls.UI.RadButtonElement();
            ((System.ComponentModel.ISupportInitialize)(this.ribbonBar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radRibbonBarBackstageView1)).BeginInit();
            this.radRibbonBarBackstageView1.SuspendLayout();
            this.backstageViewPage1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblLizenzInfo)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.statusStrip)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pnlMain)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // ribbonBar
            // 
            this.ribbonBar.ApplicationMenuStyle = Telerik.WinControls.UI.ApplicationMenuStyle.BackstageView;
            this.ribbonBar.BackstageControl = this.radRibbonBarBackstageView1;
            this.ribbonBar.CommandTabs.AddRange(new Telerik.WinControls.RadItem[] {
            this.ribbonTabAllgemein,
            this.ribbonTabSchichten,
            this.ribbonTabLizenz,
            this.ribbonTabRENBEDOR,
            this.ribbonTabInfo});
            this.ribbonBar.Location = new System.Drawing.Point(0, 0);
            this.ribbonBar.Name = "ribbonBar";
            this.ribbonBar.RootElement.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren;
            this.ribbonBar.ShowExpandButton = false;
            this.ribbonBar.SimplifiedHeight = 86;
            this.ribbonBar.Size = new System.Drawing.Size(1018, 152);
            this.ribbonBar.StartButtonImage = null;
            this.ribbonBar.TabIndex = 0;
            this.ribbonBar.Text = "MainForm";
            ((Telerik.WinControls.UI.RadRibbonBarElement)(this.ribbonBar.GetChildAt(0))).SimplifiedHeight = 86;
            ((Telerik.WinControls.UI.RadRibbonBarElement)(this.ribbonBar.GetChildAt(0))).Text = "MainForm";
            // 
            // radRibbonBarBackstageView1
            // 
            this.radRibbonBarBackstageView1.Controls.Add(this.backstageViewPage1);
            this.radRibbonBarBackstageView1.EnableKeyMap = true;
            this.radRibbonBarBackstageView1.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.backstageTabItem1});
            this.radRibbonBarBackstageView1.Location = new System.Drawing.Point(0, 58);
            this.radRibbonBarBackstageView1.Name = "radRibbonBarBackstageView1";
            this.radRibbonBarBackstageView1.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.radRibbonBarBackstageView1.SelectedItem = this.backstageTabItem1;
            this.radRibbonBarBackstageView1.Size = new System.Drawing.Size(1018, 706);
            this.radRibbonBarBackstageView1.TabIndex = 3;
            // 
            // backstageViewPage1
            // 
            this.backstageViewPage1.BackColor = System.Drawing.Color.Transparent;
            this.backstageViewPage1.Controls.Add(this.lblLizenzInfo);
            this.backstageViewPage1.Location = new System.Drawing.Point(132, 1);
            this.backstageViewPage1.Name = "backstageViewPage1";
            this.backstageViewPage1.Size = new System.Drawing.Size(886, 705);
            this.backstageViewPage1.TabIndex = 1;
            // 
            // lblLizenzInfo
            // 
            this.lblLizenzInfo.AutoSize = false;
            this.lblLizenzInfo.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblLizenzInfo.Font = new System.Drawing.Font("Segoe UI", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLizenzInfo.Location = new System.Drawing.Point(0, 0);
            this.lblLizenzInfo.Name = "lblLizenzInfo";
            this.lblLizenzInfo.Padding = new System.Windows.Forms.Padding(5, 10, 0, 0);
            this.lblLizenzInfo.Size = new System.Drawing.Size(886, 705);
            this.lblLizenzInfo.TabIndex = 0;
            this.lblLizenzInfo.Text = "<html>Eine gültige Lizenz für XXX ist vorhanden! Ablaufdatum: <strong>01.01.2023</strong></html>";
            this.lblLizenzInfo.TextAlignment = System.Drawing.ContentAlignment.TopLeft;
            // 
            // backstageTabItem1
            // 
            this.backstageTabItem1.Name = "backstageTabItem1";
            this.backstageTabItem1.Page = this.backstageViewPage1;
            this.backstageTabItem1.Text = "Datei...";
            this.backstageTabItem1.Visibility = Telerik.WinControls.ElementVisibility.Collapsed;
            // 
            // ribbonTabAllgemein
            // 
            this.ribbonTabAllgemein.IsSelected = false;
            this.ribbonTabAllgemein.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.ribbonBarGroupAllgemeinBaufirma,
            this.ribbonBarGroupAllgemeinBerichterstellung});
            this.ribbonTabAllgemein.Name = "ribbonTabAllgemein";
            this.ribbonTabAllgemein.Text = "Allgemeine Daten";
            this.ribbonTabAllgemein.UseMnemonic = false;
            // 
            // ribbonBarGroupAllgemeinBaufirma
            // 
            this.ribbonBarGroupAllgemeinBaufirma.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnAllgemeinBaufirmen});
            this.ribbonBarGroupAllgemeinBaufirma.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupAllgemeinBaufirma.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupAllgemeinBaufirma.Name = "ribbonBarGroupAllgemeinBaufirma";
            this.ribbonBarGroupAllgemeinBaufirma.Text = "Baufirmen";
            // 
            // btnAllgemeinBaufirmen
            // 
            this.btnAllgemeinBaufirmen.Image = global::AsBer.Properties.Resources.Baufirma32;
            this.btnAllgemeinBaufirmen.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnAllgemeinBaufirmen.Name = "btnAllgemeinBaufirmen";
            this.btnAllgemeinBaufirmen.Text = "Baufirmen\r\nverwalten";
            this.btnAllgemeinBaufirmen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnAllgemeinBaufirmen.Click += new System.EventHandler(this.btnAllgemeinBaufirmen_Click);
            // 
            // ribbonBarGroupAllgemeinBerichterstellung
            // 
            this.ribbonBarGroupAllgemeinBerichterstellung.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnAllgemeinSachbearbeiter,
            this.btnAllgemeinBerichtersteller});
            this.ribbonBarGroupAllgemeinBerichterstellung.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupAllgemeinBerichterstellung.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupAllgemeinBerichterstellung.Name = "ribbonBarGroupAllgemeinBerichterstellung";
            this.ribbonBarGroupAllgemeinBerichterstellung.Text = "Berichterstellung";
            // 
            // btnAllgemeinSachbearbeiter
            // 
            this.btnAllgemeinSachbearbeiter.AutoSize = true;
            this.btnAllgemeinSachbearbeiter.Image = global::AsBer.Properties.Resources.Sachbearbeiter32;
            this.btnAllgemeinSachbearbeiter.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnAllgemeinSachbearbeiter.Name = "btnAllgemeinSachbearbeiter";
            this.btnAllgemeinSachbearbeiter.Text = "Sachbearbeiter\r\nverwalten";
            this.btnAllgemeinSachbearbeiter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnAllgemeinSachbearbeiter.Click += new System.EventHandler(this.btnAllgemeinSachbearbeiter_Click);
            // 
            // btnAllgemeinBerichtersteller
            // 
            this.btnAllgemeinBerichtersteller.Image = global::AsBer.Properties.Resources.Adresse32;
            this.btnAllgemeinBerichtersteller.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnAllgemeinBerichtersteller.Name = "btnAllgemeinBerichtersteller";
            this.btnAllgemeinBerichtersteller.Text = "Berichtersteller\r\nverwalten";
            this.btnAllgemeinBerichtersteller.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnAllgemeinBerichtersteller.Click += new System.EventHandler(this.btnAllgemeinBerichtersteller_Click);
            // 
            // ribbonTabSchichten
            // 
            this.ribbonTabSchichten.IsSelected = true;
            this.ribbonTabSchichten.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.ribbonBarGroupSchichten,
            this.ribbonBarGroupSchichtenEingabe,
            this.ribbonBarGroupSchichtenZusammenfassungen});
            this.ribbonTabSchichten.Name = "ribbonTabSchichten";
            this.ribbonTabSchichten.Text = "Schichten";
            this.ribbonTabSchichten.Title = "Start";
            this.ribbonTabSchichten.UseMnemonic = false;
            // 
            // ribbonBarGroupSchichten
            // 
            this.ribbonBarGroupSchichten.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnSchichtAdd,
            this.btnSchichtDelete,
            this.btnSchichtMoveUp,
            this.btnSchichtMoveDown});
            this.ribbonBarGroupSchichten.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupSchichten.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupSchichten.Name = "ribbonBarGroupSchichten";
            this.ribbonBarGroupSchichten.Text = "Schichten";
            // 
            // btnSchichtAdd
            // 
            this.btnSchichtAdd.Alignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtAdd.AutoSize = true;
            this.btnSchichtAdd.Image = global::AsBer.Properties.Resources.Add32;
            this.btnSchichtAdd.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtAdd.Name = "btnSchichtAdd";
            this.btnSchichtAdd.RightToLeft = false;
            this.btnSchichtAdd.Text = "Schicht\r\nhinzufügen";
            this.btnSchichtAdd.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtAdd.TextWrap = true;
            this.btnSchichtAdd.Click += new System.EventHandler(this.btnStartSchichtenAdd_Click);
            // 
            // btnSchichtDelete
            // 
            this.btnSchichtDelete.Image = global::AsBer.Properties.Resources.Del32;
            this.btnSchichtDelete.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtDelete.Name = "btnSchichtDelete";
            this.btnSchichtDelete.Text = "Schicht\r\nlöschen";
            this.btnSchichtDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtDelete.Click += new System.EventHandler(this.btnStartSchichtenDelete_Click);
            // 
            // btnSchichtMoveUp
            // 
            this.btnSchichtMoveUp.Image = global::AsBer.Properties.Resources.ArrowUp32;
            this.btnSchichtMoveUp.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtMoveUp.Name = "btnSchichtMoveUp";
            this.btnSchichtMoveUp.Text = "Nach\r\noben";
            this.btnSchichtMoveUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtMoveUp.Click += new System.EventHandler(this.btnSchichtMoveUp_Click);
            // 
            // btnSchichtMoveDown
            // 
            this.btnSchichtMoveDown.Image = global::AsBer.Properties.Resources.ArrowDown32;
            this.btnSchichtMoveDown.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtMoveDown.Name = "btnSchichtMoveDown";
            this.btnSchichtMoveDown.Text = "Nach\r\nunten";
            this.btnSchichtMoveDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtMoveDown.Click += new System.EventHandler(this.btnSchichtMoveDown_Click);
            // 
            // ribbonBarGroupSchichtenEingabe
            // 
            this.ribbonBarGroupSchichtenEingabe.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnSchichtZuordnungCE,
            this.btnSchichtMischgutuntersuchung,
            this.btnSchichtenDicke});
            this.ribbonBarGroupSchichtenEingabe.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupSchichtenEingabe.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupSchichtenEingabe.Name = "ribbonBarGroupSchichtenEingabe";
            this.ribbonBarGroupSchichtenEingabe.Text = "Berechnung Qualitätsabzüge";
            // 
            // btnSchichtZuordnungCE
            // 
            this.btnSchichtZuordnungCE.Image = global::AsBer.Properties.Resources.Zuordnung32;
            this.btnSchichtZuordnungCE.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtZuordnungCE.Name = "btnSchichtZuordnungCE";
            this.btnSchichtZuordnungCE.Text = "Zuordnung\r\r\nTypprüfungen";
            this.btnSchichtZuordnungCE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtZuordnungCE.Click += new System.EventHandler(this.btnSchichtZuordnungCE_Click);
            // 
            // btnSchichtMischgutuntersuchung
            // 
            this.btnSchichtMischgutuntersuchung.Image = global::AsBer.Properties.Resources.Lab32;
            this.btnSchichtMischgutuntersuchung.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtMischgutuntersuchung.Name = "btnSchichtMischgutuntersuchung";
            this.btnSchichtMischgutuntersuchung.Text = "Mischgut-\r\nuntersuchung";
            this.btnSchichtMischgutuntersuchung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtMischgutuntersuchung.Click += new System.EventHandler(this.btnSchichtMischgutuntersuchung_Click);
            // 
            // btnSchichtenDicke
            // 
            this.btnSchichtenDicke.Image = global::AsBer.Properties.Resources.SchichtHoehe32;
            this.btnSchichtenDicke.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtenDicke.Name = "btnSchichtenDicke";
            this.btnSchichtenDicke.Text = "<html>Schichtdicke<br />etc.</html>";
            this.btnSchichtenDicke.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtenDicke.Click += new System.EventHandler(this.btnSchichtenDicke_Click);
            // 
            // ribbonBarGroupSchichtenZusammenfassungen
            // 
            this.ribbonBarGroupSchichtenZusammenfassungen.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnSchichtZusammenfassungUebersicht,
            this.btnSchichtZusammenfassungQualitaetsabzuege,
            this.btnSchichtZusammenfassungPDF});
            this.ribbonBarGroupSchichtenZusammenfassungen.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupSchichtenZusammenfassungen.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupSchichtenZusammenfassungen.Name = "ribbonBarGroupSchichtenZusammenfassungen";
            this.ribbonBarGroupSchichtenZusammenfassungen.Text = "Zusammenfassungen";
            // 
            // btnSchichtZusammenfassungUebersicht
            // 
            this.btnSchichtZusammenfassungUebersicht.Image = global::AsBer.Properties.Resources.CheckList32;
            this.btnSchichtZusammenfassungUebersicht.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtZusammenfassungUebersicht.Name = "btnSchichtZusammenfassungUebersicht";
            this.btnSchichtZusammenfassungUebersicht.Text = "Zusammenfassung\r\nSchichtdicken";
            this.btnSchichtZusammenfassungUebersicht.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtZusammenfassungUebersicht.Click += new System.EventHandler(this.btnSchichtZusammenfassungUebersicht_Click);
            // 
            // btnSchichtZusammenfassungQualitaetsabzuege
            // 
            this.btnSchichtZusammenfassungQualitaetsabzuege.Image = global::AsBer.Properties.Resources.Check32;
            this.btnSchichtZusammenfassungQualitaetsabzuege.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtZusammenfassungQualitaetsabzuege.Name = "btnSchichtZusammenfassungQualitaetsabzuege";
            this.btnSchichtZusammenfassungQualitaetsabzuege.Text = "Qualitätsabzüge";
            this.btnSchichtZusammenfassungQualitaetsabzuege.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtZusammenfassungQualitaetsabzuege.Click += new System.EventHandler(this.btnSchichtZusammenfassungQualitaetsabzuege_Click);
            // 
            // btnSchichtZusammenfassungPDF
            // 
            this.btnSchichtZusammenfassungPDF.Image = global::AsBer.Properties.Resources.PDF32;
            this.btnSchichtZusammenfassungPDF.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnSchichtZusammenfassungPDF.Name = "btnSchichtZusammenfassungPDF";
            this.btnSchichtZusammenfassungPDF.Text = "PDF-Dokument\r\nerstellen";
            this.btnSchichtZusammenfassungPDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnSchichtZusammenfassungPDF.Click += new System.EventHandler(this.btnSchichtZusammenfassungPDF_Click);
            // 
            // ribbonTabLizenz
            // 
            this.ribbonTabLizenz.IsSelected = false;
            this.ribbonTabLizenz.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.ribbonBarGroupLizenzLizenz,
            this.ribbonBarGroupLizenzConfig,
            this.ribbonBarGroupLizenzTools});
            this.ribbonTabLizenz.Name = "ribbonTabLizenz";
            this.ribbonTabLizenz.Text = "Lizenz";
            this.ribbonTabLizenz.UseMnemonic = false;
            // 
            // ribbonBarGroupLizenzLizenz
            // 
            this.ribbonBarGroupLizenzLizenz.AutoSize = true;
            this.ribbonBarGroupLizenzLizenz.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnLizenzVerlaengern,
            this.btnLizenzDelete});
            this.ribbonBarGroupLizenzLizenz.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupLizenzLizenz.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupLizenzLizenz.Name = "ribbonBarGroupLizenzLizenz";
            this.ribbonBarGroupLizenzLizenz.Text = "Lizenz";
            // 
            // btnLizenzVerlaengern
            // 
            this.btnLizenzVerlaengern.Image = global::AsBer.Properties.Resources.Lizenz32;
            this.btnLizenzVerlaengern.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnLizenzVerlaengern.Name = "btnLizenzVerlaengern";
            this.btnLizenzVerlaengern.Text = "Lizenz\r\nverlängern";
            this.btnLizenzVerlaengern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnLizenzVerlaengern.Click += new System.EventHandler(this.btnLizenzVerlaengern_Click);
            // 
            // btnLizenzDelete
            // 
            this.btnLizenzDelete.Image = global::AsBer.Properties.Resources.Lizenz32;
            this.btnLizenzDelete.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnLizenzDelete.Name = "btnLizenzDelete";
            this.btnLizenzDelete.Text = "Lizenz\r\ndeaktivieren";
            this.btnLizenzDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnLizenzDelete.Click += new System.EventHandler(this.btnLizenzDelete_Click);
            // 
            // ribbonBarGroupLizenzConfig
            // 
            this.ribbonBarGroupLizenzConfig.Alignment = System.Drawing.ContentAlignment.TopLeft;
            this.ribbonBarGroupLizenzConfig.AutoSize = true;
            this.ribbonBarGroupLizenzConfig.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnLizenzProxy});
            this.ribbonBarGroupLizenzConfig.Name = "ribbonBarGroupLizenzConfig";
            this.ribbonBarGroupLizenzConfig.Text = "Konfiguration";
            // 
            // btnLizenzProxy
            // 
            this.btnLizenzProxy.Alignment = System.Drawing.ContentAlignment.TopLeft;
            this.btnLizenzProxy.AutoSize = true;
            this.btnLizenzProxy.FitToSizeMode = Telerik.WinControls.RadFitToSizeMode.FitToParentBounds;
            this.btnLizenzProxy.Image = global::AsBer.Properties.Resources.Proxy32;
            this.btnLizenzProxy.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnLizenzProxy.Margin = new System.Windows.Forms.Padding(17, 0, 0, 0);
            this.btnLizenzProxy.Name = "btnLizenzProxy";
            this.btnLizenzProxy.StretchHorizontally = true;
            this.btnLizenzProxy.StretchVertically = true;
            this.btnLizenzProxy.Text = "Proxy";
            this.btnLizenzProxy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnLizenzProxy.Click += new System.EventHandler(this.btnLizenzProxy_Click);
            // 
            // ribbonBarGroupLizenzTools
            // 
            this.ribbonBarGroupLizenzTools.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnLizenzTestOnlineConnection,
            this.btnLizenzTestDataPath});
            this.ribbonBarGroupLizenzTools.Name = "ribbonBarGroupLizenzTools";
            this.ribbonBarGroupLizenzTools.Text = "Tools";
            // 
            // btnLizenzTestOnlineConnection
            // 
            this.btnLizenzTestOnlineConnection.Image = global::AsBer.Properties.Resources.TestOnlineConnection32;
            this.btnLizenzTestOnlineConnection.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnLizenzTestOnlineConnection.Name = "btnLizenzTestOnlineConnection";
            this.btnLizenzTestOnlineConnection.Text = "Online Verbindung\r\ntesten";
            this.btnLizenzTestOnlineConnection.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnLizenzTestOnlineConnection.Click += new System.EventHandler(this.btnLizenzTestOnlineConnection_Click);
            // 
            // btnLizenzTestDataPath
            // 
            this.btnLizenzTestDataPath.Image = global::AsBer.Properties.Resources.TestFilePath32;
            this.btnLizenzTestDataPath.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnLizenzTestDataPath.Name = "btnLizenzTestDataPath";
            this.btnLizenzTestDataPath.Text = "Datenpfad\r\ntesten";
            this.btnLizenzTestDataPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.btnLizenzTestDataPath.Click += new System.EventHandler(this.btnLizenzTestDataPath_Click);
            // 
            // ribbonTabRENBEDOR
            // 
            this.ribbonTabRENBEDOR.IsSelected = false;
            this.ribbonTabRENBEDOR.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.ribbonBarGroupRENBEDOR});
            this.ribbonTabRENBEDOR.Name = "ribbonTabRENBEDOR";
            this.ribbonTabRENBEDOR.Text = "RENBEDOR";
            this.ribbonTabRENBEDOR.UseMnemonic = false;
            // 
            // ribbonBarGroupRENBEDOR
            // 
            this.ribbonBarGroupRENBEDOR.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnRENBEDORServicebereich,
            this.btnGroupRENBEDOR1,
            this.btnRENBEDORPublikationen,
            this.btnFSVRVE,
            this.btnFSVRVS,
            this.btnGroupRENBEDOR2,
            this.btnRENBEDOROrganisation});
            this.ribbonBarGroupRENBEDOR.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupRENBEDOR.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupRENBEDOR.Name = "ribbonBarGroupRENBEDOR";
            this.ribbonBarGroupRENBEDOR.Text = "RENBEDOR";
            // 
            // btnRENBEDORServicebereich
            // 
            this.btnRENBEDORServicebereich.Image = global::AsBer.Properties.Resources.ServicebereichAbo32;
            this.btnRENBEDORServicebereich.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnRENBEDORServicebereich.Name = "btnRENBEDORServicebereich";
            this.btnRENBEDORServicebereich.Text = "Servicebereich\r\nAbo";
            this.btnRENBEDORServicebereich.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            // 
            // btnGroupRENBEDOR1
            // 
            this.btnGroupRENBEDOR1.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnRENBEDORNewsletter,
            this.btnRENBEDORShop,
            this.btnRENBEDORVeranstaltungen});
            this.btnGroupRENBEDOR1.MinSize = new System.Drawing.Size(22, 22);
            this.btnGroupRENBEDOR1.Name = "btnGroupRENBEDOR1";
            this.btnGroupRENBEDOR1.Orientation = System.Windows.Forms.Orientation.Vertical;
            this.btnGroupRENBEDOR1.Padding = new System.Windows.Forms.Padding(1);
            this.btnGroupRENBEDOR1.ShowBorder = false;
            this.btnGroupRENBEDOR1.Text = "radRibbonBarButtonGroup1";
            // 
            // btnRENBEDORNewsletter
            // 
            this.btnRENBEDORNewsletter.Image = global::AsBer.Properties.Resources.Newsletter16;
            this.btnRENBEDORNewsletter.Name = "btnRENBEDORNewsletter";
            this.btnRENBEDORNewsletter.ShowBorder = false;
            this.btnRENBEDORNewsletter.Text = " Newsletter";
            this.btnRENBEDORNewsletter.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnRENBEDORNewsletter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnRENBEDORShop
            // 
            this.btnRENBEDORShop.Image = global::AsBer.Properties.Resources.Shop16;
            this.btnRENBEDORShop.Name = "btnRENBEDORShop";
            this.btnRENBEDORShop.ShowBorder = false;
            this.btnRENBEDORShop.Text = " Shop";
            this.btnRENBEDORShop.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnRENBEDORShop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnRENBEDORVeranstaltungen
            // 
            this.btnRENBEDORVeranstaltungen.Image = global::AsBer.Properties.Resources.Veranstaltungen16;
            this.btnRENBEDORVeranstaltungen.Name = "btnRENBEDORVeranstaltungen";
            this.btnRENBEDORVeranstaltungen.ShowBorder = false;
            this.btnRENBEDORVeranstaltungen.Text = " Veranstaltungen";
            this.btnRENBEDORVeranstaltungen.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnRENBEDORVeranstaltungen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnRENBEDORPublikationen
            // 
            this.btnRENBEDORPublikationen.AngleTransform = 0F;
            this.btnRENBEDORPublikationen.EnableElementShadow = false;
            this.btnRENBEDORPublikationen.EnableFocusBorder = false;
            this.btnRENBEDORPublikationen.FlipText = false;
            this.btnRENBEDORPublikationen.Image = global::AsBer.Properties.Resources.Publikationen32;
            this.btnRENBEDORPublikationen.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnRENBEDORPublikationen.Name = "btnRENBEDORPublikationen";
            this.btnRENBEDORPublikationen.ScaleTransform = new System.Drawing.SizeF(1F, 1F);
            this.btnRENBEDORPublikationen.Text = "Publikationen";
            this.btnRENBEDORPublikationen.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnRENBEDORPublikationen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            // 
            // btnFSVRVE
            // 
            this.btnFSVRVE.Image = global::AsBer.Properties.Resources.RVE32;
            this.btnFSVRVE.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnFSVRVE.Name = "btnFSVRVE";
            this.btnFSVRVE.Text = "RVE\r\n(Eisenbahnwesen)";
            this.btnFSVRVE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            // 
            // btnFSVRVS
            // 
            this.btnFSVRVS.Image = global::AsBer.Properties.Resources.RVS32;
            this.btnFSVRVS.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnFSVRVS.Name = "btnFSVRVS";
            this.btnFSVRVS.Text = "RVS\r\nStraßenwesen)";
            this.btnFSVRVS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            // 
            // btnGroupRENBEDOR2
            // 
            this.btnGroupRENBEDOR2.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnRENBEDORWoerterbuch,
            this.btnRENBEDORLeistungsbeschreibungen,
            this.btnRENBEDORAuthentInterpret});
            this.btnGroupRENBEDOR2.MinSize = new System.Drawing.Size(22, 22);
            this.btnGroupRENBEDOR2.Name = "btnGroupRENBEDOR2";
            this.btnGroupRENBEDOR2.Orientation = System.Windows.Forms.Orientation.Vertical;
            this.btnGroupRENBEDOR2.Padding = new System.Windows.Forms.Padding(1);
            this.btnGroupRENBEDOR2.ShowBorder = false;
            this.btnGroupRENBEDOR2.Text = "";
            this.btnGroupRENBEDOR2.TextOrientation = System.Windows.Forms.Orientation.Horizontal;
            // 
            // btnRENBEDORWoerterbuch
            // 
            this.btnRENBEDORWoerterbuch.Image = global::AsBer.Properties.Resources.Woerterbuch16;
            this.btnRENBEDORWoerterbuch.Name = "btnRENBEDORWoerterbuch";
            this.btnRENBEDORWoerterbuch.ShowBorder = false;
            this.btnRENBEDORWoerterbuch.Text = " Wörterbuch";
            this.btnRENBEDORWoerterbuch.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnRENBEDORWoerterbuch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnRENBEDORLeistungsbeschreibungen
            // 
            this.btnRENBEDORLeistungsbeschreibungen.Image = global::AsBer.Properties.Resources.Leistungsbeschreibungen16;
            this.btnRENBEDORLeistungsbeschreibungen.Name = "btnRENBEDORLeistungsbeschreibungen";
            this.btnRENBEDORLeistungsbeschreibungen.ShowBorder = false;
            this.btnRENBEDORLeistungsbeschreibungen.Text = " Leistungsbeschreibungen";
            this.btnRENBEDORLeistungsbeschreibungen.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnRENBEDORLeistungsbeschreibungen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnRENBEDORAuthentInterpret
            // 
            this.btnRENBEDORAuthentInterpret.Image = global::AsBer.Properties.Resources.AuthentischeInterpretation16;
            this.btnRENBEDORAuthentInterpret.Name = "btnRENBEDORAuthentInterpret";
            this.btnRENBEDORAuthentInterpret.ShowBorder = false;
            this.btnRENBEDORAuthentInterpret.Text = " Authentische Interpretationen";
            this.btnRENBEDORAuthentInterpret.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnRENBEDOROrganisation
            // 
            this.btnRENBEDOROrganisation.Image = global::AsBer.Properties.Resources.Organisation32;
            this.btnRENBEDOROrganisation.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnRENBEDOROrganisation.Name = "btnRENBEDOROrganisation";
            this.btnRENBEDOROrganisation.Text = "Organisation";
            this.btnRENBEDOROrganisation.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            // 
            // ribbonTabInfo
            // 
            this.ribbonTabInfo.IsSelected = false;
            this.ribbonTabInfo.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.ribbonBarGroupInfo});
            this.ribbonTabInfo.Name = "ribbonTabInfo";
            this.ribbonTabInfo.Text = "Info";
            this.ribbonTabInfo.UseMnemonic = false;
            // 
            // ribbonBarGroupInfo
            // 
            this.ribbonBarGroupInfo.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnGroupInfo1,
            this.btnGroupInfo2});
            this.ribbonBarGroupInfo.MaxSize = new System.Drawing.Size(0, 87);
            this.ribbonBarGroupInfo.MinSize = new System.Drawing.Size(17, 75);
            this.ribbonBarGroupInfo.Name = "ribbonBarGroupInfo";
            this.ribbonBarGroupInfo.Text = "Info";
            // 
            // btnGroupInfo1
            // 
            this.btnGroupInfo1.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnInfoHomepage,
            this.btnInfoKontakt,
            this.btnInfoAGBs});
            this.btnGroupInfo1.MinSize = new System.Drawing.Size(22, 22);
            this.btnGroupInfo1.Name = "btnGroupInfo1";
            this.btnGroupInfo1.Orientation = System.Windows.Forms.Orientation.Vertical;
            this.btnGroupInfo1.Padding = new System.Windows.Forms.Padding(1);
            this.btnGroupInfo1.ShowBorder = false;
            this.btnGroupInfo1.Text = "radRibbonBarButtonGroup1";
            // 
            // btnInfoHomepage
            // 
            this.btnInfoHomepage.Image = global::AsBer.Properties.Resources.Homepage;
            this.btnInfoHomepage.Name = "btnInfoHomepage";
            this.btnInfoHomepage.ShowBorder = false;
            this.btnInfoHomepage.Text = " Homepage";
            this.btnInfoHomepage.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnInfoHomepage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnInfoKontakt
            // 
            this.btnInfoKontakt.Image = global::AsBer.Properties.Resources.Kontakt16;
            this.btnInfoKontakt.Name = "btnInfoKontakt";
            this.btnInfoKontakt.ShowBorder = false;
            this.btnInfoKontakt.Text = "  Kontakt";
            this.btnInfoKontakt.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnInfoKontakt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnInfoAGBs
            // 
            this.btnInfoAGBs.Image = global::AsBer.Properties.Resources.AGB16;
            this.btnInfoAGBs.Name = "btnInfoAGBs";
            this.btnInfoAGBs.ShowBorder = false;
            this.btnInfoAGBs.Text = " AGBs";
            this.btnInfoAGBs.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnInfoAGBs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnGroupInfo2
            // 
            this.btnGroupInfo2.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.btnInfoHilfe,
            this.btnInfoInfo});
            this.btnGroupInfo2.MinSize = new System.Drawing.Size(22, 22);
            this.btnGroupInfo2.Name = "btnGroupInfo2";
            this.btnGroupInfo2.Orientation = System.Windows.Forms.Orientation.Vertical;
            this.btnGroupInfo2.Padding = new System.Windows.Forms.Padding(1);
            this.btnGroupInfo2.ShowBorder = false;
            this.btnGroupInfo2.Text = "radRibbonBarButtonGroup1";
            // 
            // btnInfoHilfe
            // 
            this.btnInfoHilfe.Image = global::AsBer.Properties.Resources.Hilfe16;
            this.btnInfoHilfe.Name = "btnInfoHilfe";
            this.btnInfoHilfe.ShowBorder = false;
            this.btnInfoHilfe.Text = " Hilfe";
            this.btnInfoHilfe.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnInfoHilfe.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // btnInfoInfo
            // 
            this.btnInfoInfo.Image = global::AsBer.Properties.Resources.Info16;
            this.btnInfoInfo.Name = "btnInfoInfo";
            this.btnInfoInfo.ShowBorder = false;
            this.btnInfoInfo.Text = " Info";
            this.btnInfoInfo.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnInfoInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            // 
            // statusStrip
            // 
            this.statusStrip.ForeColor = System.Drawing.Color.White;
            this.statusStrip.Items.AddRange(new Telerik.WinControls.RadItem[] {
            this.lblStatusFIle});
            this.statusStrip.Location = new System.Drawing.Point(0, 731);
            this.statusStrip.Margin = new System.Windows.Forms.Padding(0);
            this.statusStrip.Name = "statusStrip";
            this.statusStrip.Size = new System.Drawing.Size(1018, 33);
            this.statusStrip.SizingGrip = false;
            this.statusStrip.TabIndex = 1;
            // 
            // lblStatusFIle
            // 
            this.lblStatusFIle.AutoSize = false;
            this.lblStatusFIle.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.Auto;
            this.lblStatusFIle.Bounds = new System.Drawing.Rectangle(0, 0, 1000, 25);
            this.lblStatusFIle.Margin = new System.Windows.Forms.Padding(0, 0, 0, 5);
            this.lblStatusFIle.Name = "lblStatusFIle";
            this.lblStatusFIle.Padding = new System.Windows.Forms.Padding(0);
            this.statusStrip.SetSpring(this.lblStatusFIle, false);
            this.lblStatusFIle.Text = "<html>Aktuelle Datei: Es wurde noch keine Datei gespeichert!</html>";
            this.lblStatusFIle.TextWrap = true;
            // 
            // pnlMain
            // 
            this.pnlMain.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlMain.AutoScroll = true;
            this.pnlMain.BackColor = System.Drawing.Color.White;
            this.pnlMain.Location = new System.Drawing.Point(12, 163);
            this.pnlMain.Name = "pnlMain";
            this.pnlMain.Size = new System.Drawing.Size(994, 568);
            this.pnlMain.TabIndex = 2;
            // 
            // radButtonElement1
            // 
            this.radButtonElement1.Image = null;
            this.radButtonElement1.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.radButtonElement1.Name = "radButtonElement1";
            this.radButtonElement1.Text = "Lizenz\r\nverlängern";
            this.radButtonElement1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText;
            this.radButtonElement1.UseCompatibleTextRendering = false;
            // 
            // MainForm
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(6, 13);
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1018, 764);
            this.Controls.Add(this.pnlMain);
            this.Controls.Add(this.statusStrip);
            this.Controls.Add(this.ribbonBar);
            this.Controls.Add(this.radRibbonBarBackstageView1);
            this.MinimumSize = new System.Drawing.Size(1024, 768);
            this.Name = "MainForm";
            this.Text = "MainForm";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.MainForm_FormClosing);
            this.Load += new System.EventHandler(this.MainForm_Load);
            ((System.ComponentModel.ISupportInitialize)(this.ribbonBar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radRibbonBarBackstageView1)).EndInit();
            this.radRibbonBarBackstageView1.ResumeLayout(false);
            this.backstageViewPage1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblLizenzInfo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.statusStrip)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pnlMain)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private Telerik.WinControls.UI.RadRibbonBar ribbonBar;
        private Telerik.WinControls.UI.RadStatusStrip statusStrip;
        private Telerik.WinControls.UI.RibbonTab ribbonTabSchichten;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupSchichten;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtAdd;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtDelete;
        private Telerik.WinControls.UI.RibbonTab ribbonTabLizenz;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupLizenzLizenz;
        private Telerik.WinControls.UI.RadButtonElement btnLizenzVerlaengern;
        private Telerik.WinControls.UI.RibbonTab ribbonTabRENBEDOR;
        private Telerik.WinControls.UI.RibbonTab ribbonTabInfo;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupRENBEDOR;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORServicebereich;
        private Telerik.WinControls.UI.RadRibbonBarButtonGroup btnGroupRENBEDOR1;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORNewsletter;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORShop;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORVeranstaltungen;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORPublikationen;
        private Telerik.WinControls.UI.RadButtonElement btnFSVRVE;
        private Telerik.WinControls.UI.RadButtonElement btnFSVRVS;
        private Telerik.WinControls.UI.RadRibbonBarButtonGroup btnGroupRENBEDOR2;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDOROrganisation;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORWoerterbuch;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORLeistungsbeschreibungen;
        private Telerik.WinControls.UI.RadButtonElement btnRENBEDORAuthentInterpret;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupInfo;
        private Telerik.WinControls.UI.RadRibbonBarButtonGroup btnGroupInfo1;
        private Telerik.WinControls.UI.RadButtonElement btnInfoHomepage;
        private Telerik.WinControls.UI.RadButtonElement btnInfoKontakt;
        private Telerik.WinControls.UI.RadButtonElement btnInfoAGBs;
        private Telerik.WinControls.UI.RadRibbonBarButtonGroup btnGroupInfo2;
        private Telerik.WinControls.UI.RadButtonElement btnInfoHilfe;
        private Telerik.WinControls.UI.RadButtonElement btnInfoInfo;
        private Telerik.WinControls.UI.RibbonTab ribbonTabAllgemein;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupAllgemeinBaufirma;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupAllgemeinBerichterstellung;
        private Telerik.WinControls.UI.RadButtonElement btnAllgemeinBaufirmen;
        private Telerik.WinControls.UI.RadButtonElement btnAllgemeinSachbearbeiter;
        private Telerik.WinControls.UI.RadButtonElement btnAllgemeinBerichtersteller;
        private Telerik.WinControls.UI.RadPanel pnlMain;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupSchichtenEingabe;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtenDicke;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtMischgutuntersuchung;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupSchichtenZusammenfassungen;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtZusammenfassungQualitaetsabzuege;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtZusammenfassungUebersicht;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtZusammenfassungPDF;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtMoveUp;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtMoveDown;
        private Telerik.WinControls.UI.RadLabelElement lblStatusFIle;
        private Telerik.WinControls.UI.RadButtonElement btnSchichtZuordnungCE;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupLizenzConfig;
        private Telerik.WinControls.UI.RadButtonElement btnLizenzProxy;
        private Telerik.WinControls.UI.RadRibbonBarGroup ribbonBarGroupLizenzTools;
        private Telerik.WinControls.UI.RadButtonElement btnLizenzTestOnlineConnection;
        private Telerik.WinControls.UI.RadButtonElement btnLizenzTestDataPath;
        private Telerik.WinControls.UI.RadButtonElement radButtonElement1;
        private Telerik.WinControls.UI.RadButtonElement btnLizenzDelete;
        private Telerik.WinControls.UI.RadRibbonBarBackstageView radRibbonBarBackstageView1;
        private Telerik.WinControls.UI.BackstageViewPage backstageViewPage1;
        private Telerik.WinControls.UI.RadLabel lblLizenzInfo;
        private Telerik.WinControls.UI.BackstageTabItem backstageTabItem1;
    }
}
