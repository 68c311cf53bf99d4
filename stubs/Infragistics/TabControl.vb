' Replacement for the Infragistics tab control this program uses (Infragistics.Win.UltraWinTabControl), written
' from the program's callers only and built on the Windows Forms TabControl. Members that only style are accepted
' and kept, nothing more.

Namespace Global.Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        ExcelTab
        VisualStudio2005
    End Enum

    Public Enum ViewStyle
        [Default]
    End Enum

    Public Class Margins
        Public Property Left As Integer
    End Class

    ''' <summary>The page of a tab; the designer's controls are its direct children.</summary>
    Public Class UltraTabPageControl
        Inherits TabPage
    End Class

    ''' <summary>Controls shown on every page; the program leaves it empty, so it stays out of the tab strip.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Private _page As UltraTabPageControl
        Private _text As String = ""
        Private _toolTip As String = ""
        Private _visible As Boolean = True
        Friend Steuerung As UltraTabControl

        Public Property Key As String = ""
        Public Property Tag As Object
        Public Property AllowMoving As DefaultableBoolean
        Public Property Enabled As Boolean = True

        Public Property TabPage As UltraTabPageControl
            Get
                Return _page
            End Get
            Set(value As UltraTabPageControl)
                _page = value
                If value IsNot Nothing Then
                    value.Text = _text
                    value.ToolTipText = _toolTip
                End If
                If Steuerung IsNot Nothing Then Steuerung.SeitenAbgleichen()
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                If _page IsNot Nothing Then _page.Text = value
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                If _page IsNot Nothing Then _page.ToolTipText = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Steuerung IsNot Nothing Then Steuerung.SeitenAbgleichen()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Steuerung IsNot Nothing AndAlso Steuerung.SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Steuerung IsNot Nothing Then Steuerung.SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)

        Private ReadOnly _steuerung As UltraTabControl

        Friend Sub New(steuerung As UltraTabControl)
            _steuerung = steuerung
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As UltraTab
            Get
                For Each tab As UltraTab In Me
                    If tab.Key = key Then Return tab
                Next
                Throw New KeyNotFoundException("Tab '" & key & "' does not exist.")
            End Get
        End Property

        Public Sub AddRange(tabs As UltraTab())
            For Each tab As UltraTab In tabs
                Add(tab)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As UltraTab)
            MyBase.InsertItem(index, item)
            item.Steuerung = _steuerung
            _steuerung.SeitenAbgleichen()
        End Sub
    End Class

    ''' <summary>
    ''' Shows the pages of its visible tabs, in the order of Tabs. When the selected tab is hidden, the first visible
    ''' one is shown; a disabled tab cannot be selected.
    ''' </summary>
    Public Class UltraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _imInit As Boolean
        Private _abgleich As Boolean

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property Style As UltraTabControlStyle
        Public Shadows Property Appearance As Appearance = New Appearance()
        Public Property ImageSize As Size
        Public Property ShowTabListButton As DefaultableBoolean
        Public Property TabCloseButtonVisibility As UltraWinTabs.TabCloseButtonVisibility
        Public ReadOnly Property TabPageMargins As New Margins()
        Public Property TabSize As Size
        Public Property TabsPerRow As Integer
        Public Property ViewStyle As ViewStyle

        Public Shadows Property SelectedTab As UltraTab
            Get
                Return TabVon(MyBase.SelectedTab)
            End Get
            Set(value As UltraTab)
                If value IsNot Nothing AndAlso value.TabPage IsNot Nothing AndAlso TabPages.Contains(value.TabPage) Then
                    MyBase.SelectedTab = value.TabPage
                End If
            End Set
        End Property

        Private Function TabVon(seite As TabPage) As UltraTab
            If seite Is Nothing Then Return Nothing
            For Each tab As UltraTab In Tabs
                If tab.TabPage Is seite Then Return tab
            Next
            Return Nothing
        End Function

        ''' <summary>Puts the pages of the visible tabs into the tab strip and keeps a visible tab selected.</summary>
        Friend Sub SeitenAbgleichen(Optional ersterTab As Boolean = False)
            If _imInit Then Return
            Dim gewaehlt As UltraTab = If(ersterTab, Nothing, SelectedTab)
            Dim soll As New List(Of TabPage)
            For Each tab As UltraTab In Tabs
                If tab.Visible AndAlso tab.TabPage IsNot Nothing AndAlso Not soll.Contains(tab.TabPage) Then soll.Add(tab.TabPage)
            Next
            Dim gleich As Boolean = soll.Count = TabPages.Count
            For i As Integer = 0 To soll.Count - 1
                If gleich AndAlso TabPages(i) IsNot soll(i) Then gleich = False
            Next
            If Not gleich Then
                ' The focus leaves the pages first: mono would hand it from a page taken out to this control while it
                ' has no page, and fail there.
                If ContainsFocus Then Focus()
                _abgleich = True
                SuspendLayout()
                TabPages.Clear()
                TabPages.AddRange(soll.ToArray())
                ResumeLayout()
                _abgleich = False
            End If
            If gewaehlt IsNot Nothing AndAlso gewaehlt.Visible Then
                SelectedTab = gewaehlt
            ElseIf soll.Count > 0 Then
                Dim erster As UltraTab = Nothing
                For Each tab As UltraTab In Tabs
                    If tab.Visible AndAlso tab.TabPage IsNot Nothing AndAlso (erster Is Nothing OrElse (tab.Enabled AndAlso Not erster.Enabled)) Then erster = tab
                Next
                SelectedTab = erster
            End If
        End Sub

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            Dim tab As UltraTab = TabVon(e.TabPage)
            If Not _abgleich AndAlso tab IsNot Nothing AndAlso Not tab.Enabled Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New SeitenSammlung(Me)
        End Function

        ' Takes tab pages only; the shared controls page stays outside the tab strip.
        Private Class SeitenSammlung
            Inherits TabControl.ControlCollection

            Public Sub New(besitzer As TabControl)
                MyBase.New(besitzer)
            End Sub

            Public Overrides Sub Add(value As Control)
                If TypeOf value Is TabPage Then MyBase.Add(value)
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _imInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _imInit = False
            ' The first visible tab is shown first, whichever page the designer added first.
            SeitenAbgleichen(True)
        End Sub
    End Class

End Namespace
