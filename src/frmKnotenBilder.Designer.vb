Partial Class frmKnotenBilder
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents picKreuzungVV As System.Windows.Forms.PictureBox
    Friend WithEvents picKreuzungSS As System.Windows.Forms.PictureBox
    Friend WithEvents picKreuzungVS As System.Windows.Forms.PictureBox
    Friend WithEvents picKreuzungSV As System.Windows.Forms.PictureBox
    Friend WithEvents picTKreuzungS As System.Windows.Forms.PictureBox
    Friend WithEvents picTKreuzungV As System.Windows.Forms.PictureBox

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmKnotenBilder))
        Me.picKreuzungVV = New System.Windows.Forms.PictureBox
        Me.picKreuzungSS = New System.Windows.Forms.PictureBox
        Me.picKreuzungVS = New System.Windows.Forms.PictureBox
        Me.picKreuzungSV = New System.Windows.Forms.PictureBox
        Me.picTKreuzungS = New System.Windows.Forms.PictureBox
        Me.picTKreuzungV = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'picKreuzungVV
        '
        Me.picKreuzungVV.Image = CType(resources.GetObject("picKreuzungVV.Image"), System.Drawing.Image)
        Me.picKreuzungVV.Location = New System.Drawing.Point(56, 32)
        Me.picKreuzungVV.Name = "picKreuzungVV"
        Me.picKreuzungVV.Size = New System.Drawing.Size(230, 207)
        Me.picKreuzungVV.TabIndex = 61
        Me.picKreuzungVV.TabStop = False
        '
        'picKreuzungSS
        '
        Me.picKreuzungSS.Image = CType(resources.GetObject("picKreuzungSS.Image"), System.Drawing.Image)
        Me.picKreuzungSS.Location = New System.Drawing.Point(304, 32)
        Me.picKreuzungSS.Name = "picKreuzungSS"
        Me.picKreuzungSS.Size = New System.Drawing.Size(230, 207)
        Me.picKreuzungSS.TabIndex = 62
        Me.picKreuzungSS.TabStop = False
        '
        'picKreuzungVS
        '
        Me.picKreuzungVS.Image = CType(resources.GetObject("picKreuzungVS.Image"), System.Drawing.Image)
        Me.picKreuzungVS.Location = New System.Drawing.Point(544, 32)
        Me.picKreuzungVS.Name = "picKreuzungVS"
        Me.picKreuzungVS.Size = New System.Drawing.Size(230, 207)
        Me.picKreuzungVS.TabIndex = 63
        Me.picKreuzungVS.TabStop = False
        '
        'picKreuzungSV
        '
        Me.picKreuzungSV.Image = CType(resources.GetObject("picKreuzungSV.Image"), System.Drawing.Image)
        Me.picKreuzungSV.Location = New System.Drawing.Point(784, 32)
        Me.picKreuzungSV.Name = "picKreuzungSV"
        Me.picKreuzungSV.Size = New System.Drawing.Size(230, 207)
        Me.picKreuzungSV.TabIndex = 64
        Me.picKreuzungSV.TabStop = False
        '
        'picTKreuzungS
        '
        Me.picTKreuzungS.Image = CType(resources.GetObject("picTKreuzungS.Image"), System.Drawing.Image)
        Me.picTKreuzungS.Location = New System.Drawing.Point(305, 247)
        Me.picTKreuzungS.Name = "picTKreuzungS"
        Me.picTKreuzungS.Size = New System.Drawing.Size(230, 207)
        Me.picTKreuzungS.TabIndex = 66
        Me.picTKreuzungS.TabStop = False
        '
        'picTKreuzungV
        '
        Me.picTKreuzungV.Image = CType(resources.GetObject("picTKreuzungV.Image"), System.Drawing.Image)
        Me.picTKreuzungV.Location = New System.Drawing.Point(57, 247)
        Me.picTKreuzungV.Name = "picTKreuzungV"
        Me.picTKreuzungV.Size = New System.Drawing.Size(230, 207)
        Me.picTKreuzungV.TabIndex = 65
        Me.picTKreuzungV.TabStop = False
        '
        'frmKnotenBilder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1072, 462)
        Me.Controls.Add(Me.picTKreuzungS)
        Me.Controls.Add(Me.picTKreuzungV)
        Me.Controls.Add(Me.picKreuzungSV)
        Me.Controls.Add(Me.picKreuzungVS)
        Me.Controls.Add(Me.picKreuzungSS)
        Me.Controls.Add(Me.picKreuzungVV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKnotenBilder"
        Me.Text = "frmKnotenBilder"
        Me.ResumeLayout(False)

    End Sub

End Class
