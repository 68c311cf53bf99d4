Imports System.Threading
Module modShowSplashScreen
    Dim myThread As Thread

    Public Sub OpenSplashScreenBGW()
        myThread = New Thread(AddressOf MakeSplashScreenThread)
        myThread.Start()
    End Sub
    Private Sub MakeSplashScreenThread()
        Dim formSplash As frmSplashkl
        formSplash = New frmSplashkl

        formSplash.TopMost = True
        formSplash.Show()
        formSplash.lblNachrichten.Text = "Dokument wird geöffnet"
        formSplash.lblNachrichten.Refresh()
        Application.DoEvents()
        formSplash.Refresh()
        ' The splash form is created on this thread, so only this loop pumps its messages; it
        ' closes once bolSYSKnotenGetOpen turns False.
        While bolSYSKnotenGetOpen = True
            Application.DoEvents()
        End While
        formSplash.Close()
        myThread.Abort()
        myThread = Nothing
    End Sub
   
End Module
