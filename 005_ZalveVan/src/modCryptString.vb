''' <summary>
''' Turns strings into and out of two encrypted text formats, both using a RijndaelEnhanced instance
''' built from the same fixed key and vector. strEncrypt appends a "||" marker to the cipher text,
''' and strDecrypt decrypts only input that carries it. The ClientInfo pair adds Base64 of the
''' cipher text's UTF-8 bytes, and decoding undoes the steps in reverse order.
''' </summary>
Module modCryptString

    Public Function strEncrypt(ByVal plainText As String) As String

        Dim ekey As String = "<ENCRYPTION_KEY>"
        Dim evector As String = "<INIT_VECTOR_16>"

        'Initialize the Rijndael object
        Dim rijn As New RijndaelEnhanced(ekey, evector)

        ' The marker lets strDecrypt tell encrypted values from plain ones.
        Return rijn.Encrypt(plainText) & "||"

    End Function

    Public Function strDecrypt(ByVal rijnText As String) As String

        Dim ekey As String = "<ENCRYPTION_KEY>"
        Dim evector As String = "<INIT_VECTOR_16>"

        'Initialize the Rijndael object
        Dim rijn As New RijndaelEnhanced(ekey, evector)
        Dim strText As String

        ' Input must be longer than the marker itself. For example, "||" alone, with length 2, is
        ' returned unchanged.
        If rijnText.Length > 2 Then
            strText = rijnText.Substring(rijnText.Length - 2, 2)

            If strText = "||" Then
                ' For example, "abc||" becomes "abc", and that is what gets decrypted.
                rijnText = rijnText.Substring(0, rijnText.Length - 2)
                Return rijn.Decrypt(rijnText)
            Else
                Return rijnText
            End If
        Else
            Return rijnText
        End If

    End Function

    Public Function strClientInfoEncrypt(ByVal plainText As String) As String

        Dim ekey As String = "<ENCRYPTION_KEY>"
        Dim evector As String = "<INIT_VECTOR_16>"

        Dim byteData As Byte()
        Dim rijnTextOne As String
        Dim rijnTextTwo As String

        'Initialize the Rijndael object
        Dim rijn As New RijndaelEnhanced(ekey, evector)

        rijnTextOne = rijn.Encrypt(plainText)
        byteData = Text.Encoding.UTF8.GetBytes(rijnTextOne)
        ' The Base64 layer is applied on top of the cipher text string returned by Encrypt.
        rijnTextTwo = Convert.ToBase64String(byteData)

        Return rijnTextTwo

    End Function

    Public Function strClientInfoDecrypt(ByVal rijnText As String) As String

        Dim ekey As String = "<ENCRYPTION_KEY>"
        Dim evector As String = "<INIT_VECTOR_16>"

        Dim byteData As Byte()

        'Initialize the Rijndael object
        Dim rijn As New RijndaelEnhanced(ekey, evector)

        ' Input that is not valid Base64 throws here, and the exception reaches the caller.
        byteData = Convert.FromBase64String(rijnText)
        rijnText = Text.Encoding.UTF8.GetString(byteData)

        Return rijn.Decrypt(rijnText)

    End Function

End Module
