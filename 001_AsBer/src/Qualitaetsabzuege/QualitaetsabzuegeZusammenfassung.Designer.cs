namespace AsBer.Qualitaetsabzuege
{
    partial class QualitaetsabzuegeZusammenfassung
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
            this.tlpMain = new ZenmeVia.TableLayoutPanelEnhanced();
            this.lblSchicht = new Telerik.WinControls.UI.RadLabel();
            this.radLabel1 = new Telerik.WinControls.UI.RadLabel();
            this.pnlAutoScroll = new Telerik.WinControls.UI.RadPanel();
            this.tlpData = new System.Windows.Forms.TableLayoutPanel();
            this.anforderungControl = new AsBer.UserControls.DeckelungAbzugControl();
            this.qaSchichtDatenControl = new AsBer.Qualitaetsabzuege.QASchichtDatenControl();
            this.qaGesamtControl = new AsBer.Qualitaetsabzuege.QAGesamtControl();
            this.qaLEControl = new AsBer.Qualitaetsabzuege.QALEControl();
            this.qaEbenheitControl = new AsBer.Qualitaetsabzuege.QAEbenheitControl();
            this.qaMischgutverbrauchControl = new AsBer.Qualitaetsabzuege.QAMischgutverbrauchControl();
            this.qaCustomAbzuegeControl = new AsBer.Qualitaetsabzuege.QACustomAbzuegeControl();
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).BeginInit();
            this.tlpMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pnlAutoScroll)).BeginInit();
            this.pnlAutoScroll.SuspendLayout();
            this.tlpData.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
            this.SuspendLayout();
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(416, 695);
            this.btnOK.Size = new System.Drawing.Size(72, 26);
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(511, 695);
            this.btnCancel.Size = new System.Drawing.Size(84, 26);
            // 
            // tlpMain
            // 
            this.tlpMain.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.tlpMain.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single;
            this.tlpMain.ColumnCount = 1;
            this.tlpMain.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Controls.Add(this.lblSchicht, 0, 1);
            this.tlpMain.Controls.Add(this.radLabel1, 0, 0);
            this.tlpMain.Controls.Add(this.pnlAutoScroll, 0, 2);
            this.tlpMain.Location = new System.Drawing.Point(13, 30);
            this.tlpMain.Name = "tlpMain";
            this.tlpMain.RowCount = 3;
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpMain.RowStyles.Add(new System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpMain.Size = new System.Drawing.Size(990, 659);
            this.tlpMain.TabIndex = 1;
            // 
            // lblSchicht
            // 
            this.lblSchicht.AutoSize = false;
            this.lblSchicht.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblSchicht.Font = new System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold);
            this.lblSchicht.Location = new System.Drawing.Point(4, 55);
            this.lblSchicht.Name = "lblSchicht";
            this.lblSchicht.Size = new System.Drawing.Size(982, 25);
            this.lblSchicht.TabIndex = 1;
            this.lblSchicht.Text = "Schicht SX - xxxxx";
            this.lblSchicht.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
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
            this.radLabel1.Size = new System.Drawing.Size(988, 50);
            this.radLabel1.TabIndex = 0;
            this.radLabel1.Text = " Zusammenstellung der Qualitätsabzüge sowie Mischgutverbrauch gemäß RVS 08.16.01 und RVS 11.03.21";
            this.radLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pnlAutoScroll
            // 
            this.pnlAutoScroll.AutoScroll = true;
            this.pnlAutoScroll.Controls.Add(this.tlpData);
            this.pnlAutoScroll.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlAutoScroll.Location = new System.Drawing.Point(1, 84);
            this.pnlAutoScroll.Margin = new System.Windows.Forms.Padding(0);
            this.pnlAutoScroll.Name = "pnlAutoScroll";
            this.pnlAutoScroll.Size = new System.Drawing.Size(988, 574);
            this.pnlAutoScroll.TabIndex = 2;
            // 
            // tlpData
            // 
            this.tlpData.AutoSize = true;
            this.tlpData.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.tlpData.ColumnCount = 1;
            this.tlpData.ColumnStyles.Add(new System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100F));
            this.tlpData.Controls.Add(this.anforderungControl, 0, 0);
            this.tlpData.Controls.Add(this.qaSchichtDatenControl, 0, 5);
            this.tlpData.Controls.Add(this.qaGesamtControl, 0, 1);
            this.tlpData.Controls.Add(this.qaLEControl, 0, 4);
            this.tlpData.Controls.Add(this.qaEbenheitControl, 0, 2);
            this.tlpData.Controls.Add(this.qaMischgutverbrauchControl, 0, 3);
            this.tlpData.Controls.Add(this.qaCustomAbzuegeControl, 0, 6);
            this.tlpData.Dock = System.Windows.Forms.DockStyle.Top;
            this.tlpData.Location = new System.Drawing.Point(0, 0);
            this.tlpData.Margin = new System.Windows.Forms.Padding(0);
            this.tlpData.Name = "tlpData";
            this.tlpData.RowCount = 7;
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpData.RowStyles.Add(new System.Windows.Forms.RowStyle());
            this.tlpData.Size = new System.Drawing.Size(971, 673);
            this.tlpData.TabIndex = 0;
            // 
            // anforderungControl
            // 
            this.anforderungControl.Abzug = 0D;
            this.anforderungControl.AbzugRVS = 0D;
            this.anforderungControl.AutoSize = true;
            this.anforderungControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.anforderungControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.anforderungControl.Header = "Deckelung der baulosbezogenen Qualitätsabzüge ";
            this.anforderungControl.Location = new System.Drawing.Point(0, 0);
            this.anforderungControl.Margin = new System.Windows.Forms.Padding(0);
            this.anforderungControl.Name = "anforderungControl";
            this.anforderungControl.Size = new System.Drawing.Size(971, 126);
            this.anforderungControl.TabIndex = 5;
            // 
            // qaSchichtDatenControl
            // 
            this.qaSchichtDatenControl.AutoSize = true;
            this.qaSchichtDatenControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.qaSchichtDatenControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.qaSchichtDatenControl.Location = new System.Drawing.Point(0, 508);
            this.qaSchichtDatenControl.Margin = new System.Windows.Forms.Padding(0);
            this.qaSchichtDatenControl.Name = "qaSchichtDatenControl";
            this.qaSchichtDatenControl.Size = new System.Drawing.Size(971, 89);
            this.qaSchichtDatenControl.TabIndex = 10;
            // 
            // qaGesamtControl
            // 
            this.qaGesamtControl.AbzugAnrechenbar = 0D;
            this.qaGesamtControl.AbzugAsphalt = 0D;
            this.qaGesamtControl.AbzugGesamt = 0D;
            this.qaGesamtControl.AbzugMax = 0D;
            this.qaGesamtControl.AbzugMischgut = 0D;
            this.qaGesamtControl.AutoSize = true;
            this.qaGesamtControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.qaGesamtControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.qaGesamtControl.Location = new System.Drawing.Point(0, 126);
            this.qaGesamtControl.Margin = new System.Windows.Forms.Padding(0);
            this.qaGesamtControl.Name = "qaGesamtControl";
            this.qaGesamtControl.Size = new System.Drawing.Size(971, 102);
            this.qaGesamtControl.TabIndex = 6;
            // 
            // qaLEControl
            // 
            this.qaLEControl.AutoSize = true;
            this.qaLEControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.qaLEControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.qaLEControl.Location = new System.Drawing.Point(0, 432);
            this.qaLEControl.Margin = new System.Windows.Forms.Padding(0);
            this.qaLEControl.Name = "qaLEControl";
            this.qaLEControl.Size = new System.Drawing.Size(971, 76);
            this.qaLEControl.TabIndex = 9;
            // 
            // qaEbenheitControl
            // 
            this.qaEbenheitControl.AbzugAnrechenbar = 0D;
            this.qaEbenheitControl.AutoSize = true;
            this.qaEbenheitControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.qaEbenheitControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.qaEbenheitControl.Location = new System.Drawing.Point(0, 228);
            this.qaEbenheitControl.Margin = new System.Windows.Forms.Padding(0);
            this.qaEbenheitControl.Name = "qaEbenheitControl";
            this.qaEbenheitControl.Size = new System.Drawing.Size(971, 76);
            this.qaEbenheitControl.TabIndex = 7;
            // 
            // qaMischgutverbrauchControl
            // 
            this.qaMischgutverbrauchControl.AutoSize = true;
            this.qaMischgutverbrauchControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.qaMischgutverbrauchControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.qaMischgutverbrauchControl.Location = new System.Drawing.Point(0, 304);
            this.qaMischgutverbrauchControl.Margin = new System.Windows.Forms.Padding(0);
            this.qaMischgutverbrauchControl.MischgutHeader = "Ermittelter abzuziehender Mischgutminderverbrauch";
            this.qaMischgutverbrauchControl.MischgutverbrauchAnrechenbar = 0D;
            this.qaMischgutverbrauchControl.MischgutverbrauchAnrechenbarProzent = 0D;
            this.qaMischgutverbrauchControl.MischgutVerbrauchM2 = 0D;
            this.qaMischgutverbrauchControl.MischgutVerbrauchTonnen = 0D;
            this.qaMischgutverbrauchControl.Name = "qaMischgutverbrauchControl";
            this.qaMischgutverbrauchControl.ProzentHeader = "Vergütung in % der Solleinbaumenge";
            this.qaMischgutverbrauchControl.Size = new System.Drawing.Size(971, 128);
            this.qaMischgutverbrauchControl.TabIndex = 8;
            // 
            // qaCustomAbzuegeControl
            // 
            this.qaCustomAbzuegeControl.AutoSize = true;
            this.qaCustomAbzuegeControl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.qaCustomAbzuegeControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.qaCustomAbzuegeControl.Location = new System.Drawing.Point(0, 597);
            this.qaCustomAbzuegeControl.Margin = new System.Windows.Forms.Padding(0);
            this.qaCustomAbzuegeControl.Name = "qaCustomAbzuegeControl";
            this.qaCustomAbzuegeControl.Size = new System.Drawing.Size(971, 76);
            this.qaCustomAbzuegeControl.TabIndex = 11;
            // 
            // QualitaetsabzuegeZusammenfassung
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.ClientSize = new System.Drawing.Size(1016, 737);
            this.Controls.Add(this.tlpMain);
            this.MinimumSize = new System.Drawing.Size(1024, 768);
            this.Name = "QualitaetsabzuegeZusammenfassung";
            this.Text = "SchichtdickeAddEdit";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.QualitaetsabzuegeZusammenfassung_FormClosing);
            this.Load += new System.EventHandler(this.QualitaetsabzuegeZusammenfassung_Load);
            this.Controls.SetChildIndex(this.btnOK, 0);
            this.Controls.SetChildIndex(this.btnCancel, 0);
            this.Controls.SetChildIndex(this.tlpMain, 0);
            ((System.ComponentModel.ISupportInitialize)(this.btnOK)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnCancel)).EndInit();
            this.tlpMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.lblSchicht)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radLabel1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pnlAutoScroll)).EndInit();
            this.pnlAutoScroll.ResumeLayout(false);
            this.pnlAutoScroll.PerformLayout();
            this.tlpData.ResumeLayout(false);
            this.tlpData.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
            this.ResumeLayout(false);

        }

        private ZenmeVia.TableLayoutPanelEnhanced tlpMain;
        private Telerik.WinControls.UI.RadLabel lblSchicht;
        private Telerik.WinControls.UI.RadLabel radLabel1;
        private AsBer.UserControls.DeckelungAbzugControl anforderungControl;
        private QAGesamtControl qaGesamtControl;
        private QAEbenheitControl qaEbenheitControl;
        private QAMischgutverbrauchControl qaMischgutverbrauchControl;
        private QALEControl qaLEControl;
        private QASchichtDatenControl qaSchichtDatenControl;
        private Telerik.WinControls.UI.RadPanel pnlAutoScroll;
        private System.Windows.Forms.TableLayoutPanel tlpData;
        private QACustomAbzuegeControl qaCustomAbzuegeControl;
    }
}
