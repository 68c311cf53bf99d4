Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Kann mit dem Windows Form-Designer geändert werden.  
    'Das Bearbeiten der Prozedur im Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKnotenEingabe))
        'Label159
        '
        Me.Label159.Size = New System.Drawing.Size(168, 16)
        Me.Label159.TabIndex = 323
        Me.Label159.Text = "Konstante"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label159.Visible = False
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(341, 786)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(8, 16)
        Me.Label169.TabIndex = 322
        Me.Label169.Text = "="
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label169.Visible = False
        '
        'Label170
        '
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(413, 786)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(32, 16)
        Me.Label170.TabIndex = 321
        Me.Label170.Text = "[-]"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label170.Visible = False
        '
        'txtK
        '
        Me.txtK.BackColor = System.Drawing.Color.White
        Me.txtK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtK.Location = New System.Drawing.Point(357, 786)
        Me.txtK.MaxLength = 100
        Me.txtK.Name = "txtK"
        Me.txtK.Size = New System.Drawing.Size(48, 20)
        Me.txtK.TabIndex = 319
        Me.txtK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtK.Visible = False
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(325, 786)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(16, 24)
        Me.Label171.TabIndex = 320
        Me.Label171.Text = "K"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label171.Visible = False
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(309, 746)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(30, 16)
        Me.Label154.TabIndex = 313
        Me.Label154.Text = "b MAX"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label154.Visible = False
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(101, 762)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(168, 16)
        Me.Label160.TabIndex = 318
        Me.Label160.Text = "Konstante"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label160.Visible = False
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(341, 762)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(8, 16)
        Me.Label161.TabIndex = 317
        Me.Label161.Text = "="
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label161.Visible = False
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(413, 762)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(32, 16)
        Me.Label167.TabIndex = 316
        Me.Label167.Text = "[-]"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label167.Visible = False
        '
        'txtd
        '
        Me.txtd.BackColor = System.Drawing.Color.White
        Me.txtd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtd.Location = New System.Drawing.Point(357, 762)
        Me.txtd.MaxLength = 100
        Me.txtd.Name = "txtd"
        Me.txtd.Size = New System.Drawing.Size(48, 20)
        Me.txtd.TabIndex = 314
        Me.txtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtd.Visible = False
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(325, 762)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(16, 24)
        Me.Label168.TabIndex = 315
        Me.Label168.Text = "d"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label168.Visible = False
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(101, 738)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(184, 16)
        Me.Label155.TabIndex = 312
        Me.Label155.Text = "Behinderungswahrscheinlichkeit max"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label155.Visible = False
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(341, 738)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(8, 16)
        Me.Label156.TabIndex = 311
        Me.Label156.Text = "="
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label156.Visible = False
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(413, 738)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(32, 16)
        Me.Label157.TabIndex = 310
        Me.Label157.Text = "[-]"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label157.Visible = False
        '
        'txtPHIbMAX
        '
        Me.txtPHIbMAX.BackColor = System.Drawing.Color.White
        Me.txtPHIbMAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPHIbMAX.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPHIbMAX.Location = New System.Drawing.Point(357, 738)
        Me.txtPHIbMAX.MaxLength = 100
        Me.txtPHIbMAX.Name = "txtPHIbMAX"
        Me.txtPHIbMAX.Size = New System.Drawing.Size(48, 20)
        Me.txtPHIbMAX.TabIndex = 308
        Me.txtPHIbMAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPHIbMAX.Visible = False
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(101, 690)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(336, 16)
        Me.Label140.TabIndex = 307
        Me.Label140.Text = "(Verzögerungsstrecke bei Links- und Rechtsabbiegestreifen)"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label140.Visible = False
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(333, 722)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(8, 16)
        Me.Label88.TabIndex = 305
        Me.Label88.Text = "b"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label88.Visible = False
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(101, 858)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(208, 16)
        Me.Label96.TabIndex = 304
        Me.Label96.Text = "Bremsverzögerung Stillstand"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label96.Visible = False
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(101, 834)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(208, 16)
        Me.Label97.TabIndex = 303
        Me.Label97.Text = "Bremsverzögerung Fahrstreifenwechsel"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label97.Visible = False
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(101, 714)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(168, 16)
        Me.Label98.TabIndex = 302
        Me.Label98.Text = "Behinderungswahrscheinlichkeit"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label98.Visible = False
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(341, 858)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(8, 16)
        Me.Label99.TabIndex = 301
        Me.Label99.Text = "="
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label99.Visible = False
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(341, 834)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(8, 16)
        Me.Label100.TabIndex = 300
        Me.Label100.Text = "="
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label100.Visible = False
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(341, 714)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(8, 16)
        Me.Label101.TabIndex = 299
        Me.Label101.Text = "="
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label101.Visible = False
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(333, 842)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(8, 16)
        Me.Label102.TabIndex = 298
        Me.Label102.Text = "1"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label102.Visible = False
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(333, 866)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(8, 16)
        Me.Label103.TabIndex = 297
        Me.Label103.Text = "2"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label103.Visible = False
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(413, 858)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(32, 16)
        Me.Label104.TabIndex = 296
        Me.Label104.Text = "[m/s²]"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label104.Visible = False
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(413, 834)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(32, 16)
        Me.Label105.TabIndex = 295
        Me.Label105.Text = "[m/s²]"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label105.Visible = False
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(413, 714)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(32, 16)
        Me.Label106.TabIndex = 294
        Me.Label106.Text = "[-]"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label106.Visible = False
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(325, 858)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(8, 16)
        Me.Label107.TabIndex = 293
        Me.Label107.Text = "b"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label107.Visible = False
        '
        'txtb2
        '
        Me.txtb2.BackColor = System.Drawing.Color.White
        Me.txtb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtb2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtb2.Location = New System.Drawing.Point(357, 858)
        Me.txtb2.MaxLength = 100
        Me.txtb2.Name = "txtb2"
        Me.txtb2.Size = New System.Drawing.Size(48, 20)
        Me.txtb2.TabIndex = 289
        Me.txtb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtb2.Visible = False
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(325, 834)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(8, 16)
        Me.Label108.TabIndex = 292
        Me.Label108.Text = "b"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label108.Visible = False
        '
        'txtb1
        '
        Me.txtb1.BackColor = System.Drawing.Color.White
        Me.txtb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtb1.Location = New System.Drawing.Point(357, 834)
        Me.txtb1.MaxLength = 100
        Me.txtb1.Name = "txtb1"
        Me.txtb1.Size = New System.Drawing.Size(48, 20)
        Me.txtb1.TabIndex = 288
        Me.txtb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtb1.Visible = False
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(101, 674)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(344, 16)
        Me.Label109.TabIndex = 291
        Me.Label109.Text = "Behinderungswahrscheinlichkeit / Bremsverzögerung"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label109.Visible = False
        '
        'txtPHIb
        '
        Me.txtPHIb.BackColor = System.Drawing.Color.White
        Me.txtPHIb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPHIb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPHIb.Location = New System.Drawing.Point(357, 714)
        Me.txtPHIb.MaxLength = 100
        Me.txtPHIb.Name = "txtPHIb"
        Me.txtPHIb.Size = New System.Drawing.Size(48, 20)
        Me.txtPHIb.TabIndex = 287
        Me.txtPHIb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPHIb.Visible = False
        '
        'lblPHIAlt
        '
        Me.lblPHIAlt.BackColor = System.Drawing.Color.Transparent
        Me.lblPHIAlt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPHIAlt.Location = New System.Drawing.Point(325, 714)
        Me.lblPHIAlt.Name = "lblPHIAlt"
        Me.lblPHIAlt.Size = New System.Drawing.Size(16, 24)
        Me.lblPHIAlt.TabIndex = 290
        Me.lblPHIAlt.Text = "F"
        Me.lblPHIAlt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPHIAlt.Visible = False
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(301, 738)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(16, 24)
        Me.Label158.TabIndex = 309
        Me.Label158.Text = "F"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label158.Visible = False
        '
        'lblLinksV7
        '
        Me.lblLinksV7.BackColor = System.Drawing.Color.Transparent
        Me.lblLinksV7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinksV7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLinksV7.Location = New System.Drawing.Point(557, 698)
        Me.lblLinksV7.Name = "lblLinksV7"
        Me.lblLinksV7.Size = New System.Drawing.Size(440, 16)
        Me.lblLinksV7.TabIndex = 389
        Me.lblLinksV7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblLinksV7.Visible = False
        '
        'lblLinksV1
        '
        Me.lblLinksV1.BackColor = System.Drawing.Color.Transparent
        Me.lblLinksV1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinksV1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLinksV1.Location = New System.Drawing.Point(557, 674)
        Me.lblLinksV1.Name = "lblLinksV1"
        Me.lblLinksV1.Size = New System.Drawing.Size(440, 16)
        Me.lblLinksV1.TabIndex = 388
        Me.lblLinksV1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblLinksV1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(500, 20)
        Me.TextBox1.TabIndex = 73
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 400)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Relation 12:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKnotenEingabe_Fill_Panel
        '
        Me.frmKnotenEingabe_Fill_Panel.AutoScroll = True
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.panEingabe)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.lblLinksV7)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.lblLinksV1)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.lblPHIAlt)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label101)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label140)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label103)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label96)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label105)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label106)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label98)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label100)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.txtPHIbMAX)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label102)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label158)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label172)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label173)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label174)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label175)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.txtVA)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label159)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label107)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label176)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label169)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label170)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.txtK)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label154)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label171)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label160)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label161)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label88)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label167)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label97)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.txtd)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label99)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label155)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label168)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label156)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label157)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label104)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.txtb2)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label108)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.txtb1)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.txtPHIb)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.Controls.Add(Me.Label109)
        Me.frmKnotenEingabe_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmKnotenEingabe_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmKnotenEingabe_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmKnotenEingabe_Fill_Panel.Name = "frmKnotenEingabe_Fill_Panel"
        Me.frmKnotenEingabe_Fill_Panel.Size = New System.Drawing.Size(1031, 675)
        Me.frmKnotenEingabe_Fill_Panel.TabIndex = 0
        '
        'frmKnotenEingabe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1031, 675)
        Me.Controls.Add(Me.frmKnotenEingabe_Fill_Panel)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKnotenEingabe"
        Me.Text = "Kreuzung"
        Me.TopMost = True
        Me.tabGeometrie.ResumeLayout(False)
        Me.tabGeometrie.PerformLayout()
        Me.gbKreuzung.ResumeLayout(False)
        Me.gbBallungsraum.ResumeLayout(False)
        Me.gbInnerorts.ResumeLayout(False)
        Me.gbR9Vorrang.ResumeLayout(False)
        Me.gbR3Vorrang.ResumeLayout(False)
        CType(Me.picR1Vorfahrt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbR11Vorrang.ResumeLayout(False)
        CType(Me.picR2Vorfahrt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbR5Vorrang.ResumeLayout(False)
        CType(Me.picR7Vorfahrt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbR8Fahrsteifen.ResumeLayout(False)
        Me.gbR2Fahrsteifen.ResumeLayout(False)
        CType(Me.picR8Vorfahrt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKreuzung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVorgaben.ResumeLayout(False)
        Me.tabVorgaben.PerformLayout()
        Me.tabVerkehrsstroeme.ResumeLayout(False)
        Me.tabVerkehrsstroeme.PerformLayout()
        Me.gbFahrzeugeingabe.ResumeLayout(False)
        CType(Me.picKreuzung1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEinzelstroeme.ResumeLayout(False)
        Me.tabEinzelstroeme.PerformLayout()
        CType(Me.picKreuzung2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabZusammenfassung.ResumeLayout(False)
        CType(Me.picKreuzung3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panEingabe.ResumeLayout(False)
        Me.panEingabe.PerformLayout()
        CType(Me.tabEingabe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEingabe.ResumeLayout(False)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmKnotenEingabe_Fill_Panel.ClientArea.PerformLayout()
        Me.frmKnotenEingabe_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
