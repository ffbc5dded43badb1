using System.Drawing;
using System.Windows.Forms;
using ZenmeVia;

namespace AsBer.UserControls
{
  partial class LE2Control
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
      this.tlpMain = new TableLayoutPanelEnhanced();
      this.tlpMGA = new TableLayoutPanelEnhanced();
      this.lblHeader = new Telerik.WinControls.UI.RadLabel();
      this.lblSollwert = new Telerik.WinControls.UI.RadLabel();
      this.lblGrenzwert = new Telerik.WinControls.UI.RadLabel();
      this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
      this.lblMGA = new Telerik.WinControls.UI.RadLabel();
      this.lblFlaeche = new Telerik.WinControls.UI.RadLabel();
      this.spurbildungControl = new AsBer.UserControls.LEInputSingleControl();
      this.psvControl = new AsBer.UserControls.LEInputSingleControl();
      this.kalkhydratControl = new AsBer.UserControls.LEInputSingleControl();
      this.leQualitaetsabzuegeControl = new AsBer.UserControls.LEQualitaetsabzuegeControl();
      this.tlpMain.SuspendLayout();
      this.tlpMGA.SuspendLayout();
      ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblGrenzwert)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblMGA)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblFlaeche)).BeginInit();
      this.SuspendLayout();
      // 
      // tlpMain
      // 
      this.tlpMain.AutoSize = true;
      this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.tlpMain.ColumnCount = 5;
      this.tlpMain.ColumnStyles.Add(new ColumnStyle());
      this.tlpMain.ColumnStyles.Add(new ColumnStyle());
      this.tlpMain.ColumnStyles.Add(new ColumnStyle());
      this.tlpMain.ColumnStyles.Add(new ColumnStyle());
      this.tlpMain.ColumnStyles.Add(new ColumnStyle());
      this.tlpMain.Controls.Add(this.tlpMGA, 0, 0);
      this.tlpMain.Controls.Add(this.spurbildungControl, 1, 0);
      this.tlpMain.Controls.Add(this.psvControl, 2, 0);
      this.tlpMain.Controls.Add(this.kalkhydratControl, 3, 0);
      this.tlpMain.Controls.Add(this.leQualitaetsabzuegeControl, 4, 0);
      this.tlpMain.Dock = DockStyle.Fill;
      this.tlpMain.Location = new Point(0, 0);
      this.tlpMain.Margin = new Padding(0);
      this.tlpMain.Name = "tlpMain";
      this.tlpMain.RowCount = 1;
      this.tlpMain.RowStyles.Add(new RowStyle());
      this.tlpMain.Size = new Size(1225, 208);
      this.tlpMain.TabIndex = 0;
      // 
      // tlpMGA
      // 
      this.tlpMGA.AutoSize = true;
      this.tlpMGA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.tlpMGA.BackColor = Color.White;
      this.tlpMGA.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single;
      this.tlpMGA.ColumnCount = 2;
      this.tlpMGA.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 120F));
      this.tlpMGA.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 121F));
      this.tlpMGA.Controls.Add(this.lblHeader, 0, 0);
      this.tlpMGA.Controls.Add(this.lblSollwert, 0, 1);
      this.tlpMGA.Controls.Add(this.lblGrenzwert, 0, 3);
      this.tlpMGA.Controls.Add(this.lblKeineUebernahme, 0, 4);
      this.tlpMGA.Controls.Add(this.lblMGA, 0, 6);
      this.tlpMGA.Controls.Add(this.lblFlaeche, 1, 6);
      this.tlpMGA.Dock = DockStyle.Top;
      this.tlpMGA.Location = new Point(0, 0);
      this.tlpMGA.Margin = new Padding(0);
      this.tlpMGA.Name = "tlpMGA";
      this.tlpMGA.RowCount = 7;
      this.tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 35F));
      this.tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 30F));
      this.tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMGA.RowStyles.Add(new RowStyle(SizeType.Absolute, 35F));
      this.tlpMGA.Size = new Size(245, 208);
      this.tlpMGA.TabIndex = 0;
      // 
      // lblHeader
      // 
      this.lblHeader.AutoSize = false;
      this.lblHeader.BackColor = Color.FromArgb(191, 4, 24);
      this.tlpMGA.SetColumnSpan(this.lblHeader, 2);
      this.lblHeader.Dock = DockStyle.Fill;
      this.lblHeader.EnableTheming = false;
      this.lblHeader.Font = new Font("Segoe UI", 9F, FontStyle.Bold);
      this.lblHeader.ForeColor = Color.White;
      this.lblHeader.Margin = new Padding(0);
      this.lblHeader.Name = "lblHeader";
      this.lblHeader.Size = new Size(243, 35);
      this.lblHeader.TabIndex = 0;
      this.lblHeader.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblSollwert
      // 
      this.lblSollwert.AutoSize = false;
      this.lblSollwert.BackColor = Color.White;
      this.tlpMGA.SetColumnSpan(this.lblSollwert, 2);
      this.tlpMGA.SetRowSpan(this.lblSollwert, 2);
      this.lblSollwert.Dock = DockStyle.Fill;
      this.lblSollwert.EnableTheming = false;
      this.lblSollwert.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblSollwert.Margin = new Padding(0);
      this.lblSollwert.Name = "lblSollwert";
      this.lblSollwert.Size = new Size(243, 56);
      this.lblSollwert.TabIndex = 0;
      this.lblSollwert.Text = "Sollwert Erstprüfung / Typprüfung";
      this.lblSollwert.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblGrenzwert
      // 
      this.lblGrenzwert.AutoSize = false;
      this.lblGrenzwert.BackColor = Color.White;
      this.tlpMGA.SetColumnSpan(this.lblGrenzwert, 2);
      this.lblGrenzwert.Dock = DockStyle.Fill;
      this.lblGrenzwert.EnableTheming = false;
      this.lblGrenzwert.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblGrenzwert.Margin = new Padding(0);
      this.lblGrenzwert.Name = "lblGrenzwert";
      this.lblGrenzwert.Size = new Size(243, 25);
      this.lblGrenzwert.TabIndex = 0;
      this.lblGrenzwert.Text = "Grenzwert ohne Abzug";
      this.lblGrenzwert.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblKeineUebernahme
      // 
      this.lblKeineUebernahme.AutoSize = false;
      this.lblKeineUebernahme.BackColor = Color.White;
      this.tlpMGA.SetColumnSpan(this.lblKeineUebernahme, 2);
      this.lblKeineUebernahme.Dock = DockStyle.Fill;
      this.lblKeineUebernahme.EnableTheming = false;
      this.lblKeineUebernahme.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblKeineUebernahme.Margin = new Padding(0);
      this.lblKeineUebernahme.Name = "lblKeineUebernahme";
      this.lblKeineUebernahme.Size = new Size(243, 25);
      this.lblKeineUebernahme.TabIndex = 0;
      this.lblKeineUebernahme.Text = "Grenzwert keine Übernahme";
      this.lblKeineUebernahme.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblMGA
      // 
      this.lblMGA.AutoSize = false;
      this.lblMGA.BackColor = Color.White;
      this.lblMGA.Dock = DockStyle.Fill;
      this.lblMGA.EnableTheming = false;
      this.lblMGA.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblMGA.Margin = new Padding(0);
      this.lblMGA.Name = "lblMGA";
      this.lblMGA.Size = new Size(120, 35);
      this.lblMGA.TabIndex = 0;
      this.lblMGA.Text = "Mischgutanalyse";
      this.lblMGA.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblFlaeche
      // 
      this.lblFlaeche.AutoSize = false;
      this.lblFlaeche.BackColor = Color.White;
      this.lblFlaeche.Dock = DockStyle.Fill;
      this.lblFlaeche.EnableTheming = false;
      this.lblFlaeche.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblFlaeche.Margin = new Padding(0);
      this.lblFlaeche.Name = "lblFlaeche";
      this.lblFlaeche.Size = new Size(121, 35);
      this.lblFlaeche.TabIndex = 0;
      this.lblFlaeche.Text = "Prüflosfläche [m²]";
      this.lblFlaeche.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // spurbildungControl
      // 
      this.spurbildungControl.AutoSize = true;
      this.spurbildungControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.spurbildungControl.DecimalPlaces = 1;
      this.spurbildungControl.Header = "Spurbildung [%]";
      this.spurbildungControl.HeaderSollIst = "PRD";
      this.spurbildungControl.HeaderVon = "Erstprüfung / Typprüfung";
      this.spurbildungControl.UseMax = true;
      this.spurbildungControl.Location = new Point(245, 0);
      this.spurbildungControl.Margin = new Padding(0);
      this.spurbildungControl.Name = "spurbildungControl";
      this.spurbildungControl.Size = new Size(245, 208);
      this.spurbildungControl.TabIndex = 1;
      this.spurbildungControl.AbzugChanged += new System.EventHandler(this.Child_AbzugChanged);
      // 
      // psvControl
      // 
      this.psvControl.AutoSize = true;
      this.psvControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.psvControl.DecimalPlaces = 0;
      this.psvControl.Header = "PSV [-]";
      this.psvControl.HeaderSollIst = "PSV";
      this.psvControl.HeaderVon = "Erstprüfung / Typprüfung";
      this.psvControl.Location = new Point(490, 0);
      this.psvControl.Margin = new Padding(0);
      this.psvControl.Name = "psvControl";
      this.psvControl.Size = new Size(245, 208);
      this.psvControl.TabIndex = 2;
      this.psvControl.AbzugChanged += new System.EventHandler(this.Child_AbzugChanged);
      // 
      // kalkhydratControl
      // 
      this.kalkhydratControl.AutoSize = true;
      this.kalkhydratControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.kalkhydratControl.DecimalPlaces = 1;
      this.kalkhydratControl.Header = "Calciumhydroxidgehalt [M.-%]";
      this.kalkhydratControl.HeaderSollIst = "Ca(OH)2";
      this.kalkhydratControl.HeaderVon = "Sollwert nach Vertrag";
      this.kalkhydratControl.Location = new Point(735, 0);
      this.kalkhydratControl.Margin = new Padding(0);
      this.kalkhydratControl.Name = "kalkhydratControl";
      this.kalkhydratControl.Size = new Size(245, 208);
      this.kalkhydratControl.TabIndex = 3;
      this.kalkhydratControl.AbzugChanged += new System.EventHandler(this.Child_AbzugChanged);
      // 
      // leQualitaetsabzuegeControl
      // 
      this.leQualitaetsabzuegeControl.AutoSize = true;
      this.leQualitaetsabzuegeControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.leQualitaetsabzuegeControl.MaxAbzug = 0D;
      this.leQualitaetsabzuegeControl.Location = new Point(980, 0);
      this.leQualitaetsabzuegeControl.Margin = new Padding(0);
      this.leQualitaetsabzuegeControl.Name = "leQualitaetsabzuegeControl";
      this.leQualitaetsabzuegeControl.Size = new Size(245, 208);
      this.leQualitaetsabzuegeControl.TabIndex = 4;
      // 
      // LE2Control
      // 
      this.AutoSize = true;
      this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.Controls.Add(this.tlpMain);
      this.Margin = new Padding(0);
      this.Name = "LE2Control";
      this.Size = new Size(1225, 208);
      this.tlpMain.ResumeLayout(false);
      this.tlpMain.PerformLayout();
      this.tlpMGA.ResumeLayout(false);
      ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblGrenzwert)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblMGA)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblFlaeche)).EndInit();
      this.ResumeLayout(false);
      this.PerformLayout();
    }
    #endregion

    private TableLayoutPanelEnhanced tlpMain;
    private TableLayoutPanelEnhanced tlpMGA;
    private Telerik.WinControls.UI.RadLabel lblHeader;
    private Telerik.WinControls.UI.RadLabel lblSollwert;
    private Telerik.WinControls.UI.RadLabel lblGrenzwert;
    private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
    private Telerik.WinControls.UI.RadLabel lblMGA;
    private Telerik.WinControls.UI.RadLabel lblFlaeche;
    private AsBer.UserControls.LEInputSingleControl spurbildungControl;
    private AsBer.UserControls.LEInputSingleControl psvControl;
    private AsBer.UserControls.LEInputSingleControl kalkhydratControl;
    private AsBer.UserControls.LEQualitaetsabzuegeControl leQualitaetsabzuegeControl;
  }
}
