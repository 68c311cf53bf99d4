Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKnotenEingabe))
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'txtR7Plaetze
        '
        Me.txtR7Plaetze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(297, 141)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(8, 16)
        Me.Label116.TabIndex = 318
        Me.Label116.Text = "P"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label142.Location = New System.Drawing.Point(258, 184)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(13, 10)
        Me.Label142.TabIndex = 329
        Me.Label142.Text = "VL"
        '
        'lblR9Geometrie
        '
        Me.lblR9Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR9Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR9Geometrie.Location = New System.Drawing.Point(19, 406)
        Me.lblR9Geometrie.Name = "lblR9Geometrie"
        Me.lblR9Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR9Geometrie.TabIndex = 157
        Me.lblR9Geometrie.Text = "Relation 09:"
        Me.lblR9Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkR3Insel
        '
        Me.chkR3Insel.BackColor = System.Drawing.Color.Transparent
        Me.chkR3Insel.Location = New System.Drawing.Point(323, 262)
        Me.chkR3Insel.Name = "chkR3Insel"
        Me.chkR3Insel.Size = New System.Drawing.Size(16, 16)
        Me.chkR3Insel.TabIndex = 15
        Me.chkR3Insel.UseVisualStyleBackColor = False
        '
        'lblR4Geometrie
        '
        Me.lblR4Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR4Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR4Geometrie.Location = New System.Drawing.Point(19, 286)
        Me.lblR4Geometrie.Name = "lblR4Geometrie"
        Me.lblR4Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR4Geometrie.TabIndex = 152
        Me.lblR4Geometrie.Text = "Relation 04:"
        Me.lblR4Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR1Plaetze
        '
        Me.txtR1Plaetze.BackColor = System.Drawing.Color.White
        Me.txtR1Plaetze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR1Plaetze.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR1Plaetze.Location = New System.Drawing.Point(251, 214)
        Me.txtR1Plaetze.MaxLength = 100
        Me.txtR1Plaetze.Name = "txtR1Plaetze"
        Me.txtR1Plaetze.Size = New System.Drawing.Size(40, 20)
        Me.txtR1Plaetze.TabIndex = 11
        Me.txtR1Plaetze.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbVP
        '
        Me.cmbVP.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cmbVP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVP.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cmbVP.Location = New System.Drawing.Point(322, 134)
        Me.cmbVP.Name = "cmbVP"
        Me.cmbVP.Size = New System.Drawing.Size(49, 22)
        Me.cmbVP.TabIndex = 6
        '
        'lblR2Name
        '
        Me.lblR2Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lblR2Name.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR2Name.Location = New System.Drawing.Point(731, 139)
        Me.lblR2Name.Name = "lblR2Name"
        Me.lblR2Name.Size = New System.Drawing.Size(160, 14)
        Me.lblR2Name.TabIndex = 328
        Me.lblR2Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txsR11Name
        '
        Me.txsR11Name.BackColor = System.Drawing.Color.White
        Me.txsR11Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txsR11Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txsR11Name.Location = New System.Drawing.Point(483, 454)
        Me.txsR11Name.MaxLength = 25
        Me.txsR11Name.Name = "txsR11Name"
        Me.txsR11Name.Size = New System.Drawing.Size(224, 20)
        Me.txsR11Name.TabIndex = 30
        '
        'chkR9Insel
        '
        Me.chkR9Insel.BackColor = System.Drawing.Color.Transparent
        Me.chkR9Insel.Location = New System.Drawing.Point(323, 406)
        Me.chkR9Insel.Name = "chkR9Insel"
        Me.chkR9Insel.Size = New System.Drawing.Size(16, 16)
        Me.chkR9Insel.TabIndex = 26
        Me.chkR9Insel.UseVisualStyleBackColor = False
        '
        'lblR10Geometrie
        '
        Me.lblR10Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR10Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR10Geometrie.Location = New System.Drawing.Point(19, 430)
        Me.lblR10Geometrie.Name = "lblR10Geometrie"
        Me.lblR10Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR10Geometrie.TabIndex = 158
        Me.lblR10Geometrie.Text = "Relation 10:"
        Me.lblR10Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbR5Aufweitung
        '
        Me.cmbR5Aufweitung.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cmbR5Aufweitung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbR5Aufweitung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cmbR5Aufweitung.Location = New System.Drawing.Point(122, 306)
        Me.cmbR5Aufweitung.Name = "cmbR5Aufweitung"
        Me.cmbR5Aufweitung.Size = New System.Drawing.Size(120, 22)
        Me.cmbR5Aufweitung.TabIndex = 17
        '
        'lblR3Geometrie
        '
        Me.lblR3Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR3Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR3Geometrie.Location = New System.Drawing.Point(19, 262)
        Me.lblR3Geometrie.Name = "lblR3Geometrie"
        Me.lblR3Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR3Geometrie.TabIndex = 151
        Me.lblR3Geometrie.Text = "Relation 03:"
        Me.lblR3Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGeo5
        '
        Me.lblGeo5.BackColor = System.Drawing.Color.Transparent
        Me.lblGeo5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeo5.Location = New System.Drawing.Point(379, 166)
        Me.lblGeo5.Name = "lblGeo5"
        Me.lblGeo5.Size = New System.Drawing.Size(72, 40)
        Me.lblGeo5.TabIndex = 165
        Me.lblGeo5.Text = "Vorfahrt-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "regelung"
        Me.lblGeo5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkR12Insel
        '
        Me.chkR12Insel.BackColor = System.Drawing.Color.Transparent
        Me.chkR12Insel.Location = New System.Drawing.Point(323, 478)
        Me.chkR12Insel.Name = "chkR12Insel"
        Me.chkR12Insel.Size = New System.Drawing.Size(16, 16)
        Me.chkR12Insel.TabIndex = 31
        Me.chkR12Insel.UseVisualStyleBackColor = False
        '
        'lblR11Name
        '
        Me.lblR11Name.BackColor = System.Drawing.Color.Transparent
        Me.lblR11Name.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR11Name.Location = New System.Drawing.Point(731, 25)
        Me.lblR11Name.Name = "lblR11Name"
        Me.lblR11Name.Size = New System.Drawing.Size(230, 14)
        Me.lblR11Name.TabIndex = 327
        Me.lblR11Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txsR2Name
        '
        Me.txsR2Name.BackColor = System.Drawing.Color.White
        Me.txsR2Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txsR2Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txsR2Name.Location = New System.Drawing.Point(483, 235)
        Me.txsR2Name.MaxLength = 25
        Me.txsR2Name.Name = "txsR2Name"
        Me.txsR2Name.Size = New System.Drawing.Size(224, 20)
        Me.txsR2Name.TabIndex = 13
        '
        'picR1Vorfahrt
        '
        Me.picR1Vorfahrt.BackColor = System.Drawing.Color.Transparent
        Me.picR1Vorfahrt.Image = CType(resources.GetObject("picR1Vorfahrt.Image"), System.Drawing.Image)
        Me.picR1Vorfahrt.Location = New System.Drawing.Point(411, 214)
        Me.picR1Vorfahrt.Name = "picR1Vorfahrt"
        Me.picR1Vorfahrt.Size = New System.Drawing.Size(14, 14)
        Me.picR1Vorfahrt.TabIndex = 180
        Me.picR1Vorfahrt.TabStop = False
        '
        'lblR11Geometrie
        '
        Me.lblR11Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR11Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR11Geometrie.Location = New System.Drawing.Point(19, 454)
        Me.lblR11Geometrie.Name = "lblR11Geometrie"
        Me.lblR11Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR11Geometrie.TabIndex = 159
        Me.lblR11Geometrie.Text = "Relation 11:"
        Me.lblR11Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbR11Vorrang
        '
        Me.gbR11Vorrang.BackColor = System.Drawing.Color.Transparent
        Me.gbR11Vorrang.Controls.Add(Me.optR11Vorrang2)
        Me.gbR11Vorrang.Controls.Add(Me.optR11Vorrang1)
        Me.gbR11Vorrang.Location = New System.Drawing.Point(379, 449)
        Me.gbR11Vorrang.Name = "gbR11Vorrang"
        Me.gbR11Vorrang.Size = New System.Drawing.Size(88, 24)
        Me.gbR11Vorrang.TabIndex = 29
        Me.gbR11Vorrang.TabStop = False
        '
        'optR11Vorrang2
        '
        Me.optR11Vorrang2.BackColor = System.Drawing.Color.Transparent
        Me.optR11Vorrang2.Image = CType(resources.GetObject("optR11Vorrang2.Image"), System.Drawing.Image)
        Me.optR11Vorrang2.Location = New System.Drawing.Point(48, 4)
        Me.optR11Vorrang2.Name = "optR11Vorrang2"
        Me.optR11Vorrang2.Size = New System.Drawing.Size(35, 20)
        Me.optR11Vorrang2.TabIndex = 1
        Me.optR11Vorrang2.UseVisualStyleBackColor = False
        '
        'optR11Vorrang1
        '
        Me.optR11Vorrang1.BackColor = System.Drawing.Color.Transparent
        Me.optR11Vorrang1.Image = CType(resources.GetObject("optR11Vorrang1.Image"), System.Drawing.Image)
        Me.optR11Vorrang1.Location = New System.Drawing.Point(8, 4)
        Me.optR11Vorrang1.Name = "optR11Vorrang1"
        Me.optR11Vorrang1.Size = New System.Drawing.Size(35, 20)
        Me.optR11Vorrang1.TabIndex = 0
        Me.optR11Vorrang1.UseVisualStyleBackColor = False
        '
        'lblR2Geometrie
        '
        Me.lblR2Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR2Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Geometrie.Location = New System.Drawing.Point(19, 238)
        Me.lblR2Geometrie.Name = "lblR2Geometrie"
        Me.lblR2Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR2Geometrie.TabIndex = 150
        Me.lblR2Geometrie.Text = "Relation 02:"
        Me.lblR2Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGeo4
        '
        Me.lblGeo4.BackColor = System.Drawing.Color.Transparent
        Me.lblGeo4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeo4.Location = New System.Drawing.Point(299, 166)
        Me.lblGeo4.Name = "lblGeo4"
        Me.lblGeo4.Size = New System.Drawing.Size(72, 40)
        Me.lblGeo4.TabIndex = 164
        Me.lblGeo4.Text = "Dreiecks-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "insel RA"
        Me.lblGeo4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkR6Insel
        '
        Me.chkR6Insel.BackColor = System.Drawing.Color.Transparent
        Me.chkR6Insel.Location = New System.Drawing.Point(323, 334)
        Me.chkR6Insel.Name = "chkR6Insel"
        Me.chkR6Insel.Size = New System.Drawing.Size(16, 16)
        Me.chkR6Insel.TabIndex = 20
        Me.chkR6Insel.UseVisualStyleBackColor = False
        '
        'lblR5Name
        '
        Me.lblR5Name.BackColor = System.Drawing.Color.Transparent
        Me.lblR5Name.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR5Name.Location = New System.Drawing.Point(731, 242)
        Me.lblR5Name.Name = "lblR5Name"
        Me.lblR5Name.Size = New System.Drawing.Size(230, 14)
        Me.lblR5Name.TabIndex = 326
        Me.lblR5Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txsR8Name
        '
        Me.txsR8Name.BackColor = System.Drawing.Color.White
        Me.txsR8Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txsR8Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txsR8Name.Location = New System.Drawing.Point(483, 380)
        Me.txsR8Name.MaxLength = 25
        Me.txsR8Name.Name = "txsR8Name"
        Me.txsR8Name.Size = New System.Drawing.Size(224, 20)
        Me.txsR8Name.TabIndex = 24
        '
        'picR2Vorfahrt
        '
        Me.picR2Vorfahrt.BackColor = System.Drawing.Color.Transparent
        Me.picR2Vorfahrt.Image = CType(resources.GetObject("picR2Vorfahrt.Image"), System.Drawing.Image)
        Me.picR2Vorfahrt.Location = New System.Drawing.Point(411, 238)
        Me.picR2Vorfahrt.Name = "picR2Vorfahrt"
        Me.picR2Vorfahrt.Size = New System.Drawing.Size(14, 14)
        Me.picR2Vorfahrt.TabIndex = 181
        Me.picR2Vorfahrt.TabStop = False
        '
        'lblR12Geometrie
        '
        Me.lblR12Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR12Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR12Geometrie.Location = New System.Drawing.Point(19, 478)
        Me.lblR12Geometrie.Name = "lblR12Geometrie"
        Me.lblR12Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR12Geometrie.TabIndex = 160
        Me.lblR12Geometrie.Text = "Relation 12:"
        Me.lblR12Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbR5Vorrang
        '
        Me.gbR5Vorrang.BackColor = System.Drawing.Color.Transparent
        Me.gbR5Vorrang.Controls.Add(Me.optR5Vorrang2)
        Me.gbR5Vorrang.Controls.Add(Me.optR5Vorrang1)
        Me.gbR5Vorrang.Location = New System.Drawing.Point(379, 305)
        Me.gbR5Vorrang.Name = "gbR5Vorrang"
        Me.gbR5Vorrang.Size = New System.Drawing.Size(88, 24)
        Me.gbR5Vorrang.TabIndex = 18
        Me.gbR5Vorrang.TabStop = False
        '
        'optR5Vorrang2
        '
        Me.optR5Vorrang2.BackColor = System.Drawing.Color.Transparent
        Me.optR5Vorrang2.Image = CType(resources.GetObject("optR5Vorrang2.Image"), System.Drawing.Image)
        Me.optR5Vorrang2.Location = New System.Drawing.Point(48, 4)
        Me.optR5Vorrang2.Name = "optR5Vorrang2"
        Me.optR5Vorrang2.Size = New System.Drawing.Size(35, 20)
        Me.optR5Vorrang2.TabIndex = 1
        Me.optR5Vorrang2.UseVisualStyleBackColor = False
        '
        'optR5Vorrang1
        '
        Me.optR5Vorrang1.BackColor = System.Drawing.Color.Transparent
        Me.optR5Vorrang1.Image = CType(resources.GetObject("optR5Vorrang1.Image"), System.Drawing.Image)
        Me.optR5Vorrang1.Location = New System.Drawing.Point(8, 4)
        Me.optR5Vorrang1.Name = "optR5Vorrang1"
        Me.optR5Vorrang1.Size = New System.Drawing.Size(32, 20)
        Me.optR5Vorrang1.TabIndex = 0
        Me.optR5Vorrang1.UseVisualStyleBackColor = False
        '
        'lblR1Geometrie
        '
        Me.lblR1Geometrie.BackColor = System.Drawing.Color.Transparent
        Me.lblR1Geometrie.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR1Geometrie.Location = New System.Drawing.Point(19, 214)
        Me.lblR1Geometrie.Name = "lblR1Geometrie"
        Me.lblR1Geometrie.Size = New System.Drawing.Size(72, 16)
        Me.lblR1Geometrie.TabIndex = 149
        Me.lblR1Geometrie.Text = "Relation 01:"
        Me.lblR1Geometrie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGeo3
        '
        Me.lblGeo3.BackColor = System.Drawing.Color.Transparent
        Me.lblGeo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeo3.Location = New System.Drawing.Point(241, 166)
        Me.lblGeo3.Name = "lblGeo3"
        Me.lblGeo3.Size = New System.Drawing.Size(56, 40)
        Me.lblGeo3.TabIndex = 163
        Me.lblGeo3.Text = "Länge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L    + L" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m]"
        Me.lblGeo3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbR11Aufweitung
        '
        Me.cmbR11Aufweitung.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cmbR11Aufweitung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbR11Aufweitung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cmbR11Aufweitung.Location = New System.Drawing.Point(122, 451)
        Me.cmbR11Aufweitung.Name = "cmbR11Aufweitung"
        Me.cmbR11Aufweitung.Size = New System.Drawing.Size(120, 22)
        Me.cmbR11Aufweitung.TabIndex = 28
        '
        'lblR8Name
        '
        Me.lblR8Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lblR8Name.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR8Name.Location = New System.Drawing.Point(795, 124)
        Me.lblR8Name.Name = "lblR8Name"
        Me.lblR8Name.Size = New System.Drawing.Size(160, 14)
        Me.lblR8Name.TabIndex = 325
        Me.lblR8Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txsR5Name
        '
        Me.txsR5Name.BackColor = System.Drawing.Color.White
        Me.txsR5Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txsR5Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txsR5Name.Location = New System.Drawing.Point(483, 310)
        Me.txsR5Name.MaxLength = 25
        Me.txsR5Name.Name = "txsR5Name"
        Me.txsR5Name.Size = New System.Drawing.Size(224, 20)
        Me.txsR5Name.TabIndex = 19
        '
        'picR7Vorfahrt
        '
        Me.picR7Vorfahrt.BackColor = System.Drawing.Color.Transparent
        Me.picR7Vorfahrt.Image = CType(resources.GetObject("picR7Vorfahrt.Image"), System.Drawing.Image)
        Me.picR7Vorfahrt.Location = New System.Drawing.Point(411, 358)
        Me.picR7Vorfahrt.Name = "picR7Vorfahrt"
        Me.picR7Vorfahrt.Size = New System.Drawing.Size(14, 14)
        Me.picR7Vorfahrt.TabIndex = 183
        Me.picR7Vorfahrt.TabStop = False
        '
        'lblGeo1
        '
        Me.lblGeo1.BackColor = System.Drawing.Color.Transparent
        Me.lblGeo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeo1.Location = New System.Drawing.Point(91, 166)
        Me.lblGeo1.Name = "lblGeo1"
        Me.lblGeo1.Size = New System.Drawing.Size(72, 40)
        Me.lblGeo1.TabIndex = 161
        Me.lblGeo1.Text = "Zahl der Fahrstreifen"
        Me.lblGeo1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'gbR8Fahrsteifen
        '
        Me.gbR8Fahrsteifen.BackColor = System.Drawing.Color.Transparent
        Me.gbR8Fahrsteifen.Controls.Add(Me.optR8Fahrsteifen2)
        Me.gbR8Fahrsteifen.Controls.Add(Me.optR8Fahrsteifen1)
        Me.gbR8Fahrsteifen.Location = New System.Drawing.Point(91, 374)
        Me.gbR8Fahrsteifen.Name = "gbR8Fahrsteifen"
        Me.gbR8Fahrsteifen.Size = New System.Drawing.Size(72, 24)
        Me.gbR8Fahrsteifen.TabIndex = 23
        Me.gbR8Fahrsteifen.TabStop = False
        '
        'optR8Fahrsteifen2
        '
        Me.optR8Fahrsteifen2.BackColor = System.Drawing.Color.Transparent
        Me.optR8Fahrsteifen2.Location = New System.Drawing.Point(40, 6)
        Me.optR8Fahrsteifen2.Name = "optR8Fahrsteifen2"
        Me.optR8Fahrsteifen2.Size = New System.Drawing.Size(37, 18)
        Me.optR8Fahrsteifen2.TabIndex = 1
        Me.optR8Fahrsteifen2.Text = "2"
        Me.optR8Fahrsteifen2.UseVisualStyleBackColor = False
        '
        'optR8Fahrsteifen1
        '
        Me.optR8Fahrsteifen1.BackColor = System.Drawing.Color.Transparent
        Me.optR8Fahrsteifen1.Location = New System.Drawing.Point(8, 6)
        Me.optR8Fahrsteifen1.Name = "optR8Fahrsteifen1"
        Me.optR8Fahrsteifen1.Size = New System.Drawing.Size(24, 18)
        Me.optR8Fahrsteifen1.TabIndex = 0
        Me.optR8Fahrsteifen1.Text = "1"
        Me.optR8Fahrsteifen1.UseVisualStyleBackColor = False
        '
        'gbR2Fahrsteifen
        '
        Me.gbR2Fahrsteifen.BackColor = System.Drawing.Color.Transparent
        Me.gbR2Fahrsteifen.Controls.Add(Me.optR2Fahrsteifen2)
        Me.gbR2Fahrsteifen.Controls.Add(Me.optR2Fahrsteifen1)
        Me.gbR2Fahrsteifen.Location = New System.Drawing.Point(91, 230)
        Me.gbR2Fahrsteifen.Name = "gbR2Fahrsteifen"
        Me.gbR2Fahrsteifen.Size = New System.Drawing.Size(72, 26)
        Me.gbR2Fahrsteifen.TabIndex = 12
        Me.gbR2Fahrsteifen.TabStop = False
        '
        'optR2Fahrsteifen2
        '
        Me.optR2Fahrsteifen2.BackColor = System.Drawing.Color.Transparent
        Me.optR2Fahrsteifen2.Location = New System.Drawing.Point(40, 6)
        Me.optR2Fahrsteifen2.Name = "optR2Fahrsteifen2"
        Me.optR2Fahrsteifen2.Size = New System.Drawing.Size(32, 20)
        Me.optR2Fahrsteifen2.TabIndex = 1
        Me.optR2Fahrsteifen2.Text = "2"
        Me.optR2Fahrsteifen2.UseVisualStyleBackColor = False
        '
        'optR2Fahrsteifen1
        '
        Me.optR2Fahrsteifen1.BackColor = System.Drawing.Color.Transparent
        Me.optR2Fahrsteifen1.Location = New System.Drawing.Point(8, 6)
        Me.optR2Fahrsteifen1.Name = "optR2Fahrsteifen1"
        Me.optR2Fahrsteifen1.Size = New System.Drawing.Size(24, 20)
        Me.optR2Fahrsteifen1.TabIndex = 0
        Me.optR2Fahrsteifen1.Text = "1"
        Me.optR2Fahrsteifen1.UseVisualStyleBackColor = False
        '
        'lblGeo2
        '
        Me.lblGeo2.BackColor = System.Drawing.Color.Transparent
        Me.lblGeo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeo2.Location = New System.Drawing.Point(163, 166)
        Me.lblGeo2.Name = "lblGeo2"
        Me.lblGeo2.Size = New System.Drawing.Size(72, 45)
        Me.lblGeo2.TabIndex = 162
        Me.lblGeo2.Text = "eigene Fahrstreifen / Aufweitung"
        Me.lblGeo2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'picR8Vorfahrt
        '
        Me.picR8Vorfahrt.BackColor = System.Drawing.Color.Transparent
        Me.picR8Vorfahrt.Image = CType(resources.GetObject("picR8Vorfahrt.Image"), System.Drawing.Image)
        Me.picR8Vorfahrt.Location = New System.Drawing.Point(411, 382)
        Me.picR8Vorfahrt.Name = "picR8Vorfahrt"
        Me.picR8Vorfahrt.Size = New System.Drawing.Size(14, 14)
        Me.picR8Vorfahrt.TabIndex = 184
        Me.picR8Vorfahrt.TabStop = False
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(491, 166)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(216, 40)
        Me.Label141.TabIndex = 324
        Me.Label141.Text = "Straßenname"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'picKreuzung
        '
        Me.picKreuzung.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKreuzung.Location = New System.Drawing.Point(731, 35)
        Me.picKreuzung.Name = "picKreuzung"
        Me.picKreuzung.Size = New System.Drawing.Size(230, 207)
        Me.picKreuzung.TabIndex = 71
        Me.picKreuzung.TabStop = False
        '
        'tabVorgaben
        '
        Me.tabVorgaben.Controls.Add(Me.butStandard)
        Me.tabVorgaben.Controls.Add(Me.Label228)
        Me.tabVorgaben.Controls.Add(Me.Label84)
        Me.tabVorgaben.Controls.Add(Me.TextBox10)
        Me.tabVorgaben.Controls.Add(Me.TextBox9)
        Me.tabVorgaben.Controls.Add(Me.lblPHI)
        Me.tabVorgaben.Controls.Add(Me.TextBox8)
        Me.tabVorgaben.Controls.Add(Me.lblLinksabbiegen)
        Me.tabVorgaben.Controls.Add(Me.TextBox7)
        Me.tabVorgaben.Controls.Add(Me.Label70)
        Me.tabVorgaben.Controls.Add(Me.Label229)
        Me.tabVorgaben.Controls.Add(Me.Label69)
        Me.tabVorgaben.Controls.Add(Me.TextBox2)
        Me.tabVorgaben.Controls.Add(Me.Label68)
        Me.tabVorgaben.Controls.Add(Me.Label231)
        Me.tabVorgaben.Controls.Add(Me.Label67)
        Me.tabVorgaben.Controls.Add(Me.TextBox3)
        Me.tabVorgaben.Controls.Add(Me.Label66)
        Me.tabVorgaben.Controls.Add(Me.TextBox4)
        Me.tabVorgaben.Controls.Add(Me.Label65)
        Me.tabVorgaben.Controls.Add(Me.TextBox5)
        Me.tabVorgaben.Controls.Add(Me.Label64)
        Me.tabVorgaben.Controls.Add(Me.Label236)
        Me.tabVorgaben.Controls.Add(Me.txZGZLAaBmR)
        Me.tabVorgaben.Controls.Add(Me.TextBox6)
        Me.tabVorgaben.Controls.Add(Me.Label63)
        Me.tabVorgaben.Controls.Add(Me.Label253)
        Me.tabVorgaben.Controls.Add(Me.txZGZLAaBoR)
        Me.tabVorgaben.Controls.Add(Me.Label254)
        Me.tabVorgaben.Controls.Add(Me.txZGZLEaB)
        Me.tabVorgaben.Controls.Add(Me.Label255)
        Me.tabVorgaben.Controls.Add(Me.txZGZKRaB)
        Me.tabVorgaben.Controls.Add(Me.Label87)
        Me.tabVorgaben.Controls.Add(Me.txZGZREaB)
        Me.tabVorgaben.Controls.Add(Me.Label89)
        Me.tabVorgaben.Controls.Add(Me.Label62)
        Me.tabVorgaben.Controls.Add(Me.txtFahrzeug)
        Me.tabVorgaben.Controls.Add(Me.Label61)
        Me.tabVorgaben.Controls.Add(Me.Label90)
        Me.tabVorgaben.Controls.Add(Me.txZGZLAiBmR)
        Me.tabVorgaben.Controls.Add(Me.txtLKWlang)
        Me.tabVorgaben.Controls.Add(Me.txZGZLAiBoR)
        Me.tabVorgaben.Controls.Add(Me.Label91)
        Me.tabVorgaben.Controls.Add(Me.txZGZLEiB)
        Me.tabVorgaben.Controls.Add(Me.txtLKW)
        Me.tabVorgaben.Controls.Add(Me.txZGZKRiB)
        Me.tabVorgaben.Controls.Add(Me.Label92)
        Me.tabVorgaben.Controls.Add(Me.txZGZREiB)
        Me.tabVorgaben.Controls.Add(Me.txtPKW)
        Me.tabVorgaben.Controls.Add(Me.txZGZLAI)
        Me.tabVorgaben.Controls.Add(Me.Label93)
        Me.tabVorgaben.Controls.Add(Me.txZGZLEI)
        Me.tabVorgaben.Controls.Add(Me.txtMotorrad)
        Me.tabVorgaben.Controls.Add(Me.txZGZKRI)
        Me.tabVorgaben.Controls.Add(Me.Label94)
        Me.tabVorgaben.Controls.Add(Me.txZGZREI)
        Me.tabVorgaben.Controls.Add(Me.Label95)
        Me.tabVorgaben.Controls.Add(Me.Label60)
        Me.tabVorgaben.Controls.Add(Me.txtFahrrad)
        Me.tabVorgaben.Controls.Add(Me.Label59)
        Me.tabVorgaben.Controls.Add(Me.Label85)
        Me.tabVorgaben.Controls.Add(Me.Label58)
        Me.tabVorgaben.Controls.Add(Me.Label86)
        Me.tabVorgaben.Controls.Add(Me.Label57)
        Me.tabVorgaben.Controls.Add(Me.Label83)
        Me.tabVorgaben.Controls.Add(Me.Label56)
        Me.tabVorgaben.Controls.Add(Me.Label55)
        Me.tabVorgaben.Controls.Add(Me.txtVerkehrsstrom)
        Me.tabVorgaben.Controls.Add(Me.Label54)
        Me.tabVorgaben.Controls.Add(Me.Label71)
        Me.tabVorgaben.Controls.Add(Me.Label53)
        Me.tabVorgaben.Controls.Add(Me.Label72)
        Me.tabVorgaben.Controls.Add(Me.Label52)
        Me.tabVorgaben.Controls.Add(Me.Label73)
        Me.tabVorgaben.Controls.Add(Me.Label51)
        Me.tabVorgaben.Controls.Add(Me.Label74)
        Me.tabVorgaben.Controls.Add(Me.Label50)
        Me.tabVorgaben.Controls.Add(Me.Label75)
        Me.tabVorgaben.Controls.Add(Me.Label49)
        Me.tabVorgaben.Controls.Add(Me.Label76)
        Me.tabVorgaben.Controls.Add(Me.Label48)
        Me.tabVorgaben.Controls.Add(Me.Label77)
        Me.tabVorgaben.Controls.Add(Me.Label47)
        Me.tabVorgaben.Controls.Add(Me.Label78)
        Me.tabVorgaben.Controls.Add(Me.Label46)
        Me.tabVorgaben.Controls.Add(Me.Label79)
        Me.tabVorgaben.Controls.Add(Me.Label45)
        Me.tabVorgaben.Controls.Add(Me.txtQNull)
        Me.tabVorgaben.Controls.Add(Me.Label44)
        Me.tabVorgaben.Controls.Add(Me.Label80)
        Me.tabVorgaben.Controls.Add(Me.txZFZLAmR)
        Me.tabVorgaben.Controls.Add(Me.txtMueNull)
        Me.tabVorgaben.Controls.Add(Me.Label43)
        Me.tabVorgaben.Controls.Add(Me.Label81)
        Me.tabVorgaben.Controls.Add(Me.Label42)
        Me.tabVorgaben.Controls.Add(Me.Label82)
        Me.tabVorgaben.Controls.Add(Me.txZFZLAoR)
        Me.tabVorgaben.Controls.Add(Me.txtWartezeit)
        Me.tabVorgaben.Controls.Add(Me.txZFZLAI)
        Me.tabVorgaben.Controls.Add(Me.txZFZREoRH)
        Me.tabVorgaben.Controls.Add(Me.txZFZLEI)
        Me.tabVorgaben.Controls.Add(Me.txZFZREoRV)
        Me.tabVorgaben.Controls.Add(Me.txZFZKRI)
        Me.tabVorgaben.Controls.Add(Me.txZFZREmRH)
        Me.tabVorgaben.Controls.Add(Me.txZFZREI)
        Me.tabVorgaben.Controls.Add(Me.txZFZREmRV)
        Me.tabVorgaben.Controls.Add(Me.Label41)
        Me.tabVorgaben.Controls.Add(Me.txZFZKRoRH)
        Me.tabVorgaben.Controls.Add(Me.Label40)
        Me.tabVorgaben.Controls.Add(Me.txZFZKRoRV)
        Me.tabVorgaben.Controls.Add(Me.Label39)
        Me.tabVorgaben.Controls.Add(Me.txZFZKRmRH)
        Me.tabVorgaben.Controls.Add(Me.Label38)
        Me.tabVorgaben.Controls.Add(Me.txZFZKRmRV)
        Me.tabVorgaben.Controls.Add(Me.Label37)
        Me.tabVorgaben.Controls.Add(Me.txZFZLEoRH)
        Me.tabVorgaben.Controls.Add(Me.Label36)
        Me.tabVorgaben.Controls.Add(Me.txZFZLEoRV)
        Me.tabVorgaben.Controls.Add(Me.Label35)
        Me.tabVorgaben.Controls.Add(Me.txZFZLEmRH)
        Me.tabVorgaben.Controls.Add(Me.Label23)
        Me.tabVorgaben.Controls.Add(Me.txZFZLEmRV)
        Me.tabVorgaben.Location = New System.Drawing.Point(1, 22)
        Me.tabVorgaben.Name = "tabVorgaben"
        Me.tabVorgaben.Size = New System.Drawing.Size(989, 578)
        '
        'butStandard
        '
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance44.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextVAlignAsString = "Middle"
        Me.butStandard.Appearance = Appearance44
        Me.butStandard.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003CaptionButton
        Me.butStandard.ImageSize = New System.Drawing.Size(24, 24)
        Me.butStandard.Location = New System.Drawing.Point(772, 496)
        Me.butStandard.Name = "butStandard"
        Me.butStandard.ShowFocusRect = False
        Me.butStandard.Size = New System.Drawing.Size(104, 40)
        Me.butStandard.TabIndex = 0
        Me.butStandard.Text = "Standard einlesen"
        '
        'Label228
        '
        Me.Label228.BackColor = System.Drawing.Color.Transparent
        Me.Label228.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.Location = New System.Drawing.Point(863, 25)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(30, 16)
        Me.Label228.TabIndex = 416
        Me.Label228.Text = "b MAX"
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label228.Visible = False
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(20, 16)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(288, 16)
        Me.Label84.TabIndex = 268
        Me.Label84.Text = "Uneingeschränkt bevorrangte Verkehrsströme"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(836, 113)
        Me.TextBox10.MaxLength = 100
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(48, 20)
        Me.TextBox10.TabIndex = 415
        Me.TextBox10.Text = "0,80"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(836, 81)
        Me.TextBox9.MaxLength = 100
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(48, 20)
        Me.TextBox9.TabIndex = 414
        Me.TextBox9.Text = "0,75"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPHI
        '
        Me.lblPHI.BackColor = System.Drawing.Color.Transparent
        Me.lblPHI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPHI.Location = New System.Drawing.Point(836, 17)
        Me.lblPHI.Name = "lblPHI"
        Me.lblPHI.Size = New System.Drawing.Size(48, 16)
        Me.lblPHI.TabIndex = 411
        Me.lblPHI.Text = "P"
        Me.lblPHI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(780, 113)
        Me.TextBox8.MaxLength = 100
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(48, 20)
        Me.TextBox8.TabIndex = 413
        Me.TextBox8.Text = "4,00"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLinksabbiegen
        '
        Me.lblLinksabbiegen.BackColor = System.Drawing.Color.Transparent
        Me.lblLinksabbiegen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinksabbiegen.Location = New System.Drawing.Point(20, 348)
        Me.lblLinksabbiegen.Name = "lblLinksabbiegen"
        Me.lblLinksabbiegen.Size = New System.Drawing.Size(96, 16)
        Me.lblLinksabbiegen.TabIndex = 213
        Me.lblLinksabbiegen.Text = "Linksabbiegen"
        Me.lblLinksabbiegen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(780, 81)
        Me.TextBox7.MaxLength = 100
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(48, 20)
        Me.TextBox7.TabIndex = 412
        Me.TextBox7.Text = "3,25"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(20, 380)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(96, 16)
        Me.Label70.TabIndex = 216
        Me.Label70.Text = "Linkseinbiegen"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label229
        '
        Me.Label229.BackColor = System.Drawing.Color.Transparent
        Me.Label229.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.Location = New System.Drawing.Point(780, 17)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(48, 16)
        Me.Label229.TabIndex = 410
        Me.Label229.Text = "K"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(20, 412)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(96, 16)
        Me.Label69.TabIndex = 217
        Me.Label69.Text = "Kreuzen"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(836, 49)
        Me.TextBox2.MaxLength = 100
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(48, 20)
        Me.TextBox2.TabIndex = 402
        Me.TextBox2.Text = "0,70"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(20, 444)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(96, 16)
        Me.Label68.TabIndex = 218
        Me.Label68.Text = "Rechtseinbiegen"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label231
        '
        Me.Label231.BackColor = System.Drawing.Color.Transparent
        Me.Label231.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(724, 17)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(48, 16)
        Me.Label231.TabIndex = 407
        Me.Label231.Text = "d"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(132, 349)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(16, 24)
        Me.Label67.TabIndex = 219
        Me.Label67.Text = "1 7"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(724, 113)
        Me.TextBox3.MaxLength = 100
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(48, 20)
        Me.TextBox3.TabIndex = 404
        Me.TextBox3.Text = "0,18"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(132, 381)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 24)
        Me.Label66.TabIndex = 220
        Me.Label66.Text = "4 10"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(724, 81)
        Me.TextBox4.MaxLength = 100
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(48, 20)
        Me.TextBox4.TabIndex = 403
        Me.TextBox4.Text = "0,16"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(132, 413)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 24)
        Me.Label65.TabIndex = 221
        Me.Label65.Text = "5 11"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(780, 49)
        Me.TextBox5.MaxLength = 100
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(48, 20)
        Me.TextBox5.TabIndex = 401
        Me.TextBox5.Text = "2,50"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(132, 445)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(24, 24)
        Me.Label64.TabIndex = 222
        Me.Label64.Text = "6 12"
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.Color.Transparent
        Me.Label236.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.Location = New System.Drawing.Point(508, 17)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(216, 16)
        Me.Label236.TabIndex = 406
        Me.Label236.Text = "Straßenkategorie (gem. RVS 03.03.23)"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZLAaBmR
        '
        Me.txZGZLAaBmR.BackColor = System.Drawing.Color.White
        Me.txZGZLAaBmR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLAaBmR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLAaBmR.Location = New System.Drawing.Point(164, 348)
        Me.txZGZLAaBmR.MaxLength = 100
        Me.txZGZLAaBmR.Name = "txZGZLAaBmR"
        Me.txZGZLAaBmR.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLAaBmR.TabIndex = 181
        Me.txZGZLAaBmR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
