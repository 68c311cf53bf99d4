''' <summary>
''' An about dialog that shows a version label and has two links, one opening a mail program and one
''' opening a web page through the shell, plus a button that closes the form.
''' </summary>
Public Class frmInfo

    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Set after InitializeComponent so it replaces any icon the designer code assigns.
        Me.Icon = My.Resources.RENBEDORIcon

        ' The version is read once at construction, so later changes to strSYSVeldeFenVersion do
        ' not update the label.
        lblVersion.Text = "RENBEDOR Knoten V" & strSYSVeldeFenVersion

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starting a mailto URI relies on shell execution to open the default mail handler.
        System.Diagnostics.Process.Start("mailto:office@vendor.example")
    End Sub

    Private Sub butBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBeenden.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Opens the page in the default browser by the same shell mechanism.
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub
End Class
