' Defines a class whose constructor runs the base constructor, then InitializeComponent.
Option Strict On
Option Explicit On 

Public Class frmKnotenBilder

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
