' Shows a form that checks the current account's access rights on the data directory held in
' strSYSDBPfad and on the licence file inside it, and fills one tab page for each. Loading the
' form starts a timer, and its first tick runs MakeDaten. MakeDaten calls PermissionsLesen once
' per target, and PermissionsLesen picks the tab, grid and message box by its second argument.
' Each tab is coloured green when write or full control is present and red otherwise. The grid
' layout is set in two places: dgListe_InitializeLayout applies band-wide settings when a grid is
' bound, then ListfillDatenpfad sets the column settings.
Partial Public Class frmDBPfadACLTesten
    Public bolStart As Boolean

    Private bolAufbau As Boolean

    Public WithEvents EAR As New EmbeddedAssemblyResolverClass

    ''' <summary>
    ''' Guards the timer handler so the permission check runs only on the first tick.
    ''' </summary>
    Private bolFirstTime As Boolean = True

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.

        InitializeComponent()
        Me.Icon = My.Resources.RENBEDORIcon
    End Sub

    Private Sub timStart_Tick(sender As Object, e As EventArgs) Handles timStart.Tick
        ' Stopping and disabling the timer before the work keeps a slow check from being started
        ' again by later ticks.
        If bolFirstTime = True Then
            bolFirstTime = False
            Me.timStart.Stop()
            Me.timStart.Enabled = False

            ' Paired with ResumeLayout below, which still runs when an exception has been caught.
            Me.SuspendLayout()
            ' ''------------------------------------
            Try
                ''------------------------------------------------------------------------
                ''------------------------------------------------------------------------
                Me.tabGesamt.Tabs.Item("Lizenzkey").Visible = True
                Me.tabGesamt.Tabs.Item("Lizenzkey").Enabled = True
                ' Any exception from the check is caught and dropped. The form stays open with
                ' whatever tabs and grids were filled up to that point.
                MakeDaten()

                ' Lets pending messages be processed, so the filled grids and coloured tabs are
                ' painted before the handler returns.
                Application.DoEvents()

            Catch ex As Exception
            End Try
            Me.ResumeLayout()
        End If
    End Sub

    Private Sub frmDBPfadACLTesten_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The check is deferred to the timer rather than run in Load, so it starts only once the
        ' message loop is running and the form can be painted.
        Me.timStart.Enabled = True
        Me.timStart.Start()
    End Sub

    Private Sub frmDBPfadACLTesten_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub butTab1Abbruch_Click(sender As Object, e As EventArgs) Handles butTab1Abbruch.Click
        Me.Close()
    End Sub


    Private Sub MakeDaten()
        ' The directory is checked first (tab 1), then the licence file under it (tab 2). Each
        ' call resets and refills only its own controls.
        PermissionsLesen(strSYSDBPfad, 1)
        PermissionsLesen(strSYSDBPfad & "\RENBEDORLic.fgd", 2)
    End Sub

    ''' <summary>
    ''' intArt must be 1 or 2, since only those values assign the grid, tab page and message box
    ''' used below.
    ''' </summary>
    Private Sub PermissionsLesen(strAktPfad As String, intArt As Short)
        Me.Cursor = Cursors.WaitCursor
        Dim dgAkt As Infragistics.Win.UltraWinGrid.UltraGrid = Nothing
        Dim tabPageAkt As Infragistics.Win.UltraWinTabControl.UltraTabPageControl = Nothing
        Dim txtMeldungAkt As Infragistics.Win.UltraWinEditors.UltraTextEditor = Nothing
        Select Case intArt
            Case 1
                txtMeldungAkt = txtMeldungDatenpfad
                dgAkt = dgListeDatenpfad
                tabPageAkt = tabPermDatenPfad
            Case 2
                txtMeldungAkt = txtMeldungDatendatei
                dgAkt = dgListeDatendatei
                tabPageAkt = tabPermDatenDatei

        End Select
        ' Unbinding first means that a failed check leaves an empty grid rather than the previous
        ' result.
        dgAkt.DataSource = Nothing

        ' Starts the message text with a date and time stamp, replacing earlier text. The lines
        ' below append to it.
        txtMeldungAkt.Text = Now.ToShortDateString() & " " & Now.ToLongTimeString() & vbCrLf

        Dim aktPermission As modFileDirRights.AccessRightsDetail
        ' The returned record supplies the validity flag and the write and full-control flags
        ' tested below. It is also the input for building the grid table.
        aktPermission = modFileDirRights.CheckAccountRights(strAktPfad)
        txtMeldungAkt.Text &= strAktPfad & " wurde getestet." & vbCrLf
        txtMeldungAkt.Refresh()
        Me.Cursor = Cursors.Default

        Dim tblAktPermission As DataTable
        ' When bolInOrdnung is false, no table is built and the grid stays unbound. The tab is
        ' still marked red, as for missing write access.
        If aktPermission.bolInOrdnung = True Then
            Me.Cursor = Cursors.WaitCursor
            tblAktPermission = New DataTable()
            ' Fills the new, empty DataTable from the rights record. ListfillDatenpfad needs this
            ' table to have the columns Berechtigungen, Zulassen and Verweigern.
            modFileDirRights.MakeAccountRightsTable(aktPermission, tblAktPermission)
            Me.Cursor = Cursors.Default
            ' Either flag is enough to count as write access. For example, write true with full
            ' control false still gives the green tab.
            If (aktPermission.bolFullControl = True Or aktPermission.bolWrite = True) Then
                txtMeldungAkt.Text &= "Schreibzugriff vorhanden!"
                Dim appSchreibrechte As New Infragistics.Win.Appearance
                appSchreibrechte.BackColor = Color.Green
                appSchreibrechte.BackColor2 = Color.Green
                appSchreibrechte.ForeColor = Color.White
                ' A new Appearance object is assigned on each run, so the tab colour always
                ' matches the latest check.
                tabPageAkt.Tab.Appearance = appSchreibrechte
            Else
                txtMeldungAkt.Text &= "Schreibzugriff NICHT vorhanden!"
                Dim appSchreibrechte As New Infragistics.Win.Appearance
                appSchreibrechte.BackColor = Color.Red
                appSchreibrechte.BackColor2 = Color.Red
                appSchreibrechte.ForeColor = Color.White
                tabPageAkt.Tab.Appearance = appSchreibrechte
            End If
            ' Binding must happen before ListfillDatenpfad, because Bands(0) and its columns exist
            ' only after a data source is set.
            dgAkt.DataSource = tblAktPermission.DefaultView
            ListfillDatenpfad(dgAkt)
        Else
            txtMeldungAkt.Text &= "Schreibzugriff NICHT vorhanden!"
            Dim appSchreibrechte As New Infragistics.Win.Appearance
            appSchreibrechte.BackColor = Color.Red
            appSchreibrechte.BackColor2 = Color.Red
            appSchreibrechte.ForeColor = Color.White
            tabPageAkt.Tab.Appearance = appSchreibrechte
        End If

    End Sub

    ''' <summary>
    ''' Sets column-level settings on the first band: widths of 300, 100 and 100, centred header
    ''' images and disabled, read-only cells. It also locks the three headers in place and hides the
    ''' columns from the column chooser. Moving, swapping and sizing columns and grouping are turned
    ''' off.
    ''' </summary>
    Private Sub ListfillDatenpfad(ByRef dgAkt As Infragistics.Win.UltraWinGrid.UltraGrid)
        '***********************************************************************************
        ' Infragistics Standard-Einstellungen Grid
        '***********************************************************************************
        With dgAkt.DisplayLayout.Bands(0)
            .Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
            .Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
            .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
            .Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.False
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            .Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        End With
        '***********************************************************************************
        With dgAkt.DisplayLayout.Bands(0).Columns
            .Item("Berechtigungen").Width = 300
            .Item("Zulassen").Width = 100
            .Item("Verweigern").Width = 100

            .Item("Berechtigungen").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Item("Berechtigungen").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Item("Zulassen").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Item("Zulassen").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Item("Verweigern").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Item("Verweigern").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

            .Item("Berechtigungen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            .Item("Berechtigungen").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            .Item("Zulassen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            .Item("Zulassen").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            .Item("Verweigern").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            .Item("Verweigern").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

            .Item("Berechtigungen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Item("Zulassen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Item("Verweigern").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            ' Fixed headers take effect only because UseFixedHeaders is enabled in
            ' dgListe_InitializeLayout.
            .Item("Berechtigungen").Header.Fixed = True
            .Item("Berechtigungen").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None

            .Item("Zulassen").Header.Fixed = True
            .Item("Zulassen").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None

            .Item("Verweigern").Header.Fixed = True
            .Item("Verweigern").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
        End With
        '***********************************************************************************
    End Sub

    ''' <summary>
    ''' Shared by both grids and raised when a grid gets a data source. It makes the grid
    ''' single-band, single-row-select and read-only, with no adding or deleting.
    ''' </summary>
    Private Sub dgListe_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgListeDatenpfad.InitializeLayout, dgListeDatendatei.InitializeLayout
        With e.Layout
            '***********************************************************************************
            ' Infragistics Standard-Einstellungen Grid
            '***********************************************************************************
            .UseFixedHeaders = True

            .GroupByBox.Hidden = True
            .ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

            .Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False

            .Override.MaxSelectedRows = 1
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            ' Normal rows are light grey and alternate rows a light yellowish tone, so adjacent
            ' permission lines are easier to tell apart.
            .Override.RowAppearance.BackColor = Color.FromArgb(245, 245, 245)
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(245, 245, 224)
            '***********************************************************************************
        End With
    End Sub

End Class
