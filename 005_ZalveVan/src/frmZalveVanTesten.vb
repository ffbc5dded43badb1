''' <summary>
''' A form that tests whether the service client can reach its server and shows the outcome as text.
''' On load it starts a timer. The timer's first tick shows and enables the "Lizenzkey" tab and
''' focuses the cancel button. The test button asks the service for reader version data, decodes the
''' reply through strClientInfoDecrypt and writes a timestamped success or failure message into
''' txtMeldung. The proxy button opens a configuration dialog modally and then re-reads the proxy
''' data.
''' </summary>
Public Class frmZalveVanTesten

    Public WithEvents EAR As New EmbeddedAssemblyResolverClass

    Public bolStart As Boolean
    Private bolAufbau As Boolean
    Private bolFirstTime As Boolean = True

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.RENBEDORIcon
    End Sub

    Private Sub timStart_Tick(sender As Object, e As EventArgs) Handles timStart.Tick

        If bolFirstTime = True Then

            ' The flag is cleared before anything else, so a tick that is already queued while the
            ' timer stops cannot run this setup a second time.
            bolFirstTime = False
            timStart.Stop()
            timStart.Enabled = False

            ' Layout is suspended so the tab changes cause a single relayout at ResumeLayout.
            ' ResumeLayout sits outside the Try, so it runs even when the tab lookup throws.
            SuspendLayout()
            Try
                tabGesamt.Tabs("Lizenzkey").Visible = True
                tabGesamt.Tabs("Lizenzkey").Enabled = True

                butTab1Abbruch.Select()

                ' Pending messages are processed here so the revealed tab and the focus change are
                ' painted before the handler returns.
                Application.DoEvents()

            Catch ex As Exception

            End Try
            ResumeLayout()

        End If

    End Sub

    Private Sub frmZalveVanTesten_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Starting the timer here, instead of doing the tab setup in Load, makes that setup run
        ' from the message loop after Load has returned.
        timStart.Enabled = True
        timStart.Start()

    End Sub

    Private Sub frmZalveVanTesten_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub butTab1Proxy_Click(sender As Object, e As EventArgs) Handles butTab1Proxy.Click

        Dim frm As New frmOPTKonfiguration

        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.MaximizeBox = False
        frm.MinimizeBox = False
        frm.ShowInTaskbar = False
        frm.ControlBox = False
        frm.StartPosition = FormStartPosition.CenterParent

        ' ShowDialog blocks until the dialog closes, so ProxyDatenlesen reads the settings only
        ' after the user has finished editing them.
        frm.ShowDialog(Me)

        ProxyDatenlesen()

    End Sub

    Private Sub butTab1Abbruch_Click(sender As Object, e As EventArgs) Handles butTab1Abbruch.Click
        Me.Close()
    End Sub

    Private Sub butTab1Testen_Click(sender As Object, e As EventArgs) Handles butTab1Testen.Click

        ReaderVersionDatenlesen()

    End Sub

    Private Sub ReaderVersionDatenlesen()

        Dim RENBEDORService As RENBEDORService
        Dim ReaderVersion As ReaderVersion
        Dim strVersion As String
        Dim strFilenamePath As String
        Dim bolErrRENBEDORService As Boolean
        Dim lngFileSize As Long

        ' The message box is reset on each test and starts with the current date and time followed
        ' by a blank line.
        txtMeldung.Text = Now.ToShortDateString & " " & Now.ToLongTimeString & vbNewLine & vbNewLine

        bolErrRENBEDORService = False

        Me.Cursor = Cursors.WaitCursor

        Try

            RENBEDORService = New RENBEDORService

            ReaderVersion = RENBEDORService.CheckReaderVersion(4)

            ' The reply fields are Base64-wrapped cipher text. A decoding failure also lands in
            ' the Catch and is reported as a failed connection.
            strVersion = strClientInfoDecrypt(ReaderVersion.strVersion)
            strFilenamePath = strClientInfoDecrypt(ReaderVersion.strPfad)
            lngFileSize = CLng(ReaderVersion.dblFileSize)

        Catch ex As Exception

            txtMeldung.Text &= "Die Verbindung mit dem RENBEDOR-Service konnte NICHT hergestellt werden." & vbNewLine & vbNewLine

            txtMeldung.Text &= "Aufgerufenes SOAP-Service (Port 80): http://lizenzserver.example/RENBEDORService3/RENBEDORService3.asmx" & vbNewLine & vbNewLine

            txtMeldung.Text &= ex.Message

            RENBEDORService.Dispose()

            bolErrRENBEDORService = True

        End Try

        ' The success line is added only when nothing in the Try threw.
        If bolErrRENBEDORService = False Then

            txtMeldung.Text &= "Die Verbindung mit dem RENBEDOR-Service wurde erfolgreich hergestellt." & vbNewLine & vbNewLine

        End If

        ' The cursor is restored after both outcomes.
        Me.Cursor = Cursors.Default

    End Sub

End Class
