Option Strict Off
Option Explicit On

Imports System.Web.Services.Protocols

''' <summary>
''' Client of the RENBEDOR web service (SOAP 1.1, namespace http://msdn.microsoft.com/vbasic/), in the style of a
''' generated web reference; the data classes it returns are in Reference.vb. The address comes from
''' My.Settings.VeldeFen_RENBEDORService (app.config), the proxy from the values GetProxydaten has read.
''' </summary>
<System.Web.Services.WebServiceBindingAttribute(Name:="RENBEDORServiceSoap", [Namespace]:="http://msdn.microsoft.com/vbasic/")> _
Public Class RENBEDORService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Reads the proxy globals only here, so GetProxydaten must have filled them before the client
    ''' is created. Values it reads later reach only clients created after that call, not this one.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.Url = Global.VeldeFen.My.MySettings.Default.VeldeFen_RENBEDORService

        ' Proxy settings as read by GetProxydaten (Settings.xml, section PROXYParameter).
        If strSYSProxyServer <> "" Then
            ' A server text without a scheme is taken as an HTTP proxy address. Credentials are
            ' attached only when a user name is set, and the domain may stay empty.
            Dim objProxy As New System.Net.WebProxy(strSYSProxyServer)
            If strSYSProxyUser <> "" Then
                objProxy.Credentials = New System.Net.NetworkCredential(strSYSProxyUser, strSYSProxyPassword, strSYSProxyDomain)
            End If
            Me.Proxy = objProxy
        End If
    End Sub

    <SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/ShowLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
    Public Function ShowLicense(ByVal strLizenzkey As String) As LizenzWebDetail
        ' Invoke sends the key as the only child of the wrapped ShowLicense request element, with
        ' the SOAP action named in the attribute above. A fault from the server is raised as a
        ' SoapException, and results(0) holds the deserialized return element.
        Dim results() As Object = Me.Invoke("ShowLicense", New Object() {strLizenzkey})
        Return CType(results(0), LizenzWebDetail)
    End Function

    <SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/AktivateAppLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
    Public Function AktivateAppLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String) As AppLizenzWebDetail
        ' The four strings go out in this order as children of the wrapped request, so the
        ' server's parameter order must match. The reply is deserialized into an
        ' AppLizenzWebDetail.
        Dim results() As Object = Me.Invoke("AktivateAppLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey})
        Return CType(results(0), AppLizenzWebDetail)
    End Function

    <SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/DeAktivateAppLicense", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
    Public Function DeAktivateAppLicense(ByVal strKunde As String, ByVal strOrt As String, ByVal strLizenzkey As String, ByVal strRegistrierkey As String, ByVal strFreischaltkey As String) As Boolean
        Dim results() As Object = Me.Invoke("DeAktivateAppLicense", New Object() {strKunde, strOrt, strLizenzkey, strRegistrierkey, strFreischaltkey})
        ' A result of Nothing converts to False here, the same value as a refused deactivation.
        Return CType(results(0), Boolean)
    End Function

    <SoapDocumentMethodAttribute("http://msdn.microsoft.com/vbasic/CheckKnotenVersion", RequestNamespace:="http://msdn.microsoft.com/vbasic/", ResponseNamespace:="http://msdn.microsoft.com/vbasic/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
    Public Function CheckKnotenVersion(ByVal intApplikation As Integer) As ReaderVersion
        ' The application number is sent as an xs:int, and the reply's version data come back as a
        ' ReaderVersion.
        Dim results() As Object = Me.Invoke("CheckKnotenVersion", New Object() {intApplikation})
        Return CType(results(0), ReaderVersion)
    End Function
End Class
