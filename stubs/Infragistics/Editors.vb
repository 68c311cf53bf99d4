' Replacement for the Infragistics editor controls this program uses (Infragistics.Win.UltraWinEditors and
' .UltraWinCalc), written from the program's callers only and built on plain Windows Forms controls. Members that
' only style are accepted and kept, nothing more.

Namespace Global.Infragistics.Win.UltraWinEditors

    ''' <summary>A text box whose Value is its Text, or Nothing while the text is empty.</summary>
    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public ReadOnly Property Value As Object
            Get
                If Text = "" Then Return Nothing
                Return Text
            End Get
        End Property

        Public Property Appearance As Appearance = New Appearance()
        Public Property NullText As String
        Public Property NullTextAppearance As Appearance = New Appearance()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A text box for a number between MinValue and MaxValue. As a grid column's EditorComponent it sets what the
    ''' cells accept: whole numbers unless MaskInput has a decimal point, empty only when Nullable.
    ''' </summary>
    Public Class UltraNumericEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public ReadOnly Property Value As Object
            Get
                Dim zahl As Decimal
                If Decimal.TryParse(Text, zahl) Then Return zahl
                Return Nothing
            End Get
        End Property

        Public Property MaskInput As String = ""
        Public Property MinValue As Object
        Public Property MaxValue As Object
        Public Property Nullable As Boolean
        Public Property PromptChar As Char
        Public Property NullText As String
        Public Property Appearance As Appearance = New Appearance()

        ''' <summary>Reads a cell's text as this editor would take it; False when it does not fit.</summary>
        Friend Function WertLesen(text As String, ByRef wert As Object) As Boolean
            If text.Trim() = "" Then
                wert = DBNull.Value
                Return Nullable
            End If
            Dim zahl As Decimal
            If Not Decimal.TryParse(text, zahl) Then Return False
            If MinValue IsNot Nothing AndAlso zahl < CDec(MinValue) Then Return False
            If MaxValue IsNot Nothing AndAlso zahl > CDec(MaxValue) Then Return False
            If Not MaskInput.Contains(".") AndAlso zahl <> Decimal.Truncate(zahl) Then Return False
            wert = zahl
            Return True
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCurrencyEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public ReadOnly Property Value As Object
            Get
                Dim betrag As Decimal
                If Decimal.TryParse(Text, Globalization.NumberStyles.Currency, Nothing, betrag) Then Return betrag
                Return Nothing
            End Get
        End Property

        Public Property MaskInput As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraDateTimeEditor
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A drop-down list filled either from Items (value list) or from DataSource with DisplayMember/ValueMember.
    ''' Value is the chosen entry's value; setting it picks the entry with an equal value (numbers compared by
    ''' value, so an Integer finds an Int16). ValueChanged follows every change of Value, also one made by code.
    ''' </summary>
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        Private WithEvents _items As New ValueListItemsCollection()
        Private _letzterWert As Object

        Public Event ValueChanged As EventHandler

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public Property Value As Object
            Get
                If SelectedIndex < 0 Then Return Nothing
                Return EintragsWert(MyBase.Items(SelectedIndex))
            End Get
            Set(value As Object)
                Dim index As Integer = -1
                For i As Integer = 0 To MyBase.Items.Count - 1
                    If GleicherWert(EintragsWert(MyBase.Items(i)), value) Then
                        index = i
                        Exit For
                    End If
                Next
                SelectedIndex = index
                WertPruefen()
            End Set
        End Property

        Public Property Appearance As Appearance = New Appearance()
        Public Property LimitToList As Boolean

        Private Function EintragsWert(eintrag As Object) As Object
            If TypeOf eintrag Is ValueListItem Then Return DirectCast(eintrag, ValueListItem).DataValue
            ' A bound list has a value only once ValueMember names its column.
            If DataSource Is Nothing Then Return eintrag
            If ValueMember = "" Then Return Nothing
            Return FilterItemOnProperty(eintrag, ValueMember)
        End Function

        Private Sub WertPruefen()
            Dim wert As Object = Value
            If GleicherWert(wert, _letzterWert) Then Return
            _letzterWert = wert
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            WertPruefen()
        End Sub

        ' A newly bound list starts with no entry chosen.
        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            SelectedIndex = -1
        End Sub

        Protected Overrides Sub OnDisplayMemberChanged(e As EventArgs)
            MyBase.OnDisplayMemberChanged(e)
            If DataSource IsNot Nothing Then SelectedIndex = -1
        End Sub

        Protected Overrides Sub OnValueMemberChanged(e As EventArgs)
            MyBase.OnValueMemberChanged(e)
            If DataSource IsNot Nothing Then SelectedIndex = -1
        End Sub

        Private Sub _items_Changed() Handles _items.Changed
            If DataSource IsNot Nothing Then Return
            MyBase.Items.Clear()
            For Each item As ValueListItem In _items
                MyBase.Items.Add(item)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A set of option buttons, one for each entry of Items.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private WithEvents _items As New ValueListItemsCollection()

        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public Shadows Property BorderStyle As UIElementBorderStyle

        Private Sub _items_Changed() Handles _items.Changed
            Controls.Clear()
            For Each item As ValueListItem In _items
                Controls.Add(New RadioButton With {.Text = item.DisplayText, .Tag = item, .AutoSize = True, .Top = Controls.Count * 20})
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox

        Public Property Appearance As Appearance = New Appearance()
        Public Property BorderShadowColor As Color
        Public Property ScaleImage As ScaleImage
        Public Property UseOsThemes As DefaultableBoolean
    End Class

End Namespace

Namespace Global.Infragistics.Win.UltraWinEditors.UltraWinCalc

    Public Class CalculatorButton
        Public Sub New(buttonType As Integer)
        End Sub

        Public Property Key As String
        Public Property KeyCodeValue As Short
        Public Property KeyCodeAlternateValue As Short
        Public Property Text As String
    End Class

    Public Class CalculatorButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of CalculatorButton)

        Public Sub AddRange(buttons As CalculatorButton())
            For Each knopf As CalculatorButton In buttons
                Add(knopf)
            Next
        End Sub
    End Class

    ''' <summary>Accepts its calculator buttons; it holds its text like a text box.</summary>
    Public Class UltraCalculatorDropDown
        Inherits TextBox
        Implements ISupportInitialize

        Public ReadOnly Property Buttons As New CalculatorButtonsCollection()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
