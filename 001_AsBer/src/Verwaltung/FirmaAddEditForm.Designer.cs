namespace AsBer.Verwaltung
{
    partial class FirmaAddEditForm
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
            this.tlp = new System.Windows.Forms.TableLayoutPanel();
            this.tbFirmenname = new Telerik.WinControls.UI.RadTextBoxControl();
            this.tbStrasse = new Telerik.WinControls.UI.RadTextBoxControl();
            this.tbPLZ = new Telerik.WinControls.UI.RadTextBoxControl();
            this.tbAnmerkung = new Telerik.WinControls.UI.RadTextBoxControl();
            Telerik.WinControls.UI.RadLabel l1 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l2 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l3 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l4 = new Telerik.WinControls.UI.RadLabel();
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l4)).BeginInit();
            this.tlp.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbFirmenname)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbStrasse)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbPLZ)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(138, 139);
            this.btnOK.Size = new System.Drawing.Size(61, 24);
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(214, 139);
            this.btnCancel.Size = new System.Drawing.Size(67, 24);
            // 
            // radLabel1
            // 
            l1.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l1.Location = new System.Drawing.Point(4, 5);
            l1.Name = "radLabel1";
            l1.Size = new System.Drawing.Size(77, 19);
            l1.TabIndex = 1;
            l1.Text = "Firmenname:";
            // 
            // radLabel2
            // 
            l2.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l2.Location = new System.Drawing.Point(4, 34);
            l2.Name = "radLabel2";
            l2.Size = new System.Drawing.Size(122, 19);
            l2.TabIndex = 1;
            l2.Text = "Straße/Hausnummer:";
            // 
            // radLabel3
            // 
            l3.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l3.Location = new System.Drawing.Point(4, 63);
            l3.Name = "radLabel3";
            l3.Size = new System.Drawing.Size(52, 19);
            l3.TabIndex = 1;
            l3.Text = "PLZ/Ort:";
            // 
            // radLabel4
            // 
            l4.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l4.Location = new System.Drawing.Point(4, 92);
            l4.Name = "radLabel4";
            l4.Size = new System.Drawing.Size(73, 19);
            l4.TabIndex = 1;
            l4.Text = "Anmerkung:";
            // 
            // tlp
            // 
            this.tlp.AutoSize = true;
            this.tlp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlp.ColumnCount = 2;
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlp.Controls.Add(l1, 0, 0);
            this.tlp.Controls.Add(l2, 0, 1);
            this.tlp.Controls.Add(l3, 0, 2);
            this.tlp.Controls.Add(this.tbFirmenname, 1, 0);
            this.tlp.Controls.Add(this.tbStrasse, 1, 1);
            this.tlp.Controls.Add(this.tbPLZ, 1, 2);
            this.tlp.Controls.Add(l4, 0, 3);
            this.tlp.Controls.Add(this.tbAnmerkung, 1, 3);
            this.tlp.Location = new System.Drawing.Point(12, 12);
            this.tlp.Name = "tlp";
            this.tlp.RowCount = 4;
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.Size = new System.Drawing.Size(390, 117);
            this.tlp.TabIndex = 3;
            // 
            // tbFirmenname
            // 
            this.tbFirmenname.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbFirmenname.Location = new System.Drawing.Point(133, 4);
            this.tbFirmenname.Name = "tbFirmenname";
            this.tbFirmenname.ShowClearButton = true;
            this.tbFirmenname.Size = new System.Drawing.Size(253, 22);
            this.tbFirmenname.TabIndex = 2;
            // 
            // tbStrasse
            // 
            this.tbStrasse.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbStrasse.Location = new System.Drawing.Point(133, 33);
            this.tbStrasse.Name = "tbStrasse";
            this.tbStrasse.Size = new System.Drawing.Size(253, 22);
            this.tbStrasse.TabIndex = 2;
            // 
            // tbPLZ
            // 
            this.tbPLZ.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbPLZ.Location = new System.Drawing.Point(133, 62);
            this.tbPLZ.Name = "tbPLZ";
            this.tbPLZ.Size = new System.Drawing.Size(253, 22);
            this.tbPLZ.TabIndex = 2;
            // 
            // tbAnmerkung
            // 
            this.tbAnmerkung.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbAnmerkung.Location = new System.Drawing.Point(133, 91);
            this.tbAnmerkung.Name = "tbAnmerkung";
            this.tbAnmerkung.ShowClearButton = true;
            this.tbAnmerkung.Size = new System.Drawing.Size(253, 22);
            this.tbAnmerkung.TabIndex = 2;
            // 
            // FirmaAddEditForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.ClientSize = new System.Drawing.Size(408, 175);
            this.Controls.Add(this.tlp);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "FirmaAddEditForm";
            this.RootElement.ApplyShapeToControl = true;
            this.Load += new System.EventHandler(this.FirmaAddEditForm_Load);
            this.Controls.SetChildIndex(this.btnOK, 0);
            this.Controls.SetChildIndex(this.btnCancel, 0);
            this.Controls.SetChildIndex(this.tlp, 0);
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l4)).EndInit();
            this.tlp.ResumeLayout(false);
            this.tlp.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbFirmenname)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbStrasse)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbPLZ)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbAnmerkung)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tlp;
        private Telerik.WinControls.UI.RadTextBoxControl tbFirmenname;
        private Telerik.WinControls.UI.RadTextBoxControl tbStrasse;
        private Telerik.WinControls.UI.RadTextBoxControl tbPLZ;
        private Telerik.WinControls.UI.RadTextBoxControl tbAnmerkung;
    }
}
