' Binds the Leistungsfaehigkeit result table to two read-only grids and reacts to user edits in
' the dgListe, dgBemessungGesamt and dgBemessungDetail grids. Every edit handler first checks
' bolAufbau, does nothing while it is set, and otherwise enables butSchreiben and ends by calling
' MakeErgebnisDaten to rebuild the result data. Edits in the total grid are first passed to
' MakeBemessungGesamtCalc, which writes the entered count into the matching KnotenKreisRelationen
' row. Edits in the detail grid are first passed to MakeBemessungDetailCalc. ListfillErgebnis then
' lays out both result grids over the same DataView, and the InitializeLayout handlers supply the
' shared read-only grid behaviour.
Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

#Region " Ergebnis anzeigen "

    ''' <summary>
    ''' Binds both result grids to the Leistungsfaehigkeit table and sets their columns: dgErgebnis
    ''' shows every result column except LFQA and Bemerkung, and dgErgebnis2 shows only IDArm,
    ''' ArmName and Bemerkung. The column keys used below must exist in that table, because the grid
    ''' bands build their columns from the bound data source.
    ''' </summary>
    Private Sub ListfillErgebnis(ByVal intAnzahlNeu As Int16)

        ' The sort is set on the table's DefaultView, so both grids list the rows by arm.
        ' AcceptChanges then marks every row as unchanged, which discards any pending row states
        ' in this table.
        dsErgebnis.Tables("Leistungsfaehigkeit").DefaultView.Sort = "IDArm"
        dsErgebnis.Tables("Leistungsfaehigkeit").AcceptChanges()
        ' Both grids share one DataView object, so they always show the same rows in the same
        ' order. Assigning the DataSource raises each grid's InitializeLayout handler.
        dgErgebnis.DataSource = dsErgebnis.Tables("Leistungsfaehigkeit").DefaultView
        dgErgebnis2.DataSource = dsErgebnis.Tables("Leistungsfaehigkeit").DefaultView

        'Formatieren der Listen

        With dgErgebnis.DisplayLayout.Bands(0)
            ' Users cannot move, swap, resize or group columns. The fixed widths set further down
            ' therefore stay as given.
            .Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed 'Spaltenposition können nicht geändert werden
            .Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
            .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
            .Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.False
            ' Headers show images rather than text, and header text is not wrapped. Two header
            ' lines give the header images room.
            .ColHeaderLines = 2
            ' A header click is set to select, but SelectTypeCol None allows no column selection.
            ' A header click therefore selects nothing.
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            .Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        End With

        ' The same band restrictions as for dgErgebnis, applied to the second grid.
        With dgErgebnis2.DisplayLayout.Bands(0)
            .Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed 'Spaltenposition können nicht geändert werden
            .Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
            .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
            .Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 2
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            .Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        End With

        ' Column objects are looked up by key in band 0. Renaming a column in the table requires
        ' the same change to the keys here.
        Dim GridColumn As Infragistics.Win.UltraWinGrid.ColumnsCollection = dgErgebnis.DisplayLayout.Bands(0).Columns

        ' The caption is cleared so that only the resource image identifies the column.
        GridColumn("IDArm").Header.Caption = ""
        GridColumn("IDArm").Header.Appearance.Image = My.Resources.tabArm
        GridColumn("IDArm").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("IDArm").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("ArmName").Header.Caption = ""
        GridColumn("ArmName").Header.Appearance.Image = My.Resources.tabBezeichnung
        GridColumn("ArmName").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("ArmName").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFQE").Header.Caption = ""
        GridColumn("LFQE").Header.Appearance.Image = My.Resources.tabQE
        GridColumn("LFQE").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFQE").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFQFG").Header.Caption = ""
        GridColumn("LFQFG").Header.Appearance.Image = My.Resources.tabQFG
        GridColumn("LFQFG").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFQFG").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFQK").Header.Caption = ""
        GridColumn("LFQK").Header.Appearance.Image = My.Resources.tabQK
        GridColumn("LFQK").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFQK").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFLE").Header.Caption = ""
        GridColumn("LFLE").Header.Appearance.Image = My.Resources.tabLE
        GridColumn("LFLE").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFLE").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFLA").Header.Caption = ""
        GridColumn("LFLA").Header.Appearance.Image = My.Resources.tabLA
        GridColumn("LFLA").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFLA").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFR").Header.Caption = ""
        GridColumn("LFR").Header.Appearance.Image = My.Resources.tabR
        GridColumn("LFR").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFR").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFg").Header.Caption = ""
        GridColumn("LFg").Header.Appearance.Image = My.Resources.tabKg
        GridColumn("LFg").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFg").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        GridColumn("LFg").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        ' The values are shown with two decimals, for example 1.5 appears as "1.50".
        GridColumn("LFg").Format = "#0.00"

        GridColumn("LFw").Header.Caption = ""
        GridColumn("LFw").Header.Appearance.Image = My.Resources.tabKw
        GridColumn("LFw").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        ' The values are shown rounded to whole numbers, for example 12.6 appears as "13" and 0.4
        ' as "0".
        GridColumn("LFw").Format = "#0"

        GridColumn("LFQUAL").Header.Caption = ""
        GridColumn("LFQUAL").Header.Appearance.Image = My.Resources.tabQualitaet
        GridColumn("LFQUAL").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFQUAL").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFN95").Header.Caption = ""
        GridColumn("LFN95").Header.Appearance.Image = My.Resources.tabLST95
        GridColumn("LFN95").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFN95").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn("LFN99").Header.Caption = ""
        GridColumn("LFN99").Header.Appearance.Image = My.Resources.tabLST99
        GridColumn("LFN99").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFN99").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        ' The arm name is left-aligned because it holds text of varying length. All numeric
        ' columns are centred.
        GridColumn("IDArm").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("ArmName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        GridColumn("LFQE").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFQFG").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFQK").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFLE").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFLA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFR").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFg").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFw").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFQUAL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFN95").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn("LFN99").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Fixed headers take effect because UseFixedHeaders is set in InitializeLayout. Every
        ' visible column of dgErgebnis is pinned against horizontal scrolling, and the Button
        ' indicator shows the pin button in the header.
        GridColumn("IDArm").Header.Fixed = True
        GridColumn("IDArm").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("ArmName").Header.Fixed = True
        GridColumn("ArmName").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFQE").Header.Fixed = True
        GridColumn("LFQE").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFQFG").Header.Fixed = True
        GridColumn("LFQFG").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFQK").Header.Fixed = True
        GridColumn("LFQK").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFLE").Header.Fixed = True
        GridColumn("LFLE").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFLA").Header.Fixed = True
        GridColumn("LFLA").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFR").Header.Fixed = True
        GridColumn("LFR").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFg").Header.Fixed = True
        GridColumn("LFg").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFw").Header.Fixed = True
        GridColumn("LFw").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFQUAL").Header.Fixed = True
        GridColumn("LFQUAL").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFN95").Header.Fixed = True
        GridColumn("LFN95").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn("LFN99").Header.Fixed = True
        GridColumn("LFN99").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        ' The visible widths add up to 40+200+6×70+40+40+85+70+70 = 965 pixels. Column sizing is
        ' disabled, so this is the total width the grid needs.
        GridColumn("IDArm").Width = 40
        GridColumn("ArmName").Width = 200
        GridColumn("LFQE").Width = 70
        GridColumn("LFQFG").Width = 70
        GridColumn("LFQK").Width = 70
        GridColumn("LFLE").Width = 70
        GridColumn("LFLA").Width = 70
        GridColumn("LFR").Width = 70
        GridColumn("LFg").Width = 40
        GridColumn("LFw").Width = 40
        GridColumn("LFQUAL").Width = 85
        GridColumn("LFN95").Width = 70
        GridColumn("LFN99").Width = 70

        ' LFQA and Bemerkung stay in the shared view but are not shown here. Bemerkung is
        ' displayed in dgErgebnis2 instead.
        GridColumn("LFQA").Hidden = True
        GridColumn("Bemerkung").Hidden = True

        ' The second grid uses the same view but hides every result value. This leaves the arm
        ' number, the arm name and the remark.
        Dim GridColumn2 As Infragistics.Win.UltraWinGrid.ColumnsCollection = dgErgebnis2.DisplayLayout.Bands(0).Columns

        GridColumn2("IDArm").Hidden = False
        GridColumn2("ArmName").Hidden = False
        GridColumn2("LFQE").Hidden = True
        GridColumn2("LFQFG").Hidden = True
        GridColumn2("LFQK").Hidden = True
        GridColumn2("LFLE").Hidden = True
        GridColumn2("LFLA").Hidden = True
        GridColumn2("LFR").Hidden = True
        GridColumn2("LFg").Hidden = True
        GridColumn2("LFw").Hidden = True
        GridColumn2("LFQUAL").Hidden = True
        GridColumn2("LFN95").Hidden = True
        GridColumn2("LFN99").Hidden = True
        GridColumn2("LFQA").Hidden = True
        GridColumn2("Bemerkung").Hidden = False

        GridColumn2("IDArm").Header.Caption = ""
        GridColumn2("IDArm").Header.Appearance.Image = My.Resources.tabArm
        GridColumn2("IDArm").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn2("IDArm").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn2("ArmName").Header.Caption = ""
        GridColumn2("ArmName").Header.Appearance.Image = My.Resources.tabBezeichnung
        GridColumn2("ArmName").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn2("ArmName").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn2("Bemerkung").Header.Caption = ""
        GridColumn2("Bemerkung").Header.Appearance.Image = My.Resources.tabBemerkung
        GridColumn2("Bemerkung").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        GridColumn2("Bemerkung").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        GridColumn2("IDArm").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        GridColumn2("ArmName").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        GridColumn2("Bemerkung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        ' The remark text is shown in bold in every row.
        GridColumn2("Bemerkung").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        GridColumn2("IDArm").Header.Fixed = True
        GridColumn2("IDArm").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn2("ArmName").Header.Fixed = True
        GridColumn2("ArmName").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        ' The three visible columns are pinned like those of the first grid. Their widths add up
        ' to 640 pixels.
        GridColumn2("Bemerkung").Header.Fixed = True
        GridColumn2("Bemerkung").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        GridColumn2("IDArm").Width = 40
        GridColumn2("ArmName").Width = 200
        GridColumn2("Bemerkung").Width = 400

    End Sub

    ''' <summary>
    ''' Runs when dgErgebnis gets its data source. It makes the grid a single-band, read-only list
    ''' in which at most one row can be selected and no group-by box or row selectors are shown.
    ''' </summary>
    Private Sub dgErgebnis_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgErgebnis.InitializeLayout

        e.Layout.UseFixedHeaders = True
        e.Layout.GroupByBox.Hidden = True
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand

        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        e.Layout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        ' Together with SelectTypeRow Single, this limits the selection to exactly one row at a
        ' time.
        e.Layout.Override.MaxSelectedRows = 1

        ' Plain and alternate rows get slightly different background colours, so neighbouring rows
        ' can be told apart.
        e.Layout.Override.RowAppearance.BackColor = Color.FromArgb(245, 245, 245)
        e.Layout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(245, 245, 224)

    End Sub
    ''' <summary>
    ''' Applies the same read-only single-band layout and row colours to dgErgebnis2, so both result
    ''' grids behave alike.
    ''' </summary>
    Private Sub dgErgebnis2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgErgebnis2.InitializeLayout

        e.Layout.UseFixedHeaders = True
        e.Layout.GroupByBox.Hidden = True
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand

        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        e.Layout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.MaxSelectedRows = 1

        e.Layout.Override.RowAppearance.BackColor = Color.FromArgb(245, 245, 245)
        e.Layout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(245, 245, 224)

    End Sub

#End Region

#Region " dgListe "

    ''' <summary>
    ''' Runs after a cell value in dgListe has been committed. While bolAufbau is set, the edit does
    ''' not enable the write button or trigger any recalculation.
    ''' </summary>
    Private Sub dgListe_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgListe.AfterCellUpdate

        If Not bolAufbau Then
            butSchreiben.Enabled = True
            dgListeMakeFormat()

            ' The grid is formatted first, and then the result data is rebuilt from the changed
            ' input.
            MakeErgebnisDaten()
        End If

    End Sub

    ''' <summary>
    ''' Runs while a cell in dgListe is being edited, before its value is committed. For that reason
    ''' it reads e.Cell.Text rather than the cell's value.
    ''' </summary>
    Private Sub dgListe_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgListe.CellChange

        Dim intCol As Integer = e.Cell.Column.Index


        ' Only column index 2 is handled, and only the text "Ja" triggers an action. Any other
        ' choice leaves cell 3 as it was.
        If intCol = 2 Then
            If e.Cell.Text = "Ja" Then
                ' Cell 3 of the same row takes over the colour, activation and
                ' IgnoreRowColActivation of cell 2. This makes it editable in the same way as cell
                ' 2.
                dgListe.Rows(e.Cell.Row.Index).Cells(3).Appearance.BackColor = dgListe.Rows(e.Cell.Row.Index).Cells(2).Appearance.BackColor
                dgListe.Rows(e.Cell.Row.Index).Cells(3).Activation = dgListe.Rows(e.Cell.Row.Index).Cells(2).Activation
                dgListe.Rows(e.Cell.Row.Index).Cells(3).IgnoreRowColActivation = dgListe.Rows(e.Cell.Row.Index).Cells(2).IgnoreRowColActivation
                ' The edited row and its cell 3 become active, so the following EnterEditMode
                ' action applies to that cell.
                dgListe.ActiveRow = e.Cell.Row
                dgListe.ActiveCell = dgListe.Rows(e.Cell.Row.Index).Cells(3)
                ' Puts cell 3 into edit mode straight away, so the user can type the value that
                ' goes with "Ja". The two False arguments pass no Shift or Ctrl state.
                dgListe.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            End If
        End If

    End Sub
    Private Sub dgListe_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles dgListe.BeforeCellUpdate

    End Sub
#End Region

#Region " dgBemessungGesamt "

    ''' <summary>
    ''' Runs after a cell in the total matrix grid has been committed. It stores the new count for
    ''' the arm pair and then rebuilds the results.
    ''' </summary>
    Private Sub dgBemessungGesamt_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgBemessungGesamt.AfterCellUpdate

        If Not bolAufbau Then
            butSchreiben.Enabled = True

            ' The grid position maps to the arm pair: row index + 1 is the from-arm and column
            ' index − 1 is the to-arm, because column 0 holds no arm. Row 2, column 2 therefore
            ' means arm 3 to arm 1. Inserting or reordering columns shifts every mapping. An emptied
            ' cell (the editor is Nullable) counts as 0 vehicles, as in the detail grid.
            MakeBemessungGesamtCalc(If(IsDBNull(e.Cell.Value), 0, e.Cell.Value), e.Cell.Row.Index + 1, e.Cell.Column.Index - 1)
            MakeErgebnisDaten()
        End If

    End Sub
    ''' <summary>
    ''' Does nothing when optFahrzeugeingabe1 is checked. Otherwise it finds the
    ''' KnotenKreisRelationen row for the pair intVon to intBis and stores the whole count as
    ''' RXFahrzeug together with a rounded RXQE value. It can also write the count back into the
    ''' KreisBemessungGesamt table.
    ''' </summary>
    Private Sub MakeBemessungGesamtCalc(ByVal intWert As Long, ByVal intVon As Long, ByVal intBis As Long)
        ' Kreisverkehr
        ' Umrechnung der Koeffizienten in Faktoren PKW und LKW
        ' Schreiben der werte in den dataset "KnotenKreisRelationen"

        If Me.optFahrzeugeingabe1.Checked = True Then Exit Sub


        ' The filter is built from two numbers, so IDArmVon and IDArmZu must be numeric columns.
        ' Only the first matching row is used.
        Dim Drowret() As DataRow = dsKnoten.Tables("KnotenKreisRelationen").Select("IDArmVon = " & intVon & " AND IDArmZu = " & intBis)
        Dim dRow As DataRow
        Dim dblSum As Long = 0
        Dim dblQE As Long = 0

        ' If no relation row exists for the pair, nothing is stored and the total table is left
        ' unchanged.
        If Drowret.Length > 0 Then

            dRow = Drowret(0)
            ' Every per-class count is set to zero, so the relation then holds only the total
            ' vehicle count.
            dRow.Item("RXFahrrad") = 0
            dRow.Item("RXKFZeinspurig") = 0
            dRow.Item("RXPKW") = 0
            dRow.Item("RXLKW") = 0
            dRow.Item("RXLKWlang") = 0

            dblSum = intWert
            ' The factor text is converted implicitly, using the current culture, before the
            ' multiplication. Math.Round rounds halves to even: 5 vehicles × 1.5 gives 7.5, which
            ' becomes 8, while 3 × 1.5 gives 4.5, which becomes 4.
            dblQE = Math.Round(dblSum * txtFahrzeug.Text)

            dRow.Item("RXFahrzeug") = dblSum
            dRow.Item("RXQE") = dblQE

            ' Accepting the changes marks the edited row as unchanged. Later code cannot tell from
            ' the row state that this row was changed.
            dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()

            ' With a factor of 1, for example 10 × 1 = 10, the write-back is skipped. With a
            ' factor of 2, RXQE becomes 20, which differs from 10, and the entered 10 is written
            ' into column Arm plus intBis of the row whose IDPos equals intVon.
            If dblQE <> intWert Then
                ' Test ob Korrektur nötig
                ' C1-Report muß der Double-Wert übergeben werben
                Drowret = dsBemessungGesamt.Tables("KreisBemessungGesamt").Select("IDPos = " & intVon)
                ' The write-back happens only when a total row exists for the from-arm. That row's
                ' changes are then accepted as well.
                If Drowret.Length > 0 Then
                    dRow = Drowret(0)
                    dRow.Item("Arm" & intBis.ToString) = dblSum
                    dsBemessungGesamt.Tables("KreisBemessungGesamt").AcceptChanges()
                End If
            End If

        End If

    End Sub

#End Region

#Region " dgBemessungDetail "

    ''' <summary>
    ''' Runs once a whole row of the detail grid has been committed, not after each cell. This way
    ''' all of the row's values are in place before the calculation runs.
    ''' </summary>
    Private Sub dgBemessungDetail_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles dgBemessungDetail.AfterRowUpdate

        If Not bolAufbau Then
            butSchreiben.Enabled = True

            ' The value of the row's first cell is passed to MakeBemessungDetailCalc, and then the
            ' results are rebuilt as for the other grids.
            MakeBemessungDetailCalc(e.Row.Cells.Item(0).Value)
            MakeErgebnisDaten()
        End If

    End Sub
#End Region

End Class
