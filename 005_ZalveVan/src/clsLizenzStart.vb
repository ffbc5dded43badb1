' Performs the startup licence check for one application. It makes sure the data folder and
' licence database exist and checks write rights. It then lets MakeStart create or read the
' licence and, if that leaves it invalid, runs the licence wizard. The constructor drives
' everything through Connect and InitializeLizenzen, which exchange data through program-wide
' strSYS, intSYS, datSYS and bolSYS variables. The outcome is exposed as CurrentLizenzGueltig and
' as a snapshot of the licence fields in CurrentLizenzDetail, and Dispose releases the dtProxy and
' dtLizenzen tables created during initialization.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Xml.Serialization

Public Class clsLizenzStart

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
    ''' Application number passed to MakeStart and LizenzDatenlesen; the constructor also copies it
    ''' to the program-wide intSYSAPPInt.
    ''' </summary>
    Private c_intAPPInt As Integer = 0
    Public Property CurrentAPPInt As Integer
        Private Set(ByVal Value As Integer)
            c_intAPPInt = Value
        End Set
        Get
            CurrentAPPInt = c_intAPPInt
        End Get
    End Property


    Private c_bolFirsttime As Boolean = False
    Private c_bolStartCloseMe As Boolean = False
    ''' <summary>
    ''' Set at the very end of Connect from bolSYSLizenzGueltig; it stays False if Connect exits on
    ''' missing rights or the constructor gets an empty name.
    ''' </summary>
    Private c_bolLizenzGueltig As Boolean = False
    Public Property CurrentLizenzGueltig As Boolean
        Private Set(ByVal Value As Boolean)
            c_bolLizenzGueltig = Value
        End Set
        Get
            CurrentLizenzGueltig = c_bolLizenzGueltig
        End Get
    End Property

    Private c_LizenzDetail As CLizenzDetail
    ''' <summary>
    ''' Snapshot of the licence values, copied from the program-wide variables once
    ''' InitializeLizenzen has passed its checks; the dates are Nothing when unknown.
    ''' </summary>
    Public Structure CLizenzDetail

        Dim Kunde As String
        Dim Ort As String
        Dim Lizenzkey As String
        Dim Registrierkey As String
        Dim Freischaltkey As String
        Dim LizenzkeyZusatz As String
        Dim intIDProduktgruppe As Long
        Dim intLizenznummer As Long
        Dim intLizenzart As Long
        Dim MachineID As String
        Dim datGueltigAb As Nullable(Of DateTime)
        Dim datGueltigBis As Nullable(Of DateTime)
        Dim datLastStart As Nullable(Of DateTime)
        Dim bolGueltig As Boolean

    End Structure

    Public Property CurrentLizenzDetail As CLizenzDetail
        Private Set(ByVal Value As CLizenzDetail)
            c_LizenzDetail = Value
        End Set
        Get
            CurrentLizenzDetail = c_LizenzDetail
        End Get
    End Property

    Private c_datLastOpen As Nullable(Of DateTime)
    Public Property LastOpen As Nullable(Of DateTime)
        Get
            Return c_datLastOpen
        End Get
        Set(ByVal Value As Nullable(Of DateTime))
            c_datLastOpen = Value
        End Set
    End Property


    Public Sub New(ByVal strAPPName As String, ByVal intAPPInt As Integer)

        ' Starts every text field empty and every number at 0 so the detail is defined even when
        ' the check stops early; MachineID and datLastStart keep their default Nothing.
        c_LizenzDetail.Kunde = ""
        c_LizenzDetail.Ort = ""
        c_LizenzDetail.Lizenzkey = ""
        c_LizenzDetail.Registrierkey = ""
        c_LizenzDetail.Freischaltkey = ""
        c_LizenzDetail.LizenzkeyZusatz = ""
        c_LizenzDetail.intIDProduktgruppe = 0
        c_LizenzDetail.intLizenznummer = 0
        c_LizenzDetail.intLizenzart = 0
        c_LizenzDetail.datGueltigAb = Nothing
        c_LizenzDetail.datGueltigBis = Nothing
        c_LizenzDetail.bolGueltig = False

        c_strAPPName = strAPPName
        c_intAPPInt = intAPPInt
        ' Published program-wide before Connect runs, so code called during initialization sees
        ' the application number.
        intSYSAPPInt = intAPPInt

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
            ' Tables created in InitializeLizenzen; a table that is Nothing throws, the exception
            ' is caught, and Disconnect still runs.
            dtProxy.Dispose()
            dtLizenzen.Dispose()
        Catch ex As Exception

        End Try

        Call Disconnect()

        ' Note that Dispose has been called.
        Me.disposed = True


    End Sub

    Private Sub Connect()

        ' Exceptions in this block are swallowed; unlike the explicit exit below, an error still
        ' lets cleanup and the licence check run.
        Try
            strSYSDBPfad = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & c_strAPPName

            strConnectionRead = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Mode=Read|Share Exclusive;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"
            strConnectionWrite = "Provider='Microsoft.Jet.OLEDB.4.0';Jet OLEDB:Database Password='YOUR_DB_PASSWORD';Jet OLEDB:Database Locking Mode=0;Data Source='" & strSYSDBPfad & "\" & "RENBEDORLic.fgd" & "';"

            'Nur Test beim ersten Mal
            If Dir(strSYSDBPfad, FileAttribute.Directory) = "" Then

                MkDir(strSYSDBPfad)
                SetAccountRights(strSYSDBPfad)

            End If

            ' A missing database file is produced by MakeExtractDB, so the rights check and
            ' MakeStart below have a file to work on, whereas the other licence classes stop when
            ' it is absent.
            If System.IO.File.Exists(strSYSDBPfad & "\" & "RENBEDORLic.fgd") = False Then

                Call MakeExtractDB("RENBEDORLic", strSYSDBPfad, "RENBEDORLic.fgd")

            End If

            strSYSMachineID = GetMachineID()
            ' Debug.Print output appears only in debug builds.
            Debug.Print("MachineID: " & strSYSMachineID)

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

                If aktRights.bolFullControl = False And aktRights.bolWrite = False Then
                    bolRights = False
                End If

                aktRights = CheckAccountRights(strSYSDBPfad & "\" & "RENBEDORLic.fgd")

                If aktRights.bolFullControl = False And aktRights.bolWrite = False Then
                    bolRights = False
                End If

                ' Missing rights end Connect before cleanup and initialization, so
                ' CurrentLizenzGueltig stays False and CurrentLizenzDetail keeps its constructor
                ' defaults.
                If bolRights = False Then
                    MessageBox.Show("Die Software kann nicht verwendet werden, da Sie keine Schreiberechte für den Datenordener und/oder den Datenfile besitzen!", "Schreiberechte nicht vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    c_bolFirsttime = False
                    Exit Sub
                End If


            End If

        Catch ex As Exception

        End Try


        ''still noch löschen updatefile

        Dim strTempPath As String = ""
        strTempPath = System.IO.Path.GetTempPath

        ' Removes a leftover update file from the temp folder before the check; a failed delete is
        ' ignored.
        If File.Exists(Path.Combine(strTempPath, strSYSUpdateDatei)) Then

            Try
                File.Delete(Path.Combine(strTempPath, strSYSUpdateDatei))

            Catch ex As Exception

            End Try

        End If

        Call InitializeLizenzen()

        ' Taken from the program-wide flag, not from CurrentLizenzDetail.bolGueltig, so the server
        ' check in InitializeLizenzen does not change this value.
        c_bolLizenzGueltig = bolSYSLizenzGueltig

    End Sub

    Private Sub InitializeLizenzen()

        System.Windows.Forms.Application.DoEvents()

        ' Fresh tables for this run; Dispose releases them.
        dtProxy = New DataTable()
        dtLizenzen = New DataTable()

        ' Clears the program-wide licence values so MakeStart and the wizard do not see data from
        ' an earlier check.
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

        'Neue Lizenz anlegen oder vorhandene Lizenz lesen
        Call MakeStart(c_intAPPInt)


        'Prüfung auf Gültigkeit
        If bolSYSLizenzGueltig = False Then '--> Lizenz-Window aufmachen

            ' Reached when MakeStart left bolSYSLizenzGueltig False; the wizard receives an empty
            ' clsLizenzPur and reports its outcome in Status.
            Dim aktLizenzPur As clsLizenzPur
            Dim LizenzForm As frmLizenzAssistent

            LizenzForm = New frmLizenzAssistent
            LizenzForm.bolStart = True

            aktLizenzPur = New clsLizenzPur("", "", "", "", "")
            LizenzForm.aktLizenzPur = aktLizenzPur


            ' Borderless, topmost and without a control box, the wizard can only be left through
            ' its own buttons, and ShowDialog waits until then.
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

            Select Case strStatus

                ' After a successful wizard the proxy and licence data are read again and validity
                ' is tested a second time; a still-invalid licence is handled like any other
                ' failure.
                Case "Erfolg"

                    Call ProxyDatenlesen()
                    Call LizenzDatenlesen(c_intAPPInt)

                    'hier nochmals Test auf Lizenzgültigkeit

                    If bolSYSLizenzGueltig = False Then '--> die Lizenz wurde wohl irgendwie gefälscht oder man wurde g'lurt
                        c_bolStartCloseMe = True
                        Exit Sub
                    End If

                ' Every outcome other than "Erfolg", including "Close" and Nothing, sets
                ' c_bolStartCloseMe and returns before the snapshot below. CurrentLizenzDetail
                ' therefore keeps its defaults, while CurrentLizenzGueltig still follows
                ' bolSYSLizenzGueltig in Connect.
                Case "Close"
                    c_bolStartCloseMe = True
                    Exit Sub

                Case Else '  "Nein" oder "Error"

                    c_bolStartCloseMe = True
                    Exit Sub


            End Select


        End If

        ' Copies the program-wide licence values into the snapshot; reached when MakeStart found a
        ' valid licence, or when the wizard succeeded and the recheck passed.
        c_LizenzDetail.Kunde = strSYSKunde
        c_LizenzDetail.Ort = strSYSOrt
        c_LizenzDetail.Lizenzkey = strSYSLizenzkey
        c_LizenzDetail.Registrierkey = strSYSRegistrierkey
        c_LizenzDetail.Freischaltkey = strSYSFreischaltkey
        c_LizenzDetail.LizenzkeyZusatz = strSYSLizenzkeyZusatz
        c_LizenzDetail.intIDProduktgruppe = intSYSIDProduktgruppe
        c_LizenzDetail.intLizenznummer = intSYSLizenznummer
        c_LizenzDetail.intLizenzart = intSYSLizenzart
        c_LizenzDetail.MachineID = strSYSMachineID
        c_LizenzDetail.datGueltigAb = datSYSGueltigAb
        c_LizenzDetail.datGueltigBis = datSYSGueltigBis
        c_LizenzDetail.datLastStart = datSYSLastStart
        c_LizenzDetail.bolGueltig = bolSYSLizenzGueltig

        ' Licence types 2 and below are refused when GetOSISServer returns True. For example, type
        ' 1 then marks the snapshot invalid and shows the error, while type 3 is unaffected. Only
        ' the snapshot's bolGueltig changes; bolSYSLizenzGueltig, and so CurrentLizenzGueltig,
        ' stays as it was.
        If intSYSLizenzart <= 2 And GetOSISServer() = True Then

            c_LizenzDetail.bolGueltig = False

            MessageBox.Show("Die Verwendung dieses RENBEDOR Programmes auf einem Server ist untersagt!", "RENBEDOR Lizenzverstoß", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub Disconnect()

    End Sub

    Private Function GetFormByName(ByVal FormName As String) As Form
        Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly

        ' The type name is the assembly name plus the form name, e.g. "frmLizenzAssistent" becomes
        ' "<assembly>.frmLizenzAssistent"; lookup ignores case and throws if the type is absent.
        Dim strTypeAssemblyQualifiedName As String = asm.GetName().Name & "." & FormName

        Return CType(Activator.CreateInstance(Type.GetType(strTypeAssemblyQualifiedName, True, True)), Form)

    End Function

End Class
