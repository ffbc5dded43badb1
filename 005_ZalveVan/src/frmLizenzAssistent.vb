' Runs a two-tab licence wizard. The Lizenzkey tab takes a key, checks its length and decrypted
' form locally, then asks RENBEDORService for the licence data. The Aktivierung tab then activates
' online, deactivates, or lets the user type every key by hand for offline activation. Which tab
' is shown first is decided once, on the first Activated event, from bolLizenzEdit and the shared
' licence state that LizenzDatenlesen refreshes. Results reach the caller through aktLizenzPur, so
' the caller must assign it before showing the form; FormClosing reads it on every close.
Option Strict Off
Option Explicit On

Imports System.Web
Imports Infragistics.Win

Public Class frmLizenzAssistent
    Public bolStart As Boolean
    Public WithEvents EAR As New EmbeddedAssemblyResolverClass
    ''' <summary>
    ''' Result object shared with the caller. This form sets Status to Close, KeinZalveVan, Erfolg,
    ''' Deaktiviert or empty, and FormClosing turns an empty Status into Close.
    ''' </summary>
    Public aktLizenzPur As clsLizenzPur
    ''' <summary>
    ''' Set by the caller before showing the form. False opens on key entry. True loads the stored
    ''' licence and, if it is valid, opens on the Aktivierung tab in deactivation mode.
    ''' </summary>
    Public bolLizenzEdit As Boolean = False
    Dim bolAufbau As Boolean
    ''' <summary>
    ''' Lets the Activated handler run its setup only once. Later activations, such as returning
    ''' from the modal proxy dialog, must not reset the tabs the user is on.
    ''' </summary>
    Dim bolFirstTime As Boolean = True
    Dim bolManuelleAktivierung As Boolean = False
    ''' <summary>
    ''' Chosen once in the Activated handler, this decides whether butTab2Aktivieren calls
    ''' MakeDeAktivieren or MakeAktivieren.
    ''' </summary>
    Dim bolDeAktivierung As Boolean = False


    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.RENBEDORIcon

    End Sub


    ''' <summary>
    ''' Chooses the starting tab. For a new key, only the Lizenzkey tab is shown. When editing a
    ''' valid stored licence, the Aktivierung tab is filled from the shared strSYS values and
    ''' switched to deactivation. When editing with no valid licence, it falls back to key entry and
    ''' blanks the shared licence values.
    ''' </summary>
    Private Sub frmLizenzAssistent_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so every activation after the first
        ' exits here.
        If bolFirstTime Then
            bolFirstTime = False
        Else
            Exit Sub
        End If

        If bolLizenzEdit = False Then

            tabGesamt.Tabs("Lizenzkey").Visible = True
            tabGesamt.Tabs("Lizenzkey").Enabled = True

            tabGesamt.Tabs("Aktivierung").Visible = False
            tabGesamt.Tabs("Aktivierung").Enabled = False

            butTab2Abbruch.Visible = False
            txtTab1Lizenzkey.Focus()

        Else
            ' Refreshes the shared licence state for intSYSAPPInt. The branch below depends on
            ' bolSYSLizenzGueltig as it stands after this call.
            LizenzDatenlesen(intSYSAPPInt)
            If bolSYSLizenzGueltig = True Then
                tabGesamt.Tabs("Lizenzkey").Visible = False
                tabGesamt.Tabs("Lizenzkey").Enabled = False

                tabGesamt.Tabs("Aktivierung").Visible = True
                tabGesamt.Tabs("Aktivierung").Enabled = True

                butTab2Abbruch.Visible = True
                txtTab2Name.Focus()

                Datenlesen()

                txtTab2Name.Text = strSYSKunde
                txtTab2Ort.Text = strSYSOrt
                txtTab2Lizenzkey.Text = strSYSLizenzkey
                txtTab2Registrierung.Text = strSYSRegistrierkey
                txtTab2Freischaltung.Text = strSYSFreischaltkey
                txtTab2LizenzkeyZusatz.Text = strSYSLizenzkeyZusatz

                ' From here on, the main Aktivierung button deactivates instead of activating. Its
                ' caption and image are changed to match.
                bolDeAktivierung = True

                butTab2Aktivieren.Text = "Deaktivieren"
                butTab2Aktivieren.Appearance.Image = My.Resources.picProtectErrInternet32

            Else
                tabGesamt.Tabs("Lizenzkey").Visible = True
                tabGesamt.Tabs("Lizenzkey").Enabled = True

                tabGesamt.Tabs("Aktivierung").Visible = False
                tabGesamt.Tabs("Aktivierung").Enabled = False

                butTab2Abbruch.Visible = False
                txtTab1Lizenzkey.Focus()

                ' Blanks the shared licence values so the key-entry path starts from empty data
                ' rather than from an invalid stored licence.
                strSYSKunde = ""
                strSYSOrt = ""
                strSYSLizenzkey = ""
                strSYSRegistrierkey = ""
                strSYSFreischaltkey = ""
                strSYSLizenzkeyZusatz = ""
                intSYSLizenznummer = 0
                intSYSLizenzart = 0
                intSYSIDProduktgruppe = 0
                strSYSIDLizenzen = ""

            End If
        End If
        ' The manual-activation controls stay hidden in every start mode. They appear only after a
        ' service failure or when the user chooses manual activation.
        butTab1ManuelleAktivierung.Visible = False
        butTab2AktivierungErstellen.Visible = False
        butTab2ManuelleAktivierung.Visible = False
        butAppClipboardLizenz.Visible = False
    End Sub

    Private Sub frmLizenzAssistent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the machine ID when the form loads. butTab2AktivierungErstellen may later
        ' overwrite it with the ID read back from a generated registration key.
        txtTab2IDMachine.Text = GetMachineID()
    End Sub

    ''' <summary>
    ''' Runs on every close path. Only an empty Status becomes Close, so Erfolg, Deaktiviert or
    ''' KeinZalveVan survive. For example, butTab2Abbruch sets Status to empty and then closes, so
    ''' the caller sees Close.
    ''' </summary>
    Private Sub frmLizenzAssistent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If aktLizenzPur.Status = "" Then
            aktLizenzPur.Status = "Close"
        End If
    End Sub

    Private Sub Datenlesen()

    End Sub

    ''' <summary>
    ''' Opens the proxy configuration modally. ShowDialog blocks, so ProxyDatenlesen rereads the
    ''' settings only after the dialog closes, and the next service call uses them.
    ''' </summary>
    Private Sub butTab1Proxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Proxy.Click
        Dim frmNew As New frmOPTKonfiguration
        frmNew.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        frmNew.MaximizeBox = False
        frmNew.MinimizeBox = False
        frmNew.ShowInTaskbar = False
        frmNew.ControlBox = False
        frmNew.StartPosition = FormStartPosition.CenterParent
        frmNew.ShowDialog(Me)
        ProxyDatenlesen()
    End Sub

    Private Sub butTab1Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Abbruch.Click
        aktLizenzPur.Status = "Close"
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the entered key locally, then fetches its licence data from the service. On
    ''' success, the Aktivierung tab is filled and shown, and Status is reset to empty. On a
    ''' connection failure, manual activation is offered instead.
    ''' </summary>
    Private Sub butTab1Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1Weiter.Click
        Dim strLizenzkey As String = ""
        Dim curValue As Integer
        Dim bolLizenzkeyIstUngueltig As Boolean
        Dim strKeyDecrypted As String

        ' With no value at all, it returns silently, without the invalid-key message.
        If IsNothing(txtTab1Lizenzkey.Value) Then
            Exit Sub
        End If
        strLizenzkey = txtTab1Lizenzkey.Text
        curValue = strLizenzkey.Length
        ' Only a 35-character entry goes on to be checked. Any other length, for example 34, ends
        ' at the invalid-key message in the Else branch.
        If curValue = 35 Then
            Dim strAktivierung As String = ""

            strKeyDecrypted = ""
            strKeyDecrypted = GetKeyDecrypted(strLizenzkey)

            bolLizenzkeyIstUngueltig = False
            If CheckKey(strKeyDecrypted) = False Then
                bolLizenzkeyIstUngueltig = True
            End If
            ' A space in the decrypted text marks the key invalid even when CheckKey accepts it.
            If InStr(strKeyDecrypted, " ") > 0 Then
                bolLizenzkeyIstUngueltig = True
            End If

            If bolLizenzkeyIstUngueltig = True Then
                MsgBox("Der eingetragene Lizenzkey ist ungültig!", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim LizenzkeyDetail As LizenzkeyDetail = GetLizenzkeyDetail(strKeyDecrypted)

            Me.Cursor = Cursors.WaitCursor

            Dim FSVS As RENBEDORService

            Dim LizenzWebDetail As LizenzWebDetail

            Try
                FSVS = New RENBEDORService
                ' Sends the key as the user entered it, encrypted with strEncrypt, not the
                ' decrypted form used in the local checks.
                LizenzWebDetail = FSVS.ShowLicense(strEncrypt(strLizenzkey))
                FSVS.Dispose()
                Me.Cursor = Cursors.Default
            Catch ex As Exception
                MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbCrLf & vbCrLf & _
                       "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen oder führen sie die Aktivierung manuell durch.", MsgBoxStyle.Critical)
                ' Status "KeinZalveVan" tells the caller that the service could not be reached.
                ' Manual activation is offered as the fallback.
                aktLizenzPur.Status = "KeinZalveVan"
                butTab1ManuelleAktivierung.Visible = True
                Me.Cursor = Cursors.Default
                FSVS.Dispose()
                Exit Sub
            End Try

            Try
                ' A non-empty strMeldung from the service is shown as is and ends the step,
                ' leaving the form on the key tab.
                If LizenzWebDetail.strMeldung <> "" Then
                    MsgBox(LizenzWebDetail.strMeldung, , Me.Text)
                    Exit Sub
                Else
                    txtTab2Name.Text = LizenzWebDetail.strKunde
                    txtTab2Ort.Text = LizenzWebDetail.strOrt
                    txtTab2Lizenzkey.Text = LizenzWebDetail.strLizenzkey

                    aktLizenzPur.Name = LizenzWebDetail.strKunde
                    aktLizenzPur.Ort = LizenzWebDetail.strOrt
                    aktLizenzPur.Lizenzkey = LizenzWebDetail.strLizenzkey
                    aktLizenzPur.LizenzkeyZusatz = LizenzWebDetail.strLizenzkeyZusatz
                    ' Lizenzart is set to Einzel on every path in this form.
                    aktLizenzPur.Lizenzart = "Einzel"

                    Dim Lizenz As LizenzDetail = _
                    GetLizenzGesamtDetail(LizenzWebDetail.strKunde, _
                                          LizenzWebDetail.strOrt, _
                                          LizenzWebDetail.strLizenzkey, _
                                          LizenzWebDetail.strRegistrierkey, _
                                          LizenzWebDetail.strFreischaltkey, _
                                          LizenzWebDetail.strLizenzkeyZusatz)

                    ' Validity dates are copied only when GetLizenzGesamtDetail returns no
                    ' message. Otherwise aktLizenzPur keeps its earlier dates.
                    If Lizenz.strMeldung = "" Then
                        aktLizenzPur.GueltigAb = Lizenz.datGueltigAb
                        aktLizenzPur.GueltigBis = Lizenz.datGueltigBis
                    Else
                    End If

                    ' Resetting Status to empty means a later close reports Close through
                    ' FormClosing, unless an activation has set Erfolg first.
                    aktLizenzPur.Status = ""

                    ' Layout is suspended while the tabs are swapped, so the switch is drawn once
                    ' when ResumeLayout runs.
                    Me.SuspendLayout()

                    tabGesamt.Tabs("Lizenzkey").Visible = False
                    tabGesamt.Tabs("Lizenzkey").Enabled = False

                    tabGesamt.Tabs("Aktivierung").Visible = True
                    tabGesamt.Tabs("Aktivierung").Enabled = True

                    Me.Refresh()
                    Me.ResumeLayout()


                    Me.Cursor = Cursors.Default

                End If
            Catch ex As Exception
                ' Any error while filling the fields or computing the licence is shown in full,
                ' and the form stays on the current tab.
                MsgBox(ex.ToString, , Me.Text)
            End Try
        Else
            MsgBox("Der eingetragene Lizenzkey ist ungültig!", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Switches to the Aktivierung tab in manual mode. The key fields become editable, and the
    ''' buttons to create an activation key, copy it and activate offline appear. The online
    ''' activation button is hidden.
    ''' </summary>
    Private Sub butTab1ManuelleAktivierung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab1ManuelleAktivierung.Click
        bolManuelleAktivierung = True
        Me.SuspendLayout()

        tabGesamt.Tabs("Lizenzkey").Visible = False
        tabGesamt.Tabs("Lizenzkey").Enabled = False

        tabGesamt.Tabs("Aktivierung").Visible = True
        tabGesamt.Tabs("Aktivierung").Enabled = True

        txtTab2Name.ReadOnly = False
        txtTab2Ort.ReadOnly = False
        txtTab2Lizenzkey.ReadOnly = False
        txtTab2Freischaltung.ReadOnly = False
        txtTab2Registrierung.ReadOnly = False
        txtTab2LizenzkeyZusatz.ReadOnly = False

        butTab2AktivierungErstellen.Visible = True
        butTab2ManuelleAktivierung.Visible = True
        butAppClipboardLizenz.Visible = True

        butTab2Abbruch.Visible = True
        butTab2Aktivieren.Visible = False

        ' If the key tab holds a key that decodes cleanly, it is carried over so the user need not
        ' retype it.
        If txtTab1Lizenzkey.Text <> "" Then
            Dim strLizenzkey As String = ""
            Dim curValue As Integer
            Dim bolLizenzkeyIstUngueltig As Boolean
            Dim strKeyDecrypted As String

            strLizenzkey = txtTab1Lizenzkey.Text
            curValue = strLizenzkey.Length
            ' Only a 29-character entry is considered here. Any other length leaves the
            ' Aktivierung licence key field unchanged, without a message.
            If curValue = 29 Then
                Dim strAktivierung As String = ""

                strKeyDecrypted = ""
                strKeyDecrypted = GetKeyDecrypted(strLizenzkey)

                bolLizenzkeyIstUngueltig = False
                If CheckKey(strKeyDecrypted) = False Then
                    bolLizenzkeyIstUngueltig = True
                End If
                If InStr(strKeyDecrypted, " ") > 0 Then
                    bolLizenzkeyIstUngueltig = True
                End If

                If bolLizenzkeyIstUngueltig = False Then
                    txtTab2Lizenzkey.Text = txtTab1Lizenzkey.Text
                End If
            End If
        End If

        Me.Refresh()
        Me.ResumeLayout()

        txtTab2Name.Focus()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Leaves Status empty, so FormClosing reports Close to the caller.
    ''' </summary>
    Private Sub butTab2Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2Abbruch.Click
        aktLizenzPur.Status = ""
        Me.Close()

    End Sub

    ''' <summary>
    ''' Both actions share one button. bolDeAktivierung, fixed on first activation, picks the
    ''' action.
    ''' </summary>
    Private Sub butTab2Aktivieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2Aktivieren.Click
        If bolDeAktivierung = True Then
            MakeDeAktivieren()
        Else
            MakeAktivieren()
        End If
    End Sub

    ''' <summary>
    ''' Online activation. It builds a registration key from name, place and licence key, sends them
    ''' to AktivateLicense, and then checks the returned registration and unlock keys with
    ''' GetLizenzGesamtDetail. Only a valid result is stored. Then Status becomes Erfolg, the shared
    ''' state is reloaded and the form closes.
    ''' </summary>
    Private Sub MakeAktivieren()
        Dim RegKeyDetail As MakeKeyDetail = MakeRegistrierkey(txtTab2Name.Text, txtTab2Ort.Text, txtTab2Lizenzkey.Text)
        Dim RENBEDOR As RENBEDORService
        Dim LizenzWebDetail As LizenzWebDetail

        Me.Cursor = Cursors.WaitCursor
        RENBEDOR = New RENBEDORService

        Try
            LizenzWebDetail = RENBEDOR.AktivateLicense(txtTab2Name.Text, txtTab2Ort.Text, txtTab2Lizenzkey.Text, RegKeyDetail.strKey)
            Me.Cursor = Cursors.Default
            RENBEDOR.Dispose()
        Catch ex As Exception
            MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbCrLf & vbCrLf & _
                "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen.", MsgBoxStyle.Critical)
            ' On a connection failure, the manual-activation controls are revealed, so the user
            ' can finish offline without leaving the tab.
            butTab2AktivierungErstellen.Visible = True
            butTab2ManuelleAktivierung.Visible = True
            butAppClipboardLizenz.Visible = True
            Me.Cursor = Cursors.Default
            RENBEDOR.Dispose()
            Exit Sub
        End Try

        ' A service message ends the attempt with the form still open. Nothing has been stored at
        ' this point.
        If LizenzWebDetail.strMeldung <> "" Then
            MsgBox(LizenzWebDetail.strMeldung, , Me.Text)
            Exit Sub
        Else
            Dim Lizenz As LizenzDetail = GetLizenzGesamtDetail(txtTab2Name.Text, txtTab2Ort.Text, txtTab2Lizenzkey.Text, _
                                                               LizenzWebDetail.strRegistrierkey, _
                                                               LizenzWebDetail.strFreischaltkey, LizenzWebDetail.strLizenzkeyZusatz)
            If Lizenz.strMeldung <> "" Then
                MsgBox(Lizenz.strMeldung, MsgBoxStyle.Critical)
                Exit Sub
            Else
                If Lizenz.bolGueltig = True Then
                    ' LizenzDatenschreiben stores the licence. If it returns False, no message is
                    ' shown and the form stays open.
                    If LizenzDatenschreiben(txtTab2Name.Text, txtTab2Ort.Text, Lizenz) Then
                        MsgBox("Die Lizenz wurde erfolgreich aktiviert!", vbInformation, "RENBEDOR")
                        aktLizenzPur.Name = txtTab2Name.Text
                        aktLizenzPur.Ort = txtTab2Ort.Text
                        aktLizenzPur.Lizenzkey = Lizenz.Lizenzkey
                        aktLizenzPur.Lizenzart = "Einzel"
                        aktLizenzPur.Status = "Erfolg"
                        ' Reloads the shared licence state so the rest of the program sees the new
                        ' licence once this form has closed.
                        LizenzDatenlesen(intSYSAPPInt)
                        Me.Close()
                    End If
                Else
                    MsgBox(Lizenz.strMeldung, MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks the service to deactivate the licence shown, passing all five key fields. Only a True
    ''' reply clears the fields and removes the local licence with LizenzLoeschen. The caller then
    ''' gets Status Deaktiviert and the shared state is reloaded.
    ''' </summary>
    Private Sub MakeDeAktivieren()
        Me.Cursor = Cursors.WaitCursor
        Dim RENBEDOR As New RENBEDORService
        Dim bolDeAktivieren As Boolean = False
        Try
            bolDeAktivieren = RENBEDOR.DeAktivateAppLicense(txtTab2Name.Text, txtTab2Ort.Text, txtTab2Lizenzkey.Text, txtTab2Registrierung.Text, txtTab2Freischaltung.Text)
            Me.Cursor = Cursors.Default
            RENBEDOR.Dispose()
        Catch ex As Exception
            MsgBox("Die Verbindung mit dem RENBEDOR-Service konnte nicht hergestellt werden." & vbCrLf & vbCrLf & _
                "Falls Sie einen Proxy-Server verwenden, überprüfen Sie bitte die Daten unter Proxy Einstellungen.", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            RENBEDOR.Dispose()
            Exit Sub
        End Try

        If bolDeAktivieren = True Then
            Dim strNachricht As String = ""

            ' The fields are cleared as soon as the service confirms, even if LizenzLoeschen then
            ' returns False and the form stays open.
            txtTab2Name.Text = ""
            txtTab2Ort.Text = ""
            txtTab2Lizenzkey.Text = ""
            txtTab2Registrierung.Text = ""
            txtTab2Freischaltung.Text = ""
            txtTab2LizenzkeyZusatz.Text = ""

            If LizenzLoeschen() = True Then
                MsgBox("Die Lizenz wurde deaktiviert!", vbInformation, "RENBEDOR")
                aktLizenzPur.Name = ""
                aktLizenzPur.Ort = ""
                aktLizenzPur.Lizenzkey = ""
                aktLizenzPur.Lizenzart = "Einzel"
                aktLizenzPur.Status = "Deaktiviert"
                LizenzDatenlesen(intSYSAPPInt)
                Me.Cursor = Cursors.Default
                Me.Close()
            End If

        Else
            ' The service refused, so the fields and the local licence stay as they were.
            MsgBox("Die Lizenz konnte nicht deaktiviert werden!", vbCritical, "RENBEDOR")
        End If
        ' Resets the cursor on every path that did not close the form, including a False return
        ' from LizenzLoeschen.
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' Creates the registration key for manual activation and shows it in frmInfoManuell for the
    ''' user to pass on.
    ''' </summary>
    Private Sub butTab2AktivierungErstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2AktivierungErstellen.Click
        ' An existing registration key is never replaced, so the user must clear the field to
        ' generate a new one.
        If txtTab2Registrierung.Text <> "" Then
            Exit Sub
        End If
        Dim RegKeyDetail As MakeKeyDetail = MakeRegistrierkey(txtTab2Name.Text, txtTab2Ort.Text, txtTab2Lizenzkey.Text)
        ' If MakeRegistrierkey reports a problem, the registration, unlock and machine ID fields
        ' are blanked so no partial data can be copied.
        If RegKeyDetail.strMeldung <> "" Then
            MsgBox(RegKeyDetail.strMeldung)
            txtTab2Registrierung.Text = ""
            txtTab2Freischaltung.Text = ""
            txtTab2IDMachine.Text = ""
            Exit Sub
        Else
            txtTab2Registrierung.Text = RegKeyDetail.strKey
            ' The new key is decoded again so the machine ID shown is the one inside the key. It
            ' replaces the value set at load.
            Dim strRegistrierkey As String = GetKeyDecrypted2(txtTab2Registrierung.Text)

            Dim RegKeyDetail2 As RegistrierkeyDetail = GetRegistrierkeyDetail(strRegistrierkey)
            txtTab2IDMachine.Text = RegKeyDetail2.intHDNrGesamt

            ' The same text block as the clipboard button builds, but with Einzelbezug in the
            ' heading.
            Dim strUser As String = "Registrierungsdaten Einzelbezug" & vbCrLf
            strUser &= "Kundenname: " & txtTab2Name.Text & vbCrLf
            strUser &= "Ort: " & txtTab2Ort.Text & vbCrLf
            strUser &= "Lizenzschlüssel: " & txtTab2Lizenzkey.Text & vbCrLf
            strUser &= "Aktivierungsschlüssel: " & txtTab2Registrierung.Text & vbCrLf
            strUser &= "Rechner ID: " & txtTab2IDMachine.Text & vbCrLf

            Dim frmNew As New frmInfoManuell
            frmNew.strAktivierungsdaten = strUser
            frmNew.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            frmNew.MaximizeBox = False
            frmNew.MinimizeBox = False
            frmNew.ShowInTaskbar = False
            frmNew.ControlBox = False
            frmNew.StartPosition = FormStartPosition.CenterParent
            frmNew.ShowDialog(Me)
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Copies the manual-activation data as plain text. A registration key must exist first, either
    ''' generated by butTab2AktivierungErstellen or typed by the user.
    ''' </summary>
    Private Sub butAppClipboardLizenz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAppClipboardLizenz.Click
        If txtTab2Registrierung.Text = "" Then
            MsgBox("Bitte erstellen Sie zuerst die Aktivierung!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim strUser As String = "Registrierungsdaten" & vbCrLf
        strUser &= "Kundenname: " & txtTab2Name.Text & vbCrLf
        strUser &= "Ort: " & txtTab2Ort.Text & vbCrLf
        strUser &= "Lizenzschlüssel: " & txtTab2Lizenzkey.Text & vbCrLf
        strUser &= "Aktivierungsschlüssel: " & txtTab2Registrierung.Text & vbCrLf
        strUser &= "Rechner ID: " & txtTab2IDMachine.Text & vbCrLf
        Clipboard.SetDataObject(strUser)
    End Sub

    ''' <summary>
    ''' Completes activation offline from keys the user typed. All six fields are required, and the
    ''' missing ones are listed together in one message. The licence key must pass the same
    ''' decryption checks as on the key tab. GetLizenzGesamtDetail must then accept the full set
    ''' before it is stored.
    ''' </summary>
    Private Sub butTab2ManuelleAktivierung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTab2ManuelleAktivierung.Click
        Dim bolFehler = False
        Dim Felder As String = ""

        If txtTab2Name.Text = "" Then
            Felder &= "Kundenname" & vbCrLf
            bolFehler = True
        End If
        If txtTab2Ort.Text = "" Then
            Felder &= "Ort" & vbCrLf
            bolFehler = True
        End If
        If txtTab2Lizenzkey.Text = "" Then
            Felder &= "Lizenzschlüssel" & vbCrLf
            bolFehler = True
        End If
        If txtTab2Registrierung.Text = "" Then
            Felder &= "Aktivierung" & vbCrLf
            bolFehler = True
        End If
        If txtTab2Freischaltung.Text = "" Then
            Felder &= "Freischaltung" & vbCrLf
            bolFehler = True
        End If
        ' The Zusatz field is required too. Leaving only it blank still blocks activation.
        If txtTab2LizenzkeyZusatz.Text = "" Then
            Felder &= "Lizenzschlüssel Zusatz" & vbCrLf
            bolFehler = True
        End If
        If bolFehler = True Then
            MsgBox("Folgende Felder müssen ausgefüllt werden:" & vbCrLf & vbCrLf & Felder, MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim strLizenzkeyDecrypted As String = GetKeyDecrypted(txtTab2Lizenzkey.Text)


        Dim bolLizenzkeyIstUngueltig As Boolean = False
        If CheckKey(strLizenzkeyDecrypted) = False Then
            bolLizenzkeyIstUngueltig = True
        End If
        If InStr(strLizenzkeyDecrypted, " ") > 0 Then
            bolLizenzkeyIstUngueltig = True
        End If

        If bolLizenzkeyIstUngueltig = True Then
            MsgBox("Ungültiger Lizenzschlüssel!" & vbCrLf & vbCrLf & _
                   "Die eingegebenen Daten müssen mit den Registrierungsdaten übereinstimmen!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim LizenzkeyDetail As LizenzkeyDetail = GetLizenzkeyDetail(strLizenzkeyDecrypted)

        ' The typed registration and unlock keys are checked together with name, place and licence
        ' key. A mismatch in any one of them produces strMeldung below.
        Dim Lizenz As LizenzDetail = GetLizenzGesamtDetail(txtTab2Name.Text, _
                                                           txtTab2Ort.Text, _
                                                           txtTab2Lizenzkey.Text, _
                                                           txtTab2Registrierung.Text, _
                                                           txtTab2Freischaltung.Text, _
                                                           txtTab2LizenzkeyZusatz.Text)

        ' Adds a reminder that the typed data must match the registration data exactly.
        If Lizenz.strMeldung <> "" Then
            MsgBox(Lizenz.strMeldung & vbCrLf & vbCrLf & "Die eingegebenen Daten müssen mit den Registrierungsdaten übereinstimmen!", MsgBoxStyle.Critical)
            Exit Sub
        Else
            If Lizenz.bolGueltig = True Then
                If LizenzDatenschreiben(txtTab2Name.Text, txtTab2Ort.Text, Lizenz) Then
                    MsgBox("Die Lizenz wurde erfolgreich aktiviert!", vbInformation, "RENBEDOR")
                    aktLizenzPur.Name = txtTab2Name.Text
                    aktLizenzPur.Ort = txtTab2Ort.Text
                    aktLizenzPur.Lizenzkey = Lizenz.Lizenzkey
                    aktLizenzPur.Lizenzart = "Einzel"
                    aktLizenzPur.Status = "Erfolg"
                    ' Status Erfolg survives FormClosing, so the caller sees the successful
                    ' activation.
                    Me.Close()
                End If
            Else
                MsgBox(Lizenz.strMeldung, MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

    End Sub
End Class
