<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBPfadACLTesten
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tabPermDatenPfad = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtMeldungDatenpfad = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.dgListeDatenpfad = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tabPermDatenDatei = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtMeldungDatendatei = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.dgListeDatendatei = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tabSeite01 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tabGesamtPfade = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.butTab1Abbruch = New Infragistics.Win.Misc.UltraButton()
        Me.butTab1Testen = New Infragistics.Win.Misc.UltraButton()
        Me.tabGesamt = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.timStart = New System.Windows.Forms.Timer(Me.components)
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tabPermDatenPfad.SuspendLayout()
        CType(Me.txtMeldungDatenpfad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgListeDatenpfad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPermDatenDatei.SuspendLayout()
        CType(Me.txtMeldungDatendatei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgListeDatendatei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSeite01.SuspendLayout()
        CType(Me.tabGesamtPfade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGesamtPfade.SuspendLayout()
        CType(Me.tabGesamt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGesamt.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPermDatenPfad
        '
        Me.tabPermDatenPfad.Controls.Add(Me.txtMeldungDatenpfad)
        Me.tabPermDatenPfad.Controls.Add(Me.dgListeDatenpfad)
        Me.tabPermDatenPfad.Location = New System.Drawing.Point(1, 22)
        Me.tabPermDatenPfad.Name = "tabPermDatenPfad"
        Me.tabPermDatenPfad.Size = New System.Drawing.Size(574, 223)
        '
        'txtMeldungDatenpfad
        '
        Me.txtMeldungDatenpfad.Location = New System.Drawing.Point(3, 3)
        Me.txtMeldungDatenpfad.Multiline = True
        Me.txtMeldungDatenpfad.Name = "txtMeldungDatenpfad"
        Me.txtMeldungDatenpfad.ReadOnly = True
        Me.txtMeldungDatenpfad.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.txtMeldungDatenpfad.Size = New System.Drawing.Size(568, 50)
        Me.txtMeldungDatenpfad.TabIndex = 368
        '
        'dgListeDatenpfad
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackColorDisabled = System.Drawing.Color.White
        Appearance1.BackColorDisabled2 = System.Drawing.Color.White
        Me.dgListeDatenpfad.DisplayLayout.Appearance = Appearance1
        Me.dgListeDatenpfad.DisplayLayout.InterBandSpacing = 10
        Me.dgListeDatenpfad.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
        Me.dgListeDatenpfad.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgListeDatenpfad.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Me.dgListeDatenpfad.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.dgListeDatenpfad.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgListeDatenpfad.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgListeDatenpfad.DisplayLayout.UseFixedHeaders = True
        Me.dgListeDatenpfad.Location = New System.Drawing.Point(3, 59)
        Me.dgListeDatenpfad.Name = "dgListeDatenpfad"
        Me.dgListeDatenpfad.Size = New System.Drawing.Size(568, 161)
        Me.dgListeDatenpfad.TabIndex = 371
        Me.dgListeDatenpfad.UseAppStyling = False
        '
        'tabPermDatenDatei
        '
        Me.tabPermDatenDatei.Controls.Add(Me.txtMeldungDatendatei)
        Me.tabPermDatenDatei.Controls.Add(Me.dgListeDatendatei)
        Me.tabPermDatenDatei.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabPermDatenDatei.Name = "tabPermDatenDatei"
        Me.tabPermDatenDatei.Size = New System.Drawing.Size(574, 223)
        '
        'txtMeldungDatendatei
        '
        Me.txtMeldungDatendatei.Location = New System.Drawing.Point(3, 3)
        Me.txtMeldungDatendatei.Multiline = True
        Me.txtMeldungDatendatei.Name = "txtMeldungDatendatei"
        Me.txtMeldungDatendatei.ReadOnly = True
        Me.txtMeldungDatendatei.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.txtMeldungDatendatei.Size = New System.Drawing.Size(568, 50)
        Me.txtMeldungDatendatei.TabIndex = 368
        '
        'dgListeDatendatei
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackColorDisabled = System.Drawing.Color.White
        Appearance2.BackColorDisabled2 = System.Drawing.Color.White
        Me.dgListeDatendatei.DisplayLayout.Appearance = Appearance2
        Me.dgListeDatendatei.DisplayLayout.InterBandSpacing = 10
        Me.dgListeDatendatei.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
        Me.dgListeDatendatei.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgListeDatendatei.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Me.dgListeDatendatei.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.dgListeDatendatei.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgListeDatendatei.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgListeDatendatei.DisplayLayout.UseFixedHeaders = True
        Me.dgListeDatendatei.Location = New System.Drawing.Point(3, 59)
        Me.dgListeDatendatei.Name = "dgListeDatendatei"
        Me.dgListeDatendatei.Size = New System.Drawing.Size(568, 161)
        Me.dgListeDatendatei.TabIndex = 371
        '
        'tabSeite01
        '
        Me.tabSeite01.Controls.Add(Me.tabGesamtPfade)
        Me.tabSeite01.Controls.Add(Me.butTab1Abbruch)
        Me.tabSeite01.Controls.Add(Me.butTab1Testen)
        Me.tabSeite01.Location = New System.Drawing.Point(1, 51)
        Me.tabSeite01.Name = "tabSeite01"
        Me.tabSeite01.Size = New System.Drawing.Size(598, 308)
        '
        'tabGesamtPfade
        '
        Me.tabGesamtPfade.Controls.Add(Me.tabPermDatenDatei)
        Me.tabGesamtPfade.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tabGesamtPfade.Controls.Add(Me.tabPermDatenPfad)
        Me.tabGesamtPfade.Location = New System.Drawing.Point(11, 3)
        Me.tabGesamtPfade.Name = "tabGesamtPfade"
        Me.tabGesamtPfade.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tabGesamtPfade.Size = New System.Drawing.Size(576, 246)
        Me.tabGesamtPfade.TabIndex = 372
        UltraTab1.Key = "Datenpfad"
        UltraTab1.TabPage = Me.tabPermDatenPfad
        UltraTab1.Tag = "Datenpfad"
        UltraTab1.Text = "Datenpfad"
        UltraTab2.Key = "Datendatei"
        UltraTab2.TabPage = Me.tabPermDatenDatei
        UltraTab2.Tag = "Datendatei"
        UltraTab2.Text = "Datendatei"
        Me.tabGesamtPfade.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tabGesamtPfade.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(574, 223)
        '
        'butTab1Abbruch
        '
        Appearance3.FontData.Name = "Verdana"
        Appearance3.Image = My.Resources.picDelete32
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.butTab1Abbruch.Appearance = Appearance3
        Me.butTab1Abbruch.BackColorInternal = System.Drawing.Color.Transparent
        Me.butTab1Abbruch.ImageSize = New System.Drawing.Size(32, 32)
        Me.butTab1Abbruch.Location = New System.Drawing.Point(480, 255)
        Me.butTab1Abbruch.Name = "butTab1Abbruch"
        Me.butTab1Abbruch.ShowFocusRect = False
        Me.butTab1Abbruch.Size = New System.Drawing.Size(107, 42)
        Me.butTab1Abbruch.TabIndex = 367
        Me.butTab1Abbruch.Text = "Beenden"
        '
        'butTab1Testen
        '
        Appearance4.Image = My.Resources.picFirewallHelp32
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.butTab1Testen.Appearance = Appearance4
        Me.butTab1Testen.BackColorInternal = System.Drawing.Color.Transparent
        Me.butTab1Testen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTab1Testen.ImageSize = New System.Drawing.Size(32, 32)
        Me.butTab1Testen.Location = New System.Drawing.Point(11, 255)
        Me.butTab1Testen.Name = "butTab1Testen"
        Me.butTab1Testen.ShowFocusRect = False
        Me.butTab1Testen.Size = New System.Drawing.Size(136, 42)
        Me.butTab1Testen.TabIndex = 362
        Me.butTab1Testen.Text = "Datenpfad testen"
        Me.butTab1Testen.Visible = False
        '
        'tabGesamt
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BackColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Verdana"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.tabGesamt.Appearance = Appearance5
        Me.tabGesamt.Controls.Add(Me.tabSeite01)
        Me.tabGesamt.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabGesamt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGesamt.ImageSize = New System.Drawing.Size(32, 32)
        Me.tabGesamt.Location = New System.Drawing.Point(0, 100)
        Me.tabGesamt.Name = "tabGesamt"
        Me.tabGesamt.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabGesamt.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tabGesamt.ShowToolTips = False
        Me.tabGesamt.Size = New System.Drawing.Size(600, 360)
        Me.tabGesamt.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Flat
        Me.tabGesamt.TabCloseButtonVisibility = Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.Never
        Me.tabGesamt.TabIndex = 344
        Me.tabGesamt.TabPageMargins.Left = 0
        Appearance6.Image = My.Resources.butStep1
        UltraTab3.Appearance = Appearance6
        UltraTab3.Key = "Lizenzkey"
        UltraTab3.TabPage = Me.tabSeite01
        UltraTab3.Text = "Berechtigungen testen"
        Me.tabGesamt.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.tabGesamt.TabSize = New System.Drawing.Size(0, 50)
        Me.tabGesamt.TabsPerRow = 2
        Me.tabGesamt.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(598, 308)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 100)
        Me.Panel1.TabIndex = 349
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Location = New System.Drawing.Point(3, 3)
        Me.UltraTextEditor1.Multiline = True
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.ReadOnly = True
        Me.UltraTextEditor1.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.UltraTextEditor1.Size = New System.Drawing.Size(568, 50)
        Me.UltraTextEditor1.TabIndex = 368
        '
        'UltraGrid1
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackColorDisabled = System.Drawing.Color.White
        Appearance7.BackColorDisabled2 = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance7
        Me.UltraGrid1.DisplayLayout.InterBandSpacing = 10
        Me.UltraGrid1.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(168, 167, 191)
        Me.UltraGrid1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.UseFixedHeaders = True
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 59)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(568, 146)
        Me.UltraGrid1.TabIndex = 371
        '
        'frmDBPfadACLTesten
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Background_600_460
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(600, 460)
        Me.Controls.Add(Me.tabGesamt)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDBPfadACLTesten"
        Me.Text = "RENBEDOR Reader - Online-Verbindung testen"
        Me.tabPermDatenPfad.ResumeLayout(False)
        Me.tabPermDatenPfad.PerformLayout()
        CType(Me.txtMeldungDatenpfad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgListeDatenpfad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPermDatenDatei.ResumeLayout(False)
        Me.tabPermDatenDatei.PerformLayout()
        CType(Me.txtMeldungDatendatei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgListeDatendatei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSeite01.ResumeLayout(False)
        CType(Me.tabGesamtPfade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGesamtPfade.ResumeLayout(False)
        CType(Me.tabGesamt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGesamt.ResumeLayout(False)
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabGesamt As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabSeite01 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents butTab1Testen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents butTab1Abbruch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtMeldungDatenpfad As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents dgListeDatenpfad As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tabGesamtPfade As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabPermDatenPfad As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabPermDatenDatei As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtMeldungDatendatei As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents dgListeDatendatei As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents timStart As System.Windows.Forms.Timer

End Class
