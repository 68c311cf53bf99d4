Imports System.IO

''' <summary>
''' The crossing form frmKnotenEingabe (RVS 03.05.12) as frmNeuAuswahl and frmHaupt open it:
''' new crossing, calculation, .kno save and open, .knx import, standard parameters, close.
''' </summary>
Public Class KreuzungTests
    Inherits MitHauptfenster

    ' A worked example: cars only, streams 1 to 12.
    Private Shared ReadOnly intPKW() As Integer = {50, 400, 50, 20, 30, 40, 60, 500, 40, 20, 30, 40}

    ''' <summary>New crossing: frmHaupt's menu opens frmNeuAuswahl, whose button opens the form.</summary>
    Private Function Neu() As frmKnotenEingabe
        ' The handler is registered before the menu call because frmNeuAuswahl appears during that
        ' call, and its button click is what creates the crossing form.
        dlg.Bei(Of frmNeuAuswahl)(Sub(f) f.butKreuz.PerformClick())
        ' Aufrufen calls frmHaupt's handler by name, so the test goes the same way a menu click
        ' goes.
        Aufrufen(haupt, "mnuDateiNeu")
        ' Waits for the crossing form and hands it back, so every test starts from a freshly
        ' created frmKnotenEingabe.
        Return Geladen(Of frmKnotenEingabe)()
    End Function

    ''' <summary>Opens a file through the menu item of frmHaupt, with the file dialog answered.</summary>
    Private Sub Oeffnen(ByVal strMenue As String, ByVal strDatei As String)
        ' The file answer is queued before the menu handler runs, because that handler opens the
        ' file dialog itself.
        dlg.BeiDatei(strDatei)
        Aufrufen(haupt, strMenue)
    End Sub

    ''' <summary>Waits until a refused file has closed the form again and the main window is free.</summary>
    Private Sub Abgelehnt()
        ' All three conditions must hold together: no MDI child left, no open load in progress,
        ' and the main window enabled again, so the next step cannot race with a form that is
        ' still closing.
        Warten(Function() haupt.MdiChildren.Length = 0 AndAlso Not bolSYSKnotenGetOpen AndAlso haupt.Enabled)
        ' The small splash form can outlive the refused form, so its closing is awaited
        ' separately.
        Warten(Function() Not Application.OpenForms.OfType(Of frmSplashkl)().Any())
    End Sub

    ''' <summary>
    ''' Reads txtR1 to txtR12 with the class suffix, in stream order, so the result lines up index
    ''' for index with an input array such as intPKW.
    ''' </summary>
    Private Shared Function Werte(ByVal frm As frmKnotenEingabe, ByVal strKlasse As String) As String()
        Return Enumerable.Range(1, 12).Select(Function(i) frm.FindControl("txtR" & i & strKlasse).Text).ToArray()
    End Function

    ''' <summary>
    ''' Returns only the first column of each row, which is the stream or lane name, e.g. {"2", "3",
    ''' "4", "6", "7", "8"} for a T-crossing.
    ''' </summary>
    Private Shared Function Stroeme(ByVal lst As ListView) As String()
        Return lst.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>Types the volumes into the boxes txtR1&lt;strKlasse&gt; … txtR12&lt;strKlasse&gt;.</summary>
    Private Shared Sub Eingeben(ByVal frm As frmKnotenEingabe, ByVal strKlasse As String, ByVal intWerte() As Integer)
        For i As Integer = 1 To 12
            ' Stream i takes array element i - 1, so intPKW(0) = 50 goes into txtR1PKW and
            ' intPKW(11) = 40 into txtR12PKW.
            frm.FindControl("txtR" & i & strKlasse).Text = CStr(intWerte(i - 1))
        Next
    End Sub

    Private Shared Function Zeile(ByVal lst As ListView, ByVal strText As String) As String()
        ' Single throws unless exactly one row carries that name, so a missing or doubled stream
        ' fails the test right here.
        Dim itm As ListViewItem = lst.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = strText)
        ' The array holds the row's texts, with the name at index 0, and is copied out, so it
        ' stays valid after the list is refilled.
        Return itm.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    ''' <summary>
    ''' Flattens all five result lists into one "a|b|c" string per row; it is empty before any
    ''' calculation and lets saved and reopened results be compared whole.
    ''' </summary>
    Private Shared Function Inhalt(ByVal frm As frmKnotenEingabe) As String()
        Dim lists() As ListView = {frm.lstEinzelstroeme, frm.lstMischstroeme, frm.lstLinksabbiege, frm.lstZusammenStroeme, frm.lstZusammenLinks}
        Return lists.SelectMany(Function(l) l.Items.Cast(Of ListViewItem)()).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>
    ''' A .knx: the program's own table set (DBDatenlesen, as the roundabout form builds it) with arms
    ''' named "Arm a" and 100·a + b cars (twice that in total) from arm a to arm b.
    ''' </summary>
    Private Function Kreisdatei(ByVal intArme As Short, ByVal intFahrzeugeingabe As Integer) As String
        Dim ds As New DataSet
        DBDatenlesen("", ds, 1)
        ds.Tables("Knoten").Rows(0)("Fahrzeugeingabe") = intFahrzeugeingabe
        ds.Tables("KnotenKreis").Rows(0)("AnzahlRelationen") = intArme
        For intVon As Short = 1 To intArme
            ds.Tables("KnotenKreisArme").Rows.Add(intVon, "Arm " & intVon, 0, 0)
            For intZu As Short = 1 To intArme
                If intZu <> intVon Then
                    Dim intWert As Long = 100 * intVon + intZu
                    ds.Tables("KnotenKreisRelationen").Rows.Add(0, intVon, intZu, 0, 0, intWert, 0, 0, intWert * 2, 0)
                End If
            Next
        Next
        Dim strDatei As String = Path.Combine(strOrdner, "Kreis" & intArme & ".knx")
        ds.WriteXml(strDatei, XmlWriteMode.WriteSchema)
        Return strDatei
    End Function

    ''' <summary>Beenden; a question about unsaved input is answered Yes.</summary>
    Private Sub Schliessen(ByVal frm As frmKnotenEingabe)
        ' The answer is set before the click so that a question about discarding input gets Yes;
        ' with no question it goes unused.
        dlg.MeldungAntwort = DialogResult.Yes
        frm.butBeenden.PerformClick()
        ' Beenden may close the form asynchronously, so the test waits for disposal before it goes
        ' on.
        Warten(Function() frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub NeueKreuzungZeigtDieStandardparameterUndKeineErgebnisse()
        Dim frm As frmKnotenEingabe = Neu()

        ' Format with "0.00" follows the current culture, so 0.5 is expected as "0,50" under a
        ' comma culture and "0.50" under a period one, just as the form writes it.
        Assert.Equal({"1800", Format(0.5, "0.00"), Format(1, "0.00"), Format(1, "0.00"), Format(1.5, "0.00"), Format(2, "0.00"), Format(1.1, "0.00"), "3600", Format(1.25, "0.00"), Format(0.8, "0.00")},
                     {frm.txtVerkehrsstrom.Text, frm.txtFahrrad.Text, frm.txtMotorrad.Text, frm.txtPKW.Text, frm.txtLKW.Text, frm.txtLKWlang.Text, frm.txtFahrzeug.Text, frm.txtWartezeit.Text, frm.txtMueNull.Text, frm.txtQNull.Text})
        Assert.True(frm.optKreuzung1.Checked)
        ' A new crossing shows no rows in any of the five result lists.
        Assert.Empty(Inhalt(frm))
        ' An unchanged new form offers no saving.
        Assert.False(frm.butSchreiben.Enabled)
        Schliessen(frm)
        ' Closing an untouched form must not ask about discarding input.
        Assert.Empty(dlg.Meldungen)
    End Sub

    <Fact>
    Public Sub BerechnenZeigtDieErgebnisseDerKreuzung()
        Dim frm As frmKnotenEingabe = Neu()
        Eingeben(frm, "PKW", intPKW)
        frm.butBerechnen.PerformClick()

        ' Strom, Q, GQ, qp, G, L, g, p0, LR, W, QS, N95
        Dim strStrom1() As String = Zeile(frm.lstEinzelstroeme, "1")
        ' Per the column list above, index 4 is G, 5 is L and 7 is p0 for stream 1.
        Assert.Equal({"737", "737", Format(0.6822, "0.0000")}, {strStrom1(4), strStrom1(5), strStrom1(7)})
        Dim strStrom5() As String = Zeile(frm.lstEinzelstroeme, "5")
        ' For stream 5, G is 235 and L is 100.
        Assert.Equal({"235", "100"}, {strStrom5(4), strStrom5(5)})
        ' GStrom, GQ, L, g, LR, W, QS, N95
        Dim strMisch() As String = Zeile(frm.lstMischstroeme, "1+2+3")
        ' GQ of lane 1+2+3 is the car sum 50 + 400 + 50 = 500, because the car factor is 1.00.
        ' Indices 2, 5 and 6 are L, W and QS.
        Assert.Equal({"500", "1573", "3", "gut"}, {strMisch(1), strMisch(2), strMisch(5), strMisch(6)})
        ' The four-arm crossing sums its three streams per arm in arm order.
        Assert.Equal({"1+2+3", "4+5+6", "7+8+9", "10+11+12"}, frm.lstZusammenStroeme.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        ' Skip(4) leaves exactly W and QS, so the summary row has six subitems, and its values
        ' match lane 1+2+3.
        Assert.Equal({"3", "gut"}, Zeile(frm.lstZusammenStroeme, "1+2+3").Skip(4))
        ' The summary has subitems of its own: mono draws a shared subitem in the summary's columns in both lists.
        Dim zusammen = frm.lstZusammenStroeme.Items.Cast(Of ListViewItem)().SelectMany(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)())
        For Each lst As ListView In {frm.lstEinzelstroeme, frm.lstMischstroeme}
            ' Intersect uses the subitems' default equality, so only a subitem object that sits in
            ' both lists would be found.
            Assert.Empty(lst.Items.Cast(Of ListViewItem)().SelectMany(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem)()).Intersect(zusammen))
        Next
        ' The four-arm crossing gets two left-turn summary rows.
        Assert.Equal(2, frm.lstZusammenLinks.Items.Count)
        ' Index 4 of stream 1's left-turn row is "Ja" for the example volumes.
        Assert.Equal("Ja", Zeile(frm.lstLinksabbiege, "1")(4))
        Assert.False(frm.butBerechnen.Enabled)

        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub DruckvorschauZeigtDieErgebnisseDerKreuzungUndDerTKreuzung()
        Dim frm As frmKnotenEingabe = Neu()
        Eingeben(frm, "PKW", intPKW)
        ' Index 1 of the approach-5 combo gives the geometry text checked for the four-arm
        ' crossing below.
        frm.cmbR5Aufweitung.SelectedIndex = 1
        ' One form runs both variants, first the four-arm crossing and then the T-crossing, so the
        ' preview is checked after a switch of type on the same input.
        For Each bolT As Boolean In {False, True}
            frm.optKreuzung2.Checked = bolT
            Dim strFelder() As String = Nothing
            Dim strGeometrie As String = Nothing
            ' A new handler is queued on each pass, because each print opens its own preview. It
            ' reads the report fields and closes the preview so that PerformClick returns.
            dlg.Bei(Of frmPrint)(
                Sub(f)
                    strFelder = {"txtKreuzung", "lstEinzelstroeme0100", "lstEinzelstroeme0105", "lstEinzelstroeme0110"}.Select(Function(n) f.c1r.Fields(n).Text).ToArray()
                    ' The geometry field is read only for the four-arm variant; for the T-crossing
                    ' strGeometrie stays Nothing and is not asserted.
                    If Not bolT Then strGeometrie = f.c1r.Fields("txtR5Geometrie").Text
                    f.Close()
                End Sub)
            ' Unsaved input is calculated before the preview opens.
            frm.butDrucken.PerformClick()
            ' No dialog other than the expected preview appeared.
            Assert.Empty(dlg.Unerwartet)
            ' The first row is read after printing, since the calculation ran during the print. It
            ' is stream 1 for the crossing and stream 2 for the T-crossing, and its columns 0, 5
            ' and 10 must match the three report fields.
            Dim strErster() As String = Zeile(frm.lstEinzelstroeme, frm.lstEinzelstroeme.Items(0).Text)
            Assert.Equal({If(bolT, "T-Kreuzung, innerorts", "Kreuzung, innerorts"), strErster(0), strErster(5), strErster(10)}, strFelder)
            If Not bolT Then Assert.Equal("Aufgeweitete Zufahrt mit Vorrang geben", strGeometrie)
        Next
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub LinksabbiegestreifenMitGenugPlaetzenLassenStrom1Und7AlleinBewerten()
        Dim frm As frmKnotenEingabe = Neu()
        Eingeben(frm, "PKW", intPKW)
        ' Each widened approach gets a number of storage places; this set of values makes streams
        ' 1 and 7 stand alone.
        frm.chkR1Aufweitung.Checked = True
        frm.txtR1Plaetze.Text = "30"
        frm.chkR7Aufweitung.Checked = True
        frm.txtR7Plaetze.Text = "12"
        frm.butBerechnen.PerformClick()

        ' The lanes 1+2+3 and 7+8+9 are guaranteed and left blank; streams 1 and 7 stand alone.
        Assert.Equal(" ", Zeile(frm.lstMischstroeme, "1+2+3")(2))
        Dim strStrom1() As String = Zeile(frm.lstEinzelstroeme, "1")
        ' Compared with the plain calculation, L stays 737 while p0 rises from 0.6822 to 0.9322.
        ' Indices 9 and 10 are W and QS.
        Assert.Equal({"737", Format(0.9322, "0.0000"), "5", "gut"}, {strStrom1(5), strStrom1(7), strStrom1(9), strStrom1(10)})
        Dim strMisch() As String = Zeile(frm.lstMischstroeme, "4+5+6")
        ' Lane 4+5+6 changes as well, to L 255, W 22 and "ausreichend".
        Assert.Equal({"255", "22", "ausreichend"}, {strMisch(2), strMisch(5), strMisch(6)})
        ' The summary shows the waiting time W of stream 1, not its p0.
        Assert.Equal({"5", "gut"}, Zeile(frm.lstZusammenStroeme, "1").Skip(4))
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub Strom1RechnetMitDerZeitlueckeSeinerZufahrt()
        ' Outside built-up areas, with a speed VA that lets the gap time count, a widened approach 9
        ' gives stream 1 what a widened approach 3 gives stream 7 in the mirrored crossing.
        Dim frm As frmKnotenEingabe = Neu()
        ' optInnerorts2 is the outside variant, and VA is typed as 30.
        frm.optInnerorts2.Checked = True
        frm.txtVA.Text = "30"
        Eingeben(frm, "PKW", intPKW)
        frm.chkR9Aufweitung.Checked = True
        frm.butBerechnen.PerformClick()
        ' The row is copied out as text, so it survives the second calculation on the same form.
        Dim strStrom1() As String = Zeile(frm.lstLinksabbiege, "1")

        ' Rotating by six swaps the arms: the new R1 gets the old R7 (60) and the new R7 gets the
        ' old R1 (50), which gives the mirrored crossing.
        Eingeben(frm, "PKW", intPKW.Skip(6).Concat(intPKW.Take(6)).ToArray())
        ' Approach 9 is unchecked first, so only approach 3 is widened in the mirrored run.
        frm.chkR9Aufweitung.Checked = False
        frm.chkR3Aufweitung.Checked = True
        frm.butBerechnen.PerformClick()
        ' Columns 1 to 4 of stream 7's left-turn row must equal those of stream 1 from the first
        ' run.
        Assert.Equal(Zeile(frm.lstLinksabbiege, "7").Skip(1).Take(4), strStrom1.Skip(1).Take(4))
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub LinksabbiegerOhneVerkehrErfordernKeinenStreifen()
        ' Stream 7 carries no left-turners, the oncoming streams 2 and 3 are light and VP is 30.
        Dim frm As frmKnotenEingabe = Neu()
        ' VP is chosen through the combo's value, not by its index.
        frm.cmbVP.SelectedValue = 30
        Eingeben(frm, "PKW", {50, 10, 10, 20, 30, 40, 0, 500, 40, 20, 30, 40})
        frm.butBerechnen.PerformClick()

        Dim strStrom7() As String = Zeile(frm.lstLinksabbiege, "7")
        ' CLng throws on a non-number, so column 2 must hold a positive number even with zero
        ' volume in stream 7.
        Assert.True(CLng(strStrom7(2)) > 0)
        ' Without left-turners, no turning lane is required.
        Assert.Equal("Nein", strStrom7(4))
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub LeerePlaetzeOhneAufweitungStoerenDieBerechnungNicht()
        Dim frm As frmKnotenEingabe = Neu()
        Eingeben(frm, "PKW", intPKW)
        ' The place boxes are emptied while no widening is checked.
        frm.txtR1Plaetze.Text = ""
        frm.txtR7Plaetze.Text = ""
        frm.butBerechnen.PerformClick()

        ' Lane 1+2+3 gives the same L 1573 and W 3 as the plain example, so empty place boxes are
        ' ignored.
        Assert.Equal({"1573", "3"}, {Zeile(frm.lstMischstroeme, "1+2+3")(2), Zeile(frm.lstMischstroeme, "1+2+3")(5)})
        ' Both left-turn rows remain.
        Assert.Equal(2, frm.lstLinksabbiege.Items.Count)
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub GespeicherteKreuzungOeffnetMitGleichenEingabenUndErgebnissen()
        Dim strDatei As String = Path.Combine(strOrdner, "Test.kno")
        Dim frm As frmKnotenEingabe = Neu()
        Eingeben(frm, "PKW", intPKW)
        frm.txsR2Name.Text = "Hauptstraße"

        ' Without a junction name nothing is saved.
        frm.butSchreiben.PerformClick()
        ' The save is refused with a message and no file dialog, so no file answer is needed yet.
        Assert.Equal({"Bitte tragen Sie einen Knotenpunkt ein!"}, dlg.Meldungen)

        frm.txtKnotenpunkt.Text = "Test"
        ' The file answer is queued only now, for the save that passes the name check.
        dlg.BeiDatei(strDatei)
        frm.butSchreiben.PerformClick()
        Assert.True(File.Exists(strDatei))
        ' Right after saving there is nothing left to save.
        Assert.False(frm.butSchreiben.Enabled)
        Dim strErgebnisse() As String = Inhalt(frm)
        ' The example fills 24 result rows across the five lists, and they are kept for comparison
        ' after reopening.
        Assert.Equal(24, strErgebnisse.Length)
        Schliessen(frm)

        Oeffnen("mnuDateiKreuzOeffnen", strDatei)
        frm = Geladen(Of frmKnotenEingabe)()
        ' The reopened values are compared as text, e.g. "50" for intPKW(0).
        Assert.Equal(intPKW.Select(Function(i) CStr(i)), Werte(frm, "PKW"))
        Assert.Equal({"Test", "Hauptstraße"}, {frm.txtKnotenpunkt.Text, frm.txsR2Name.Text})
        ' The reopened results match the saved ones row for row, without a new calculation being
        ' started.
        Assert.Equal(strErgebnisse, Inhalt(frm))
        Assert.False(frm.butSchreiben.Enabled)
        Schliessen(frm)
        ' The missing-name message is the only one shown: neither close asked about discarding,
        ' because both forms were saved.
        Assert.Single(dlg.Meldungen)
    End Sub

    <Fact>
    Public Sub KreisverkehrWirdAlsKreuzungGeoeffnetUndBerechnet()
        ' Kreisdatei(4, 1) writes cars per relation, e.g. 104 from arm 1 to arm 4.
        Oeffnen("mnuDateiKreisAlsKreuzOeffnen", Kreisdatei(4, 1))
        Dim frm As frmKnotenEingabe = Geladen(Of frmKnotenEingabe)()

        ' R1 = 1→4, R2 = 1→3, R3 = 1→2, R4 = 2→1 … R12 = 4→1.
        Assert.Equal({"104", "103", "102", "201", "204", "203", "302", "301", "304", "403", "402", "401"}, Werte(frm, "PKW"))
        ' The arm names land in the name boxes of the through streams 2, 5, 8 and 11.
        Assert.Equal({"Arm 1", "Arm 2", "Arm 3", "Arm 4"}, {frm.txsR2Name.Text, frm.txsR5Name.Text, frm.txsR8Name.Text, frm.txsR11Name.Text})
        Assert.True(frm.optKreuzung1.Checked)
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(i) CStr(i)), Stroeme(frm.lstEinzelstroeme))
        ' GQ equals Q (104) because the default car factor is 1.00.
        Assert.Equal({"1", "104", "104"}, Zeile(frm.lstEinzelstroeme, "1").Take(3))
        ' Imported, so not saved yet.
        Assert.True(frm.butSchreiben.Enabled)
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub KreisverkehrMitDreiArmenUndGesamtverkehrWirdTKreuzung()
        ' Input mode 2 makes the file carry totals, so the boxes hold twice 100·a + b, e.g. 1→3
        ' gives 2 · 103 = 206.
        Oeffnen("mnuDateiKreisAlsKreuzOeffnen", Kreisdatei(3, 2))
        Dim frm As frmKnotenEingabe = Geladen(Of frmKnotenEingabe)()

        Assert.True(frm.optKreuzung2.Checked)
        Assert.True(frm.optFahrzeugeingabe2.Checked)
        ' Totals; the streams to or from a fourth arm stay empty. GQ = Q · 1.1.
        Assert.Equal({"0", "206", "204", "402", "0", "406", "604", "602", "0", "0", "0", "0"}, Werte(frm, "Fahrzeug"))
        ' The T-crossing shows only the six streams that have an arm on both ends.
        Assert.Equal({"2", "3", "4", "6", "7", "8"}, Stroeme(frm.lstEinzelstroeme))
        ' GQ = 206 · 1.1 = 226.6, shown rounded as 227.
        Assert.Equal({"2", "206", "227"}, Zeile(frm.lstEinzelstroeme, "2").Take(3))
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub DateienDieDieKreuzungNichtLesenKannWerdenAbgelehnt()
        Oeffnen("mnuDateiKreisAlsKreuzOeffnen", Kreisdatei(5, 1))
        ' A roundabout with five arms cannot be mapped onto the crossing's twelve streams, so the
        ' form closes again.
        Abgelehnt()
        Assert.Equal({"Der Kreisverkehr hat 5 Arme und kann daher nicht in eine Kreuzung umgewandelt werden."}, dlg.Meldungen)

        ' A file of a newer program version.
        Dim ds As New DataSet
        DBDatenlesen("", ds, 1)
        ' The file is marked with a higher major version than the program's.
        ds.Tables("KnotenVersion").Rows(0)("Magor") = 4
        Dim strDatei As String = Path.Combine(strOrdner, "Neu.kno")
        ds.WriteXml(strDatei, XmlWriteMode.WriteSchema)
        ' The first message is cleared, so the assertion below sees only the version message.
        dlg.Meldungen.Clear()
        Oeffnen("mnuDateiKreuzOeffnen", strDatei)
        Abgelehnt()
        Assert.Equal({"Die ausgewählte Berechnung wurde mit einer höheren Softwareversion erstellt," & vbCrLf & "und kann daher nicht geöffnet werden!"}, dlg.Meldungen)
    End Sub

    <Fact>
    Public Sub StandardSetztDieParameterZurueck()
        Dim frm As frmKnotenEingabe = Neu()
        ' The parameter tab is selected first, so that its boxes are the ones on screen while they
        ' are typed into.
        frm.tabEingabe.Tabs("Parameter").Selected = True
        frm.txtVerkehrsstrom.Text = "1500"
        ' The values are typed with a decimal comma, as a user of a comma culture would enter
        ' them.
        frm.txtPKW.Text = "1,20"
        frm.txtMueNull.Text = "2,00"
        frm.butStandard.PerformClick()

        ' Standard puts back the defaults from the new-crossing test: 1800, 1.00 and 1.25.
        Assert.Equal({"1800", Format(1, "0.00"), Format(1.25, "0.00")}, {frm.txtVerkehrsstrom.Text, frm.txtPKW.Text, frm.txtMueNull.Text})
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub TKreuzungWirdMitIhrenStroemenBerechnet()
        Dim frm As frmKnotenEingabe = Neu()
        ' The T-crossing option is set before input, so the calculation only uses the six streams
        ' of a T-crossing.
        frm.optKreuzung2.Checked = True
        Eingeben(frm, "PKW", intPKW)
        frm.butBerechnen.PerformClick()

        Assert.Equal({"2", "3", "4", "6", "7", "8"}, Stroeme(frm.lstEinzelstroeme))
        ' The mixed lanes become 4+6 and 7+8.
        Assert.Equal({"4+6", "7+8"}, Stroeme(frm.lstMischstroeme))
        ' For the same volumes, stream 4 of the T-crossing has an L of 170.
        Assert.Equal("170", Zeile(frm.lstEinzelstroeme, "4")(5))
        Assert.Equal({"318", "14"}, {Zeile(frm.lstMischstroeme, "4+6")(2), Zeile(frm.lstMischstroeme, "4+6")(5)})
        Assert.Equal(1, frm.lstLinksabbiege.Items.Count)
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub GesamteingabeRechnetMitDemFahrzeugfaktor()
        Dim frm As frmKnotenEingabe = Neu()
        ' The stream tab is selected first, because Visible reads false for a control whose parent
        ' is not shown, so the assertions could not tell the two box sets apart.
        frm.tabEingabe.Tabs("Verkehrsstroeme").Selected = True
        ' Total input shows the txtR…Fahrzeug boxes and hides the car boxes.
        frm.optFahrzeugeingabe2.Checked = True
        Assert.True(frm.txtR1Fahrzeug.Visible)
        Assert.False(frm.txtR1PKW.Visible)
        Eingeben(frm, "Fahrzeug", intPKW)
        frm.butBerechnen.PerformClick()

        ' Q, GQ = Q · 1.1
        Assert.Equal({"400", "440"}, Zeile(frm.lstEinzelstroeme, "2").Skip(1).Take(2))
        ' With the vehicle factor 1.10, stream 1 gives 50 · 1.1 = 55.
        Assert.Equal({"50", "55"}, Zeile(frm.lstEinzelstroeme, "1").Skip(1).Take(2))
        Schliessen(frm)
    End Sub

    <Fact>
    Public Sub SchliessenNachEinerAenderungFragtErst()
        Dim frm As frmKnotenEingabe = Neu()
        frm.txtKnotenpunkt.Text = "Geändert"

        ' No keeps the changed form open; the message pump then runs, so a close cannot still be
        ' pending when IsDisposed is checked.
        dlg.MeldungAntwort = DialogResult.No
        frm.butBeenden.PerformClick()
        Pumpen()
        Assert.False(frm.IsDisposed)

        Schliessen(frm)
        ' Both closes asked the same question, once answered No and once Yes.
        Assert.Equal(2, dlg.Meldungen.Count)
        Assert.All(dlg.Meldungen, Sub(m) Assert.Equal("Sie haben eine Eingabe verändert!" & vbCrLf & "Wollen Sie diese verwerfen?", m))
    End Sub
End Class
