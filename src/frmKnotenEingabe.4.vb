Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(724, 49)
        Me.TextBox6.MaxLength = 100
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(48, 20)
        Me.TextBox6.TabIndex = 400
        Me.TextBox6.Text = "0,14"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(20, 316)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(88, 16)
        Me.Label63.TabIndex = 214
        Me.Label63.Text = "Fahrmanöver"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label253
        '
        Me.Label253.BackColor = System.Drawing.Color.Transparent
        Me.Label253.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label253.Location = New System.Drawing.Point(508, 113)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(216, 24)
        Me.Label253.TabIndex = 409
        Me.Label253.Text = "Regionale Straße mit geringerer Verkehrsbedeutung"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZLAaBoR
        '
        Me.txZGZLAaBoR.BackColor = System.Drawing.Color.White
        Me.txZGZLAaBoR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLAaBoR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLAaBoR.Location = New System.Drawing.Point(220, 348)
        Me.txZGZLAaBoR.MaxLength = 100
        Me.txZGZLAaBoR.Name = "txZGZLAaBoR"
        Me.txZGZLAaBoR.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLAaBoR.TabIndex = 182
        Me.txZGZLAaBoR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label254
        '
        Me.Label254.BackColor = System.Drawing.Color.Transparent
        Me.Label254.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.Location = New System.Drawing.Point(508, 81)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(216, 24)
        Me.Label254.TabIndex = 408
        Me.Label254.Text = "Regionale Straße mit größerer Verkehrsbedeutung"
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZLEaB
        '
        Me.txZGZLEaB.BackColor = System.Drawing.Color.White
        Me.txZGZLEaB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLEaB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLEaB.Location = New System.Drawing.Point(196, 380)
        Me.txZGZLEaB.MaxLength = 100
        Me.txZGZLEaB.Name = "txZGZLEaB"
        Me.txZGZLEaB.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLEaB.TabIndex = 186
        Me.txZGZLEaB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label255
        '
        Me.Label255.BackColor = System.Drawing.Color.Transparent
        Me.Label255.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.Location = New System.Drawing.Point(508, 49)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(216, 16)
        Me.Label255.TabIndex = 405
        Me.Label255.Text = "Hauptverkehrsstraße"
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZKRaB
        '
        Me.txZGZKRaB.BackColor = System.Drawing.Color.White
        Me.txZGZKRaB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZKRaB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZKRaB.Location = New System.Drawing.Point(196, 412)
        Me.txZGZKRaB.MaxLength = 100
        Me.txZGZKRaB.Name = "txZGZKRaB"
        Me.txZGZKRaB.Size = New System.Drawing.Size(48, 20)
        Me.txZGZKRaB.TabIndex = 189
        Me.txZGZKRaB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(20, 232)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(168, 16)
        Me.Label87.TabIndex = 286
        Me.Label87.Text = "1 Fahrzeug"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZREaB
        '
        Me.txZGZREaB.BackColor = System.Drawing.Color.White
        Me.txZGZREaB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZREaB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZREaB.Location = New System.Drawing.Point(196, 444)
        Me.txZGZREaB.MaxLength = 100
        Me.txZGZREaB.Name = "txZGZREaB"
        Me.txZGZREaB.Size = New System.Drawing.Size(48, 20)
        Me.txZGZREaB.TabIndex = 192
        Me.txZGZREaB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(236, 80)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(48, 16)
        Me.Label89.TabIndex = 284
        Me.Label89.Text = "Pkw-E"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(172, 316)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 16)
        Me.Label62.TabIndex = 215
        Me.Label62.Text = "mR"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFahrzeug
        '
        Me.txtFahrzeug.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtFahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFahrzeug.Location = New System.Drawing.Point(236, 227)
        Me.txtFahrzeug.MaxLength = 100
        Me.txtFahrzeug.Name = "txtFahrzeug"
        Me.txtFahrzeug.ReadOnly = True
        Me.txtFahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtFahrzeug.TabIndex = 277
        Me.txtFahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(132, 316)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(24, 16)
        Me.Label61.TabIndex = 223
        Me.Label61.Text = "Nr."
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(20, 197)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(200, 32)
        Me.Label90.TabIndex = 283
        Me.Label90.Text = "1 Lkw mit Anhänger, Sattelschlepper," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Gelenkbus oder " & _
            "Traktor mit Anhänger"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZLAiBmR
        '
        Me.txZGZLAiBmR.BackColor = System.Drawing.Color.White
        Me.txZGZLAiBmR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLAiBmR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLAiBmR.Location = New System.Drawing.Point(276, 348)
        Me.txZGZLAiBmR.MaxLength = 100
        Me.txZGZLAiBmR.Name = "txZGZLAiBmR"
        Me.txZGZLAiBmR.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLAiBmR.TabIndex = 183
        Me.txZGZLAiBmR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLKWlang
        '
        Me.txtLKWlang.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtLKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLKWlang.Location = New System.Drawing.Point(236, 200)
        Me.txtLKWlang.MaxLength = 100
        Me.txtLKWlang.Name = "txtLKWlang"
        Me.txtLKWlang.ReadOnly = True
        Me.txtLKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtLKWlang.TabIndex = 276
        Me.txtLKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZGZLAiBoR
        '
        Me.txZGZLAiBoR.BackColor = System.Drawing.Color.White
        Me.txZGZLAiBoR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLAiBoR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLAiBoR.Location = New System.Drawing.Point(332, 348)
        Me.txZGZLAiBoR.MaxLength = 100
        Me.txZGZLAiBoR.Name = "txZGZLAiBoR"
        Me.txZGZLAiBoR.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLAiBoR.TabIndex = 184
        Me.txZGZLAiBoR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(20, 176)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(168, 16)
        Me.Label91.TabIndex = 282
        Me.Label91.Text = "1 Lkw, Bus oder Traktor"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZLEiB
        '
        Me.txZGZLEiB.BackColor = System.Drawing.Color.White
        Me.txZGZLEiB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLEiB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLEiB.Location = New System.Drawing.Point(308, 380)
        Me.txZGZLEiB.MaxLength = 100
        Me.txZGZLEiB.Name = "txZGZLEiB"
        Me.txZGZLEiB.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLEiB.TabIndex = 187
        Me.txZGZLEiB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLKW
        '
        Me.txtLKW.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtLKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLKW.Location = New System.Drawing.Point(236, 176)
        Me.txtLKW.MaxLength = 100
        Me.txtLKW.Name = "txtLKW"
        Me.txtLKW.ReadOnly = True
        Me.txtLKW.Size = New System.Drawing.Size(48, 20)
        Me.txtLKW.TabIndex = 275
        Me.txtLKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZGZKRiB
        '
        Me.txZGZKRiB.BackColor = System.Drawing.Color.White
        Me.txZGZKRiB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZKRiB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZKRiB.Location = New System.Drawing.Point(308, 412)
        Me.txZGZKRiB.MaxLength = 100
        Me.txZGZKRiB.Name = "txZGZKRiB"
        Me.txZGZKRiB.Size = New System.Drawing.Size(48, 20)
        Me.txZGZKRiB.TabIndex = 190
        Me.txZGZKRiB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(20, 152)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(168, 16)
        Me.Label92.TabIndex = 281
        Me.Label92.Text = "1 PKW"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZREiB
        '
        Me.txZGZREiB.BackColor = System.Drawing.Color.White
        Me.txZGZREiB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZREiB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZREiB.Location = New System.Drawing.Point(308, 444)
        Me.txZGZREiB.MaxLength = 100
        Me.txZGZREiB.Name = "txZGZREiB"
        Me.txZGZREiB.Size = New System.Drawing.Size(48, 20)
        Me.txZGZREiB.TabIndex = 193
        Me.txZGZREiB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPKW
        '
        Me.txtPKW.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtPKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPKW.Location = New System.Drawing.Point(236, 152)
        Me.txtPKW.MaxLength = 100
        Me.txtPKW.Name = "txtPKW"
        Me.txtPKW.ReadOnly = True
        Me.txtPKW.Size = New System.Drawing.Size(48, 20)
        Me.txtPKW.TabIndex = 274
        Me.txtPKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZGZLAI
        '
        Me.txZGZLAI.BackColor = System.Drawing.Color.White
        Me.txZGZLAI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLAI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLAI.Location = New System.Drawing.Point(388, 348)
        Me.txZGZLAI.MaxLength = 100
        Me.txZGZLAI.Name = "txZGZLAI"
        Me.txZGZLAI.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLAI.TabIndex = 185
        Me.txZGZLAI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(20, 128)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(168, 16)
        Me.Label93.TabIndex = 280
        Me.Label93.Text = "1 einspuriges Kfz"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZLEI
        '
        Me.txZGZLEI.BackColor = System.Drawing.Color.White
        Me.txZGZLEI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZLEI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZLEI.Location = New System.Drawing.Point(388, 380)
        Me.txZGZLEI.MaxLength = 100
        Me.txZGZLEI.Name = "txZGZLEI"
        Me.txZGZLEI.Size = New System.Drawing.Size(48, 20)
        Me.txZGZLEI.TabIndex = 188
        Me.txZGZLEI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMotorrad
        '
        Me.txtMotorrad.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtMotorrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMotorrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotorrad.Location = New System.Drawing.Point(236, 128)
        Me.txtMotorrad.MaxLength = 100
        Me.txtMotorrad.Name = "txtMotorrad"
        Me.txtMotorrad.ReadOnly = True
        Me.txtMotorrad.Size = New System.Drawing.Size(48, 20)
        Me.txtMotorrad.TabIndex = 273
        Me.txtMotorrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZGZKRI
        '
        Me.txZGZKRI.BackColor = System.Drawing.Color.White
        Me.txZGZKRI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZKRI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZKRI.Location = New System.Drawing.Point(388, 412)
        Me.txZGZKRI.MaxLength = 100
        Me.txZGZKRI.Name = "txZGZKRI"
        Me.txZGZKRI.Size = New System.Drawing.Size(48, 20)
        Me.txZGZKRI.TabIndex = 191
        Me.txZGZKRI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(20, 80)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(152, 16)
        Me.Label94.TabIndex = 279
        Me.Label94.Text = "Fahrzeug"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZGZREI
        '
        Me.txZGZREI.BackColor = System.Drawing.Color.White
        Me.txZGZREI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZGZREI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZGZREI.Location = New System.Drawing.Point(388, 444)
        Me.txZGZREI.MaxLength = 100
        Me.txZGZREI.Name = "txZGZREI"
        Me.txZGZREI.Size = New System.Drawing.Size(48, 20)
        Me.txZGZREI.TabIndex = 194
        Me.txZGZREI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(20, 104)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(168, 16)
        Me.Label95.TabIndex = 278
        Me.Label95.Text = "1 Fahrrad"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(228, 316)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(24, 16)
        Me.Label60.TabIndex = 224
        Me.Label60.Text = "oR"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFahrrad
        '
        Me.txtFahrrad.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtFahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFahrrad.Location = New System.Drawing.Point(236, 104)
        Me.txtFahrrad.MaxLength = 100
        Me.txtFahrrad.Name = "txtFahrrad"
        Me.txtFahrrad.ReadOnly = True
        Me.txtFahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtFahrrad.TabIndex = 272
        Me.txtFahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(284, 316)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 16)
        Me.Label59.TabIndex = 225
        Me.Label59.Text = "mR"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(36, 40)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(8, 16)
        Me.Label85.TabIndex = 271
        Me.Label85.Text = "="
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(340, 316)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 16)
        Me.Label58.TabIndex = 226
        Me.Label58.Text = "oR"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(20, 40)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(8, 16)
        Me.Label86.TabIndex = 270
        Me.Label86.Text = "L"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(204, 292)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(24, 16)
        Me.Label57.TabIndex = 227
        Me.Label57.Text = "aB"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(116, 40)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(58, 17)
        Me.Label83.TabIndex = 269
        Me.Label83.Text = "[Pkw-E/h]"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(316, 292)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(24, 16)
        Me.Label56.TabIndex = 228
        Me.Label56.Text = "iB"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(396, 300)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 16)
        Me.Label55.TabIndex = 229
        Me.Label55.Text = "I"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVerkehrsstrom
        '
        Me.txtVerkehrsstrom.BackColor = System.Drawing.Color.White
        Me.txtVerkehrsstrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVerkehrsstrom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerkehrsstrom.Location = New System.Drawing.Point(52, 40)
        Me.txtVerkehrsstrom.MaxLength = 100
        Me.txtVerkehrsstrom.Name = "txtVerkehrsstrom"
        Me.txtVerkehrsstrom.Size = New System.Drawing.Size(56, 20)
        Me.txtVerkehrsstrom.TabIndex = 266
        Me.txtVerkehrsstrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(276, 268)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(128, 16)
        Me.Label54.TabIndex = 230
        Me.Label54.Text = "Grenzzeitlücke t    [s]"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(361, 89)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(8, 16)
        Me.Label71.TabIndex = 265
        Me.Label71.Text = "="
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(368, 276)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(8, 8)
        Me.Label53.TabIndex = 231
        Me.Label53.Text = "G"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(361, 65)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(8, 16)
        Me.Label72.TabIndex = 264
        Me.Label72.Text = "="
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(460, 348)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(96, 16)
        Me.Label52.TabIndex = 232
        Me.Label52.Text = "Linksabbiegen"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(361, 41)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(8, 16)
        Me.Label73.TabIndex = 263
        Me.Label73.Text = "="
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(460, 380)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 16)
        Me.Label51.TabIndex = 235
        Me.Label51.Text = "Linkseinbiegen"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(353, 73)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(8, 16)
        Me.Label74.TabIndex = 262
        Me.Label74.Text = "0"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(460, 412)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(96, 16)
        Me.Label50.TabIndex = 236
        Me.Label50.Text = "Kreuzen"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(353, 97)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(8, 16)
        Me.Label75.TabIndex = 261
        Me.Label75.Text = "0"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(460, 444)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(96, 16)
        Me.Label49.TabIndex = 237
        Me.Label49.Text = "Rechtseinbiegen"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(433, 89)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(48, 16)
        Me.Label76.TabIndex = 260
        Me.Label76.Text = "*q [Fz/s]"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(572, 350)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 24)
        Me.Label48.TabIndex = 238
        Me.Label48.Text = "1 7"
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(433, 65)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(48, 16)
        Me.Label77.TabIndex = 259
        Me.Label77.Text = "*µ [Fz/s]"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(572, 382)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 24)
        Me.Label47.TabIndex = 239
        Me.Label47.Text = "4 10"
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(433, 41)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(48, 16)
        Me.Label78.TabIndex = 258
        Me.Label78.Text = "    [s]"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(572, 414)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(24, 24)
        Me.Label46.TabIndex = 240
        Me.Label46.Text = "5 11"
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(345, 89)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(8, 16)
        Me.Label79.TabIndex = 257
        Me.Label79.Text = "q"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(572, 446)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(24, 24)
        Me.Label45.TabIndex = 241
        Me.Label45.Text = "6 12"
        '
        'txtQNull
        '
        Me.txtQNull.BackColor = System.Drawing.Color.White
        Me.txtQNull.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQNull.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQNull.Location = New System.Drawing.Point(377, 89)
        Me.txtQNull.MaxLength = 100
        Me.txtQNull.Name = "txtQNull"
        Me.txtQNull.Size = New System.Drawing.Size(48, 20)
        Me.txtQNull.TabIndex = 253
        Me.txtQNull.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(460, 316)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 16)
        Me.Label44.TabIndex = 233
        Me.Label44.Text = "Fahrmanöver"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(345, 65)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(8, 16)
        Me.Label80.TabIndex = 256
        Me.Label80.Text = "µ"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZLAmR
        '
        Me.txZFZLAmR.BackColor = System.Drawing.Color.White
        Me.txZFZLAmR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLAmR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLAmR.Location = New System.Drawing.Point(636, 348)
        Me.txZFZLAmR.MaxLength = 100
        Me.txZFZLAmR.Name = "txZFZLAmR"
        Me.txZFZLAmR.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLAmR.TabIndex = 195
        Me.txZFZLAmR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMueNull
        '
        Me.txtMueNull.BackColor = System.Drawing.Color.White
        Me.txtMueNull.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMueNull.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMueNull.Location = New System.Drawing.Point(377, 65)
        Me.txtMueNull.MaxLength = 100
        Me.txtMueNull.Name = "txtMueNull"
        Me.txtMueNull.Size = New System.Drawing.Size(48, 20)
        Me.txtMueNull.TabIndex = 252
        Me.txtMueNull.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(620, 316)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(16, 16)
        Me.Label43.TabIndex = 234
        Me.Label43.Text = "V"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(345, 17)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(152, 16)
        Me.Label81.TabIndex = 255
        Me.Label81.Text = "Mittlere Wartezeit"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(572, 316)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(24, 16)
        Me.Label42.TabIndex = 242
        Me.Label42.Text = "Nr."
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(345, 41)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(8, 16)
        Me.Label82.TabIndex = 254
        Me.Label82.Text = "T"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZLAoR
        '
        Me.txZFZLAoR.BackColor = System.Drawing.Color.White
        Me.txZFZLAoR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLAoR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLAoR.Location = New System.Drawing.Point(748, 348)
        Me.txZFZLAoR.MaxLength = 100
        Me.txZFZLAoR.Name = "txZFZLAoR"
        Me.txZFZLAoR.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLAoR.TabIndex = 196
        Me.txZFZLAoR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWartezeit
        '
        Me.txtWartezeit.BackColor = System.Drawing.Color.White
        Me.txtWartezeit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWartezeit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWartezeit.Location = New System.Drawing.Point(377, 41)
        Me.txtWartezeit.MaxLength = 100
        Me.txtWartezeit.Name = "txtWartezeit"
        Me.txtWartezeit.Size = New System.Drawing.Size(48, 20)
        Me.txtWartezeit.TabIndex = 251
        Me.txtWartezeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZLAI
        '
        Me.txZFZLAI.BackColor = System.Drawing.Color.White
        Me.txZFZLAI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLAI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLAI.Location = New System.Drawing.Point(828, 348)
        Me.txZFZLAI.MaxLength = 100
        Me.txZFZLAI.Name = "txZFZLAI"
        Me.txZFZLAI.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLAI.TabIndex = 197
        Me.txZFZLAI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZREoRH
        '
        Me.txZFZREoRH.BackColor = System.Drawing.Color.White
        Me.txZFZREoRH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZREoRH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZREoRH.Location = New System.Drawing.Point(772, 444)
        Me.txZFZREoRH.MaxLength = 100
        Me.txZFZREoRH.Name = "txZFZREoRH"
        Me.txZFZREoRH.Size = New System.Drawing.Size(48, 20)
        Me.txZFZREoRH.TabIndex = 211
        Me.txZFZREoRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZLEI
        '
        Me.txZFZLEI.BackColor = System.Drawing.Color.White
        Me.txZFZLEI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLEI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLEI.Location = New System.Drawing.Point(828, 380)
        Me.txZFZLEI.MaxLength = 100
        Me.txZFZLEI.Name = "txZFZLEI"
        Me.txZFZLEI.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLEI.TabIndex = 202
        Me.txZFZLEI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZREoRV
        '
        Me.txZFZREoRV.BackColor = System.Drawing.Color.White
        Me.txZFZREoRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZREoRV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZREoRV.Location = New System.Drawing.Point(716, 444)
        Me.txZFZREoRV.MaxLength = 100
        Me.txZFZREoRV.Name = "txZFZREoRV"
        Me.txZFZREoRV.Size = New System.Drawing.Size(48, 20)
        Me.txZFZREoRV.TabIndex = 210
        Me.txZFZREoRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZKRI
        '
        Me.txZFZKRI.BackColor = System.Drawing.Color.White
        Me.txZFZKRI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZKRI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZKRI.Location = New System.Drawing.Point(828, 412)
        Me.txZFZKRI.MaxLength = 100
        Me.txZFZKRI.Name = "txZFZKRI"
        Me.txZFZKRI.Size = New System.Drawing.Size(48, 20)
        Me.txZFZKRI.TabIndex = 207
        Me.txZFZKRI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZREmRH
        '
        Me.txZFZREmRH.BackColor = System.Drawing.Color.White
        Me.txZFZREmRH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZREmRH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZREmRH.Location = New System.Drawing.Point(660, 444)
        Me.txZFZREmRH.MaxLength = 100
        Me.txZFZREmRH.Name = "txZFZREmRH"
        Me.txZFZREmRH.Size = New System.Drawing.Size(48, 20)
        Me.txZFZREmRH.TabIndex = 209
        Me.txZFZREmRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZREI
        '
        Me.txZFZREI.BackColor = System.Drawing.Color.White
        Me.txZFZREI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZREI.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZREI.Location = New System.Drawing.Point(828, 444)
        Me.txZFZREI.MaxLength = 100
        Me.txZFZREI.Name = "txZFZREI"
        Me.txZFZREI.Size = New System.Drawing.Size(48, 20)
        Me.txZFZREI.TabIndex = 212
        Me.txZFZREI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txZFZREmRV
        '
        Me.txZFZREmRV.BackColor = System.Drawing.Color.White
        Me.txZFZREmRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZREmRV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZREmRV.Location = New System.Drawing.Point(604, 444)
        Me.txZFZREmRV.MaxLength = 100
        Me.txZFZREmRV.Name = "txZFZREmRV"
        Me.txZFZREmRV.Size = New System.Drawing.Size(48, 20)
        Me.txZFZREmRV.TabIndex = 208
        Me.txZFZREmRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(676, 316)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(16, 16)
        Me.Label41.TabIndex = 243
        Me.Label41.Text = "H"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZKRoRH
        '
        Me.txZFZKRoRH.BackColor = System.Drawing.Color.White
        Me.txZFZKRoRH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZKRoRH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZKRoRH.Location = New System.Drawing.Point(772, 412)
        Me.txZFZKRoRH.MaxLength = 100
        Me.txZFZKRoRH.Name = "txZFZKRoRH"
        Me.txZFZKRoRH.Size = New System.Drawing.Size(48, 20)
        Me.txZFZKRoRH.TabIndex = 206
        Me.txZFZKRoRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(732, 316)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(16, 16)
        Me.Label40.TabIndex = 244
        Me.Label40.Text = "V"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZKRoRV
        '
        Me.txZFZKRoRV.BackColor = System.Drawing.Color.White
        Me.txZFZKRoRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZKRoRV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZKRoRV.Location = New System.Drawing.Point(716, 412)
        Me.txZFZKRoRV.MaxLength = 100
        Me.txZFZKRoRV.Name = "txZFZKRoRV"
        Me.txZFZKRoRV.Size = New System.Drawing.Size(48, 20)
        Me.txZFZKRoRV.TabIndex = 205
        Me.txZFZKRoRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(788, 316)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 16)
        Me.Label39.TabIndex = 245
        Me.Label39.Text = "H"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZKRmRH
        '
        Me.txZFZKRmRH.BackColor = System.Drawing.Color.White
        Me.txZFZKRmRH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZKRmRH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZKRmRH.Location = New System.Drawing.Point(660, 412)
        Me.txZFZKRmRH.MaxLength = 100
        Me.txZFZKRmRH.Name = "txZFZKRmRH"
        Me.txZFZKRmRH.Size = New System.Drawing.Size(48, 20)
        Me.txZFZKRmRH.TabIndex = 204
        Me.txZFZKRmRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(644, 292)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 16)
        Me.Label38.TabIndex = 246
        Me.Label38.Text = "mR"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZKRmRV
        '
        Me.txZFZKRmRV.BackColor = System.Drawing.Color.White
        Me.txZFZKRmRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZKRmRV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZKRmRV.Location = New System.Drawing.Point(604, 412)
        Me.txZFZKRmRV.MaxLength = 100

    End Sub

#End Region

End Class
