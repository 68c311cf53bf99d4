Module modShowSplashScreen

    ''' <summary>
    ''' Shows the small splash window while a document opens. It is shown on the caller's thread:
    ''' mono's drawing is not thread-safe, and a splash drawn on a thread of its own corrupted the
    ''' native heap. The splash closes itself once bolSYSKnotenGetOpen turns False.
    ''' </summary>
    Public Sub OpenSplashScreenBGW()
        Dim formSplash As frmSplashkl
        formSplash = New frmSplashkl

        formSplash.TopMost = True
        formSplash.Show()
        formSplash.lblNachrichten.Text = "Dokument wird geöffnet"
        formSplash.lblNachrichten.Refresh()
        Application.DoEvents()
        formSplash.Refresh()
    End Sub
   
End Module
