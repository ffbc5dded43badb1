namespace AsBer.Schichtdicke
{
    partial class SchichtdickeZusammenfassung
    {
        /// <summary>
        /// Erforderliche Designervariable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Bereinigen aller verwendeten Ressourcen.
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
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblStraßentyp = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.radLabel2 = new Telerik.WinControls.UI.RadLabel();
            this.anforderungControl = new AsBer.UserControls.DeckelungAbzugControl();
            this.sdZusammenfassungControl = new AsBer.UserControls.Schichtdicke.SchichtdickeZusammenfassungControl();
            this.pnlDummy = new System.Windows.Forms.Panel();
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblStraßentyp)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // BtnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(314, 536);
            // 
            // BtnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(408, 536);
            // 
            // tlpMain
            // 
            this.tlpMain.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.tlpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 2;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle());
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.tlpMain.Controls.Add(this.lblStraßentyp, 1, 1);
            this.tlpMain.Controls.Add(this.radLabel1, 0, 0);
            this.tlpMain.Controls.Add(this.radLabel2, 0, 1);
            this.tlpMain.Controls.Add(this.anforderungControl, 0, 2);
            this.tlpMain.Controls.Add(this.sdZusammenfassungControl, 0, 3);
            this.tlpMain.Controls.Add(this.pnlDummy, 0, 4);
            this.tlpMain.Location = new System.Drawing.Point(12, 12);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 5;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50F));
            this.tlpMain.Size = new System.Drawing.Size(768, 518);
            this.tlpMain.TabIndex = 0;
            // 
            // lblStraßentyp
            // 
            this.lblStraßentyp.AutoSize = false;
            this.lblStraßentyp.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblStraßentyp.Location = new System.Drawing.Point(79, 35);
            this.lblStraßentyp.Name = "lblStraßentyp";
            this.lblStraßentyp.Size = new System.Drawing.Size(685, 19);
            this.lblStraßentyp.TabIndex = 3;
            this.lblStraßentyp.Text = "LblStrassentyp";
            // 
            // radLabel1
            // 
            this.radLabel1.AutoSize = false;
            this.radLabel1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(4)))), ((int)(((byte)(24)))));
            this.tlpMain.SetColumnSpan(this.radLabel1, 2);
            this.radLabel1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel1.EnableTheming = false;
            this.radLabel1.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
            this.radLabel1.ForeColor = System.Drawing.Color.White;
            this.radLabel1.Location = new System.Drawing.Point(1, 1);
            this.radLabel1.Margin = new System.Windows.Forms.Padding(0);
            this.radLabel1.Name = "radLabel1";
            this.radLabel1.Size = new System.Drawing.Size(766, 30);
            this.radLabel1.TabIndex = 1;
            this.radLabel1.Text = " Zusammenstellung der Schichtdicken - Kontrolle der Gesamtschichtdicke aller Schicht" +
    "en";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // radLabel2
            // 
            this.radLabel2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.radLabel2.Location = new System.Drawing.Point(4, 35);
            this.radLabel2.Name = "radLabel2";
            this.radLabel2.Size = new System.Drawing.Size(68, 19);
            this.radLabel2.TabIndex = 2;
            this.radLabel2.Text = "Straßentyp:";
            // 
            // anforderungControl
            // 
            this.anforderungControl.Abzug = 0D;
            this.anforderungControl.AbzugRVS = 0D;
            this.anforderungControl.AutoSize = true;
            this.anforderungControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.SetColumnSpan(this.anforderungControl, 2);
            this.anforderungControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.anforderungControl.Header = "Anforderung an die Gesamtschichtdicke";
            this.anforderungControl.Location = new System.Drawing.Point(1, 58);
            this.anforderungControl.Margin = new System.Windows.Forms.Padding(0);
            this.anforderungControl.Name = "anforderungControl";
            this.anforderungControl.Size = new System.Drawing.Size(766, 126);
            this.anforderungControl.TabIndex = 4;
            // 
            // sdZusammenfassungControl
            // 
            this.sdZusammenfassungControl.AutoSize = true;
            this.sdZusammenfassungControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpMain.SetColumnSpan(this.sdZusammenfassungControl, 2);
            this.sdZusammenfassungControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.sdZusammenfassungControl.Location = new System.Drawing.Point(1, 185);
            this.sdZusammenfassungControl.Margin = new System.Windows.Forms.Padding(0);
            this.sdZusammenfassungControl.MaxAbweichung = 0D;
            this.sdZusammenfassungControl.Name = "sdZusammenfassungControl";
            this.sdZusammenfassungControl.Size = new System.Drawing.Size(766, 60);
            this.sdZusammenfassungControl.TabIndex = 5;
            // 
            // pnlDummy
            // 
            this.tlpMain.SetColumnSpan(this.pnlDummy, 2);
            this.pnlDummy.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlDummy.Location = new System.Drawing.Point(1, 246);
            this.pnlDummy.Margin = new System.Windows.Forms.Padding(0);
            this.pnlDummy.Name = "pnlDummy";
            this.pnlDummy.Size = new System.Drawing.Size(766, 271);
            this.pnlDummy.TabIndex = 6;
            // 
            // SchichtdickeZusammenfassung
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(792, 569);
            this.Controls.Add(this.tlpMain);
            this.MinimumSize = new System.Drawing.Size(800, 600);
            this.Name = "SchichtdickeZusammenfassung";
            this.RootElement.ApplyShapeToControl = true;
            this.Text = "SchichtdickeZusammenfassung";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.SchichtdickeZusammenfassung_FormClosing);
            this.Load += new System.EventHandler(this.SchichtdickeZusammenfassung_Load);
            this.Controls.SetChildIndex(this.tlpMain, 0);
            this.Controls.SetChildIndex(this.btnOK, 0);
            this.Controls.SetChildIndex(this.btnCancel, 0);
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
            this.tlpMain.ResumeLayout(false);
            this.tlpMain.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblStraßentyp)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private Telerik.WinControls.UI.RadLabel radLabel2;
        private Telerik.WinControls.UI.RadLabel lblStraßentyp;
        private UserControls.DeckelungAbzugControl anforderungControl;
        private UserControls.Schichtdicke.SchichtdickeZusammenfassungControl sdZusammenfassungControl;
        private System.Windows.Forms.Panel pnlDummy;
    }
}
