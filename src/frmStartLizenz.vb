Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.ComponentModel
Public Class frmStartLizenz
    Dim aktAkzeptiert As Boolean = False
    Dim bolBeenden As Boolean = False
  Private Sub butBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBeenden.Click
    Me.Close()
    Application.Exit()
  End Sub
  Private Sub butAkzeptieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAkzeptieren.Click
    ' Set before Close, because the Closing handler exits the application whenever this flag is
    ' still False.
    aktAkzeptiert = True
    Me.Close()
  End Sub
  Private Sub frmStartLizenz_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
    ' Any close without acceptance, including the window's close box, ends the program. Application.Exit
    ' closes this form again, and bolBeenden keeps that close from calling it once more.
    If Not aktAkzeptiert And Not bolBeenden Then
      bolBeenden = True
      System.Windows.Forms.Application.Exit()
    End If
  End Sub
  Private Sub frmStartLizenz_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    Me.rtfLizenz.Rtf = modSchowLizenz.GetLizenzText()
  End Sub
  Private Sub rtfLizenz_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles rtfLizenz.LinkClicked
    ' Every link in the text opens this same address, whatever e.LinkText holds.
    Process.Start("http://www.strassenverein.example")
  End Sub

End Class
