<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplashkl
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblNachrichten As System.Windows.Forms.Label
    Friend WithEvents timSchliessen As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblNachrichten = New System.Windows.Forms.Label()
        Me.timSchliessen = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblNachrichten
        '
        Me.lblNachrichten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNachrichten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNachrichten.Name = "lblNachrichten"
        Me.lblNachrichten.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timSchliessen
        '
        Me.timSchliessen.Enabled = True
        Me.timSchliessen.Interval = 100
        '
        'frmSplashkl
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(300, 80)
        Me.Controls.Add(Me.lblNachrichten)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.ControlBox = False
        Me.Name = "frmSplashkl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENBEDOR Knoten"
        Me.ResumeLayout(False)
    End Sub
End Class
