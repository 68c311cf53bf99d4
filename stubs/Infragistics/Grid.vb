' Replacement for the Infragistics grid this program uses (Infragistics.Win.UltraWinGrid), written from the
' program's callers only and built on the Windows Forms DataGridView. It shows a DataView (or a DataTable's
' DefaultView) itself: the data stays in the DataView, the DataGridView only shows it and takes the user's edits,
' which the grid writes into the DataRow before it raises its events. Members that only style are accepted and
' kept, nothing more.

Namespace Global.Infragistics.Win.UltraWinGrid

    Public Enum Activation
        AllowEdit
        NoEdit
    End Enum

    Public Enum AllowAddNew
        Yes
        No
    End Enum

    Public Enum AllowColMoving
        NotAllowed
    End Enum

    Public Enum AllowColSizing
        None
    End Enum

    Public Enum AllowColSwapping
        NotAllowed
    End Enum

    Public Enum CellClickAction
        Edit
    End Enum

    Public Enum ExcludeFromColumnChooser
        [True]
    End Enum

    Public Enum FixedHeaderIndicator
        Button
    End Enum

    Public Enum HeaderClickAction
        [Select]
    End Enum

    Public Enum SelectType
        None
        [Single]
    End Enum

    Public Enum UltraGridAction
        EnterEditMode
    End Enum

    Public Enum UpdateMode
        OnUpdate
        OnCellChangeOrLostFocus
        OnRowChangeOrLostFocus
    End Enum

    Public Enum ViewStyle
        SingleBand
    End Enum

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Friend Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub

        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class CellEventArgs
        Inherits EventArgs

        Friend Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cell As UltraGridCell
    End Class

    ''' <summary>
    ''' This stub carries only the cell, with no NewValue, unlike the Infragistics
    ''' BeforeCellUpdateEventArgs, which also offers the value about to be written.
    ''' </summary>
    Public Class BeforeCellUpdateEventArgs
        Inherits CancelEventArgs

        Friend Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class RowEventArgs
        Inherits EventArgs

        Friend Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class GroupByBox
        Public Property Hidden As Boolean
    End Class

    ''' <summary>
    ''' Of these settings the grid reads only AllowUpdate; the others are stored without effect, so
    ''' AllowAddNew.Yes shows no add-row and RowSelectors shows no selectors, unlike Infragistics,
    ''' where both change the grid.
    ''' </summary>
    Public Class UltraGridOverride
        Public Property AllowUpdate As DefaultableBoolean
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property WrapHeaderText As DefaultableBoolean
        Public Property HeaderClickAction As HeaderClickAction
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property RowSelectors As DefaultableBoolean
        Public Property MaxSelectedRows As Integer
        Public Property CellClickAction As CellClickAction
        Public ReadOnly Property RowAppearance As New Appearance()
        Public ReadOnly Property RowAlternateAppearance As New Appearance()
        Public Property CardAreaAppearance As Appearance = New Appearance()
    End Class

    Public Class UltraGridLayout
        Public ReadOnly Property Bands As New UltraGridBandsCollection()
        Public ReadOnly Property Override As New UltraGridOverride()
        Public ReadOnly Property GroupByBox As New GroupByBox()
        Public Property UseFixedHeaders As Boolean
        Public Property ViewStyle As ViewStyle
        Public Property Appearance As Appearance = New Appearance()
    End Class

    ''' <summary>The grid shows one band, the rows of its DataView.</summary>
    Public Class UltraGridBandsCollection
        Private ReadOnly _band As New UltraGridBand()

        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                ' Only band 0 exists in this stub. The Infragistics grid adds a band for each
                ' child relation of hierarchical data, which this grid never shows.
                If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return _band
            End Get
        End Property
    End Class

    Public Class UltraGridBand
        Public ReadOnly Property Override As New UltraGridOverride()
        Public ReadOnly Property Columns As New ColumnsCollection()
        Public Property ColHeaderLines As Integer
    End Class

    ''' <summary>The columns of the bound data, in the order of the DataTable, hidden ones included.</summary>
    Public Class ColumnsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraGridColumn)

        Default Public Overloads ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                For Each spalte As UltraGridColumn In Me
                    If String.Equals(spalte.Schluessel, key, StringComparison.OrdinalIgnoreCase) Then Return spalte
                Next
                Throw New KeyNotFoundException("Column '" & key & "' does not exist.")
            End Get
        End Property
    End Class

    Public Class UltraGridColumnHeader
        Private ReadOnly _spalte As UltraGridColumn
        Private _caption As String

        Friend Sub New(spalte As UltraGridColumn, grid As UltraGrid)
            _spalte = spalte
            _caption = spalte.Schluessel
            Appearance = New Appearance With {.Owner = grid}
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                If _spalte.Anzeige IsNot Nothing Then _spalte.Anzeige.HeaderText = value
            End Set
        End Property

        ''' <summary>Its Image labels a header whose Caption is empty.</summary>
        Public ReadOnly Property Appearance As Appearance
        Public Property Fixed As Boolean
        Public Property FixedHeaderIndicator As FixedHeaderIndicator
    End Class

    Public Class UltraGridColumn
        Private ReadOnly _grid As UltraGrid
        Private _width As Integer = 100
        Private _hidden As Boolean
        Private _format As String
        Private _editor As Object
        Private _liste As ValueListItemsCollection
        Friend ReadOnly Schluessel As String
        ' The DataGridView column that shows this column.
        Friend Anzeige As DataGridViewColumn

        Friend Sub New(grid As UltraGrid, key As String, index As Integer)
            _grid = grid
            Schluessel = key
            Me.Index = index
            Header = New UltraGridColumnHeader(Me, grid)
        End Sub

        ''' <summary>Position of the column in the bound data, hidden columns included.</summary>
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property Header As UltraGridColumnHeader
        Public ReadOnly Property CellAppearance As New Appearance()
        Public Property CellActivation As Activation
        Public Property ExcludeFromColumnChooser As ExcludeFromColumnChooser

        ''' <summary>
        ''' Width, Hidden and Format can only be set in this stub; the Infragistics column also
        ''' returns them.
        ''' </summary>
        Public WriteOnly Property Width As Integer
            Set(value As Integer)
                _width = value
                Anzeige.Width = value
            End Set
        End Property

        Public WriteOnly Property Hidden As Boolean
            Set(value As Boolean)
                _hidden = value
                Anzeige.Visible = Not value
            End Set
        End Property

        ''' <summary>Format string for the shown value, e.g. "#0.00".</summary>
        Public WriteOnly Property Format As String
            Set(value As String)
                _format = value
                _grid.ZeilenAbgleichen()
            End Set
        End Property

        ''' <summary>
        ''' The editor of the cells: an UltraComboEditor makes them show and pick the display texts of its Items
        ''' while the data keeps their values; an UltraNumericEditor limits the numbers they take.
        ''' </summary>
        Public WriteOnly Property EditorComponent As Object
            Set(value As Object)
                Loesen()
                _editor = value
                If TypeOf value Is UltraWinEditors.UltraComboEditor Then
                    _liste = DirectCast(value, UltraWinEditors.UltraComboEditor).Items
                    AddHandler _liste.Changed, AddressOf ListeGeaendert
                End If
                _grid.SpalteErsetzen(Me)
            End Set
        End Property

        Private Sub ListeGeaendert()
            _grid.SpalteErsetzen(Me)
        End Sub

        Friend Sub Loesen()
            If _liste IsNot Nothing Then RemoveHandler _liste.Changed, AddressOf ListeGeaendert
            _liste = Nothing
        End Sub

        Friend Function AnzeigeErzeugen() As DataGridViewColumn
            If _liste IsNot Nothing Then
                Dim auswahl As New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing}
                For Each item As ValueListItem In _liste
                    auswahl.Items.Add(item.DisplayText)
                Next
                Anzeige = auswahl
            Else
                Anzeige = New DataGridViewTextBoxColumn()
            End If
            Anzeige.Name = Schluessel
            Anzeige.HeaderText = Header.Caption
            Anzeige.Width = _width
            Anzeige.Visible = Not _hidden
            Anzeige.SortMode = DataGridViewColumnSortMode.NotSortable
            Anzeige.ValueType = GetType(String)
            Anzeige.Tag = Me
            Return Anzeige
        End Function

        ''' <summary>The text a cell shows for a stored value; Nothing for an empty value.</summary>
        Friend Function AnzeigeText(wert As Object) As String
            If wert Is Nothing OrElse TypeOf wert Is DBNull Then Return Nothing
            If _liste IsNot Nothing Then
                For Each item As ValueListItem In _liste
                    If GleicherWert(item.DataValue, wert) Then Return item.DisplayText
                Next
                Return Nothing
            End If
            If Not String.IsNullOrEmpty(_format) AndAlso TypeOf wert Is IFormattable Then
                Return DirectCast(wert, IFormattable).ToString(_format, Nothing)
            End If
            Return wert.ToString()
        End Function

        ''' <summary>The value to store for a text the user entered; False when the editor does not take it.</summary>
        Friend Function WertLesen(text As String, ByRef wert As Object) As Boolean
            If _liste IsNot Nothing Then
                wert = DBNull.Value
                For Each item As ValueListItem In _liste
                    If item.DisplayText = text Then wert = item.DataValue
                Next
                Return True
            End If
            If TypeOf _editor Is UltraWinEditors.UltraNumericEditor Then
                Return DirectCast(_editor, UltraWinEditors.UltraNumericEditor).WertLesen(text, wert)
            End If
            ' The DataRow converts the text to the column's type, or refuses it.
            If text = "" Then wert = DBNull.Value Else wert = text
            Return True
        End Function
    End Class

    ''' <summary>
    ''' This stub has only an indexer, unlike the Infragistics RowsCollection, which also has Count
    ''' and can be enumerated.
    ''' </summary>
    Public Class RowsCollection
        Private ReadOnly _grid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            _grid = grid
        End Sub

        ''' <summary>The row at a position of the DataView, i.e. in the order the grid shows.</summary>
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return _grid.ZeileAn(index)
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Private ReadOnly _zellen As New Dictionary(Of Integer, UltraGridCell)
        Friend ReadOnly Grid As UltraGrid
        Friend ReadOnly DatenZeile As DataRow

        Friend Sub New(grid As UltraGrid, datenZeile As DataRow)
            Me.Grid = grid
            Me.DatenZeile = datenZeile
            Cells = New CellsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellsCollection

        ''' <summary>Position in the DataView, -1 when the row has left it.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return Grid.ZeilenIndex(DatenZeile)
            End Get
        End Property

        Friend Function Zelle(spalte As UltraGridColumn) As UltraGridCell
            Dim ergebnis As UltraGridCell = Nothing
            If Not _zellen.TryGetValue(spalte.Index, ergebnis) Then
                ergebnis = New UltraGridCell(Me, spalte)
                _zellen.Add(spalte.Index, ergebnis)
            End If
            Return ergebnis
        End Function

        Friend Function VorhandeneZelle(index As Integer) As UltraGridCell
            Dim ergebnis As UltraGridCell = Nothing
            _zellen.TryGetValue(index, ergebnis)
            Return ergebnis
        End Function
    End Class

    Public Class CellsCollection
        Private ReadOnly _zeile As UltraGridRow

        Friend Sub New(zeile As UltraGridRow)
            _zeile = zeile
        End Sub

        ''' <summary>The cell of a bound column by its position, hidden columns included.</summary>
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return _zeile.Zelle(_zeile.Grid.DisplayLayout.Bands(0).Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return _zeile.Zelle(_zeile.Grid.DisplayLayout.Bands(0).Columns(key))
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
            Appearance = New Appearance With {.Owner = row.Grid}
        End Sub

        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn
        ''' <summary>Its BackColor, when set, paints the cell; Color.Empty means the grid's own colour.</summary>
        Public ReadOnly Property Appearance As Appearance
        ''' <summary>With IgnoreRowColActivation this alone decides whether the cell can be edited.</summary>
        Public Property Activation As Activation
        Public Property IgnoreRowColActivation As Boolean

        ''' <summary>
        ''' Read-only in this stub, unlike Infragistics, where setting a cell's Value writes it into
        ''' the row.
        ''' </summary>
        Public ReadOnly Property Value As Object
            Get
                If Row.DatenZeile.RowState = DataRowState.Deleted OrElse Row.DatenZeile.RowState = DataRowState.Detached Then Return Nothing
                Return Row.DatenZeile(Column.Index)
            End Get
        End Property

        ''' <summary>The shown text; while the cell is being edited, the text in its editor.</summary>
        Public ReadOnly Property Text As String
            Get
                Return Row.Grid.ZellText(Me)
            End Get
        End Property
    End Class

    Public Class SelectedItemsCollection
        Private ReadOnly _grid As DataGridView

        Friend Sub New(grid As DataGridView)
            _grid = grid
        End Sub

        ''' <summary>
        ''' Rows, Cells and Columns all clear the DataGridView's whole selection in this stub, while
        ''' in Infragistics each Clear empties only its own kind of selected item.
        ''' </summary>
        Public Sub Clear()
            _grid.ClearSelection()
        End Sub
    End Class

    Public Class GridSelection
        Friend Sub New(grid As DataGridView)
            Rows = New SelectedItemsCollection(grid)
            Cells = New SelectedItemsCollection(grid)
            Columns = New SelectedItemsCollection(grid)
        End Sub

        Public ReadOnly Property Rows As SelectedItemsCollection
        Public ReadOnly Property Cells As SelectedItemsCollection
        Public ReadOnly Property Columns As SelectedItemsCollection
    End Class

    ''' <summary>
    ''' A grid over a DataView. Setting DataSource builds the columns and rows at once and raises InitializeLayout.
    ''' Changes made to the data by code are shown at once and raise no events. A user's edit is written into the
    ''' DataRow when the cell is left; then BeforeCellUpdate and AfterCellUpdate are raised, and AfterRowUpdate when
    ''' the row or the grid is left. CellChange is raised while the user changes the text in a cell's editor.
    ''' Header clicks do not sort, so Rows(i) always follows the DataView.
    ''' </summary>
    Public Class UltraGrid
        Inherits DataGridView

        Private _quelle As Object
        Private _ansicht As DataView
        Private ReadOnly _zeilen As New Dictionary(Of DataRow, UltraGridRow)
        ' True while the grid fills its own display cells.
        Private _abgleich As Boolean
        ' Above 0 while one of this grid's events runs; the current cell is then moved only afterwards.
        Private _imEreignis As Integer
        Private _abgleichWartet As Boolean
        Private _editText As String
        Private _letzterEditText As String
        Private _geaenderteZeile As UltraGridRow

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
        Public Event CellChange(sender As Object, e As CellEventArgs)
        Public Event BeforeCellUpdate(sender As Object, e As BeforeCellUpdateEventArgs)
        Public Event AfterCellUpdate(sender As Object, e As CellEventArgs)
        Public Event AfterRowUpdate(sender As Object, e As RowEventArgs)

        Public Sub New()
            DisplayLayout = New UltraGridLayout()
            Rows = New RowsCollection(Me)
            Selected = New GridSelection(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToOrderColumns = False
            AllowUserToResizeRows = False
            RowHeadersVisible = False
            MultiSelect = False
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public Shadows ReadOnly Property Rows As RowsCollection
        Public ReadOnly Property Selected As GridSelection
        ''' <summary>
        ''' Stored but never read. Edits are written into the DataRow when the cell is left,
        ''' whatever the mode, while Infragistics commits according to UpdateMode.
        ''' </summary>
        Public Property UpdateMode As UpdateMode

        ''' <summary>A DataView or a DataTable (its DefaultView); Nothing empties the grid.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return _quelle
            End Get
            Set(value As Object)
                If _ansicht IsNot Nothing Then RemoveHandler _ansicht.ListChanged, AddressOf AnsichtGeaendert
                _quelle = value
                If TypeOf value Is DataTable Then _ansicht = DirectCast(value, DataTable).DefaultView Else _ansicht = TryCast(value, DataView)
                SpaltenAufbauen()
                If _ansicht IsNot Nothing Then
                    AddHandler _ansicht.ListChanged, AddressOf AnsichtGeaendert
                    RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
                End If
            End Set
        End Property

        ''' <summary>
        ''' ActiveRow and ActiveCell can only be set in this stub; in Infragistics they also return
        ''' the active row and cell.
        ''' </summary>
        Public WriteOnly Property ActiveRow As UltraGridRow
            Set(value As UltraGridRow)
                Ausfuehren(Sub()
                               If value Is Nothing Then
                                   CurrentCell = Nothing
                                   Return
                               End If
                               Dim i As Integer = value.Index
                               If i < 0 OrElse (CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = i) Then Return
                               For Each anzeige As DataGridViewColumn In Columns
                                   If anzeige.Visible Then
                                       CurrentCell = MyBase.Rows(i).Cells(anzeige.Index)
                                       Return
                                   End If
                               Next
                           End Sub)
            End Set
        End Property

        Public WriteOnly Property ActiveCell As UltraGridCell
            Set(value As UltraGridCell)
                Ausfuehren(Sub()
                               If value Is Nothing Then
                                   CurrentCell = Nothing
                                   Return
                               End If
                               Dim i As Integer = value.Row.Index
                               If i >= 0 AndAlso Columns(value.Column.Index).Visible Then CurrentCell = MyBase.Rows(i).Cells(value.Column.Index)
                           End Sub)
            End Set
        End Property

        ''' <summary>
        ''' Only EnterEditMode does anything here, and shift and ctrl are ignored; in Infragistics
        ''' they give the state of the modifier keys for the action.
        ''' </summary>
        Public Sub PerformAction(action As UltraGridAction, shift As Boolean, ctrl As Boolean)
            If action = UltraGridAction.EnterEditMode Then
                Ausfuehren(Sub()
                               If CurrentCell Is Nothing Then Return
                               Focus()
                               BeginEdit(True)
                           End Sub)
            End If
        End Sub

        ' Moves the current cell now, or, inside one of the grid's own events, right after it.
        Private Sub Ausfuehren(aktion As MethodInvoker)
            If _imEreignis > 0 AndAlso IsHandleCreated Then
                BeginInvoke(New MethodInvoker(Sub() Versuchen(aktion)))
            Else
                Versuchen(aktion)
            End If
        End Sub

        Private Sub Versuchen(aktion As MethodInvoker)
            Try
                aktion()
            Catch ex As InvalidOperationException
                ' The DataGridView refuses to move its current cell at this moment; the grid keeps its cell.
            End Try
        End Sub

        Friend Function ZeileAn(index As Integer) As UltraGridRow
            Dim datenZeile As DataRow = _ansicht(index).Row
            Dim zeile As UltraGridRow = Nothing
            If Not _zeilen.TryGetValue(datenZeile, zeile) Then
                zeile = New UltraGridRow(Me, datenZeile)
                _zeilen.Add(datenZeile, zeile)
            End If
            Return zeile
        End Function

        Friend Function ZeilenIndex(datenZeile As DataRow) As Integer
            If _ansicht Is Nothing Then Return -1
            For i As Integer = 0 To _ansicht.Count - 1
                If _ansicht(i).Row Is datenZeile Then Return i
            Next
            Return -1
        End Function

        Friend Function ZellText(zelle As UltraGridCell) As String
            Dim i As Integer = zelle.Row.Index
            If IsCurrentCellInEditMode AndAlso EditingControl IsNot Nothing AndAlso CurrentCellAddress.Y = i AndAlso CurrentCellAddress.X = zelle.Column.Index Then
                Return EditingControl.Text
            End If
            Return If(zelle.Column.AnzeigeText(zelle.Value), "")
        End Function

        Private Sub SpaltenAufbauen()
            If IsCurrentCellInEditMode Then CancelEdit()
            _geaenderteZeile = Nothing
            _zeilen.Clear()
            _abgleich = True
            MyBase.Rows.Clear()
            Columns.Clear()
            _abgleich = False
            Dim spalten As ColumnsCollection = DisplayLayout.Bands(0).Columns
            For Each alte As UltraGridColumn In spalten
                alte.Loesen()
            Next
            spalten.Clear()
            If _ansicht Is Nothing Then Return
            For Each datenSpalte As DataColumn In _ansicht.Table.Columns
                Dim spalte As New UltraGridColumn(Me, datenSpalte.ColumnName, datenSpalte.Ordinal)
                spalten.Add(spalte)
                Columns.Add(spalte.AnzeigeErzeugen())
            Next
            ZeilenAbgleichen()
        End Sub

        ' A column gets a new display column when its editor or the editor's list changes.
        Friend Sub SpalteErsetzen(spalte As UltraGridColumn)
            If IsCurrentCellInEditMode Then CancelEdit()
            _abgleich = True
            Columns.RemoveAt(spalte.Index)
            Columns.Insert(spalte.Index, spalte.AnzeigeErzeugen())
            _abgleich = False
            ZeilenAbgleichen()
        End Sub

        ''' <summary>Shows the rows of the DataView: as many display rows, each with the texts of its values.</summary>
        Friend Sub ZeilenAbgleichen()
            If _ansicht Is Nothing Then Return
            Dim anzahl As Integer = _ansicht.Count
            If MyBase.Rows.Count <> anzahl Then
                If _imEreignis > 0 AndAlso IsHandleCreated Then
                    ' Display rows cannot be added or removed inside the grid's own events; done right after.
                    If Not _abgleichWartet Then
                        _abgleichWartet = True
                        BeginInvoke(New MethodInvoker(Sub()
                                                          _abgleichWartet = False
                                                          ZeilenAbgleichen()
                                                      End Sub))
                    End If
                    Return
                End If
                If IsCurrentCellInEditMode Then CancelEdit()
                _abgleich = True
                MyBase.Rows.Clear()
                If anzahl > 0 Then MyBase.Rows.Add(anzahl)
                _abgleich = False
            End If
            For i As Integer = 0 To anzahl - 1
                ZeileFuellen(i)
            Next
        End Sub

        Private Sub ZeileFuellen(i As Integer)
            Dim datenZeile As DataRow = _ansicht(i).Row
            Dim anzeige As DataGridViewRow = MyBase.Rows(i)
            _abgleich = True
            For Each spalte As UltraGridColumn In DisplayLayout.Bands(0).Columns
                If IsCurrentCellInEditMode AndAlso CurrentCellAddress.Y = i AndAlso CurrentCellAddress.X = spalte.Index Then Continue For
                Dim text As String = spalte.AnzeigeText(datenZeile(spalte.Index))
                Dim zelle As DataGridViewCell = anzeige.Cells(spalte.Index)
                If Not Object.Equals(zelle.Value, text) Then zelle.Value = text
            Next
            _abgleich = False
        End Sub

        Private Sub AnsichtGeaendert(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    ' The columns change only when DataSource is set again.
                    Return
                Case ListChangedType.ItemChanged
                    If MyBase.Rows.Count = _ansicht.Count AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < _ansicht.Count Then
                        ZeileFuellen(e.NewIndex)
                        Return
                    End If
            End Select
            ZeilenAbgleichen()
        End Sub

        Private Function Editierbar(zeilenIndex As Integer, spaltenIndex As Integer) As Boolean
            Dim band As UltraGridBand = DisplayLayout.Bands(0)
            Dim erlaubt As DefaultableBoolean = band.Override.AllowUpdate
            If erlaubt = DefaultableBoolean.Default Then erlaubt = DisplayLayout.Override.AllowUpdate
            If erlaubt = DefaultableBoolean.False Then Return False
            Dim spalte As UltraGridColumn = band.Columns(spaltenIndex)
            Dim zelle As UltraGridCell = Rows(zeilenIndex).VorhandeneZelle(spaltenIndex)
            If zelle IsNot Nothing AndAlso zelle.IgnoreRowColActivation Then Return zelle.Activation = Activation.AllowEdit
            Return spalte.CellActivation = Activation.AllowEdit AndAlso (zelle Is Nothing OrElse zelle.Activation = Activation.AllowEdit)
        End Function

        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            ' A click on a cell starts editing it.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso Not IsCurrentCellInEditMode Then BeginEdit(True)
        End Sub

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            If Not _abgleich Then
                If Editierbar(e.RowIndex, e.ColumnIndex) Then
                    _editText = Convert.ToString(MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    _letzterEditText = _editText
                Else
                    e.Cancel = True
                End If
            End If
            MyBase.OnCellBeginEdit(e)
        End Sub

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            RemoveHandler e.Control.TextChanged, AddressOf EditorGeaendert
            AddHandler e.Control.TextChanged, AddressOf EditorGeaendert
            Dim auswahl As ComboBox = TryCast(e.Control, ComboBox)
            If auswahl IsNot Nothing Then
                RemoveHandler auswahl.SelectedIndexChanged, AddressOf EditorGeaendert
                AddHandler auswahl.SelectedIndexChanged, AddressOf EditorGeaendert
            End If
        End Sub

        ' Raises CellChange when the text in the cell's editor differs from what was last reported.
        Private Sub EditorGeaendert(sender As Object, e As EventArgs)
            If _abgleich OrElse Not IsCurrentCellInEditMode OrElse CurrentCell Is Nothing OrElse _ansicht Is Nothing Then Return
            Dim text As String = DirectCast(sender, Control).Text
            If text = _letzterEditText Then Return
            _letzterEditText = text
            Dim zelle As UltraGridCell = Rows(CurrentCell.RowIndex).Cells(CurrentCell.ColumnIndex)
            _imEreignis += 1
            Try
                RaiseEvent CellChange(Me, New CellEventArgs(zelle))
            Finally
                _imEreignis -= 1
            End Try
        End Sub

        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            If _abgleich OrElse _ansicht Is Nothing OrElse e.RowIndex >= _ansicht.Count Then Return
            Dim neuerText As String = Convert.ToString(MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If neuerText = _editText Then Return
            Dim zelle As UltraGridCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim wert As Object = Nothing
            _imEreignis += 1
            Try
                Dim vorher As New BeforeCellUpdateEventArgs(zelle)
                If zelle.Column.WertLesen(neuerText, wert) Then RaiseEvent BeforeCellUpdate(Me, vorher) Else vorher.Cancel = True
                If Not vorher.Cancel Then
                    Try
                        zelle.Row.DatenZeile(zelle.Column.Index) = wert
                    Catch ex As Exception When TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is DataException
                        ' The DataRow refuses the value (wrong type, empty or against a constraint).
                        vorher.Cancel = True
                    End Try
                End If
                If vorher.Cancel Then
                    ' The cell shows the stored value again.
                    ZeileFuellen(e.RowIndex)
                    Return
                End If
                _geaenderteZeile = zelle.Row
                RaiseEvent AfterCellUpdate(Me, New CellEventArgs(zelle))
            Finally
                _imEreignis -= 1
            End Try
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If CurrentCell Is Nothing OrElse _ansicht Is Nothing OrElse CurrentCell.RowIndex >= _ansicht.Count OrElse
               _ansicht(CurrentCell.RowIndex).Row IsNot _geaenderteZeile?.DatenZeile Then ZeileAbschliessen()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            ZeileAbschliessen()
        End Sub

        ' Raises AfterRowUpdate for the row the user has changed and left.
        Private Sub ZeileAbschliessen()
            If _geaenderteZeile Is Nothing Then Return
            Dim zeile As UltraGridRow = _geaenderteZeile
            _geaenderteZeile = Nothing
            _imEreignis += 1
            Try
                RaiseEvent AfterRowUpdate(Me, New RowEventArgs(zeile))
            Finally
                _imEreignis -= 1
            End Try
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse _ansicht Is Nothing OrElse e.RowIndex >= _ansicht.Count Then Return
            Dim zeile As UltraGridRow = Nothing
            If Not _zeilen.TryGetValue(_ansicht(e.RowIndex).Row, zeile) Then Return
            Dim zelle As UltraGridCell = zeile.VorhandeneZelle(e.ColumnIndex)
            ' Of the cell's Appearance only BackColor is applied in this stub, while Infragistics
            ' applies its other settings too.
            If zelle IsNot Nothing AndAlso Not zelle.Appearance.BackColor.IsEmpty Then e.CellStyle.BackColor = zelle.Appearance.BackColor
        End Sub

        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled OrElse e.RowIndex <> -1 OrElse e.ColumnIndex < 0 Then Return
            Dim spalte As UltraGridColumn = TryCast(Columns(e.ColumnIndex).Tag, UltraGridColumn)
            If spalte Is Nothing OrElse spalte.Header.Caption <> "" Then Return
            Dim bild As Image = TryCast(spalte.Header.Appearance.Image, Image)
            If bild Is Nothing Then Return
            ' A header labelled by its image alone: the image in the middle, made smaller when it does not fit.
            e.PaintBackground(e.CellBounds, False)
            Dim feld As Rectangle = Rectangle.Inflate(e.CellBounds, -2, -2)
            Dim faktor As Double = Math.Min(1.0, Math.Min(feld.Width / bild.Width, feld.Height / bild.Height))
            Dim breite As Integer = CInt(bild.Width * faktor)
            Dim hoehe As Integer = CInt(bild.Height * faktor)
            e.Graphics.DrawImage(bild, feld.X + (feld.Width - breite) \ 2, feld.Y + (feld.Height - hoehe) \ 2, breite, hoehe)
            e.Handled = True
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            ' A display text that is not (or no longer) in a list shows empty, without a message box.
            e.ThrowException = False
            MyBase.OnDataError(False, e)
        End Sub
    End Class

End Namespace
