''' <summary>
''' STAND-IN for the licence key scheme (decoding and checking the licence, registration and
''' activation keys), which is not part of these sources. It accepts no key: no key checks, every
''' licence detail comes back not valid with the message that the key cannot be checked, and no
''' registration key is made.
''' </summary>
Module modLizenz

    Public Const strKeinLizenzverfahren As String = "Der Lizenzschlüssel kann nicht geprüft werden: das Lizenzverfahren ist in dieser Ausgabe nicht enthalten. Es kann keine Lizenz vergeben werden."

    Public Structure LizenzkeyDetail
        Dim strMeldung As String
    End Structure

    Public Structure MakeKeyDetail
        Dim strKey As String
        Dim strMeldung As String
    End Structure

    Public Structure RegistrierkeyDetail
        Dim intHDNrGesamt As Long
        Dim strMeldung As String
    End Structure

    Public Function GetLizenzGesamtDetail(ByVal strName As String, ByVal strOrt As String, ByVal strLizenzkey As String, _
                                          ByVal strRegistrierkey As String, ByVal strFreischaltkey As String, _
                                          ByVal strLizenzkeyZusatz As String) As LizenzDetail
        Dim aktDetail As New LizenzDetail
        aktDetail.strMeldung = strKeinLizenzverfahren
        aktDetail.bolGueltig = False
        aktDetail.Lizenzkey = strLizenzkey
        aktDetail.Registrierkey = strRegistrierkey
        aktDetail.Freischaltkey = strFreischaltkey
        aktDetail.LizenzkeyZusatz = strLizenzkeyZusatz
        Return aktDetail
    End Function

    Public Function GetKeyDecrypted(ByVal strLizenzkey As String) As String
        Return ""
    End Function

    Public Function GetKeyDecrypted2(ByVal strRegistrierkey As String) As String
        Return ""
    End Function

    Public Function CheckKey(ByVal strKeyDecrypted As String) As Boolean
        Return False
    End Function

    Public Function GetLizenzkeyDetail(ByVal strKeyDecrypted As String) As LizenzkeyDetail
        Dim aktDetail As New LizenzkeyDetail
        aktDetail.strMeldung = strKeinLizenzverfahren
        Return aktDetail
    End Function

    Public Function GetRegistrierkeyDetail(ByVal strKeyDecrypted As String) As RegistrierkeyDetail
        Dim aktDetail As New RegistrierkeyDetail
        aktDetail.strMeldung = strKeinLizenzverfahren
        Return aktDetail
    End Function

    Public Function MakeRegistrierkey(ByVal strName As String, ByVal strOrt As String, ByVal strLizenzkey As String) As MakeKeyDetail
        Dim aktDetail As New MakeKeyDetail
        aktDetail.strKey = ""
        aktDetail.strMeldung = strKeinLizenzverfahren
        Return aktDetail
    End Function

End Module
