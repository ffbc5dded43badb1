' Opens the license database for an application and lets the user deactivate the license through a
' modal wizard, then reports whether it was deactivated. The constructor runs Connect, which
' builds the database path and connection strings and checks that the database file exists and
' that the user can write to it. Connect then calls InitializeLizenzen, which resets the global
' license values and shows frmLizenzAssistentLoeschen. The result is exposed through
' CurrentLizenzGeloescht, and Dispose releases the license tables.
Imports System.IO

Public Class clsLizenzDelete
    Implements IDisposable

    Protected disposed As Boolean = False
    Private c_strAPPName As String = ""
    Private c_bolLizenzGeloescht As Boolean = False

    Public Property CurrentAPPName() As String
        Get
            Return c_strAPPName
        End Get
        Private Set(Value As String)
            c_strAPPName = Value
        End Set
    End Property
    Public Property CurrentLizenzGeloescht() As Boolean
        Get
            Return c_bolLizenzGeloescht
        End Get
        Private Set(Value As Boolean)
            c_bolLizenzGeloescht = Value
        End Set
    End Property

    ''' <summary>
    ''' With an empty application name nothing is connected, so CurrentLizenzGeloescht stays False.
    ''' </summary>
    Public Sub New(strAPPName As String)
        MyBase.New()

        c_strAPPName = strAPPName
        If c_strAPPName = "" Then
            Exit Sub
        End If

        Connect()

    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing argument is not consulted, so both paths release the same tables. An exception
    ''' while disposing them is ignored, so Disconnect still runs and the object is marked disposed;
    ''' later calls do nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(disposing As [Boolean])

        If Not Me.disposed Then

            Try

                ' Release unmanaged resources.
                dtProxy.Dispose()
                dtLizenzen.Dispose()

            Catch ex As Exception
            End Try

            Me.Disconnect()

            Me.disposed = True

        End If
    End Sub

    ''' <summary>
    ''' Any Exit Sub inside the Try leaves the whole method, so a missing database file or missing
    ''' write rights skips InitializeLizenzen. An exception inside the Try is swallowed, and the
    ''' wizard is still shown.
    ''' </summary>
    Private Sub Connect()
        Dim strLocaleName As String
        Dim objRights As AccessRightsDetail
        Dim bolHasAccess As Boolean
        Try

            'Connectionstring festlegen
            ' strSYSDBPfad:
            strSYSDBPfad = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & c_strAPPName
            ' strConnectionRead, strConnectionWrite:
            strConnectionRead = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Mode=Read|Share Exclusive;" & "Data Source='" & strSYSDBPfad & "\RENBEDORLic.fgd';"
            ' Both connection strings are assigned before the file check, so they hold the path
            ' even when the database file is absent.
            strConnectionWrite = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;" & "Data Source='" & strSYSDBPfad & "\RENBEDORLic.fgd';"
            ' Testen, ob Datenbank vorhanden
            If File.Exists(strSYSDBPfad & "\RENBEDORLic.fgd") = False Then
                Exit Sub
            End If
            ' ggf. LizenzMachineID überprüfen und ggf. automatisch Parameter generieren:
            strSYSMachineID = GetMachineID()

            ' Strings vorbelegen:
            strLocaleName = ""

            ' lokale Variblen vorbelegen:
            strLocaleName = Environment.MachineName & "\" & Environment.UserName
            If strLocaleName.Length > 200 Then strLocaleName = strLocaleName.Substring(0, 200)

            'Lokalen Namen der Umgebungsvariable Arbeitsplatz zuweisen:
            strSYSArbeitsplatz = strLocaleName

            ' Prüfen, ob den Schreibrechen auf Ordner zugelassen oder untersagt sind:
            If Not strSYSDBPfad = "" Then
                bolHasAccess = True
                objRights = CheckAccountRights(strSYSDBPfad)
                ' Access needs full control or write on the folder and, checked separately, on the
                ' file. For example, write on the folder but neither right on the file still
                ' denies access and shows the message.
                If objRights.bolFullControl = False And objRights.bolWrite = False Then
                    bolHasAccess = False
                End If
                objRights = CheckAccountRights(strSYSDBPfad & "\RENBEDORLic.fgd")
                If objRights.bolFullControl = False And objRights.bolWrite = False Then
                    bolHasAccess = False
                End If
                If bolHasAccess = False Then
                    Dim strPrompt As String
                    Dim strTitel As String

                    strPrompt = "Die Software kann nicht verwendet werden, da Sie keine Schreiberechte für den Datenordener und/oder den Datenfile besitzen!"
                    strTitel = "Schreiberechte nicht vorhanden"

                    MessageBox.Show(strPrompt, strTitel, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Exit Sub
                End If
            End If


        Catch ex As Exception
        End Try

        ' Lizenztabellen anlegen:
        InitializeLizenzen()

    End Sub

    Private Sub InitializeLizenzen()

        ' Pending window messages are processed before the modal wizard opens.
        Application.DoEvents()

        ' Lizenzobjektvariablen initialisieren:
        dtProxy = New DataTable()
        dtLizenzen = New DataTable()

        'Initialisierung der strSYS()-Variablen:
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

        ' The wizard is shown borderless, without a control box, centered and topmost, and
        ' ShowDialog blocks until it closes.
        Dim frmLizenzAssistentLoeschen As New frmLizenzAssistentLoeschen
        Dim aktLiznezPur As New clsLizenzPur("", "", "", "", "")

        frmLizenzAssistentLoeschen.bolStart = True
        frmLizenzAssistentLoeschen.aktLizenzPur = aktLiznezPur

        frmLizenzAssistentLoeschen.FormBorderStyle = FormBorderStyle.None
        frmLizenzAssistentLoeschen.MaximizeBox = False
        frmLizenzAssistentLoeschen.MinimizeBox = False
        frmLizenzAssistentLoeschen.ShowInTaskbar = True
        frmLizenzAssistentLoeschen.ControlBox = False
        frmLizenzAssistentLoeschen.StartPosition = FormStartPosition.CenterScreen
        frmLizenzAssistentLoeschen.TopMost = True

        frmLizenzAssistentLoeschen.ShowDialog()

        ' Status is read from aktLiznezPur after the dialog closes. Only "Deaktiviert" marks the
        ' license as deleted; every other status leaves CurrentLizenzGeloescht False.
        Select Case aktLiznezPur.Status
            Case Is = "Deaktiviert"
                c_bolLizenzGeloescht = True
            Case Else
        End Select

    End Sub


    Private Sub Disconnect()

    End Sub

    Private Function GetFormByName(ByVal FormName As String) As Windows.Forms.Form
        Dim Frm As Windows.Forms.Form
        Dim sAssemblyName As String

        ' The type name is the executing assembly's name, a dot and the form name. GetType ignores
        ' case and throws if no such type exists, and CreateInstance needs a parameterless
        ' constructor on the form.
        sAssemblyName = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & FormName
        Frm = CType(Activator.CreateInstance(System.Type.GetType(sAssemblyName, True, True)), System.Windows.Forms.Form)

        Return Frm

    End Function


End Class
