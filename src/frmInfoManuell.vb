''' <summary>
''' Displays activation data that the caller stores in the public field before showing the form,
''' lets the user copy it and open a mail message, and closes on the exit button.
''' </summary>
Public Class frmInfoManuell

    ''' <summary>
    ''' Set this before showing the form, because Load copies it into the text box only once.
    ''' </summary>
    Public strAktivierungsdaten As String = ""

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.RENBEDORIcon

        Me.Label6.Text = "RENBEDOR Knoten V" & strSYSVeldeFenVersion & " - Manuelle Aktivierung"

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The mailto link sets only a subject, so the data is put on the clipboard for the user to
        ' paste into the mail.
        Clipboard.SetDataObject(Me.txtDaten.Text)
        Process.Start("mailto:office@vendor.example?subject=Aktivierungsdaten")
    End Sub

    Private Sub butBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBeenden.Click
        Me.Close()
    End Sub

    Private Sub frmInfoManuell_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.txtDaten.Text = strAktivierungsdaten
    End Sub

End Class
