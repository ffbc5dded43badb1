namespace AsBer.UserControls.Schichtdicke
{
    partial class SDHohlraumgehaltInputControl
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
            radLabel1 = new Telerik.WinControls.UI.RadLabel();
            lblKeineUebernahmeHeader = new Telerik.WinControls.UI.RadLabel();
            radLabel6 = new Telerik.WinControls.UI.RadLabel();
            radLabel5 = new Telerik.WinControls.UI.RadLabel();
            radLabel4 = new Telerik.WinControls.UI.RadLabel();
            radLabel2 = new Telerik.WinControls.UI.RadLabel();
            lblSollwert = new Telerik.WinControls.UI.RadLabel();
            lblSOLL = new Telerik.WinControls.UI.RadLabel();
            lblIST = new Telerik.WinControls.UI.RadLabel();
            lblSummeAbzuege = new Telerik.WinControls.UI.RadLabel();
            lblKeineUebernahme = new Telerik.WinControls.UI.RadLabel();
            lblHeader = new Telerik.WinControls.UI.RadLabel();
            tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            ((System.ComponentModel.ISupportInitialize)radLabel1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblKeineUebernahmeHeader).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radLabel2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblSollwert).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblSOLL).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblIST).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblSummeAbzuege).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblKeineUebernahme).BeginInit();
            ((System.ComponentModel.ISupportInitialize)lblHeader).BeginInit();
            tlpMain.SuspendLayout();
            SuspendLayout();
            // 
            // radLabel1
            // 
            radLabel1.AutoSize = false;
            radLabel1.BackColor = System.Drawing.Color.White;
            radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel1.EnableTheming = false;
            radLabel1.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel1.Location = new System.Drawing.Point(153, 151);
            radLabel1.Margin = new System.Windows.Forms.Padding(0);
            radLabel1.Name = "radLabel1";
            radLabel1.Size = new System.Drawing.Size(75, 25);
            radLabel1.TabIndex = 5;
            radLabel1.Text = "HR (S max)";
            radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahmeHeader
            // 
            lblKeineUebernahmeHeader.AutoSize = false;
            lblKeineUebernahmeHeader.BackColor = System.Drawing.Color.White;
            lblKeineUebernahmeHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblKeineUebernahmeHeader.EnableTheming = false;
            lblKeineUebernahmeHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblKeineUebernahmeHeader.Location = new System.Drawing.Point(229, 151);
            lblKeineUebernahmeHeader.Margin = new System.Windows.Forms.Padding(0);
            lblKeineUebernahmeHeader.Name = "lblKeineUebernahmeHeader";
            lblKeineUebernahmeHeader.Size = new System.Drawing.Size(110, 25);
            lblKeineUebernahmeHeader.TabIndex = 5;
            lblKeineUebernahmeHeader.Text = "HR (max)";
            lblKeineUebernahmeHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel6
            // 
            radLabel6.AutoSize = false;
            radLabel6.BackColor = System.Drawing.Color.White;
            radLabel6.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel6.EnableTheming = false;
            radLabel6.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel6.Location = new System.Drawing.Point(340, 115);
            radLabel6.Margin = new System.Windows.Forms.Padding(0);
            radLabel6.Name = "radLabel6";
            tlpMain.SetRowSpan(radLabel6, 2);
            radLabel6.Size = new System.Drawing.Size(75, 61);
            radLabel6.TabIndex = 5;
            radLabel6.Text = "Abzug";
            radLabel6.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel5
            // 
            radLabel5.AutoSize = false;
            radLabel5.BackColor = System.Drawing.Color.White;
            radLabel5.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel5.EnableTheming = false;
            radLabel5.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel5.Location = new System.Drawing.Point(229, 115);
            radLabel5.Margin = new System.Windows.Forms.Padding(0);
            radLabel5.Name = "radLabel5";
            radLabel5.Size = new System.Drawing.Size(110, 35);
            radLabel5.TabIndex = 5;
            radLabel5.Text = "Keine Übernahme";
            radLabel5.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel4
            // 
            radLabel4.AutoSize = false;
            radLabel4.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(radLabel4, 2);
            radLabel4.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel4.EnableTheming = false;
            radLabel4.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel4.Location = new System.Drawing.Point(77, 115);
            radLabel4.Margin = new System.Windows.Forms.Padding(0);
            radLabel4.Name = "radLabel4";
            radLabel4.Size = new System.Drawing.Size(151, 35);
            radLabel4.TabIndex = 5;
            radLabel4.Text = "Gemäß Vertrag";
            radLabel4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel2
            // 
            radLabel2.AutoSize = false;
            radLabel2.BackColor = System.Drawing.Color.White;
            radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            radLabel2.EnableTheming = false;
            radLabel2.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            radLabel2.Location = new System.Drawing.Point(1, 115);
            radLabel2.Margin = new System.Windows.Forms.Padding(0);
            radLabel2.Name = "radLabel2";
            radLabel2.Size = new System.Drawing.Size(75, 35);
            radLabel2.TabIndex = 5;
            radLabel2.Text = "Bohrkern";
            radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSollwert
            // 
            lblSollwert.AutoSize = false;
            lblSollwert.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(lblSollwert, 5);
            lblSollwert.Dock = System.Windows.Forms.DockStyle.Fill;
            lblSollwert.EnableTheming = false;
            lblSollwert.Location = new System.Drawing.Point(1, 37);
            lblSollwert.Margin = new System.Windows.Forms.Padding(0);
            lblSollwert.Name = "lblSollwert";
            lblSollwert.Size = new System.Drawing.Size(414, 25);
            lblSollwert.TabIndex = 5;
            lblSollwert.Text = "Sollwert: ≥ 1,2 N/mm²";
            lblSollwert.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSOLL
            // 
            lblSOLL.AutoSize = false;
            lblSOLL.BackColor = System.Drawing.Color.White;
            lblSOLL.Dock = System.Windows.Forms.DockStyle.Fill;
            lblSOLL.EnableTheming = false;
            lblSOLL.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblSOLL.Location = new System.Drawing.Point(77, 151);
            lblSOLL.Margin = new System.Windows.Forms.Padding(0);
            lblSOLL.Name = "lblSOLL";
            lblSOLL.Size = new System.Drawing.Size(75, 25);
            lblSOLL.TabIndex = 5;
            lblSOLL.Text = "HR (S min)";
            lblSOLL.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblIST
            // 
            lblIST.AutoSize = false;
            lblIST.BackColor = System.Drawing.Color.White;
            lblIST.Dock = System.Windows.Forms.DockStyle.Fill;
            lblIST.EnableTheming = false;
            lblIST.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblIST.Location = new System.Drawing.Point(1, 151);
            lblIST.Margin = new System.Windows.Forms.Padding(0);
            lblIST.Name = "lblIST";
            lblIST.Size = new System.Drawing.Size(75, 25);
            lblIST.TabIndex = 5;
            lblIST.Text = "HR (I)";
            lblIST.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSummeAbzuege
            // 
            lblSummeAbzuege.AutoSize = false;
            lblSummeAbzuege.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(lblSummeAbzuege, 5);
            lblSummeAbzuege.Dock = System.Windows.Forms.DockStyle.Fill;
            lblSummeAbzuege.EnableTheming = false;
            lblSummeAbzuege.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblSummeAbzuege.Location = new System.Drawing.Point(1, 89);
            lblSummeAbzuege.Margin = new System.Windows.Forms.Padding(0);
            lblSummeAbzuege.Name = "lblSummeAbzuege";
            lblSummeAbzuege.Size = new System.Drawing.Size(414, 25);
            lblSummeAbzuege.TabIndex = 5;
            lblSummeAbzuege.Text = "Summe Abzüge: -";
            lblSummeAbzuege.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblKeineUebernahme
            // 
            lblKeineUebernahme.AutoSize = false;
            lblKeineUebernahme.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(lblKeineUebernahme, 5);
            lblKeineUebernahme.Dock = System.Windows.Forms.DockStyle.Fill;
            lblKeineUebernahme.EnableTheming = false;
            lblKeineUebernahme.ForeColor = System.Drawing.Color.Red;
            lblKeineUebernahme.Location = new System.Drawing.Point(1, 63);
            lblKeineUebernahme.Margin = new System.Windows.Forms.Padding(0);
            lblKeineUebernahme.Name = "lblKeineUebernahme";
            lblKeineUebernahme.Size = new System.Drawing.Size(414, 25);
            lblKeineUebernahme.TabIndex = 5;
            lblKeineUebernahme.Text = "Keine Übernahme: < 0,6 N/mm²";
            lblKeineUebernahme.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            lblHeader.AutoSize = false;
            lblHeader.BackColor = System.Drawing.Color.White;
            tlpMain.SetColumnSpan(lblHeader, 5);
            lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            lblHeader.EnableTheming = false;
            lblHeader.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold);
            lblHeader.Location = new System.Drawing.Point(1, 1);
            lblHeader.Margin = new System.Windows.Forms.Padding(0);
            lblHeader.Name = "lblHeader";
            lblHeader.Size = new System.Drawing.Size(414, 35);
            lblHeader.TabIndex = 2;
            lblHeader.Text = "Hohlraumgehalt [Vol-%]";
            lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // tlpMain
            // 
            tlpMain.AutoSize = true;
            tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            tlpMain.BackColor = System.Drawing.Color.White;
            tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            tlpMain.ColumnCount = 5;
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110F));
            tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75F));
            tlpMain.Controls.Add(lblHeader, 0, 0);
            tlpMain.Controls.Add(lblKeineUebernahme, 0, 2);
            tlpMain.Controls.Add(lblSummeAbzuege, 0, 3);
            tlpMain.Controls.Add(lblIST, 0, 5);
            tlpMain.Controls.Add(lblSOLL, 1, 5);
            tlpMain.Controls.Add(lblSollwert, 0, 1);
            tlpMain.Controls.Add(radLabel2, 0, 4);
            tlpMain.Controls.Add(radLabel4, 1, 4);
            tlpMain.Controls.Add(radLabel5, 3, 4);
            tlpMain.Controls.Add(radLabel6, 4, 4);
            tlpMain.Controls.Add(lblKeineUebernahmeHeader, 3, 5);
            tlpMain.Controls.Add(radLabel1, 2, 5);
            tlpMain.Dock = System.Windows.Forms.DockStyle.Fill;
            tlpMain.Location = new System.Drawing.Point(0, 0);
            tlpMain.Margin = new System.Windows.Forms.Padding(0);
            tlpMain.Name = "tlpMain";
            tlpMain.RowCount = 6;
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35F));
            tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25F));
            tlpMain.Size = new System.Drawing.Size(416, 177);
            tlpMain.TabIndex = 1;
            // 
            // SDHohlraumgehaltInputControl
            // 
            AutoSize = true;
            AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            Controls.Add(tlpMain);
            Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            Margin = new System.Windows.Forms.Padding(0);
            Name = "SDHohlraumgehaltInputControl";
            Size = new System.Drawing.Size(416, 177);
            ((System.ComponentModel.ISupportInitialize)radLabel1).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblKeineUebernahmeHeader).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel6).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel5).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel4).EndInit();
            ((System.ComponentModel.ISupportInitialize)radLabel2).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblSollwert).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblSOLL).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblIST).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblSummeAbzuege).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblKeineUebernahme).EndInit();
            ((System.ComponentModel.ISupportInitialize)lblHeader).EndInit();
            tlpMain.ResumeLayout(false);
            ResumeLayout(false);
            PerformLayout();
        }

        #endregion
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel lblKeineUebernahmeHeader;
        private Telerik.WinControls.UI.RadLabel radLabel6;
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
    }
}
