''' <summary>
''' Shows the registration data of a manual activation (customer, place, keys, machine ID) so that
''' the user can pass them on.
''' </summary>
Public Class frmInfoManuell
    Inherits Form

    Public strAktivierungsdaten As String

    Private ReadOnly txtAktivierungsdaten As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}
    Private ReadOnly butSchliessen As New Button With {.Text = "Schließen", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}

    Public Sub New()
        Me.Text = "RENBEDOR Lizenz - Manuelle Aktivierung"
        Me.ClientSize = New Size(460, 200)
        Me.Controls.Add(txtAktivierungsdaten)
        Me.Controls.Add(butSchliessen)
        Me.AcceptButton = butSchliessen
        Me.Icon = My.Resources.RENBEDORIcon
    End Sub

    Private Sub frmInfoManuell_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txtAktivierungsdaten.Text = strAktivierungsdaten
    End Sub

End Class
