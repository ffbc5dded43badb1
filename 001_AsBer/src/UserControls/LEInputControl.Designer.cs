using System.Drawing;
using System.Windows.Forms;
using ZenmeVia;

namespace AsBer.UserControls
{
  partial class LEInputControl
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
      this.lblHeader = new Telerik.WinControls.UI.RadLabel();
      this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
      this.radLabel7 = new Telerik.WinControls.UI.RadLabel();
      this.lblBBAPVon = new Telerik.WinControls.UI.RadLabel();
      this.lblBBAPBis = new Telerik.WinControls.UI.RadLabel();
      this.lblKeineUebernahmeBis = new Telerik.WinControls.UI.RadLabel();
      this.lblKeineUebernahmeVon = new Telerik.WinControls.UI.RadLabel();
      this.lblSummeAbzuege = new Telerik.WinControls.UI.RadLabel();
      this.lblIST = new Telerik.WinControls.UI.RadLabel();
      this.lblSOLL = new Telerik.WinControls.UI.RadLabel();
      this.radLabel3 = new Telerik.WinControls.UI.RadLabel();
      this.panel1 = new Panel();
      this.seEPVon = new RadSpinEditorEnhanced();
      this.panel2 = new Panel();
      this.seEPBis = new RadSpinEditorEnhanced();
      this.cbMain = new Telerik.WinControls.UI.RadCheckBox();
      this.tlpMain.SuspendLayout();
      ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
      this.lblHeader.SuspendLayout();
      ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblBBAPVon)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblBBAPBis)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeBis)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeVon)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblIST)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).BeginInit();
      this.panel1.SuspendLayout();
      ((System.ComponentModel.ISupportInitialize)(this.seEPVon)).BeginInit();
      this.panel2.SuspendLayout();
      ((System.ComponentModel.ISupportInitialize)(this.seEPBis)).BeginInit();
      ((System.ComponentModel.ISupportInitialize)(this.cbMain)).BeginInit();
      this.SuspendLayout();
      // 
      // tlpMain
      // 
      this.tlpMain.AutoSize = true;
      this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.tlpMain.BackColor = Color.White;
      this.tlpMain.CellBorderStyle = TableLayoutPanelCellBorderStyle.Single;
      this.tlpMain.ColumnCount = 4;
      this.tlpMain.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 60F));
      this.tlpMain.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 50F));
      this.tlpMain.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 50F));
      this.tlpMain.ColumnStyles.Add(new ColumnStyle(SizeType.Absolute, 80F));
      this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
      this.tlpMain.Controls.Add(this.radLabel5, 0, 1);
      this.tlpMain.Controls.Add(this.radLabel7, 2, 1);
      this.tlpMain.Controls.Add(this.lblBBAPVon, 0, 3);
      this.tlpMain.Controls.Add(this.lblBBAPBis, 2, 3);
      this.tlpMain.Controls.Add(this.lblKeineUebernahmeBis, 2, 4);
      this.tlpMain.Controls.Add(this.lblKeineUebernahmeVon, 0, 4);
      this.tlpMain.Controls.Add(this.lblSummeAbzuege, 0, 5);
      this.tlpMain.Controls.Add(this.lblIST, 0, 6);
      this.tlpMain.Controls.Add(this.lblSOLL, 1, 6);
      this.tlpMain.Controls.Add(this.radLabel3, 3, 6);
      this.tlpMain.Controls.Add(this.panel1, 0, 2);
      this.tlpMain.Controls.Add(this.panel2, 2, 2);
      this.tlpMain.Dock = DockStyle.Fill;
      this.tlpMain.Location = new Point(0, 0);
      this.tlpMain.Margin = new Padding(0);
      this.tlpMain.Name = "tlpMain";
      this.tlpMain.RowCount = 7;
      this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 35F));
      this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 30F));
      this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 25F));
      this.tlpMain.RowStyles.Add(new RowStyle(SizeType.Absolute, 35F));
      this.tlpMain.Size = new Size(245, 208);
      this.tlpMain.TabIndex = 1;
      // 
      // lblHeader
      // 
      this.lblHeader.AutoSize = false;
      this.lblHeader.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.lblHeader, 4);
      this.lblHeader.Controls.Add(this.cbMain);
      this.lblHeader.Dock = DockStyle.Fill;
      this.lblHeader.EnableTheming = false;
      this.lblHeader.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblHeader.Location = new Point(1, 1);
      this.lblHeader.Margin = new Padding(0);
      this.lblHeader.Name = "lblHeader";
      this.lblHeader.Size = new Size(243, 35);
      this.lblHeader.TabIndex = 2;
      this.lblHeader.Text = "Bindemittelgehalt [M.-%]";
      this.lblHeader.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // radLabel5
      // 
      this.radLabel5.AutoSize = false;
      this.radLabel5.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.radLabel5, 2);
      this.radLabel5.Dock = DockStyle.Fill;
      this.radLabel5.EnableTheming = false;
      this.radLabel5.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.radLabel5.Location = new Point(1, 37);
      this.radLabel5.Margin = new Padding(0);
      this.radLabel5.Name = "radLabel5";
      this.radLabel5.Size = new Size(111, 25);
      this.radLabel5.TabIndex = 0;
      this.radLabel5.Text = "von";
      this.radLabel5.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // radLabel7
      // 
      this.radLabel7.AutoSize = false;
      this.radLabel7.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.radLabel7, 2);
      this.radLabel7.Dock = DockStyle.Fill;
      this.radLabel7.EnableTheming = false;
      this.radLabel7.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.radLabel7.Location = new Point(113, 37);
      this.radLabel7.Margin = new Padding(0);
      this.radLabel7.Name = "radLabel7";
      this.radLabel7.Size = new Size(131, 25);
      this.radLabel7.TabIndex = 0;
      this.radLabel7.Text = "bis";
      this.radLabel7.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblBBAPVon
      // 
      this.lblBBAPVon.AutoSize = false;
      this.lblBBAPVon.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.lblBBAPVon, 2);
      this.lblBBAPVon.Dock = DockStyle.Fill;
      this.lblBBAPVon.EnableTheming = false;
      this.lblBBAPVon.Location = new Point(1, 94);
      this.lblBBAPVon.Margin = new Padding(0);
      this.lblBBAPVon.Name = "lblBBAPVon";
      this.lblBBAPVon.Size = new Size(111, 25);
      this.lblBBAPVon.TabIndex = 5;
      this.lblBBAPVon.Text = "4,5";
      this.lblBBAPVon.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblBBAPBis
      // 
      this.lblBBAPBis.AutoSize = false;
      this.lblBBAPBis.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.lblBBAPBis, 2);
      this.lblBBAPBis.Dock = DockStyle.Fill;
      this.lblBBAPBis.EnableTheming = false;
      this.lblBBAPBis.Location = new Point(113, 94);
      this.lblBBAPBis.Margin = new Padding(0);
      this.lblBBAPBis.Name = "lblBBAPBis";
      this.lblBBAPBis.Size = new Size(131, 25);
      this.lblBBAPBis.TabIndex = 5;
      this.lblBBAPBis.Text = "5,1";
      this.lblBBAPBis.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblKeineUebernahmeBis
      // 
      this.lblKeineUebernahmeBis.AutoSize = false;
      this.lblKeineUebernahmeBis.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.lblKeineUebernahmeBis, 2);
      this.lblKeineUebernahmeBis.Dock = DockStyle.Fill;
      this.lblKeineUebernahmeBis.EnableTheming = false;
      this.lblKeineUebernahmeBis.ForeColor = Color.Red;
      this.lblKeineUebernahmeBis.Location = new Point(113, 120);
      this.lblKeineUebernahmeBis.Margin = new Padding(0);
      this.lblKeineUebernahmeBis.Name = "lblKeineUebernahmeBis";
      this.lblKeineUebernahmeBis.Size = new Size(131, 25);
      this.lblKeineUebernahmeBis.TabIndex = 5;
      this.lblKeineUebernahmeBis.Text = ">5,2";
      this.lblKeineUebernahmeBis.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblKeineUebernahmeVon
      // 
      this.lblKeineUebernahmeVon.AutoSize = false;
      this.lblKeineUebernahmeVon.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.lblKeineUebernahmeVon, 2);
      this.lblKeineUebernahmeVon.Dock = DockStyle.Fill;
      this.lblKeineUebernahmeVon.EnableTheming = false;
      this.lblKeineUebernahmeVon.ForeColor = Color.Red;
      this.lblKeineUebernahmeVon.Location = new Point(1, 120);
      this.lblKeineUebernahmeVon.Margin = new Padding(0);
      this.lblKeineUebernahmeVon.Name = "lblKeineUebernahmeVon";
      this.lblKeineUebernahmeVon.Size = new Size(111, 25);
      this.lblKeineUebernahmeVon.TabIndex = 5;
      this.lblKeineUebernahmeVon.Text = "< 4,4";
      this.lblKeineUebernahmeVon.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblSummeAbzuege
      // 
      this.lblSummeAbzuege.AutoSize = false;
      this.lblSummeAbzuege.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.lblSummeAbzuege, 4);
      this.lblSummeAbzuege.Dock = DockStyle.Fill;
      this.lblSummeAbzuege.EnableTheming = false;
      this.lblSummeAbzuege.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblSummeAbzuege.Location = new Point(1, 146);
      this.lblSummeAbzuege.Margin = new Padding(0);
      this.lblSummeAbzuege.Name = "lblSummeAbzuege";
      this.lblSummeAbzuege.Size = new Size(243, 25);
      this.lblSummeAbzuege.TabIndex = 5;
      this.lblSummeAbzuege.Text = "Summe Abzüge: -";
      this.lblSummeAbzuege.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblIST
      // 
      this.lblIST.AutoSize = false;
      this.lblIST.BackColor = Color.White;
      this.lblIST.Dock = DockStyle.Fill;
      this.lblIST.EnableTheming = false;
      this.lblIST.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblIST.Location = new Point(1, 172);
      this.lblIST.Margin = new Padding(0);
      this.lblIST.Name = "lblIST";
      this.lblIST.Size = new Size(60, 35);
      this.lblIST.TabIndex = 5;
      this.lblIST.Text = "<html>BMG<br />IST</html>";
      this.lblIST.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // lblSOLL
      // 
      this.lblSOLL.AutoSize = false;
      this.lblSOLL.BackColor = Color.White;
      this.tlpMain.SetColumnSpan(this.lblSOLL, 2);
      this.lblSOLL.Dock = DockStyle.Fill;
      this.lblSOLL.EnableTheming = false;
      this.lblSOLL.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.lblSOLL.Location = new Point(62, 172);
      this.lblSOLL.Margin = new Padding(0);
      this.lblSOLL.Name = "lblSOLL";
      this.lblSOLL.Size = new Size(101, 35);
      this.lblSOLL.TabIndex = 5;
      this.lblSOLL.Text = "<html>&lt; 2 mm<br />SOLL</html>";
      this.lblSOLL.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // radLabel3
      // 
      this.radLabel3.AutoSize = false;
      this.radLabel3.BackColor = Color.White;
      this.radLabel3.Dock = DockStyle.Fill;
      this.radLabel3.EnableTheming = false;
      this.radLabel3.Font = new Font("Segoe UI", 8.25F, FontStyle.Bold);
      this.radLabel3.ImageAlignment = ContentAlignment.MiddleRight;
      this.radLabel3.Location = new Point(164, 172);
      this.radLabel3.Margin = new Padding(0);
      this.radLabel3.Name = "radLabel3";
      this.radLabel3.Size = new Size(80, 35);
      this.radLabel3.TabIndex = 5;
      this.radLabel3.Text = "Abzug";
      this.radLabel3.TextAlignment = ContentAlignment.MiddleCenter;
      // 
      // panel1
      // 
      this.tlpMain.SetColumnSpan(this.panel1, 2);
      this.panel1.Controls.Add(this.seEPVon);
      this.panel1.Location = new Point(1, 63);
      this.panel1.Margin = new Padding(0);
      this.panel1.Name = "panel1";
      this.panel1.Size = new Size(101, 30);
      this.panel1.TabIndex = 6;
      // 
      // seEPVon
      // 
      this.seEPVon.Anchor = AnchorStyles.None;
      this.seEPVon.AutoSize = false;
      this.seEPVon.DecimalPlaces = 1;
      this.seEPVon.EnableNullValueInput = true;
      this.seEPVon.Location = new Point(25, 5);
      this.seEPVon.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
      this.seEPVon.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
      this.seEPVon.Name = "seEPVon";
      this.seEPVon.Size = new Size(50, 20);
      this.seEPVon.TabIndex = 3;
      // 
      // panel2
      // 
      this.tlpMain.SetColumnSpan(this.panel2, 2);
      this.panel2.Controls.Add(this.seEPBis);
      this.panel2.Dock = DockStyle.Fill;
      this.panel2.Location = new Point(113, 63);
      this.panel2.Margin = new Padding(0);
      this.panel2.Name = "panel2";
      this.panel2.Size = new Size(131, 30);
      this.panel2.TabIndex = 6;
      // 
      // seEPBis
      // 
      this.seEPBis.Anchor = AnchorStyles.None;
      this.seEPBis.AutoSize = false;
      this.seEPBis.DecimalPlaces = 1;
      this.seEPBis.EnableNullValueInput = true;
      this.seEPBis.Location = new Point(40, 5);
      this.seEPBis.Maximum = new decimal(new int[] {
            1215752192,
            23,
            0,
            0});
      this.seEPBis.Minimum = new decimal(new int[] {
            1410065408,
            2,
            0,
            -2147483648});
      this.seEPBis.Name = "seEPBis";
      this.seEPBis.Size = new Size(50, 20);
      this.seEPBis.TabIndex = 3;
      // 
      // cbMain
      // 
      this.cbMain.CheckAlignment = ContentAlignment.MiddleCenter;
      this.cbMain.CheckState = System.Windows.Forms.CheckState.Checked;
      this.cbMain.Location = new Point(9, 8);
      this.cbMain.Name = "cbMain";
      this.cbMain.Size = new Size(18, 18);
      this.cbMain.TabIndex = 0;
      this.cbMain.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
      // 
      // LEInputControl
      // 
      this.AutoSize = true;
      this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
      this.Controls.Add(this.tlpMain);
      this.Font = new Font("Segoe UI", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
      this.Margin = new Padding(0);
      this.Name = "LEInputControl";
      this.Size = new Size(245, 208);
      this.tlpMain.ResumeLayout(false);
      ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
      this.lblHeader.ResumeLayout(false);
      this.lblHeader.PerformLayout();
      ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblBBAPVon)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblBBAPBis)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeBis)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahmeVon)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblIST)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.radLabel3)).EndInit();
      this.panel1.ResumeLayout(false);
      ((System.ComponentModel.ISupportInitialize)(this.seEPVon)).EndInit();
      this.panel2.ResumeLayout(false);
      ((System.ComponentModel.ISupportInitialize)(this.seEPBis)).EndInit();
      ((System.ComponentModel.ISupportInitialize)(this.cbMain)).EndInit();
      this.ResumeLayout(false);
      this.PerformLayout();
    }
    #endregion

    private TableLayoutPanelEnhanced tlpMain;
    private Telerik.WinControls.UI.RadLabel lblHeader;
    private Telerik.WinControls.UI.RadLabel radLabel5;
    private Telerik.WinControls.UI.RadLabel radLabel7;
    private RadSpinEditorEnhanced seEPVon;
    private RadSpinEditorEnhanced seEPBis;
    private Telerik.WinControls.UI.RadLabel lblBBAPVon;
    private Telerik.WinControls.UI.RadLabel lblBBAPBis;
    private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeVon;
    private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeBis;
    private Telerik.WinControls.UI.RadLabel lblSummeAbzuege;
    private Telerik.WinControls.UI.RadLabel lblIST;
    private Telerik.WinControls.UI.RadLabel lblSOLL;
    private Telerik.WinControls.UI.RadLabel radLabel3;
    private Panel panel1;
    private Panel panel2;
    private Telerik.WinControls.UI.RadCheckBox cbMain;
  }
}
