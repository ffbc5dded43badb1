namespace AsBer.ZuordnungTP
{
    partial class BKEingrenzungForm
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
            if (disposing && (components is object))
            {
                components.Dispose();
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
            Telerik.WinControls.UI.GridViewTextBoxColumn colBKName = new Telerik.WinControls.UI.GridViewTextBoxColumn();
            Telerik.WinControls.UI.GridViewDecimalColumn colFlaeche = new Telerik.WinControls.UI.GridViewDecimalColumn();
            Telerik.WinControls.UI.TableViewDefinition tableViewDefinition1 = new Telerik.WinControls.UI.TableViewDefinition();
            this.tlp = new ZenmeVia.TableLayoutPanelEnhanced();
            this.gvBK = new ZenmeVia.ObratorGridView();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.lblHeader = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.seAnzahl = new ZenmeVia.RadSpinEditorEnhanced();
            this.btnAddBK = new Telerik.WinControls.UI.RadButton();
            this.pnlButton = new System.Windows.Forms.Panel();
            this.btnPrueflosflaeche = new Telerik.WinControls.UI.RadButton();
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
            this.tlp.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gvBK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvBK.MasterTemplate)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAnzahl)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnAddBK)).BeginInit();
            this.pnlButton.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.btnPrueflosflaeche)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(164, 323);
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(258, 323);
            // 
            // tlp
            // 
            this.tlp.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.tlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlp.ColumnCount = 3;
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlp.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlp.Controls.Add(this.gvBK, 0, 3);
            this.tlp.Controls.Add(this.radLabel2, 0, 2);
            this.tlp.Controls.Add(this.lblHeader, 0, 0);
            this.tlp.Controls.Add(this.radLabel1, 0, 1);
            this.tlp.Controls.Add(this.seAnzahl, 1, 1);
            this.tlp.Controls.Add(this.btnAddBK, 2, 1);
            this.tlp.Controls.Add(this.pnlButton, 0, 4);
            this.tlp.Location = new System.Drawing.Point(12, 12);
            this.tlp.Name = "tlp";
            this.tlp.RowCount = 5;
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlp.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlp.Size = new System.Drawing.Size(468, 305);
            this.tlp.TabIndex = 2;
            // 
            // gvBK
            // 
            this.gvBK.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this.tlp.SetColumnSpan(this.gvBK, 3);
            this.gvBK.Cursor = System.Windows.Forms.Cursors.Default;
            this.gvBK.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gvBK.Font = new System.Drawing.Font("Segoe UI", 8.25F);
            this.gvBK.ForeColor = System.Drawing.Color.Black;
            this.gvBK.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.gvBK.Location = new System.Drawing.Point(1, 76);
            this.gvBK.Margin = new System.Windows.Forms.Padding(0);
            // 
            // gvBK
            // 
            this.gvBK.MasterTemplate.AllowAddNewRow = false;
            this.gvBK.MasterTemplate.AllowColumnReorder = false;
            this.gvBK.MasterTemplate.AllowColumnResize = false;
            this.gvBK.MasterTemplate.AllowRowResize = false;
            this.gvBK.MasterTemplate.AutoGenerateColumns = false;
            colBKName.HeaderText = "Bezeichnung";
            colBKName.Name = "colBKName";
            colBKName.Width = 128;
            colFlaeche.DataType = typeof(float);
            colFlaeche.HeaderText = "Prüflosfläche [m²]";
            colFlaeche.Maximum = new decimal(new int[] {
            10000000,
            0,
            0,
            0});
            colFlaeche.Minimum = new decimal(new int[] {
            0,
            0,
            0,
            0});
            colFlaeche.Name = "colFlaeche";
            colFlaeche.Width = 150;
            this.gvBK.MasterTemplate.Columns.AddRange(new Telerik.WinControls.UI.GridViewDataColumn[] {
            colBKName,
            colFlaeche});
            this.gvBK.MasterTemplate.EnableGrouping = false;
            this.gvBK.MasterTemplate.SelectionMode = Telerik.WinControls.UI.GridViewSelectionMode.CellSelect;
            this.gvBK.MasterTemplate.ShowRowHeaderColumn = false;
            this.gvBK.MasterTemplate.ViewDefinition = tableViewDefinition1;
            this.gvBK.Name = "gvBK";
            this.gvBK.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.gvBK.ShowGroupPanel = false;
            this.gvBK.Size = new System.Drawing.Size(466, 197);
            this.gvBK.TabIndex = 6;
            // 
            // radLabel2
            // 
            this.radLabel2.AutoSize = false;
            this.radLabel2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.tlp.SetColumnSpan(this.radLabel2, 3);
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.EnableTheming = false;
            this.radLabel2.Font = new System.Drawing.Font("Segoe UI", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.radLabel2.ForeColor = System.Drawing.Color.White;
            this.radLabel2.Location = new System.Drawing.Point(1, 55);
            this.radLabel2.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(466, 20);
            this.radLabel2.TabIndex = 5;
            this.radLabel2.Text = "Übersicht Bohrkerne nach Eingrenzung";
            this.radLabel2.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblHeader
            // 
            this.lblHeader.AutoSize = false;
            this.lblHeader.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.tlp.SetColumnSpan(this.lblHeader, 3);
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblHeader.EnableTheming = false;
            this.lblHeader.Font = new System.Drawing.Font("Segoe UI", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.ForeColor = System.Drawing.Color.White;
            this.lblHeader.Location = new System.Drawing.Point(1, 1);
            this.lblHeader.Margin = new System.Windows.Forms.Padding(0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(466, 25);
            this.lblHeader.TabIndex = 1;
            this.lblHeader.Text = "Eingrenzung für Bohrkern XXX";
            this.lblHeader.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel1
            // 
            this.radLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left;
            this.radLabel1.Location = new System.Drawing.Point(4, 31);
            this.radLabel1.Name = "radLabel1";
            this.radLabel1.Size = new System.Drawing.Size(136, 19);
            this.radLabel1.TabIndex = 2;
            this.radLabel1.Text = "Anzahl neue Bohrkerne:";
            // 
            // seAnzahl
            // 
            this.seAnzahl.Anchor = System.Windows.Forms.AnchorStyles.Left;
            this.seAnzahl.Location = new System.Drawing.Point(147, 30);
            this.seAnzahl.Maximum = new decimal(new int[] {
            26,
            0,
            0,
            0});
            this.seAnzahl.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.seAnzahl.Name = "seAnzahl";
            this.seAnzahl.NullableValue = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.seAnzahl.Size = new System.Drawing.Size(57, 21);
            this.seAnzahl.TabIndex = 3;
            this.seAnzahl.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // btnAddBK
            // 
            this.btnAddBK.Image = global::AsBer.Properties.Resources.OK16;
            this.btnAddBK.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            this.btnAddBK.Location = new System.Drawing.Point(211, 30);
            this.btnAddBK.Name = "btnAddBK";
            this.btnAddBK.Size = new System.Drawing.Size(21, 21);
            this.btnAddBK.TabIndex = 4;
            this.btnAddBK.Click += new System.EventHandler(this.BtnAddBK_Click);
            // 
            // pnlButton
            // 
            this.tlp.SetColumnSpan(this.pnlButton, 3);
            this.pnlButton.Controls.Add(this.btnPrueflosflaeche);
            this.pnlButton.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlButton.Location = new System.Drawing.Point(1, 274);
            this.pnlButton.Margin = new System.Windows.Forms.Padding(0);
            this.pnlButton.Name = "pnlButton";
            this.pnlButton.Size = new System.Drawing.Size(466, 30);
            this.pnlButton.TabIndex = 7;
            // 
            // btnPrueflosflaeche
            // 
            this.btnPrueflosflaeche.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.btnPrueflosflaeche.Location = new System.Drawing.Point(178, 4);
            this.btnPrueflosflaeche.Name = "btnPrueflosflaeche";
            this.btnPrueflosflaeche.Size = new System.Drawing.Size(110, 21);
            this.btnPrueflosflaeche.TabIndex = 8;
            this.btnPrueflosflaeche.Text = "Fläche aufteilen";
            this.btnPrueflosflaeche.Click += new System.EventHandler(this.btnPrueflosflaeche_Click);
            // 
            // BKEingrenzungForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(492, 354);
            this.Controls.Add(this.tlp);
            this.MinimumSize = new System.Drawing.Size(500, 385);
            this.Name = "BKEingrenzungForm";
            this.Text = "BKEingrenzungForm";
            this.Controls.SetChildIndex(this.tlp, 0);
            this.Controls.SetChildIndex(this.btnOK, 0);
            this.Controls.SetChildIndex(this.btnCancel, 0);
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
            this.tlp.ResumeLayout(false);
            this.tlp.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gvBK.MasterTemplate)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvBK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lblHeader)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.seAnzahl)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnAddBK)).EndInit();
            this.pnlButton.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.btnPrueflosflaeche)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion
        private ZenmeVia.TableLayoutPanelEnhanced tlp;
        private Telerik.WinControls.UI.RadLabel lblHeader;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private ZenmeVia.RadSpinEditorEnhanced seAnzahl;
        private Telerik.WinControls.UI.RadButton btnAddBK;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private ZenmeVia.ObratorGridView gvBK;
        private System.Windows.Forms.Panel pnlButton;
        private Telerik.WinControls.UI.RadButton btnPrueflosflaeche;
    }
}
