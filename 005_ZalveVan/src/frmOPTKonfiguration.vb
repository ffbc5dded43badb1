''' <summary>
''' Edits the proxy settings (server, user, password, domain and authentication type), which are
''' kept in the shared strSYSProxy values and stored as one row of vgProxy. On load, DropDownFill
''' binds the authentication-type list and then Datenlesen copies the shared values into the
''' controls, while bolAufbau keeps the change handlers quiet. After that, each edit turns its
''' control red and enables the save button. Saving runs Datenschreiben, which updates the first
''' vgProxy row or inserts one, reloads the shared values from that row and puts the old values back
''' if reading or writing fails. The form closes only when that function returns True.
''' </summary>
Public Class frmOPTKonfiguration
    Inherits System.Windows.Forms.Form

    Public WithEvents EAR As New EmbeddedAssemblyResolverClass

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.Icon = My.Resources.RENBEDORIcon


    End Sub

#End Region

#Region " Variable Declarations "

    Dim intArt As Integer
    ''' <summary>
    ''' True only while the Load handler fills the controls, so the TextChanged and
    ''' SelectedIndexChanged handlers ignore changes made by code.
    ''' </summary>
    Dim bolAufbau As Boolean

#End Region


#Region " Subs "

    ''' <summary>
    ''' Calls ProxyDatenlesen first so the shared values are current, then shows them in the
    ''' controls.
    ''' </summary>
    Private Sub Datenlesen()

        Try

            Call ProxyDatenlesen()

            txtSYSProxyServer.Text = strSYSProxyServer
            txtSYSProxyUser.Text = strSYSProxyUser
            Dim strHelp As String = strSYSProxyPassword

            ' An empty stored password stays empty and is never passed to strDecrypt.
            If strHelp <> "" Then

                strHelp = strDecrypt(strHelp)

            End If

            txtSYSProxyPassword.Text = strHelp
            ' The confirmation box gets the same text, so the match check in Datenschreiben passes
            ' unless the user changes only one of the two boxes.
            txtSYSProxyPassword2.Text = txtSYSProxyPassword.Text
            txtSYSProxyDomain.Text = strSYSProxyDomain

            cmbAuthentifizierungstyp.SelectedValue = CLng(strSYSProxyAuthType)

        Catch ex As ArgumentException
            ' An ArgumentException ends the method without a message, and the controls not yet
            ' filled keep their current values. Any other exception shows only its type name.
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.GetType.ToString)
        Finally

        End Try

    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Builds an in-memory table of six authentication types with codes 0 to 4 and 9, shown sorted
    ''' by name. Sorting changes only the display order: choosing Kerberos still yields the code 9,
    ''' not its list position.
    ''' </summary>
    Sub DropDownFill()

        Dim tabAuthType As DataView
        Dim r As DataRow
        Dim ds As New DataSet


        ds.Tables.Add("tabAuthType")

        ds.Tables("tabAuthType").Columns.Add("intAuthType", Type.GetType("System.Int64"))
        ds.Tables("tabAuthType").Columns.Add("strAuthType", Type.GetType("System.String"))

        'Werte aunehmen
        r = ds.Tables("tabAuthType").NewRow

        ' Each row is added to the table first, and its values are then set inside BeginEdit and
        ' EndEdit.
        ds.Tables("tabAuthType").Rows.Add(r)

        r.BeginEdit()
        r("intAuthType") = 0
        r("strAuthType") = "Anonymous"
        r.EndEdit()

        r = ds.Tables("tabAuthType").NewRow
        ds.Tables("tabAuthType").Rows.Add(r)

        r.BeginEdit()
        r("intAuthType") = 1
        r("strAuthType") = "Basic"
        r.EndEdit()

        r = ds.Tables("tabAuthType").NewRow
        ds.Tables("tabAuthType").Rows.Add(r)

        r.BeginEdit()
        r("intAuthType") = 2
        r("strAuthType") = "Negotiate"
        r.EndEdit()

        r = ds.Tables("tabAuthType").NewRow
        ds.Tables("tabAuthType").Rows.Add(r)

        r.BeginEdit()
        r("intAuthType") = 3
        r("strAuthType") = "Ntlm"
        r.EndEdit()

        r = ds.Tables("tabAuthType").NewRow
        ds.Tables("tabAuthType").Rows.Add(r)

        r.BeginEdit()
        r("intAuthType") = 4
        r("strAuthType") = "Digest"
        r.EndEdit()

        r = ds.Tables("tabAuthType").NewRow
        ds.Tables("tabAuthType").Rows.Add(r)

        r.BeginEdit()
        r("intAuthType") = 9
        r("strAuthType") = "Kerberos"
        r.EndEdit()


        'View
        tabAuthType = ds.Tables("tabAuthType").DefaultView
        tabAuthType.Sort = "strAuthType"

        'DropdownListe
        cmbAuthentifizierungstyp.Items.Clear()
        cmbAuthentifizierungstyp.DataSource = tabAuthType
        cmbAuthentifizierungstyp.DisplayMember = "strAuthType"
        ' SelectedValue is the numeric code (Int64), and this code is what gets saved to
        ' ProxyAuthType. It is set as a Long: Mono's ComboBox finds a value of that type only.
        cmbAuthentifizierungstyp.ValueMember = "intAuthType"

        'Anzeigen
        cmbAuthentifizierungstyp.SelectedValue = 0L

    End Sub

    'Speichert einen neuen Datensatz oder Updated vorhanden
    Private Function Datenschreiben() As Boolean

        Dim oleAdapter As OleDb.OleDbDataAdapter
        Dim oleCommand As OleDb.OleDbCommand
        ' Stays False on every early exit (passwords differ, the connection fails, or reading or
        ' writing fails), so the form stays open.
        Dim bolReturn As Boolean = False


        'Prüfung ob alle Daten vorhanden sind
        'Wenn nicht, dann melden und verlassen
        If txtSYSProxyPassword.Text <> txtSYSProxyPassword2.Text Then

            MsgBox("Die Passwörter sind nicht ident!", MsgBoxStyle.Critical)
            txtSYSProxyPassword.Focus()
            Exit Function

        End If


        'Öffnen
        Dim oleConnection As New OleDb.OleDbConnection(strConnectionWrite)
        ' If the connection cannot open, the function returns False without a message. The shared
        ' values are untouched, because they are only cleared after this point.
        Try
            oleConnection.Open()
        Catch ex As Exception
            oleConnection.Dispose()
            Exit Function
        End Try

        ' Snapshot of the shared values, used by both failure paths below to restore them after
        ' they were cleared.
        Dim altProxy() As Object = {strSYSProxyServer, strSYSProxyUser, strSYSProxyPassword, strSYSProxyDomain, strSYSProxyAuthType}

        'Datenbank
        strSYSProxyServer = ""
        strSYSProxyUser = ""
        strSYSProxyPassword = ""
        strSYSProxyDomain = ""
        strSYSProxyAuthType = 0


        Dim tabProxy As New DataTable
        Dim strSQL As String
        Dim r As DataRow

        strSQL = "SELECT IDProxy, ProxyServer, ProxyUser, ProxyPassword, ProxyDomain, ProxyAuthType"
        strSQL += " FROM vgProxy"

        oleCommand = New OleDb.OleDbCommand(strSQL, oleConnection)

        Try
            oleAdapter = New OleDb.OleDbDataAdapter(oleCommand)
            oleAdapter.Fill(tabProxy)

            oleAdapter.Dispose()
            oleCommand.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            strSYSProxyServer = altProxy(0)
            strSYSProxyUser = altProxy(1)
            strSYSProxyPassword = altProxy(2)
            strSYSProxyDomain = altProxy(3)
            strSYSProxyAuthType = altProxy(4)
            oleConnection.Close()
            oleConnection.Dispose()
            Return bolReturn

        Finally

            oleAdapter.Dispose()
            oleCommand.Dispose()

        End Try

        ' Only the first row is used. With an empty table, a new row with a GUID string as IDProxy
        ' is added, and Update later sends an INSERT for it instead of an UPDATE.
        If tabProxy.Rows.Count > 0 Then

            r = tabProxy.Rows(0)

        Else

            r = tabProxy.NewRow

            r("IDProxy") = Guid.NewGuid.ToString
            tabProxy.Rows.Add(r)

        End If

        'Wert aufnehmen
        r("ProxyServer") = txtSYSProxyServer.Text
        r("ProxyUser") = txtSYSProxyUser.Text

        ' An empty password is stored as an empty string instead of being encrypted, which matches
        ' the empty check in Datenlesen.
        If txtSYSProxyPassword.Text <> "" Then

            r("ProxyPassword") = strEncrypt(txtSYSProxyPassword.Text)

        Else

            r("ProxyPassword") = ""

        End If

        r("ProxyDomain") = txtSYSProxyDomain.Text

        ' Stores the numeric Int64 code from ValueMember, for example 2 for Negotiate.
        r("ProxyAuthType") = cmbAuthentifizierungstyp.SelectedValue

        ' The shared values are reloaded from the row just filled. The password is decrypted
        ' again, so the shared value holds the same plain text that Datenlesen shows.
        strSYSProxyServer = r("ProxyServer")
        strSYSProxyUser = r("ProxyUser")

        strSYSProxyPassword = r("ProxyPassword")
        If strSYSProxyPassword <> "" Then strSYSProxyPassword = strDecrypt(strSYSProxyPassword)

        strSYSProxyDomain = r("ProxyDomain")
        strSYSProxyAuthType = r("ProxyAuthType")


        strSQL = "SELECT IDProxy, ProxyServer, ProxyUser, ProxyPassword, ProxyDomain, ProxyAuthType"
        strSQL += " FROM vgProxy"


        Try
            oleAdapter = New OleDb.OleDbDataAdapter(strSQL, oleConnection)
            ' The command builder derives the INSERT and UPDATE statements from this SELECT, so
            ' the key column IDProxy must stay in the column list.
            Dim oleCommandB As New OleDb.OleDbCommandBuilder(oleAdapter)
            oleAdapter.InsertCommand = oleCommandB.GetInsertCommand
            oleAdapter.UpdateCommand = oleCommandB.GetUpdateCommand

            ' Sends the row according to its RowState: a row added above becomes an INSERT, and a
            ' changed existing row becomes an UPDATE.
            oleAdapter.Update(tabProxy)
            tabProxy.AcceptChanges()

            oleCommandB.Dispose()
            oleAdapter.Dispose()
        Catch ex As Exception

            ' The row was not saved, so the snapshot is restored and the function returns False.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            strSYSProxyServer = altProxy(0)
            strSYSProxyUser = altProxy(1)
            strSYSProxyPassword = altProxy(2)
            strSYSProxyDomain = altProxy(3)
            strSYSProxyAuthType = altProxy(4)
            oleConnection.Close()
            oleConnection.Dispose()
            Return bolReturn

        Finally

        End Try

        oleConnection.Close()
        oleConnection.Dispose()

        ' True is returned once the record has been read and written, so the form closes.
        bolReturn = True

        Return bolReturn


    End Function
#End Region

#Region " Form "

    ''' <summary>
    ''' DropDownFill must run before Datenlesen; otherwise the saved code set as SelectedValue would
    ''' have no bound item to select.
    ''' </summary>
    Private Sub frmOPTKonfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bolAufbau = True

        Call DropDownFill()
        Call Datenlesen()

        bolAufbau = False
    End Sub

    Private Sub butSchreiben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSchreiben.Click
        ' When saving fails, the form stays open so the entries can be corrected.
        If Datenschreiben() = True Then Me.Close()
    End Sub

    Private Sub butBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBeenden.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Entering a server while Anonymous (0) is selected switches the type to Basic (1). That
    ''' selection change also runs the combo box handler, which marks the combo box red.
    ''' </summary>
    Private Sub txtSYSProxyServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSYSProxyServer.TextChanged

        If bolAufbau = False Then
            txtSYSProxyServer.ForeColor = Color.Red
            butSchreiben.Enabled = True

            If txtSYSProxyServer.Text <> "" Then

                If cmbAuthentifizierungstyp.SelectedValue = 0 Then

                    cmbAuthentifizierungstyp.SelectedValue = 1L

                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the server box: the first edit after loading marks the field and enables
    ''' saving.
    ''' </summary>
    Private Sub txtSYSProxyUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSYSProxyUser.TextChanged
        If bolAufbau = False Then
            txtSYSProxyUser.ForeColor = Color.Red
            butSchreiben.Enabled = True

        End If
    End Sub


    Private Sub txtSYSProxyPassword2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSYSProxyPassword2.TextChanged

        If bolAufbau = False Then
            txtSYSProxyPassword2.ForeColor = Color.Red
            butSchreiben.Enabled = True

        End If
    End Sub

    Private Sub txtSYSProxyPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSYSProxyPassword.TextChanged

        If bolAufbau = False Then
            txtSYSProxyPassword.ForeColor = Color.Red
            butSchreiben.Enabled = True

        End If
    End Sub

    Private Sub txtSYSProxyDomain_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSYSProxyDomain.TextChanged

        If bolAufbau = False Then
            txtSYSProxyDomain.ForeColor = Color.Red
            butSchreiben.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Choosing Anonymous (0) clears the user, both password boxes and the domain. Each of these
    ''' clears runs its own TextChanged handler, so those fields turn red as well.
    ''' </summary>
    Private Sub cmbAuthentifizierungstyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAuthentifizierungstyp.SelectedIndexChanged
        If bolAufbau = False Then

            sender.ForeColor = Color.Red
            butSchreiben.Enabled = True

            If cmbAuthentifizierungstyp.SelectedValue = 0 Then

                txtSYSProxyUser.Text = ""
                txtSYSProxyPassword.Text = ""
                txtSYSProxyPassword2.Text = ""
                txtSYSProxyDomain.Text = ""

            End If

        End If
    End Sub

#End Region


End Class
