' Formats byte counts as short display text.
Imports Microsoft

Module modFilesize
    'Procedure to Get Filesize with Suffix
    Public Function GetFileSize(ByVal intFilesize As Long) As String
        ' default
        Dim strReply As String = "0 kb"

        Try

            Dim fltSize As Double
            fltSize = intFilesize

            ' Each step divides by 1024 only while the value is strictly above 1024, and the
            ' number of divisions picks the unit: 1536 gives "1.50 kB", exactly 1024 gives
            ' "1024.00 Byte", and anything beyond the GB step stays in GB, so 2 TB gives "2048.00
            ' GB".
            If fltSize > 1024 Then
                fltSize = fltSize / 1024
            Else
                strReply = Format(fltSize, "#0.00 Byte")
                GoTo ExitFunction
            End If

            If fltSize > 1024 Then
                fltSize = fltSize / 1024
            Else
                strReply = Format(fltSize, "#0.00 kB")
                GoTo ExitFunction
            End If

            If fltSize > 1024 Then
                fltSize = fltSize / 1024
            Else
                strReply = Format(fltSize, "#0.00 MB")
                GoTo ExitFunction
            End If

            strReply = Format(fltSize, "#0.00 GB")
        Catch ex As Exception

        End Try
ExitFunction:

        Return strReply
    End Function

    Public Function GetFileSizeKB(ByVal intFilesize As Long) As String
        ' default
        Dim strReply As String = "0 kB"

        Try

            Dim fltSize As Double
            fltSize = intFilesize

            ' Only Byte or kB are used, rounded to a whole number with digit grouping and
            ' negatives in parentheses: 2,500,000 bytes is 2441.4 kB and shows as "2,441 kB" with
            ' comma grouping.
            If fltSize > 1024 Then
                fltSize = fltSize / 1024
                strReply = FormatNumber(fltSize, 0, TriState.True, TriState.True, TriState.True) & " kB"
            Else
                strReply = FormatNumber(fltSize, 0, TriState.True, TriState.True, TriState.True) & " Byte"
            End If
        Catch ex As Exception

        End Try

        Return strReply
    End Function
End Module
