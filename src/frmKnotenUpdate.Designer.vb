<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKnotenUpdate
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents butProxy As Infragistics.Win.Misc.UltraButton
    Friend WithEvents butWeiter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents butAbbruch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents pgbDetail As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents timStart As Timer
    Friend WithEvents lblNachrichten As Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKnotenUpdate))
        Me.butAbbruch = New Infragistics.Win.Misc.UltraButton()
        Me.butProxy = New Infragistics.Win.Misc.UltraButton()
        Me.butWeiter = New Infragistics.Win.Misc.UltraButton()
        Me.pgbDetail = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblNachrichten = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.timStart = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'butAbbruch
        '
        Appearance5.FontData.Name = "Verdana"
        Appearance5.Image = My.Resources.Resources.butAbbrechen
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.butAbbruch.Appearance = Appearance5
        Me.butAbbruch.BackColorInternal = System.Drawing.Color.Transparent
        Me.butAbbruch.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.butAbbruch.ImageSize = New System.Drawing.Size(24, 24)
        Me.butAbbruch.Location = New System.Drawing.Point(15, 226)
        Me.butAbbruch.Name = "butAbbruch"
        Me.butAbbruch.ShowFocusRect = False
        Me.butAbbruch.Size = New System.Drawing.Size(107, 42)
        Me.butAbbruch.TabIndex = 367
        Me.butAbbruch.Text = "Abbrechen"
        '
        'butProxy
        '
        Appearance8.Image = My.Resources.Resources.butEinstellungen
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.butProxy.Appearance = Appearance8
        Me.butProxy.BackColorInternal = System.Drawing.Color.Transparent
        Me.butProxy.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.butProxy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butProxy.ImageSize = New System.Drawing.Size(24, 24)
        Me.butProxy.Location = New System.Drawing.Point(128, 226)
        Me.butProxy.Name = "butProxy"
        Me.butProxy.ShowFocusRect = False
        Me.butProxy.Size = New System.Drawing.Size(84, 42)
        Me.butProxy.TabIndex = 363
        Me.butProxy.Text = "Proxy"
        '
        'butWeiter
        '
        Appearance1.Image = My.Resources.Resources.butWeiter
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.butWeiter.Appearance = Appearance1
        Me.butWeiter.BackColorInternal = System.Drawing.Color.Transparent
        Me.butWeiter.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.butWeiter.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butWeiter.ImageSize = New System.Drawing.Size(24, 24)
        Me.butWeiter.Location = New System.Drawing.Point(477, 225)
        Me.butWeiter.Name = "butWeiter"
        Me.butWeiter.ShowFocusRect = False
        Me.butWeiter.Size = New System.Drawing.Size(111, 42)
        Me.butWeiter.TabIndex = 362
        Me.butWeiter.Text = "Weiter"
        '
        'pgbDetail
        '
        Me.pgbDetail.Location = New System.Drawing.Point(15, 197)
        Me.pgbDetail.Name = "pgbDetail"
        Me.pgbDetail.Size = New System.Drawing.Size(573, 23)
        Me.pgbDetail.TabIndex = 368
        '
        'lblNachrichten
        '
        Me.lblNachrichten.BackColor = System.Drawing.Color.Transparent
        Me.lblNachrichten.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblNachrichten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.lblNachrichten.Location = New System.Drawing.Point(12, 106)
        Me.lblNachrichten.Name = "lblNachrichten"
        Me.lblNachrichten.Size = New System.Drawing.Size(576, 75)
        Me.lblNachrichten.TabIndex = 369
        Me.lblNachrichten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'timStart
        '
        Me.timStart.Interval = 1000
        '
        'frmKnotenUpdate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(600, 275)
        Me.Controls.Add(Me.lblNachrichten)
        Me.Controls.Add(Me.pgbDetail)
        Me.Controls.Add(Me.butProxy)
        Me.Controls.Add(Me.butAbbruch)
        Me.Controls.Add(Me.butWeiter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmKnotenUpdate"
        Me.Text = "RENBEDOR Reader - Lizenz Aktivierung"
        Me.ResumeLayout(False)

    End Sub
End Class
