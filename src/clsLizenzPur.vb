''' <summary>
''' Licence data handed to and back from the licence wizard and the update dialog. The dialogs
''' write into the caller's instance; the caller reads Status afterwards ("", "Close", "Erfolg",
''' "Deaktiviert", "KeinRENBEDORService", "Update").
''' </summary>
Public Class clsLizenzPur
    Public Property Name As String
    Public Property Ort As String
    Public Property Lizenzkey As String
    Public Property Lizenzart As String
    Public Property Status As String

    Public Sub New(ByVal strName As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strLizenzart As String, ByVal strStatus As String)
        Name = strName
        Ort = strOrt
        Lizenzkey = strLizenzkey
        Lizenzart = strLizenzart
        Status = strStatus
    End Sub
End Class
