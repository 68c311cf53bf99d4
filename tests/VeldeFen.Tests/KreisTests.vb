Imports System.IO

''' <summary>
''' The roundabout form frmKreisEingabe (RVS 03.05.14) as frmNeuAuswahl and frmHaupt open it:
''' new roundabout, arm count, volumes and results, .knx save and open, .kno import, parameters, close.
''' </summary>
Public Class KreisTests
    Inherits MitHauptfenster

    ' A worked example: PKW/h per relation (from, to, PKW); 20 LKW more on 1→3, 200 pedestrians on arm 2.
    Private Shared ReadOnly intVolumen(,) As Integer = {{1, 2, 100}, {1, 3, 200}, {1, 4, 50}, {2, 3, 80}, {2, 4, 150}, {2, 1, 60},
                                                         {3, 4, 120}, {3, 1, 250}, {3, 2, 40}, {4, 1, 90}, {4, 2, 70}, {4, 3, 30}}

    ''' <summary>New roundabout: frmHaupt's menu opens frmNeuAuswahl, whose button opens the form.</summary>
    Private Function Neu(Optional ByVal intArme As Integer = 4) As frmKreisEingabe
        ' Set up before the menu is invoked so the handler is in place when frmNeuAuswahl opens;
        ' its butKreis click opens the roundabout form.
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreis.PerformClick())
        Aufrufen(haupt, "mnuDateiNeu")
        Dim frm As frmKreisEingabe = Geladen(Of frmKreisEingabe)()
        ' Four arms unless the caller asks otherwise; the three-arm rating test passes 3.
        ArmeWaehlen(frm, intArme)
        Return frm
    End Function

    ''' <summary>Opens a file through a menu item of frmHaupt, with the file dialog answered.</summary>
    Private Function Oeffnen(ByVal strMenue As String, ByVal strDatei As String) As frmKreisEingabe
        ' The file name is given before the menu call so the file dialog that the menu opens is
        ' answered with it.
        dlg.BeiDatei(strDatei)
        Aufrufen(haupt, strMenue)
        Return Geladen(Of frmKreisEingabe)()
    End Function

    Private Shared Function Grid(ByVal frm As frmKreisEingabe, ByVal strName As String) As DataGridView
        ' Every grid is reached through Feld under its name with a leading underscore, as is the
        ' arm-count box.
        Return CType(Feld(frm, "_" & strName), DataGridView)
    End Function

    ''' <summary>Picks an entry of the arm-count box as a user would.</summary>
    Private Shared Sub ArmeWaehlen(ByVal frm As frmKreisEingabe, ByVal intArme As Integer)
        Dim cmb As ComboBox = CType(Feld(frm, "_cmbAnzahlRelationen"), ComboBox)
        ' Setting SelectedIndex raises the box's selection events as a user's pick does;
        ' FindStringExact gives -1 for a count the list does not hold.
        cmb.SelectedIndex = cmb.FindStringExact(CStr(intArme))
        ' Pumps messages so the form's reaction, including any question it raises, can run before
        ' the caller goes on.
        Pumpen(50)
    End Sub

    ''' <summary>Types a value into a grid cell (or picks it in a list cell) and leaves the editor.</summary>
    Private Shared Sub Eingeben(ByVal grd As DataGridView, ByVal intZeile As Integer, ByVal strSpalte As String, ByVal strText As String)
        ' BeginEdit acts on the current cell, so the cell is made current first.
        grd.CurrentCell = grd.Rows(intZeile).Cells(strSpalte)
        ' The program may already have put the cell into edit mode (pedestrians "Ja" → QFG).
        If Not grd.IsCurrentCellInEditMode Then Assert.True(grd.BeginEdit(True))
        ' List cells edit through a ComboBox, so the entry is picked by its exact text; other
        ' cells get the text typed into their editor.
        Dim cmb As ComboBox = TryCast(grd.EditingControl, ComboBox)
        If cmb IsNot Nothing Then cmb.SelectedIndex = cmb.FindStringExact(strText) Else grd.EditingControl.Text = strText
        ' EndEdit commits the value, which lets the form recalculate; it returns False if the grid
        ' rejects the value, failing the test.
        Assert.True(grd.EndEdit())
        Pumpen(20)
    End Sub

    ''' <summary>Types the PKW of each relation into the detail grid, then leaves the last row.</summary>
    Private Shared Sub VolumenEingeben(ByVal frm As frmKreisEingabe, ByVal intWerte(,) As Integer, ByVal strSpalte As String)
        ' The detail grid sits on the Verkehrsstroeme tab.
        frm.tabEingabe.Tabs("Verkehrsstroeme").Selected = True
        Dim grd As DataGridView = Grid(frm, "dgBemessungDetail")
        For i As Integer = 0 To intWerte.GetUpperBound(0)
            ' Each row of intWerte holds from, to and value; Relation turns the pair into a
            ' display row, since rows run 1→2, 1→3, 1→4, 1→1, … and not by index.
            Eingeben(grd, Relation(grd, intWerte(i, 0), intWerte(i, 1)), strSpalte, CStr(intWerte(i, 2)))
        Next
        ' Moving to the first cell leaves the last edited row, so that row's input is committed
        ' too.
        grd.CurrentCell = grd.Rows(0).Cells(0)
        Pumpen(20)
    End Sub

    ''' <summary>Switches to input in total and shows the matrix, as a user would.</summary>
    Private Shared Function Gesamteingabe(ByVal frm As frmKreisEingabe) As DataGridView
        frm.tabEingabe.Tabs("Verkehrsstroeme").Selected = True
        ' optFahrzeugeingabe2 switches to total-vehicle input; the matrix is on the
        ' tabDetailBemessungUeber tab.
        frm.optFahrzeugeingabe2.PerformClick()
        frm.tabDetailBemessung.Tabs("tabDetailBemessungUeber").Selected = True
        Return Grid(frm, "dgBemessungGesamt")
    End Function

    ''' <summary>The display row of a relation in the detail grid.</summary>
    Private Shared Function Relation(ByVal grd As DataGridView, ByVal intVon As Integer, ByVal intZu As Integer) As Integer
        ' Single fails the test if a pair is missing or listed twice; values are compared as text
        ' because the cells may hold numbers.
        Return grd.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("IDArmVon").Value) = CStr(intVon) AndAlso CStr(r.Cells("IDArmZu").Value) = CStr(intZu)).Index
    End Function

    ''' <summary>The texts a column of a grid shows, top to bottom.</summary>
    Private Shared Function Texte(ByVal frm As frmKreisEingabe, ByVal strGrid As String, ByVal strSpalte As String) As String()
        ' Convert.ToString gives an empty string for Nothing and DBNull, which is why some
        ' expected results are "".
        Return Grid(frm, strGrid).Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(strSpalte).Value)).ToArray()
    End Function

    ''' <summary>Everything the arm, relation, matrix and result grids show.</summary>
    Private Shared Function Inhalt(ByVal frm As frmKreisEingabe) As String()
        ' Each row becomes "grid: v1|v2|…", so two forms showing the same values in the same order
        ' give equal arrays.
        Return {"dgListe", "dgBemessungDetail", "dgBemessungGesamt", "dgErgebnis"}.SelectMany(
            Function(g) Grid(frm, g).Rows.Cast(Of DataGridViewRow)().Select(Function(r) g & ": " & String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value))))).ToArray()
    End Function

    Private Sub Schliessen(ByVal frm As frmKreisEingabe)
        frm.butBeenden.PerformClick()
        ' Callers set MeldungAntwort first when the form will ask about unsaved input; the wait
        ' ends only once the form is disposed.
        Warten(Function() frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub NeuerKreisverkehrMitVierArmenZeigtArmeRelationenUndErgebnisse()
        Dim frm As frmKreisEingabe = Neu()

        Assert.Equal({"1", "2", "3", "4"}, Texte(frm, "dgListe", "IDArm"))
        ' Four arms give 16 relations; each arm's block ends with the turn back to itself (1→1,
        ' 2→2, …).
        Assert.Equal({"1", "1", "1", "1", "2", "2", "2", "2", "3", "3", "3", "3", "4", "4", "4", "4"}, Texte(frm, "dgBemessungDetail", "IDArmVon"))
        Assert.Equal({"2", "3", "4", "1", "3", "4", "1", "2", "4", "1", "2", "3", "1", "2", "3", "4"}, Texte(frm, "dgBemessungDetail", "IDArmZu"))
        Assert.Equal({"Arm 1", "Arm 2", "Arm 3", "Arm 4"}, Texte(frm, "dgBemessungGesamt", "ArmName"))
        ' Without traffic every arm gets the same capacity, 1141, rated gut.
        Assert.Equal({"1141", "1141", "1141", "1141"}, Texte(frm, "dgErgebnis", "LFLE"))
        Assert.Equal({"gut", "gut", "gut", "gut"}, Texte(frm, "dgErgebnis", "LFQUAL"))
        Assert.True(frm.butSchreiben.Enabled)

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub VerkehrsstaerkenNachFahrzeugartenErgebenDieLeistungsfaehigkeitJeArm()
        Dim frm As frmKreisEingabe = Neu()
        ' Pedestrians must be set to Ja before their volume can be typed; Eingeben copes with the
        ' cell already being in edit mode.
        Eingeben(Grid(frm, "dgListe"), 1, "ArmFussgaenger", "Ja")
        Eingeben(Grid(frm, "dgListe"), 1, "ArmFussgaengerQFG", "200")
        VolumenEingeben(frm, intVolumen, "RXPKW")
        ' A second pass writes only LKW on 1→3, keeping the PKW already typed.
        VolumenEingeben(frm, {{1, 3, 20}}, "RXLKW")

        ' Arm 2 enters 80+150+60 = 290; arm 1 enters 100+200+50 = 350 PKW, and with its 20 LKW it
        ' shows 380, so each LKW counts 1.5 here.
        Assert.Equal({"380", "290", "410", "190"}, Texte(frm, "dgErgebnis", "LFQE"))
        ' Circulating flow past an arm: arm 1 gets 3→2 40 + 4→2 70 + 4→3 30 = 140; arm 2 gets 1→3
        ' (230 with the LKW) + 1→4 50 + 4→3 30 = 310.
        Assert.Equal({"140", "310", "260", "350"}, Texte(frm, "dgErgebnis", "LFQK"))
        Assert.Equal({"1060", "903", "991", "939"}, Texte(frm, "dgErgebnis", "LFLE"))
        ' Exit capacity is 1400 except on arm 2, where the 200 pedestrians leave 1200.
        Assert.Equal({"1400", "1200", "1400", "1400"}, Texte(frm, "dgErgebnis", "LFLA"))
        Assert.Equal({"5", "6", "6", "5"}, Texte(frm, "dgErgebnis", "LFw"))
        Assert.Equal({"gut", "gut", "gut", "gut"}, Texte(frm, "dgErgebnis", "LFQUAL"))
        ' The matrix shows vehicles: 200 PKW + 20 LKW on 1→3.
        Assert.Equal({"0", "100", "220", "50"}, {"Arm1", "Arm2", "Arm3", "Arm4"}.Select(Function(s) Texte(frm, "dgBemessungGesamt", s)(0)))

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub KreisfahrbahnUeber1400RechnetMit1400()
        Dim frm As frmKreisEingabe = Neu()
        ' 2000 PKW pass arm 1 (3→2, 4→2); its 400 PKW entering exceed the capacity left.
        VolumenEingeben(frm, {{1, 2, 400}, {3, 2, 1000}, {4, 2, 1000}}, "RXPKW")

        ' LFQK shows the capped 1400 instead of the 2000 passing, and the capacity of 332 is
        ' computed from that value.
        Assert.Equal({"1400", "332", "ÜBERLASTET"}, {"LFQK", "LFLE", "LFQUAL"}.Select(Function(s) Texte(frm, "dgErgebnis", s)(0)))

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub DruckvorschauZeigtArmergebnisseUndRelationen()
        Dim frm As frmKreisEingabe = Neu()
        VolumenEingeben(frm, intVolumen, "RXPKW")
        Dim strFelder() As String = Nothing
        Dim relationen As DataView = Nothing
        ' The handler reads the report fields and the subreport's data while the preview is open,
        ' then closes it.
        dlg.Bei(Of frmPrintKreis)(
            Sub(f)
                strFelder = {"txtKreuzung", "txtLFQE1", "txtLFLE1", "txtLFQUAL4"}.Select(Function(n) f.c1r.Fields(n).Text).ToArray()
                relationen = CType(f.c1r.Fields("subLageUndGeo").Subreport.DataSource.Recordset, DataView)
                f.Close()
            End Sub)
        frm.butDrucken.PerformClick()
        Assert.Empty(dlg.Unerwartet)

        ' txtLFQE1 is arm 1's 100+200+50 = 350 PKW, no LKW this time; txtLFQUAL4 is arm 4's
        ' rating.
        Assert.Equal({"Kreisverkehr, 4 Arme", "350", "1060", "gut"}, strFelder)
        ' The subreport lists the relations in IDPos order, 1→3 carrying its 200 PKW.
        Assert.Equal(16, relationen.Count)
        Dim zeile As DataRowView = relationen.Cast(Of DataRowView)().Single(Function(r) r("IDArmVon") = 1 And r("IDArmZu") = 3)
        ' The column holds a Long, so the expected value is written 200L for the types to match.
        Assert.Equal(200L, zeile("RXPKW"))
        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub GesamtverkehrsstaerkenInDerMatrixErgebenDieLeistungsfaehigkeitJeArm()
        Dim frm As frmKreisEingabe = Neu()
        Dim grd As DataGridView = Gesamteingabe(frm)
        For i As Integer = 0 To intVolumen.GetUpperBound(0)
            ' Matrix rows are the origin arms (row index = from − 1) and the columns Arm1 to Arm4
            ' are the destinations.
            Eingeben(grd, intVolumen(i, 0) - 1, "Arm" & intVolumen(i, 1), CStr(intVolumen(i, 2)))
        Next

        ' Fahrzeug factor 1,1: 350 vehicles from arm 1 are 385 PKW-E.
        Assert.Equal({"385", "319", "451", "209"}, Texte(frm, "dgErgebnis", "LFQE"))
        ' The circulating flow of arm 1 is 140 × 1.1 = 154, the same factor as the entering flows.
        Assert.Equal({"154", "308", "286", "385"}, Texte(frm, "dgErgebnis", "LFQK"))
        Assert.Equal({"1052", "963", "976", "918"}, Texte(frm, "dgErgebnis", "LFLE"))
        Assert.Equal({"5", "6", "7", "5"}, Texte(frm, "dgErgebnis", "LFw"))
        ' The matrix value 200 on 1→3 reaches the detail grid as 200 × 1.1 = 220.
        Assert.Equal("220", Texte(frm, "dgBemessungDetail", "RXQE")(Relation(Grid(frm, "dgBemessungDetail"), 1, 3)))

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub ArmanzahlWaechstOhneFrageUndSinktNurNachRueckfrage()
        Dim frm As frmKreisEingabe = Neu()
        VolumenEingeben(frm, {{1, 2, 100}, {3, 1, 250}}, "RXPKW")

        ' Growing to six arms keeps the entered relations and asks nothing.
        ArmeWaehlen(frm, 6)
        Assert.Empty(dlg.Meldungen)
        Assert.Equal(6, Grid(frm, "dgListe").Rows.Count)
        ' Six arms give 6 × 6 = 36 relations, turns back to the same arm included.
        Assert.Equal(36, Grid(frm, "dgBemessungDetail").Rows.Count)
        ' Arm 1 still enters 100 and arm 3 250; the new arms carry nothing.
        Assert.Equal({"100", "0", "250", "0", "0", "0"}, Texte(frm, "dgErgebnis", "LFQE"))
        Assert.Equal("100", Texte(frm, "dgBemessungGesamt", "Arm2")(0))

        ' Reducing asks first; No must leave six arms and all 36 rows.
        dlg.MeldungAntwort = DialogResult.No
        ArmeWaehlen(frm, 3)
        ' Waits for the question to be recorded instead of relying on the short pump in
        ' ArmeWaehlen.
        Warten(Function() dlg.Meldungen.Count = 1)
        Assert.StartsWith("Wenn Sie die Anzahl der Kreisverkehrsarme reduzieren", dlg.Meldungen(0))
        ' Extra pumping gives the form time to set the box back to 6 after the No.
        Pumpen(100)
        Assert.Equal("6", CType(Feld(frm, "_cmbAnzahlRelationen"), ComboBox).Text)
        Assert.Equal(36, Grid(frm, "dgBemessungDetail").Rows.Count)

        dlg.MeldungAntwort = DialogResult.Yes
        ArmeWaehlen(frm, 3)
        Warten(Function() dlg.Meldungen.Count = 2)
        Pumpen(100)
        ' Three arms give 3 × 3 = 9 relations.
        Assert.Equal(9, Grid(frm, "dgBemessungDetail").Rows.Count)
        ' Relations among arms 1 to 3 survive: 1→2 with 100 and 3→1 with 250.
        Assert.Equal({"100", "0", "250"}, Texte(frm, "dgErgebnis", "LFQE"))

        ' MeldungAntwort is still Yes from the reduction, so any question on closing is answered
        ' Yes.
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub GespeicherterKreisverkehrOeffnetMitDenselbenEingabenUndErgebnissen()
        Dim frm As frmKreisEingabe = Neu()
        ' Without a name nothing is saved.
        frm.butSchreiben.PerformClick()
        Assert.Equal({"Bitte tragen Sie einen Knotenpunkt ein!"}, dlg.Meldungen)

        frm.txtKnotenpunkt.Text = "K1"
        frm.txtDatengrundlage.Text = "Zählung 2024"
        For i As Integer = 0 To 3
            Eingeben(Grid(frm, "dgListe"), i, "ArmName", {"Nord", "Ost", "Süd", "West"}(i))
        Next
        Eingeben(Grid(frm, "dgListe"), 1, "ArmFussgaenger", "Ja")
        Eingeben(Grid(frm, "dgListe"), 1, "ArmFussgaengerQFG", "200")
        VolumenEingeben(frm, intVolumen, "RXPKW")
        Dim strDatei As String = Path.Combine(strOrdner, "K1.knx")
        ' Answers the save dialog with K1.knx, so the second click really writes the file.
        dlg.BeiDatei(strDatei)
        frm.butSchreiben.PerformClick()
        Assert.True(File.Exists(strDatei))
        ' A successful save clears the changed state, which disables saving again.
        Assert.False(frm.butSchreiben.Enabled)
        ' Captured before closing, to compare with the form reopened from the file.
        Dim strInhalt() As String = Inhalt(frm)
        Schliessen(frm)

        frm = Oeffnen("mnuDateiKreisOeffnen", strDatei)
        Assert.Equal(strInhalt, Inhalt(frm))
        ' The title is "Kreis " followed by the node name.
        Assert.Equal({"Kreis K1", "Zählung 2024", "4"}, {frm.Text, frm.txtDatengrundlage.Text, CType(Feld(frm, "_cmbAnzahlRelationen"), ComboBox).Text})
        Assert.False(frm.butSchreiben.Enabled)
        Schliessen(frm)
        ' Only the missing-name message is counted: neither close asked, since both forms were
        ' unchanged since saving or opening.
        Assert.Single(dlg.Meldungen)
    End Sub

    <Fact>
    Public Sub KreuzungAlsKreisverkehrUebernimmtDieStroemeAlsRelationen()
        ' A .kno as the crossing form writes it: 4 arms, stream Ri with 10·i PKW.
        Dim ds As New DataSet
        ' DBDatenlesen fills ds with the tables the file format holds; row 0 of Knoten is then
        ' filled as a crossing.
        DBDatenlesen("", ds, 1)
        With ds.Tables("Knoten").Rows(0)
            .Item("Knotenpunkt") = "K2"
            .Item("Kreuzung") = 1
            .Item("Fahrzeugeingabe") = 1
            .Item("R2Name") = "Nord"
            .Item("R5Name") = "Ost"
            .Item("R8Name") = "Süd"
            .Item("R11Name") = "West"
            For i As Integer = 1 To 12
                .Item("R" & i & "PKW") = 10 * i
            Next
        End With
        Dim strDatei As String = Path.Combine(strOrdner, "K2.kno")
        ' The schema is written with the data, so the column types are stored in the file as well.
        ds.WriteXml(strDatei, XmlWriteMode.WriteSchema)

        Dim frm As frmKreisEingabe = Oeffnen("mnuDateiKreuzAlsKreisOeffnen", strDatei)
        Assert.Equal({"Nord", "Ost", "Süd", "West"}, Texte(frm, "dgListe", "ArmName"))
        ' Relations 1→2, 1→3, 1→4, 1→1, 2→3, … as the detail grid lists them.
        Assert.Equal({"30", "20", "10", "0", "60", "50", "40", "0", "90", "80", "70", "0", "120", "110", "100", "0"}, Texte(frm, "dgBemessungDetail", "RXPKW"))
        ' Each arm enters the sum of its three streams: arm 1 has 10+20+30 = 60, arm 2 has
        ' 40+50+60 = 150.
        Assert.Equal({"60", "150", "240", "330"}, Texte(frm, "dgErgebnis", "LFQE"))
        Assert.Equal("Kreis K2", frm.Text)
        Assert.Empty(dlg.Meldungen)
        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub StandardparameterSetzenDieVorgabenZurueck()
        Dim frm As frmKreisEingabe = Neu()
        frm.tabEingabe.Tabs("Parameter").Selected = True
        frm.txtWartezeit.Text = "900"
        ' Format uses the current culture's decimal separator, so the texts match what the form
        ' writes back.
        frm.txtMueNull.Text = Format(1.5, "0.00")
        frm.txtQNull.Text = Format(0.9, "0.00")

        frm.butStandard.PerformClick()
        ' The defaults return for all four fields, txtFahrzeug included, which was not changed.
        Assert.Equal({"3600", Format(1.25, "0.00"), Format(0.8, "0.00"), Format(1.1, "0.00")}, {frm.txtWartezeit.Text, frm.txtMueNull.Text, frm.txtQNull.Text, frm.txtFahrzeug.Text})

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub SchliessenMitAenderungenFragtVorher()
        Dim frm As frmKreisEingabe = Neu()
        dlg.MeldungAntwort = DialogResult.No
        frm.butBeenden.PerformClick()
        ' Pumping gives any close time to run before the check that the form still exists.
        Pumpen(200)
        Assert.Equal({"Sie haben eine Eingabe verändert!" & vbCrLf & "Wollen Sie diese verwerfen?"}, dlg.Meldungen)
        Assert.False(frm.IsDisposed)

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
        ' Closing asks a second time, so two messages are recorded.
        Assert.Equal(2, dlg.Meldungen.Count)
    End Sub

    <Fact>
    Public Sub BewertungJeArmBisZurUeberlastungUndUeberschritteneAusfahrt()
        Dim frm As frmKreisEingabe = Neu(3)
        ' Arm 2 receives 1→2 500 + 3→2 900 = 1400, the case the exit remark below is about.
        VolumenEingeben(frm, {{1, 2, 500}, {1, 3, 200}, {2, 3, 700}, {2, 1, 200}, {3, 1, 100}, {3, 2, 900}}, "RXPKW")

        Assert.Equal({"621", "1025", "1025"}, Texte(frm, "dgErgebnis", "LFLE"))
        ' The overloaded arm 1 gets no waiting time, only an empty cell.
        Assert.Equal({"", "26", "64"}, Texte(frm, "dgErgebnis", "LFw"))
        Assert.Equal({"ÜBERLASTET", "ausreichend", "ungünstig"}, Texte(frm, "dgErgebnis", "LFQUAL"))
        ' 1400 vehicles leave at arm 2: its exit is full.
        Assert.Equal({"", "Leistungsfähigkeit der Ausfahrt überschritten!", ""}, Texte(frm, "dgErgebnis2", "Bemerkung"))
        frm.tabEingabe.Tabs("Einzelstroeme").Selected = True
        ' dgErgebnis2 is shown only on the Einzelstroeme tab.
        Assert.True(Grid(frm, "dgErgebnis2").Visible)

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub UnlesbareOderNeuereDateiWirdNichtGeoeffnet()
        Dim strDefekt As String = Path.Combine(strOrdner, "defekt.knx")
        ' Plain text instead of a saved dataset, so reading the file fails.
        File.WriteAllText(strDefekt, "kein Kreisverkehr")
        Dim ds As New DataSet
        DBDatenlesen("", ds, 1)
        ' Raising Magor in KnotenVersion to 4 makes the file claim a newer software version.
        ds.Tables("KnotenVersion").Rows(0)("Magor") = 4
        Dim strNeuer As String = Path.Combine(strOrdner, "neuer.knx")
        ds.WriteXml(strNeuer, XmlWriteMode.WriteSchema)

        For Each strDatei As String In {strDefekt, strNeuer}
            dlg.BeiDatei(strDatei)
            Aufrufen(haupt, "mnuDateiKreisOeffnen")
            ' The form closes again and releases the main window.
            Warten(Function() haupt.MdiChildren.Length = 0 AndAlso Not bolSYSKnotenGetOpen AndAlso haupt.Enabled)
        Next
        ' Each file yields exactly one message: a read error for the first, the newer-version
        ' notice for the second.
        Assert.Equal(2, dlg.Meldungen.Count)
        Assert.StartsWith("Error: ", dlg.Meldungen(0))
        Assert.Contains("höheren Softwareversion", dlg.Meldungen(1))
    End Sub

    <Fact>
    Public Sub GeleerteZelleDerGesamtmatrixZaehltAlsNull()
        Dim frm As frmKreisEingabe = Neu()
        Dim grd As DataGridView = Gesamteingabe(frm)
        Eingeben(grd, 0, "Arm2", "100")
        ' Clearing the cell after typing 100 must store 0, not keep 100 or leave the cell empty.
        Eingeben(grd, 0, "Arm2", "")

        ' Row 0 of the detail grid is the relation 1→2, the one the cleared cell fed.
        Assert.Equal("0", Texte(frm, "dgBemessungDetail", "RXFahrzeug")(0))
        Assert.Equal({"0", "0", "0", "0"}, Texte(frm, "dgErgebnis", "LFQE"))
        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub FussgaengerMindernDieLeistungsfaehigkeitNurMitJa()
        Dim frm As frmKreisEingabe = Neu()
        Dim dgListe As DataGridView = Grid(frm, "dgListe")
        Eingeben(dgListe, 1, "ArmFussgaenger", "Ja")
        Eingeben(dgListe, 1, "ArmFussgaengerQFG", "300")
        ' 300 pedestrians leave 1100 of the exit's 1400; with 200 the earlier test saw 1200, 1400
        ' less the pedestrian volume in both cases.
        Assert.Equal("1100", Texte(frm, "dgErgebnis", "LFLA")(1))

        Eingeben(dgListe, 1, "ArmFussgaenger", "Nein")
        ' Nein clears the pedestrian volume and restores the full 1400.
        Assert.Equal({"", "1400"}, {Texte(frm, "dgListe", "ArmFussgaengerQFG")(1), Texte(frm, "dgErgebnis", "LFLA")(1)})
        ' The pedestrian volume is locked again.
        dgListe.CurrentCell = dgListe.Rows(1).Cells("ArmFussgaengerQFG")
        ' BeginEdit returns False on a read-only cell.
        Assert.False(dgListe.BeginEdit(True))

        dlg.MeldungAntwort = DialogResult.Yes
        Schliessen(frm)
    End Sub
End Class
