Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'txZFZKRmRV
        '
        Me.txZFZKRmRV.Name = "txZFZKRmRV"
        Me.txZFZKRmRV.Size = New System.Drawing.Size(48, 20)
        Me.txZFZKRmRV.TabIndex = 203
        Me.txZFZKRmRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(756, 292)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 16)
        Me.Label37.TabIndex = 247
        Me.Label37.Text = "oR"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZLEoRH
        '
        Me.txZFZLEoRH.BackColor = System.Drawing.Color.White
        Me.txZFZLEoRH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLEoRH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLEoRH.Location = New System.Drawing.Point(772, 380)
        Me.txZFZLEoRH.MaxLength = 100
        Me.txZFZLEoRH.Name = "txZFZLEoRH"
        Me.txZFZLEoRH.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLEoRH.TabIndex = 201
        Me.txZFZLEoRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(836, 300)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(24, 16)
        Me.Label36.TabIndex = 248
        Me.Label36.Text = "I"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txZFZLEoRV
        '
        Me.txZFZLEoRV.BackColor = System.Drawing.Color.White
        Me.txZFZLEoRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLEoRV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLEoRV.Location = New System.Drawing.Point(716, 380)
        Me.txZFZLEoRV.MaxLength = 100
        Me.txZFZLEoRV.Name = "txZFZLEoRV"
        Me.txZFZLEoRV.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLEoRV.TabIndex = 200
        Me.txZFZLEoRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(716, 268)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(128, 16)
        Me.Label35.TabIndex = 249
        Me.Label35.Text = "Folgezeitlücke t    [s]"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZLEmRH
        '
        Me.txZFZLEmRH.BackColor = System.Drawing.Color.White
        Me.txZFZLEmRH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLEmRH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLEmRH.Location = New System.Drawing.Point(660, 380)
        Me.txZFZLEmRH.MaxLength = 100
        Me.txZFZLEmRH.Name = "txZFZLEmRH"
        Me.txZFZLEmRH.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLEmRH.TabIndex = 199
        Me.txZFZLEmRH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(804, 276)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(8, 8)
        Me.Label23.TabIndex = 250
        Me.Label23.Text = "F"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txZFZLEmRV
        '
        Me.txZFZLEmRV.BackColor = System.Drawing.Color.White
        Me.txZFZLEmRV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txZFZLEmRV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txZFZLEmRV.Location = New System.Drawing.Point(604, 380)
        Me.txZFZLEmRV.MaxLength = 100
        Me.txZFZLEmRV.Name = "txZFZLEmRV"
        Me.txZFZLEmRV.Size = New System.Drawing.Size(48, 20)
        Me.txZFZLEmRV.TabIndex = 198
        Me.txZFZLEmRV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabVerkehrsstroeme
        '
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR2Name1)
        Me.tabVerkehrsstroeme.Controls.Add(Me.gbFahrzeugeingabe)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR11Name1)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR1Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR5Name1)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR1Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR8Name1)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR1LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR1PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.Label111)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR1KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.Label112)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR1Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8Links)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR1LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8Rechts)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblVerkehr1)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2Links)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblVerkehr2)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2Rechts)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblVerkehr3)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblVerkehr4)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR12LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblVerkehr5)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR12Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblVerkehr6)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR12KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR12PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR2Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR12LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR12Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR12Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR11LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR11Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR2LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR11KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR3Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR11PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR3Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR11LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR3LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR11Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR3PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR11Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR3KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR10LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR3Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR10Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR3LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR10KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR4Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR10PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR4Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR10LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR4LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR10Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR4PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR10Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR4KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR9LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR4Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR9Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR4LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR9KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR5Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR9PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR5Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR9LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR5LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR9Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR5PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR9Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR5KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR5Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR5LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR6Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR6Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR6LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR8Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR6PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR8Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR6KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR7LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR6Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR7Fahrzeug)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR6LKWlang)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR7KFZeinspurig)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR7Fahrrad)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR7PKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.lblR7Verkehr)
        Me.tabVerkehrsstroeme.Controls.Add(Me.txtR7LKW)
        Me.tabVerkehrsstroeme.Controls.Add(Me.picKreuzung1)
        Me.tabVerkehrsstroeme.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabVerkehrsstroeme.Name = "tabVerkehrsstroeme"
        Me.tabVerkehrsstroeme.Size = New System.Drawing.Size(989, 578)
        '
        'lblR2Name1
        '
        Me.lblR2Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lblR2Name1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR2Name1.Location = New System.Drawing.Point(727, 135)
        Me.lblR2Name1.Name = "lblR2Name1"
        Me.lblR2Name1.Size = New System.Drawing.Size(160, 14)
        Me.lblR2Name1.TabIndex = 333
        Me.lblR2Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbFahrzeugeingabe
        '
        Me.gbFahrzeugeingabe.Controls.Add(Me.optFahrzeugeingabe2)
        Me.gbFahrzeugeingabe.Controls.Add(Me.optFahrzeugeingabe1)
        Me.gbFahrzeugeingabe.Location = New System.Drawing.Point(87, 23)
        Me.gbFahrzeugeingabe.Name = "gbFahrzeugeingabe"
        Me.gbFahrzeugeingabe.Size = New System.Drawing.Size(328, 72)
        Me.gbFahrzeugeingabe.TabIndex = 0
        Me.gbFahrzeugeingabe.TabStop = False
        Me.gbFahrzeugeingabe.Text = "Eingabemodus"
        '
        'optFahrzeugeingabe2
        '
        Me.optFahrzeugeingabe2.BackColor = System.Drawing.Color.Transparent
        Me.optFahrzeugeingabe2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFahrzeugeingabe2.Location = New System.Drawing.Point(16, 40)
        Me.optFahrzeugeingabe2.Name = "optFahrzeugeingabe2"
        Me.optFahrzeugeingabe2.Size = New System.Drawing.Size(296, 24)
        Me.optFahrzeugeingabe2.TabIndex = 1
        Me.optFahrzeugeingabe2.Text = "Anzahl der Fahrzeuge pauschal"
        Me.optFahrzeugeingabe2.UseVisualStyleBackColor = False
        '
        'optFahrzeugeingabe1
        '
        Me.optFahrzeugeingabe1.BackColor = System.Drawing.Color.Transparent
        Me.optFahrzeugeingabe1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFahrzeugeingabe1.Location = New System.Drawing.Point(16, 16)
        Me.optFahrzeugeingabe1.Name = "optFahrzeugeingabe1"
        Me.optFahrzeugeingabe1.Size = New System.Drawing.Size(296, 24)
        Me.optFahrzeugeingabe1.TabIndex = 0
        Me.optFahrzeugeingabe1.Text = "Anzahl der Fahrzeuge nach Fahrzeugarten getrennt"
        Me.optFahrzeugeingabe1.UseVisualStyleBackColor = False
        '
        'lblR11Name1
        '
        Me.lblR11Name1.BackColor = System.Drawing.Color.Transparent
        Me.lblR11Name1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR11Name1.Location = New System.Drawing.Point(727, 21)
        Me.lblR11Name1.Name = "lblR11Name1"
        Me.lblR11Name1.Size = New System.Drawing.Size(230, 14)
        Me.lblR11Name1.TabIndex = 332
        Me.lblR11Name1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtR1Fahrrad
        '
        Me.txtR1Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR1Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR1Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR1Fahrrad.Location = New System.Drawing.Point(87, 143)
        Me.txtR1Fahrrad.MaxLength = 100
        Me.txtR1Fahrrad.Name = "txtR1Fahrrad"
        Me.txtR1Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR1Fahrrad.TabIndex = 3
        Me.txtR1Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR5Name1
        '
        Me.lblR5Name1.BackColor = System.Drawing.Color.Transparent
        Me.lblR5Name1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR5Name1.Location = New System.Drawing.Point(727, 238)
        Me.lblR5Name1.Name = "lblR5Name1"
        Me.lblR5Name1.Size = New System.Drawing.Size(230, 14)
        Me.lblR5Name1.TabIndex = 331
        Me.lblR5Name1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblR1Verkehr
        '
        Me.lblR1Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR1Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR1Verkehr.Location = New System.Drawing.Point(15, 143)
        Me.lblR1Verkehr.Name = "lblR1Verkehr"
        Me.lblR1Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR1Verkehr.TabIndex = 60
        Me.lblR1Verkehr.Text = "Relation 01:"
        Me.lblR1Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblR8Name1
        '
        Me.lblR8Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lblR8Name1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblR8Name1.Location = New System.Drawing.Point(791, 120)
        Me.lblR8Name1.Name = "lblR8Name1"
        Me.lblR8Name1.Size = New System.Drawing.Size(160, 14)
        Me.lblR8Name1.TabIndex = 330
        Me.lblR8Name1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtR1LKW
        '
        Me.txtR1LKW.BackColor = System.Drawing.Color.White
        Me.txtR1LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR1LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR1LKW.Location = New System.Drawing.Point(255, 143)
        Me.txtR1LKW.MaxLength = 100
        Me.txtR1LKW.Name = "txtR1LKW"
        Me.txtR1LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR1LKW.TabIndex = 6
        Me.txtR1LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR1PKW
        '
        Me.txtR1PKW.BackColor = System.Drawing.Color.White
        Me.txtR1PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR1PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR1PKW.Location = New System.Drawing.Point(199, 143)
        Me.txtR1PKW.MaxLength = 100
        Me.txtR1PKW.Name = "txtR1PKW"
        Me.txtR1PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR1PKW.TabIndex = 5
        Me.txtR1PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(479, 111)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(64, 29)
        Me.Label111.TabIndex = 154
        Me.Label111.Text = "Aufteilung Rechts [%]"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR1KFZeinspurig
        '
        Me.txtR1KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR1KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR1KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR1KFZeinspurig.Location = New System.Drawing.Point(143, 143)
        Me.txtR1KFZeinspurig.MaxLength = 100
        Me.txtR1KFZeinspurig.Name = "txtR1KFZeinspurig"
        Me.txtR1KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR1KFZeinspurig.TabIndex = 4
        Me.txtR1KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(423, 111)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(56, 29)
        Me.Label112.TabIndex = 153
        Me.Label112.Text = "Aufteilung Links [%]"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR1Fahrzeug
        '
        Me.txtR1Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR1Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR1Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR1Fahrzeug.Location = New System.Drawing.Point(367, 143)
        Me.txtR1Fahrzeug.MaxLength = 100
        Me.txtR1Fahrzeug.Name = "txtR1Fahrzeug"
        Me.txtR1Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR1Fahrzeug.TabIndex = 8
        Me.txtR1Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR8Links
        '
        Me.txtR8Links.BackColor = System.Drawing.Color.White
        Me.txtR8Links.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8Links.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8Links.Location = New System.Drawing.Point(423, 311)
        Me.txtR8Links.MaxLength = 100
        Me.txtR8Links.Name = "txtR8Links"
        Me.txtR8Links.Size = New System.Drawing.Size(48, 20)
        Me.txtR8Links.TabIndex = 151
        Me.txtR8Links.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR1LKWlang
        '
        Me.txtR1LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR1LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR1LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR1LKWlang.Location = New System.Drawing.Point(311, 143)
        Me.txtR1LKWlang.MaxLength = 100
        Me.txtR1LKWlang.Name = "txtR1LKWlang"
        Me.txtR1LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR1LKWlang.TabIndex = 7
        Me.txtR1LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR8Rechts
        '
        Me.txtR8Rechts.BackColor = System.Drawing.Color.White
        Me.txtR8Rechts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8Rechts.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8Rechts.Location = New System.Drawing.Point(479, 311)
        Me.txtR8Rechts.MaxLength = 100
        Me.txtR8Rechts.Name = "txtR8Rechts"
        Me.txtR8Rechts.Size = New System.Drawing.Size(48, 20)
        Me.txtR8Rechts.TabIndex = 152
        Me.txtR8Rechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVerkehr1
        '
        Me.lblVerkehr1.BackColor = System.Drawing.Color.Transparent
        Me.lblVerkehr1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerkehr1.Location = New System.Drawing.Point(87, 111)
        Me.lblVerkehr1.Name = "lblVerkehr1"
        Me.lblVerkehr1.Size = New System.Drawing.Size(48, 32)
        Me.lblVerkehr1.TabIndex = 71
        Me.lblVerkehr1.Text = "Fahrrad [Fz/h]"
        Me.lblVerkehr1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR2Links
        '
        Me.txtR2Links.BackColor = System.Drawing.Color.White
        Me.txtR2Links.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2Links.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2Links.Location = New System.Drawing.Point(423, 167)
        Me.txtR2Links.MaxLength = 100
        Me.txtR2Links.Name = "txtR2Links"
        Me.txtR2Links.Size = New System.Drawing.Size(48, 20)
        Me.txtR2Links.TabIndex = 149
        Me.txtR2Links.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVerkehr2
        '
        Me.lblVerkehr2.BackColor = System.Drawing.Color.Transparent
        Me.lblVerkehr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerkehr2.Location = New System.Drawing.Point(143, 111)
        Me.lblVerkehr2.Name = "lblVerkehr2"
        Me.lblVerkehr2.Size = New System.Drawing.Size(60, 29)
        Me.lblVerkehr2.TabIndex = 72
        Me.lblVerkehr2.Text = "E-sp. KFZ [Fz/h]"
        Me.lblVerkehr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR2Rechts
        '
        Me.txtR2Rechts.BackColor = System.Drawing.Color.White
        Me.txtR2Rechts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2Rechts.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2Rechts.Location = New System.Drawing.Point(479, 167)
        Me.txtR2Rechts.MaxLength = 100
        Me.txtR2Rechts.Name = "txtR2Rechts"
        Me.txtR2Rechts.Size = New System.Drawing.Size(48, 20)
        Me.txtR2Rechts.TabIndex = 150
        Me.txtR2Rechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVerkehr3
        '
        Me.lblVerkehr3.BackColor = System.Drawing.Color.Transparent
        Me.lblVerkehr3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerkehr3.Location = New System.Drawing.Point(199, 111)
        Me.lblVerkehr3.Name = "lblVerkehr3"
        Me.lblVerkehr3.Size = New System.Drawing.Size(48, 29)
        Me.lblVerkehr3.TabIndex = 73
        Me.lblVerkehr3.Text = "PKW [Fz/h]"
        Me.lblVerkehr3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVerkehr4
        '
        Me.lblVerkehr4.BackColor = System.Drawing.Color.Transparent
        Me.lblVerkehr4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerkehr4.Location = New System.Drawing.Point(255, 111)
        Me.lblVerkehr4.Name = "lblVerkehr4"
        Me.lblVerkehr4.Size = New System.Drawing.Size(48, 29)
        Me.lblVerkehr4.TabIndex = 74
        Me.lblVerkehr4.Text = "LKW [Fz/h]"
        Me.lblVerkehr4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR12LKWlang
        '
        Me.txtR12LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR12LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR12LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR12LKWlang.Location = New System.Drawing.Point(311, 407)
        Me.txtR12LKWlang.MaxLength = 100
        Me.txtR12LKWlang.Name = "txtR12LKWlang"
        Me.txtR12LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR12LKWlang.TabIndex = 73
        Me.txtR12LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVerkehr5
        '
        Me.lblVerkehr5.BackColor = System.Drawing.Color.Transparent
        Me.lblVerkehr5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerkehr5.Location = New System.Drawing.Point(311, 111)
        Me.lblVerkehr5.Name = "lblVerkehr5"
        Me.lblVerkehr5.Size = New System.Drawing.Size(56, 29)
        Me.lblVerkehr5.TabIndex = 75
        Me.lblVerkehr5.Text = "LKW+AH [Fz/h]"
        Me.lblVerkehr5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR12Fahrzeug
        '
        Me.txtR12Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR12Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR12Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR12Fahrzeug.Location = New System.Drawing.Point(367, 407)
        Me.txtR12Fahrzeug.MaxLength = 100
        Me.txtR12Fahrzeug.Name = "txtR12Fahrzeug"
        Me.txtR12Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR12Fahrzeug.TabIndex = 74
        Me.txtR12Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVerkehr6
        '
        Me.lblVerkehr6.BackColor = System.Drawing.Color.Transparent
        Me.lblVerkehr6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerkehr6.Location = New System.Drawing.Point(367, 111)
        Me.lblVerkehr6.Name = "lblVerkehr6"
        Me.lblVerkehr6.Size = New System.Drawing.Size(64, 29)
        Me.lblVerkehr6.TabIndex = 76
        Me.lblVerkehr6.Text = "Fz allg. [Fz/h]"
        Me.lblVerkehr6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR12KFZeinspurig
        '
        Me.txtR12KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR12KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR12KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR12KFZeinspurig.Location = New System.Drawing.Point(143, 407)
        Me.txtR12KFZeinspurig.MaxLength = 100
        Me.txtR12KFZeinspurig.Name = "txtR12KFZeinspurig"
        Me.txtR12KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR12KFZeinspurig.TabIndex = 70
        Me.txtR12KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR2Fahrrad
        '
        Me.txtR2Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR2Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2Fahrrad.Location = New System.Drawing.Point(87, 167)
        Me.txtR2Fahrrad.MaxLength = 100
        Me.txtR2Fahrrad.Name = "txtR2Fahrrad"
        Me.txtR2Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR2Fahrrad.TabIndex = 9
        Me.txtR2Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR12PKW
        '
        Me.txtR12PKW.BackColor = System.Drawing.Color.White
        Me.txtR12PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR12PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR12PKW.Location = New System.Drawing.Point(199, 407)
        Me.txtR12PKW.MaxLength = 100
        Me.txtR12PKW.Name = "txtR12PKW"
        Me.txtR12PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR12PKW.TabIndex = 71
        Me.txtR12PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR2Verkehr
        '
        Me.lblR2Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR2Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR2Verkehr.Location = New System.Drawing.Point(15, 167)
        Me.lblR2Verkehr.Name = "lblR2Verkehr"
        Me.lblR2Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR2Verkehr.TabIndex = 78
        Me.lblR2Verkehr.Text = "Relation 02:"
        Me.lblR2Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR12LKW
        '
        Me.txtR12LKW.BackColor = System.Drawing.Color.White
        Me.txtR12LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR12LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR12LKW.Location = New System.Drawing.Point(255, 407)
        Me.txtR12LKW.MaxLength = 100
        Me.txtR12LKW.Name = "txtR12LKW"
        Me.txtR12LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR12LKW.TabIndex = 72
        Me.txtR12LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR2LKW
        '
        Me.txtR2LKW.BackColor = System.Drawing.Color.White
        Me.txtR2LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2LKW.Location = New System.Drawing.Point(255, 167)
        Me.txtR2LKW.MaxLength = 100
        Me.txtR2LKW.Name = "txtR2LKW"
        Me.txtR2LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR2LKW.TabIndex = 12
        Me.txtR2LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR12Verkehr
        '
        Me.lblR12Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR12Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR12Verkehr.Location = New System.Drawing.Point(15, 407)
        Me.lblR12Verkehr.Name = "lblR12Verkehr"
        Me.lblR12Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR12Verkehr.TabIndex = 148
        Me.lblR12Verkehr.Text = "Relation 12:"
        Me.lblR12Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR2PKW
        '
        Me.txtR2PKW.BackColor = System.Drawing.Color.White
        Me.txtR2PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2PKW.Location = New System.Drawing.Point(199, 167)
        Me.txtR2PKW.MaxLength = 100
        Me.txtR2PKW.Name = "txtR2PKW"
        Me.txtR2PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR2PKW.TabIndex = 11
        Me.txtR2PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR12Fahrrad
        '
        Me.txtR12Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR12Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR12Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR12Fahrrad.Location = New System.Drawing.Point(87, 407)
        Me.txtR12Fahrrad.MaxLength = 100
        Me.txtR12Fahrrad.Name = "txtR12Fahrrad"
        Me.txtR12Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR12Fahrrad.TabIndex = 69
        Me.txtR12Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR2KFZeinspurig
        '
        Me.txtR2KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR2KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2KFZeinspurig.Location = New System.Drawing.Point(143, 167)
        Me.txtR2KFZeinspurig.MaxLength = 100
        Me.txtR2KFZeinspurig.Name = "txtR2KFZeinspurig"
        Me.txtR2KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR2KFZeinspurig.TabIndex = 10
        Me.txtR2KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR11LKWlang
        '
        Me.txtR11LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR11LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR11LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR11LKWlang.Location = New System.Drawing.Point(311, 383)
        Me.txtR11LKWlang.MaxLength = 100
        Me.txtR11LKWlang.Name = "txtR11LKWlang"
        Me.txtR11LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR11LKWlang.TabIndex = 67
        Me.txtR11LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR2Fahrzeug
        '
        Me.txtR2Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR2Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2Fahrzeug.Location = New System.Drawing.Point(367, 167)
        Me.txtR2Fahrzeug.MaxLength = 100
        Me.txtR2Fahrzeug.Name = "txtR2Fahrzeug"
        Me.txtR2Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR2Fahrzeug.TabIndex = 14
        Me.txtR2Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR11Fahrzeug
        '
        Me.txtR11Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR11Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR11Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR11Fahrzeug.Location = New System.Drawing.Point(367, 383)
        Me.txtR11Fahrzeug.MaxLength = 100
        Me.txtR11Fahrzeug.Name = "txtR11Fahrzeug"
        Me.txtR11Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR11Fahrzeug.TabIndex = 68
        Me.txtR11Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR2LKWlang
        '
        Me.txtR2LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR2LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR2LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR2LKWlang.Location = New System.Drawing.Point(311, 167)
        Me.txtR2LKWlang.MaxLength = 100
        Me.txtR2LKWlang.Name = "txtR2LKWlang"
        Me.txtR2LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR2LKWlang.TabIndex = 13
        Me.txtR2LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR11KFZeinspurig
        '
        Me.txtR11KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR11KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR11KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR11KFZeinspurig.Location = New System.Drawing.Point(143, 383)
        Me.txtR11KFZeinspurig.MaxLength = 100
        Me.txtR11KFZeinspurig.Name = "txtR11KFZeinspurig"
        Me.txtR11KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR11KFZeinspurig.TabIndex = 64
        Me.txtR11KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR3Fahrrad
        '
        Me.txtR3Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR3Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR3Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR3Fahrrad.Location = New System.Drawing.Point(87, 191)
        Me.txtR3Fahrrad.MaxLength = 100
        Me.txtR3Fahrrad.Name = "txtR3Fahrrad"
        Me.txtR3Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR3Fahrrad.TabIndex = 15
        Me.txtR3Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR11PKW
        '
        Me.txtR11PKW.BackColor = System.Drawing.Color.White
        Me.txtR11PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR11PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR11PKW.Location = New System.Drawing.Point(199, 383)
        Me.txtR11PKW.MaxLength = 100
        Me.txtR11PKW.Name = "txtR11PKW"
        Me.txtR11PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR11PKW.TabIndex = 65
        Me.txtR11PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR3Verkehr
        '
        Me.lblR3Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR3Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR3Verkehr.Location = New System.Drawing.Point(15, 191)
        Me.lblR3Verkehr.Name = "lblR3Verkehr"
        Me.lblR3Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR3Verkehr.TabIndex = 85
        Me.lblR3Verkehr.Text = "Relation 03:"
        Me.lblR3Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR11LKW
        '
        Me.txtR11LKW.BackColor = System.Drawing.Color.White
        Me.txtR11LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR11LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR11LKW.Location = New System.Drawing.Point(255, 383)
        Me.txtR11LKW.MaxLength = 100
        Me.txtR11LKW.Name = "txtR11LKW"
        Me.txtR11LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR11LKW.TabIndex = 66
        Me.txtR11LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR3LKW
        '
        Me.txtR3LKW.BackColor = System.Drawing.Color.White
        Me.txtR3LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR3LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR3LKW.Location = New System.Drawing.Point(255, 191)
        Me.txtR3LKW.MaxLength = 100
        Me.txtR3LKW.Name = "txtR3LKW"
        Me.txtR3LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR3LKW.TabIndex = 18
        Me.txtR3LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR11Verkehr
        '
        Me.lblR11Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR11Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR11Verkehr.Location = New System.Drawing.Point(15, 383)
        Me.lblR11Verkehr.Name = "lblR11Verkehr"
        Me.lblR11Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR11Verkehr.TabIndex = 141
        Me.lblR11Verkehr.Text = "Relation 11:"
        Me.lblR11Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR3PKW
        '
        Me.txtR3PKW.BackColor = System.Drawing.Color.White
        Me.txtR3PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR3PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR3PKW.Location = New System.Drawing.Point(199, 191)
        Me.txtR3PKW.MaxLength = 100
        Me.txtR3PKW.Name = "txtR3PKW"
        Me.txtR3PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR3PKW.TabIndex = 17
        Me.txtR3PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR11Fahrrad
        '
        Me.txtR11Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR11Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR11Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR11Fahrrad.Location = New System.Drawing.Point(87, 383)
        Me.txtR11Fahrrad.MaxLength = 100
        Me.txtR11Fahrrad.Name = "txtR11Fahrrad"
        Me.txtR11Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR11Fahrrad.TabIndex = 63
        Me.txtR11Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR3KFZeinspurig
        '
        Me.txtR3KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR3KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR3KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR3KFZeinspurig.Location = New System.Drawing.Point(143, 191)
        Me.txtR3KFZeinspurig.MaxLength = 100
        Me.txtR3KFZeinspurig.Name = "txtR3KFZeinspurig"
        Me.txtR3KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR3KFZeinspurig.TabIndex = 16
        Me.txtR3KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR10LKWlang
        '
        Me.txtR10LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR10LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR10LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR10LKWlang.Location = New System.Drawing.Point(311, 359)
        Me.txtR10LKWlang.MaxLength = 100
        Me.txtR10LKWlang.Name = "txtR10LKWlang"
        Me.txtR10LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR10LKWlang.TabIndex = 61
        Me.txtR10LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR3Fahrzeug
        '
        Me.txtR3Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR3Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR3Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR3Fahrzeug.Location = New System.Drawing.Point(367, 191)
        Me.txtR3Fahrzeug.MaxLength = 100
        Me.txtR3Fahrzeug.Name = "txtR3Fahrzeug"
        Me.txtR3Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR3Fahrzeug.TabIndex = 20
        Me.txtR3Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR10Fahrzeug
        '
        Me.txtR10Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR10Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR10Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR10Fahrzeug.Location = New System.Drawing.Point(367, 359)
        Me.txtR10Fahrzeug.MaxLength = 100
        Me.txtR10Fahrzeug.Name = "txtR10Fahrzeug"
        Me.txtR10Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR10Fahrzeug.TabIndex = 62
        Me.txtR10Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR3LKWlang
        '
        Me.txtR3LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR3LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR3LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR3LKWlang.Location = New System.Drawing.Point(311, 191)
        Me.txtR3LKWlang.MaxLength = 100
        Me.txtR3LKWlang.Name = "txtR3LKWlang"
        Me.txtR3LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR3LKWlang.TabIndex = 19
        Me.txtR3LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR10KFZeinspurig
        '
        Me.txtR10KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR10KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR10KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR10KFZeinspurig.Location = New System.Drawing.Point(143, 359)
        Me.txtR10KFZeinspurig.MaxLength = 100
        Me.txtR10KFZeinspurig.Name = "txtR10KFZeinspurig"
        Me.txtR10KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR10KFZeinspurig.TabIndex = 58
        Me.txtR10KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR4Fahrrad
        '
        Me.txtR4Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR4Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR4Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR4Fahrrad.Location = New System.Drawing.Point(87, 215)
        Me.txtR4Fahrrad.MaxLength = 100
        Me.txtR4Fahrrad.Name = "txtR4Fahrrad"
        Me.txtR4Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR4Fahrrad.TabIndex = 21
        Me.txtR4Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR10PKW
        '
        Me.txtR10PKW.BackColor = System.Drawing.Color.White
        Me.txtR10PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR10PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR10PKW.Location = New System.Drawing.Point(199, 359)
        Me.txtR10PKW.MaxLength = 100
    End Sub

End Class
