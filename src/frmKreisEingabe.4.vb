Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.Common
Imports Infragistics.Win.UltraWinEditors
Imports C1.C1Report

Partial Public Class frmKreisEingabe
    Inherits System.Windows.Forms.Form

#Region "Variablen"

#End Region

#Region "grundlegende Routinen"

    Private Sub Datenleeren()

        ' Value 0 selects the "K. A." entry of the arm-count list.
        cmbAnzahlRelationen.Value = 0
        optFahrzeugeingabe1.Checked = True

    End Sub

    Private Sub DropDownFillAnzahl()
        Dim dtrNewRow As DataRow
        Dim dtbDropDownList As New DataTable
        Dim i As Int16

        ' Int16 matches the Int16 values in the rows. Value 0 means no arm count ("K. A."), and 3
        ' to 6 are the allowed arm counts.
        dtbDropDownList.Columns.Add("intAnzahl", Type.GetType("System.Int16"))
        dtbDropDownList.Columns.Add("strAnzahl", Type.GetType("System.String"))

        Try
            'Datensatz anlegen
            dtrNewRow = dtbDropDownList.NewRow
            dtrNewRow.BeginEdit()
            dtrNewRow.Item("intAnzahl") = 0
            dtrNewRow.Item("strAnzahl") = "K. A."
            dtrNewRow.EndEdit()
            dtbDropDownList.Rows.Add(dtrNewRow)

            'Datensatz anlegen
            For i = 3 To 6

                dtrNewRow = dtbDropDownList.NewRow
                dtrNewRow.BeginEdit()
                dtrNewRow.Item("intAnzahl") = i
                dtrNewRow.Item("strAnzahl") = i.ToString
                dtrNewRow.EndEdit()
                dtbDropDownList.Rows.Add(dtrNewRow)
            Next
            'ComboBox füllen
            dtbDropDownList.DefaultView.Sort = "intAnzahl"

            dtbDropDownList.AcceptChanges()
            cmbAnzahlRelationen.Items.Clear()
            cmbAnzahlRelationen.DataSource = dtbDropDownList.DefaultView
            cmbAnzahlRelationen.DisplayMember = "strAnzahl"
            cmbAnzahlRelationen.ValueMember = "intAnzahl"

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally

        End Try

    End Sub


    ''' <summary>
    ''' Removes the node tables so they can be loaded again. AcceptChanges afterwards clears the row
    ''' states of the tables that remain.
    ''' </summary>
    Private Sub DBDatentableLeeren()
        Try

            ' Each Remove throws if its table is missing. The first missing table ends the
            ' sequence and shows the message, and any tables after it stay in the set.
            dsKnoten.Tables.Remove("tblKnotenVerkehrstrom")
            dsKnoten.Tables.Remove("tblKnotenPKWEinheit")
            dsKnoten.Tables.Remove("tblKnotenZeitluecke")
            dsKnoten.Tables.Remove("tblKnotenWartezeit")
            dsKnoten.Tables.Remove("tblKnotenVerzoegerung")
            dsKnoten.AcceptChanges()


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try

    End Sub

    Private Sub DatenlesenVGPKWEinheit()

        Dim dtrB As DataRow

        'S4: Pkw-Einheiten
        dtrB = dsKnoten.Tables("tblKnotenPKWEinheit").Rows(0)

        ' Val reads only "." as the decimal separator whatever the culture, so commas are swapped
        ' first. For example, "1,5" gives 1.5 and then "1.50" in the current culture's format. A
        ' DBNull field makes CType throw, and text Val cannot parse becomes 0.
        txtFahrrad.Text = Format(Val(Replace(CType(dtrB.Item("Fahrrad"), String), ",", ".")), "0.00")
        txtMotorrad.Text = Format(Val(Replace(CType(dtrB.Item("Motorrad"), String), ",", ".")), "0.00")
        txtPKW.Text = Format(Val(Replace(CType(dtrB.Item("PKW"), String), ",", ".")), "0.00")
        txtLKW.Text = Format(Val(Replace(CType(dtrB.Item("LKW"), String), ",", ".")), "0.00")
        txtLKWlang.Text = Format(Val(Replace(CType(dtrB.Item("LKWLang"), String), ",", ".")), "0.00")
        txtFahrzeug.Text = Format(Val(Replace(CType(dtrB.Item("Fahrzeug"), String), ",", ".")), "0.00")

    End Sub
    Private Sub DatenlesenVGWartezeit()

        Dim dtrB As DataRow

        dtrB = dsKnoten.Tables("tblKnotenWartezeit").Rows(0)
        ' Unlike the other values, Wartezeit is shown as stored, without the comma swap or
        ' two-decimal formatting.
        txtWartezeit.Text = CType(dtrB.Item("Wartezeit"), String)
        txtMueNull.Text = Format(Val(Replace(CType(dtrB.Item("MueNull"), String), ",", ".")), "0.00")
        txtQNull.Text = Format(Val(Replace(CType(dtrB.Item("QNull"), String), ",", ".")), "0.00")


    End Sub

    ''' <summary>
    ''' Fills the geometry grid first, then the detail tab.
    ''' </summary>
    Private Sub Listfill()

        ListfillLageGeo()
        ListfillBemessungDetail()

    End Sub

#End Region

#Region "Registerkarte Geometrie und SV-Kenngrößen"
    Private Sub ListfillLageGeo()

        'dgListe als Standard UltraGrid initialisiert
        'Diesem wird das Dataset zugewiesen

        dsKnoten.Tables("KnotenKreisArme").DefaultView.Sort = "IDArm, ArmName"
        ' AcceptChanges marks all rows as unchanged, so edits made before this point no longer
        ' show up as changes.
        dsKnoten.Tables("KnotenKreisArme").AcceptChanges()
        dgListe.DataSource = dsKnoten.Tables("KnotenKreisArme").DefaultView

        'Spalteneigenschaften setzen
        '----------------------------------------------------
        Dim clmX As Infragistics.Win.UltraWinGrid.ColumnsCollection

        'Damit andere Spaltennamen als wie in dsKnoten beim Auslesen aus der DB gesetzt angezeigt werden können
        'verändere ich die angezeigten Spaltenüberschriften mit .Header.Caption

        'Hier können einige Layouteigenschaften festgelegt werden:
        With dgListe.DisplayLayout.Bands(0)

            .Override.AllowColMoving = AllowColMoving.NotAllowed
            .Override.AllowColSwapping = AllowColSwapping.NotAllowed
            .Override.AllowColSizing = AllowColSizing.None
            .Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.False
            .ColHeaderLines = 2
            .Override.HeaderClickAction = HeaderClickAction.Select
            .Override.SelectTypeCol = SelectType.None
        End With

        'Damit ich weiterhin kein Backcolor extra Programmieren muss, kann das Backcolor der Zeilen bei der Initialisierung
        'wie in Excel alternierend eingestellt werden. Auch das sieht gut aus

        clmX = dgListe.DisplayLayout.Bands(0).Columns

        clmX("IDArm").Width = 40
        clmX("ArmName").Width = 200
        clmX("ArmFussgaenger").Width = 70
        clmX("ArmFussgaengerQFG").Width = 70

        'EditorTypeVergabe
        'Ist wichtig, da im Grid UltraEditors benutzt werden sollen
        '--------------------------------------------------
        clmX("ArmName").EditorComponent = Me.ultraTextEditor1
        clmX("ArmFussgaenger").EditorComponent = Me.ultraComboEditor1
        clmX("ArmFussgaengerQFG").EditorComponent = Me.txiInput

        'Inhalt der Liste für ultraComboEditor "Teilbarkeit" erzeugen und Defaultwerte
        '---------------------------------------------------

        Me.ultraComboEditor1.Items.Clear()
        ' Keys 0, 1 and 2 are the values stored in ArmFussgaenger. dgListeMakeFormat treats only 1
        ' as having pedestrians.
        Me.ultraComboEditor1.Items.Add(0, "k. A.")
        Me.ultraComboEditor1.Items.Add(1, "Ja")
        Me.ultraComboEditor1.Items.Add(2, "Nein")

        '________________________________________________________________________________
        'Ab hier spezifische Layouteigenschaften für die einzelnen Spalten
        '----------------------------------------------------------------------------------------------------

        clmX("IDArm").Header.Caption = ""
        ' The caption is empty and the header image alone labels the column.
        clmX("IDArm").Header.Appearance.Image = My.Resources.tabArm
        clmX("IDArm").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmX("IDArm").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmX("ArmName").Header.Caption = ""
        clmX("ArmName").Header.Appearance.Image = My.Resources.tabBezeichnung
        clmX("ArmName").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmX("ArmName").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmX("ArmFussgaenger").Header.Caption = ""
        clmX("ArmFussgaenger").Header.Appearance.Image = My.Resources.tabFussgaenger
        clmX("ArmFussgaenger").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmX("ArmFussgaenger").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        clmX("ArmFussgaengerQFG").Header.Caption = ""
        clmX("ArmFussgaengerQFG").Header.Appearance.Image = My.Resources.tabQFG
        clmX("ArmFussgaengerQFG").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        clmX("ArmFussgaengerQFG").Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        'Layout Spalten

        'Die Spalte "IDArm" dient als ID des Arms und soll deshalb nicht editierbar sein
        clmX("IDArm").CellActivation = Activation.NoEdit
        ' The ID column cannot be edited, because IDArm also sets the grid row position.
        clmX("IDArm").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

        clmX("IDArm").CellAppearance.TextHAlign = HAlign.Center
        clmX("ArmName").CellAppearance.TextHAlign = HAlign.Left
        clmX("ArmFussgaenger").CellAppearance.TextHAlign = HAlign.Center
        clmX("ArmFussgaengerQFG").CellAppearance.TextHAlign = HAlign.Center


        clmX("IDArm").Header.Fixed = True
        clmX("IDArm").Header.FixedHeaderIndicator = FixedHeaderIndicator.Button

        clmX("ArmName").Header.Fixed = True
        clmX("ArmName").Header.FixedHeaderIndicator = FixedHeaderIndicator.Button

        clmX("ArmFussgaenger").Header.Fixed = True
        clmX("ArmFussgaenger").Header.FixedHeaderIndicator = FixedHeaderIndicator.Button

        clmX("ArmFussgaengerQFG").Header.Fixed = True
        clmX("ArmFussgaengerQFG").Header.FixedHeaderIndicator = FixedHeaderIndicator.Button

        ' This must run after DataSource is set, because it indexes dgListe.Rows.
        dgListeMakeFormat()

    End Sub

    ''' <summary>
    ''' Sets which QFG cells can be edited, based on each arm's pedestrian value. It also writes the
    ''' QFG values back into the data rows.
    ''' </summary>
    Private Sub dgListeMakeFormat()

        Dim intIDArm As Int16
        Dim drwListe As DataRow

        'grid formatieren

        For Each drwListe In dsKnoten.Tables("KnotenKreisArme").Select("", "IDArm")

            intIDArm = CType(drwListe("IDArm"), Short)

            ' Only the value 1 ("Ja") keeps a QFG value, and a missing one defaults to 0. For
            ' DBNull, 0 ("k. A.") or 2 ("Nein"), QFG is set back to DBNull and the cell is locked
            ' and shown dark red.
            If Not IsDBNull(drwListe("ArmFussgaenger")) Then

                If drwListe("ArmFussgaenger") = 1 Then
                    If IsDBNull(drwListe("ArmFussgaengerQFG")) Then
                        drwListe("ArmFussgaengerQFG") = 0
                    End If
                    ' Grid row index is IDArm - 1, so IDArm values must run 1..n without gaps and
                    ' in the same order as the sorted view. Cells(3) is ArmFussgaengerQFG and
                    ' Cells(2) is ArmFussgaenger, so reordering the table columns breaks this.
                    ' With "Ja", the QFG cell copies the pedestrian cell's look and activation and
                    ' becomes editable like it.
                    dgListe.Rows(intIDArm - 1).Cells(3).Appearance.BackColor = dgListe.Rows(intIDArm - 1).Cells(2).Appearance.BackColor

                    dgListe.Rows(intIDArm - 1).Cells(3).Activation = dgListe.Rows(intIDArm - 1).Cells(2).Activation
                    dgListe.Rows(intIDArm - 1).Cells(3).IgnoreRowColActivation = dgListe.Rows(intIDArm - 1).Cells(2).IgnoreRowColActivation
                Else
                    drwListe("ArmFussgaengerQFG") = DBNull.Value
                    dgListe.Rows(intIDArm - 1).Cells(3).Appearance.BackColor = Color.DarkRed
                    dgListe.Rows(intIDArm - 1).Cells(3).Activation = Activation.NoEdit
                    dgListe.Rows(intIDArm - 1).Cells(3).IgnoreRowColActivation = True
                End If
            Else
                drwListe("ArmFussgaengerQFG") = DBNull.Value
                dgListe.Rows(intIDArm - 1).Cells(3).Appearance.BackColor = Color.DarkRed
                dgListe.Rows(intIDArm - 1).Cells(3).Activation = Activation.NoEdit
                dgListe.Rows(intIDArm - 1).Cells(3).IgnoreRowColActivation = True
            End If

        Next drwListe

    End Sub

    'dgListe-Eigenschaften setzen
    Private Sub dgListe_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgListe.InitializeLayout

        e.Layout.UseFixedHeaders = True
        e.Layout.GroupByBox.Hidden = True
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        e.Layout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.MaxSelectedRows = 1
        e.Layout.Override.CellClickAction = CellClickAction.Edit


        'Als Backcolor Variante --> 2 Farben alternativ
        e.Layout.Override.RowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))

        ' The second colour alternates with RowAppearance, so rows are striped without any per-row
        ' colour code.
        e.Layout.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(224, Byte), Integer))

        'Beide Farben sind recht hell für das UC; es kann aber auch schöner werden (z. B. mit ColorBrewer).

        'UltraGrid einen leeren Hintergrund zuweisen
        Dim dgListeapp As New Appearance()
        dgListeapp.BackColor = System.Drawing.Color.Transparent
        dgListeapp.BorderColor = System.Drawing.Color.Transparent
        dgListeapp.BorderColor2 = Color.Transparent
        dgListeapp.BorderColor3DBase = System.Drawing.Color.Transparent

        ' A transparent appearance lets the form background show where the grid has no rows.
        Me.dgListe.DisplayLayout.Appearance = dgListeapp


    End Sub
#End Region

#Region "Registerkarte Detaileingabe Bemessung"

    ''' <summary>
    ''' Rebuilds an intAnzahlNeu x intAnzahlNeu from/to matrix. There is one row per arm, plus
    ''' columns Arm1..ArmN, all starting at zero.
    ''' </summary>
    Private Sub ListfillBemessungGesamt(ByVal intAnzahlNeu As Int16)
        Dim clmX As ColumnsCollection
        Dim drwListe As DataRow
        Dim tblDT As DataTable
        Dim i, j, intSq As Int16


        'dgBemessungGesamt als Standard UltraGrid initialisiert
        'Diesem wird das Dataset zugewiesen

        dgBemessungGesamt.DataSource = Nothing

        ' Count 0 is the "K. A." entry. It leaves the grid unbound and does not touch the existing
        ' table.
        If intAnzahlNeu = 0 Then
            Exit Sub
        End If

        'Datatable mit dem Aufbau erzeugen
        '------------------------------------------------
        dsBemessungGesamt.Tables.Remove("KreisBemessungGesamt")
        dsBemessungGesamt.AcceptChanges()

        dsBemessungGesamt.Tables.Add("KreisBemessungGesamt")

        tblDT = dsBemessungGesamt.Tables("KreisBemessungGesamt")

        dsBemessungGesamt.Tables("KreisBemessungGesamt").Columns.Add("IDPos", Type.GetType("System.Int16")) 'Pos = Arm
        dsBemessungGesamt.Tables("KreisBemessungGesamt").Columns.Add("ArmName", Type.GetType("System.String")) 'Anzahl der Arme wird offen gelassen

        For i = CShort(1) To CShort(intAnzahlNeu)

            ' Column names "Arm1".."ArmN" are built the same way in the row loop and in the layout
            ' loop, so all three must stay in step.
            dsBemessungGesamt.Tables("KreisBemessungGesamt").Columns.Add("Arm" & i.ToString, Type.GetType("System.Int64"))

        Next

        dsBemessungGesamt.AcceptChanges()

        'Datensätze aufbauen
        For i = CShort(1) To CShort(intAnzahlNeu)

            drwListe = dsBemessungGesamt.Tables("KreisBemessungGesamt").NewRow()
            drwListe.BeginEdit()
            drwListe("IDPos") = i
            drwListe("ArmName") = "Arm " & CType(i, String)

            For j = CShort(1) To CShort(intAnzahlNeu)
                '--> Wenn ich hier später die KnotenID verwende, brauche ich den Datensatzpeudalgeorg nicht mit extra ID befrachten 
                'und Primärschlüssel hinzunehmen. Noch schicker wäre ein bindeanktiger Verweis, aber das haut jetzt nicht mehr hin
                drwListe("Arm" & j.ToString) = 0
            Next

            drwListe.EndEdit()

            dsBemessungGesamt.Tables("KreisBemessungGesamt").Rows.Add(drwListe)

        Next

        'Datensätze Sortieren
        'Wichtig bei add immer direkt nach addition sortieren
        dsBemessungGesamt.Tables("KreisBemessungGesamt").DefaultView.Sort = "IDPos"
        'Filter und Sort geht nicht, jeweils auf DefaultView, nur sortieren geht aber
        dsBemessungGesamt.Tables("KreisBemessungGesamt").AcceptChanges()

        ' Binding happens after all rows are added, so Rows(i - 1) exists when the diagonal is
        ' coloured below.
        dgBemessungGesamt.DataSource = dsBemessungGesamt.Tables("KreisBemessungGesamt").DefaultView

        'Tabellarsicht setzen und Spalten ausblenden
        With dgBemessungGesamt.DisplayLayout.Bands(0)

            .Override.AllowColMoving = AllowColMoving.NotAllowed
            .Override.AllowColSwapping = AllowColSwapping.NotAllowed
            .Override.AllowColSizing = AllowColSizing.None
            .Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False

        End With


        clmX = dgBemessungGesamt.DisplayLayout.Bands(0).Columns

        'ID-Spalte unsichtbar machen, Das ist einfacher
        clmX("IDPos").Hidden = True

        'Spaltenüberschriften ändern
        'Hole die Überschrift komplett weg; das geht, indem ich Leerzeichen als Spalten überschrift einsetze. Ist immer so, dass das erste verschwindet,
        'Schrieb man Fehler, wenn das erste Leerzeichen fehlt; gibt es dafbei war immer irgendwann ein "" Zeichen drin. ???
        clmX("ArmName").Header.Caption = "Von / Auf ->"

        'Das funktioniert, weil ich mit den Spaltenüberschiften gearbeitet habe und wieder bei mir im Header die selben Zeichen habe, kann er auch 
        'Die Labels der Header im Gridlayoutgrundstamm austauschen. So reduziert sich der Code enorm
        'Layout ArmName
        clmX("ArmName").Width = 80
        clmX("ArmName").Header.Fixed = True
        clmX("ArmName").Header.FixedHeaderIndicator = FixedHeaderIndicator.Button
        clmX("ArmName").CellAppearance.TextHAlign = HAlign.Center
        ' The row label is fixed text "Arm i" and is not an input.
        clmX("ArmName").CellActivation = Activation.NoEdit

        'Weil ich die Spalten durchnummeriere kann ich alle weiteren Spalten wieder in einem Rutsch aufbauen, da Arm2 auch nur die Maße durchgehend
        'zu arm1

        For i = CShort(1) To CShort(intAnzahlNeu)

            clmX("Arm" & i.ToString).Header.Caption = "Arm " & i.ToString

            clmX("Arm" & i.ToString).Width = 70
            clmX("Arm" & i.ToString).Header.Fixed = True
            clmX("Arm" & i.ToString).Header.FixedHeaderIndicator = FixedHeaderIndicator.Button
            clmX("Arm" & i.ToString).CellAppearance.TextHAlign = HAlign.Center

            'Editor Component setzen
            clmX("Arm" & i.ToString).EditorComponent = Me.txiInput

            ' Cell index i + 1 skips IDPos (0) and ArmName (1), so it marks the diagonal cell,
            ' traffic from an arm back to itself. For example, i = 3 gives row 2, cell 4, which is
            ' column "Arm3".
            intSq = CShort(i + 1)
            dgBemessungGesamt.Rows(i - 1).Cells(intSq).Appearance.BackColor = Color.LightGreen

        Next

    End Sub


    Private Sub dgBemessungGesamt_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgBemessungGesamt.InitializeLayout

        e.Layout.UseFixedHeaders = True
        e.Layout.GroupByBox.Hidden = True
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand

        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        e.Layout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.MaxSelectedRows = 1
        e.Layout.Override.CellClickAction = CellClickAction.Edit


    End Sub

#End Region

End Class
