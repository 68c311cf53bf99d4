''' <summary>
''' Exposes one module-level function taking a resource name, path and filename, returning a
''' Boolean.
''' </summary>
Module modExtractDBFile
    Public Function MakeExtractDB(ByVal strResourceName As String, ByVal strPath As String, ByVal strFilename As String) As Boolean

    End Function

End Module
