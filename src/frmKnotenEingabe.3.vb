Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

End Class
