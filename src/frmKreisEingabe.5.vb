' Keeps the arm data, the turning-relation data and the result rows of dsKnoten and dsErgebnis in
' step with an arm count of at most 8, and sets up the grid dgBemessungDetail that edits the
' relations. When the count changes, makeAnzahlData first adds or deletes arm rows, then
' makeAnzahlDataDetail does the same for every from/to pair and renumbers IDPos. The rebuild then
' continues through the totals, the write-back of kept volumes, the grid format, MakeErgebnisRows,
' ListfillErgebnis and MakeErgebnisDaten, in that order. ListfillBemessungDetail binds the
' relation table's default view, sorted by IDPos, so the grid shows rows in the order
' makeAnzahlDataDetail assigns.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

#Region " dataset erzeugen, laden: NewDataset, loadDataset "

#End Region

#Region " Liste Detail_Relationen FLL1, FLL2..."

#Region "  Daten laden: ListFillBemessungDetail"
    ''' <summary>
    ''' Binds the relation table to dgBemessungDetail, then fixes the header images, widths, editors
    ''' and read-only columns. It sets the visibility of the vehicle-class columns from
    ''' optFahrzeugeingabe1, so calling it again after that option changes switches the visible
    ''' columns.
    ''' </summary>
    Private Sub ListfillBemessungDetail()

        ' Sorting by IDPos makes the grid follow the numbering from makeAnzahlDataDetail: per
        ' from-arm, the higher to-arms, then the lower ones, then the arm to itself.
        dsKnoten.Tables("KnotenKreisRelationen").DefaultView.Sort = "IDPos"

        ' All rows are marked unchanged before the view is handed to the grid.
        dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()
        dgBemessungDetail.DataSource = dsKnoten.Tables("KnotenKreisRelationen").DefaultView

        ' Cell edits reach the bound view when the user leaves the row or the grid loses focus,
        ' not on every keystroke.
        dgBemessungDetail.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Dim clmCol As Infragistics.Win.UltraWinGrid.ColumnsCollection

        With dgBemessungDetail.DisplayLayout.Bands(0)
            .Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
            .Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
            .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
            .Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 2
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            .Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        End With

        ' Only the arm and vehicle-class columns get fixed widths; RXQE keeps the grid's default
        ' width.
        clmCol = dgBemessungDetail.DisplayLayout.Bands(0).Columns
        clmCol("IDArmVon").Width = 40
        clmCol("IDArmZu").Width = 40
        clmCol("RXFahrrad").Width = 70
        clmCol("RXKFZeinspurig").Width = 70
        clmCol("RXPKW").Width = 70
        clmCol("RXLKW").Width = 70
        clmCol("RXLKWlang").Width = 70
        clmCol("RXFahrzeug").Width = 70

        ' IDPos is only the ordering key of the default view, so the user never sees or edits it.
        clmCol("IDPos").Hidden = True


        'bei Kopfzeile Zuweisung eines Bildes
        clmCol("IDArmVon").Header.Caption = ""
        clmCol("IDArmVon").Header.Appearance.Image = My.Resources.Resources.tabVon
        clmCol("IDArmVon").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("IDArmVon").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("IDArmZu").Header.Caption = ""
        clmCol("IDArmZu").Header.Appearance.Image = My.Resources.Resources.tabZu
        clmCol("IDArmZu").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("IDArmZu").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("RXFahrrad").Header.Caption = ""
        clmCol("RXFahrrad").Header.Appearance.Image = My.Resources.Resources.tabFahrrad
        clmCol("RXFahrrad").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXFahrrad").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("RXKFZeinspurig").Header.Caption = ""
        clmCol("RXKFZeinspurig").Header.Appearance.Image = My.Resources.Resources.tabEinSpKFZ
        clmCol("RXKFZeinspurig").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXKFZeinspurig").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("RXPKW").Header.Caption = ""
        clmCol("RXPKW").Header.Appearance.Image = My.Resources.Resources.tabPKW
        clmCol("RXPKW").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXPKW").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("RXLKW").Header.Caption = ""
        clmCol("RXLKW").Header.Appearance.Image = My.Resources.Resources.tabLKW
        clmCol("RXLKW").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXLKW").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("RXLKWlang").Header.Caption = ""
        clmCol("RXLKWlang").Header.Appearance.Image = My.Resources.Resources.tabLKWAH
        clmCol("RXLKWlang").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXLKWlang").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("RXFahrzeug").Header.Caption = ""
        clmCol("RXFahrzeug").Header.Appearance.Image = My.Resources.Resources.tabFZAllg
        clmCol("RXFahrzeug").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXFahrzeug").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        ' RXQE gets a header image like the others, although it is never hidden and never editable
        ' here.
        clmCol("RXQE").Header.Caption = ""
        clmCol("RXQE").Header.Appearance.Image = My.Resources.Resources.tabQE
        clmCol("RXQE").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXQE").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmCol("IDArmVon").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("IDArmZu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXFahrrad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXKFZeinspurig").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXPKW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXLKW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXLKWlang").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXFahrzeug").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        clmCol("RXQE").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' All seven value columns share the one txiInput editor, so changing its settings affects
        ' every one of them, including the read-only RXQE.
        clmCol("RXFahrrad").EditorComponent = txiInput
        clmCol("RXKFZeinspurig").EditorComponent = txiInput
        clmCol("RXPKW").EditorComponent = txiInput
        clmCol("RXLKW").EditorComponent = txiInput
        clmCol("RXLKWlang").EditorComponent = txiInput
        clmCol("RXFahrzeug").EditorComponent = txiInput
        clmCol("RXQE").EditorComponent = txiInput

        ' The from/to pair identifies the relation row and RXQE is not entered by hand, so these
        ' three columns stay read-only.
        clmCol("IDArmVon").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        clmCol("IDArmZu").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        clmCol("RXQE").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        ' Fixed headers take effect only because the InitializeLayout handler sets UseFixedHeaders
        ' to True.
        clmCol("IDArmVon").Header.Fixed = True
        clmCol("IDArmVon").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("IDArmZu").Header.Fixed = True
        clmCol("IDArmZu").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("RXFahrrad").Header.Fixed = True
        clmCol("RXFahrrad").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("RXKFZeinspurig").Header.Fixed = True
        clmCol("RXKFZeinspurig").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("RXPKW").Header.Fixed = True
        clmCol("RXPKW").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("RXLKW").Header.Fixed = True
        clmCol("RXLKW").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("RXLKWlang").Header.Fixed = True
        clmCol("RXLKWlang").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("RXFahrzeug").Header.Fixed = True
        clmCol("RXFahrzeug").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        clmCol("RXQE").Header.Fixed = True
        clmCol("RXQE").Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button

        ' In the first input mode each vehicle class is entered on its own and RXFahrzeug is
        ' read-only. In the other mode the classes are hidden and RXFahrzeug is entered directly.
        ' Both branches set every flag, so either mode fully overrides the other.
        If optFahrzeugeingabe1.Checked = True Then
            clmCol("RXFahrrad").Hidden = False
            clmCol("RXKFZeinspurig").Hidden = False
            clmCol("RXPKW").Hidden = False
            clmCol("RXLKW").Hidden = False
            clmCol("RXLKWlang").Hidden = False
            clmCol("RXFahrzeug").Hidden = False
            clmCol("RXFahrzeug").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Else
            clmCol("RXFahrrad").Hidden = True
            clmCol("RXKFZeinspurig").Hidden = True
            clmCol("RXPKW").Hidden = True
            clmCol("RXLKW").Hidden = True
            clmCol("RXLKWlang").Hidden = True
            clmCol("RXFahrzeug").Hidden = False
            clmCol("RXFahrzeug").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        End If

    End Sub
    ''' <summary>
    ''' Grid-wide behaviour for the relation grid: one row selected at a time, and no adding or
    ''' deleting of rows. Only makeAnzahlDataDetail changes which relation rows exist; the user can
    ''' change only cell values.
    ''' </summary>
    Private Sub dgBemessungDetail_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgBemessungDetail.InitializeLayout
        e.Layout.UseFixedHeaders = True
        e.Layout.GroupByBox.Hidden = True
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.Override.RowSelectors = DefaultableBoolean.False
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        e.Layout.Override.AllowDelete = DefaultableBoolean.False
        e.Layout.Override.AllowUpdate = DefaultableBoolean.True
        e.Layout.Override.MaxSelectedRows = 1
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        ' The two back colours alternate from row to row, which keeps the from/to blocks readable.
        e.Layout.Override.RowAppearance.BackColor = System.Drawing.Color.FromArgb(245, 245, 245)
        e.Layout.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.FromArgb(245, 245, 224)
    End Sub
#End Region

#Region "  makeAnzahlData: Detail "
    ''' <summary>
    ''' Adapts the arm table from intAnzahAlt to intAnzahlNeu arms and then runs the whole dependent
    ''' rebuild. Arm IDs are checked from 1 to 8 only, so a count above 8 adds arms only up to 8.
    ''' For example, going from 3 to 5 adds IDArm 4 and 5 with an empty name and zero pedestrian
    ''' values. Going from 5 to 3 deletes IDArm 4 and 5.
    ''' </summary>
    Private Sub makeAnzahlData(ByVal intAnzahAlt As Short, ByVal intAnzahlNeu As Short)

        'KnotenKreisArme
        Dim row As DataRow
        Dim select_row() As DataRow
        Dim select_string As String
        Dim intCounter As Short

        ' With an unchanged count nothing is rebuilt, so results and selections stay as they are.
        If intAnzahAlt = intAnzahlNeu Then Exit Sub

        For intCounter = 1 To 8

            select_string = "IDArm=" & intCounter
            select_row = dsKnoten.Tables("KnotenKreisArme").Select(select_string)

            If select_row.Length > 0 Then
                If intCounter > intAnzahlNeu Then
                    ' Only the first matching row is deleted; any further row with the same IDArm
                    ' would stay.
                    row = select_row(0)
                    row.Delete()
                End If
            Else
                If intCounter <= intAnzahlNeu Then
                    row = dsKnoten.Tables("KnotenKreisArme").NewRow
                    row.BeginEdit()
                    row.Item("IDArm") = intCounter
                    row.Item("ArmName") = ""
                    row.Item("ArmFussgaenger") = 0
                    row.Item("ArmFussgaengerQFG") = 0
                    row.EndEdit()
                    dsKnoten.Tables("KnotenKreisArme").Rows.Add(row)
                End If
            End If

            ' AcceptChanges after each step removes deleted rows from the table for good and marks
            ' added rows unchanged, so no pending state is left for later steps.
            dsKnoten.Tables("KnotenKreisArme").AcceptChanges()

        Next intCounter

        ' The relations must match the new arm count before the totals are rebuilt from them with
        ' ListfillBemessungGesamt.
        makeAnzahlDataDetail(intAnzahAlt, intAnzahlNeu)
        ListfillBemessungGesamt(intAnzahlNeu)
        ' The rebuilt matrix starts with zeros; the kept relations' volumes go back into it.
        MakeWriteBackAllBemessungGesamt()
        ' Reformatting runs after the totals are rebuilt and filled back in.
        dgListeMakeFormat()
        'zuerst die Ergebnistabelle anpassen
        MakeErgebnisRows(intAnzahlNeu)
        'dann den Dataset
        ListfillErgebnis(intAnzahlNeu)
        ' Result data is computed only after the result rows and the result list match the new
        ' count.
        MakeErgebnisDaten()

        MakeSelectionClear(True, True, True, True)

    End Sub

#End Region

#Region "  makeAnzahlDataDetail: Detail "
    ''' <summary>
    ''' Checks every from/to pair from 1 to 8, including an arm to itself. It deletes pairs where
    ''' either arm is above the new count and adds missing pairs inside it with zero volumes. For
    ''' example, going from 2 to 3 arms keeps the four existing pairs and adds (1,3), (2,3), (3,1),
    ''' (3,2) and (3,3), giving 9 rows.
    ''' </summary>
    Private Sub makeAnzahlDataDetail(ByVal intAnzahAlt As Short, ByVal intAnzahlNeu As Short)


        'Daten ändern
        Dim row As DataRow
        Dim select_row() As DataRow
        Dim select_string As String
        Dim intCounter As Short
        Dim intCounterZeiger As Short

        If intAnzahAlt = intAnzahlNeu Then Exit Sub

        For intCounter = 1 To 8
            For intCounterZeiger = 1 To 8

                select_string = "IDArmVon=" & intCounter & " AND IDArmZu=" & intCounterZeiger
                select_row = dsKnoten.Tables("KnotenKreisRelationen").Select(select_string)

                If select_row.Length > 0 Then
                    If intCounter > intAnzahlNeu Or intCounterZeiger > intAnzahlNeu Then
                        row = select_row(0)
                        row.Delete()
                    End If
                Else
                    If intCounter <= intAnzahlNeu And intCounterZeiger <= intAnzahlNeu Then
                        row = dsKnoten.Tables("KnotenKreisRelationen").NewRow
                        row.BeginEdit()
                        ' New rows get IDPos 1 for now; the numbering pass below replaces it.
                        row.Item("IDPos") = 1
                        row.Item("IDArmVon") = intCounter
                        row.Item("IDArmZu") = intCounterZeiger
                        row.Item("RXFahrrad") = 0
                        row.Item("RXKFZeinspurig") = 0
                        row.Item("RXPKW") = 0
                        row.Item("RXLKW") = 0
                        row.Item("RXLKWlang") = 0
                        row.Item("RXFahrzeug") = 0
                        row.Item("RXQE") = 0
                        row.EndEdit()
                        dsKnoten.Tables("KnotenKreisRelationen").Rows.Add(row)
                    End If
                End If

                dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()

            Next intCounterZeiger

        Next intCounter

        ' IDPos is renumbered from 1 without gaps across all arms. For each from-arm, first the
        ' higher to-arms come in ascending order, then the lower ones, then the arm to itself.
        ' With 3 arms: 1→2=1, 1→3=2, 1→1=3, 2→3=4, 2→1=5, 2→2=6, 3→1=7, 3→2=8, 3→3=9.
        Dim intPos As Short
        intPos = 1
        For intCounter = 1 To 8

            select_string = "IDArmVon=" & intCounter & " AND IDArmZu > " & intCounter
            select_row = dsKnoten.Tables("KnotenKreisRelationen").Select(select_string, "IDArmVon, IDArmZu")
            For Each row In select_row
                row.BeginEdit()
                row.Item("IDPos") = intPos
                row.EndEdit()
                intPos = intPos + 1
            Next row

            'Daten von den Abbiegebeziehungen von unten auffüllen
            select_string = "IDArmVon=" & intCounter & " AND IDArmZu < " & intCounter
            select_row = dsKnoten.Tables("KnotenKreisRelationen").Select(select_string, "IDArmVon, IDArmZu")
            For Each row In select_row
                row.BeginEdit()
                row.Item("IDPos") = intPos
                row.EndEdit()
                intPos = intPos + 1
            Next row

            ' Commits the IDPos values set so far before the self-relation is numbered.
            dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()

            ' The filter compares two columns of the same row, so only the pair whose from-arm
            ' equals its to-arm is selected.
            select_string = "IDArmVon=" & intCounter & " AND (IDArmVon = IDArmZu)"
            select_row = dsKnoten.Tables("KnotenKreisRelationen").Select(select_string, "IDArmVon, IDArmZu")
            For Each row In select_row
                row.BeginEdit()
                row.Item("IDPos") = intPos
                row.EndEdit()
                intPos = intPos + 1
            Next row

            dsKnoten.Tables("KnotenKreisRelationen").AcceptChanges()

        Next intCounter


    End Sub
#End Region

#Region "  MakeErgebnisRows: Ergebniszeilen fixieren "
    ''' <summary>
    ''' Adapts the result table Leistungsfaehigkeit to intAnzahl arms, with the same add/delete
    ''' pattern over IDArm 1 to 8. The early exit compares only the row count, not which IDArm
    ''' values exist. New rows start with zero numbers and empty ArmName and LFQUAL. makeAnzahlData
    ''' calls this before ListfillErgebnis so the list is filled from rows that already match.
    ''' </summary>
    Private Sub MakeErgebnisRows(ByVal intAnzahl As Short)
        'Zeilen der Tabellenn anpassen
        If intAnzahl = dsErgebnis.Tables("Leistungsfaehigkeit").Rows.Count Then Exit Sub

        Dim row As DataRow
        Dim select_row() As DataRow
        Dim select_string As String
        Dim intCounter As Short

        For intCounter = 1 To 8

            select_string = "IDArm=" & intCounter
            select_row = dsErgebnis.Tables("Leistungsfaehigkeit").Select(select_string)

            If select_row.Length > 0 Then
                If intCounter > intAnzahl Then
                    row = select_row(0)
                    ' Deletes only the first row found for an arm above the new count.
                    row.Delete()
                End If
            Else
                If intCounter <= intAnzahl Then
                    row = dsErgebnis.Tables("Leistungsfaehigkeit").NewRow
                    row.BeginEdit()
                    row.Item("IDArm") = intCounter
                    row.Item("ArmName") = ""
                    row.Item("LFQE") = 0
                    row.Item("LFQFG") = 0
                    row.Item("LFQK") = 0
                    row.Item("LFLE") = 0
                    row.Item("LFLA") = 0
                    row.Item("LFR") = 0
                    row.Item("LFg") = 0
                    row.Item("LFw") = 0
                    row.Item("LFQUAL") = ""
                    row.Item("LFN95") = 0
                    row.Item("LFN99") = 0
                    row.EndEdit()
                    dsErgebnis.Tables("Leistungsfaehigkeit").Rows.Add(row)
                End If
            End If

            ' Committing after each arm leaves the table with no deleted or added rows pending
            ' before the result list is filled.
            dsErgebnis.Tables("Leistungsfaehigkeit").AcceptChanges()

        Next intCounter

    End Sub

#End Region

#End Region

End Class
