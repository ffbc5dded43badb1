' Shows the licenses stored in the staLizenzen table, checks each one locally, and lets the user
' ask a web service to reactivate invalid ones. Load only starts timStart, and its first tick
' builds the list through MakeLizenzListe, which fills dtLocalUpdateLizenzenListe, binds it to
' dgLizenzen and picks the visible buttons. The Reaktivieren button runs MakeReAktivieren, which
' sends every row to the service, rechecks the returned keys, stores accepted keys through
' Datenschreiben and then leaves Weiter as the only button. The caller learns the outcome only
' through aktLizenzPur.Status ("Close" or "ReAktiviert"), so aktLizenzPur must be set before the
' form is shown.
Imports System.Data.OleDb

Partial Public Class frmLizenzAssistentReAktivieren

    Public WithEvents EAR As New EmbeddedAssemblyResolverClass

    Public bolStart As Boolean
    ''' <summary>
    ''' The caller must assign this object before showing the form, because FormClosing, Abbruch and
    ''' Weiter all write into it without a Nothing check.
    ''' </summary>
    Public aktLizenzPur As clsLizenzPur

    Dim bolAufbau As Boolean
    ''' <summary>
    ''' Guards the timer tick so the list is built once, even if another tick arrives before the
    ''' timer is stopped.
    ''' </summary>
    Dim bolFirstTime As Boolean = True
    ''' <summary>
    ''' Holds the staLizenzen rows plus four computed columns (LizenzkeyDecr, Meldung, GueltigBis,
    ''' Gueltig). It is bound to dgLizenzen through its DefaultView and is rewritten row by row by
    ''' MakeReAktivieren.
    ''' </summary>
    Dim dtLocalUpdateLizenzenListe As New DataTable
    Dim strLocalIDLizenz As String

    Dim bolPfadSelbstErzeugt As Boolean = False

    ''' <summary>
    ''' MakeLizenzListe sets this to True as soon as one row is not valid. Nothing in this class
    ''' resets it to False, so a later rebuild keeps an earlier True.
    ''' </summary>
    Dim bolReaktivierungMoeglich As Boolean = False
    ''' <summary>
    ''' Becomes True only after Datenschreiben has saved. Weiter maps it to Status "ReAktiviert"
    ''' instead of "Close".
    ''' </summary>
    Dim bolLizenzGeschrieben As Boolean = False

    Public Sub New()

        InitializeComponent()
        Me.Icon = My.Resources.Resources.RENBEDORIcon

    End Sub

    ''' <summary>
    ''' Building the list on the first tick lets the form appear before the database read starts.
    ''' The empty Catch swallows every error, so a failed build leaves the form open with whatever
    ''' buttons were set so far.
    ''' </summary>
    Private Sub timStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timStart.Tick

        If bolFirstTime = True Then
            ' jetzt nicht wieder
            bolFirstTime = False

            timStart.Stop()
            timStart.Enabled = False

            ' Starten jetzt aber
            Me.SuspendLayout()

            Try

                '################################################################################################################################
                ' Lizenzliste
                MakeLizenzListe()

                ' If MakeLizenzListe left every button hidden, for example because it returned
                ' early on an empty connection string or an open error, Abbruch is shown so the
                ' user still has a way to close the form.
                If butTab1Weiter.Visible = False And butTab1Reaktivieren.Visible = False And butTab1Proxy.Visible = False And butTab1Abbruch.Visible = False Then
                    butTab1Abbruch.Visible = True
                End If

                tabGesamt.Tabs("Lizenzkey").Visible = True
                tabGesamt.Tabs("Lizenzkey").Enabled = True
                butTab1Abbruch.Select()

                ' Clears the active row, active cell and every selection, so no license looks
                ' picked when the tab opens.
                dgLizenzen.ActiveRow = Nothing
                dgLizenzen.ActiveCell = Nothing
                dgLizenzen.Selected.Rows.Clear()
                dgLizenzen.Selected.Cells.Clear()
                dgLizenzen.Selected.Columns.Clear()

            Catch ex As Exception
            End Try

            Me.ResumeLayout()

        End If

    End Sub

    ''' <summary>
    ''' Only starts the timer; the list itself is built on the timer's first tick.
    ''' </summary>
    Private Sub frmLizenzAssistentReAktivieren_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        timStart.Enabled = True
        timStart.Start()
    End Sub

    Private Sub frmLizenzAssistentReAktivieren_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Closing through the window frame leaves Status empty, and this maps it to "Close".
        ' Abbruch and Weiter set Status before calling Close, and that value is kept here.
        If aktLizenzPur.Status = "" Then
            aktLizenzPur.Status = "Close"
        End If

    End Sub

    ''' <summary>
    ''' Reads all license rows through strConnectionRead, computes a display key and a validity
    ''' message for each row, binds the result to dgLizenzen and chooses the buttons. If the
    ''' connection string is empty it returns without touching the table or the buttons.
    ''' </summary>
    Sub MakeLizenzListe()

        If strConnectionRead = "" Then
            Exit Sub
        End If
        Dim conWork As New System.Data.OleDb.OleDbConnection(strConnectionRead)
        Try
            conWork.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            conWork.Dispose()
            Exit Sub
        End Try

        ' Replaces the table with a new one so a repeated call does not append to rows read
        ' earlier.
        dtLocalUpdateLizenzenListe.Dispose()
        dtLocalUpdateLizenzenListe = New DataTable
        Dim dtWork As New DataTable
        Dim cmd2 As System.Data.OleDb.OleDbCommand = Nothing
        Dim da2 As System.Data.OleDb.OleDbDataAdapter = Nothing
        Try
            Dim strSelect As String
            strSelect = "SELECT staLizenzen.IDLizenzen, staLizenzen.IDINTProduktgruppe, staLizenzen.Registrierung, staLizenzen.Freischaltung, staLizenzen.Name, staLizenzen.Ort, staLizenzen.Lizenzkey"
            strSelect = strSelect & " FROM staLizenzen"
            strSelect = strSelect & " ORDER BY staLizenzen.IDLizenzen"
            cmd2 = New System.Data.OleDb.OleDbCommand(strSelect, conWork)
            da2 = New System.Data.OleDb.OleDbDataAdapter(cmd2)
            da2.Fill(dtLocalUpdateLizenzenListe)
            ' These four columns do not exist in the database. The loop below fills them, and
            ' dgLizenzen_InitializeLayout captions or hides them.
            dtLocalUpdateLizenzenListe.Columns.Add("LizenzkeyDecr", Type.GetType("System.String"))
            dtLocalUpdateLizenzenListe.Columns.Add("Meldung", Type.GetType("System.String"))
            dtLocalUpdateLizenzenListe.Columns.Add("GueltigBis", Type.GetType("System.String"))
            dtLocalUpdateLizenzenListe.Columns.Add("Gueltig", Type.GetType("System.Boolean"))
            ' The grid shows rows through this view, sorted by product group and then license id,
            ' so the displayed order can differ from the query's ORDER BY IDLizenzen.
            dtLocalUpdateLizenzenListe.DefaultView.Sort = "IDINTProduktgruppe, IDLizenzen"
            dtLocalUpdateLizenzenListe.DefaultView.ApplyDefaultSort = True

            ' Reihenfolge ändern
            dtLocalUpdateLizenzenListe.Columns("IDLizenzen").SetOrdinal(0)
            ' This order matches the ordinals that dgLizenzen_InitializeLayout sets again, so both
            ' places must be changed together.
            dtLocalUpdateLizenzenListe.Columns("IDINTProduktgruppe").SetOrdinal(1)

            dtLocalUpdateLizenzenListe.Columns("Lizenzkey").SetOrdinal(2)
            dtLocalUpdateLizenzenListe.Columns("Registrierung").SetOrdinal(3)
            dtLocalUpdateLizenzenListe.Columns("Freischaltung").SetOrdinal(4)
            dtLocalUpdateLizenzenListe.Columns("Name").SetOrdinal(5)
            dtLocalUpdateLizenzenListe.Columns("Ort").SetOrdinal(6)
            dtLocalUpdateLizenzenListe.Columns("Gueltig").SetOrdinal(7)
            dtLocalUpdateLizenzenListe.Columns("LizenzkeyDecr").SetOrdinal(8)
            dtLocalUpdateLizenzenListe.Columns("GueltigBis").SetOrdinal(9)
            dtLocalUpdateLizenzenListe.Columns("Meldung").SetOrdinal(10)

            dtLocalUpdateLizenzenListe.AcceptChanges()

            da2.Dispose()
            cmd2.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            da2.Dispose()
            cmd2.Dispose()
        End Try

        Try

            Dim drNew As DataRow
            ' Each row is graded only from stored values: Name, Ort, Lizenzkey, Registrierung and
            ' Freischaltung go to modLizenz.GetLizenzGesamtDetail with an empty extra key. A NULL
            ' column is passed as an empty string.
            For Each drNew In dtLocalUpdateLizenzenListe.Rows

                drNew.BeginEdit()

                drNew("Meldung") = ""
                drNew("GueltigBis") = ""

                Dim bolGueltig As Boolean = False
                Dim strName As String = ""
                Dim strOrt As String = ""
                Dim strLizenzkey As String = ""
                Dim strRegistrierung As String = ""
                Dim strFreischaltung As String = ""
                Dim strFreischaltungZusatz As String = ""

                '################ Lizenz prüfen
                '------------------------------------------------------------------------------

                If Not IsDBNull(drNew("Name")) Then : strName = drNew("Name") : End If
                If Not IsDBNull(drNew("Ort")) Then : strOrt = drNew("Ort") : End If
                ' LizenzkeyDecr receives the masked display form of the stored key. A row with a
                ' NULL Lizenzkey keeps NULL in that column.
                If Not IsDBNull(drNew("Lizenzkey")) Then : strLizenzkey = drNew("Lizenzkey") : drNew("LizenzkeyDecr") = modLizenzAnzeige.MakeLizenzAnzeigeMask(strLizenzkey) : End If
                If Not IsDBNull(drNew("Registrierung")) Then : strRegistrierung = drNew("Registrierung") : End If
                If Not IsDBNull(drNew("Freischaltung")) Then : strFreischaltung = drNew("Freischaltung") : End If

                Dim aktLizenzGesamtDetail As LizenzDetail
                aktLizenzGesamtDetail = modLizenz.GetLizenzGesamtDetail(strName, strOrt, strLizenzkey, strRegistrierung, strFreischaltung, strFreischaltungZusatz)

                ' A non-empty strMeldung from the check is shown as it is and overrides every
                ' other outcome; Gueltig then stays False.
                If aktLizenzGesamtDetail.strMeldung = "" Then
                    If aktLizenzGesamtDetail.bolGueltig = True Then

                        Select Case aktLizenzGesamtDetail.intLizenzart

                            ' Types 1 and 2 are valid only if the license's machine number equals
                            ' strSYSMachineID; CLng throws on a non-numeric id, and the outer
                            ' Catch reports that. The date shown is one day before datGueltigBis.
                            ' If datGueltigBis carries no time of day, datTemp is midnight at the
                            ' start of the previous day, so the row already reads "abgelaufen"
                            ' during that previous day.
                            Case 1, 2       ' Volllizenz
                                If aktLizenzGesamtDetail.intHDNrGesamt = CLng(strSYSMachineID) Then
                                    Dim datTemp As Date = aktLizenzGesamtDetail.datGueltigBis.AddDays(-1)
                                    If datTemp >= Now Then
                                        bolGueltig = True
                                        drNew("Meldung") = "gültig"
                                    Else
                                        bolGueltig = False
                                        drNew("Meldung") = "abgelaufen"
                                    End If
                                    drNew("GueltigBis") = datTemp.ToShortDateString
                                Else
                                    bolGueltig = False
                                    drNew("Meldung") = "ungültige Gerätenummer"
                                End If

                            ' Types 5 and 6 have no end date. A matching machine number counts as
                            ' valid but is labelled not renewable, and GueltigBis stays empty.
                            Case 5, 6       ' Lizenz lebenslang
                                If aktLizenzGesamtDetail.intHDNrGesamt = CLng(strSYSMachineID) Then
                                    bolGueltig = True
                                    drNew("Meldung") = "nicht verlängerbar"
                                Else
                                    bolGueltig = False
                                    drNew("Meldung") = "ungültige Gerätenummer"
                                    drNew("GueltigBis") = ""
                                End If

                            ' Any other license type is rejected, as is a check result that is not
                            ' valid; in both cases GueltigBis keeps the empty value set at the top
                            ' of the loop.
                            Case Else
                                bolGueltig = False
                                drNew("Meldung") = "ungültige Lizenzart"
                        End Select

                    Else
                        bolGueltig = False
                        drNew("Meldung") = "ungültig"
                    End If
                Else
                    drNew("Meldung") = aktLizenzGesamtDetail.strMeldung
                End If
                '------------------------------------------------------------------------------
                drNew("Gueltig") = bolGueltig

                drNew.EndEdit()

                ' A single row that is not valid is enough to offer reactivation for the whole
                ' list.
                If bolGueltig = False Then
                    bolReaktivierungMoeglich = True
                End If
            Next
            dtLocalUpdateLizenzenListe.AcceptChanges()

            ' Binding through DefaultView applies the sort set above. The band overrides below are
            ' applied to the band that this binding creates.
            dgLizenzen.DataSource = dtLocalUpdateLizenzenListe.DefaultView

            Dim bnIO As Infragistics.Win.UltraWinGrid.UltraGridBand = dgLizenzen.DisplayLayout.Bands(0)
            bnIO.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
            bnIO.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
            bnIO.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            bnIO.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[False]
            bnIO.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            bnIO.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
            bnIO = Nothing

            dgLizenzenMakeFormat()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        conWork.Close()
        conWork.Dispose()

        ' If every row is valid, Weiter is shown alone and moved into Reaktivieren's slot.
        ' Otherwise Reaktivieren, Proxy and Abbruch are shown.
        If bolReaktivierungMoeglich = False Then
            butTab1Weiter.Visible = True
            butTab1Reaktivieren.Visible = False
            butTab1Proxy.Visible = False
            butTab1Abbruch.Visible = False

            butTab1Weiter.Top = butTab1Reaktivieren.Top
        Else
            butTab1Weiter.Visible = False
            butTab1Reaktivieren.Visible = True
            butTab1Proxy.Visible = True
            butTab1Abbruch.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Makes the grid read-only with single-row selection. Only LizenzkeyDecr, GueltigBis and
    ''' Meldung stay visible, under short captions.
    ''' </summary>
    Private Sub dgLizenzen_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgLizenzen.InitializeLayout

        e.Layout.UseFixedHeaders = True

        e.Layout.GroupByBox.Hidden = True

        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand

        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        e.Layout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        e.Layout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]

        e.Layout.Override.MaxSelectedRows = 1
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        e.Layout.Override.RowAppearance.BackColor = Color.FromArgb(245, 245, 245)
        e.Layout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(245, 245, 224)

        ' Repeats the ordinals set in MakeLizenzListe, which fixes the left-to-right order of the
        ' three visible columns.
        dtLocalUpdateLizenzenListe.Columns("IDLizenzen").SetOrdinal(0)
        dtLocalUpdateLizenzenListe.Columns("IDINTProduktgruppe").SetOrdinal(1)

        dtLocalUpdateLizenzenListe.Columns("Lizenzkey").SetOrdinal(2)
        dtLocalUpdateLizenzenListe.Columns("Registrierung").SetOrdinal(3)
        dtLocalUpdateLizenzenListe.Columns("Freischaltung").SetOrdinal(4)
        dtLocalUpdateLizenzenListe.Columns("Name").SetOrdinal(5)
        dtLocalUpdateLizenzenListe.Columns("Ort").SetOrdinal(6)
        dtLocalUpdateLizenzenListe.Columns("Gueltig").SetOrdinal(7)
        dtLocalUpdateLizenzenListe.Columns("LizenzkeyDecr").SetOrdinal(8)
        dtLocalUpdateLizenzenListe.Columns("GueltigBis").SetOrdinal(9)
        dtLocalUpdateLizenzenListe.Columns("Meldung").SetOrdinal(10)

        e.Layout.Bands(0).Columns("IDLizenzen").Hidden = True
        e.Layout.Bands(0).Columns("IDINTProduktgruppe").Hidden = True
        e.Layout.Bands(0).Columns("Lizenzkey").Hidden = True
        e.Layout.Bands(0).Columns("Registrierung").Hidden = True
        e.Layout.Bands(0).Columns("Freischaltung").Hidden = True
        e.Layout.Bands(0).Columns("Name").Hidden = True
        e.Layout.Bands(0).Columns("Ort").Hidden = True
        e.Layout.Bands(0).Columns("Gueltig").Hidden = True

        e.Layout.Bands(0).Columns("LizenzkeyDecr").Header.Caption = "Lizenz"
        e.Layout.Bands(0).Columns("GueltigBis").Header.Caption = "bis"
        e.Layout.Bands(0).Columns("Meldung").Header.Caption = " "

        e.Layout.Bands(0).Columns("LizenzkeyDecr").Width = 240
        e.Layout.Bands(0).Columns("GueltigBis").Width = 70
        e.Layout.Bands(0).Columns("Meldung").Width = 140

    End Sub

    ''' <summary>
    ''' Opens the options dialog modally, then calls ProxyDatenlesen so settings changed there are
    ''' used on the next service call.
    ''' </summary>
    Private Sub butTab1Proxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Proxy.Click

        Dim frmOPT As New frmOPTKonfiguration
        frmOPT.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        frmOPT.MaximizeBox = False
        frmOPT.MinimizeBox = False
        frmOPT.ShowInTaskbar = False
        frmOPT.ControlBox = False
        frmOPT.StartPosition = FormStartPosition.CenterParent
        frmOPT.ShowDialog(Me)
        ProxyDatenlesen()

    End Sub

    Private Sub butTab1Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Abbruch.Click

        ' Status is set before Close, so FormClosing keeps "Close" and does not overwrite it.
        aktLizenzPur.Status = "Close"
        Me.Close()

    End Sub

    Private Sub butTab1Reaktivieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Reaktivieren.Click

        MakeReAktivieren()

    End Sub

    Private Sub butTab1Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Weiter.Click

        ' Before closing, clears Name, Ort and Lizenzkey and sets Lizenzart to "Abo". Status tells
        ' the caller whether Datenschreiben saved anything.
        aktLizenzPur.Name = ""
        aktLizenzPur.Ort = ""
        aktLizenzPur.Lizenzkey = ""
        aktLizenzPur.Lizenzart = "Abo"

        If bolLizenzGeschrieben = False Then
            aktLizenzPur.Status = "Close"
        Else
            aktLizenzPur.Status = "ReAktiviert"
        End If

        Me.Cursor = Cursors.Default
        Me.Close()

    End Sub

    ''' <summary>
    ''' For every row, sends Name, Ort, Lizenzkey and Registrierung to the web service, checks the
    ''' returned unlock key and extra key locally, and writes them through Datenschreiben when the
    ''' check passes. Each row is then graded the same way as in MakeLizenzListe. Rows that were
    ''' already valid are sent too. The return value is True once any returned license passed the
    ''' check.
    ''' </summary>
    Private Function MakeReAktivieren() As Boolean

        ' The wait cursor is reset in each row's Finally block, on a service failure, and again at
        ' the end.
        Me.Cursor = Cursors.WaitCursor

        MakeReAktivieren = False

        Dim aktLizenzWebDetail As LizenzWebDetail
        Dim drNew As DataRow
        For Each drNew In dtLocalUpdateLizenzenListe.Rows

            Dim strName As String = ""
            Dim strOrt As String = ""
            Dim strLizenzkey As String = ""
            Dim strRegistrierung As String = ""

            Dim aktFreischaltkey As String = ""
            Dim aktLizenzkeyZusatz As String = ""
            Dim aktMeldung As String = ""

            '------------------------------------------------------------
            If Not IsDBNull(drNew("Name")) Then : strName = drNew("Name") : End If
            If Not IsDBNull(drNew("Ort")) Then : strOrt = drNew("Ort") : End If
            If Not IsDBNull(drNew("Lizenzkey")) Then : strLizenzkey = drNew("Lizenzkey") : End If
            If Not IsDBNull(drNew("Registrierung")) Then : strRegistrierung = drNew("Registrierung") : End If

            '------------------------------------------------------------
            Dim fcn As RENBEDORService
            ' A failed service call ends the whole run. Rows handled earlier keep their new
            ' values, but the buttons stay unchanged, MakeStart is not called, and the function
            ' returns whatever value it holds at that point.
            Try
                fcn = New RENBEDORService

                aktLizenzWebDetail = fcn.ReAktivateLicense(strName, strOrt, strLizenzkey, strRegistrierung)

            Catch ex As Exception
                MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbNewLine & vbNewLine & _
                       "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen." & vbNewLine & vbNewLine & _
                       "Falls Sie ein Firewall verwenden, überprüfen Sie bitte die Einstellungen.", MsgBoxStyle.Critical)
                fcn.Dispose()
                Me.Cursor = Cursors.Default
                Exit Function
            End Try


            '################ Lizenz prüfen
            '------------------------------------------------------------------------------
            Try
                drNew("Meldung") = ""
                Dim bolGueltig As Boolean = False

                ' A message from the service marks the row invalid and skips the local check
                ' entirely.
                If aktLizenzWebDetail.strMeldung <> "" Then
                    drNew("Meldung") = aktLizenzWebDetail.strMeldung
                    drNew("GueltigBis") = ""
                    drNew("Gueltig") = False
                Else
                    aktFreischaltkey = aktLizenzWebDetail.strFreischaltkey
                    aktLizenzkeyZusatz = aktLizenzWebDetail.strLizenzkeyZusatz

                    Dim aktLizenzGesamtDetail As LizenzDetail
                    ' The local check now uses the unlock key and extra key returned by the
                    ' service instead of the stored Freischaltung.
                    aktLizenzGesamtDetail = modLizenz.GetLizenzGesamtDetail(strName, strOrt, strLizenzkey, strRegistrierung, aktFreischaltkey, aktLizenzkeyZusatz)
                    aktMeldung = aktLizenzGesamtDetail.strMeldung

                    If aktLizenzGesamtDetail.strMeldung <> "" Then
                        drNew("Meldung") = aktLizenzGesamtDetail.strMeldung
                        drNew("GueltigBis") = ""
                        drNew("Gueltig") = False
                    Else
                        '#################################################################################
                        ' Lizenz prüfen
                        If aktLizenzGesamtDetail.bolGueltig = True Then

                            ' The result turns True as soon as the check passes, even if the write
                            ' or the machine-number test below fails afterwards.
                            MakeReAktivieren = True

                            '#############################################################################
                            ' Lizenz schreiben
                            If Datenschreiben(strSYSDBPfad, strName, strOrt, aktLizenzGesamtDetail) = True Then

                                Select Case aktLizenzGesamtDetail.intLizenzart

                                    Case 1, 2       ' Volllizenz
                                        If aktLizenzGesamtDetail.intHDNrGesamt = CLng(strSYSMachineID) Then
                                            Dim datTemp As Date = aktLizenzGesamtDetail.datGueltigBis.AddDays(-1)
                                            If datTemp >= Now Then
                                                bolGueltig = True
                                                drNew("Meldung") = "gültig"
                                            Else
                                                bolGueltig = False
                                                drNew("Meldung") = "abgelaufen"
                                            End If
                                            drNew("GueltigBis") = datTemp.ToShortDateString
                                        Else
                                            bolGueltig = False
                                            drNew("Meldung") = "ungültige Gerätenummer"
                                            drNew("GueltigBis") = ""
                                        End If

                                    Case 5, 6       ' Lizenz lebenslang
                                        If aktLizenzGesamtDetail.intHDNrGesamt = CLng(strSYSMachineID) Then
                                            bolGueltig = True
                                            drNew("Meldung") = "nicht verlängerbar"
                                        Else
                                            bolGueltig = False
                                            drNew("Meldung") = "ungültige Gerätenummer"
                                            drNew("GueltigBis") = ""
                                        End If

                                    Case Else
                                        bolGueltig = False
                                        drNew("Meldung") = "ungültige Lizenzart"
                                        drNew("GueltigBis") = ""

                                End Select

                            Else
                                drNew("Meldung") = "Daten konnten nicht geschrieben werden"
                            End If

                        Else
                            drNew("Gueltig") = False
                            drNew("Meldung") = "ungültig"
                            drNew("GueltigBis") = ""
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any error while grading shows the full exception text and marks the row
                ' "Fehler". The loop then continues with the next row.
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly, Me.Text)
                drNew("Meldung") = "Fehler"
            Finally
                Me.Cursor = Cursors.Default
                fcn.Dispose()
            End Try

        Next
        ' After the loop, Weiter becomes the only button whatever the outcome, so reactivation
        ' runs at most once per opening of the form.
        dtLocalUpdateLizenzenListe.AcceptChanges()
        dgLizenzenMakeFormat()
        dgLizenzen.Refresh()

        butTab1Weiter.Visible = True
        butTab1Reaktivieren.Visible = False
        butTab1Proxy.Visible = False
        butTab1Abbruch.Visible = False

        butTab1Weiter.Top = butTab1Reaktivieren.Top
        '--------------------------------------------------------------------------------
        Call MakeStart(intSYSAPPInt)
        '--------------------------------------------------------------------------------
        Me.Cursor = Cursors.Default

    End Function

    ''' <summary>
    ''' Loads every staLizenzen row through strConnectionWrite, overwrites each row whose Lizenzkey
    ''' equals the checked key, and saves through a command builder. It returns True only if the
    ''' save completes. On a read or save error it shows the message and returns False.
    ''' </summary>
    Private Function Datenschreiben(ByVal strOrgPfad As String, ByVal strName As String, ByVal strOrt As String, ByVal aktLizenzGesamtDetail As LizenzDetail) As Boolean

        Datenschreiben = False

        Dim cmdBuilder As OleDbCommandBuilder = Nothing
        Dim cmd2 As OleDbCommand = Nothing
        Dim da2 As OleDbDataAdapter = Nothing
        Dim dtNew As New DataTable
        ' One connection is used twice: it is closed after the read and reopened for the save, and
        ' the rows are edited offline in between.
        Dim conNew As New OleDbConnection(strConnectionWrite)
        Try
            conNew.Open()
            dtNew.Dispose()
            dtNew = New DataTable
            Dim strSelect As String
            strSelect = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenzart, IDINTProduktgruppe"
            strSelect = strSelect & " FROM staLizenzen"

            cmd2 = New OleDbCommand(strSelect, conNew)
            da2 = New OleDbDataAdapter(cmd2)
            da2.Fill(dtNew)
            da2.Dispose()
            cmd2.Dispose()
            conNew.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "RENBEDOR Lizenz")
            da2.Dispose()
            cmd2.Dispose()
            conNew.Close()
            conNew.Dispose()
            Exit Function
        Finally

        End Try

        Dim drNew() As DataRow
        ' Apostrophes are doubled so the key stays a single string literal in the DataTable
        ' filter. Every matching row is updated. If no row matches, nothing is sent, yet the
        ' method still returns True.
        drNew = dtNew.Select("Lizenzkey='" & Replace(aktLizenzGesamtDetail.Lizenzkey, "'", "''") & "'", "")

        Dim drFound As DataRow
        For Each drFound In drNew
            drFound.BeginEdit()
            drFound("Lizenznummer") = aktLizenzGesamtDetail.intLizenznummer
            drFound("Name") = strName
            drFound("Ort") = strOrt
            drFound("Lizenzkey") = aktLizenzGesamtDetail.Lizenzkey
            drFound("Registrierung") = aktLizenzGesamtDetail.Registrierkey
            drFound("Freischaltung") = aktLizenzGesamtDetail.Freischaltkey
            drFound("LizenzkeyZusatz") = aktLizenzGesamtDetail.LizenzkeyZusatz
            drFound("IDLizenzart") = aktLizenzGesamtDetail.intLizenzart
            drFound("IDINTProduktgruppe") = aktLizenzGesamtDetail.intIDProduktgruppe
            drFound.EndEdit()
        Next
        Try
            conNew.Open()
            Dim strSelect As String
            strSelect = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung, LizenzkeyZusatz, FreischaltungAm, IDLizenzart, IDINTProduktgruppe"
            strSelect = strSelect & " FROM staLizenzen"

            da2 = New OleDbDataAdapter(strSelect, conNew)
            ' The command builder derives the INSERT and UPDATE statements from this SELECT, which
            ' works only if the selected columns include a primary key or unique column of
            ' staLizenzen.
            cmdBuilder = New OleDbCommandBuilder(da2)
            da2.InsertCommand = cmdBuilder.GetInsertCommand()
            da2.UpdateCommand = cmdBuilder.GetUpdateCommand()
            ' Only the rows edited above have RowState Modified, so only they are sent.
            ' AcceptChanges then marks them unchanged.
            da2.Update(dtNew)

            dtNew.AcceptChanges()

            conNew.Close()

            ' This flag is what Weiter later turns into Status "ReAktiviert".
            bolLizenzGeschrieben = True

        Catch ex As Exception
            cmdBuilder.Dispose()
            da2.Dispose()
            conNew.Close()
            conNew.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "RENBEDOR Lizenz")
            Exit Function
        Finally

        End Try

        conNew.Dispose()

        Datenschreiben = True

    End Function

End Class
