Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' The program's settings file CommonApplicationData\VeldeFen\Settings.xml: one section each for
''' the licence, the proxy and the window layout. Callers load the whole file, change one section
''' and save the whole object, so every section exists after New and after Load.
''' </summary>
Public Class Settings
    Public KnotenLic As New KnotenLicSection
    Public PROXYParameter As New PROXYParameterSection
    Public ALLGEMEIN As New ALLGEMEINSection

    Public Class KnotenLicSection
        Public KundenName As String = ""
        Public KundenOrt As String = ""
        Public Lizenzkey As String = ""
        Public Registrierung As String = ""
        Public Freischaltung As String = ""
    End Class

    Public Class PROXYParameterSection
        Public ProxyServer As String = ""
        Public ProxyUser As String = ""
        ''' <summary>Stored encrypted with strEncrypt.</summary>
        Public ProxyPassword As String = ""
        Public ProxyDomain As String = ""
        Public ProxyAuthType As Short = 0
    End Class

    Public Class ALLGEMEINSection
        ''' <summary>"StartPosition|WindowState|Top|Left|Width|Height", see modFormStart.</summary>
        Public Start As String = ""
    End Class
End Class

Public Class SettingsManager
    Private ReadOnly xmlSettings As New XmlSerializer(GetType(Settings))

    ''' <summary>
    ''' Path of a special folder given by its Environment.SpecialFolder name, e.g.
    ''' "CommonApplicationData".
    ''' </summary>
    Public Function GetSpecialFolder(ByVal strFolder As String) As String
        Return Environment.GetFolderPath(CType(System.Enum.Parse(GetType(Environment.SpecialFolder), strFolder), Environment.SpecialFolder))
    End Function

    Public Function Load(ByVal strFile As String) As Settings
        Using stream As New FileStream(strFile, FileMode.Open, FileAccess.Read)
            Return CType(xmlSettings.Deserialize(stream), Settings)
        End Using
    End Function

    Public Sub Save(ByVal settings As Settings, ByVal strFile As String)
        Using stream As New FileStream(strFile, FileMode.Create, FileAccess.Write)
            xmlSettings.Serialize(stream, settings)
        End Using
    End Sub
End Class
