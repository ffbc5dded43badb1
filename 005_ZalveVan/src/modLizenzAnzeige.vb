''' <summary>
''' Masks only keys of 29 or 35 characters; other lengths return an empty string, and a Nothing key
''' throws.
''' </summary>
Module modLizenzAnzeige
    ' Release 2.0 
    Public Function MakeLizenzAnzeigeMask(ByVal strKey As String) As String
        ' Dies ist die neue Variante, um die Lizenznummer anzuzeigen
        ' Erweiterung um FIT, Statistik- und BackupLizenz
        Dim strLZ1, strLZ2, strLZ3, strLZ4, strLZ5, strLZ6 As String

        MakeLizenzAnzeigeMask = ""
        ' 29 is five 5-character blocks joined by four dashes; 35 adds a sixth block. Only the
        ' first and last blocks stay visible.
        Select Case strKey.Length - 29
            Case 0
                ' Normalversion
                strLZ1 = strKey.Substring(0, 5)
                strLZ2 = "-*****-*****-*****-"
                strLZ3 = strKey.Substring(24, 5)
                MakeLizenzAnzeigeMask = strLZ1 & strLZ2 & strLZ3
            Case 6
                ' Erweiterungen
                strLZ4 = strKey.Substring(0, 5)
                strLZ5 = "-*****-*****-*****-*****-"
                strLZ6 = strKey.Substring(30, 5)
                MakeLizenzAnzeigeMask = strLZ4 & strLZ5 & strLZ6
        End Select

    End Function

End Module
