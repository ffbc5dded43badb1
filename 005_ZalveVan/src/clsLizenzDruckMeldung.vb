' Prepares the licence database location and asks MakeDruckMeldung for a flag, which it exposes as
' CurrentLizenzDruckMeldung. It only does so when the database file exists and the current account
' may write to both the folder and the file. The constructor does all the work through Connect.
' Connect fills the program-wide path, connection-string, machine-ID and workstation variables
' before the rights check, so the flag stays False when the file is missing or rights are lacking.
' Dispose releases the program-wide dtProxy and dtLizenzen tables once per instance.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Xml.Serialization

Public Class clsLizenzDruckMeldung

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
    ''' False until InitializeDruckMeldung runs; callers read it through CurrentLizenzDruckMeldung
    ''' after construction.
    ''' </summary>
    Private c_bolLizenzDruckMeldung As Boolean = False
    Public Property CurrentLizenzDruckMeldung As Boolean
        Private Set(ByVal Value As Boolean)
            c_bolLizenzDruckMeldung = Value
        End Set
        Get
            CurrentLizenzDruckMeldung = c_bolLizenzDruckMeldung
        End Get
    End Property


    Public Sub New(ByVal strAPPName As String)
        c_strAPPName = strAPPName

        ' An empty application name skips Connect entirely, so no path or connection strings are
        ' set and the flag stays False.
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
            ' A second Dispose call returns here, so the tables are not disposed again.
            Return
        End If


        If disposing Then
            ' Dispose managed resources.
        End If

        ' Clean up unmanaged resources...
        Try
            ' Exceptions here, for instance from a table that is Nothing, are ignored so
            ' Disconnect still runs and the instance is marked disposed.
            dtProxy.Dispose()
            dtLizenzen.Dispose()
        Catch ex As Exception

        End Try

        Call Disconnect()

        ' Note that Dispose has been called.
        Me.disposed = True


    End Sub


    Private Sub Connect()

        Try
            ' The database folder is the all-users application-data folder plus the application
            ' name, e.g. C:\ProgramData\MyApp for "MyApp".
            strSYSDBPfad = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & c_strAPPName

            ' The read connection adds a read-only mode with exclusive sharing; the write
            ' connection omits Mode and uses the provider default.
            strConnectionRead = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Mode=Read|Share Exclusive;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"
            strConnectionWrite = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"

            'Wenn in BDE nicht vorhanden, dann an Initialisierung gleich raus
            If File.Exists(strSYSDBPfad & "\" & "RENBEDORLic.fgd") = False Then Exit Sub

            strSYSMachineID = GetMachineID()

            Dim strUser As String
            strUser = ""
            strUser = System.Environment.MachineName & "\" & System.Environment.UserName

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

                ' Either full control or write on the folder is enough; the file is checked the
                ' same way below, and failing either check skips initialization.
                If aktRights.bolFullControl = False And aktRights.bolWrite = False Then
                    bolRights = False
                End If

                aktRights = CheckAccountRights(strSYSDBPfad & "\" & "RENBEDORLic.fgd")

                If aktRights.bolFullControl = False And aktRights.bolWrite = False Then
                    bolRights = False
                End If

                If bolRights = False Then
                    MessageBox.Show("Die Software kann nicht verwendet werden, da Sie keine Schreiberechte für den Datenordener und/oder den Datenfile besitzen!", "Schreiberechte nicht vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

            End If

        Catch ex As Exception

        End Try


        'Hauptinitialisierung ab hier
        'ab in den Lizenz-Assistenten
        Call InitializeDruckMeldung()

    End Sub

    Private Sub InitializeDruckMeldung()

        ' Only reached when the file exists and the rights check passed, or when an exception
        ' inside the Try skipped the rest of those checks.
        c_bolLizenzDruckMeldung = MakeDruckMeldung

    End Sub


    Private Sub Disconnect()

    End Sub

End Class
