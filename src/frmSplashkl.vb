''' <summary>
''' Small window shown on its own thread while a document opens (modShowSplashScreen); the
''' message goes into lblNachrichten.
''' </summary>
Public Class frmSplashkl
End Class
