namespace AsBer.Verwaltung
{
    partial class SachbearbeiterAddEditForm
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
            this.tbTitel = new Telerik.WinControls.UI.RadTextBoxControl();
            this.tbVorname = new Telerik.WinControls.UI.RadTextBoxControl();
            this.tbNachname = new Telerik.WinControls.UI.RadTextBoxControl();
            Telerik.WinControls.UI.RadLabel l1 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l2 = new Telerik.WinControls.UI.RadLabel();
            Telerik.WinControls.UI.RadLabel l3 = new Telerik.WinControls.UI.RadLabel();
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(l3)).BeginInit();
            this.tlp.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbTitel)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbVorname)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbNachname)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(138, 110);
            this.btnOK.Size = new System.Drawing.Size(61, 24);
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(214, 110);
            this.btnCancel.Size = new System.Drawing.Size(67, 24);
            // 
            // radLabel1
            // 
            l1.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l1.Location = new System.Drawing.Point(4, 5);
            l1.Name = "radLabel1";
            l1.Size = new System.Drawing.Size(77, 19);
            l1.TabIndex = 1;
            l1.Text = "Titel:";
            // 
            // radLabel2
            // 
            l2.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l2.Location = new System.Drawing.Point(4, 34);
            l2.Name = "radLabel2";
            l2.Size = new System.Drawing.Size(122, 19);
            l2.TabIndex = 1;
            l2.Text = "Vorname:";
            // 
            // radLabel3
            // 
            l3.Anchor = System.Windows.Forms.AnchorStyles.Left;
            l3.Location = new System.Drawing.Point(4, 63);
            l3.Name = "radLabel3";
            l3.Size = new System.Drawing.Size(52, 19);
            l3.TabIndex = 1;
            l3.Text = "Nachname:";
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
            this.tlp.Controls.Add(this.tbTitel, 1, 0);
            this.tlp.Controls.Add(this.tbVorname, 1, 1);
            this.tlp.Controls.Add(this.tbNachname, 1, 2);
            this.tlp.Location = new System.Drawing.Point(12, 12);
            this.tlp.Name = "tlp";
            this.tlp.RowCount = 3;
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.Size = new System.Drawing.Size(390, 88);
            this.tlp.TabIndex = 3;
            // 
            // tbTitel
            // 
            this.tbTitel.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbTitel.Location = new System.Drawing.Point(133, 4);
            this.tbTitel.Name = "tbTitel";
            this.tbTitel.ShowClearButton = true;
            this.tbTitel.Size = new System.Drawing.Size(253, 22);
            this.tbTitel.TabIndex = 2;
            // 
            // tbVorname
            // 
            this.tbVorname.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbVorname.Location = new System.Drawing.Point(133, 33);
            this.tbVorname.Name = "tbVorname";
            this.tbVorname.Size = new System.Drawing.Size(253, 22);
            this.tbVorname.TabIndex = 2;
            // 
            // tbNachname
            // 
            this.tbNachname.Dock = System.Windows.Forms.DockStyle.Fill;
            this.tbNachname.Location = new System.Drawing.Point(133, 62);
            this.tbNachname.Name = "tbNachname";
            this.tbNachname.Size = new System.Drawing.Size(253, 22);
            this.tbNachname.TabIndex = 2;
            // 
            // 
            // 
            // SachbearbeiterAddEditForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.ClientSize = new System.Drawing.Size(408, 146);
            this.Controls.Add(this.tlp);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "SachbearbeiterAddEditForm";
            this.RootElement.ApplyShapeToControl = true;
            this.Load += new System.EventHandler(this.SachbearbeiterAddEditForm_Load);
            this.Controls.SetChildIndex(this.btnOK, 0);
            this.Controls.SetChildIndex(this.btnCancel, 0);
            this.Controls.SetChildIndex(this.tlp, 0);
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(l3)).EndInit();
            this.tlp.ResumeLayout(false);
            this.tlp.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbTitel)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbVorname)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.tbNachname)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.TableLayoutPanel tlp;
        private Telerik.WinControls.UI.RadTextBoxControl tbTitel;
        private Telerik.WinControls.UI.RadTextBoxControl tbVorname;
        private Telerik.WinControls.UI.RadTextBoxControl tbNachname;
    }
}
