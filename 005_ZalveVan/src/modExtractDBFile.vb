Module modExtractDBFile

    Public Function MakeExtractDB(ByVal strResourceName As String, ByVal strPath As String, _
                                  ByVal strFilename As String) As Boolean

        'This subroutine will make a copy of the database file that is embedded as a resource

        Dim bolMakeExtractDB As Boolean = False

        Try

            'Check whether the destination file already exists
            If System.IO.File.Exists(System.IO.Path.Combine(strPath, strFilename)) Then
                'Delete it so it can be replaced
                System.IO.File.Delete(System.IO.Path.Combine(strPath, strFilename))
            End If


            Select Case strResourceName
                Case "RENBEDORLic"

                    'Direct access to the embedded database file in resources
                    Using memStream As New System.IO.MemoryStream(My.Resources.RENBEDORLic)
                        Dim strFilenamePath As String
                        Dim fsNewDBfile As IO.FileStream

                        strFilenamePath = System.IO.Path.Combine(strPath, strFilename)

                        fsNewDBfile = New IO.FileStream(strFilenamePath, IO.FileMode.Create)
                        memStream.WriteTo(fsNewDBfile)
                        fsNewDBfile.Close()

                        fsNewDBfile.Dispose()

                        If IO.File.Exists(strFilenamePath) Then
                            SetAccountRights(strFilenamePath)
                        End If

                    End Using


                Case Else

                    Return bolMakeExtractDB

            End Select


            'Check again whether the destination file NOW exists
            If System.IO.File.Exists(System.IO.Path.Combine(strPath, strFilename)) Then
                bolMakeExtractDB = True
            Else
                bolMakeExtractDB = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Info")
        End Try

        Return bolMakeExtractDB

    End Function

End Module
