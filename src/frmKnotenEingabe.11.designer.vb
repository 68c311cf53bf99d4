Partial Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()

        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Label129.Location = New System.Drawing.Point(69, 340)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(80, 16)
        Label129.TabIndex = 372
        Label129.Text = "          Q"
        tabZusammenfassung.Controls.Add(Label257)
        tabZusammenfassung.Controls.Add(Label258)
        tabZusammenfassung.Controls.Add(lstZusammenStroeme)
        tabZusammenfassung.Controls.Add(Label119)
        tabZusammenfassung.Controls.Add(Label256)
        tabZusammenfassung.Controls.Add(Label120)
        tabZusammenfassung.Controls.Add(Label251)
        tabZusammenfassung.Controls.Add(Label121)
        tabZusammenfassung.Controls.Add(Label250)
        tabZusammenfassung.Controls.Add(Label153)
        tabZusammenfassung.Controls.Add(Label177)
        tabZusammenfassung.Controls.Add(Label248)
        tabZusammenfassung.Controls.Add(Label182)
        tabZusammenfassung.Controls.Add(Label247)
        tabZusammenfassung.Controls.Add(Label207)
        tabZusammenfassung.Controls.Add(Label246)
        tabZusammenfassung.Controls.Add(Label208)
        tabZusammenfassung.Controls.Add(Label209)
        tabZusammenfassung.Controls.Add(Label244)
        tabZusammenfassung.Controls.Add(Label210)
        tabZusammenfassung.Controls.Add(Label243)
        tabZusammenfassung.Controls.Add(Label211)
        tabZusammenfassung.Controls.Add(Label242)
        tabZusammenfassung.Controls.Add(Label212)
        tabZusammenfassung.Controls.Add(Label213)
        tabZusammenfassung.Controls.Add(Label240)
        tabZusammenfassung.Controls.Add(Label214)
        tabZusammenfassung.Controls.Add(Label239)
        tabZusammenfassung.Controls.Add(Label215)
        tabZusammenfassung.Controls.Add(Label235)
        tabZusammenfassung.Controls.Add(Label216)
        tabZusammenfassung.Controls.Add(Label234)
        tabZusammenfassung.Controls.Add(Label217)
        tabZusammenfassung.Controls.Add(Label218)
        tabZusammenfassung.Controls.Add(Label232)
        tabZusammenfassung.Controls.Add(Label219)
        tabZusammenfassung.Controls.Add(Label220)
        tabZusammenfassung.Controls.Add(lblR8Name3)
        tabZusammenfassung.Controls.Add(Label221)
        tabZusammenfassung.Controls.Add(lblR5Name3)
        tabZusammenfassung.Controls.Add(Label222)
        tabZusammenfassung.Controls.Add(lblR11Name3)
        tabZusammenfassung.Controls.Add(Label223)
        tabZusammenfassung.Controls.Add(lblR2Name3)
        tabZusammenfassung.Controls.Add(Label224)
        tabZusammenfassung.Controls.Add(lstZusammenLinks)
        tabZusammenfassung.Controls.Add(Label225)
        tabZusammenfassung.Controls.Add(Label227)
        tabZusammenfassung.Controls.Add(Label226)
        tabZusammenfassung.Controls.Add(picKreuzung3)
        tabZusammenfassung.Controls.Add(Label241)
        tabZusammenfassung.Controls.Add(Label245)
        tabZusammenfassung.Controls.Add(Label233)
        tabZusammenfassung.Controls.Add(Label249)
        tabZusammenfassung.Location = New System.Drawing.Point(-10000, -10000)
        tabZusammenfassung.Name = "tabZusammenfassung"
        tabZusammenfassung.Size = New System.Drawing.Size(989, 578)
        Label257.BackColor = System.Drawing.Color.Transparent
        Label257.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label257.Location = New System.Drawing.Point(18, 414)
        Label257.Name = "Label257"
        Label257.Size = New System.Drawing.Size(176, 24)
        Label257.TabIndex = 480
        Label257.Text = "Linksabbiegestreifen"
        Label257.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label258.BackColor = System.Drawing.Color.Transparent
        Label258.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label258.Location = New System.Drawing.Point(18, 0)
        Label258.Name = "Label258"
        Label258.Size = New System.Drawing.Size(176, 24)
        Label258.TabIndex = 479
        Label258.Text = "Verkehrsströme"
        Label258.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        lstZusammenStroeme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lstZusammenStroeme.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23})
        lstZusammenStroeme.GridLines = True
        lstZusammenStroeme.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        lstZusammenStroeme.Location = New System.Drawing.Point(17, 65)
        lstZusammenStroeme.MultiSelect = False
        lstZusammenStroeme.Name = "lstZusammenStroeme"
        lstZusammenStroeme.Scrollable = False
        lstZusammenStroeme.Size = New System.Drawing.Size(536, 345)
        lstZusammenStroeme.TabIndex = 420
        lstZusammenStroeme.UseCompatibleStateImageBehavior = False
        lstZusammenStroeme.View = System.Windows.Forms.View.Details
        ColumnHeader17.Text = ""
        ColumnHeader17.Width = 56
        ColumnHeader19.Text = ""
        ColumnHeader19.Width = 160
        ColumnHeader20.Text = ""
        ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader20.Width = 80
        ColumnHeader21.Text = ""
        ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader21.Width = 80
        ColumnHeader22.Text = ""
        ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader22.Width = 80
        ColumnHeader23.Text = ""
        ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader23.Width = 80
        Label119.BackColor = System.Drawing.Color.Transparent
        Label119.Font = New System.Drawing.Font("Arial", 6.0!)
        Label119.Location = New System.Drawing.Point(601, 471)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(8, 8)
        Label119.TabIndex = 477
        Label256.BackColor = System.Drawing.Color.Transparent
        Label256.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label256.Location = New System.Drawing.Point(17, 41)
        Label256.Name = "Label256"
        Label256.Size = New System.Drawing.Size(56, 24)
        Label256.TabIndex = 421
        Label256.Text = "Relation"
        Label256.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label120.BackColor = System.Drawing.Color.Transparent
        Label120.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label120.Location = New System.Drawing.Point(553, 463)
        Label120.Name = "Label120"
        Label120.Size = New System.Drawing.Size(80, 16)
        Label120.TabIndex = 476
        Label251.BackColor = System.Drawing.Color.Transparent
        Label251.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label251.Location = New System.Drawing.Point(233, 49)
        Label251.Name = "Label251"
        Label251.Size = New System.Drawing.Size(80, 16)
        Label251.TabIndex = 429
        Label251.Text = "[Pkw-E/h]"
        Label251.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label121.BackColor = System.Drawing.Color.Transparent
        Label121.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label121.Location = New System.Drawing.Point(553, 439)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(80, 24)
        Label121.TabIndex = 475
        Label121.Text = "Anmerkung"
        Label121.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label250.BackColor = System.Drawing.Color.Transparent
        Label250.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label250.Location = New System.Drawing.Point(233, -8)
        Label250.Name = "Label250"
        Label250.Size = New System.Drawing.Size(80, 41)
        Label250.TabIndex = 426
        Label250.Text = "Bemessungs- verkehrsstärke"
        Label250.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label153.BackColor = System.Drawing.Color.Transparent
        Label153.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label153.Location = New System.Drawing.Point(553, 479)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(80, 16)
        Label153.TabIndex = 478
        Label153.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label177.BackColor = System.Drawing.Color.Transparent
        Label177.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label177.Location = New System.Drawing.Point(313, 463)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(80, 16)
        Label177.TabIndex = 473
        Label177.Text = "erforderlich"
        Label177.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label248.BackColor = System.Drawing.Color.Transparent
        Label248.Font = New System.Drawing.Font("Arial", 6.0!)
        Label248.Location = New System.Drawing.Point(273, 41)
        Label248.Name = "Label248"
        Label248.Size = New System.Drawing.Size(8, 8)
        Label248.TabIndex = 428
        Label248.Text = "i"
        Label182.BackColor = System.Drawing.Color.Transparent
        Label182.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label182.Location = New System.Drawing.Point(313, 429)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(80, 34)
        Label182.TabIndex = 472
        Label182.Text = "Linksabbiege- streifen"
        Label182.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label247.BackColor = System.Drawing.Color.Transparent
        Label247.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label247.Location = New System.Drawing.Point(393, 49)
        Label247.Name = "Label247"
        Label247.Size = New System.Drawing.Size(80, 16)
        Label247.TabIndex = 433
        Label247.Text = "[s]"
        Label247.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label207.BackColor = System.Drawing.Color.Transparent
        Label207.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label207.Location = New System.Drawing.Point(313, 479)
        Label207.Name = "Label207"
        Label207.Size = New System.Drawing.Size(80, 16)
        Label207.TabIndex = 474
        Label207.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label246.BackColor = System.Drawing.Color.Transparent
        Label246.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label246.Location = New System.Drawing.Point(393, 0)
        Label246.Name = "Label246"
        Label246.Size = New System.Drawing.Size(80, 33)
        Label246.TabIndex = 430
        Label246.Text = "mittlere Wartezeit"
        Label246.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label208.BackColor = System.Drawing.Color.Transparent
        Label208.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label208.Location = New System.Drawing.Point(73, 463)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(80, 16)
        Label208.TabIndex = 470
        Label208.Text = "vorgesehen"
        Label208.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Label209.BackColor = System.Drawing.Color.Transparent
        Label209.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label209.Location = New System.Drawing.Point(73, 429)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(80, 34)
        Label209.TabIndex = 469
        Label209.Text = "Linksabbiege- streifen"
        Label209.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label244.BackColor = System.Drawing.Color.Transparent
        Label244.Font = New System.Drawing.Font("Arial", 6.0!)
        Label244.Location = New System.Drawing.Point(441, 41)
        Label244.Name = "Label244"
        Label244.Size = New System.Drawing.Size(8, 8)
        Label244.TabIndex = 432
        Label244.Text = "i"
        Label210.BackColor = System.Drawing.Color.Transparent
        Label210.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label210.Location = New System.Drawing.Point(73, 479)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(80, 16)
        Label210.TabIndex = 471
        Label210.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label243.BackColor = System.Drawing.Color.Transparent
        Label243.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label243.Location = New System.Drawing.Point(473, 49)
        Label243.Name = "Label243"
        Label243.Size = New System.Drawing.Size(80, 16)
        Label243.TabIndex = 437
        Label243.Text = "[-]"
        Label243.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label211.BackColor = System.Drawing.Color.Transparent
        Label211.Font = New System.Drawing.Font("Arial", 6.0!)
        Label211.Location = New System.Drawing.Point(507, 471)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(40, 8)
        Label211.TabIndex = 467
        Label211.Text = "AL,SOLL"
        Label242.BackColor = System.Drawing.Color.Transparent
        Label242.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label242.Location = New System.Drawing.Point(473, 0)
        Label242.Name = "Label242"
        Label242.Size = New System.Drawing.Size(80, 33)
        Label242.TabIndex = 434
        Label242.Text = "Qualitätsstufe"
        Label242.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label212.BackColor = System.Drawing.Color.Transparent
        Label212.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label212.Location = New System.Drawing.Point(473, 463)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(80, 16)
        Label212.TabIndex = 466
        Label212.Text = "        L"
        Label213.BackColor = System.Drawing.Color.Transparent
        Label213.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label213.Location = New System.Drawing.Point(473, 429)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(80, 34)
        Label213.TabIndex = 465
        Label213.Text = "Sollwert Aufstellstrecke"
        Label213.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label240.BackColor = System.Drawing.Color.Transparent
        Label240.Font = New System.Drawing.Font("Arial", 6.0!)
        Label240.Location = New System.Drawing.Point(521, 41)
        Label240.Name = "Label240"
        Label240.Size = New System.Drawing.Size(8, 8)
        Label240.TabIndex = 436
        Label240.Text = "i"
        Label214.BackColor = System.Drawing.Color.Transparent
        Label214.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label214.Location = New System.Drawing.Point(473, 479)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(80, 16)
        Label214.TabIndex = 468
        Label214.Text = "[m]"
        Label214.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label239.BackColor = System.Drawing.Color.Transparent
        Label239.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label239.Location = New System.Drawing.Point(73, 49)
        Label239.Name = "Label239"
        Label239.Size = New System.Drawing.Size(80, 16)
        Label239.TabIndex = 441
        Label239.Text = "Bezeichnung"
        Label239.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label215.BackColor = System.Drawing.Color.Transparent
        Label215.Font = New System.Drawing.Font("Arial", 6.0!)
        Label215.Location = New System.Drawing.Point(437, 471)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(16, 8)
        Label215.TabIndex = 463
        Label215.Text = "AL"
        Label235.BackColor = System.Drawing.Color.Transparent
        Label235.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label235.Location = New System.Drawing.Point(313, 49)
        Label235.Name = "Label235"
        Label235.Size = New System.Drawing.Size(80, 16)
        Label235.TabIndex = 445
        Label235.Text = "[-]"
        Label235.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label216.BackColor = System.Drawing.Color.Transparent
        Label216.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label216.Location = New System.Drawing.Point(393, 463)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(80, 16)
        Label216.TabIndex = 462
        Label216.Text = "           L"
        Label234.BackColor = System.Drawing.Color.Transparent
        Label234.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label234.Location = New System.Drawing.Point(313, 0)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(80, 33)
        Label234.TabIndex = 442
        Label234.Text = "Sättigungs- grad"
        Label234.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label217.BackColor = System.Drawing.Color.Transparent
        Label217.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label217.Location = New System.Drawing.Point(393, 429)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(80, 34)
        Label217.TabIndex = 461
        Label217.Text = "rechn. erf. Aufstellstrecke"
        Label217.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label218.BackColor = System.Drawing.Color.Transparent
        Label218.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label218.Location = New System.Drawing.Point(393, 479)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(80, 16)
        Label218.TabIndex = 464
        Label218.Text = "[m]"
        Label218.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label232.BackColor = System.Drawing.Color.Transparent
        Label232.Font = New System.Drawing.Font("Arial", 6.0!)
        Label232.Location = New System.Drawing.Point(353, 41)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(8, 8)
        Label232.TabIndex = 444
        Label232.Text = "i"
        Label219.BackColor = System.Drawing.Color.Transparent
        Label219.Font = New System.Drawing.Font("Arial", 6.0!)
        Label219.Location = New System.Drawing.Point(273, 469)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(32, 10)
        Label219.TabIndex = 459
        Label219.Text = "g,vorh"
        Label220.BackColor = System.Drawing.Color.Transparent
        Label220.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label220.Location = New System.Drawing.Point(233, 463)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(80, 16)
        Label220.TabIndex = 458
        Label220.Text = "          q"
        lblR8Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
        lblR8Name3.Font = New System.Drawing.Font("Arial", 7.0!)
        lblR8Name3.Location = New System.Drawing.Point(797, 227)
        lblR8Name3.Name = "lblR8Name3"
        lblR8Name3.Size = New System.Drawing.Size(160, 14)
        lblR8Name3.TabIndex = 447
        lblR8Name3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label221.BackColor = System.Drawing.Color.Transparent
        Label221.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label221.Location = New System.Drawing.Point(233, 439)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(80, 24)
        Label221.TabIndex = 457
        Label221.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        lblR5Name3.BackColor = System.Drawing.Color.Transparent
        lblR5Name3.Font = New System.Drawing.Font("Arial", 7.0!)
        lblR5Name3.Location = New System.Drawing.Point(733, 346)
        lblR5Name3.Name = "lblR5Name3"
        lblR5Name3.Size = New System.Drawing.Size(230, 14)
        lblR5Name3.TabIndex = 448
        lblR5Name3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label222.BackColor = System.Drawing.Color.Transparent
        Label222.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label222.Location = New System.Drawing.Point(233, 479)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(80, 16)
        Label222.TabIndex = 460
        Label222.Text = "[Fz/h]"
        Label222.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        lblR11Name3.BackColor = System.Drawing.Color.Transparent
        lblR11Name3.Font = New System.Drawing.Font("Arial", 7.0!)
        lblR11Name3.Location = New System.Drawing.Point(733, 130)
        lblR11Name3.Name = "lblR11Name3"
        lblR11Name3.Size = New System.Drawing.Size(230, 14)
        lblR11Name3.TabIndex = 449
        lblR11Name3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label223.BackColor = System.Drawing.Color.Transparent
        Label223.Font = New System.Drawing.Font("Arial", 6.0!)
        Label223.Location = New System.Drawing.Point(193, 469)
        Label223.Name = "Label223"
        Label223.Size = New System.Drawing.Size(32, 10)
        Label223.TabIndex = 455
        Label223.Text = "g,max"
        lblR2Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(202, Byte), Integer))
        lblR2Name3.Font = New System.Drawing.Font("Arial", 7.0!)
        lblR2Name3.Location = New System.Drawing.Point(733, 242)
        lblR2Name3.Name = "lblR2Name3"
        lblR2Name3.Size = New System.Drawing.Size(160, 14)
        lblR2Name3.TabIndex = 450
        lblR2Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label224.BackColor = System.Drawing.Color.Transparent
        Label224.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label224.Location = New System.Drawing.Point(153, 463)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(80, 16)
        Label224.TabIndex = 454
        Label224.Text = "          q"
        lstZusammenLinks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lstZusammenLinks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16})
        lstZusammenLinks.GridLines = True
        lstZusammenLinks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        lstZusammenLinks.Location = New System.Drawing.Point(17, 497)
        lstZusammenLinks.MultiSelect = False
        lstZusammenLinks.Name = "lstZusammenLinks"
        lstZusammenLinks.Scrollable = False
        lstZusammenLinks.Size = New System.Drawing.Size(786, 38)
        lstZusammenLinks.TabIndex = 451
        lstZusammenLinks.UseCompatibleStateImageBehavior = False
        lstZusammenLinks.View = System.Windows.Forms.View.Details
        ColumnHeader9.Text = ""
        ColumnHeader9.Width = 56
        ColumnHeader10.Text = ""
        ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader10.Width = 80
        ColumnHeader11.Text = ""
        ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader11.Width = 80
        ColumnHeader12.Text = ""
        ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader12.Width = 80
        ColumnHeader13.Text = ""
        ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader13.Width = 80
        ColumnHeader14.Text = ""
        ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader14.Width = 80
        ColumnHeader15.Text = ""
        ColumnHeader15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColumnHeader15.Width = 80
        ColumnHeader16.Width = 250
        Label225.BackColor = System.Drawing.Color.Transparent
        Label225.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label225.Location = New System.Drawing.Point(153, 439)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(80, 24)
        Label225.TabIndex = 453
        Label225.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label227.BackColor = System.Drawing.Color.Transparent
        Label227.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label227.Location = New System.Drawing.Point(17, 471)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(56, 24)
        Label227.TabIndex = 452
        Label227.Text = "Relation"
        Label227.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label226.BackColor = System.Drawing.Color.Transparent
        Label226.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label226.Location = New System.Drawing.Point(153, 479)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(80, 16)
        Label226.TabIndex = 456
        Label226.Text = "[Fz/h]"
        Label226.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        picKreuzung3.Cursor = System.Windows.Forms.Cursors.Default
        picKreuzung3.Location = New System.Drawing.Point(733, 138)
        picKreuzung3.Name = "picKreuzung3"
        picKreuzung3.Size = New System.Drawing.Size(230, 207)
        picKreuzung3.TabIndex = 446
        picKreuzung3.TabStop = False
        Label241.BackColor = System.Drawing.Color.Transparent
        Label241.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label241.Location = New System.Drawing.Point(473, 33)
        Label241.Name = "Label241"
        Label241.Size = New System.Drawing.Size(80, 16)
        Label241.TabIndex = 435
        Label241.Text = "         QS"
        Label245.BackColor = System.Drawing.Color.Transparent
        Label245.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label245.Location = New System.Drawing.Point(393, 33)
        Label245.Name = "Label245"
        Label245.Size = New System.Drawing.Size(80, 16)
        Label245.TabIndex = 431
        Label245.Text = "          W"
        Label233.BackColor = System.Drawing.Color.Transparent
        Label233.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label233.Location = New System.Drawing.Point(313, 33)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(80, 16)
        Label233.TabIndex = 443
        Label233.Text = "          g"
        Label249.BackColor = System.Drawing.Color.Transparent
        Label249.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label249.Location = New System.Drawing.Point(233, 33)
        Label249.Name = "Label249"
        Label249.Size = New System.Drawing.Size(80, 16)
        Label249.TabIndex = 427
        Label249.Text = "          Q"
        Appearance63.Image = My.Resources.Resources.butBerechnen
        Appearance63.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance63.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance63.TextHAlignAsString = "Left"
        Appearance63.TextVAlignAsString = "Middle"
        butBerechnen.Appearance = Appearance63
        butBerechnen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        butBerechnen.ImageSize = New System.Drawing.Size(24, 24)
        butBerechnen.Location = New System.Drawing.Point(680, 6)
        butBerechnen.Name = "butBerechnen"
        butBerechnen.ShowFocusRect = False
        butBerechnen.Size = New System.Drawing.Size(104, 40)
        butBerechnen.TabIndex = 391
        butBerechnen.TabStop = False
        butBerechnen.Text = "Berechnen"
        Appearance64.Image = My.Resources.Resources.butPrinter
        Appearance64.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance64.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance64.TextHAlignAsString = "Left"
        Appearance64.TextVAlignAsString = "Middle"
        butDrucken.Appearance = Appearance64
        butDrucken.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        butDrucken.ImageSize = New System.Drawing.Size(24, 24)
        butDrucken.Location = New System.Drawing.Point(570, 6)
        butDrucken.Name = "butDrucken"
        butDrucken.ShowFocusRect = False
        butDrucken.Size = New System.Drawing.Size(104, 40)
        butDrucken.TabIndex = 390
        butDrucken.TabStop = False
        butDrucken.Text = "Drucken"
        panEingabe.Controls.Add(butDrucken)
        panEingabe.Controls.Add(butBerechnen)
        panEingabe.Controls.Add(butSchreiben)
        panEingabe.Controls.Add(butBeenden)
        panEingabe.Controls.Add(tabEingabe)
        panEingabe.Controls.Add(txtDatengrundlage)
        panEingabe.Controls.Add(lblVerkehrsdaten)
        panEingabe.Controls.Add(txtKnotenpunkt)
        panEingabe.Controls.Add(lblKnotenpunkt)
        panEingabe.Location = New System.Drawing.Point(0, 0)
        panEingabe.Name = "panEingabe"
        panEingabe.Size = New System.Drawing.Size(1000, 660)
        panEingabe.TabIndex = 61
        Appearance39.Image = My.Resources.Resources.butSchreiben
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        butSchreiben.Appearance = Appearance39
        butSchreiben.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        butSchreiben.ImageSize = New System.Drawing.Size(24, 24)
        butSchreiben.Location = New System.Drawing.Point(790, 6)
        butSchreiben.Name = "butSchreiben"
        butSchreiben.ShowFocusRect = False
        butSchreiben.Size = New System.Drawing.Size(104, 40)
        butSchreiben.TabIndex = 392
        butSchreiben.TabStop = False
        butSchreiben.Text = "Speichern"
        Appearance40.Image = My.Resources.Resources.butBeenden
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        butBeenden.Appearance = Appearance40
        butBeenden.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        butBeenden.ImageSize = New System.Drawing.Size(24, 24)
        butBeenden.Location = New System.Drawing.Point(900, 6)
        butBeenden.Name = "butBeenden"
        butBeenden.ShowFocusRect = False
        butBeenden.Size = New System.Drawing.Size(88, 40)
        butBeenden.TabIndex = 393
        butBeenden.TabStop = False
        butBeenden.Text = "Beenden"
        tabEingabe.Controls.Add(UltraTabSharedControlsPage1)
        tabEingabe.Controls.Add(tabGeometrie)
        tabEingabe.Controls.Add(tabVorgaben)
        tabEingabe.Controls.Add(tabVerkehrsstroeme)
        tabEingabe.Controls.Add(tabEinzelstroeme)
        tabEingabe.Controls.Add(tabZusammenfassung)
        tabEingabe.Location = New System.Drawing.Point(4, 56)
        tabEingabe.Name = "tabEingabe"
        tabEingabe.SharedControlsPage = Me.UltraTabSharedControlsPage1
        tabEingabe.Size = New System.Drawing.Size(991, 601)
        tabEingabe.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExcelTab
        tabEingabe.TabIndex = 390
        UltraTab2.AllowMoving = Infragistics.Win.DefaultableBoolean.[False]
        UltraTab2.Key = "Geometrie"
        UltraTab2.TabPage = Me.tabGeometrie
        UltraTab2.Tag = "Geometrie"
        UltraTab2.Text = "Lage und Geometrie"
        UltraTab2.ToolTipText = "Lage und Geometrie"
        UltraTab3.Key = "Parameter"
        UltraTab3.TabPage = Me.tabVorgaben
        UltraTab3.Tag = "Parameter"
        UltraTab3.Text = "Parameter"
        UltraTab4.Key = "Verkehrsstroeme"
        UltraTab4.TabPage = Me.tabVerkehrsstroeme
        UltraTab4.Tag = "Verkehrsstroeme"
        UltraTab4.Text = "Bemessungsverkehrsstärken"
        UltraTab5.Key = "Einzelstroeme"
        UltraTab5.TabPage = Me.tabEinzelstroeme
        UltraTab5.Tag = "Einzelstroeme"
        UltraTab5.Text = "Ergebnisse"
        UltraTab6.TabPage = Me.tabZusammenfassung
        UltraTab6.Text = "Zusammenfassung"
        tabEingabe.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        UltraTabSharedControlsPage1.Size = New System.Drawing.Size(989, 578)
        txtDatengrundlage.BackColor = System.Drawing.Color.White
        txtDatengrundlage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtDatengrundlage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDatengrundlage.Location = New System.Drawing.Point(128, 30)
        txtDatengrundlage.MaxLength = 100
        txtDatengrundlage.Name = "txtDatengrundlage"
        txtDatengrundlage.Size = New System.Drawing.Size(376, 20)
        txtDatengrundlage.TabIndex = 62
        lblVerkehrsdaten.BackColor = System.Drawing.Color.Transparent
        lblVerkehrsdaten.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblVerkehrsdaten.Location = New System.Drawing.Point(16, 30)
        lblVerkehrsdaten.Name = "lblVerkehrsdaten"
        lblVerkehrsdaten.Size = New System.Drawing.Size(96, 18)
        lblVerkehrsdaten.TabIndex = 68
        lblVerkehrsdaten.Text = "Datengrundlage"
        lblVerkehrsdaten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtKnotenpunkt.BackColor = System.Drawing.Color.White
        txtKnotenpunkt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtKnotenpunkt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtKnotenpunkt.Location = New System.Drawing.Point(128, 6)
        txtKnotenpunkt.MaxLength = 100
        txtKnotenpunkt.Name = "txtKnotenpunkt"
        txtKnotenpunkt.Size = New System.Drawing.Size(376, 20)
        txtKnotenpunkt.TabIndex = 61
        lblKnotenpunkt.BackColor = System.Drawing.Color.Transparent
        lblKnotenpunkt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblKnotenpunkt.Location = New System.Drawing.Point(16, 6)
        lblKnotenpunkt.Name = "lblKnotenpunkt"
        lblKnotenpunkt.Size = New System.Drawing.Size(96, 18)
        lblKnotenpunkt.TabIndex = 62
        lblKnotenpunkt.Text = "Knotenpunkt"
        lblKnotenpunkt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label172.BackColor = System.Drawing.Color.Transparent
        Label172.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label172.Location = New System.Drawing.Point(333, 818)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(8, 16)
        Label172.TabIndex = 329
        Label172.Text = "a"
        Label172.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label172.Visible = False
        Label173.BackColor = System.Drawing.Color.Transparent
        Label173.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label173.Location = New System.Drawing.Point(101, 810)
        Label173.Name = "Label173"
        Label173.Size = New System.Drawing.Size(168, 16)
        Label173.TabIndex = 328
        Label173.Text = "Ausfahrtsgeschwindigkeit"
        Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label173.Visible = False
        Label174.BackColor = System.Drawing.Color.Transparent
        Label174.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label174.Location = New System.Drawing.Point(341, 810)
        Label174.Name = "Label174"
        Label174.Size = New System.Drawing.Size(8, 16)
        Label174.TabIndex = 327
        Label174.Text = "="
        Label174.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label174.Visible = False
        Label175.BackColor = System.Drawing.Color.Transparent
        Label175.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label175.Location = New System.Drawing.Point(413, 810)
        Label175.Name = "Label175"
        Label175.Size = New System.Drawing.Size(32, 16)
        Label175.TabIndex = 326
        Label175.Text = "[kmh]"
        Label175.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label175.Visible = False
        txtVA.BackColor = System.Drawing.Color.White
        txtVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtVA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtVA.Location = New System.Drawing.Point(357, 810)
        txtVA.MaxLength = 100
        txtVA.Name = "txtVA"
        txtVA.Size = New System.Drawing.Size(48, 20)
        txtVA.TabIndex = 324
        txtVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        txtVA.Visible = False
        Label176.BackColor = System.Drawing.Color.Transparent
        Label176.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label176.Location = New System.Drawing.Point(325, 810)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(16, 24)
        Label176.TabIndex = 325
        Label176.Text = "V"
        Label176.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label176.Visible = False
        Label159.BackColor = System.Drawing.Color.Transparent
        Label159.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label159.Location = New System.Drawing.Point(101, 786)
        Label159.Name = "Label159"

    End Sub

#End Region

End Class
