namespace AsBer.PDF
{
    partial class PDFSelectionForm
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.tlp = new ZenmeVia.TableLayoutPanelEnhanced();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.cbSchichtdicke = new Telerik.WinControls.UI.RadCheckBox();
            this.clbSchichten = new Telerik.WinControls.UI.RadCheckedListBox();
            this.flpCheckboxes = new System.Windows.Forms.FlowLayoutPanel();
            this.cbDetailsSchichten = new Telerik.WinControls.UI.RadCheckBox();
            this.cbMischgutbezogeneDetails = new Telerik.WinControls.UI.RadCheckBox();
            this.cbMischgutbezogeneGrenzwerte = new Telerik.WinControls.UI.RadCheckBox();
            this.cbSchichtbezogeneDetails = new Telerik.WinControls.UI.RadCheckBox();
            this.cbSchichtbezogeneGrenzwerte = new Telerik.WinControls.UI.RadCheckBox();
            this.cbSchichtTrennseite = new Telerik.WinControls.UI.RadCheckBox();
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
            this.tlp.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtdicke)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.clbSchichten)).BeginInit();
            this.flpCheckboxes.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cbDetailsSchichten)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMischgutbezogeneDetails)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMischgutbezogeneGrenzwerte)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtbezogeneDetails)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtbezogeneGrenzwerte)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtTrennseite)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(166, 397);
            this.btnOK.Size = new System.Drawing.Size(85, 21);
            this.btnOK.Text = "PDF speichern";
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(275, 397);
            // 
            // tlp
            // 
            this.tlp.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.tlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlp.ColumnCount = 1;
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlp.Controls.Add(this.radLabel2, 0, 2);
            this.tlp.Controls.Add(this.radLabel1, 0, 0);
            this.tlp.Controls.Add(this.cbSchichtdicke, 0, 1);
            this.tlp.Controls.Add(this.clbSchichten, 0, 3);
            this.tlp.Controls.Add(this.flpCheckboxes, 0, 4);
            this.tlp.Location = new System.Drawing.Point(12, 12);
            this.tlp.Name = "tlp";
            this.tlp.RowCount = 5;
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20F));
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlp.Size = new System.Drawing.Size(487, 379);
            this.tlp.TabIndex = 1;
            // 
            // radLabel2
            // 
            this.radLabel2.AutoSize = false;
            this.radLabel2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.EnableTheming = false;
            this.radLabel2.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radLabel2.ForeColor = System.Drawing.Color.White;
            this.radLabel2.Location = new System.Drawing.Point(1, 53);
            this.radLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(485, 20);
            this.radLabel2.TabIndex = 4;
            this.radLabel2.Text = "Schichten auswählen";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
            this.radLabel1.ForeColor = System.Drawing.Color.White;
            this.radLabel1.Location = new System.Drawing.Point(1, 1);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.radLabel1.Size = new System.Drawing.Size(485, 25);
            this.radLabel1.TabIndex = 1;
            this.radLabel1.Text = "PDF-Zusammenfassung erstellen";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // cbSchichtdicke
            // 
            this.cbSchichtdicke.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbSchichtdicke.Location = new System.Drawing.Point(4, 30);
            this.cbSchichtdicke.Name = "cbSchichtdicke";
            this.cbSchichtdicke.Size = new System.Drawing.Size(197, 19);
            this.cbSchichtdicke.TabIndex = 2;
            this.cbSchichtdicke.Text = "Zusammenfassung Schichtdicke";
            this.cbSchichtdicke.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            // 
            // clbSchichten
            // 
            this.clbSchichten.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.clbSchichten.Location = new System.Drawing.Point(1, 74);
            this.clbSchichten.Margin = new System.Windows.Forms.Padding(0);
            this.clbSchichten.Name = "clbSchichten";
            this.clbSchichten.Size = new System.Drawing.Size(485, 150);
            this.clbSchichten.TabIndex = 3;
            // 
            // flpCheckboxes
            // 
            this.flpCheckboxes.Controls.Add(this.cbDetailsSchichten);
            this.flpCheckboxes.Controls.Add(this.cbMischgutbezogeneDetails);
            this.flpCheckboxes.Controls.Add(this.cbMischgutbezogeneGrenzwerte);
            this.flpCheckboxes.Controls.Add(this.cbSchichtbezogeneDetails);
            this.flpCheckboxes.Controls.Add(this.cbSchichtbezogeneGrenzwerte);
            this.flpCheckboxes.Controls.Add(this.cbSchichtTrennseite);
            this.flpCheckboxes.Dock = System.Windows.Forms.DockStyle.Fill;
            this.flpCheckboxes.Location = new System.Drawing.Point(1, 225);
            this.flpCheckboxes.Margin = new System.Windows.Forms.Padding(0);
            this.flpCheckboxes.Name = "flpCheckboxes";
            this.flpCheckboxes.Size = new System.Drawing.Size(485, 153);
            this.flpCheckboxes.TabIndex = 5;
            // 
            // cbDetailsSchichten
            // 
            this.cbDetailsSchichten.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.cbDetailsSchichten.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbDetailsSchichten.Location = new System.Drawing.Point(3, 3);
            this.cbDetailsSchichten.Name = "cbDetailsSchichten";
            this.cbDetailsSchichten.Size = new System.Drawing.Size(254, 19);
            this.cbDetailsSchichten.TabIndex = 2;
            this.cbDetailsSchichten.Text = "Detaillierte Abzüge für Schichten anzeigen";
            this.cbDetailsSchichten.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            this.cbDetailsSchichten.CheckStateChanged += new System.EventHandler(this.cbDetailsSchichten_CheckStateChanged);
            // 
            // cbMischgutbezogeneDetails
            // 
            this.cbMischgutbezogeneDetails.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.cbMischgutbezogeneDetails.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbMischgutbezogeneDetails.Location = new System.Drawing.Point(25, 28);
            this.cbMischgutbezogeneDetails.Margin = new System.Windows.Forms.Padding(25, 3, 3, 3);
            this.cbMischgutbezogeneDetails.Name = "cbMischgutbezogeneDetails";
            this.cbMischgutbezogeneDetails.Size = new System.Drawing.Size(225, 19);
            this.cbMischgutbezogeneDetails.TabIndex = 2;
            this.cbMischgutbezogeneDetails.Text = "Mischgutbezogene Abzüge anzeigen";
            this.cbMischgutbezogeneDetails.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            this.cbMischgutbezogeneDetails.CheckStateChanged += new System.EventHandler(this.cbMischgutbezogeneDetails_CheckStateChanged);
            // 
            // cbMischgutbezogeneGrenzwerte
            // 
            this.cbMischgutbezogeneGrenzwerte.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.cbMischgutbezogeneGrenzwerte.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbMischgutbezogeneGrenzwerte.Location = new System.Drawing.Point(50, 53);
            this.cbMischgutbezogeneGrenzwerte.Margin = new System.Windows.Forms.Padding(50, 3, 3, 3);
            this.cbMischgutbezogeneGrenzwerte.Name = "cbMischgutbezogeneGrenzwerte";
            this.cbMischgutbezogeneGrenzwerte.Size = new System.Drawing.Size(216, 19);
            this.cbMischgutbezogeneGrenzwerte.TabIndex = 2;
            this.cbMischgutbezogeneGrenzwerte.Text = "Definition der Grenzwerte anzeigen";
            this.cbMischgutbezogeneGrenzwerte.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            // 
            // cbSchichtbezogeneDetails
            // 
            this.cbSchichtbezogeneDetails.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.cbSchichtbezogeneDetails.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbSchichtbezogeneDetails.Location = new System.Drawing.Point(25, 78);
            this.cbSchichtbezogeneDetails.Margin = new System.Windows.Forms.Padding(25, 3, 3, 3);
            this.cbSchichtbezogeneDetails.Name = "cbSchichtbezogeneDetails";
            this.cbSchichtbezogeneDetails.Size = new System.Drawing.Size(214, 19);
            this.cbSchichtbezogeneDetails.TabIndex = 2;
            this.cbSchichtbezogeneDetails.Text = "Schichtbezogene Abzüge anzeigen";
            this.cbSchichtbezogeneDetails.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            this.cbSchichtbezogeneDetails.CheckStateChanged += new System.EventHandler(this.cbSchichtbezogeneDetails_CheckStateChanged);
            // 
            // cbSchichtbezogeneGrenzwerte
            // 
            this.cbSchichtbezogeneGrenzwerte.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.cbSchichtbezogeneGrenzwerte.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbSchichtbezogeneGrenzwerte.Location = new System.Drawing.Point(50, 103);
            this.cbSchichtbezogeneGrenzwerte.Margin = new System.Windows.Forms.Padding(50, 3, 3, 3);
            this.cbSchichtbezogeneGrenzwerte.Name = "cbSchichtbezogeneGrenzwerte";
            this.cbSchichtbezogeneGrenzwerte.Size = new System.Drawing.Size(216, 19);
            this.cbSchichtbezogeneGrenzwerte.TabIndex = 2;
            this.cbSchichtbezogeneGrenzwerte.Text = "Definition der Grenzwerte anzeigen";
            this.cbSchichtbezogeneGrenzwerte.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            // 
            // cbSchichtTrennseite
            // 
            this.cbSchichtTrennseite.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.cbSchichtTrennseite.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbSchichtTrennseite.Location = new System.Drawing.Point(25, 128);
            this.cbSchichtTrennseite.Margin = new System.Windows.Forms.Padding(25, 3, 3, 3);
            this.cbSchichtTrennseite.Name = "cbSchichtTrennseite";
            this.cbSchichtTrennseite.Size = new System.Drawing.Size(239, 19);
            this.cbSchichtTrennseite.TabIndex = 3;
            this.cbSchichtTrennseite.Text = "Trennseite vor jeder Schichten einfügen";
            this.cbSchichtTrennseite.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On;
            // 
            // PDFSelectionForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(511, 428);
            this.Controls.Add(this.tlp);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "PDFSelectionForm";
            this.Text = "PDFSelectionForm";
            this.Controls.SetChildIndex(this.btnOK, 0);
            this.Controls.SetChildIndex(this.btnCancel, 0);
            this.Controls.SetChildIndex(this.tlp, 0);
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
            this.tlp.ResumeLayout(false);
            this.tlp.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtdicke)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.clbSchichten)).EndInit();
            this.flpCheckboxes.ResumeLayout(false);
            this.flpCheckboxes.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.cbDetailsSchichten)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMischgutbezogeneDetails)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMischgutbezogeneGrenzwerte)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtbezogeneDetails)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtbezogeneGrenzwerte)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSchichtTrennseite)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);
        }

        private ZenmeVia.TableLayoutPanelEnhanced tlp;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private Telerik.WinControls.UI.RadCheckBox cbSchichtdicke;
        private Telerik.WinControls.UI.RadCheckBox cbDetailsSchichten;
        private Telerik.WinControls.UI.RadCheckedListBox clbSchichten;
        private System.Windows.Forms.FlowLayoutPanel flpCheckboxes;
        private Telerik.WinControls.UI.RadCheckBox cbMischgutbezogeneDetails;
        private Telerik.WinControls.UI.RadCheckBox cbMischgutbezogeneGrenzwerte;
        private Telerik.WinControls.UI.RadCheckBox cbSchichtbezogeneDetails;
        private Telerik.WinControls.UI.RadCheckBox cbSchichtbezogeneGrenzwerte;
        private Telerik.WinControls.UI.RadCheckBox cbSchichtTrennseite;
    }
}
