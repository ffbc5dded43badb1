''' <summary>
''' Reads the label, serial number and file-system name of a volume through the Win32
''' GetVolumeInformation API and keeps them as strings. A caller passes a root path to
''' GetInformations, then reads VolumeName, VolumeSerial and FileSystemName. The properties return
''' only what the last successful call stored. If the API call fails, the three fields keep their
''' earlier values, which are Nothing before any success.
''' </summary>
Public Class clsGetVolumeInformation

    Private c_VolumeSerial As String
    Private c_VolumeName As String
    Private c_FileSystemName As String

    Declare Function GetDriveType Lib "kernel32.dll" Alias "GetDriveTypeA" (ByVal lpRootPathName As String) As UInt32
    Public Const DRIVE_UNKNOWN As Integer = 0
    Public Const DRIVE_NO_ROOT_DIR As Integer = 1
    Public Const DRIVE_REMOVABLE As Integer = 2
    Public Const DRIVE_FIXED As Integer = 3
    Public Const DRIVE_REMOTE As Integer = 4
    Public Const DRIVE_CDROM As Integer = 5
    Public Const DRIVE_RAMDISK As Integer = 6
    ''' <summary>
    ''' The ANSI entry point is bound here. The API fills both name buffers in place, and their size
    ''' arguments give each buffer's capacity in characters.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32.dll" _
        Alias "GetVolumeInformationA" ( _
        ByVal lpRootPathName As String, _
        ByVal lpVolumeNameBuffer As Text.StringBuilder, ByVal nVolumeNameSize As Integer, _
        ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, _
        ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As Text.StringBuilder, _
        ByVal nFileSystemNameSize As Integer) As Boolean 'this is returned from the function

    Public Sub GetInformations(ByVal strRootPath As String)

        Dim bolRetVal As Boolean
        Dim nVolumeSerialNumber As Integer
        Dim nMaximumComponentLength As Integer
        Dim nFileSystemFlags As Integer
        ' A capacity of 256 matches the sizes passed to the API below, so the API never writes
        ' past either buffer.
        Dim strVolumeNameBuff As New System.Text.StringBuilder(256)
        Dim strFileSystemNameBuffer As New System.Text.StringBuilder(256)
        Dim strFlags() As String

        nVolumeSerialNumber = 0
        nMaximumComponentLength = 0
        nFileSystemFlags = 0

        ReDim strFlags(4)
        strFlags(0) = ""
        strFlags(1) = ""
        strFlags(2) = ""
        strFlags(3) = ""
        strFlags(4) = ""

        bolRetVal = GetVolumeInformation(strRootPath, strVolumeNameBuff, 256, nVolumeSerialNumber, nMaximumComponentLength, nFileSystemFlags, strFileSystemNameBuffer, 256)
        If bolRetVal = True Then

            c_VolumeName = strVolumeNameBuff.ToString
            c_FileSystemName = strFileSystemNameBuffer.ToString
            ' The serial is held in a signed Integer, so a serial with the top bit set becomes
            ' negative text; hexadecimal 80000000 gives "-2147483648".
            c_VolumeSerial = nVolumeSerialNumber.ToString
        End If

    End Sub
    Public Property VolumeName() As String
        Get
            Return c_VolumeName
        End Get
        Set(ByVal Value As String)
            c_VolumeName = Value
        End Set
    End Property
    Public Property VolumeSerial() As String
        Get
            Return c_VolumeSerial
        End Get
        Set(ByVal Value As String)
            c_VolumeSerial = Value
        End Set
    End Property
    Public Property FileSystemName() As String
        Get
            Return c_FileSystemName
        End Get
        Set(ByVal Value As String)
            c_FileSystemName = Value
        End Set
    End Property
End Class
