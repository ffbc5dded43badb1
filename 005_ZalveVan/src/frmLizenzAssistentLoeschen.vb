' Deactivates the licence held in staLizenzen. After the form has loaded, a one-shot timer reads
' the licence table and shows the first row's name, place and masked key, keeping all rows in a
' form-level DataTable. The deactivate button passes that first row's fields to a RENBEDORService
' object. Only when the service returns True are the matching rows deleted over the write
' connection and the shared licence object reset. The outcome reaches the caller through
' aktLizenzPur.Status, which the closing handler sets to "Close" when nothing else has been
' written.
Imports System.Data.OleDb

Public Class frmLizenzAssistentLoeschen

    Inherits System.Windows.Forms.Form
    Public bolStart As Boolean
    ''' <summary>
    ''' Licence object shared with the caller. It must be assigned before the form closes, because
    ''' FormClosing reads its Status, and a successful deactivation clears its fields.
    ''' </summary>
    Public aktLizenzPur As clsLizenzPur
    Public WithEvents EAR As New EmbeddedAssemblyResolverClass
    Private bolAufbau As Boolean
    Private bolFirstTime As Boolean = True
    ''' <summary>
    ''' Rows of staLizenzen from the last MakeLizenzListe call, ordered by Lizenznummer. Only row 0
    ''' is displayed and deactivated. The table stays empty until the first timer tick, and also
    ''' stays empty when no read connection is configured.
    ''' </summary>
    Private dtLocalUpdateLizenzenListe As New DataTable
    Private strLocalIDLizenz As String
    Private bolPfadSelbstErzeugt As Boolean = False

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Icon = My.Resources.RENBEDORIcon
    End Sub

    Private Sub timStart_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timStart.Tick
        ' The guard keeps the licence query to a single run, even if another tick is already
        ' queued when the timer is stopped.
        If bolFirstTime Then
            bolFirstTime = False
            timStart.Stop()
            timStart.Enabled = False

            MakeLizenzListe()
        End If
    End Sub

    Private Sub frmLizenzAssistentLoeschen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The query is deferred to the first timer tick, so Load returns before the database is
        ' opened.
        timStart.Enabled = True
        timStart.Start()
    End Sub

    Private Sub frmLizenzAssistentLoeschen_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only an empty status is overwritten, so "Deaktiviert" from a successful deactivation or
        ' "Close" from the cancel button survives the close.
        If aktLizenzPur.Status = "" Then
            aktLizenzPur.Status = "Close"
        End If
    End Sub

    Sub MakeLizenzListe()

        ' Hole aktuelle Lizenzen aus DB
        If strConnectionRead = "" Then

            Exit Sub

        End If

        ' Hole aktuelle Lizenzen aus DB
        Dim verbindung As New System.Data.OleDb.OleDbConnection(strConnectionRead)

        Try
            verbindung.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            verbindung.Dispose()
            Exit Sub
        End Try

        ' The old table is replaced rather than cleared, so a repeated call starts from a fresh
        ' schema as well as fresh rows.
        dtLocalUpdateLizenzenListe.Dispose()
        dtLocalUpdateLizenzenListe = New DataTable

        Dim sqlCommand As OleDb.OleDbCommand
        Dim sqlAdapter As OleDb.OleDbDataAdapter

        Dim strSQL As String
        Dim dtrow As DataRow

        Try
            'SELECT
            strSQL = "SELECT IDLizenzen, Lizenznummer, Name, Ort, Lizenzkey, Registrierung, Freischaltung"
            strSQL = strSQL & " FROM staLizenzen"
            strSQL = strSQL & " ORDER BY Lizenznummer"

            sqlCommand = New OleDbCommand(strSQL, verbindung)
            sqlAdapter = New OleDbDataAdapter(sqlCommand)
            sqlAdapter.Fill(dtLocalUpdateLizenzenListe)

            sqlAdapter.Dispose()
            sqlCommand.Dispose()

        Catch exp As Exception
            MsgBox(exp.Message)
        Finally
            sqlAdapter.Dispose()
            sqlCommand.Dispose()
        End Try

        ' Only the first row is shown, which is the lowest Lizenznummer under the ORDER BY. DBNull
        ' columns become empty text.
        If dtLocalUpdateLizenzenListe.Rows.Count > 0 Then
            dtrow = dtLocalUpdateLizenzenListe.Rows(0)

            If Not IsDBNull(dtrow("Name")) Then
                txtTab1Name.Text = dtrow("Name")
            Else
                txtTab1Name.Text = ""
            End If

            If Not IsDBNull(dtrow("Ort")) Then
                txtTab1Ort.Text = dtrow("Ort")
            Else
                txtTab1Ort.Text = ""
            End If

            If Not IsDBNull(dtrow("Lizenzkey")) Then
                ' Text gets the masked display form, while Tag keeps the raw key from the
                ' database.
                txtTab1Lizenzkey.Text = MakeLizenzAnzeigeMask(dtrow("Lizenzkey"))
                txtTab1Lizenzkey.Tag = dtrow("Lizenzkey")
            Else
                txtTab1Lizenzkey.Text = ""
                txtTab1Lizenzkey.Tag = ""
            End If
        End If

        verbindung.Close()
        verbindung.Dispose()

    End Sub

    Private Sub butTab1Proxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Proxy.Click
        Dim dlgProxy As New frmOPTKonfiguration
        With dlgProxy
            .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            .MaximizeBox = False
            .MinimizeBox = False
            .ShowInTaskbar = False
            .ControlBox = False
            .StartPosition = FormStartPosition.CenterParent
            .ShowDialog(Me)
        End With

        ' Called only after the modal configuration dialog has been closed.
        ProxyDatenlesen()
    End Sub

    Private Sub butTab2Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2Abbruch.Click
        Me.aktLizenzPur.Status = "Close"
        Me.Close()
    End Sub

    Private Sub butTab2Aktivieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2Aktivieren.Click
        Dim strName As String = ""
        Dim strOrt As String = ""
        Dim strLizenzkey As String = ""
        Dim strRegistrierung As String = ""
        Dim strFreischaltung As String = ""
        Dim drRowAkt As DataRow

        ' Reads the same first row that MakeLizenzListe displayed, so what is deactivated matches
        ' what the user saw. DBNull columns stay as empty strings, and with no rows the click has
        ' no effect.
        If dtLocalUpdateLizenzenListe.Rows.Count > 0 Then
            drRowAkt = dtLocalUpdateLizenzenListe.Rows(0)
            If Not IsDBNull(drRowAkt("Name")) Then
                strName = drRowAkt("Name")
            End If

            If Not IsDBNull(drRowAkt("Ort")) Then
                strOrt = drRowAkt("Ort")
            End If

            If Not IsDBNull(drRowAkt("Lizenzkey")) Then
                strLizenzkey = drRowAkt("Lizenzkey")
            End If

            If Not IsDBNull(drRowAkt("Registrierung")) Then
                strRegistrierung = drRowAkt("Registrierung")
            End If

            If Not IsDBNull(drRowAkt("Freischaltung")) Then
                strFreischaltung = drRowAkt("Freischaltung")
            End If

            MakeDeAktivieren(strName, strOrt, strLizenzkey, strRegistrierung, strFreischaltung)
        End If

    End Sub

    ''' <summary>
    ''' Any exception from the service call is treated as a connection failure: the user is pointed
    ''' at the proxy and firewall settings and nothing local changes. A False result only shows an
    ''' error message. Local rows are deleted only after the service has returned True.
    ''' </summary>
    Private Sub MakeDeAktivieren(strName As String, strOrt As String, strLizenzkey As String, strRegistrierung As String, strFreischaltung As String)
        Me.Cursor = Cursors.WaitCursor

        Dim DeAktivierungsRoutine As New RENBEDORService
        Dim bolRueckgabe As Boolean = False

        Try

            bolRueckgabe = DeAktivierungsRoutine.DeAktivateAppLicense(strName, strOrt, strLizenzkey, strRegistrierung, strFreischaltung)

            Me.Cursor = Cursors.Default
            DeAktivierungsRoutine.Dispose()
        Catch ex As Exception
            MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbNewLine & vbNewLine &
             "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen." & vbNewLine & vbNewLine &
             "Falls Sie ein Firewall verwenden, überprüfen Sie bitte die Einstellungen.", MsgBoxStyle.Critical)

            Me.Cursor = Cursors.Default
            DeAktivierungsRoutine.Dispose()
            Exit Sub
        End Try

        If bolRueckgabe = True Then
            Dim strMeldung As String = ""
            strMeldung = "Die Lizenz wurde deaktiviert!"
            ' The text boxes are cleared as soon as the service succeeds, even if the following
            ' database write fails and the form stays open.
            txtTab1Name.Text = ""
            txtTab1Ort.Text = ""
            txtTab1Lizenzkey.Text = ""

            ' The shared licence object is reset and the form closed only when the local delete
            ' also succeeded. The caller then finds Lizenzart set to "Einzel" and Status set to
            ' "Deaktiviert".
            If Datenschreiben(strSYSDBPfad, strName, strOrt, strLizenzkey, strRegistrierung, strFreischaltung) Then
                MsgBox(strMeldung, MsgBoxStyle.Information)
                aktLizenzPur.Name = ""
                aktLizenzPur.Ort = ""
                aktLizenzPur.Lizenzkey = ""
                aktLizenzPur.Lizenzart = "Einzel"
                aktLizenzPur.Status = "Deaktiviert"
                Me.Cursor = Cursors.Default
                Me.Close()
            End If
        Else
            MsgBox("Die Lizenz konnte nicht deaktiviert werden!", MsgBoxStyle.Critical)
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads staLizenzen through the write connection, marks the rows matching key, registration
    ''' and activation as deleted, and writes the deletions back through a command-builder adapter.
    ''' Returns False after showing the error when either phase throws. Otherwise it returns True,
    ''' including when no row matched and nothing was deleted.
    ''' </summary>
    Private Function Datenschreiben(strOrgPfad As String, strName As String, strOrt As String, strLizenzkey As String, strRegistrierung As String, strFreischaltung As String) As Boolean

        Dim bolRC As Boolean = False

        Dim dtTable As New DataTable
        Dim conSQL As New OleDb.OleDbConnection(strConnectionWrite)
        Dim cmdSQL As OleDb.OleDbCommand
        Dim sdaSQL As OleDb.OleDbDataAdapter
        Dim scbSQL As OleDb.OleDbCommandBuilder

        Dim strSQL As String

        Try
            'SELECT
            conSQL.Open()

            dtTable.Dispose()
            dtTable = New DataTable

            strSQL = "SELECT IDLizenzen, Lizenznummer, Lizenzkey, Registrierung, Freischaltung"
            strSQL = strSQL & " FROM staLizenzen"

            cmdSQL = New OleDb.OleDbCommand(strSQL, conSQL)
            sdaSQL = New OleDb.OleDbDataAdapter(cmdSQL)

            sdaSQL.Fill(dtTable)

            sdaSQL.Dispose()
            cmdSQL.Dispose()

            conSQL.Close()

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical)
            If sdaSQL IsNot Nothing Then sdaSQL.Dispose()
            If cmdSQL IsNot Nothing Then cmdSQL.Dispose()
            conSQL.Close()
            conSQL.Dispose()
            Return bolRC
        End Try

        Dim drSearch As DataRow

        Dim drResult As DataRow()

        ' Single quotes are doubled for the DataTable filter syntax, so a key A'B becomes 'A''B'.
        ' All three values must match exactly, and every matching row is selected, duplicates
        ' included.
        drResult = dtTable.Select("Lizenzkey='" & Replace(strLizenzkey, "'", "''") & "' AND Registrierung='" & Replace(strRegistrierung, "'", "''") & "' AND Freischaltung='" & Replace(strFreischaltung, "'", "''") & "'", "")

        'Datensätze löschen
        For Each drSearch In drResult
            ' Delete only marks the row as deleted; it stays in dtTable until Update sends the
            ' DELETE and AcceptChanges removes it.
            drSearch.Delete()
        Next

        Try
            'UPDATE
            conSQL.Open()

            strSQL = "SELECT IDLizenzen, Lizenznummer, Lizenzkey, Registrierung, Freischaltung"
            strSQL = strSQL & " FROM staLizenzen"

            sdaSQL = New OleDb.OleDbDataAdapter(strSQL, conSQL)
            ' The builder needs the SELECT to include the key column IDLizenzen to generate its
            ' statements. It also supplies the DELETE command that Update uses for the marked
            ' rows.
            scbSQL = New OleDb.OleDbCommandBuilder(sdaSQL)

            sdaSQL.InsertCommand = scbSQL.GetInsertCommand
            sdaSQL.UpdateCommand = scbSQL.GetUpdateCommand

            sdaSQL.Update(dtTable)
            ' AcceptChanges runs only after Update succeeded, so on an exception the rows keep
            ' their deleted state and nothing is reported as written.
            dtTable.AcceptChanges()

            conSQL.Close()

        Catch exp As Exception
            If scbSQL IsNot Nothing Then scbSQL.Dispose()
            If sdaSQL IsNot Nothing Then sdaSQL.Dispose()
            conSQL.Close()
            conSQL.Dispose()
            MsgBox(exp.Message, MsgBoxStyle.Critical)
            Return bolRC
        End Try

        conSQL.Dispose()
        bolRC = True

        Return bolRC

    End Function

End Class
