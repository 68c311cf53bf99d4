Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form-Designer generierter Code"
#Region "Vom Windows Form-Designer verwendete Variablen"
    Friend WithEvents txZFZLAmR As System.Windows.Forms.TextBox
    Friend WithEvents txZGZREI As System.Windows.Forms.TextBox
    Friend WithEvents txZGZKRI As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLEI As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLAI As System.Windows.Forms.TextBox
    Friend WithEvents txZGZREiB As System.Windows.Forms.TextBox
    Friend WithEvents txZGZKRiB As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLEiB As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLAiBoR As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLAiBmR As System.Windows.Forms.TextBox
    Friend WithEvents txZGZREaB As System.Windows.Forms.TextBox
    Friend WithEvents txZGZKRaB As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLEaB As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLAaBoR As System.Windows.Forms.TextBox
    Friend WithEvents txZGZLAaBmR As System.Windows.Forms.TextBox
    Friend WithEvents chkR6Insel As System.Windows.Forms.CheckBox
    Friend WithEvents chkR12Insel As System.Windows.Forms.CheckBox
    Friend WithEvents txtR2Links As System.Windows.Forms.TextBox
    Friend WithEvents txtR2Rechts As System.Windows.Forms.TextBox
    Friend WithEvents txtR8Links As System.Windows.Forms.TextBox
    Friend WithEvents txtR8Rechts As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents txi07Streifen As System.Windows.Forms.TextBox
    Friend WithEvents txi01Streifen As System.Windows.Forms.TextBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents txtR1Plaetze As System.Windows.Forms.TextBox
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents lstEinzelstroeme As System.Windows.Forms.ListView
    Friend WithEvents colRelation As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEQ As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEGQ As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEqp As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEGL As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEL As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEg As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEp0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colELR As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEW As System.Windows.Forms.ColumnHeader
    Friend WithEvents colEQS As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
#End Region
#End Region
End Class
