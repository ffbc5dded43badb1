namespace AsBer.UserControls.Schichtdicke
{
    partial class SDMischgutverbrauchInputControl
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
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.lblMaxMischgutverbrauch = new Telerik.WinControls.UI.RadLabel();
            this.lblSummeAbzuege = new Telerik.WinControls.UI.RadLabel();
            this.lblIST = new Telerik.WinControls.UI.RadLabel();
            this.lblSOLL = new Telerik.WinControls.UI.RadLabel();
            this.lblSollMischgutverbrauch = new Telerik.WinControls.UI.RadLabel();
            this.lblIstMischgutverbrauch = new Telerik.WinControls.UI.RadLabel();
            this.lblSummeAbzuegeEuro = new Telerik.WinControls.UI.RadLabel();
            this.radLabel7 = new Telerik.WinControls.UI.RadLabel();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxMischgutverbrauch)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollMischgutverbrauch)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIstMischgutverbrauch)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuegeEuro)).BeginInit();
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
            this.tlpMain.Controls.Add(this.radLabel1, 0, 6);
            this.tlpMain.Controls.Add(this.lblHeader, 0, 0);
            this.tlpMain.Controls.Add(this.lblMaxMischgutverbrauch, 0, 3);
            this.tlpMain.Controls.Add(this.lblSummeAbzuege, 0, 4);
            this.tlpMain.Controls.Add(this.lblIST, 1, 6);
            this.tlpMain.Controls.Add(this.lblSOLL, 2, 6);
            this.tlpMain.Controls.Add(this.lblSollMischgutverbrauch, 0, 1);
            this.tlpMain.Controls.Add(this.lblIstMischgutverbrauch, 0, 2);
            this.tlpMain.Controls.Add(this.lblSummeAbzuegeEuro, 0, 5);
            this.tlpMain.Controls.Add(this.radLabel7, 3, 6);
            this.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tlpMain.Location = new System.Drawing.Point(0, 0);
            this.tlpMain.Margin = new System.Windows.Forms.Padding(0);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 7;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            this.tlpMain.Size = new System.Drawing.Size(305, 203);
            this.tlpMain.TabIndex = 1;
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.BackColor = System.Drawing.Color.White;
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radLabel1.Location = new System.Drawing.Point(1, 167);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.radLabel1.Size = new System.Drawing.Size(75, 35);
            this.radLabel1.TabIndex = 6;
            this.radLabel1.Text = "E (I) [t]";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblHeader, 4);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(303, 35);
            this.lblHeader.TabIndex = 2;
            this.lblHeader.Text = "Mischgutverbrauch";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblMaxMischgutverbrauch
            // 
            this.lblMaxMischgutverbrauch.AutoSize = false;
            this.lblMaxMischgutverbrauch.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblMaxMischgutverbrauch, 4);
            this.lblMaxMischgutverbrauch.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblMaxMischgutverbrauch.EnableTheming = false;
            this.lblMaxMischgutverbrauch.Location = new System.Drawing.Point(1, 89);
            this.lblMaxMischgutverbrauch.Margin = new System.Windows.Forms.Padding(0);
            this.lblMaxMischgutverbrauch.Name = "lblMaxMischgutverbrauch";
            this.lblMaxMischgutverbrauch.Size = new System.Drawing.Size(303, 25);
            this.lblMaxMischgutverbrauch.TabIndex = 5;
            this.lblMaxMischgutverbrauch.Text = "Max. Mehrverbrauch (5%): 123 t   15.000,00 m²";
            this.lblMaxMischgutverbrauch.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSummeAbzuege
            // 
            this.lblSummeAbzuege.AutoSize = false;
            this.lblSummeAbzuege.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSummeAbzuege, 4);
            this.lblSummeAbzuege.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSummeAbzuege.EnableTheming = false;
            this.lblSummeAbzuege.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSummeAbzuege.Location = new System.Drawing.Point(1, 115);
            this.lblSummeAbzuege.Margin = new System.Windows.Forms.Padding(0);
            this.lblSummeAbzuege.Name = "lblSummeAbzuege";
            this.lblSummeAbzuege.Size = new System.Drawing.Size(303, 25);
            this.lblSummeAbzuege.TabIndex = 5;
            this.lblSummeAbzuege.Text = "Abzug: -50,34 t   -1.234,56 m²";
            this.lblSummeAbzuege.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblIST
            // 
            this.lblIST.AutoSize = false;
            this.lblIST.BackColor = System.Drawing.Color.White;
            this.lblIST.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblIST.EnableTheming = false;
            this.lblIST.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblIST.Location = new System.Drawing.Point(77, 167);
            this.lblIST.Margin = new System.Windows.Forms.Padding(0);
            this.lblIST.Name = "lblIST";
            this.lblIST.Size = new System.Drawing.Size(75, 35);
            this.lblIST.TabIndex = 5;
            this.lblIST.Text = "E (S) [t]";
            this.lblIST.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSOLL
            // 
            this.lblSOLL.AutoSize = false;
            this.lblSOLL.BackColor = System.Drawing.Color.White;
            this.lblSOLL.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSOLL.EnableTheming = false;
            this.lblSOLL.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSOLL.Location = new System.Drawing.Point(153, 167);
            this.lblSOLL.Margin = new System.Windows.Forms.Padding(0);
            this.lblSOLL.Name = "lblSOLL";
            this.lblSOLL.Size = new System.Drawing.Size(75, 35);
            this.lblSOLL.TabIndex = 5;
            this.lblSOLL.Text = "+/- Ver- brauch [t]";
            this.lblSOLL.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollMischgutverbrauch
            // 
            this.lblSollMischgutverbrauch.AutoSize = false;
            this.lblSollMischgutverbrauch.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSollMischgutverbrauch, 4);
            this.lblSollMischgutverbrauch.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSollMischgutverbrauch.EnableTheming = false;
            this.lblSollMischgutverbrauch.Location = new System.Drawing.Point(1, 37);
            this.lblSollMischgutverbrauch.Margin = new System.Windows.Forms.Padding(0);
            this.lblSollMischgutverbrauch.Name = "lblSollMischgutverbrauch";
            this.lblSollMischgutverbrauch.Size = new System.Drawing.Size(303, 25);
            this.lblSollMischgutverbrauch.TabIndex = 5;
            this.lblSollMischgutverbrauch.Text = "∑ E (S):  1.234,34 t    25.000,00 m²";
            this.lblSollMischgutverbrauch.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblIstMischgutverbrauch
            // 
            this.lblIstMischgutverbrauch.AutoSize = false;
            this.lblIstMischgutverbrauch.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblIstMischgutverbrauch, 4);
            this.lblIstMischgutverbrauch.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblIstMischgutverbrauch.EnableTheming = false;
            this.lblIstMischgutverbrauch.Location = new System.Drawing.Point(1, 63);
            this.lblIstMischgutverbrauch.Margin = new System.Windows.Forms.Padding(0);
            this.lblIstMischgutverbrauch.Name = "lblIstMischgutverbrauch";
            this.lblIstMischgutverbrauch.Size = new System.Drawing.Size(303, 25);
            this.lblIstMischgutverbrauch.TabIndex = 5;
            this.lblIstMischgutverbrauch.Text = "∑ E (I):  1.234,34 t    25.000,00 m²";
            this.lblIstMischgutverbrauch.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSummeAbzuegeEuro
            // 
            this.lblSummeAbzuegeEuro.AutoSize = false;
            this.lblSummeAbzuegeEuro.BackColor = System.Drawing.Color.White;
            this.tlpMain.SetColumnSpan(this.lblSummeAbzuegeEuro, 4);
            this.lblSummeAbzuegeEuro.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSummeAbzuegeEuro.EnableTheming = false;
            this.lblSummeAbzuegeEuro.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSummeAbzuegeEuro.Location = new System.Drawing.Point(1, 141);
            this.lblSummeAbzuegeEuro.Margin = new System.Windows.Forms.Padding(0);
            this.lblSummeAbzuegeEuro.Name = "lblSummeAbzuegeEuro";
            this.lblSummeAbzuegeEuro.Size = new System.Drawing.Size(303, 25);
            this.lblSummeAbzuegeEuro.TabIndex = 5;
            this.lblSummeAbzuegeEuro.Text = "Abzug: -12.345,67 €";
            this.lblSummeAbzuegeEuro.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel7
            // 
            this.radLabel7.AutoSize = false;
            this.radLabel7.BackColor = System.Drawing.Color.White;
            this.radLabel7.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel7.EnableTheming = false;
            this.radLabel7.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radLabel7.Location = new System.Drawing.Point(229, 167);
            this.radLabel7.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel7.Name = "radLabel7";
            this.radLabel7.Size = new System.Drawing.Size(75, 35);
            this.radLabel7.TabIndex = 5;
            this.radLabel7.Text = "+/- Ver- brauch [m²]";
            this.radLabel7.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // SDMischgutverbrauchInputControl
            // 
            this.AutoSize = true;
            this.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.Controls.Add(this.tlpMain);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "SDMischgutverbrauchInputControl";
            this.Size = new System.Drawing.Size(305, 203);
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblMaxMischgutverbrauch)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuege)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIST)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSOLL)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSollMischgutverbrauch)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblIstMischgutverbrauch)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblSummeAbzuegeEuro)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel7)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();



        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel lblMaxMischgutverbrauch;
        private Telerik.WinControls.UI.RadLabel lblSummeAbzuege;
        private Telerik.WinControls.UI.RadLabel lblIST;
        private Telerik.WinControls.UI.RadLabel lblSOLL;
        private Telerik.WinControls.UI.RadLabel lblSollMischgutverbrauch;
        private Telerik.WinControls.UI.RadLabel lblIstMischgutverbrauch;
        private Telerik.WinControls.UI.RadLabel lblSummeAbzuegeEuro;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel radLabel7;
    }
}
