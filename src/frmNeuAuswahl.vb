''' <summary>
''' Lets the user pick one of two input forms and opens it. Each choice handler freezes and disables
''' aktfrmHaupt, waits for the shared flag bolSYSKnotenGetOpen to clear, then sets it and starts the
''' splash screen. It then shows the chosen form maximized as an MDI child of aktfrmHaupt and closes
''' this dialog.
''' </summary>
Public Class frmNeuAuswahl

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Icon = My.Resources.RENBEDORIcon

    End Sub

    Private Sub butKreuz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butKreuz.Click
        If Not IsNothing(aktfrmHaupt) Then
            aktfrmHaupt.SuspendLayout()
            aktfrmHaupt.Enabled = False
        End If

        ' DoEvents keeps the message loop running while another open still holds the flag.
        Do While bolSYSKnotenGetOpen
            System.Windows.Forms.Application.DoEvents()
        Loop


        ' The flag is claimed before the splash screen starts, so any later handler that reaches
        ' this loop waits until it is cleared.
        bolSYSKnotenGetOpen = True
        Call OpenSplashScreenBGW()

        Dim eingabe As New frmKnotenEingabe
        eingabe.bolKnotenAufbau = True
        eingabe.intArt = 1
        eingabe.MdiParent = aktfrmHaupt
        eingabe.StartPosition = FormStartPosition.CenterParent
        eingabe.WindowState = FormWindowState.Maximized
        eingabe.Show()

        Me.Close()
    End Sub

    Private Sub butKreis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butKreis.Click
        If Not IsNothing(aktfrmHaupt) Then
            aktfrmHaupt.SuspendLayout()
            aktfrmHaupt.Enabled = False
        End If

        Do While bolSYSKnotenGetOpen
            System.Windows.Forms.Application.DoEvents()
        Loop


        bolSYSKnotenGetOpen = True
        Call OpenSplashScreenBGW()

        Me.Hide()

        Dim eingabe As New frmKreisEingabe
        eingabe.bolKnotenAufbau = True
        eingabe.intArt = 1
        eingabe.MdiParent = aktfrmHaupt
        eingabe.StartPosition = FormStartPosition.CenterParent
        eingabe.WindowState = FormWindowState.Maximized
        eingabe.Show()

        Me.Close()
    End Sub

    Private Sub butBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBeenden.Click
        Me.Close()
    End Sub
End Class
