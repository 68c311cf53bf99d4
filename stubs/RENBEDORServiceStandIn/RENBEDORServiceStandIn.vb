' Replacement for the vendor's RENBEDOR web service used by this program (client: src/RENBEDORService.vb), a stand-in
' for this machine: serves the four SOAP 1.1 methods the program calls over System.Net.HttpListener on localhost/127.0.0.1.
' The licence methods always refuse: ShowLicense and AktivateAppLicense answer with strMeldung set to a refusal,
' DeAktivateAppLicense answers False. CheckKnotenVersion answers the version (read from version.txt) and the
' download address of the update installer VeldeFenUpdate.exe kept in the folder given as first argument, both
' encoded with strClientInfoEncrypt the way frmKnotenUpdate decodes them, and dblFileSize the installer's size;
' an HTTP GET of that address gives the file.
' Start: RENBEDORServiceStandIn.exe <folder> [port, default 8731 as in the program's app.config]. It prints one line
' "RENBEDORServiceStandIn listening on http://localhost:<port>/RENBEDORService.asmx" when ready and runs until Ctrl+C
' or kill.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Xml.Linq
Imports <xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">
Imports <xmlns="http://msdn.microsoft.com/vbasic/">

Module RENBEDORServiceStandIn
    Private Const strUpdateDatei As String = "VeldeFenUpdate.exe"
    Private Const strVersionDatei As String = "version.txt"

    Private strOrdner As String
    Private objListener As HttpListener

    Sub Main(ByVal args() As String)
        If args.Length < 1 Then
            Console.Error.WriteLine("Aufruf: RENBEDORServiceStandIn.exe <Ordner mit " & strUpdateDatei & " und " & strVersionDatei & "> [Port]")
            Environment.Exit(2)
        End If

        strOrdner = Path.GetFullPath(args(0))
        Dim intPort As Integer = 8731
        If args.Length > 1 Then intPort = CInt(args(1))

        objListener = New HttpListener
        objListener.Prefixes.Add("http://localhost:" & intPort & "/")
        objListener.Prefixes.Add("http://127.0.0.1:" & intPort & "/")
        objListener.Start()

        Console.WriteLine("RENBEDORServiceStandIn listening on http://localhost:" & intPort & "/RENBEDORService.asmx")

        ' Runs until Ctrl+C or kill.
        Annehmen()
    End Sub

    Private Sub Annehmen()
        Do
            Dim ctx As HttpListenerContext = objListener.GetContext()
            ThreadPool.QueueUserWorkItem(AddressOf Bearbeiten, ctx)
        Loop
    End Sub

    Private Sub Bearbeiten(ByVal objZustand As Object)
        Dim ctx As HttpListenerContext = objZustand
        Try
            If ctx.Request.HttpMethod = "GET" Then
                Herunterladen(ctx)
            Else
                Antworten(ctx)
            End If
            ctx.Response.Close()
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Try
                ctx.Response.StatusCode = 500
                ctx.Response.Close()
            Catch
            End Try
        End Try
    End Sub

    ' HTTP GET of the address CheckKnotenVersion gives: the installer's bytes.
    Private Sub Herunterladen(ByVal ctx As HttpListenerContext)
        Dim strDatei As String = Path.Combine(strOrdner, strUpdateDatei)

        If ctx.Request.Url.AbsolutePath <> "/" & strUpdateDatei OrElse Not File.Exists(strDatei) Then
            ctx.Response.StatusCode = 404
            Exit Sub
        End If

        ctx.Response.ContentType = "application/octet-stream"
        Using fs As FileStream = File.OpenRead(strDatei)
            ctx.Response.ContentLength64 = fs.Length
            fs.CopyTo(ctx.Response.OutputStream)
        End Using
    End Sub

    ' SOAP 1.1 request: the method is the first element in soap:Body.
    Private Sub Antworten(ByVal ctx As HttpListenerContext)
        Dim xAufruf As XElement = XDocument.Load(ctx.Request.InputStream).Root.<soap:Body>.Elements().FirstOrDefault()
        Dim strMethode As String = ""
        If xAufruf IsNot Nothing AndAlso xAufruf.Name.Namespace = GetXmlNamespace() Then strMethode = xAufruf.Name.LocalName

        Dim xErgebnis As XElement
        Select Case strMethode
            Case "ShowLicense"
                xErgebnis = <ShowLicenseResult>
                                <strMeldung>Der Lizenzkey wurde vom RENBEDOR-Service nicht angenommen.</strMeldung>
                            </ShowLicenseResult>

            Case "AktivateAppLicense"
                xErgebnis = <AktivateAppLicenseResult>
                                <strMeldung>Die Lizenz wurde vom RENBEDOR-Service nicht aktiviert.</strMeldung>
                            </AktivateAppLicenseResult>

            Case "DeAktivateAppLicense"
                xErgebnis = <DeAktivateAppLicenseResult>false</DeAktivateAppLicenseResult>

            Case "CheckKnotenVersion"
                xErgebnis = UpdateVersion(ctx)

            Case Else
                Senden(ctx, 500, <soap:Fault>
                                     <%= New XElement("faultcode", "soap:Client") %>
                                     <%= New XElement("faultstring", "Unbekannte Methode: " & strMethode) %>
                                 </soap:Fault>)
                Exit Sub
        End Select

        Senden(ctx, 200, New XElement(GetXmlNamespace() + (strMethode & "Response"), xErgebnis))
    End Sub

    ' Version and download address of the installer in the folder, encoded as frmKnotenUpdate decodes them.
    Private Function UpdateVersion(ByVal ctx As HttpListenerContext) As XElement
        Dim strDatei As String = Path.Combine(strOrdner, strUpdateDatei)
        Dim strMeldung As String = ""
        Dim strVersion As String = ""
        Dim strPfad As String = ""
        Dim lngGroesse As Long = 0

        If File.Exists(strDatei) AndAlso File.Exists(Path.Combine(strOrdner, strVersionDatei)) Then
            strVersion = File.ReadAllText(Path.Combine(strOrdner, strVersionDatei)).Trim()
            strPfad = "http://" & ctx.Request.Url.Authority & "/" & strUpdateDatei
            lngGroesse = New FileInfo(strDatei).Length
        Else
            strMeldung = "Es ist kein Update vorhanden."
        End If

        Return <CheckKnotenVersionResult>
                   <strMeldung><%= strMeldung %></strMeldung>
                   <strVersion><%= strClientInfoEncrypt(strVersion) %></strVersion>
                   <strPfad><%= strClientInfoEncrypt(strPfad) %></strPfad>
                   <dblFileSize><%= lngGroesse %></dblFileSize>
               </CheckKnotenVersionResult>
    End Function

    Private Sub Senden(ByVal ctx As HttpListenerContext, ByVal intStatus As Integer, ByVal xInhalt As XElement)
        Dim xAntwort As XElement = <soap:Envelope><soap:Body><%= xInhalt %></soap:Body></soap:Envelope>
        Dim bytAntwort As Byte() = System.Text.Encoding.UTF8.GetBytes(xAntwort.ToString(SaveOptions.DisableFormatting))

        ctx.Response.StatusCode = intStatus
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytAntwort.Length
        ctx.Response.OutputStream.Write(bytAntwort, 0, bytAntwort.Length)
    End Sub
End Module
