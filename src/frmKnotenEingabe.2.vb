Imports System.Resources

Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets the drawing styles only after InitializeComponent, so they apply to a form whose
    ''' controls already exist.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' Invalidates the whole form on every resize, so anything drawn to fit the client area is
        ' redrawn at the new size.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.UserMouse, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' AllPaintingInWmPaint only takes effect together with UserPaint. Drawing everything
        ' inside the paint message into a back buffer avoids flicker when the form is resized.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        ' Needed for the SetStyle changes above to take effect; keep it after them.
        Me.UpdateStyles()
        ' Every pixel drawn in exactly Color.Purple turns see-through, so that colour must not be
        ' used for real content on this form or its controls.
        Me.TransparencyKey = Color.Purple

    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer created no components. When disposing is False
        ' the call comes from the finalizer, and managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, whichever branch was taken, so the base form releases its own handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
