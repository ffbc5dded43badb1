' Opens the license database for an application, then records the result of MakeDruck in
' CurrentLizenzDruck. Connect builds the path and connection strings and checks that the database
' file exists. It also checks that the user has write or full-control rights on both folder and
' file, and only then calls InitializeDruck. When any of these checks stops Connect, or the
' application name is empty, CurrentLizenzDruck stays False.
Imports System.IO

Public Class clsLizenzDruck
    Implements IDisposable

    Protected disposed As Boolean = False
    Private c_strAPPName As String = ""
    Private c_bolLizenzDruck As Boolean = False

    Public Property CurrentAPPName() As String
        Get
            Return c_strAPPName
        End Get
        Private Set(Value As String)
            c_strAPPName = Value
        End Set
    End Property
    Public Property CurrentLizenzDruck() As Boolean
        Get
            Return c_bolLizenzDruck
        End Get
        Private Set(Value As Boolean)
            c_bolLizenzDruck = Value
        End Set
    End Property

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
    ''' dtProxy and dtLizenzen are disposed here although this class never creates them. Any
    ''' exception from that is ignored, so the object is still marked disposed, and repeated calls
    ''' do nothing.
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
    ''' An exception inside the Try is swallowed and InitializeDruck still runs, while each Exit Sub
    ''' returns without calling it.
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
                ' Because both conditions are joined with And, either full control or write on the
                ' folder suffices. The file is then checked the same way, and both checks must
                ' pass.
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
        InitializeDruck()

    End Sub

    Private Sub InitializeDruck()

        ' This runs only after Connect finds the database file and passes both rights checks, or
        ' after an exception in Connect was swallowed.
        c_bolLizenzDruck = MakeDruck()

    End Sub


    Private Sub Disconnect()

    End Sub

End Class
