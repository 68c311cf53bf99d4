Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtR6PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR6LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR6Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR6Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR5LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR5Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR5KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR5PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR5LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR5Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR5Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR4LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR4Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR4KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR4PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR4LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR4Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR4Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR3LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR3Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR3KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR3PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR3LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR3Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR3Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR2LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR2Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR2KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR2PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR2LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR2Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR2Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents lblVerkehr6 As System.Windows.Forms.Label
    Friend WithEvents lblVerkehr5 As System.Windows.Forms.Label
    Friend WithEvents lblVerkehr4 As System.Windows.Forms.Label
    Friend WithEvents lblVerkehr3 As System.Windows.Forms.Label
    Friend WithEvents lblVerkehr2 As System.Windows.Forms.Label
    Friend WithEvents txtR1LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR1Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR1KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR1PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR1LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR1Verkehr As System.Windows.Forms.Label
End Class
