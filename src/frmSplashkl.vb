''' <summary>
''' Small window shown while a document opens (modShowSplashScreen); the message goes into
''' lblNachrichten. It closes itself once the document is loaded (bolSYSKnotenGetOpen False).
''' </summary>
Public Class frmSplashkl
    Private Sub timSchliessen_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timSchliessen.Tick
        If Not bolSYSKnotenGetOpen Then Me.Close()
    End Sub
End Class
