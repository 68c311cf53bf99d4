' Fills the form's result list views from the tables of dsKnoten, and fills two combo boxes with
' fixed choices. ListFill runs in a fixed order. First it fills the mixed-flow list, which
' collects the flow numbers of each mixed flow it reports with results into the pipe-delimited
' string strPerfekt. Next the single-flow list checks that string, then the two left-turn lists
' are filled. Last comes the summary list, which copies cells out of the already filled single and
' mixed lists by sub-item index. MakeDTBezeichnung builds a temporary label table that
' FindBezeichnung searches for each summary row.
Partial Public Class frmKnotenEingabe
    Inherits System.Windows.Forms.Form

    Public Sub ListFill()

        ' Every branch of the Select below assigns blnMobilitätsgarantie, so this start value
        ' matters only before the first row.
        Dim blnMobilitätsgarantie As Boolean = False
        Dim blnPerfekt As Boolean
        Dim drKnotenEigenschaften As DataRow
        Dim blnNotPerfekt As Boolean

        ' The wait cursor is shown while all lists are rebuilt and is set back to the default at
        ' the end of the method.
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim lstitm As ListViewItem
        Dim lstitmg As ListViewItem
        ' strPerfekt gains one "|a|b|c|" block per mixed flow listed with results. Later loops
        ' search it for "|n|", so flow 1 does not match inside 11 or 12.
        Dim strPerfekt As String = ""

        'Mischströme auffüllen

        lstMischstroeme.BeginUpdate()
        ' BeginUpdate holds back repainting until EndUpdate. Clear drops the rows of a previous
        ' call, so calling ListFill again rebuilds the list instead of appending to it.
        lstMischstroeme.Items.Clear()

        Dim drMischströme As DataRow

        For Each drMischströme In dsKnoten.Tables("Mischstroeme").Rows

            ' blnNotPerfekt is reset for each row. It is set only when a row has zero or negative
            ' GQ, and then the N95 column stays blank.
            blnNotPerfekt = False

            'perfekt oder nicht perfekt?

            Select Case CLng(drMischströme("Strom"))
                Case 1
                    If optKreuzung1.Checked Then
                        ' The text boxes are only read when the box is checked, as in the calculation.
                        If chkR1Aufweitung.Checked AndAlso CLng(txi01Streifen.Text) < CLng(txtR1Plaetze.Text) Then
                            blnMobilitätsgarantie = True
                        Else
                            blnMobilitätsgarantie = False
                        End If
                    Else
                        blnMobilitätsgarantie = False
                    End If
                Case 3
                    If chkR7Aufweitung.Checked AndAlso CLng(txi07Streifen.Text) < CLng(txtR7Plaetze.Text) Then
                        blnMobilitätsgarantie = True
                    Else
                        blnMobilitätsgarantie = False
                    End If
                Case Else
                    blnMobilitätsgarantie = False
            End Select

            ' A flagged row gets only its name and seven blank cells. That keeps the eight columns
            ' of a full row, so the summary loop can still read sub-items 1 to 6. Such a row is
            ' not added to strPerfekt, so its single flows are later listed with their own
            ' results.
            If blnMobilitätsgarantie Then
                'Mischstrom perfekt, passt ohne Ergebnisse
                lstitm = New ListViewItem(CStr(drMischströme("GStrom")))
                lstitm.SubItems.Add(" ")
                lstitm.SubItems.Add(" ")
                lstitm.SubItems.Add(" ")
                lstitm.SubItems.Add(" ")
                lstitm.SubItems.Add(" ")
                lstitm.SubItems.Add(" ")
                lstitm.SubItems.Add(" ")

                lstitm.Tag = drMischströme("Strom").ToString

                lstMischstroeme.Items.Add(lstitm)
            Else
                lstitm = New ListViewItem(CStr(drMischströme("GStrom")))
                ' Full-row column order: GQ, L, g, LR, then W or "-", then QS, "ÜBERLASTET" or
                ' "-", then N95 or a blank. The summary loop reads indices 1, 3, 5 and 6 back.
                lstitm.SubItems.Add(CStr(CLng(drMischströme("GQ"))))
                lstitm.SubItems.Add(CStr(CLng(drMischströme("L"))))
                lstitm.SubItems.Add(Format(CDbl(drMischströme("g")), "0.00"))
                lstitm.SubItems.Add(CStr(CLng(drMischströme("LR"))))
                ' With LR at or below zero, no waiting time is shown. A positive GQ then marks the
                ' seventh column as over capacity; a zero or negative GQ gives only dashes and
                ' suppresses N95.
                If CLng(drMischströme("LR")) <= 0 Then
                    'labore negativ weil überlastet
                    lstitm.SubItems.Add("-")
                    If CLng(drMischströme("GQ")) > 0 Then
                        lstitm.SubItems.Add("ÜBERLASTET")
                        lstitm.SubItems(6).ForeColor = Color.Red
                        ' UseItemStyleForSubItems must be False, or the ListView paints every cell
                        ' in the item's style and ignores the red set on sub-item 6.
                        lstitm.UseItemStyleForSubItems = False
                    Else
                        lstitm.SubItems.Add("-")
                        blnNotPerfekt = True
                    End If
                Else
                    'Laborwert positiv
                    'Wartezeit ausgeben, ausser wenn Q=0
                    lstitm.SubItems.Add(CStr(CLng(drMischströme("W"))))
                    ' With LR positive, W is always shown, but QS only when GQ is positive.
                    If CLng(drMischströme("GQ")) > 0 Then
                        lstitm.SubItems.Add(CStr(drMischströme("QS")))
                    Else
                        lstitm.SubItems.Add("-")
                        blnNotPerfekt = True
                    End If
                End If

                If blnNotPerfekt Then
                    lstitm.SubItems.Add(" ")
                Else
                    'Leistungsfähigkeit ausgeben!
                    If Not IsDBNull(drMischströme("N95")) Then
                        If drMischströme("N95") <> 0 Then
                            lstitm.SubItems.Add(Format(CDbl(drMischströme("N95")), "0.00"))
                        Else
                            lstitm.SubItems.Add(" ")
                        End If
                    Else
                        lstitm.SubItems.Add(" ")
                    End If
                End If

                lstitm.Tag = drMischströme("Strom").ToString

                lstMischstroeme.Items.Add(lstitm)

                ' Example: GStrom "1+2+3" becomes "|1|2|3|". After mixed flows "1+2+3" and "7+8",
                ' strPerfekt is "|1|2|3||7|8|"; the doubled pipe between blocks does not disturb
                ' the "|n|" search.
                strPerfekt = strPerfekt & "|" & Replace(lstitm.Text, "+", "|") & "|"
            End If
        Next

        lstMischstroeme.EndUpdate()


        'Einzelstroeme ausgeben

        lstEinzelstroeme.BeginUpdate()
        lstEinzelstroeme.Items.Clear()

        'Einzelströme werden immer ausgegeben!

        Dim drEinzelstroeme As DataRow
        Dim lstString As String

        ' Every row of Einzelstroeme is listed. Later code uses these sub-items: 2 GQ, 6 g, 8 LR,
        ' 9 W or a dash, 10 QS or a dash or "ÜBERLASTET", 11 N95 or a blank.
        For Each drEinzelstroeme In dsKnoten.Tables("Einzelstroeme").Rows

            blnPerfekt = False

            ' CLng before CStr turns a stored value such as 2.0 into "2", so the item text has the
            ' same form as the tokens in strPerfekt.
            lstitm = New ListViewItem(CStr(CLng(drEinzelstroeme("Strom"))))
            lstitm.SubItems.Add(CStr(CLng(drEinzelstroeme("Q"))))
            lstitm.SubItems.Add(CStr(CLng(drEinzelstroeme("GQ"))))

            Select Case CLng(drEinzelstroeme("Strom"))
                ' Flows 2, 3, 8 and 9 show a blank in the qp column, and flows 4 and 10 show a
                ' blank in the p0 column below. All other flows print the value.
                Case 2, 3, 8, 9
                    lstitm.SubItems.Add(" ")
                Case Else
                    lstitm.SubItems.Add(CStr(CLng(drEinzelstroeme("qp"))))
            End Select

            lstitm.SubItems.Add(CStr(CLng(drEinzelstroeme("GL"))))
            lstitm.SubItems.Add(CStr(CLng(drEinzelstroeme("L"))))
            lstitm.SubItems.Add(Format(CDbl(drEinzelstroeme("g")), "0.00"))
            Select Case CLng(drEinzelstroeme("Strom"))
                Case 4, 10
                    lstitm.SubItems.Add(" ")
                Case Else
                    lstitm.SubItems.Add(Format(CDbl(drEinzelstroeme("p0")), "0.0000"))
            End Select
            lstitm.SubItems.Add(CStr(CLng(drEinzelstroeme("LR"))))

            lstString = "|" & lstitm.Text & "|"


            ' A flow found in strPerfekt, such as "|2|" inside "|1|2|3|", gets two dashes. Flows
            ' 2, 3, 8 and 9 also get two dashes even when not found. Both dash cases set
            ' blnPerfekt, which leaves N95 blank; every other flow gets its own result columns.
            If InStr(strPerfekt, lstString) = 0 Then

                Select Case CLng(drEinzelstroeme("Strom"))
                    Case 2, 3, 8, 9
                        lstitm.SubItems.Add("-")
                        lstitm.SubItems.Add("-")
                        blnPerfekt = True
                    Case Else


                        ' Zero or negative LR leaves W empty and writes a red "ÜBERLASTET" into
                        ' sub-item 10, whatever GQ is. Positive LR writes W and QS.
                        If CLng(drEinzelstroeme("LR")) <= 0 Then
                            'labore negativ weil überlastet
                            lstitm.SubItems.Add("")
                            lstitm.SubItems.Add("ÜBERLASTET")
                            lstitm.SubItems(10).ForeColor = Color.Red
                            lstitm.UseItemStyleForSubItems = False
                        Else
                            'Laborwert positiv
                            'Wartezeit ausgeben, ausser wenn Q=0
                            lstitm.SubItems.Add(CStr(CLng(drEinzelstroeme("W"))))
                            lstitm.SubItems.Add(CStr(drEinzelstroeme("QS")))
                        End If

                End Select
            Else
                lstitm.SubItems.Add("-")
                lstitm.SubItems.Add("-")
                blnPerfekt = True
            End If

            ' N95 follows the same rule as in the mixed-flow list, but here the blank is an empty
            ' string.
            If blnPerfekt Then
                lstitm.SubItems.Add("")
            Else
                'Leistungsfähigkeit ausgeben!
                If Not IsDBNull(drEinzelstroeme("N95")) Then
                    If drEinzelstroeme("N95") <> 0 Then
                        lstitm.SubItems.Add(Format(CDbl(drEinzelstroeme("N95")), "0.00"))
                    Else
                        lstitm.SubItems.Add("")
                    End If
                Else
                    lstitm.SubItems.Add("")
                End If
            End If 'blnperfekt

            ' Tag keeps the Strom value as text without the CLng conversion applied to the item
            ' text.
            lstitm.Tag = drEinzelstroeme("Strom").ToString
            lstEinzelstroeme.Items.Add(lstitm)

        Next

        lstEinzelstroeme.EndUpdate()

        'Linksabbiegerliste mit kontrollausschrift

        'Einzelströme werden immer ausgegeben!

        lstLinksabbiege.BeginUpdate()
        lstLinksabbiege.Items.Clear()

        Dim drLinksabbiege As DataRow

        ' Every row of Linksabbiege is shown. Strom and Linksvorg appear as stored, while qgmax
        ' and qgvorh are rounded by CLng.
        For Each drLinksabbiege In dsKnoten.Tables("Linksabbiege").Rows

            lstitm = New ListViewItem(CStr(drLinksabbiege("Strom")))
            lstitm.SubItems.Add(CStr(drLinksabbiege("Linksvorg")))
            lstitm.SubItems.Add(CStr(CLng(drLinksabbiege("qgmax"))))
            lstitm.SubItems.Add(CStr(CLng(drLinksabbiege("qgvorh"))))
            ' When Linkserf is "Ja", LAL and LALSOLL follow to one decimal, and the Linkserf cell
            ' turns red and bold if Linksvorg is anything but "Ja". Otherwise two empty cells keep
            ' Anmerkung in the same column.
            If drLinksabbiege("Linkserf") = "Ja" Then
                lstitm.SubItems.Add(CStr(drLinksabbiege("Linkserf")))
                '28102007 neu: zu Erfordernis einfügen
                If drLinksabbiege("Linksvorg") <> "Ja" Then
                    lstitm.SubItems(4).ForeColor = Color.Red
                    ' The new Font is built from the sub-item's current font, so only the style
                    ' changes.
                    lstitm.SubItems(4).Font = New Font(lstitm.SubItems(4).Font, FontStyle.Bold)
                    lstitm.UseItemStyleForSubItems = False
                End If
                '28102007 neu: zu Erfordernis einfügen ENDE
                lstitm.SubItems.Add(Format(CDbl(drLinksabbiege("LAL")), "0.0"))
                lstitm.SubItems.Add(Format(CDbl(drLinksabbiege("LALSOLL")), "0.0"))
            Else
                lstitm.SubItems.Add(CStr(drLinksabbiege("Linkserf")))
                lstitm.SubItems.Add("")
                lstitm.SubItems.Add("")
            End If
            lstitm.SubItems.Add(CStr(drLinksabbiege("Anmerkung")))

            lstitm.Tag = drLinksabbiege("Strom").ToString
            lstLinksabbiege.Items.Add(lstitm)
        Next

        lstLinksabbiege.EndUpdate()


        ' lstZusammenLinks gets rows built the same way from the same table, so both left-turn
        ' lists match in content and formatting. A change to one loop must be repeated in the
        ' other to keep them matching.
        lstZusammenLinks.BeginUpdate()
        lstZusammenLinks.Items.Clear()

        Dim dtBezeichnung As DataTable

        For Each drLinksabbiege In dsKnoten.Tables("Linksabbiege").Rows

            lstitm = New ListViewItem(CStr(drLinksabbiege("Strom")))
            lstitm.SubItems.Add(CStr(drLinksabbiege("Linksvorg")))
            lstitm.SubItems.Add(CStr(CLng(drLinksabbiege("qgmax"))))
            lstitm.SubItems.Add(CStr(CLng(drLinksabbiege("qgvorh"))))
            If drLinksabbiege("Linkserf") = "Ja" Then
                lstitm.SubItems.Add(CStr(drLinksabbiege("Linkserf")))
                '28102007 neu: zu Erfordernis einfügen
                If drLinksabbiege("Linksvorg") <> "Ja" Then
                    lstitm.SubItems(4).ForeColor = Color.Red
                    lstitm.SubItems(4).Font = New Font(lstitm.SubItems(4).Font, FontStyle.Bold)
                    lstitm.UseItemStyleForSubItems = False
                End If
                '28102007 neu: zu Erfordernis einfügen ENDE
                lstitm.SubItems.Add(Format(CDbl(drLinksabbiege("LAL")), "0.0"))
                lstitm.SubItems.Add(Format(CDbl(drLinksabbiege("LALSOLL")), "0.0"))
            Else
                lstitm.SubItems.Add(CStr(drLinksabbiege("Linkserf")))
                lstitm.SubItems.Add("")
                lstitm.SubItems.Add("")
            End If
            lstitm.SubItems.Add(CStr(drLinksabbiege("Anmerkung")))

            lstitm.Tag = drLinksabbiege("Strom").ToString
            lstZusammenLinks.Items.Add(lstitm)
        Next

        lstZusammenLinks.EndUpdate()

        'Zusammenfassung füllen

        'Tabelle Bezeichungen fuellen
        dtBezeichnung = MakeDTBezeichnung()

        'start copy

        lstZusammenStroeme.BeginUpdate()
        ' The summary reads the list views, not dsKnoten, so it shows formatted text and depends
        ' on the column positions set above. The single and mixed lists must therefore be filled
        ' before this point.
        lstZusammenStroeme.Items.Clear()

        ' Single flows found in strPerfekt are left out, since their mixed flow appears in the
        ' next loop. Flows 2, 3, 8 and 9 outside strPerfekt are included with dashes.
        For Each lstitm In lstEinzelstroeme.Items
            If InStr(strPerfekt, "|" & lstitm.Text & "|") = 0 Then

                'nicht perfekte einzelströme zusammenfassung rausgeben!
                lstitmg = New ListViewItem(lstitm.Text)
                ' FindBezeichnung returns a space when the item text has no key in dtBezeichnung.
                lstitmg.SubItems.Add(FindBezeichnung(lstitm.Text, dtBezeichnung))
                lstitmg.SubItems.Add(lstitm.SubItems(2).Text)
                lstitmg.SubItems.Add(lstitm.SubItems(6).Text)
                ' Sub-items 2, 6, 9 (the waiting time W) and 10 are copied from the single-flow list
                ' by position. When index 10 holds "-", "-" is written in place of index 9.
                If lstitm.SubItems(10).Text <> "-" Then
                    lstitmg.SubItems.Add(lstitm.SubItems(9).Text)
                Else
                    lstitmg.SubItems.Add("-")
                End If
                lstitmg.SubItems.Add(lstitm.SubItems(10).Text)

                lstZusammenStroeme.Items.Add(lstitmg)
            End If
        Next

        ' Every mixed-flow row is summarised: GStrom, label, GQ from index 1, g from 3, W from 5
        ' and the column at 6. Blank-rows from the flagged branch contribute single spaces.
        For Each lstitm In lstMischstroeme.Items

            'mischströme zusammenfassung rausgeben!
            lstitmg = New ListViewItem(lstitm.Text)
            lstitmg.SubItems.Add(FindBezeichnung(lstitm.Text, dtBezeichnung))
            lstitmg.SubItems.Add(lstitm.SubItems(1).Text)
            lstitmg.SubItems.Add(lstitm.SubItems(3).Text)
            ' A dash at index 6 replaces W with a dash. For example, a row with positive LR but GQ
            ' of zero shows "-" here even though its W was filled in.
            If lstitm.SubItems(6).Text <> "-" Then
                lstitmg.SubItems.Add(lstitm.SubItems(5).Text)
            Else
                lstitmg.SubItems.Add("-")
            End If
            lstitmg.SubItems.Add(lstitm.SubItems(6).Text)

            lstZusammenStroeme.Items.Add(lstitmg)
        Next

        lstZusammenStroeme.EndUpdate()

        'Tabellen DataTable löschen
        dtBezeichnung.Dispose()

        'stop copy 

        Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Builds a table mapping relation keys to labels: single flows "1" to "12" plus the mixed keys
    ''' "1+2+3", "4+5+6", "7+8+9", "10+11+12", "2+3", "4+6" and "7+8". Flows 7 to 12 repeat the
    ''' label pattern of 1 to 6. A GStrom not spelled exactly like a key gets no label. The caller
    ''' disposes the table.
    ''' </summary>
    Private Function MakeDTBezeichnung() As DataTable

        Dim dtBezeichnung As New DataTable
        Dim drBezeichnung As DataRow

        ' Both columns are strings, so the integer relation numbers go through CStr and are
        ' matched as text in FindBezeichnung.
        dtBezeichnung.Columns.Add("Relation", Type.GetType("System.String"))
        dtBezeichnung.Columns.Add("Bezeichnung", Type.GetType("System.String"))

        'inout to datatable
        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(1)
        drBezeichnung("Bezeichnung") = "Linksabbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(2)
        drBezeichnung("Bezeichnung") = "geradeaus überg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(3)
        drBezeichnung("Bezeichnung") = "Rechtsabbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(4)
        drBezeichnung("Bezeichnung") = "Linkseinbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(5)
        drBezeichnung("Bezeichnung") = "Kreuzende"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(6)
        drBezeichnung("Bezeichnung") = "Rechtseinbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(7)
        drBezeichnung("Bezeichnung") = "Linksabbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(8)
        drBezeichnung("Bezeichnung") = "geradeaus überg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(9)
        drBezeichnung("Bezeichnung") = "Rechtsabbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(10)
        drBezeichnung("Bezeichnung") = "Linkseinbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(11)
        drBezeichnung("Bezeichnung") = "Kreuzende"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr(12)
        drBezeichnung("Bezeichnung") = "Rechtseinbieger"
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr("1+2+3")
        drBezeichnung("Bezeichnung") = "Mischstrom überg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr("4+5+6")
        drBezeichnung("Bezeichnung") = "Mischstrom unterg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)


        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr("7+8+9")
        drBezeichnung("Bezeichnung") = "Mischstrom überg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr("10+11+12")
        drBezeichnung("Bezeichnung") = "Mischstrom unterg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr("2+3")
        drBezeichnung("Bezeichnung") = "Mischstrom überg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr("4+6")
        drBezeichnung("Bezeichnung") = "Mischstrom unterg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        drBezeichnung = dtBezeichnung.NewRow()
        drBezeichnung.BeginEdit()
        drBezeichnung("Relation") = CStr("7+8")
        drBezeichnung("Bezeichnung") = "Mischstrom überg. Str."
        drBezeichnung.EndEdit()
        dtBezeichnung.Rows.Add(drBezeichnung)

        dtBezeichnung.AcceptChanges()

        Return dtBezeichnung

    End Function

    ''' <summary>
    ''' Looks up a label by exact text match through DataTable.Select and returns the Bezeichnung
    ''' value of the first matching row, or a single space when nothing matches. For example, "5"
    ''' yields its label, while "10+11" yields a space.
    ''' </summary>
    Private Function FindBezeichnung(ByVal Relation As String,
ByRef dtBezeichung As DataTable) As Object

        Dim drBezeichnung() As DataRow
        Dim drFound As DataRow

        ' Single quotes in the key are doubled so the value stays one string literal inside the
        ' filter expression.
        drBezeichnung = dtBezeichung.Select("Relation='" & Replace(Relation, "'", "''") & "'")

        If drBezeichnung.Length > 0 Then
            drFound = drBezeichnung(0)
            Return drFound("Bezeichnung")
        Else
            Return " "
        End If

    End Function

    ''' <summary>
    ''' Binds cmbIDStrassenkategorie to a new in-memory table of three fixed categories with Int16
    ''' keys 1 to 3. The box shows the name, returns the key as SelectedValue and starts on key 1.
    ''' </summary>
    Public Sub subDropDownStrassenkategorie()

        Dim drStrassenkategorie As DataRow
        Dim dvwStrassenkategorie As DataView

        Dim dtStrassenkategorie As New DataTable
        dtStrassenkategorie.Columns.Add("IDStrassenkategorie", Type.GetType("System.Int16"))
        dtStrassenkategorie.Columns.Add("Strassenkategorie", Type.GetType("System.String"))

        ' Items.Clear removes entries added directly; once DataSource is set, the entries come
        ' only from the bound view.
        cmbIDStrassenkategorie.Items.Clear()

        'Einfügen von 1
        drStrassenkategorie = dtStrassenkategorie.NewRow
        ' Each row joins the table before its values are set, with BeginEdit and EndEdit around
        ' the assignments.
        dtStrassenkategorie.Rows.Add(drStrassenkategorie)
        drStrassenkategorie.BeginEdit()
        drStrassenkategorie("IDStrassenkategorie") = 1
        drStrassenkategorie("Strassenkategorie") = "Hauptverkehrsstraße"
        drStrassenkategorie.EndEdit()
        drStrassenkategorie = Nothing

        'Einfügen von 2
        drStrassenkategorie = dtStrassenkategorie.NewRow
        dtStrassenkategorie.Rows.Add(drStrassenkategorie)
        drStrassenkategorie.BeginEdit()
        drStrassenkategorie("IDStrassenkategorie") = 2
        drStrassenkategorie("Strassenkategorie") = "Regionale Straße mit größerer Verkehrsbedeutung"
        drStrassenkategorie.EndEdit()
        drStrassenkategorie = Nothing

        'Einfügen von 3
        drStrassenkategorie = dtStrassenkategorie.NewRow
        dtStrassenkategorie.Rows.Add(drStrassenkategorie)
        drStrassenkategorie.BeginEdit()
        drStrassenkategorie("IDStrassenkategorie") = 3
        drStrassenkategorie("Strassenkategorie") = "Regionale Straße mit geringerer Verkehrsbedeutung"
        drStrassenkategorie.EndEdit()
        drStrassenkategorie = Nothing

        ' The DefaultView sorted by key is bound instead of the table, so entries appear in key
        ' order whatever the insertion order.
        dvwStrassenkategorie = dtStrassenkategorie.DefaultView
        dvwStrassenkategorie.Sort = "IDStrassenkategorie"
        cmbIDStrassenkategorie.DataSource = dvwStrassenkategorie
        cmbIDStrassenkategorie.DisplayMember = "Strassenkategorie"
        cmbIDStrassenkategorie.ValueMember = "IDStrassenkategorie"
        cmbIDStrassenkategorie.SelectedValue = 1

    End Sub

    ''' <summary>
    ''' Binds cmbVP to eight fixed entries from 30 to 100 in steps of ten, each with an Int16 key
    ''' and the same number as display text. The entries are sorted by key and preselected at 100.
    ''' </summary>
    Public Sub subDropDownVP()

        Dim drVP As DataRow
        Dim dvwVP As DataView

        Dim dtVP As New DataTable
        dtVP.Columns.Add("IDVP", Type.GetType("System.Int16"))
        dtVP.Columns.Add("VP", Type.GetType("System.String"))

        cmbVP.Items.Clear()

        'Einfügen von 30
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 30
        drVP("VP") = "30"
        drVP.EndEdit()
        drVP = Nothing

        'Einfügen von 40
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 40
        drVP("VP") = "40"
        drVP.EndEdit()
        drVP = Nothing

        'Einfügen von 50
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 50
        drVP("VP") = "50"
        drVP.EndEdit()
        drVP = Nothing

        'Einfügen von 60
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 60
        drVP("VP") = "60"
        drVP.EndEdit()
        drVP = Nothing

        'Einfügen von 70
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 70
        drVP("VP") = "70"
        drVP.EndEdit()
        drVP = Nothing

        'Einfügen von 80
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 80
        drVP("VP") = "80"
        drVP.EndEdit()
        drVP = Nothing

        'Einfügen von 90
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 90
        drVP("VP") = "90"
        drVP.EndEdit()
        drVP = Nothing

        'Einfügen von 100
        drVP = dtVP.NewRow
        dtVP.Rows.Add(drVP)
        drVP.BeginEdit()
        drVP("IDVP") = 100
        drVP("VP") = "100"
        drVP.EndEdit()
        drVP = Nothing

        dvwVP = dtVP.DefaultView
        dvwVP.Sort = "IDVP"
        cmbVP.DataSource = dvwVP
        cmbVP.DisplayMember = "VP"
        cmbVP.ValueMember = "IDVP"
        ' 100 is the last of the eight entries, so the box opens at the highest value.
        cmbVP.SelectedValue = 100

    End Sub

End Class
