''' <summary>
''' Start-up splash window; the type of frmHaupt.aktFRMSplash, which frmHaupt closes once the
''' start is done.
''' </summary>
Public Class frmSplash
    Inherits System.Windows.Forms.Form
End Class
