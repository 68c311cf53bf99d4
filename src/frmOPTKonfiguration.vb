''' <summary>
''' Proxy settings: shows the PROXYParameter section of Settings.xml and saves it on OK (the
''' password encrypted with strEncrypt); the other sections of the file stay as they are.
''' </summary>
Public Class frmOPTKonfiguration

    Private Sub frmOPTKonfiguration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GetProxydaten()
        Me.txtProxyServer.Text = strSYSProxyServer
        Me.txtProxyUser.Text = strSYSProxyUser
        Me.txtProxyPassword.Text = strSYSProxyPassword
        Me.txtProxyDomain.Text = strSYSProxyDomain
        Me.numProxyAuthType.Value = strSYSProxyAuthType
    End Sub

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click
        Try
            Dim settingsMgr As New SettingsManager
            Dim settingsPath As String = settingsMgr.GetSpecialFolder("CommonApplicationData")
            Dim settingsfile As String = settingsPath & "\VeldeFen\Settings.xml"

            If Dir(settingsPath & "\VeldeFen", FileAttribute.Directory) = "" Then
                MkDir(settingsPath & "\VeldeFen")
            End If

            Dim settings As New Settings
            If System.IO.File.Exists(settingsfile) = True Then
                settings = settingsMgr.Load(settingsfile)
            End If

            settings.PROXYParameter.ProxyServer = Me.txtProxyServer.Text
            settings.PROXYParameter.ProxyUser = Me.txtProxyUser.Text
            settings.PROXYParameter.ProxyPassword = ""
            If Me.txtProxyPassword.Text <> "" Then settings.PROXYParameter.ProxyPassword = strEncrypt(Me.txtProxyPassword.Text)
            settings.PROXYParameter.ProxyDomain = Me.txtProxyDomain.Text
            settings.PROXYParameter.ProxyAuthType = Me.numProxyAuthType.Value

            settingsMgr.Save(settings, settingsfile)
            ' The next service call uses the new values, whichever window opened this one.
            GetProxydaten()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.GetType.ToString & " " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub butAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAbbrechen.Click
        Me.Close()
    End Sub
End Class
