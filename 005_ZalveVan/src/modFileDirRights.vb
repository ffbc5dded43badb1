Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal

''' <summary>
''' The current user's rights on the licence folder and file. On Windows they come from the access
''' rules of the user and the user's groups. Elsewhere they are tried out (reading; writing, for
''' which a file is opened for writing and a folder gets a file that is deleted again); both
''' together count as full control, and a right that is not granted counts as denied.
''' </summary>
Module modFileDirRights

    Public Structure AccessRightsDetail
        Dim bolInOrdnung As Boolean                 ' die Rechte konnten gelesen werden
        Dim bolFullControl As Boolean
        Dim bolWrite As Boolean
        Dim Zulassen As FileSystemRights
        Dim Verweigern As FileSystemRights
    End Structure

    ' Die Rechte, die MakeAccountRightsTable zeigt, in dieser Reihenfolge
    Private ReadOnly aktRechte As (strName As String, Recht As FileSystemRights)() = {
        ("Vollzugriff", FileSystemRights.FullControl),
        ("Ändern", FileSystemRights.Modify),
        ("Lesen, Ausführen", FileSystemRights.ReadAndExecute),
        ("Lesen", FileSystemRights.Read),
        ("Schreiben", FileSystemRights.Write)}

    ''' <summary>
    ''' bolInOrdnung is False when the path does not exist or its rights cannot be read.
    ''' </summary>
    Public Function CheckAccountRights(ByVal strPfad As String) As AccessRightsDetail
        Dim aktDetail As New AccessRightsDetail
        If Not File.Exists(strPfad) And Not Directory.Exists(strPfad) Then
            Return aktDetail
        End If

        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Dim bolOrdner As Boolean = Directory.Exists(strPfad)
            Dim strProbe As String = Path.Combine(strPfad, Guid.NewGuid.ToString)
            If Gelingt(Sub()
                           If bolOrdner Then Directory.GetFileSystemEntries(strPfad) Else File.OpenRead(strPfad).Dispose()
                       End Sub) Then aktDetail.Zulassen = FileSystemRights.Read
            If Gelingt(Sub()
                           If bolOrdner Then File.Create(strProbe).Dispose() : File.Delete(strProbe) Else Call New FileStream(strPfad, FileMode.Open, FileAccess.Write, FileShare.ReadWrite).Dispose()
                       End Sub) Then aktDetail.Zulassen = aktDetail.Zulassen Or FileSystemRights.Write
            If aktDetail.Zulassen = (FileSystemRights.Read Or FileSystemRights.Write) Then aktDetail.Zulassen = FileSystemRights.FullControl
            aktDetail.Verweigern = FileSystemRights.FullControl And Not aktDetail.Zulassen
        Else
            Try
                Dim aktUser As WindowsIdentity = WindowsIdentity.GetCurrent()
                Dim aktRules As AuthorizationRuleCollection
                If Directory.Exists(strPfad) Then
                    aktRules = Directory.GetAccessControl(strPfad).GetAccessRules(True, True, GetType(SecurityIdentifier))
                Else
                    aktRules = File.GetAccessControl(strPfad).GetAccessRules(True, True, GetType(SecurityIdentifier))
                End If
                For Each aktRule As FileSystemAccessRule In aktRules
                    If aktRule.IdentityReference.Equals(aktUser.User) OrElse aktUser.Groups.Contains(aktRule.IdentityReference) Then
                        If aktRule.AccessControlType = AccessControlType.Allow Then
                            aktDetail.Zulassen = aktDetail.Zulassen Or aktRule.FileSystemRights
                        Else
                            aktDetail.Verweigern = aktDetail.Verweigern Or aktRule.FileSystemRights
                        End If
                    End If
                Next
            Catch ex As Exception
                Return New AccessRightsDetail
            End Try
        End If

        aktDetail.bolFullControl = HatRecht(aktDetail, FileSystemRights.FullControl)
        aktDetail.bolWrite = HatRecht(aktDetail, FileSystemRights.Write)
        aktDetail.bolInOrdnung = True
        Return aktDetail
    End Function

    Private Function HatRecht(ByVal aktDetail As AccessRightsDetail, ByVal Recht As FileSystemRights) As Boolean
        Return (aktDetail.Zulassen And Recht) = Recht AndAlso (aktDetail.Verweigern And Recht) = 0
    End Function

    Private Function Gelingt(ByVal aktVersuch As Action) As Boolean
        Try
            aktVersuch()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' On Windows every user of the computer gets full access to the folder (and what it will hold)
    ''' or file, because all users share the licence data. Elsewhere the rights stay as they are.
    ''' </summary>
    Public Sub SetAccountRights(ByVal strPfad As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Return
        End If

        Dim aktUsers As New SecurityIdentifier(WellKnownSidType.BuiltinUsersSid, Nothing)
        If Directory.Exists(strPfad) Then
            Dim aktSecurity As DirectorySecurity = Directory.GetAccessControl(strPfad)
            aktSecurity.AddAccessRule(New FileSystemAccessRule(aktUsers, FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))
            Directory.SetAccessControl(strPfad, aktSecurity)
        Else
            Dim aktSecurity As FileSecurity = File.GetAccessControl(strPfad)
            aktSecurity.AddAccessRule(New FileSystemAccessRule(aktUsers, FileSystemRights.FullControl, AccessControlType.Allow))
            File.SetAccessControl(strPfad, aktSecurity)
        End If
    End Sub

    ''' <summary>
    ''' Fills the table with the columns Berechtigungen, Zulassen and Verweigern, one row per right.
    ''' </summary>
    Public Sub MakeAccountRightsTable(ByVal aktDetail As AccessRightsDetail, ByVal dtAkt As DataTable)
        dtAkt.Columns.Add("Berechtigungen", GetType(String))
        dtAkt.Columns.Add("Zulassen", GetType(Boolean))
        dtAkt.Columns.Add("Verweigern", GetType(Boolean))
        For Each aktRecht In aktRechte
            dtAkt.Rows.Add(aktRecht.strName, (aktDetail.Zulassen And aktRecht.Recht) = aktRecht.Recht, (aktDetail.Verweigern And aktRecht.Recht) <> 0)
        Next
    End Sub

End Module
