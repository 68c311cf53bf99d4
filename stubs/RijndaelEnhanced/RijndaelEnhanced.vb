' Replacement for the outside class RijndaelEnhanced that modCryptString uses: written from its callers only.
' New(keyphrase, saltphrase) derives an AES key and IV from the two phrases; Encrypt gives the cipher text as
' Base64 (which never ends in "||", the marker strEncrypt appends), Decrypt turns it back into the plain text.
Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class RijndaelEnhanced
    Private ReadOnly bytKey As Byte()
    Private ReadOnly bytIV As Byte()

    Public Sub New(ByVal keyphrase As String, ByVal saltphrase As String)
        Using derive As New Rfc2898DeriveBytes(keyphrase, Encoding.UTF8.GetBytes(saltphrase), 1000)
            bytKey = derive.GetBytes(32)
            bytIV = derive.GetBytes(16)
        End Using
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Return Convert.ToBase64String(Transform(Encoding.UTF8.GetBytes(plainText), True))
    End Function

    Public Function Decrypt(ByVal cipherText As String) As String
        Return Encoding.UTF8.GetString(Transform(Convert.FromBase64String(cipherText), False))
    End Function

    Private Function Transform(ByVal data As Byte(), ByVal bolEncrypt As Boolean) As Byte()
        Using aes As Aes = Aes.Create()
            Dim transformer As ICryptoTransform
            If bolEncrypt Then
                transformer = aes.CreateEncryptor(bytKey, bytIV)
            Else
                transformer = aes.CreateDecryptor(bytKey, bytIV)
            End If
            Using transformer
                Return transformer.TransformFinalBlock(data, 0, data.Length)
            End Using
        End Using
    End Function
End Class
