' Converts between strings and bytes with ASCII encoding, so characters outside 7-bit ASCII become
' "?" and do not survive a round trip.
Imports System.Text

Module modByteString

    Public Function StrToByteArray(ByVal str As String) As Byte()
        Dim encoding As New System.Text.ASCIIEncoding()
        Return encoding.GetBytes(str)
    End Function

    Public Function ByteArrayToStr(ByVal dBytes As Byte()) As String
        Dim encoding As New System.Text.ASCIIEncoding()
        Return encoding.GetString(dBytes)
    End Function

End Module
