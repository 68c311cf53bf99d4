' Replacement for the Infragistics controls this program uses, written from the program's callers only and built
' on plain Windows Forms controls. This file: Infragistics.Win (appearances, value lists), .Misc (button, label,
' panel), .UltraWinProgressBar, .UltraWinTabbedMdi, .AppStyling.Runtime and two enums. Members that only style
' (appearances, button styles, borders, colours) are accepted and kept, nothing more.

Namespace Global.Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HAlign
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        Top
        Middle
    End Enum

    Public Enum ScaleImage
        Never
    End Enum

    Public Enum UIElementBorderStyle
        None
    End Enum

    Public Enum UIElementButtonStyle
        Flat
        Office2003CaptionButton
        VisualStudio2005Button
        WindowsXPToolbarButton
        WindowsVistaButton
    End Enum

    Public Class FontData
        Public Property Name As String
        Public Property Bold As DefaultableBoolean
        Public Property BoldAsString As String
        Public Property ItalicAsString As String
        Public Property SizeInPoints As Single
    End Class

    ''' <summary>Look of an element. Only the grid reads it: a cell's BackColor and a header's Image.</summary>
    Public Class Appearance
        Private _backColor As Color
        Private _image As Object
        ' The grid whose cell or header shows this appearance; it is repainted when the look changes.
        Friend Owner As Control

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Image As Object
            Get
                Return _image
            End Get
            Set(value As Object)
                _image = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public ReadOnly Property FontData As New FontData()
        Public Property ForeColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorDisabled As Color
        Public Property BackColorDisabled2 As Color
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3DBase As Color
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign
        Public Property TextHAlignAsString As String
        Public Property TextVAlignAsString As String
    End Class

    ''' <summary>One entry of a value list: the stored value and the text shown for it.</summary>
    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String

        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)

        ' Raised on every change, so the combo editor and the grid columns using it can show the new list.
        Friend Event Changed()

        Public Overloads Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim item As New ValueListItem With {.DataValue = dataValue, .DisplayText = displayText}
            Add(item)
            Return item
        End Function

        Public Sub AddRange(items As ValueListItem())
            For Each item As ValueListItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As ValueListItem)
            MyBase.SetItem(index, item)
            RaiseEvent Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed()
        End Sub
    End Class

    Friend Module WertVergleich
        ''' <summary>
        ''' True when both values are empty (Nothing or DBNull), or equal. Numbers count as equal by value whatever
        ''' their type, so an Integer 4 matches an Int16 4 of a list.
        ''' </summary>
        Friend Function GleicherWert(a As Object, b As Object) As Boolean
            Dim aLeer As Boolean = a Is Nothing OrElse TypeOf a Is DBNull
            Dim bLeer As Boolean = b Is Nothing OrElse TypeOf b Is DBNull
            If aLeer OrElse bLeer Then Return aLeer AndAlso bLeer
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a) = CDec(b)
            Return a.Equals(b)
        End Function
    End Module

End Namespace

Namespace Global.Infragistics.Win.Misc

    Public Class UltraButton
        Inherits Button

        Public Property Appearance As Appearance = New Appearance()
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property ShowFocusRect As Boolean
        Public Property ImageSize As Size
        Public Property BackColorInternal As Color
        ' The designer gives the padding as a Size.
        Public Shadows Property Padding As Size
    End Class

    Public Class UltraLabel
        Inherits Label

        Public Property Appearance As Appearance = New Appearance()
        Public Property BackColorInternal As Color
    End Class

    ''' <summary>A panel whose children go into ClientArea, a panel that fills it.</summary>
    Public Class UltraPanel
        Inherits Panel

        Public Sub New()
            ClientArea = New UltraPanelClientArea With {.Dock = DockStyle.Fill}
            Controls.Add(ClientArea)
        End Sub

        Public ReadOnly Property ClientArea As UltraPanelClientArea

        Public Shadows Property AutoScroll As Boolean
            Get
                Return ClientArea.AutoScroll
            End Get
            Set(value As Boolean)
                ClientArea.AutoScroll = value
            End Set
        End Property

        Public Property Appearance As Appearance = New Appearance()
        Public Property UseOsThemes As DefaultableBoolean
    End Class

    Public Class UltraPanelClientArea
        Inherits Panel
    End Class

End Namespace

Namespace Global.Infragistics.Win.UltraWinProgressBar

    ''' <summary>A progress bar that shows its Text on the bar.</summary>
    Public Class UltraProgressBar
        Inherits ProgressBar

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim rahmen As Rectangle = ClientRectangle
            e.Graphics.Clear(SystemColors.Control)
            If Maximum > Minimum Then
                Dim breite As Integer = CInt(rahmen.Width * (Value - Minimum) / (Maximum - Minimum))
                e.Graphics.FillRectangle(SystemBrushes.Highlight, 0, 0, breite, rahmen.Height)
            End If
            ControlPaint.DrawBorder(e.Graphics, rahmen, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            TextRenderer.DrawText(e.Graphics, Text, Font, rahmen, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

End Namespace

Namespace Global.Infragistics.Win.UltraWinTabbedMdi

    Public Enum ViewStyle
        Office2007
    End Enum

    Public Class TabGroupSettings
        Public Property MaxTabWidth As Integer
    End Class

    ''' <summary>Accepts its settings; the MDI children stay ordinary MDI windows.</summary>
    Public Class UltraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property MdiParent As Form
        Public ReadOnly Property TabGroupSettings As New TabGroupSettings()
        Public Property ViewStyle As ViewStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Global.Infragistics.Win.AppStyling.Runtime

    ''' <summary>Accepts a style library; there is no styling engine behind it.</summary>
    Public Class ApplicationStyleLibrary
        Public Sub Load(stream As IO.Stream)
        End Sub

        Public Sub UpdateStyleManager()
        End Sub
    End Class

End Namespace

Namespace Global.Infragistics.Win.UltraWinMaskedEdit

    Public Enum MaskMode
        IncludeLiterals
    End Enum

End Namespace

Namespace Global.Infragistics.Win.UltraWinTabs

    Public Enum TabCloseButtonVisibility
        [Default]
    End Enum

End Namespace
