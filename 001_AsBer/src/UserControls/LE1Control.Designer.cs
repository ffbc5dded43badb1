using System.Drawing;
using System.Windows.Forms;
using ZenmeVia;

namespace AsBer.UserControls
{
  partial class LE1Control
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
      this.lblRaumdichte = new Telerik.WinControls.UI.RadLabel();
      this.bindemittelControl = new AsBer.UserControls.LEInputControl();
      this.durchgang0063Control = new AsBer.UserControls.LEInputControl();
      this.durchgang2Control = new AsBer.UserControls.LEInputControl();
      this.durchgangGrobsiebControl = new AsBer.UserControls.LEInputControl();
      this.tlpMain.SuspendLayout();
      this.tlpMGA.SuspendLayout();
      ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblGrenzwert)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblMGA)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblFlaeche)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblRaumdichte)).BeginInit();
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
      this.tlpMain.Controls.Add(this.bindemittelControl, 1, 0);
      this.tlpMain.Controls.Add(this.durchgang0063Control, 2, 0);
      this.tlpMain.Controls.Add(this.durchgang2Control, 3, 0);
      this.tlpMain.Controls.Add(this.durchgangGrobsiebControl, 4, 0);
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
      this.tlpMGA.ColumnCount = 3;
      this.tlpMGA.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 80F));
      this.tlpMGA.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 80F));
      this.tlpMGA.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 81F));
      this.tlpMGA.Controls.Add(this.lblHeader, 0, 0);
      this.tlpMGA.Controls.Add(this.lblSollwert, 0, 1);
      this.tlpMGA.Controls.Add(this.lblGrenzwert, 0, 3);
      this.tlpMGA.Controls.Add(this.lblKeineUebernahme, 0, 4);
      this.tlpMGA.Controls.Add(this.lblMGA, 0, 6);
      this.tlpMGA.Controls.Add(this.lblFlaeche, 1, 6);
      this.tlpMGA.Controls.Add(this.lblRaumdichte, 2, 6);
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
      this.tlpMGA.SetColumnSpan(this.lblHeader, 3);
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
      this.tlpMGA.SetColumnSpan(this.lblSollwert, 3);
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
      this.tlpMGA.SetColumnSpan(this.lblGrenzwert, 3);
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
      this.tlpMGA.SetColumnSpan(this.lblKeineUebernahme, 3);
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
      this.lblMGA.Size = new Size(80, 35);
      this.lblMGA.TabIndex = 0;
      this.lblMGA.Text = "Mischgut- analyse";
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
      this.lblFlaeche.Size = new Size(80, 35);
      this.lblFlaeche.TabIndex = 0;
      this.lblFlaeche.Text = "Prüflos- fläche [m²]";
      this.lblFlaeche.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblRaumdichte
      // 
      this.lblRaumdichte.AutoSize = false;
      this.lblRaumdichte.BackColor = Color.White;
      this.lblRaumdichte.Dock = DockStyle.Fill;
      this.lblRaumdichte.EnableTheming = false;
      this.lblRaumdichte.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblRaumdichte.Margin = new Padding(0);
      this.lblRaumdichte.Name = "lblRaumdichte";
      this.lblRaumdichte.Size = new Size(81, 35);
      this.lblRaumdichte.TabIndex = 0;
      this.lblRaumdichte.Text = "Raumdichte [kg/m³]";
      this.lblRaumdichte.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // bindemittelControl
      // 
      this.bindemittelControl.AutoSize = true;
      this.bindemittelControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.bindemittelControl.DecimalPlaces = 1;
      this.bindemittelControl.Header = "Bindemittelgehalt [M.-%]";
      this.bindemittelControl.HeaderSollIst = "BMG";
      this.bindemittelControl.SpinEditorIncrement = new decimal(new int[] { 1, 0, 0, 65536 });
      this.bindemittelControl.Location = new Point(245, 0);
      this.bindemittelControl.Margin = new Padding(0);
      this.bindemittelControl.Name = "bindemittelControl";
      this.bindemittelControl.Size = new Size(245, 208);
      this.bindemittelControl.TabIndex = 1;
      this.bindemittelControl.AbzugChanged += new System.EventHandler(this.Child_AbzugChanged);
      // 
      // durchgang0063Control
      // 
      this.durchgang0063Control.AutoSize = true;
      this.durchgang0063Control.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.durchgang0063Control.DecimalPlaces = 1;
      this.durchgang0063Control.Header = "Siebdurchgang &lt; 0,063 mm [M.-%]";
      this.durchgang0063Control.HeaderSollIst = "&lt; 0,063 mm";
      this.durchgang0063Control.SpinEditorIncrement = new decimal(new int[] { 1, 0, 0, 65536 });
      this.durchgang0063Control.Location = new Point(490, 0);
      this.durchgang0063Control.Margin = new Padding(0);
      this.durchgang0063Control.Name = "durchgang0063Control";
      this.durchgang0063Control.Size = new Size(245, 208);
      this.durchgang0063Control.TabIndex = 2;
      this.durchgang0063Control.AbzugChanged += new System.EventHandler(this.Child_AbzugChanged);
      // 
      // durchgang2Control
      // 
      this.durchgang2Control.AutoSize = true;
      this.durchgang2Control.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.durchgang2Control.DecimalPlaces = 0;
      this.durchgang2Control.Header = "Siebdurchgang &lt; 2 mm [M.-%]";
      this.durchgang2Control.HeaderSollIst = "&lt; 2 mm";
      this.durchgang2Control.SpinEditorIncrement = new decimal(new int[] { 1, 0, 0, 0 });
      this.durchgang2Control.Location = new Point(735, 0);
      this.durchgang2Control.Margin = new Padding(0);
      this.durchgang2Control.Name = "durchgang2Control";
      this.durchgang2Control.Size = new Size(245, 208);
      this.durchgang2Control.TabIndex = 3;
      this.durchgang2Control.AbzugChanged += new System.EventHandler(this.Child_AbzugChanged);
      // 
      // durchgangGrobsiebControl
      // 
      this.durchgangGrobsiebControl.AutoSize = true;
      this.durchgangGrobsiebControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.durchgangGrobsiebControl.DecimalPlaces = 0;
      this.durchgangGrobsiebControl.Header = "Siebdurchgang Grobsieb [M.-%]";
      this.durchgangGrobsiebControl.HeaderSollIst = "GS";
      this.durchgangGrobsiebControl.SpinEditorIncrement = new decimal(new int[] { 1, 0, 0, 0 });
      this.durchgangGrobsiebControl.Location = new Point(980, 0);
      this.durchgangGrobsiebControl.Margin = new Padding(0);
      this.durchgangGrobsiebControl.Name = "durchgangGrobsiebControl";
      this.durchgangGrobsiebControl.Size = new Size(245, 208);
      this.durchgangGrobsiebControl.TabIndex = 4;
      this.durchgangGrobsiebControl.AbzugChanged += new System.EventHandler(this.Child_AbzugChanged);
      // 
      // LE1Control
      // 
      this.AutoSize = true;
      this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.Controls.Add(this.tlpMain);
      this.Margin = new Padding(0);
      this.Name = "LE1Control";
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
      ((System.ComponentModel.ISupportInitialize)(this.lblRaumdichte)).EndInit();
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
    private Telerik.WinControls.UI.RadLabel lblRaumdichte;
    private AsBer.UserControls.LEInputControl bindemittelControl;
    private AsBer.UserControls.LEInputControl durchgang0063Control;
    private AsBer.UserControls.LEInputControl durchgang2Control;
    private AsBer.UserControls.LEInputControl durchgangGrobsiebControl;
  }
}
