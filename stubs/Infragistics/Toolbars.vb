' Replacement for the Infragistics toolbar manager this program uses (Infragistics.Win.UltraWinToolbars), written
' from the program's callers only. It builds a MenuStrip and ToolStrips from the tools and toolbars the designer
' adds. Members that only style are accepted and kept, nothing more.

Namespace Global.Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum FileMenuStyle
        [Default]
        None
        ViewMenu
    End Enum

    Public Enum MdiWindowListCommandDisplayStyle
        Hide
    End Enum

    Public Enum MenuAnimationStyle
        Unfold
        Fade
        Slide
    End Enum

    Public Enum MenuMergeType
        MergeItems
    End Enum

    Public Enum ToolbarStyle
        Office2007
        OfficeXP
        Office2010
    End Enum

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Friend Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub

        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Class ToolAppearances
        Public Property Appearance As Appearance = New Appearance()
    End Class

    ''' <summary>Properties every instance of a tool key shares; Visible and Enabled act on all of them at once.</summary>
    Public Class SharedProps
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        ' The menu items and toolbar buttons made for this key.
        Friend ReadOnly Elemente As New List(Of ToolStripItem)

        Public Property Caption As String = ""
        Public Property Shortcut As Shortcut
        Public Property MergeType As MenuMergeType
        Public Property MergeOrder As Integer
        Public ReadOnly Property AppearancesSmall As New ToolAppearances()
        Public ReadOnly Property AppearancesLarge As New ToolAppearances()

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Anwenden()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Anwenden()
            End Set
        End Property

        Friend Sub Anwenden()
            For Each element As ToolStripItem In Elemente
                element.Available = _visible
                element.Enabled = _enabled
                UltraToolbarsManager.TrennerAnpassen(element.Owner)
            Next
        End Sub
    End Class

    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
    End Class

    ''' <summary>
    ''' A tool. The manager's Tools hold one root tool per key; the tools on toolbars and in popup menus are
    ''' instances of the same key and use the root tool's SharedProps.
    ''' </summary>
    Public MustInherit Class ToolBase
        Private ReadOnly _eigene As New SharedProps()
        Friend Wurzel As ToolBase

        Protected Sub New(key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property InstanceProps As New InstanceProps()

        Public ReadOnly Property SharedProps As SharedProps
            Get
                If Wurzel IsNot Nothing Then Return Wurzel._eigene
                Return _eigene
            End Get
        End Property

        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return SharedProps
            End Get
        End Property
    End Class

    Public Class ButtonTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        Public ReadOnly Property Tools As New ToolsCollection()
    End Class

    ''' <summary>Stands in a popup menu for the list of open MDI child windows.</summary>
    Public Class MdiWindowListTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        ''' <summary>
        ''' These settings are only kept in this stub, and the window list never shows arrange,
        ''' cascade, close, minimise or tile commands, unlike Infragistics, where these settings
        ''' control whether those commands appear.
        ''' </summary>
        Public Property DisplayArrangeIconsCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayCascadeCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayCloseWindowsCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayMinimizeCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayTileHorizontalCommand As MdiWindowListCommandDisplayStyle
        Public Property DisplayTileVerticalCommand As MdiWindowListCommandDisplayStyle
    End Class

    ''' <summary>
    ''' A list tool gets no menu entry or button in this stub, because the element builder skips any
    ''' tool that is not a popup menu, window list or button, unlike Infragistics, which shows the
    ''' list's items.
    ''' </summary>
    Public Class ListTool
        Inherits ToolBase

        Public Sub New(key As String)
            MyBase.New(key)
        End Sub

        Public Property DisplayCheckmark As Boolean
        Public Property MaxItemsToDisplay As Integer
        Public Property MoreItemsText As String
    End Class

    Public Class ToolsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ToolBase)

        Default Public Overloads ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim tool As ToolBase = Suchen(key)
                If tool Is Nothing Then Throw New KeyNotFoundException("Tool '" & key & "' does not exist.")
                Return tool
            End Get
        End Property

        Public Sub AddRange(tools As ToolBase())
            For Each tool As ToolBase In tools
                Add(tool)
            Next
        End Sub

        Friend Function Suchen(key As String) As ToolBase
            For Each tool As ToolBase In Me
                If tool.Key = key Then Return tool
            Next
            Return Nothing
        End Function
    End Class

    Public Class OptionSet
        ''' <summary>
        ''' The key is ignored in this stub and the option set keeps no Key, unlike Infragistics,
        ''' where the key becomes the option set's Key.
        ''' </summary>
        Public Sub New(key As String)
        End Sub
    End Class

    Public Class OptionSetsCollection
        Inherits System.Collections.ObjectModel.Collection(Of OptionSet)

        Public Sub AddRange(sets As OptionSet())
            For Each eintrag As OptionSet In sets
                Add(eintrag)
            Next
        End Sub
    End Class

    Public Class QuickAccessToolbar
        Public Property Visible As Boolean
    End Class

    Public Class Ribbon
        Public Property FileMenuStyle As FileMenuStyle
        Public ReadOnly Property QuickAccessToolbar As New QuickAccessToolbar()
        ''' <summary>
        ''' Visible is only kept in this stub and no ribbon is ever built, unlike Infragistics,
        ''' which shows a ribbon when this is true.
        ''' </summary>
        Public Property Visible As Boolean
    End Class

    Public Class UltraToolbar
        ''' <summary>
        ''' The key is ignored in this stub and the toolbar keeps no Key, unlike Infragistics, where
        ''' the key becomes the toolbar's Key.
        ''' </summary>
        Public Sub New(key As String)
        End Sub

        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property IsMainMenuBar As Boolean
        Public ReadOnly Property NonInheritedTools As New ToolsCollection()
        Public Property Text As String
    End Class

    Public Class UltraToolbarsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraToolbar)

        Public Sub AddRange(toolbars As UltraToolbar())
            For Each leiste As UltraToolbar In toolbars
                Add(leiste)
            Next
        End Sub
    End Class

    ''' <summary>One of the four docking strips of a form; the top one holds the menu bar and the toolbars.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel

        Private _position As DockedPosition
        Private _manager As UltraToolbarsManager

        Public Property DockedPosition As DockedPosition
            Get
                Return _position
            End Get
            Set(value As DockedPosition)
                _position = value
                Select Case value
                    Case DockedPosition.Left : Dock = DockStyle.Left
                    Case DockedPosition.Right : Dock = DockStyle.Right
                    Case DockedPosition.Top : Dock = DockStyle.Top
                    Case Else : Dock = DockStyle.Bottom
                End Select
            End Set
        End Property

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(value As UltraToolbarsManager)
                _manager = value
                If value IsNot Nothing Then value.Bereiche.Add(Me)
            End Set
        End Property

        Public Property InitialResizeAreaExtent As Integer
    End Class

    ''' <summary>
    ''' Builds the menu bar and toolbars of DockWithinContainer when the designer ends its initialisation, and
    ''' raises ToolClick with the root tool when a button tool is chosen from a menu, a toolbar or by its shortcut.
    ''' A hidden or disabled tool raises nothing.
    ''' </summary>
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Private Shared ReadOnly FensterEintrag As New Object()
        Friend ReadOnly Bereiche As New List(Of UltraToolbarsDockArea)
        Private ReadOnly _leisten As New List(Of ToolStrip)

        Public Event ToolClick(sender As Object, e As ToolClickEventArgs)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As New ToolsCollection()
        Public ReadOnly Property Toolbars As New UltraToolbarsCollection()
        Public ReadOnly Property OptionSets As New OptionSetsCollection()
        Public ReadOnly Property Ribbon As New Ribbon()
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property DesignerFlags As Integer
        Public Property ImageTransparentColor As Color
        Public Property LockToolbars As Boolean
        Public Property Office2007UICompatibility As Boolean
        Public Property ShowFullMenusDelay As Integer
        Public Property ShowMenuShadows As DefaultableBoolean
        Public Property Style As ToolbarStyle
        Public Property MenuAnimationStyle As MenuAnimationStyle
        Public Property UseLargeImagesOnToolbar As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Aufbauen()
        End Sub

        Private Sub Aufbauen()
            Dim oben As UltraToolbarsDockArea = Bereiche.Find(Function(b) b.DockedPosition = DockedPosition.Top)
            Dim ziel As Control = If(oben, DockWithinContainer)
            If ziel Is Nothing Then Return
            ' Strips docked at the top stack in reverse order of adding, so the lowest row is added first.
            Dim reihen As New List(Of UltraToolbar)(Toolbars)
            reihen.Sort(Function(a, b) b.DockedRow.CompareTo(a.DockedRow))
            For Each leiste As UltraToolbar In reihen
                Dim strip As ToolStrip
                If leiste.IsMainMenuBar Then strip = New MenuStrip() Else strip = New ToolStrip()
                strip.Text = leiste.Text
                strip.Dock = DockStyle.Top
                strip.GripStyle = ToolStripGripStyle.Hidden
                For Each tool As ToolBase In leiste.NonInheritedTools
                    ElementEinfuegen(strip.Items, tool, leiste.IsMainMenuBar)
                Next
                TrennerAnpassen(strip)
                AddHandler strip.SizeChanged, AddressOf BereicheAnpassen
                ziel.Controls.Add(strip)
                _leisten.Add(strip)
                If leiste.IsMainMenuBar AndAlso TypeOf DockWithinContainer Is Form Then
                    DirectCast(DockWithinContainer, Form).MainMenuStrip = DirectCast(strip, MenuStrip)
                End If
            Next
            BereicheAnpassen(Nothing, EventArgs.Empty)
        End Sub

        ' The top area is as high as its strips; the other areas hold nothing.
        Private Sub BereicheAnpassen(sender As Object, e As EventArgs)
            For Each bereich As UltraToolbarsDockArea In Bereiche
                Select Case bereich.DockedPosition
                    Case DockedPosition.Top
                        Dim hoehe As Integer = 0
                        For Each strip As ToolStrip In _leisten
                            If strip.Parent Is bereich Then hoehe += strip.Height
                        Next
                        bereich.Height = hoehe
                    Case DockedPosition.Bottom
                        bereich.Height = 0
                    Case Else
                        bereich.Width = 0
                End Select
            Next
        End Sub

        Private Sub ElementEinfuegen(ziel As ToolStripItemCollection, tool As ToolBase, imMenue As Boolean)
            Dim wurzel As ToolBase = If(Tools.Suchen(tool.Key), tool)
            If wurzel IsNot tool Then tool.Wurzel = wurzel
            Dim props As SharedProps = wurzel.SharedProps
            Dim element As ToolStripItem

            If TypeOf wurzel Is PopupMenuTool Then
                Dim menue As ToolStripDropDownItem
                If imMenue Then menue = New ToolStripMenuItem(props.Caption) Else menue = New ToolStripDropDownButton(props.Caption)
                For Each kind As ToolBase In DirectCast(wurzel, PopupMenuTool).Tools
                    ElementEinfuegen(menue.DropDownItems, kind, True)
                Next
                TrennerAnpassen(menue.DropDown)
                AddHandler menue.DropDownOpening, AddressOf MenueOeffnet
                element = menue
            ElseIf TypeOf wurzel Is MdiWindowListTool Then
                ' A marker; the window entries are put behind it each time the menu opens.
                ziel.Add(New ToolStripSeparator With {.Tag = FensterEintrag})
                Return
            ElseIf TypeOf wurzel Is ButtonTool Then
                Dim bild As Image = TryCast(props.AppearancesSmall.Appearance.Image, Image)
                If imMenue Then
                    element = New ToolStripMenuItem(props.Caption, bild) With {.ShortcutKeys = CType(props.Shortcut, Keys)}
                Else
                    element = New ToolStripButton(props.Caption, bild) With {
                        .DisplayStyle = If(bild Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.Image),
                        .ImageScaling = ToolStripItemImageScaling.None,
                        .ToolTipText = props.Caption.Replace("&", "")}
                End If
                AddHandler element.Click, Sub() Ausloesen(wurzel)
            Else
                Return
            End If

            If tool.InstanceProps.IsFirstInGroup AndAlso ziel.Count > 0 Then ziel.Add(New ToolStripSeparator())
            ziel.Add(element)
            props.Elemente.Add(element)
            element.Available = props.Visible
            element.Enabled = props.Enabled
        End Sub

        Private Sub Ausloesen(wurzel As ToolBase)
            If Not (wurzel.SharedProps.Visible AndAlso wurzel.SharedProps.Enabled) Then Return
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(wurzel))
        End Sub

        ' Lists the open MDI child windows behind the marker of a window list.
        Private Sub MenueOeffnet(sender As Object, e As EventArgs)
            Dim eintraege As ToolStripItemCollection = DirectCast(sender, ToolStripDropDownItem).DropDownItems
            For i As Integer = eintraege.Count - 1 To 0 Step -1
                If eintraege(i).Tag Is FensterEintrag AndAlso Not TypeOf eintraege(i) Is ToolStripSeparator Then eintraege.RemoveAt(i)
            Next
            Dim hauptfenster As Form = TryCast(DockWithinContainer, Form)
            For i As Integer = eintraege.Count - 1 To 0 Step -1
                If eintraege(i).Tag Is FensterEintrag AndAlso hauptfenster IsNot Nothing Then
                    Dim stelle As Integer = i + 1
                    For Each kind As Form In hauptfenster.MdiChildren
                        If Not kind.Visible Then Continue For
                        Dim eintrag As New ToolStripMenuItem(stelle - i & " " & kind.Text) With {
                            .Tag = FensterEintrag, .Checked = kind Is hauptfenster.ActiveMdiChild}
                        AddHandler eintrag.Click, Sub() kind.Activate()
                        eintraege.Insert(stelle, eintrag)
                        stelle += 1
                    Next
                End If
            Next
            TrennerAnpassen(DirectCast(sender, ToolStripDropDownItem).DropDown)
        End Sub

        ''' <summary>Shows a separator only between two groups that both have a visible entry.</summary>
        Friend Shared Sub TrennerAnpassen(strip As ToolStrip)
            If strip Is Nothing Then Return
            Dim etwasDavor As Boolean = False
            Dim offen As ToolStripItem = Nothing
            For Each element As ToolStripItem In strip.Items
                If TypeOf element Is ToolStripSeparator Then
                    element.Available = False
                    If etwasDavor Then offen = element
                ElseIf element.Available Then
                    If offen IsNot Nothing Then offen.Available = True
                    offen = Nothing
                    etwasDavor = True
                End If
            Next
        End Sub
    End Class

End Namespace
