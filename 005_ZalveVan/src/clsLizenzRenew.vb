' Runs the licence reactivation wizard and reports through CurrentLizenzRenew whether it ended
' with a reactivated licence. The constructor calls Connect, which sets the program-wide database
' path, connection strings, machine ID and workstation name. Connect stops early if the database
' file is missing or the account cannot write to folder or file. Otherwise InitializeLizenzen
' clears the program-wide licence variables, creates fresh dtProxy and dtLizenzen tables, shows
' the wizard modally and reads the Status the wizard wrote into a shared clsLizenzPur. Dispose
' later releases those two tables.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Xml.Serialization

Public Class clsLizenzRenew

    Implements IDisposable
    Protected disposed As Boolean = False

    Private c_strAPPName As String = ""
    Public Property CurrentAPPName As String
        Private Set(ByVal Value As String)
            c_strAPPName = Value
        End Set
        Get
            CurrentAPPName = c_strAPPName
        End Get
    End Property

    ''' <summary>
    ''' Becomes True only when the wizard reports "ReAktiviert"; it stays False on an early exit
    ''' from Connect or with any other status.
    ''' </summary>
    Private c_bolLizenzRenew As Boolean = False
    Public Property CurrentLizenzRenew As Boolean
        Private Set(ByVal Value As Boolean)
            c_bolLizenzRenew = Value
        End Set
        Get
            CurrentLizenzRenew = c_bolLizenzRenew
        End Get
    End Property


    Public Sub New(ByVal strAPPName As String)
        c_strAPPName = strAPPName

        If c_strAPPName <> "" Then
            Call Connect()
        End If

    End Sub

    'User-code: Destroy-Stuff
    Public Sub Dispose() Implements IDisposable.Dispose

        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

        ' Check to see if Dispose has already been called.
        If Me.disposed Then
            Return
        End If


        If disposing Then
            ' Dispose managed resources.
        End If

        ' Clean up unmanaged resources...
        Try
            ' Disposes the tables InitializeLizenzen created; exceptions, such as from a table
            ' that was never created, are ignored so the instance is still marked disposed.
            dtProxy.Dispose()
            dtLizenzen.Dispose()
        Catch ex As Exception

        End Try

        Call Disconnect()

        ' Note that Dispose has been called.
        Me.disposed = True


    End Sub


    Private Sub Connect()

        ' Exceptions inside this block are swallowed; unlike the explicit exits, an error here
        ' still lets the wizard run.
        Try
            strSYSDBPfad = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & c_strAPPName

            strConnectionRead = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Mode=Read|Share Exclusive;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"
            strConnectionWrite = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"

            'Wenn in BDE nicht vorhanden, dann an Initialisierung gleich raus
            If File.Exists(strSYSDBPfad & "\" & "RENBEDORLic.fgd") = False Then Exit Sub

            ' Only reached when the database file exists, so a missing file leaves strSYSMachineID
            ' and strSYSArbeitsplatz at whatever they held before.
            strSYSMachineID = GetMachineID()

            Dim strUser As String
            strUser = ""
            strUser = System.Environment.MachineName & "\" & System.Environment.UserName

            ' Workstation names over 200 characters are cut to their first 200.
            If strUser.Length > 200 Then
                strUser = strUser.Substring(0, 200)
            End If

            strSYSArbeitsplatz = strUser

            If strSYSDBPfad <> "" Then

                'Testen ob Schreibrechte im Pfad und im File vorhanden sind
                Dim aktRights As AccessRightsDetail
                Dim bolRights As Boolean

                bolRights = True

                aktRights = CheckAccountRights(strSYSDBPfad)

                If aktRights.bolFullControl = False And aktRights.bolWrite = False Then
                    bolRights = False
                End If

                aktRights = CheckAccountRights(strSYSDBPfad & "\" & "RENBEDORLic.fgd")

                If aktRights.bolFullControl = False And aktRights.bolWrite = False Then
                    bolRights = False
                End If

                ' Any lacking right on the folder or the file shows the warning and skips the
                ' wizard, leaving CurrentLizenzRenew False.
                If bolRights = False Then
                    MessageBox.Show("Die Software kann nicht verwendet werden, da Sie keine Schreiberechte für den Datenordener und/oder den Datenfile besitzen!", "Schreiberechte nicht vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

            End If

        Catch ex As Exception

        End Try

        'Hauptinitialisierung ab hier
        'ab in den Lizenz-Assistenten
        Call InitializeLizenzen()

    End Sub

    Private Sub InitializeLizenzen()

        ' Processes pending messages so the UI is updated before the topmost modal wizard appears.
        System.Windows.Forms.Application.DoEvents()

        dtProxy = New DataTable()
        dtLizenzen = New DataTable()

        ' Clears the program-wide licence values so the wizard starts without data from an earlier
        ' run.
        strSYSKunde = ""
        strSYSOrt = ""
        strSYSLizenzkey = ""
        strSYSRegistrierkey = ""
        strSYSFreischaltkey = ""
        intSYSLizenzart = 0
        intSYSIDProduktgruppe = 0
        intSYSLizenznummer = 0
        strSYSIDLizenzen = ""
        bolSYSLizenzGueltig = False

        Dim aktLizenzPur As clsLizenzPur
        Dim LizenzForm As frmLizenzAssistentReAktivieren

        LizenzForm = New frmLizenzAssistentReAktivieren
        LizenzForm.bolStart = True

        ' The same instance is given to the form and read after ShowDialog; the form reports its
        ' outcome by setting Status.
        aktLizenzPur = New clsLizenzPur("", "", "", "", "")
        LizenzForm.aktLizenzPur = aktLizenzPur


        ' Borderless, topmost and without a control box, the wizard can only be left through its
        ' own buttons.
        LizenzForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

        LizenzForm.MaximizeBox = False
        LizenzForm.MinimizeBox = False
        LizenzForm.ShowInTaskbar = True
        LizenzForm.ControlBox = False
        LizenzForm.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        LizenzForm.TopMost = True
        LizenzForm.ShowDialog()


        Dim strStatus As String = ""

        strStatus = aktLizenzPur.Status

        ' Only "ReAktiviert" counts; any other Status, including Nothing when the form set none,
        ' leaves the flag False.
        Select Case strStatus
            Case "ReAktiviert"
                c_bolLizenzRenew = True
        End Select


    End Sub

    Private Sub Disconnect()

    End Sub

    Private Function GetFormByName(ByVal FormName As String) As Form
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly

        ' Prefixes the assembly name, so "frmX" becomes "<assembly>.frmX"; lookup ignores case and
        ' throws when no such type exists.
        Dim strTypeAssemblyQualifiedName As String = asm.GetName().Name & "." & FormName

        Return CType(Activator.CreateInstance(Type.GetType(strTypeAssemblyQualifiedName, True, True)), Form)

    End Function

End Class
