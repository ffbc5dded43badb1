Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Facts about this computer that the licence uses: the machine ID the keys are bound to, whether
''' the operating system is a server edition, and the system data sent with a print report.
''' </summary>
Module modSystemInfo

    ''' <summary>
    ''' The serial number of the system drive's volume (clsGetVolumeInformation), a number as text.
    ''' Off Windows, where that call does not exist, the first eight hex digits of /etc/machine-id
    ''' give the number.
    ''' </summary>
    Public Function GetMachineID() As String
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            If File.Exists("/etc/machine-id") Then
                Return Convert.ToInt32(File.ReadAllText("/etc/machine-id").Trim().Substring(0, 8), 16).ToString
            End If
            Return "0"
        End If

        Dim aktVolume As New clsGetVolumeInformation
        aktVolume.GetInformations(Path.GetPathRoot(Environment.SystemDirectory))
        Return If(aktVolume.VolumeSerial, "0")
    End Function

    ''' <summary>
    ''' True on a Windows server edition (ProductType ServerNT or LanmanNT), False elsewhere.
    ''' </summary>
    Public Function GetOSISServer() As Boolean
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then
            Return False
        End If
        Dim strProductType As Object = Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\ProductOptions", "ProductType", "WinNT")
        Return strProductType IsNot Nothing AndAlso CStr(strProductType) <> "WinNT"
    End Function

    ''' <summary>
    ''' Adds the operating system's name and version, whether it is a server and whether it is 64-bit
    ''' to a table with the columns Name and Inhalt, both encrypted.
    ''' </summary>
    Public Sub MakeOperatingSystemInformation(ByVal dtAkt As DataTable)
        dtAkt.Rows.Add(strClientInfoEncrypt("Betriebssystem"), strClientInfoEncrypt(Environment.OSVersion.VersionString))
        dtAkt.Rows.Add(strClientInfoEncrypt("Server"), strClientInfoEncrypt(GetOSISServer().ToString))
        dtAkt.Rows.Add(strClientInfoEncrypt("64Bit"), strClientInfoEncrypt(Environment.Is64BitOperatingSystem.ToString))
    End Sub

End Module
