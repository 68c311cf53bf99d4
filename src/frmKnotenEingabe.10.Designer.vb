Partial Class frmKnotenEingabe
	Inherits System.Windows.Forms.Form

	'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Sie kann mit dem Windows Form-Designer modifiziert werden.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart6()

		'
		'Label12
		'
		Me.Label12.Size = New System.Drawing.Size(80, 16)
		Me.Label12.TabIndex = 277
		Me.Label12.Text = "[Pkw-E/h]"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label204
		'
		Me.Label204.BackColor = System.Drawing.Color.Transparent
		Me.Label204.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label204.Location = New System.Drawing.Point(549, 499)
		Me.Label204.Name = "Label204"
		Me.Label204.Size = New System.Drawing.Size(80, 16)
		Me.Label204.TabIndex = 417
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.Location = New System.Drawing.Point(309, 13)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(80, 40)
		Me.Label11.TabIndex = 274
		Me.Label11.Text = "Grundleistungsfähigkeit"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label205
		'
		Me.Label205.BackColor = System.Drawing.Color.Transparent
		Me.Label205.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label205.Location = New System.Drawing.Point(549, 465)
		Me.Label205.Name = "Label205"
		Me.Label205.Size = New System.Drawing.Size(80, 34)
		Me.Label205.TabIndex = 416
		Me.Label205.Text = "Anmerkung"
		Me.Label205.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label206
		'
		Me.Label206.BackColor = System.Drawing.Color.Transparent
		Me.Label206.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label206.Location = New System.Drawing.Point(549, 515)
		Me.Label206.Name = "Label206"
		Me.Label206.Size = New System.Drawing.Size(80, 16)
		Me.Label206.TabIndex = 419
		Me.Label206.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label9.Location = New System.Drawing.Point(349, 61)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(8, 8)
		Me.Label9.TabIndex = 276
		Me.Label9.Text = "i"
		'
		'Label178
		'
		Me.Label178.BackColor = System.Drawing.Color.Transparent
		Me.Label178.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label178.Location = New System.Drawing.Point(309, 499)
		Me.Label178.Name = "Label178"
		Me.Label178.Size = New System.Drawing.Size(80, 16)
		Me.Label178.TabIndex = 413
		Me.Label178.Text = "erforderlich"
		Me.Label178.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(389, 69)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(80, 16)
		Me.Label16.TabIndex = 281
		Me.Label16.Text = "[Pkw-E/h]"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label180
		'
		Me.Label180.BackColor = System.Drawing.Color.Transparent
		Me.Label180.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label180.Location = New System.Drawing.Point(309, 465)
		Me.Label180.Name = "Label180"
		Me.Label180.Size = New System.Drawing.Size(80, 34)
		Me.Label180.TabIndex = 412
		Me.Label180.Text = "Linksabbiege-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "streifen"
		Me.Label180.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.Color.Transparent
		Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.Location = New System.Drawing.Point(389, 13)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(80, 40)
		Me.Label15.TabIndex = 278
		Me.Label15.Text = "Leistungs- fähigkeit"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label181
		'
		Me.Label181.BackColor = System.Drawing.Color.Transparent
		Me.Label181.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label181.Location = New System.Drawing.Point(309, 515)
		Me.Label181.Name = "Label181"
		Me.Label181.Size = New System.Drawing.Size(80, 16)
		Me.Label181.TabIndex = 415
		Me.Label181.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label183
		'
		Me.Label183.BackColor = System.Drawing.Color.Transparent
		Me.Label183.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label183.Location = New System.Drawing.Point(69, 499)
		Me.Label183.Name = "Label183"
		Me.Label183.Size = New System.Drawing.Size(80, 16)
		Me.Label183.TabIndex = 409
		Me.Label183.Text = "vorgesehen"
		Me.Label183.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label13.Location = New System.Drawing.Point(429, 61)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(8, 8)
		Me.Label13.TabIndex = 280
		Me.Label13.Text = "i"
		'
		'Label184
		'
		Me.Label184.BackColor = System.Drawing.Color.Transparent
		Me.Label184.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label184.Location = New System.Drawing.Point(69, 465)
		Me.Label184.Name = "Label184"
		Me.Label184.Size = New System.Drawing.Size(80, 34)
		Me.Label184.TabIndex = 408
		Me.Label184.Text = "Linksabbiege- streifen"
		Me.Label184.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.Color.Transparent
		Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.Location = New System.Drawing.Point(469, 69)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(80, 16)
		Me.Label22.TabIndex = 285
		Me.Label22.Text = "[-]"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label185
		'
		Me.Label185.BackColor = System.Drawing.Color.Transparent
		Me.Label185.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label185.Location = New System.Drawing.Point(69, 515)
		Me.Label185.Name = "Label185"
		Me.Label185.Size = New System.Drawing.Size(80, 16)
		Me.Label185.TabIndex = 411
		Me.Label185.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.Color.Transparent
		Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.Location = New System.Drawing.Point(469, 13)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(80, 40)
		Me.Label21.TabIndex = 282
		Me.Label21.Text = "Sättigungs- grad"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label186
		'
		Me.Label186.BackColor = System.Drawing.Color.Transparent
		Me.Label186.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label186.Location = New System.Drawing.Point(503, 507)
		Me.Label186.Name = "Label186"
		Me.Label186.Size = New System.Drawing.Size(40, 8)
		Me.Label186.TabIndex = 406
		Me.Label186.Text = "AL,SOLL"
		'
		'Label187
		'
		Me.Label187.BackColor = System.Drawing.Color.Transparent
		Me.Label187.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label187.Location = New System.Drawing.Point(469, 499)
		Me.Label187.Name = "Label187"
		Me.Label187.Size = New System.Drawing.Size(80, 16)
		Me.Label187.TabIndex = 405
		Me.Label187.Text = "        L"
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.Color.Transparent
		Me.Label19.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label19.Location = New System.Drawing.Point(509, 61)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(8, 8)
		Me.Label19.TabIndex = 284
		Me.Label19.Text = "i"
		'
		'Label188
		'
		Me.Label188.BackColor = System.Drawing.Color.Transparent
		Me.Label188.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label188.Location = New System.Drawing.Point(469, 465)
		Me.Label188.Name = "Label188"
		Me.Label188.Size = New System.Drawing.Size(80, 34)
		Me.Label188.TabIndex = 404
		Me.Label188.Text = "Sollwert Aufstellstrecke"
		Me.Label188.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.Color.Transparent
		Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.Location = New System.Drawing.Point(549, 69)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(80, 16)
		Me.Label26.TabIndex = 289
		Me.Label26.Text = "[-]"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label189
		'
		Me.Label189.BackColor = System.Drawing.Color.Transparent
		Me.Label189.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label189.Location = New System.Drawing.Point(469, 515)
		Me.Label189.Name = "Label189"
		Me.Label189.Size = New System.Drawing.Size(80, 16)
		Me.Label189.TabIndex = 407
		Me.Label189.Text = "[m]"
		Me.Label189.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.Location = New System.Drawing.Point(549, 13)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(80, 40)
		Me.Label25.TabIndex = 286
		Me.Label25.Text = "Wahrsch. staufrei"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label190
		'
		Me.Label190.BackColor = System.Drawing.Color.Transparent
		Me.Label190.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label190.Location = New System.Drawing.Point(433, 507)
		Me.Label190.Name = "Label190"
		Me.Label190.Size = New System.Drawing.Size(16, 8)
		Me.Label190.TabIndex = 402
		Me.Label190.Text = "AL"
		'
		'Label191
		'
		Me.Label191.BackColor = System.Drawing.Color.Transparent
		Me.Label191.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label191.Location = New System.Drawing.Point(389, 499)
		Me.Label191.Name = "Label191"
		Me.Label191.Size = New System.Drawing.Size(80, 16)
		Me.Label191.TabIndex = 401
		Me.Label191.Text = "           L"
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.Color.Transparent
		Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.Location = New System.Drawing.Point(709, 69)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(80, 16)
		Me.Label30.TabIndex = 293
		Me.Label30.Text = "[s]"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label192
		'
		Me.Label192.BackColor = System.Drawing.Color.Transparent
		Me.Label192.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label192.Location = New System.Drawing.Point(389, 465)
		Me.Label192.Name = "Label192"
		Me.Label192.Size = New System.Drawing.Size(80, 34)
		Me.Label192.TabIndex = 400
		Me.Label192.Text = "rechn. erf.  Aufstellstrecke"
		Me.Label192.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.Location = New System.Drawing.Point(709, 6)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(80, 47)
		Me.Label29.TabIndex = 290
		Me.Label29.Text = "mittlere Wartezeit"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label193
		'
		Me.Label193.BackColor = System.Drawing.Color.Transparent
		Me.Label193.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label193.Location = New System.Drawing.Point(389, 515)
		Me.Label193.Name = "Label193"
		Me.Label193.Size = New System.Drawing.Size(80, 16)
		Me.Label193.TabIndex = 403
		Me.Label193.Text = "[m]"
		Me.Label193.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label194
		'
		Me.Label194.BackColor = System.Drawing.Color.Transparent
		Me.Label194.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label194.Location = New System.Drawing.Point(269, 505)
		Me.Label194.Name = "Label194"
		Me.Label194.Size = New System.Drawing.Size(32, 10)
		Me.Label194.TabIndex = 398
		Me.Label194.Text = "g,vorh"
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label27.Location = New System.Drawing.Point(752, 61)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(8, 8)
		Me.Label27.TabIndex = 292
		Me.Label27.Text = "i"
		'
		'Label195
		'
		Me.Label195.BackColor = System.Drawing.Color.Transparent
		Me.Label195.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label195.Location = New System.Drawing.Point(229, 499)
		Me.Label195.Name = "Label195"
		Me.Label195.Size = New System.Drawing.Size(80, 16)
		Me.Label195.TabIndex = 397
		Me.Label195.Text = "          q"
		'
		'Label34
		'
		Me.Label34.BackColor = System.Drawing.Color.Transparent
		Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label34.Location = New System.Drawing.Point(789, 69)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(80, 16)
		Me.Label34.TabIndex = 297
		Me.Label34.Text = "[-]"
		Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label196
		'
		Me.Label196.BackColor = System.Drawing.Color.Transparent
		Me.Label196.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label196.Location = New System.Drawing.Point(229, 475)
		Me.Label196.Name = "Label196"
		Me.Label196.Size = New System.Drawing.Size(80, 24)
		Me.Label196.TabIndex = 396
		Me.Label196.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.Color.Transparent
		Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label33.Location = New System.Drawing.Point(789, 13)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(80, 40)
		Me.Label33.TabIndex = 294
		Me.Label33.Text = "Qualitätsstufe"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label197
		'
		Me.Label197.BackColor = System.Drawing.Color.Transparent
		Me.Label197.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label197.Location = New System.Drawing.Point(229, 515)
		Me.Label197.Name = "Label197"
		Me.Label197.Size = New System.Drawing.Size(80, 16)
		Me.Label197.TabIndex = 399
		Me.Label197.Text = "[Fz/h]"
		Me.Label197.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label198
		'
		Me.Label198.BackColor = System.Drawing.Color.Transparent
		Me.Label198.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label198.Location = New System.Drawing.Point(189, 505)
		Me.Label198.Name = "Label198"
		Me.Label198.Size = New System.Drawing.Size(32, 10)
		Me.Label198.TabIndex = 394
		Me.Label198.Text = "g,max"
		'
		'Label31
		'
		Me.Label31.BackColor = System.Drawing.Color.Transparent
		Me.Label31.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label31.Location = New System.Drawing.Point(834, 61)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(8, 8)
		Me.Label31.TabIndex = 296
		Me.Label31.Text = "i"
		'
		'Label199
		'
		Me.Label199.BackColor = System.Drawing.Color.Transparent
		Me.Label199.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label199.Location = New System.Drawing.Point(149, 499)
		Me.Label199.Name = "Label199"
		Me.Label199.Size = New System.Drawing.Size(80, 16)
		Me.Label199.TabIndex = 393
		Me.Label199.Text = "          q"
		'
		'txi01Streifen
		'
		Me.txi01Streifen.BackColor = System.Drawing.Color.White
		Me.txi01Streifen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txi01Streifen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txi01Streifen.Location = New System.Drawing.Point(645, 441)
		Me.txi01Streifen.MaxLength = 100
		Me.txi01Streifen.Name = "txi01Streifen"
		Me.txi01Streifen.ReadOnly = True
		Me.txi01Streifen.Size = New System.Drawing.Size(72, 20)
		Me.txi01Streifen.TabIndex = 298
		Me.txi01Streifen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txi01Streifen.Visible = False
		'
		'Label200
		'
		Me.Label200.BackColor = System.Drawing.Color.Transparent
		Me.Label200.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label200.Location = New System.Drawing.Point(149, 475)
		Me.Label200.Name = "Label200"
		Me.Label200.Size = New System.Drawing.Size(80, 24)
		Me.Label200.TabIndex = 392
		Me.Label200.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'txi07Streifen
		'
		Me.txi07Streifen.BackColor = System.Drawing.Color.White
		Me.txi07Streifen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txi07Streifen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txi07Streifen.Location = New System.Drawing.Point(645, 465)
		Me.txi07Streifen.MaxLength = 100
		Me.txi07Streifen.Name = "txi07Streifen"
		Me.txi07Streifen.ReadOnly = True
		Me.txi07Streifen.Size = New System.Drawing.Size(72, 20)
		Me.txi07Streifen.TabIndex = 303
		Me.txi07Streifen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txi07Streifen.Visible = False
		'
		'Label201
		'
		Me.Label201.BackColor = System.Drawing.Color.Transparent
		Me.Label201.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label201.Location = New System.Drawing.Point(149, 515)
		Me.Label201.Name = "Label201"
		Me.Label201.Size = New System.Drawing.Size(80, 16)
		Me.Label201.TabIndex = 395
		Me.Label201.Text = "[Fz/h]"
		Me.Label201.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label123
		'
		Me.Label123.BackColor = System.Drawing.Color.Transparent
		Me.Label123.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label123.Location = New System.Drawing.Point(149, 69)
		Me.Label123.Name = "Label123"
		Me.Label123.Size = New System.Drawing.Size(80, 16)
		Me.Label123.TabIndex = 319
		Me.Label123.Text = "[Pkw-E/h]"
		Me.Label123.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label202
		'
		Me.Label202.BackColor = System.Drawing.Color.Transparent
		Me.Label202.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label202.Location = New System.Drawing.Point(13, 507)
		Me.Label202.Name = "Label202"
		Me.Label202.Size = New System.Drawing.Size(56, 24)
		Me.Label202.TabIndex = 391
		Me.Label202.Text = "Relation"
		Me.Label202.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label122
		'
		Me.Label122.BackColor = System.Drawing.Color.Transparent
		Me.Label122.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label122.Location = New System.Drawing.Point(149, 23)
		Me.Label122.Name = "Label122"
		Me.Label122.Size = New System.Drawing.Size(80, 30)
		Me.Label122.TabIndex = 316
		Me.Label122.Text = "Bemessungs- verkehrsstärke"
		Me.Label122.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'lstLinksabbiege
		'
		Me.lstLinksabbiege.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lstLinksabbiege.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
		Me.lstLinksabbiege.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstLinksabbiege.GridLines = True
		Me.lstLinksabbiege.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
		Me.lstLinksabbiege.Location = New System.Drawing.Point(13, 533)
		Me.lstLinksabbiege.MultiSelect = False
		Me.lstLinksabbiege.Name = "lstLinksabbiege"
		Me.lstLinksabbiege.Scrollable = False
		Me.lstLinksabbiege.Size = New System.Drawing.Size(786, 34)
		Me.lstLinksabbiege.TabIndex = 390
		Me.lstLinksabbiege.UseCompatibleStateImageBehavior = False
		Me.lstLinksabbiege.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Text = ""
		Me.ColumnHeader1.Width = 56
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = ""
		Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader2.Width = 80
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = ""
		Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader3.Width = 80
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = ""
		Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader4.Width = 80
		'
		'ColumnHeader5
		'
		Me.ColumnHeader5.Text = ""
		Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader5.Width = 80
		'
		'ColumnHeader6
		'
		Me.ColumnHeader6.Text = ""
		Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader6.Width = 80
		'
		'ColumnHeader7
		'
		Me.ColumnHeader7.Text = ""
		Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ColumnHeader7.Width = 80
		'
		'ColumnHeader8
		'
		Me.ColumnHeader8.Width = 250
		'
		'lblR2Name2
		'
		Me.lblR2Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
		Me.lblR2Name2.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblR2Name2.Location = New System.Drawing.Point(741, 409)
		Me.lblR2Name2.Name = "lblR2Name2"
		Me.lblR2Name2.Size = New System.Drawing.Size(160, 14)
		Me.lblR2Name2.TabIndex = 386
		Me.lblR2Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label110
		'
		Me.Label110.BackColor = System.Drawing.Color.Transparent
		Me.Label110.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label110.Location = New System.Drawing.Point(189, 61)
		Me.Label110.Name = "Label110"
		Me.Label110.Size = New System.Drawing.Size(8, 8)
		Me.Label110.TabIndex = 318
		Me.Label110.Text = "i"
		'
		'lblR11Name2
		'
		Me.lblR11Name2.BackColor = System.Drawing.Color.Transparent
		Me.lblR11Name2.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblR11Name2.Location = New System.Drawing.Point(741, 289)
		Me.lblR11Name2.Name = "lblR11Name2"
		Me.lblR11Name2.Size = New System.Drawing.Size(230, 14)
		Me.lblR11Name2.TabIndex = 385
		Me.lblR11Name2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label166
		'
		Me.Label166.BackColor = System.Drawing.Color.Transparent
		Me.Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label166.Location = New System.Drawing.Point(629, 69)
		Me.Label166.Name = "Label166"
		Me.Label166.Size = New System.Drawing.Size(80, 16)
		Me.Label166.TabIndex = 335
		Me.Label166.Text = "[Pkw-E/h]"
		Me.Label166.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'lblR5Name2
		'
		Me.lblR5Name2.BackColor = System.Drawing.Color.Transparent
		Me.lblR5Name2.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblR5Name2.Location = New System.Drawing.Point(741, 514)
		Me.lblR5Name2.Name = "lblR5Name2"
		Me.lblR5Name2.Size = New System.Drawing.Size(230, 14)
		Me.lblR5Name2.TabIndex = 384
		Me.lblR5Name2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label165
		'
		Me.Label165.BackColor = System.Drawing.Color.Transparent
		Me.Label165.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label165.Location = New System.Drawing.Point(629, 13)
		Me.Label165.Name = "Label165"
		Me.Label165.Size = New System.Drawing.Size(88, 40)
		Me.Label165.TabIndex = 332
		Me.Label165.Text = "Leistungsfähig- keitsreserve"
		Me.Label165.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'lblR8Name2
		'
		Me.lblR8Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
		Me.lblR8Name2.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lblR8Name2.Location = New System.Drawing.Point(805, 394)
		Me.lblR8Name2.Name = "lblR8Name2"
		Me.lblR8Name2.Size = New System.Drawing.Size(160, 14)
		Me.lblR8Name2.TabIndex = 383
		Me.lblR8Name2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label163
		'
		Me.Label163.BackColor = System.Drawing.Color.Transparent
		Me.Label163.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label163.Location = New System.Drawing.Point(670, 61)
		Me.Label163.Name = "Label163"
		Me.Label163.Size = New System.Drawing.Size(8, 8)
		Me.Label163.TabIndex = 334
		Me.Label163.Text = "i"
		'
		'lbl07Streifen
		'
		Me.lbl07Streifen.BackColor = System.Drawing.Color.Transparent
		Me.lbl07Streifen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl07Streifen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lbl07Streifen.Location = New System.Drawing.Point(645, 513)
		Me.lbl07Streifen.Name = "lbl07Streifen"
		Me.lbl07Streifen.Size = New System.Drawing.Size(68, 16)
		Me.lbl07Streifen.TabIndex = 380
		Me.lbl07Streifen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.lbl07Streifen.Visible = False
		'
		'lstEinzelstroeme
		'
		Me.lstEinzelstroeme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lstEinzelstroeme.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colRelation, Me.colEQ, Me.colEGQ, Me.colEqp, Me.colEGL, Me.colEL, Me.colEg, Me.colEp0, Me.colELR, Me.colEW, Me.colEQS, Me.colN95})
		Me.lstEinzelstroeme.Font = New System.Drawing.Font("Arial", 7.0!)
		Me.lstEinzelstroeme.GridLines = True
		Me.lstEinzelstroeme.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
		Me.lstEinzelstroeme.Location = New System.Drawing.Point(13, 88)
		Me.lstEinzelstroeme.MultiSelect = False
		Me.lstEinzelstroeme.Name = "lstEinzelstroeme"
		Me.lstEinzelstroeme.Scrollable = False
		Me.lstEinzelstroeme.Size = New System.Drawing.Size(936, 194)
		Me.lstEinzelstroeme.TabIndex = 336
		Me.lstEinzelstroeme.UseCompatibleStateImageBehavior = False
		Me.lstEinzelstroeme.View = System.Windows.Forms.View.Details
		'
		'colRelation
		'
		Me.colRelation.Text = ""
		Me.colRelation.Width = 56
		'
		'colEQ
		'
		Me.colEQ.Text = ""
		Me.colEQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEQ.Width = 80
		'
		'colEGQ
		'
		Me.colEGQ.Text = ""
		Me.colEGQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEGQ.Width = 80
		'
		'colEqp
		'
		Me.colEqp.Text = ""
		Me.colEqp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEqp.Width = 80
		'
		'colEGL
		'
		Me.colEGL.Text = ""
		Me.colEGL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEGL.Width = 80
		'
		'colEL
		'
		Me.colEL.Text = ""
		Me.colEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEL.Width = 80
		'
		'colEg
		'
		Me.colEg.Text = ""
		Me.colEg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEg.Width = 80
		'
		'colEp0
		'
		Me.colEp0.Text = ""
		Me.colEp0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEp0.Width = 80
		'
		'colELR
		'
		Me.colELR.Text = ""
		Me.colELR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colELR.Width = 80
		'
		'colEW
		'
		Me.colEW.Text = ""
		Me.colEW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEW.Width = 80
		'
		'colEQS
		'
		Me.colEQS.Text = ""
		Me.colEQS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colEQS.Width = 80
		'
		'colN95
		'
		Me.colN95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colN95.Width = 80
		'
		'lbl01Streifen
		'
		Me.lbl01Streifen.BackColor = System.Drawing.Color.Transparent
		Me.lbl01Streifen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl01Streifen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lbl01Streifen.Location = New System.Drawing.Point(645, 489)
		Me.lbl01Streifen.Name = "lbl01Streifen"
		Me.lbl01Streifen.Size = New System.Drawing.Size(68, 16)
		Me.lbl01Streifen.TabIndex = 379
		Me.lbl01Streifen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.lbl01Streifen.Visible = False
		'
		'Label124
		'
		Me.Label124.BackColor = System.Drawing.Color.Transparent
		Me.Label124.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label124.Location = New System.Drawing.Point(351, 348)
		Me.Label124.Name = "Label124"
		Me.Label124.Size = New System.Drawing.Size(8, 8)
		Me.Label124.TabIndex = 377
		Me.Label124.Text = "i"
		'
		'Label162
		'
		Me.Label162.BackColor = System.Drawing.Color.Transparent
		Me.Label162.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label162.Location = New System.Drawing.Point(13, 348)
		Me.Label162.Name = "Label162"
		Me.Label162.Size = New System.Drawing.Size(56, 24)
		Me.Label162.TabIndex = 339
		Me.Label162.Text = "Relation"
		Me.Label162.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label125
		'
		Me.Label125.BackColor = System.Drawing.Color.Transparent
		Me.Label125.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label125.Location = New System.Drawing.Point(309, 340)
		Me.Label125.Name = "Label125"
		Me.Label125.Size = New System.Drawing.Size(80, 16)
		Me.Label125.TabIndex = 376
		Me.Label125.Text = "          R"
		'
		'Label150
		'
		Me.Label150.BackColor = System.Drawing.Color.Transparent
		Me.Label150.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label150.Location = New System.Drawing.Point(149, 356)
		Me.Label150.Name = "Label150"
		Me.Label150.Size = New System.Drawing.Size(80, 16)
		Me.Label150.TabIndex = 355
		Me.Label150.Text = "[Pkw-E/h]"
		Me.Label150.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label126
		'
		Me.Label126.BackColor = System.Drawing.Color.Transparent
		Me.Label126.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label126.Location = New System.Drawing.Point(309, 304)
		Me.Label126.Name = "Label126"
		Me.Label126.Size = New System.Drawing.Size(80, 36)
		Me.Label126.TabIndex = 375
		Me.Label126.Text = "Leistungsfähig-keitsreserve"
		Me.Label126.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label149
		'
		Me.Label149.BackColor = System.Drawing.Color.Transparent
		Me.Label149.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label149.Location = New System.Drawing.Point(149, 304)
		Me.Label149.Name = "Label149"
		Me.Label149.Size = New System.Drawing.Size(80, 36)
		Me.Label149.TabIndex = 352
		Me.Label149.Text = "Leistungs- fähigkeit"
		Me.Label149.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label127
		'
		Me.Label127.BackColor = System.Drawing.Color.Transparent
		Me.Label127.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label127.Location = New System.Drawing.Point(309, 356)
		Me.Label127.Name = "Label127"
		Me.Label127.Size = New System.Drawing.Size(80, 16)
		Me.Label127.TabIndex = 378
		Me.Label127.Text = "[Pkw-E/h]"
		Me.Label127.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label128
		'
		Me.Label128.BackColor = System.Drawing.Color.Transparent
		Me.Label128.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label128.Location = New System.Drawing.Point(109, 348)
		Me.Label128.Name = "Label128"
		Me.Label128.Size = New System.Drawing.Size(8, 8)
		Me.Label128.TabIndex = 373
		Me.Label128.Text = "i"
		'
		'Label147
		'
		Me.Label147.BackColor = System.Drawing.Color.Transparent
		Me.Label147.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label147.Location = New System.Drawing.Point(189, 348)
		Me.Label147.Name = "Label147"
		Me.Label147.Size = New System.Drawing.Size(8, 8)
		Me.Label147.TabIndex = 354
		Me.Label147.Text = "i"
		'
		'Label146
		'
		Me.Label146.BackColor = System.Drawing.Color.Transparent
		Me.Label146.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label146.Location = New System.Drawing.Point(229, 356)
		Me.Label146.Name = "Label146"
		Me.Label146.Size = New System.Drawing.Size(80, 16)
		Me.Label146.TabIndex = 359
		Me.Label146.Text = "[-]"
		Me.Label146.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label130
		'
		Me.Label130.BackColor = System.Drawing.Color.Transparent
		Me.Label130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label130.Location = New System.Drawing.Point(69, 304)
		Me.Label130.Name = "Label130"
		Me.Label130.Size = New System.Drawing.Size(80, 36)
		Me.Label130.TabIndex = 371
		Me.Label130.Text = "Bemessungs- verkehrsstärke"
		Me.Label130.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label145
		'
		Me.Label145.BackColor = System.Drawing.Color.Transparent
		Me.Label145.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label145.Location = New System.Drawing.Point(229, 304)
		Me.Label145.Name = "Label145"
		Me.Label145.Size = New System.Drawing.Size(80, 36)
		Me.Label145.TabIndex = 356
		Me.Label145.Text = "Sättigungs- grad"
		Me.Label145.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label131
		'
		Me.Label131.BackColor = System.Drawing.Color.Transparent
		Me.Label131.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label131.Location = New System.Drawing.Point(69, 356)
		Me.Label131.Name = "Label131"
		Me.Label131.Size = New System.Drawing.Size(80, 16)
		Me.Label131.TabIndex = 374
		Me.Label131.Text = "[Pkw-E/h]"
		Me.Label131.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label132
		'
		Me.Label132.BackColor = System.Drawing.Color.Transparent
		Me.Label132.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label132.Location = New System.Drawing.Point(515, 348)
		Me.Label132.Name = "Label132"
		Me.Label132.Size = New System.Drawing.Size(8, 8)
		Me.Label132.TabIndex = 369
		Me.Label132.Text = "i"
		'
		'Label143
		'
		Me.Label143.BackColor = System.Drawing.Color.Transparent
		Me.Label143.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label143.Location = New System.Drawing.Point(269, 348)
		Me.Label143.Name = "Label143"
		Me.Label143.Size = New System.Drawing.Size(8, 8)
		Me.Label143.TabIndex = 358
		Me.Label143.Text = "i"
		'
		'Label133
		'
		Me.Label133.BackColor = System.Drawing.Color.Transparent
		Me.Label133.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label133.Location = New System.Drawing.Point(469, 340)
		Me.Label133.Name = "Label133"
		Me.Label133.Size = New System.Drawing.Size(80, 16)
		Me.Label133.TabIndex = 368
		Me.Label133.Text = "         QS"
		'
		'Label139
		'
		Me.Label139.BackColor = System.Drawing.Color.Transparent
		Me.Label139.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label139.Location = New System.Drawing.Point(389, 356)
		Me.Label139.Name = "Label139"
		Me.Label139.Size = New System.Drawing.Size(80, 16)
		Me.Label139.TabIndex = 366
		Me.Label139.Text = "[s]"
		Me.Label139.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label134
		'
		Me.Label134.BackColor = System.Drawing.Color.Transparent
		Me.Label134.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label134.Location = New System.Drawing.Point(469, 304)
		Me.Label134.Name = "Label134"
		Me.Label134.Size = New System.Drawing.Size(80, 36)
		Me.Label134.TabIndex = 367
		Me.Label134.Text = "Qualitätsstufe"
		Me.Label134.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label138
		'
		Me.Label138.BackColor = System.Drawing.Color.Transparent
		Me.Label138.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label138.Location = New System.Drawing.Point(389, 304)
		Me.Label138.Name = "Label138"
		Me.Label138.Size = New System.Drawing.Size(80, 36)
		Me.Label138.TabIndex = 363
		Me.Label138.Text = "mittlere Wartezeit"
		Me.Label138.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label135
		'
		Me.Label135.BackColor = System.Drawing.Color.Transparent
		Me.Label135.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label135.Location = New System.Drawing.Point(469, 356)
		Me.Label135.Name = "Label135"
		Me.Label135.Size = New System.Drawing.Size(80, 16)
		Me.Label135.TabIndex = 370
		Me.Label135.Text = "[-]"
		Me.Label135.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label136
		'
		Me.Label136.BackColor = System.Drawing.Color.Transparent
		Me.Label136.Font = New System.Drawing.Font("Arial", 6.0!)
		Me.Label136.Location = New System.Drawing.Point(433, 348)
		Me.Label136.Name = "Label136"
		Me.Label136.Size = New System.Drawing.Size(8, 8)
		Me.Label136.TabIndex = 365
		Me.Label136.Text = "i"
		'
		'picKreuzung2
		'
		Me.picKreuzung2.Cursor = System.Windows.Forms.Cursors.Default
		Me.picKreuzung2.Location = New System.Drawing.Point(741, 305)
		Me.picKreuzung2.Name = "picKreuzung2"
		Me.picKreuzung2.Size = New System.Drawing.Size(230, 207)
		Me.picKreuzung2.TabIndex = 382
		Me.picKreuzung2.TabStop = False
		'
		'Label32
		'
		Me.Label32.BackColor = System.Drawing.Color.Transparent
		Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.Location = New System.Drawing.Point(789, 53)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(80, 16)
		Me.Label32.TabIndex = 295
		Me.Label32.Text = "         QS"
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.Color.Transparent
		Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.Location = New System.Drawing.Point(709, 53)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(80, 16)
		Me.Label28.TabIndex = 291
		Me.Label28.Text = "          W"
		'
		'Label164
		'
		Me.Label164.BackColor = System.Drawing.Color.Transparent
		Me.Label164.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label164.Location = New System.Drawing.Point(629, 53)
		Me.Label164.Name = "Label164"
		Me.Label164.Size = New System.Drawing.Size(80, 16)
		Me.Label164.TabIndex = 333
		Me.Label164.Text = "          R"
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.Color.Transparent
		Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.Location = New System.Drawing.Point(549, 53)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(80, 16)
		Me.Label24.TabIndex = 287
		Me.Label24.Text = "p0"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.Color.Transparent
		Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.Location = New System.Drawing.Point(469, 53)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(80, 16)
		Me.Label20.TabIndex = 283
		Me.Label20.Text = "          g"
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.Color.Transparent
		Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(389, 53)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(80, 16)
		Me.Label14.TabIndex = 279
		Me.Label14.Text = "          L"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.Location = New System.Drawing.Point(309, 53)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(80, 16)
		Me.Label10.TabIndex = 275
		Me.Label10.Text = "          G"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(229, 53)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(80, 16)
		Me.Label3.TabIndex = 271
		Me.Label3.Text = "          q"
		'
		'Label118
		'
		Me.Label118.BackColor = System.Drawing.Color.Transparent
		Me.Label118.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label118.Location = New System.Drawing.Point(149, 53)
		Me.Label118.Name = "Label118"
		Me.Label118.Size = New System.Drawing.Size(80, 16)
		Me.Label118.TabIndex = 317
		Me.Label118.Text = "          Q"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(69, 53)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(80, 16)
		Me.Label5.TabIndex = 267
		Me.Label5.Text = "          q"
		'
		'Label137
		'
		Me.Label137.BackColor = System.Drawing.Color.Transparent
		Me.Label137.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label137.Location = New System.Drawing.Point(389, 340)
		Me.Label137.Name = "Label137"
		Me.Label137.Size = New System.Drawing.Size(80, 16)
		Me.Label137.TabIndex = 364
		Me.Label137.Text = "          W"
		'
		'Label144
		'
		Me.Label144.BackColor = System.Drawing.Color.Transparent
		Me.Label144.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label144.Location = New System.Drawing.Point(229, 340)
		Me.Label144.Name = "Label144"
		Me.Label144.Size = New System.Drawing.Size(80, 16)
		Me.Label144.TabIndex = 357
		Me.Label144.Text = "          g"
		'
		'Label148
		'
		Me.Label148.BackColor = System.Drawing.Color.Transparent
		Me.Label148.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label148.Location = New System.Drawing.Point(149, 340)
		Me.Label148.Name = "Label148"
		Me.Label148.Size = New System.Drawing.Size(80, 16)
		Me.Label148.TabIndex = 353
		Me.Label148.Text = "          L"
		'
		'Label129
		'
		Me.Label129.BackColor = System.Drawing.Color.Transparent
		Me.Label129.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	End Sub

End Class
