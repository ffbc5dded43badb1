namespace AsBer.UserControls
{
    partial class GeneralDataControl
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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.tlp = new System.Windows.Forms.TableLayoutPanel();
            this.ddlFirma = new ZenmeVia.RadDropDownListEnhanced();
            this.ddlSachbearbeiter = new ZenmeVia.RadDropDownListEnhanced();
            this.dtpErstelldatum = new System.Windows.Forms.DateTimePicker();
            this.ddlBaufirma = new ZenmeVia.RadDropDownListEnhanced();
            this.tbStrasse = new Telerik.WinControls.UI.RadTextBoxControl();
            this.tbKilometrierung = new Telerik.WinControls.UI.RadTextBoxControl();
            this.tbBaulos = new Telerik.WinControls.UI.RadTextBoxControl();
            this.ddlStrassentyp = new ZenmeVia.RadDropDownListEnhanced();
            this.ddlBNLW = new ZenmeVia.RadDropDownListEnhanced();
            this.dtpStichtag = new System.Windows.Forms.DateTimePicker();
            this.tbAnmerkung = new Telerik.WinControls.UI.RadTextBoxControl();
            Telerik.WinControls.UI.RadLabel l1 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l2 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l3 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l4 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l5 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l6 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l7 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l8 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l9 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l10 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l11 = new Telerik.WinControls.UI.RadLabel();
            ((System.ComponentModel.ISupportInitialize)(l1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l8)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlFirma)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlSachbearbeiter)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlBaufirma)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbStrasse)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbKilometrierung)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbBaulos)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlStrassentyp)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlBNLW)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).BeginInit();
            this.tlp.SuspendLayout();
            this.SuspendLayout();
            // 
            // radLabel1
            // 
            l1.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l1.Name = "radLabel1";
            l1.TabIndex = 0;
            l1.Text = "Berichtersteller (Firma):";
            // 
            // radLabel2
            // 
            l2.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l2.Name = "radLabel2";
            l2.TabIndex = 2;
            l2.Text = "Sachbearbeiter:";
            // 
            // radLabel3
            // 
            l3.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l3.Name = "radLabel3";
            l3.TabIndex = 4;
            l3.Text = "Erstelldatum:";
            // 
            // radLabel4
            // 
            l4.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l4.Name = "radLabel4";
            l4.TabIndex = 6;
            l4.Text = "Baufirma:";
            // 
            // radLabel5
            // 
            l5.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l5.Name = "radLabel5";
            l5.TabIndex = 8;
            l5.Text = "Straße:";
            // 
            // radLabel6
            // 
            l6.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l6.Name = "radLabel6";
            l6.TabIndex = 10;
            l6.Text = "Kilometrierung:";
            // 
            // radLabel7
            // 
            l7.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l7.Name = "radLabel7";
            l7.TabIndex = 12;
            l7.Text = "Baulos:";
            // 
            // radLabel8
            // 
            l8.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l8.Name = "radLabel8";
            l8.TabIndex = 14;
            l8.Text = "Straßentyp:";
            // 
            // radLabel9
            // 
            l9.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l9.Name = "radLabel9";
            l9.TabIndex = 16;
            l9.Text = "BNLW:";
            // 
            // radLabel10
            // 
            l10.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l10.Name = "radLabel10";
            l10.TabIndex = 18;
            l10.Text = "Stichtag:";
            // 
            // radLabel11
            // 
            l11.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l11.Name = "radLabel11";
            l11.TabIndex = 20;
            l11.Text = "Anmerkung:";
            // 
            // tlp
            // 
            this.tlp.AutoSize = true;
            this.tlp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlp.ColumnCount = 2;
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 400F));
            this.tlp.Controls.Add(l1, 0, 0);
            this.tlp.Controls.Add(this.ddlFirma, 1, 0);
            this.tlp.Controls.Add(l2, 0, 1);
            this.tlp.Controls.Add(this.ddlSachbearbeiter, 1, 1);
            this.tlp.Controls.Add(l3, 0, 2);
            this.tlp.Controls.Add(this.dtpErstelldatum, 1, 2);
            this.tlp.Controls.Add(l4, 0, 3);
            this.tlp.Controls.Add(this.ddlBaufirma, 1, 3);
            this.tlp.Controls.Add(l5, 0, 4);
            this.tlp.Controls.Add(this.tbStrasse, 1, 4);
            this.tlp.Controls.Add(l6, 0, 5);
            this.tlp.Controls.Add(this.tbKilometrierung, 1, 5);
            this.tlp.Controls.Add(l7, 0, 6);
            this.tlp.Controls.Add(this.tbBaulos, 1, 6);
            this.tlp.Controls.Add(l8, 0, 7);
            this.tlp.Controls.Add(this.ddlStrassentyp, 1, 7);
            this.tlp.Controls.Add(l9, 0, 8);
            this.tlp.Controls.Add(this.ddlBNLW, 1, 8);
            this.tlp.Controls.Add(l10, 0, 9);
            this.tlp.Controls.Add(this.dtpStichtag, 1, 9);
            this.tlp.Controls.Add(l11, 0, 10);
            this.tlp.Controls.Add(this.tbAnmerkung, 1, 10);
            this.tlp.Location = new System.Drawing.Point(12, 12);
            this.tlp.Name = "tlp";
            this.tlp.RowCount = 11;
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.TabIndex = 0;
            // 
            // ddlFirma
            // 
            this.ddlFirma.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ddlFirma.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlFirma.Name = "ddlFirma";
            this.ddlFirma.TabIndex = 1;
            // 
            // ddlSachbearbeiter
            // 
            this.ddlSachbearbeiter.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ddlSachbearbeiter.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlSachbearbeiter.Name = "ddlSachbearbeiter";
            this.ddlSachbearbeiter.TabIndex = 3;
            // 
            // dtpErstelldatum
            // 
            this.dtpErstelldatum.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dtpErstelldatum.Format = System.Windows.Forms.DateTimePickerFormat.Short;
            this.dtpErstelldatum.Name = "dtpErstelldatum";
            this.dtpErstelldatum.TabIndex = 5;
            // 
            // ddlBaufirma
            // 
            this.ddlBaufirma.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ddlBaufirma.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlBaufirma.Name = "ddlBaufirma";
            this.ddlBaufirma.TabIndex = 7;
            // 
            // tbStrasse
            // 
            this.tbStrasse.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbStrasse.Name = "tbStrasse";
            this.tbStrasse.TabIndex = 9;
            // 
            // tbKilometrierung
            // 
            this.tbKilometrierung.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbKilometrierung.Name = "tbKilometrierung";
            this.tbKilometrierung.TabIndex = 11;
            // 
            // tbBaulos
            // 
            this.tbBaulos.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbBaulos.Name = "tbBaulos";
            this.tbBaulos.TabIndex = 13;
            // 
            // ddlStrassentyp
            // 
            this.ddlStrassentyp.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ddlStrassentyp.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlStrassentyp.Name = "ddlStrassentyp";
            this.ddlStrassentyp.TabIndex = 15;
            // 
            // ddlBNLW
            // 
            this.ddlBNLW.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ddlBNLW.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList;
            this.ddlBNLW.Name = "ddlBNLW";
            this.ddlBNLW.TabIndex = 17;
            // 
            // dtpStichtag
            // 
            this.dtpStichtag.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dtpStichtag.Format = System.Windows.Forms.DateTimePickerFormat.Short;
            this.dtpStichtag.Name = "dtpStichtag";
            this.dtpStichtag.TabIndex = 19;
            // 
            // tbAnmerkung
            // 
            this.tbAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbAnmerkung.Name = "tbAnmerkung";
            this.tbAnmerkung.TabIndex = 21;
            // 
            // GeneralDataControl
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.tlp);
            this.Name = "GeneralDataControl";
            this.Size = new System.Drawing.Size(600, 400);
            ((System.ComponentModel.ISupportInitialize)(l1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l8)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlFirma)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlSachbearbeiter)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlBaufirma)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbStrasse)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbKilometrierung)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbBaulos)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlStrassentyp)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddlBNLW)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).EndInit();
            this.tlp.ResumeLayout(false);
            this.tlp.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tlp;
        private ZenmeVia.RadDropDownListEnhanced ddlFirma;
        private ZenmeVia.RadDropDownListEnhanced ddlSachbearbeiter;
        private System.Windows.Forms.DateTimePicker dtpErstelldatum;
        private ZenmeVia.RadDropDownListEnhanced ddlBaufirma;
        private Telerik.WinControls.UI.RadTextBoxControl tbStrasse;
        private Telerik.WinControls.UI.RadTextBoxControl tbKilometrierung;
        private Telerik.WinControls.UI.RadTextBoxControl tbBaulos;
        private ZenmeVia.RadDropDownListEnhanced ddlStrassentyp;
        private ZenmeVia.RadDropDownListEnhanced ddlBNLW;
        private System.Windows.Forms.DateTimePicker dtpStichtag;
        private Telerik.WinControls.UI.RadTextBoxControl tbAnmerkung;
    }
}
