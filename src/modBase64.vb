' Converts text to and from Base64 through Encoding.Default, so a round trip restores the text
' only when both sides use the same default encoding.
Imports System.Text
Module modBase64
    Public Function ToBase64(ByVal sText As String) As String
        Dim byteData As Byte()
        byteData = System.Text.Encoding.Default.GetBytes(sText)
        Return Convert.ToBase64String(byteData)
    End Function

    Public Function FromBase64(ByVal sText As String) As String
        Dim byteData As Byte() = Convert.FromBase64String(sText)
        Return System.Text.Encoding.Default.GetString(byteData)
    End Function
End Module
