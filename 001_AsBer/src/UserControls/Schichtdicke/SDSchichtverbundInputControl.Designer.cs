namespace AsBer.UserControls.Schichtdicke
{
    partial class SDSchichtverbundInputControl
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
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Vom Windows Form-Designer generierter Code

        /// <summary> 
        /// Erforderliche Methode für die Designerunterstützung.
        /// Der Inhalt der Methode darf nicht mit dem Code-Editor geändert werden.
        /// </summary>
        private void InitializeComponent()
        {
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.cbMain = new Telerik.WinControls.UI.RadCheckBox();
            this.lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            this.lblSummeAbzuege = new Telerik.WinControls.UI.RadLabel();
            this.lblIST = new Telerik.WinControls.UI.RadLabel();
            this.lblSOLL = new Telerik.WinControls.UI.RadLabel();
            this.lblSollwert = new Telerik.WinControls.UI.RadLabel();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel4 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel5 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel6 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel7 = new Telerik.WinControls.UI.RadLabel();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            this.lblHeader.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cbMain)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).BeginInit();
            this.SuspendLayout();
            // 
            // tlpMain
            // 
            this.tlpMain.AutoSize = true;
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.BackColor = System.Drawing.Color.White;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 4;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblKeineUebernahme, 0, 2);
            this.tlpMain.Controls.Add(this.lblSummeAbzuege, 0, 3);
            this.tlpMain.Controls.Add(this.lblIST, 0, 5);
            this.tlpMain.Controls.Add(this.lblSOLL, 1, 5);
            this.tlpMain.Controls.Add(this.lblSollwert, 0, 1);
            this.tlpMain.Controls.Add(this.radLabel2, 0, 4);
            this.tlpMain.Controls.Add(this.radLabel4, 1, 4);
            this.tlpMain.Controls.Add(this.radLabel5, 2, 4);
            this.tlpMain.Controls.Add(this.radLabel6, 3, 4);
            this.tlpMain.Controls.Add(this.radLabel7, 2, 5);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 6;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.Size = new System.Drawing.Size(305, 177);
            this.tlpMain.TabIndex = 1;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblHeader, 4);
            this.lblHeader.Controls.Add(this.cbMain);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(303, 35);
            this.lblHeader.TabIndex = 2;
            this.lblHeader.Text = "Schichtverbund [N/mm²]\r\n";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // cbMain
            // 
            this.cbMain.CheckAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.cbMain.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbMain.Location = new System.Drawing.Point(9, 8);
            this.cbMain.Name = "cbMain";
            this.cbMain.Size = new System.Drawing.Size(18, 18);
            this.cbMain.TabIndex = 1;
            this.cbMain.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            // 
            // lblKeineUebernahme
            // 
            this.lblKeineUebernahme.AutoSize = false;
            this.lblKeineUebernahme.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblKeineUebernahme, 4);
            this.lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblKeineUebernahme.EnableTheming = false;
            this.lblKeineUebernahme.ForeColor = System.Drawing.Color.Red;
            this.lblKeineUebernahme.Location = new System.Drawing.Point(1, 63);
            this.lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            this.lblKeineUebernahme.Name = "lblKeineUebernahme";
            this.lblKeineUebernahme.Size = new System.Drawing.Size(303, 25);
            this.lblKeineUebernahme.TabIndex = 5;
            this.lblKeineUebernahme.Text = "Keine Übernahme: < 0,6 N/mm²";
            this.lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSummeAbzuege
            // 
            this.lblSummeAbzuege.AutoSize = false;
            this.lblSummeAbzuege.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSummeAbzuege, 4);
            this.lblSummeAbzuege.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSummeAbzuege.EnableTheming = false;
            this.lblSummeAbzuege.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSummeAbzuege.Location = new System.Drawing.Point(1, 89);
            this.lblSummeAbzuege.Margin = new System.Windows.Forms.Padding(0);
            this.lblSummeAbzuege.Name = "lblSummeAbzuege";
            this.lblSummeAbzuege.Size = new System.Drawing.Size(303, 25);
            this.lblSummeAbzuege.TabIndex = 5;
            this.lblSummeAbzuege.Text = "Summe Abzüge: -";
            this.lblSummeAbzuege.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblIST
            // 
            this.lblIST.AutoSize = false;
            this.lblIST.BackColor = System.Drawing.Color.White;
            this.lblIST.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblIST.EnableTheming = false;
            this.lblIST.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblIST.Location = new System.Drawing.Point(1, 151);
            this.lblIST.Margin = new System.Windows.Forms.Padding(0);
            this.lblIST.Name = "lblIST";
            this.lblIST.Size = new System.Drawing.Size(75, 25);
            this.lblIST.TabIndex = 5;
            this.lblIST.Text = "SV (I)";
            this.lblIST.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSOLL
            // 
            this.lblSOLL.AutoSize = false;
            this.lblSOLL.BackColor = System.Drawing.Color.White;
            this.lblSOLL.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSOLL.EnableTheming = false;
            this.lblSOLL.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblSOLL.Location = new System.Drawing.Point(77, 151);
            this.lblSOLL.Margin = new System.Windows.Forms.Padding(0);
            this.lblSOLL.Name = "lblSOLL";
            this.lblSOLL.Size = new System.Drawing.Size(75, 25);
            this.lblSOLL.TabIndex = 5;
            this.lblSOLL.Text = "SV (S)";
            this.lblSOLL.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwert
            // 
            this.lblSollwert.AutoSize = false;
            this.lblSollwert.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSollwert, 4);
            this.lblSollwert.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollwert.EnableTheming = false;
            this.lblSollwert.Location = new System.Drawing.Point(1, 37);
            this.lblSollwert.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollwert.Name = "lblSollwert";
            this.lblSollwert.Size = new System.Drawing.Size(303, 25);
            this.lblSollwert.TabIndex = 5;
            this.lblSollwert.Text = "Sollwert: ≥ 1,2 N/mm²";
            this.lblSollwert.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel2
            // 
            this.radLabel2.AutoSize = false;
            this.radLabel2.BackColor = System.Drawing.Color.White;
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.EnableTheming = false;
            this.radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel2.Location = new System.Drawing.Point(1, 115);
            this.radLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(75, 35);
            this.radLabel2.TabIndex = 5;
            this.radLabel2.Text = "Bohrkern";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            this.radLabel4.AutoSize = false;
            this.radLabel4.BackColor = System.Drawing.Color.White;
            this.radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel4.EnableTheming = false;
            this.radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel4.Location = new System.Drawing.Point(77, 115);
            this.radLabel4.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel4.Name = "radLabel4";
            this.radLabel4.Size = new System.Drawing.Size(75, 35);
            this.radLabel4.TabIndex = 5;
            this.radLabel4.Text = "Gemäß Vertrag";
            this.radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            this.radLabel5.AutoSize = false;
            this.radLabel5.BackColor = System.Drawing.Color.White;
            this.radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel5.EnableTheming = false;
            this.radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel5.Location = new System.Drawing.Point(153, 115);
            this.radLabel5.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel5.Name = "radLabel5";
            this.radLabel5.Size = new System.Drawing.Size(75, 35);
            this.radLabel5.TabIndex = 5;
            this.radLabel5.Text = "Keine Übernahme";
            this.radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel6
            // 
            this.radLabel6.AutoSize = false;
            this.radLabel6.BackColor = System.Drawing.Color.White;
            this.radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel6.EnableTheming = false;
            this.radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel6.Location = new System.Drawing.Point(229, 115);
            this.radLabel6.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel6.Name = "radLabel6";
            this.tlpMain.SetRowSpan(this.radLabel6, 2);
            this.radLabel6.Size = new System.Drawing.Size(75, 61);
            this.radLabel6.TabIndex = 5;
            this.radLabel6.Text = "Abzug";
            this.radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel7
            // 
            this.radLabel7.AutoSize = false;
            this.radLabel7.BackColor = System.Drawing.Color.White;
            this.radLabel7.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel7.EnableTheming = false;
            this.radLabel7.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.radLabel7.Location = new System.Drawing.Point(153, 151);
            this.radLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel7.Name = "radLabel7";
            this.radLabel7.Size = new System.Drawing.Size(75, 25);
            this.radLabel7.TabIndex = 5;
            this.radLabel7.Text = "SV (min)";
            this.radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // SDSchichtverbundInputControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "SDSchichtverbundInputControl";
            this.Size = new System.Drawing.Size(305, 177);
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            this.lblHeader.ResumeLayout(false);
            this.lblHeader.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cbMain)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblKeineUebernahme)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollwert)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahme;
        private Telerik.WinControls.UI.RadLabel lblSummeAbzuege;
        private Telerik.WinControls.UI.RadLabel lblIST;
        private Telerik.WinControls.UI.RadLabel lblSOLL;
        private Telerik.WinControls.UI.RadLabel lblSollwert;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private Telerik.WinControls.UI.RadLabel radLabel4;
        private Telerik.WinControls.UI.RadLabel radLabel5;
        private Telerik.WinControls.UI.RadLabel radLabel6;
        private Telerik.WinControls.UI.RadLabel radLabel7;
        private Telerik.WinControls.UI.RadCheckBox cbMain;

    }
}
