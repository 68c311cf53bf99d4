<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOPTKonfiguration
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblProxyServer As System.Windows.Forms.Label
    Friend WithEvents txtProxyServer As System.Windows.Forms.TextBox
    Friend WithEvents lblProxyUser As System.Windows.Forms.Label
    Friend WithEvents txtProxyUser As System.Windows.Forms.TextBox
    Friend WithEvents lblProxyPassword As System.Windows.Forms.Label
    Friend WithEvents txtProxyPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblProxyDomain As System.Windows.Forms.Label
    Friend WithEvents txtProxyDomain As System.Windows.Forms.TextBox
    Friend WithEvents lblProxyAuthType As System.Windows.Forms.Label
    Friend WithEvents numProxyAuthType As System.Windows.Forms.NumericUpDown
    Friend WithEvents butOK As System.Windows.Forms.Button
    Friend WithEvents butAbbrechen As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblProxyServer = New System.Windows.Forms.Label()
        Me.txtProxyServer = New System.Windows.Forms.TextBox()
        Me.lblProxyUser = New System.Windows.Forms.Label()
        Me.txtProxyUser = New System.Windows.Forms.TextBox()
        Me.lblProxyPassword = New System.Windows.Forms.Label()
        Me.txtProxyPassword = New System.Windows.Forms.TextBox()
        Me.lblProxyDomain = New System.Windows.Forms.Label()
        Me.txtProxyDomain = New System.Windows.Forms.TextBox()
        Me.lblProxyAuthType = New System.Windows.Forms.Label()
        Me.numProxyAuthType = New System.Windows.Forms.NumericUpDown()
        Me.butOK = New System.Windows.Forms.Button()
        Me.butAbbrechen = New System.Windows.Forms.Button()
        CType(Me.numProxyAuthType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProxyServer
        '
        Me.lblProxyServer.Location = New System.Drawing.Point(12, 19)
        Me.lblProxyServer.Name = "lblProxyServer"
        Me.lblProxyServer.Size = New System.Drawing.Size(110, 20)
        Me.lblProxyServer.Text = "Server:"
        '
        'txtProxyServer
        '
        Me.txtProxyServer.Location = New System.Drawing.Point(128, 16)
        Me.txtProxyServer.Name = "txtProxyServer"
        Me.txtProxyServer.Size = New System.Drawing.Size(240, 20)
        Me.txtProxyServer.TabIndex = 0
        '
        'lblProxyUser
        '
        Me.lblProxyUser.Location = New System.Drawing.Point(12, 49)
        Me.lblProxyUser.Name = "lblProxyUser"
        Me.lblProxyUser.Size = New System.Drawing.Size(110, 20)
        Me.lblProxyUser.Text = "Benutzer:"
        '
        'txtProxyUser
        '
        Me.txtProxyUser.Location = New System.Drawing.Point(128, 46)
        Me.txtProxyUser.Name = "txtProxyUser"
        Me.txtProxyUser.Size = New System.Drawing.Size(240, 20)
        Me.txtProxyUser.TabIndex = 1
        '
        'lblProxyPassword
        '
        Me.lblProxyPassword.Location = New System.Drawing.Point(12, 79)
        Me.lblProxyPassword.Name = "lblProxyPassword"
        Me.lblProxyPassword.Size = New System.Drawing.Size(110, 20)
        Me.lblProxyPassword.Text = "Passwort:"
        '
        'txtProxyPassword
        '
        Me.txtProxyPassword.Location = New System.Drawing.Point(128, 76)
        Me.txtProxyPassword.Name = "txtProxyPassword"
        Me.txtProxyPassword.Size = New System.Drawing.Size(240, 20)
        Me.txtProxyPassword.TabIndex = 2
        Me.txtProxyPassword.UseSystemPasswordChar = True
        '
        'lblProxyDomain
        '
        Me.lblProxyDomain.Location = New System.Drawing.Point(12, 109)
        Me.lblProxyDomain.Name = "lblProxyDomain"
        Me.lblProxyDomain.Size = New System.Drawing.Size(110, 20)
        Me.lblProxyDomain.Text = "Domäne:"
        '
        'txtProxyDomain
        '
        Me.txtProxyDomain.Location = New System.Drawing.Point(128, 106)
        Me.txtProxyDomain.Name = "txtProxyDomain"
        Me.txtProxyDomain.Size = New System.Drawing.Size(240, 20)
        Me.txtProxyDomain.TabIndex = 3
        '
        'lblProxyAuthType
        '
        Me.lblProxyAuthType.Location = New System.Drawing.Point(12, 139)
        Me.lblProxyAuthType.Name = "lblProxyAuthType"
        Me.lblProxyAuthType.Size = New System.Drawing.Size(110, 20)
        Me.lblProxyAuthType.Text = "Authentifizierung:"
        '
        'numProxyAuthType
        '
        Me.numProxyAuthType.Location = New System.Drawing.Point(128, 136)
        Me.numProxyAuthType.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numProxyAuthType.Name = "numProxyAuthType"
        Me.numProxyAuthType.Size = New System.Drawing.Size(60, 20)
        Me.numProxyAuthType.TabIndex = 4
        '
        'butOK
        '
        Me.butOK.Location = New System.Drawing.Point(212, 176)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(75, 25)
        Me.butOK.TabIndex = 5
        Me.butOK.Text = "OK"
        '
        'butAbbrechen
        '
        Me.butAbbrechen.Location = New System.Drawing.Point(293, 176)
        Me.butAbbrechen.Name = "butAbbrechen"
        Me.butAbbrechen.Size = New System.Drawing.Size(75, 25)
        Me.butAbbrechen.TabIndex = 6
        Me.butAbbrechen.Text = "Abbrechen"
        '
        'frmOPTKonfiguration
        '
        Me.AcceptButton = Me.butOK
        Me.CancelButton = Me.butAbbrechen
        Me.ClientSize = New System.Drawing.Size(384, 216)
        Me.Controls.Add(Me.lblProxyServer)
        Me.Controls.Add(Me.txtProxyServer)
        Me.Controls.Add(Me.lblProxyUser)
        Me.Controls.Add(Me.txtProxyUser)
        Me.Controls.Add(Me.lblProxyPassword)
        Me.Controls.Add(Me.txtProxyPassword)
        Me.Controls.Add(Me.lblProxyDomain)
        Me.Controls.Add(Me.txtProxyDomain)
        Me.Controls.Add(Me.lblProxyAuthType)
        Me.Controls.Add(Me.numProxyAuthType)
        Me.Controls.Add(Me.butOK)
        Me.Controls.Add(Me.butAbbrechen)
        Me.Name = "frmOPTKonfiguration"
        Me.Text = "Proxy Einstellungen"
        CType(Me.numProxyAuthType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
