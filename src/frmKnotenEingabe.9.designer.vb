Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form


    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'txtR10PKW
        '
        Me.txtR10PKW.Name = "txtR10PKW"
        Me.txtR10PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR10PKW.TabIndex = 59
        Me.txtR10PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR4Verkehr
        '
        Me.lblR4Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR4Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR4Verkehr.Location = New System.Drawing.Point(15, 215)
        Me.lblR4Verkehr.Name = "lblR4Verkehr"
        Me.lblR4Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR4Verkehr.TabIndex = 92
        Me.lblR4Verkehr.Text = "Relation 04:"
        Me.lblR4Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR10LKW
        '
        Me.txtR10LKW.BackColor = System.Drawing.Color.White
        Me.txtR10LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR10LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR10LKW.Location = New System.Drawing.Point(255, 359)
        Me.txtR10LKW.MaxLength = 100
        Me.txtR10LKW.Name = "txtR10LKW"
        Me.txtR10LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR10LKW.TabIndex = 60
        Me.txtR10LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR4LKW
        '
        Me.txtR4LKW.BackColor = System.Drawing.Color.White
        Me.txtR4LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR4LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR4LKW.Location = New System.Drawing.Point(255, 215)
        Me.txtR4LKW.MaxLength = 100
        Me.txtR4LKW.Name = "txtR4LKW"
        Me.txtR4LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR4LKW.TabIndex = 24
        Me.txtR4LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR10Verkehr
        '
        Me.lblR10Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR10Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR10Verkehr.Location = New System.Drawing.Point(15, 359)
        Me.lblR10Verkehr.Name = "lblR10Verkehr"
        Me.lblR10Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR10Verkehr.TabIndex = 134
        Me.lblR10Verkehr.Text = "Relation 10:"
        Me.lblR10Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR4PKW
        '
        Me.txtR4PKW.BackColor = System.Drawing.Color.White
        Me.txtR4PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR4PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR4PKW.Location = New System.Drawing.Point(199, 215)
        Me.txtR4PKW.MaxLength = 100
        Me.txtR4PKW.Name = "txtR4PKW"
        Me.txtR4PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR4PKW.TabIndex = 23
        Me.txtR4PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR10Fahrrad
        '
        Me.txtR10Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR10Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR10Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR10Fahrrad.Location = New System.Drawing.Point(87, 359)
        Me.txtR10Fahrrad.MaxLength = 100
        Me.txtR10Fahrrad.Name = "txtR10Fahrrad"
        Me.txtR10Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR10Fahrrad.TabIndex = 57
        Me.txtR10Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR4KFZeinspurig
        '
        Me.txtR4KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR4KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR4KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR4KFZeinspurig.Location = New System.Drawing.Point(143, 215)
        Me.txtR4KFZeinspurig.MaxLength = 100
        Me.txtR4KFZeinspurig.Name = "txtR4KFZeinspurig"
        Me.txtR4KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR4KFZeinspurig.TabIndex = 22
        Me.txtR4KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR9LKWlang
        '
        Me.txtR9LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR9LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR9LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR9LKWlang.Location = New System.Drawing.Point(311, 335)
        Me.txtR9LKWlang.MaxLength = 100
        Me.txtR9LKWlang.Name = "txtR9LKWlang"
        Me.txtR9LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR9LKWlang.TabIndex = 55
        Me.txtR9LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR4Fahrzeug
        '
        Me.txtR4Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR4Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR4Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR4Fahrzeug.Location = New System.Drawing.Point(367, 215)
        Me.txtR4Fahrzeug.MaxLength = 100
        Me.txtR4Fahrzeug.Name = "txtR4Fahrzeug"
        Me.txtR4Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR4Fahrzeug.TabIndex = 26
        Me.txtR4Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR9Fahrzeug
        '
        Me.txtR9Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR9Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR9Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR9Fahrzeug.Location = New System.Drawing.Point(367, 335)
        Me.txtR9Fahrzeug.MaxLength = 100
        Me.txtR9Fahrzeug.Name = "txtR9Fahrzeug"
        Me.txtR9Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR9Fahrzeug.TabIndex = 56
        Me.txtR9Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR4LKWlang
        '
        Me.txtR4LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR4LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR4LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR4LKWlang.Location = New System.Drawing.Point(311, 215)
        Me.txtR4LKWlang.MaxLength = 100
        Me.txtR4LKWlang.Name = "txtR4LKWlang"
        Me.txtR4LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR4LKWlang.TabIndex = 25
        Me.txtR4LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR9KFZeinspurig
        '
        Me.txtR9KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR9KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR9KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR9KFZeinspurig.Location = New System.Drawing.Point(143, 335)
        Me.txtR9KFZeinspurig.MaxLength = 100
        Me.txtR9KFZeinspurig.Name = "txtR9KFZeinspurig"
        Me.txtR9KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR9KFZeinspurig.TabIndex = 52
        Me.txtR9KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR5Fahrrad
        '
        Me.txtR5Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR5Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR5Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR5Fahrrad.Location = New System.Drawing.Point(87, 239)
        Me.txtR5Fahrrad.MaxLength = 100
        Me.txtR5Fahrrad.Name = "txtR5Fahrrad"
        Me.txtR5Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR5Fahrrad.TabIndex = 27
        Me.txtR5Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR9PKW
        '
        Me.txtR9PKW.BackColor = System.Drawing.Color.White
        Me.txtR9PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR9PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR9PKW.Location = New System.Drawing.Point(199, 335)
        Me.txtR9PKW.MaxLength = 100
        Me.txtR9PKW.Name = "txtR9PKW"
        Me.txtR9PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR9PKW.TabIndex = 53
        Me.txtR9PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR5Verkehr
        '
        Me.lblR5Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR5Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR5Verkehr.Location = New System.Drawing.Point(15, 239)
        Me.lblR5Verkehr.Name = "lblR5Verkehr"
        Me.lblR5Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR5Verkehr.TabIndex = 99
        Me.lblR5Verkehr.Text = "Relation 05:"
        Me.lblR5Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR9LKW
        '
        Me.txtR9LKW.BackColor = System.Drawing.Color.White
        Me.txtR9LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR9LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR9LKW.Location = New System.Drawing.Point(255, 335)
        Me.txtR9LKW.MaxLength = 100
        Me.txtR9LKW.Name = "txtR9LKW"
        Me.txtR9LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR9LKW.TabIndex = 54
        Me.txtR9LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR5LKW
        '
        Me.txtR5LKW.BackColor = System.Drawing.Color.White
        Me.txtR5LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR5LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR5LKW.Location = New System.Drawing.Point(255, 239)
        Me.txtR5LKW.MaxLength = 100
        Me.txtR5LKW.Name = "txtR5LKW"
        Me.txtR5LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR5LKW.TabIndex = 30
        Me.txtR5LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR9Verkehr
        '
        Me.lblR9Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR9Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR9Verkehr.Location = New System.Drawing.Point(15, 335)
        Me.lblR9Verkehr.Name = "lblR9Verkehr"
        Me.lblR9Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR9Verkehr.TabIndex = 127
        Me.lblR9Verkehr.Text = "Relation 09:"
        Me.lblR9Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR5PKW
        '
        Me.txtR5PKW.BackColor = System.Drawing.Color.White
        Me.txtR5PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR5PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR5PKW.Location = New System.Drawing.Point(199, 239)
        Me.txtR5PKW.MaxLength = 100
        Me.txtR5PKW.Name = "txtR5PKW"
        Me.txtR5PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR5PKW.TabIndex = 29
        Me.txtR5PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR9Fahrrad
        '
        Me.txtR9Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR9Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR9Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR9Fahrrad.Location = New System.Drawing.Point(87, 335)
        Me.txtR9Fahrrad.MaxLength = 100
        Me.txtR9Fahrrad.Name = "txtR9Fahrrad"
        Me.txtR9Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR9Fahrrad.TabIndex = 51
        Me.txtR9Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR5KFZeinspurig
        '
        Me.txtR5KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR5KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR5KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR5KFZeinspurig.Location = New System.Drawing.Point(143, 239)
        Me.txtR5KFZeinspurig.MaxLength = 100
        Me.txtR5KFZeinspurig.Name = "txtR5KFZeinspurig"
        Me.txtR5KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR5KFZeinspurig.TabIndex = 28
        Me.txtR5KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR8LKWlang
        '
        Me.txtR8LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR8LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8LKWlang.Location = New System.Drawing.Point(311, 311)
        Me.txtR8LKWlang.MaxLength = 100
        Me.txtR8LKWlang.Name = "txtR8LKWlang"
        Me.txtR8LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR8LKWlang.TabIndex = 49
        Me.txtR8LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR5Fahrzeug
        '
        Me.txtR5Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR5Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR5Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR5Fahrzeug.Location = New System.Drawing.Point(367, 239)
        Me.txtR5Fahrzeug.MaxLength = 100
        Me.txtR5Fahrzeug.Name = "txtR5Fahrzeug"
        Me.txtR5Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR5Fahrzeug.TabIndex = 32
        Me.txtR5Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR8Fahrzeug
        '
        Me.txtR8Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR8Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8Fahrzeug.Location = New System.Drawing.Point(367, 311)
        Me.txtR8Fahrzeug.MaxLength = 100
        Me.txtR8Fahrzeug.Name = "txtR8Fahrzeug"
        Me.txtR8Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR8Fahrzeug.TabIndex = 50
        Me.txtR8Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR5LKWlang
        '
        Me.txtR5LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR5LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR5LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR5LKWlang.Location = New System.Drawing.Point(311, 239)
        Me.txtR5LKWlang.MaxLength = 100
        Me.txtR5LKWlang.Name = "txtR5LKWlang"
        Me.txtR5LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR5LKWlang.TabIndex = 31
        Me.txtR5LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR8KFZeinspurig
        '
        Me.txtR8KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR8KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8KFZeinspurig.Location = New System.Drawing.Point(143, 311)
        Me.txtR8KFZeinspurig.MaxLength = 100
        Me.txtR8KFZeinspurig.Name = "txtR8KFZeinspurig"
        Me.txtR8KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR8KFZeinspurig.TabIndex = 46
        Me.txtR8KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR6Fahrrad
        '
        Me.txtR6Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR6Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR6Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR6Fahrrad.Location = New System.Drawing.Point(87, 263)
        Me.txtR6Fahrrad.MaxLength = 100
        Me.txtR6Fahrrad.Name = "txtR6Fahrrad"
        Me.txtR6Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR6Fahrrad.TabIndex = 33
        Me.txtR6Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR8PKW
        '
        Me.txtR8PKW.BackColor = System.Drawing.Color.White
        Me.txtR8PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8PKW.Location = New System.Drawing.Point(199, 311)
        Me.txtR8PKW.MaxLength = 100
        Me.txtR8PKW.Name = "txtR8PKW"
        Me.txtR8PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR8PKW.TabIndex = 47
        Me.txtR8PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR6Verkehr
        '
        Me.lblR6Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR6Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR6Verkehr.Location = New System.Drawing.Point(15, 263)
        Me.lblR6Verkehr.Name = "lblR6Verkehr"
        Me.lblR6Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR6Verkehr.TabIndex = 106
        Me.lblR6Verkehr.Text = "Relation 06:"
        Me.lblR6Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR8LKW
        '
        Me.txtR8LKW.BackColor = System.Drawing.Color.White
        Me.txtR8LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8LKW.Location = New System.Drawing.Point(255, 311)
        Me.txtR8LKW.MaxLength = 100
        Me.txtR8LKW.Name = "txtR8LKW"
        Me.txtR8LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR8LKW.TabIndex = 48
        Me.txtR8LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR6LKW
        '
        Me.txtR6LKW.BackColor = System.Drawing.Color.White
        Me.txtR6LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR6LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR6LKW.Location = New System.Drawing.Point(255, 263)
        Me.txtR6LKW.MaxLength = 100
        Me.txtR6LKW.Name = "txtR6LKW"
        Me.txtR6LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR6LKW.TabIndex = 36
        Me.txtR6LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR8Verkehr
        '
        Me.lblR8Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR8Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR8Verkehr.Location = New System.Drawing.Point(15, 311)
        Me.lblR8Verkehr.Name = "lblR8Verkehr"
        Me.lblR8Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR8Verkehr.TabIndex = 120
        Me.lblR8Verkehr.Text = "Relation 08:"
        Me.lblR8Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR6PKW
        '
        Me.txtR6PKW.BackColor = System.Drawing.Color.White
        Me.txtR6PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR6PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR6PKW.Location = New System.Drawing.Point(199, 263)
        Me.txtR6PKW.MaxLength = 100
        Me.txtR6PKW.Name = "txtR6PKW"
        Me.txtR6PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR6PKW.TabIndex = 35
        Me.txtR6PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR8Fahrrad
        '
        Me.txtR8Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR8Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR8Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR8Fahrrad.Location = New System.Drawing.Point(87, 311)
        Me.txtR8Fahrrad.MaxLength = 100
        Me.txtR8Fahrrad.Name = "txtR8Fahrrad"
        Me.txtR8Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR8Fahrrad.TabIndex = 45
        Me.txtR8Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR6KFZeinspurig
        '
        Me.txtR6KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR6KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR6KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR6KFZeinspurig.Location = New System.Drawing.Point(143, 263)
        Me.txtR6KFZeinspurig.MaxLength = 100
        Me.txtR6KFZeinspurig.Name = "txtR6KFZeinspurig"
        Me.txtR6KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR6KFZeinspurig.TabIndex = 34
        Me.txtR6KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR7LKWlang
        '
        Me.txtR7LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR7LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR7LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR7LKWlang.Location = New System.Drawing.Point(311, 287)
        Me.txtR7LKWlang.MaxLength = 100
        Me.txtR7LKWlang.Name = "txtR7LKWlang"
        Me.txtR7LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR7LKWlang.TabIndex = 43
        Me.txtR7LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR6Fahrzeug
        '
        Me.txtR6Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR6Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR6Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR6Fahrzeug.Location = New System.Drawing.Point(367, 263)
        Me.txtR6Fahrzeug.MaxLength = 100
        Me.txtR6Fahrzeug.Name = "txtR6Fahrzeug"
        Me.txtR6Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR6Fahrzeug.TabIndex = 38
        Me.txtR6Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR7Fahrzeug
        '
        Me.txtR7Fahrzeug.BackColor = System.Drawing.Color.White
        Me.txtR7Fahrzeug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR7Fahrzeug.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR7Fahrzeug.Location = New System.Drawing.Point(367, 287)
        Me.txtR7Fahrzeug.MaxLength = 100
        Me.txtR7Fahrzeug.Name = "txtR7Fahrzeug"
        Me.txtR7Fahrzeug.Size = New System.Drawing.Size(48, 20)
        Me.txtR7Fahrzeug.TabIndex = 44
        Me.txtR7Fahrzeug.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR6LKWlang
        '
        Me.txtR6LKWlang.BackColor = System.Drawing.Color.White
        Me.txtR6LKWlang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR6LKWlang.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR6LKWlang.Location = New System.Drawing.Point(311, 263)
        Me.txtR6LKWlang.MaxLength = 100
        Me.txtR6LKWlang.Name = "txtR6LKWlang"
        Me.txtR6LKWlang.Size = New System.Drawing.Size(48, 20)
        Me.txtR6LKWlang.TabIndex = 37
        Me.txtR6LKWlang.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR7KFZeinspurig
        '
        Me.txtR7KFZeinspurig.BackColor = System.Drawing.Color.White
        Me.txtR7KFZeinspurig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR7KFZeinspurig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR7KFZeinspurig.Location = New System.Drawing.Point(143, 287)
        Me.txtR7KFZeinspurig.MaxLength = 100
        Me.txtR7KFZeinspurig.Name = "txtR7KFZeinspurig"
        Me.txtR7KFZeinspurig.Size = New System.Drawing.Size(48, 20)
        Me.txtR7KFZeinspurig.TabIndex = 40
        Me.txtR7KFZeinspurig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR7Fahrrad
        '
        Me.txtR7Fahrrad.BackColor = System.Drawing.Color.White
        Me.txtR7Fahrrad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR7Fahrrad.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR7Fahrrad.Location = New System.Drawing.Point(87, 287)
        Me.txtR7Fahrrad.MaxLength = 100
        Me.txtR7Fahrrad.Name = "txtR7Fahrrad"
        Me.txtR7Fahrrad.Size = New System.Drawing.Size(48, 20)
        Me.txtR7Fahrrad.TabIndex = 39
        Me.txtR7Fahrrad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtR7PKW
        '
        Me.txtR7PKW.BackColor = System.Drawing.Color.White
        Me.txtR7PKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR7PKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR7PKW.Location = New System.Drawing.Point(199, 287)
        Me.txtR7PKW.MaxLength = 100
        Me.txtR7PKW.Name = "txtR7PKW"
        Me.txtR7PKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR7PKW.TabIndex = 41
        Me.txtR7PKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblR7Verkehr
        '
        Me.lblR7Verkehr.BackColor = System.Drawing.Color.Transparent
        Me.lblR7Verkehr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblR7Verkehr.Location = New System.Drawing.Point(15, 287)
        Me.lblR7Verkehr.Name = "lblR7Verkehr"
        Me.lblR7Verkehr.Size = New System.Drawing.Size(72, 16)
        Me.lblR7Verkehr.TabIndex = 113
        Me.lblR7Verkehr.Text = "Relation 07:"
        Me.lblR7Verkehr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtR7LKW
        '
        Me.txtR7LKW.BackColor = System.Drawing.Color.White
        Me.txtR7LKW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtR7LKW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtR7LKW.Location = New System.Drawing.Point(255, 287)
        Me.txtR7LKW.MaxLength = 100
        Me.txtR7LKW.Name = "txtR7LKW"
        Me.txtR7LKW.Size = New System.Drawing.Size(48, 20)
        Me.txtR7LKW.TabIndex = 42
        Me.txtR7LKW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picKreuzung1
        '
        Me.picKreuzung1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKreuzung1.Location = New System.Drawing.Point(727, 31)
        Me.picKreuzung1.Name = "picKreuzung1"
        Me.picKreuzung1.Size = New System.Drawing.Size(230, 207)
        Me.picKreuzung1.TabIndex = 329
        Me.picKreuzung1.TabStop = False
        '
        'tabEinzelstroeme
        '
        Me.tabEinzelstroeme.Controls.Add(Me.Label263)
        Me.tabEinzelstroeme.Controls.Add(Me.lstMischstroeme)
        Me.tabEinzelstroeme.Controls.Add(Me.Label265)
        Me.tabEinzelstroeme.Controls.Add(Me.Label264)
        Me.tabEinzelstroeme.Controls.Add(Me.Label7)
        Me.tabEinzelstroeme.Controls.Add(Me.Label259)
        Me.tabEinzelstroeme.Controls.Add(Me.Label18)
        Me.tabEinzelstroeme.Controls.Add(Me.Label260)
        Me.tabEinzelstroeme.Controls.Add(Me.Label17)
        Me.tabEinzelstroeme.Controls.Add(Me.Label261)
        Me.tabEinzelstroeme.Controls.Add(Me.Label262)
        Me.tabEinzelstroeme.Controls.Add(Me.Label6)
        Me.tabEinzelstroeme.Controls.Add(Me.Label230)
        Me.tabEinzelstroeme.Controls.Add(Me.Label8)
        Me.tabEinzelstroeme.Controls.Add(Me.Label237)
        Me.tabEinzelstroeme.Controls.Add(Me.Label4)
        Me.tabEinzelstroeme.Controls.Add(Me.Label238)
        Me.tabEinzelstroeme.Controls.Add(Me.Label252)
        Me.tabEinzelstroeme.Controls.Add(Me.Label2)
        Me.tabEinzelstroeme.Controls.Add(Me.Label203)
        Me.tabEinzelstroeme.Controls.Add(Me.Label12)
        Me.tabEinzelstroeme.Controls.Add(Me.Label204)
        Me.tabEinzelstroeme.Controls.Add(Me.Label11)
        Me.tabEinzelstroeme.Controls.Add(Me.Label205)
        Me.tabEinzelstroeme.Controls.Add(Me.Label206)
        Me.tabEinzelstroeme.Controls.Add(Me.Label9)
        Me.tabEinzelstroeme.Controls.Add(Me.Label178)
        Me.tabEinzelstroeme.Controls.Add(Me.Label16)
        Me.tabEinzelstroeme.Controls.Add(Me.Label180)
        Me.tabEinzelstroeme.Controls.Add(Me.Label15)
        Me.tabEinzelstroeme.Controls.Add(Me.Label181)
        Me.tabEinzelstroeme.Controls.Add(Me.Label183)
        Me.tabEinzelstroeme.Controls.Add(Me.Label13)
        Me.tabEinzelstroeme.Controls.Add(Me.Label184)
        Me.tabEinzelstroeme.Controls.Add(Me.Label22)
        Me.tabEinzelstroeme.Controls.Add(Me.Label185)
        Me.tabEinzelstroeme.Controls.Add(Me.Label21)
        Me.tabEinzelstroeme.Controls.Add(Me.Label186)
        Me.tabEinzelstroeme.Controls.Add(Me.Label187)
        Me.tabEinzelstroeme.Controls.Add(Me.Label19)
        Me.tabEinzelstroeme.Controls.Add(Me.Label188)
        Me.tabEinzelstroeme.Controls.Add(Me.Label26)
        Me.tabEinzelstroeme.Controls.Add(Me.Label189)
        Me.tabEinzelstroeme.Controls.Add(Me.Label25)
        Me.tabEinzelstroeme.Controls.Add(Me.Label190)
        Me.tabEinzelstroeme.Controls.Add(Me.Label191)
        Me.tabEinzelstroeme.Controls.Add(Me.Label30)
        Me.tabEinzelstroeme.Controls.Add(Me.Label192)
        Me.tabEinzelstroeme.Controls.Add(Me.Label29)
        Me.tabEinzelstroeme.Controls.Add(Me.Label193)
        Me.tabEinzelstroeme.Controls.Add(Me.Label194)
        Me.tabEinzelstroeme.Controls.Add(Me.Label27)
        Me.tabEinzelstroeme.Controls.Add(Me.Label195)
        Me.tabEinzelstroeme.Controls.Add(Me.Label34)
        Me.tabEinzelstroeme.Controls.Add(Me.Label196)
        Me.tabEinzelstroeme.Controls.Add(Me.Label33)
        Me.tabEinzelstroeme.Controls.Add(Me.Label197)
        Me.tabEinzelstroeme.Controls.Add(Me.Label198)
        Me.tabEinzelstroeme.Controls.Add(Me.Label31)
        Me.tabEinzelstroeme.Controls.Add(Me.Label199)
        Me.tabEinzelstroeme.Controls.Add(Me.txi01Streifen)
        Me.tabEinzelstroeme.Controls.Add(Me.Label200)
        Me.tabEinzelstroeme.Controls.Add(Me.txi07Streifen)
        Me.tabEinzelstroeme.Controls.Add(Me.Label201)
        Me.tabEinzelstroeme.Controls.Add(Me.Label123)
        Me.tabEinzelstroeme.Controls.Add(Me.Label202)
        Me.tabEinzelstroeme.Controls.Add(Me.Label122)
        Me.tabEinzelstroeme.Controls.Add(Me.lstLinksabbiege)
        Me.tabEinzelstroeme.Controls.Add(Me.lblR2Name2)
        Me.tabEinzelstroeme.Controls.Add(Me.Label110)
        Me.tabEinzelstroeme.Controls.Add(Me.lblR11Name2)
        Me.tabEinzelstroeme.Controls.Add(Me.Label166)
        Me.tabEinzelstroeme.Controls.Add(Me.lblR5Name2)
        Me.tabEinzelstroeme.Controls.Add(Me.Label165)
        Me.tabEinzelstroeme.Controls.Add(Me.lblR8Name2)
        Me.tabEinzelstroeme.Controls.Add(Me.Label163)
        Me.tabEinzelstroeme.Controls.Add(Me.lbl07Streifen)
        Me.tabEinzelstroeme.Controls.Add(Me.lstEinzelstroeme)
        Me.tabEinzelstroeme.Controls.Add(Me.lbl01Streifen)
        Me.tabEinzelstroeme.Controls.Add(Me.Label124)
        Me.tabEinzelstroeme.Controls.Add(Me.Label162)
        Me.tabEinzelstroeme.Controls.Add(Me.Label125)
        Me.tabEinzelstroeme.Controls.Add(Me.Label150)
        Me.tabEinzelstroeme.Controls.Add(Me.Label126)
        Me.tabEinzelstroeme.Controls.Add(Me.Label149)
        Me.tabEinzelstroeme.Controls.Add(Me.Label127)
        Me.tabEinzelstroeme.Controls.Add(Me.Label128)
        Me.tabEinzelstroeme.Controls.Add(Me.Label147)
        Me.tabEinzelstroeme.Controls.Add(Me.Label146)
        Me.tabEinzelstroeme.Controls.Add(Me.Label130)
        Me.tabEinzelstroeme.Controls.Add(Me.Label145)
        Me.tabEinzelstroeme.Controls.Add(Me.Label131)
        Me.tabEinzelstroeme.Controls.Add(Me.Label132)
        Me.tabEinzelstroeme.Controls.Add(Me.Label143)
        Me.tabEinzelstroeme.Controls.Add(Me.Label133)
        Me.tabEinzelstroeme.Controls.Add(Me.Label139)
        Me.tabEinzelstroeme.Controls.Add(Me.Label134)
        Me.tabEinzelstroeme.Controls.Add(Me.Label138)
        Me.tabEinzelstroeme.Controls.Add(Me.Label135)
        Me.tabEinzelstroeme.Controls.Add(Me.Label136)
        Me.tabEinzelstroeme.Controls.Add(Me.picKreuzung2)
        Me.tabEinzelstroeme.Controls.Add(Me.Label32)
        Me.tabEinzelstroeme.Controls.Add(Me.Label28)
        Me.tabEinzelstroeme.Controls.Add(Me.Label164)
        Me.tabEinzelstroeme.Controls.Add(Me.Label24)
        Me.tabEinzelstroeme.Controls.Add(Me.Label20)
        Me.tabEinzelstroeme.Controls.Add(Me.Label14)
        Me.tabEinzelstroeme.Controls.Add(Me.Label10)
        Me.tabEinzelstroeme.Controls.Add(Me.Label3)
        Me.tabEinzelstroeme.Controls.Add(Me.Label118)
        Me.tabEinzelstroeme.Controls.Add(Me.Label5)
        Me.tabEinzelstroeme.Controls.Add(Me.Label137)
        Me.tabEinzelstroeme.Controls.Add(Me.Label144)
        Me.tabEinzelstroeme.Controls.Add(Me.Label148)
        Me.tabEinzelstroeme.Controls.Add(Me.Label129)
        Me.tabEinzelstroeme.Location = New System.Drawing.Point(-10000, -10000)
        Me.tabEinzelstroeme.Name = "tabEinzelstroeme"
        Me.tabEinzelstroeme.Size = New System.Drawing.Size(989, 578)
        '
        'Label263
        '
        Me.Label263.BackColor = System.Drawing.Color.Transparent
        Me.Label263.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.Location = New System.Drawing.Point(13, 2)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(104, 24)
        Me.Label263.TabIndex = 480
        Me.Label263.Text = "Einzelströme"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstMischstroeme
        '
        Me.lstMischstroeme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstMischstroeme.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMRelation, Me.colMGQ, Me.colML, Me.colMg, Me.colMLR, Me.colMW, Me.colMQS, Me.colMN95})
        Me.lstMischstroeme.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMischstroeme.GridLines = True
        Me.lstMischstroeme.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstMischstroeme.Location = New System.Drawing.Point(13, 372)
        Me.lstMischstroeme.MultiSelect = False
        Me.lstMischstroeme.Name = "lstMischstroeme"
        Me.lstMischstroeme.Scrollable = False
        Me.lstMischstroeme.Size = New System.Drawing.Size(616, 66)
        Me.lstMischstroeme.TabIndex = 338
        Me.lstMischstroeme.UseCompatibleStateImageBehavior = False
        Me.lstMischstroeme.View = System.Windows.Forms.View.Details
        '
        'colMRelation
        '
        Me.colMRelation.Text = ""
        Me.colMRelation.Width = 56
        '
        'colMGQ
        '
        Me.colMGQ.Text = ""
        Me.colMGQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMGQ.Width = 80
        '
        'colML
        '
        Me.colML.Text = ""
        Me.colML.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colML.Width = 80
        '
        'colMg
        '
        Me.colMg.Text = ""
        Me.colMg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMg.Width = 80
        '
        'colMLR
        '
        Me.colMLR.Text = ""
        Me.colMLR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMLR.Width = 80
        '
        'colMW
        '
        Me.colMW.Text = ""
        Me.colMW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMW.Width = 80
        '
        'colMQS
        '
        Me.colMQS.Text = ""
        Me.colMQS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMQS.Width = 80
        '
        'colMN95
        '
        Me.colMN95.Text = ""
        Me.colMN95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colMN95.Width = 80
        '
        'Label265
        '
        Me.Label265.BackColor = System.Drawing.Color.Transparent
        Me.Label265.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.Location = New System.Drawing.Point(13, 449)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(176, 24)
        Me.Label265.TabIndex = 482
        Me.Label265.Text = "Linksabbiegestreifen"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label264
        '
        Me.Label264.BackColor = System.Drawing.Color.Transparent
        Me.Label264.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.Location = New System.Drawing.Point(13, 288)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(176, 24)
        Me.Label264.TabIndex = 481
        Me.Label264.Text = "Mischströme"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(69, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 269
        Me.Label7.Text = "[Fz/h]"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label259
        '
        Me.Label259.BackColor = System.Drawing.Color.Transparent
        Me.Label259.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label259.Location = New System.Drawing.Point(589, 348)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(20, 8)
        Me.Label259.TabIndex = 428
        Me.Label259.Text = "St"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(13, 61)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 24)
        Me.Label18.TabIndex = 218
        Me.Label18.Text = "Relation"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label260
        '
        Me.Label260.BackColor = System.Drawing.Color.Transparent
        Me.Label260.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label260.Location = New System.Drawing.Point(549, 340)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(80, 16)
        Me.Label260.TabIndex = 427
        Me.Label260.Text = "          L"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label17.Location = New System.Drawing.Point(69, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 40)
        Me.Label17.TabIndex = 220
        Me.Label17.Text = "Bemessungs- verkehrsstärke"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label261
        '
        Me.Label261.BackColor = System.Drawing.Color.Transparent
        Me.Label261.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label261.Location = New System.Drawing.Point(549, 304)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(80, 36)
        Me.Label261.TabIndex = 426
        Me.Label261.Text = "95%- Staulänge"
        Me.Label261.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label262
        '
        Me.Label262.BackColor = System.Drawing.Color.Transparent
        Me.Label262.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label262.Location = New System.Drawing.Point(549, 356)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(80, 16)
        Me.Label262.TabIndex = 429
        Me.Label262.Text = "[m]"
        Me.Label262.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label6.Location = New System.Drawing.Point(109, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 8)
        Me.Label6.TabIndex = 268
        Me.Label6.Text = "i"
        '
        'Label230
        '
        Me.Label230.BackColor = System.Drawing.Color.Transparent
        Me.Label230.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label230.Location = New System.Drawing.Point(911, 61)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(20, 8)
        Me.Label230.TabIndex = 422
        Me.Label230.Text = "St"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(229, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 273
        Me.Label8.Text = "[Fz/h]"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label237
        '
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.Location = New System.Drawing.Point(869, 53)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(80, 16)
        Me.Label237.TabIndex = 421
        Me.Label237.Text = "          L"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(229, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 47)
        Me.Label4.TabIndex = 270
        Me.Label4.Text = "Maßgebende Hauptstrom- belastung"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label238
        '
        Me.Label238.BackColor = System.Drawing.Color.Transparent
        Me.Label238.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label238.Location = New System.Drawing.Point(869, 13)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(80, 40)
        Me.Label238.TabIndex = 420
        Me.Label238.Text = "95%- Staulänge"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label252
        '
        Me.Label252.BackColor = System.Drawing.Color.Transparent
        Me.Label252.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label252.Location = New System.Drawing.Point(869, 69)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(80, 16)
        Me.Label252.TabIndex = 423
        Me.Label252.Text = "[m]"
        Me.Label252.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label2.Location = New System.Drawing.Point(269, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 8)
        Me.Label2.TabIndex = 272
        Me.Label2.Text = "P"
        '
        'Label203
        '
        Me.Label203.BackColor = System.Drawing.Color.Transparent
        Me.Label203.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Label203.Location = New System.Drawing.Point(597, 507)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(8, 8)
        Me.Label203.TabIndex = 418
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(309, 69)
        Me.Label12.Name = "Label12"
    End Sub

End Class
