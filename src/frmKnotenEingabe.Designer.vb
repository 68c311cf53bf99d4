Partial Class frmKnotenEingabe
	Inherits System.Windows.Forms.Form

    Friend WithEvents txtR12Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR11LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR11Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR11KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR11PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR11LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR11Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR11Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR10LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR10Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR10KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR10PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR10LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR10Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR10Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR9LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR9Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR9KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR9PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR9LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR9Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR9Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR8LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR8Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR8KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR8PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR8LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR8Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR8Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR7LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR7Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR7KFZeinspurig As System.Windows.Forms.TextBox
    Friend WithEvents txtR7PKW As System.Windows.Forms.TextBox
    Friend WithEvents txtR7LKW As System.Windows.Forms.TextBox
    Friend WithEvents lblR7Verkehr As System.Windows.Forms.Label
    Friend WithEvents txtR7Fahrrad As System.Windows.Forms.TextBox
    Friend WithEvents txtR6LKWlang As System.Windows.Forms.TextBox
    Friend WithEvents txtR6Fahrzeug As System.Windows.Forms.TextBox
    Friend WithEvents txtR6KFZeinspurig As System.Windows.Forms.TextBox

End Class
