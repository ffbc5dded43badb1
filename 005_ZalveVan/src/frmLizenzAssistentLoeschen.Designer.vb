<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLizenzAssistentLoeschen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabGesamt As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tabSeite02 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents butTab1Proxy As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblTab2Kundenname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTab1Lizenzkey As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents butTab2Aktivieren As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtTab1Ort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblTab2Lizenzkey As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTab2Ort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents butTab2Abbruch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents timStart As System.Windows.Forms.Timer
    Friend WithEvents txtTab1Name As Infragistics.Win.UltraWinEditors.UltraTextEditor
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.tabSeite02 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.butTab1Proxy = New Infragistics.Win.Misc.UltraButton()
        Me.butTab2Abbruch = New Infragistics.Win.Misc.UltraButton()
        Me.lblTab2Lizenzkey = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTab2Ort = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTab1Ort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTab1Name = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTab2Kundenname = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTab1Lizenzkey = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.butTab2Aktivieren = New Infragistics.Win.Misc.UltraButton()
        Me.tabGesamt = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.timStart = New System.Windows.Forms.Timer(Me.components)
        Me.tabSeite02.SuspendLayout()
        CType(Me.txtTab1Ort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTab1Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTab1Lizenzkey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGesamt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGesamt.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabSeite02
        '
        Me.tabSeite02.Controls.Add(Me.butTab1Proxy)
        Me.tabSeite02.Controls.Add(Me.butTab2Abbruch)
        Me.tabSeite02.Controls.Add(Me.lblTab2Lizenzkey)
        Me.tabSeite02.Controls.Add(Me.lblTab2Ort)
        Me.tabSeite02.Controls.Add(Me.txtTab1Ort)
        Me.tabSeite02.Controls.Add(Me.txtTab1Name)
        Me.tabSeite02.Controls.Add(Me.lblTab2Kundenname)
        Me.tabSeite02.Controls.Add(Me.txtTab1Lizenzkey)
        Me.tabSeite02.Controls.Add(Me.butTab2Aktivieren)
        Me.tabSeite02.Location = New System.Drawing.Point(1, 51)
        Me.tabSeite02.Name = "tabSeite02"
        Me.tabSeite02.Size = New System.Drawing.Size(598, 308)
        '
        'butTab1Proxy
        '
        Appearance9.Image = My.Resources.Resources.picFirewallInternet32
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.butTab1Proxy.Appearance = Appearance9
        Me.butTab1Proxy.BackColorInternal = System.Drawing.Color.Transparent
        Me.butTab1Proxy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.butTab1Proxy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTab1Proxy.ImageSize = New System.Drawing.Size(32, 32)
        Me.butTab1Proxy.Location = New System.Drawing.Point(72, 227)
        Me.butTab1Proxy.Name = "butTab1Proxy"
        Me.butTab1Proxy.ShowFocusRect = False
        Me.butTab1Proxy.Size = New System.Drawing.Size(84, 42)
        Me.butTab1Proxy.TabIndex = 363
        Me.butTab1Proxy.Text = "Proxy"
        '
        'butTab2Abbruch
        '
        Appearance1.FontData.Name = "Verdana"
        Appearance1.Image = My.Resources.Resources.picDelete32
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.butTab2Abbruch.Appearance = Appearance1
        Me.butTab2Abbruch.BackColorInternal = System.Drawing.Color.Transparent
        Me.butTab2Abbruch.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.butTab2Abbruch.ImageSize = New System.Drawing.Size(32, 32)
        Me.butTab2Abbruch.Location = New System.Drawing.Point(162, 227)
        Me.butTab2Abbruch.Name = "butTab2Abbruch"
        Me.butTab2Abbruch.ShowFocusRect = False
        Me.butTab2Abbruch.Size = New System.Drawing.Size(107, 42)
        Me.butTab2Abbruch.TabIndex = 374
        Me.butTab2Abbruch.Text = "Abbrechen"
        '
        'lblTab2Lizenzkey
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.lblTab2Lizenzkey.Appearance = Appearance2
        Me.lblTab2Lizenzkey.AutoSize = True
        Me.lblTab2Lizenzkey.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTab2Lizenzkey.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTab2Lizenzkey.Location = New System.Drawing.Point(72, 124)
        Me.lblTab2Lizenzkey.Name = "lblTab2Lizenzkey"
        Me.lblTab2Lizenzkey.Size = New System.Drawing.Size(84, 18)
        Me.lblTab2Lizenzkey.TabIndex = 373
        Me.lblTab2Lizenzkey.Text = "Lizenzkey:"
        Me.lblTab2Lizenzkey.Visible = False
        '
        'lblTab2Ort
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.lblTab2Ort.Appearance = Appearance3
        Me.lblTab2Ort.AutoSize = True
        Me.lblTab2Ort.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTab2Ort.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTab2Ort.Location = New System.Drawing.Point(72, 69)
        Me.lblTab2Ort.Name = "lblTab2Ort"
        Me.lblTab2Ort.Size = New System.Drawing.Size(34, 18)
        Me.lblTab2Ort.TabIndex = 372
        Me.lblTab2Ort.Text = "Ort:"
        '
        'txtTab1Ort
        '
        Me.txtTab1Ort.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTab1Ort.Location = New System.Drawing.Point(72, 93)
        Me.txtTab1Ort.Name = "txtTab1Ort"
        Appearance4.FontData.ItalicAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.Silver
        Me.txtTab1Ort.NullTextAppearance = Appearance4
        Me.txtTab1Ort.ReadOnly = True
        Me.txtTab1Ort.Size = New System.Drawing.Size(439, 25)
        Me.txtTab1Ort.TabIndex = 371
        '
        'txtTab1Name
        '
        Me.txtTab1Name.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTab1Name.Location = New System.Drawing.Point(72, 38)
        Me.txtTab1Name.Name = "txtTab1Name"
        Appearance5.FontData.ItalicAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.Silver
        Me.txtTab1Name.NullTextAppearance = Appearance5
        Me.txtTab1Name.ReadOnly = True
        Me.txtTab1Name.Size = New System.Drawing.Size(439, 25)
        Me.txtTab1Name.TabIndex = 370
        '
        'lblTab2Kundenname
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.lblTab2Kundenname.Appearance = Appearance6
        Me.lblTab2Kundenname.AutoSize = True
        Me.lblTab2Kundenname.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTab2Kundenname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTab2Kundenname.Location = New System.Drawing.Point(72, 14)
        Me.lblTab2Kundenname.Name = "lblTab2Kundenname"
        Me.lblTab2Kundenname.Size = New System.Drawing.Size(109, 18)
        Me.lblTab2Kundenname.TabIndex = 369
        Me.lblTab2Kundenname.Text = "Kundenname:"
        '
        'txtTab1Lizenzkey
        '
        Me.txtTab1Lizenzkey.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTab1Lizenzkey.Location = New System.Drawing.Point(72, 148)
        Me.txtTab1Lizenzkey.Name = "txtTab1Lizenzkey"
        Appearance10.FontData.ItalicAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.Silver
        Me.txtTab1Lizenzkey.NullTextAppearance = Appearance10
        Me.txtTab1Lizenzkey.ReadOnly = True
        Me.txtTab1Lizenzkey.Size = New System.Drawing.Size(439, 25)
        Me.txtTab1Lizenzkey.TabIndex = 368
        Me.txtTab1Lizenzkey.Visible = False
        '
        'butTab2Aktivieren
        '
        Appearance7.Image = My.Resources.Resources.picArrowRight32
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.butTab2Aktivieren.Appearance = Appearance7
        Me.butTab2Aktivieren.BackColorInternal = System.Drawing.Color.Transparent
        Me.butTab2Aktivieren.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.butTab2Aktivieren.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTab2Aktivieren.ImageSize = New System.Drawing.Size(24, 24)
        Me.butTab2Aktivieren.Location = New System.Drawing.Point(363, 227)
        Me.butTab2Aktivieren.Name = "butTab2Aktivieren"
        Me.butTab2Aktivieren.ShowFocusRect = False
        Me.butTab2Aktivieren.Size = New System.Drawing.Size(148, 40)
        Me.butTab2Aktivieren.TabIndex = 366
        Me.butTab2Aktivieren.Text = "Deaktivieren"
        '
        'tabGesamt
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Verdana"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.tabGesamt.Appearance = Appearance8
        Me.tabGesamt.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabGesamt.Controls.Add(Me.tabSeite02)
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
        UltraTab2.Key = "Aktivierung"
        UltraTab2.TabPage = Me.tabSeite02
        UltraTab2.Text = "Lizenz Deaktivierung"
        Me.tabGesamt.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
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
        'frmLizenzAssistentLoeschen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Background_600_460
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(600, 460)
        Me.Controls.Add(Me.tabGesamt)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLizenzAssistentLoeschen"
        Me.Text = "RENBEDOR Reader - Lizenz Deaktivierung"
        Me.tabSeite02.ResumeLayout(False)
        Me.tabSeite02.PerformLayout()
        CType(Me.txtTab1Ort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTab1Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTab1Lizenzkey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGesamt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGesamt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
