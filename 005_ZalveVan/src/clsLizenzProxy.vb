' Sets up the licence database path and connection strings, then either shows the configuration
' dialog or loads the stored proxy settings into read-only properties. Both constructors hand off
' to Connect; the one-argument form shows the dialog, the two-argument form reads the stored data.
' Connect first checks that the account can write to the data folder and the database file, then
' removes any leftover update file from the temp folder, and only then branches. When rights are
' missing, Connect returns early and all proxy properties stay empty.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Xml.Serialization

Public Class clsLizenzProxy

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

    Private c_ProxyServer As String = ""
    Public Property ProxyServer As String
        Private Set(ByVal Value As String)
            c_ProxyServer = Value
        End Set
        Get
            ProxyServer = c_ProxyServer
        End Get
    End Property

    Private c_ProxyUser As String = ""
    Public Property ProxyUser As String
        Private Set(ByVal Value As String)
            c_ProxyUser = Value
        End Set
        Get
            ProxyUser = c_ProxyUser
        End Get
    End Property

    Private c_ProxyPassword As String = ""
    Public Property ProxyPassword As String
        Private Set(ByVal Value As String)
            c_ProxyPassword = Value
        End Set
        Get
            ProxyPassword = c_ProxyPassword
        End Get
    End Property

    Private c_ProxyDomain As String = ""
    Public Property ProxyDomain As String
        Private Set(ByVal Value As String)
            c_ProxyDomain = Value
        End Set
        Get
            ProxyDomain = c_ProxyDomain
        End Get
    End Property

    ''' <summary>
    ''' Stored as a Short but exposed as text: the getter turns 2 into "2", and the private setter's
    ''' CShort raises InvalidCastException for non-numeric text such as "abc".
    ''' </summary>
    Private c_ProxyAuthType As Short = 0
    Public Property ProxyAuthType As String
        Private Set(ByVal Value As String)
            c_ProxyAuthType = CShort(Value)
        End Set
        Get
            ProxyAuthType = CStr(c_ProxyAuthType)
        End Get
    End Property

    Public Sub New(ByVal strAPPName As String)
        c_strAPPName = strAPPName

        If c_strAPPName <> "" Then
            Call Connect(False)
        End If

    End Sub

    ''' <summary>
    ''' The Boolean argument is not consulted; choosing this overload always connects with
    ''' bolLizenzenOnly True, so no dialog is shown.
    ''' </summary>
    Public Sub New(ByVal strAPPName As String, ByVal bolLizenzenOnly As Boolean)
        c_strAPPName = strAPPName

        If c_strAPPName <> "" Then
            Call Connect(True)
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
            ' Any exception here, for instance from a table that is Nothing, is ignored so
            ' Disconnect still runs and the instance is marked disposed.
            dtProxy.Dispose()
            dtLizenzen.Dispose()
        Catch ex As Exception

        End Try

        Call Disconnect()

        ' Note that Dispose has been called.
        Me.disposed = True


    End Sub

    Private Sub Connect(ByVal bolLizenzenOnly As Boolean)

        Try
            strSYSDBPfad = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & c_strAPPName

            strConnectionRead = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Mode=Read|Share Exclusive;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"
            strConnectionWrite = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"

            ' This class does not test File.Exists before the rights check, so a missing database
            ' file is judged by CheckAccountRights alone.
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

                ' Exiting here also skips the temp-file cleanup and the proxy branch below,
                ' leaving every proxy property at its empty default.
                If bolRights = False Then
                    MessageBox.Show("Die Software kann nicht verwendet werden, da Sie keine Schreiberechte für den Datenordener und/oder den Datenfile besitzen!", "Schreiberechte nicht vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If


            End If
        Catch ex As Exception

        End Try

        ''still noch löschen updatefile

        Dim strTempPath As String = ""
        strTempPath = System.IO.Path.GetTempPath

        ' Removes a leftover update file from the user's temp folder; a failed delete, e.g.
        ' because the file is locked, is ignored.
        If File.Exists(Path.Combine(strTempPath, strSYSUpdateDatei)) Then

            Try
                File.Delete(Path.Combine(strTempPath, strSYSUpdateDatei))

            Catch ex As Exception

            End Try

        End If

        If bolLizenzenOnly = False Then

            Call ShowProxyKonfiguration()

        Else

            ' ProxyDatenlesen fills the program-wide strSYSProxy variables, which are then copied
            ' so the properties keep these values even if those variables are reassigned later.
            Call ProxyDatenlesen()

            c_ProxyServer = strSYSProxyServer
            c_ProxyUser = strSYSProxyUser
            c_ProxyPassword = strSYSProxyPassword
            c_ProxyDomain = strSYSProxyDomain
            ' Assigned without explicit conversion; Option Strict Off lets the value be converted
            ' to Short implicitly, and a value that cannot be represented as Short raises an
            ' exception.
            c_ProxyAuthType = strSYSProxyAuthType

        End If

    End Sub

    ''' <summary>
    ''' Opens the options dialog, not the licence wizard.
    ''' </summary>
    Private Sub ShowProxyKonfiguration()

        ' Lets pending window messages be processed before the modal dialog opens.
        System.Windows.Forms.Application.DoEvents()

        Dim ConfigForm As frmOPTKonfiguration

        ConfigForm = New frmOPTKonfiguration

        ConfigForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        ConfigForm.MaximizeBox = False
        ConfigForm.MinimizeBox = False
        ConfigForm.ShowInTaskbar = False
        ' With a fixed border and no control box, the dialog can only be closed through its own
        ' controls; ShowDialog blocks until then and nothing is read back from the form.
        ConfigForm.ControlBox = False
        ConfigForm.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        ConfigForm.ShowDialog()

    End Sub

    Private Sub Disconnect()

    End Sub

    Private Function GetFormByName(ByVal FormName As String) As Form
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly

        ' Builds the type name by prefixing the assembly name, e.g. frmOPTKonfiguration becomes
        ' MyApp.frmOPTKonfiguration, so it only resolves when forms sit in a namespace equal to
        ' the assembly name.
        Dim strTypeAssemblyQualifiedName As String = asm.GetName().Name & "." & FormName

        ' GetType is told to throw if the type is missing and to ignore case; CreateInstance needs
        ' a public parameterless constructor.
        Return CType(Activator.CreateInstance(Type.GetType(strTypeAssemblyQualifiedName, True, True)), Form)

    End Function

End Class
