''' <summary>
''' Wraps RijndaelEnhanced, built from the same key and salt phrases in all four functions, in two
''' string formats. strEncrypt appends a "||" marker to the cipher text, and strDecrypt uses that
''' marker to decide whether to decrypt or return the input unchanged, so marked and plain values
''' can share a field. The client-info pair instead Base64-encodes the UTF-8 bytes of the cipher
''' text, adds no marker, and its decrypt function expects exactly that form.
''' </summary>
Module modCryptString
    Public Function strEncrypt(ByVal plainText As String) As String
        Dim keyphase As String
        Dim saltphrase As String

        keyphase = "KEYPHRASE_PLACEHOLDER"
        saltphrase = "SALTPHRASE_PLACEHOLDER"

        Dim rijn As New RijndaelEnhanced(keyphase, saltphrase)

        Dim ciphertext As String

        ciphertext = rijn.Encrypt(plainText) & "||"

        Return ciphertext
    End Function
    Public Function strDecrypt(ByVal rijnText As String) As String
        Dim keyphase, saltphrase As String

        keyphase = "KEYPHRASE_PLACEHOLDER"
        saltphrase = "SALTPHRASE_PLACEHOLDER"

        Dim rijn As New RijndaelEnhanced(keyphase, saltphrase)

        Dim decrypt As String

        Dim strStringEnd As String

        ' Input of two characters or fewer cannot hold both the marker and cipher text, so it is
        ' returned as given; for example "abc||" is decrypted as "abc", while "hello" comes back
        ' unchanged.
        If rijnText.Length > 2 Then

            strStringEnd = rijnText.Substring(rijnText.Length() - 2, 2)

            If strStringEnd = "||" Then
                rijnText = rijnText.Substring(0, rijnText.Length - 2)
                decrypt = rijn.Decrypt(rijnText)
            Else
                decrypt = rijnText
            End If
        Else
            decrypt = rijnText
        End If

        Return decrypt
    End Function

    Public Function strClientInfoEncrypt(ByVal plainText As String) As String
        Dim keyphase As String
        Dim saltphrase As String

        keyphase = "KEYPHRASE_PLACEHOLDER"
        saltphrase = "SALTPHRASE_PLACEHOLDER"

        Dim rijn As New RijndaelEnhanced(keyphase, saltphrase)

        Dim ciphertext As String

        Dim ciphertext2 As String
        Dim byteData As Byte()

        ciphertext = rijn.Encrypt(plainText)
        ' The UTF-8 bytes of the cipher string are Base64-encoded again, so the result contains
        ' only Base64 characters.
        byteData = System.Text.Encoding.UTF8.GetBytes(ciphertext)
        ciphertext2 = Convert.ToBase64String(byteData)
        Return ciphertext2
    End Function
    Public Function strClientInfoDecrypt(ByVal rijnText As String) As String
        Dim keyphase, saltphrase As String

        ' Reverses strClientInfoEncrypt step by step; input that is not valid Base64 makes
        ' Convert.FromBase64String throw a FormatException before any decryption.
        Dim byteData As Byte() = Convert.FromBase64String(rijnText)

        rijnText = System.Text.Encoding.UTF8.GetString(byteData)

        keyphase = "KEYPHRASE_PLACEHOLDER"
        saltphrase = "SALTPHRASE_PLACEHOLDER"

        Dim rijn As New RijndaelEnhanced(keyphase, saltphrase)

        Dim decrypt As String

        decrypt = rijn.Decrypt(rijnText)

        Return decrypt
    End Function
End Module
