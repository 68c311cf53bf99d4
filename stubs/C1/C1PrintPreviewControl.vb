' Replacement for ComponentOne C1PrintPreviewControl (namespace C1.Win.C1Preview) used by frmPrint and
' frmPrintKreis: shows the pages of the report document assigned to Document, drawn by the report's own
' page routine, so no printer is needed to see them; its toolbar prints (PrintDialog), moves between the
' pages and zooms (starting at page width). The other members that the forms' designer code sets (panes,
' export options, further toolbar items, action flags, image set, captions) are accepted and kept; they only
' style.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports C1.C1Report

Namespace Global.C1.Win.C1Preview

    <Flags>
    Public Enum C1PreviewActionFlags
        None = 0
        FileSave = 1
        PageSetup = 1 << 1
        Print = 1 << 2
        PageSingle = 1 << 3
        PageContinuous = 1 << 4
        PageFacing = 1 << 5
        PageFacingContinuous = 1 << 6
        GoFirst = 1 << 7
        GoPrev = 1 << 8
        GoNext = 1 << 9
        GoLast = 1 << 10
        GoPage = 1 << 11
        HistoryNext = 1 << 12
        HistoryPrev = 1 << 13
        ZoomIn = 1 << 14
        ZoomOut = 1 << 15
        ZoomFactor = 1 << 16
        ZoomInTool = 1 << 17
        ZoomOutTool = 1 << 18
        HandTool = 1 << 19
        SelectTextTool = 1 << 20
        Find = 1 << 21
    End Enum

    Public Enum ImageSetEnum
        Adobe
    End Enum

    Public Enum ZoomModeEnum
        Custom
        PageWidth
    End Enum

    ''' <summary>Accepted only: this preview exports nothing.</summary>
    Public Class ExporterOptions
        Public Sub New(ByVal formatKey As String, ByVal optionsDialogClassName As String, ByVal enabled As Boolean, ByVal showOptions As Boolean, ByVal preview As Boolean)
        End Sub
    End Class

    Public Class ExportOptions
        Public Property Content As ExporterOptions()
    End Class

    ''' <summary>The scrolling pane that shows the current page.</summary>
    Public Class C1PreviewPane
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly ExportOptions As New ExportOptions
        Public Property IntegrateExternalTools As Boolean
        Public Property ZoomMode As ZoomModeEnum = ZoomModeEnum.PageWidth

        Public Sub New()
            ' Selectable, so that it takes the focus and scrolls with the mouse wheel.
            SetStyle(ControlStyles.Selectable, True)
            AutoScroll = True
            AutoScrollMargin = New Size(10, 10)
            BackColor = Color.DarkGray
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1PreviewOutlineView
        Inherits Control
    End Class

    Public Class C1PreviewTextSearchPanel
        Inherits Control
        Public Property ResultListHideSelection As Boolean
    End Class

    Public Class C1PreviewThumbnailView
        Inherits Control
        Public Property UseImageAsThumbnail As Boolean
    End Class

    Public Class FileToolBar
        Public ReadOnly Open, PageSetup, Print, Reflow, Save As New ToolStripButton
    End Class

    Public Class NavigationToolBar
        Public ReadOnly GoFirst, GoLast, GoNext, GoPrev, HistoryNext, HistoryPrev As New ToolStripButton
        Public ReadOnly LblOfPages, LblPage As New ToolStripLabel
        Public Property ToolTipPageNo As Object
    End Class

    Public Class PageToolBar
        Public ReadOnly Continuous, Facing, FacingContinuous, [Single] As New ToolStripButton
    End Class

    Public Class TextToolBar
        Public ReadOnly Find, Hand, SelectText As New ToolStripButton
    End Class

    Public Class ZoomToolBar
        Public ReadOnly ZoomIn, ZoomOut As New ToolStripButton
        Public ReadOnly ZoomTool As New ToolStripSplitButton
        Public ReadOnly ZoomInTool, ZoomOutTool As New ToolStripMenuItem
        Public Property ToolTipZoomFactor As Object
    End Class

    Public Class PreviewToolBars
        Public ReadOnly File As New FileToolBar
        Public ReadOnly Navigation As New NavigationToolBar
        Public ReadOnly Page As New PageToolBar
        Public ReadOnly Text As New TextToolBar
        Public ReadOnly Zoom As New ZoomToolBar
    End Class

    Public Class C1PrintPreviewControl
        Inherits UserControl
        Implements ISupportInitialize

        Public ReadOnly PreviewPane As New C1PreviewPane
        Public ReadOnly PreviewOutlineView As New C1PreviewOutlineView
        Public ReadOnly PreviewTextSearchPanel As New C1PreviewTextSearchPanel
        Public ReadOnly PreviewThumbnailView As New C1PreviewThumbnailView
        Public ReadOnly ToolBars As New PreviewToolBars
        Public Property AvailablePreviewActions As C1PreviewActionFlags
        Public Property ImageSet As ImageSetEnum
        Public Property NavigationPanelVisible As Boolean
        Public Property ThumbnailViewCaption As String

        Private ReadOnly tlsLeiste As New ToolStrip
        Private ReadOnly lblSeite As New ToolStripLabel
        Private ReadOnly picSeite As New PictureBox
        Private objDocument As Object
        Private intSeite As Integer
        Private sngZoom As Single = 1

        Public Sub New()
            ' Only the working actions are on the toolbar; the texts show even without button images.
            With ToolBars
                .File.Print.Text = "Drucken"
                .Navigation.GoFirst.Text = "|<"
                .Navigation.GoPrev.Text = "<"
                .Navigation.GoNext.Text = ">"
                .Navigation.GoLast.Text = ">|"
                .Navigation.LblPage.Text = "Seite"
                .Zoom.ZoomOut.Text = "-"
                .Zoom.ZoomIn.Text = "+"
                tlsLeiste.Items.AddRange(New ToolStripItem() {.File.Print, New ToolStripSeparator, .Navigation.GoFirst, .Navigation.GoPrev,
                    .Navigation.LblPage, lblSeite, .Navigation.LblOfPages, .Navigation.GoNext, .Navigation.GoLast, New ToolStripSeparator,
                    .Zoom.ZoomOut, .Zoom.ZoomIn})
                For Each item As ToolStripItem In tlsLeiste.Items
                    If TypeOf item Is ToolStripButton Then item.DisplayStyle = ToolStripItemDisplayStyle.Text
                Next
                AddHandler .File.Print.Click, AddressOf Drucken
                AddHandler .Navigation.GoFirst.Click, Sub() GeheZuSeite(0)
                AddHandler .Navigation.GoPrev.Click, Sub() GeheZuSeite(intSeite - 1)
                AddHandler .Navigation.GoNext.Click, Sub() GeheZuSeite(intSeite + 1)
                AddHandler .Navigation.GoLast.Click, Sub() GeheZuSeite(Integer.MaxValue)
                AddHandler .Zoom.ZoomIn.Click, Sub() Zoomen(1.25F)
                AddHandler .Zoom.ZoomOut.Click, Sub() Zoomen(0.8F)
            End With
            tlsLeiste.GripStyle = ToolStripGripStyle.Hidden

            picSeite.SizeMode = PictureBoxSizeMode.AutoSize
            picSeite.Location = New Point(10, 10)
            AddHandler picSeite.MouseDown, Sub() PreviewPane.Focus()
            PreviewPane.Controls.Add(picSeite)
            PreviewPane.Dock = DockStyle.Fill
            AddHandler PreviewPane.Resize, Sub() If PreviewPane.ZoomMode = ZoomModeEnum.PageWidth Then ZeigeSeite()
            Controls.Add(PreviewPane)
            Controls.Add(tlsLeiste)
            ZeigeSeite()
        End Sub

        ''' <summary>The document to show: the PrintDocument from C1Report.Document.</summary>
        Public Property Document As Object
            Get
                Return objDocument
            End Get
            Set(ByVal value As Object)
                objDocument = value
                intSeite = 0
                ZeigeSeite()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub GeheZuSeite(ByVal intNeu As Integer)
            intSeite = intNeu
            ZeigeSeite()
            PreviewPane.AutoScrollPosition = Point.Empty
            picSeite.Top = 10
        End Sub

        Private Sub Zoomen(ByVal sngFaktor As Single)
            PreviewPane.ZoomMode = ZoomModeEnum.Custom
            sngZoom = Math.Max(0.25F, Math.Min(4.0F, sngZoom * sngFaktor))
            ZeigeSeite()
        End Sub

        ''' <summary>Draws the current page at the current zoom into the pane, and updates the toolbar.</summary>
        Private Sub ZeigeSeite()
            ' Only a ReportDocument built by this stub's C1Report is drawn. Any other object,
            ' including a plain PrintDocument, shows zero pages and disables printing here,
            ' whereas the library's control also previews an ordinary PrintDocument.
            Dim doc As ReportDocument = TryCast(objDocument, ReportDocument)
            Dim intAnzahl As Integer = If(doc Is Nothing, 0, doc.PageCount)
            intSeite = Math.Max(0, Math.Min(intSeite, intAnzahl - 1))

            ToolBars.Navigation.LblOfPages.Text = "von " & intAnzahl
            lblSeite.Text = If(intAnzahl = 0, "", CStr(intSeite + 1))
            ToolBars.Navigation.GoFirst.Enabled = intSeite > 0
            ToolBars.Navigation.GoPrev.Enabled = intSeite > 0
            ToolBars.Navigation.GoNext.Enabled = intSeite < intAnzahl - 1
            ToolBars.Navigation.GoLast.Enabled = intSeite < intAnzahl - 1
            ToolBars.File.Print.Enabled = intAnzahl > 0

            Dim imgAlt As Image = picSeite.Image
            picSeite.Image = Nothing
            If imgAlt IsNot Nothing Then imgAlt.Dispose()
            If intAnzahl = 0 Then Exit Sub

            ' 15 twips are one pixel at 100 % (96 dpi).
            If PreviewPane.ZoomMode = ZoomModeEnum.PageWidth Then
                sngZoom = Math.Max(0.25F, CSng((PreviewPane.Width - SystemInformation.VerticalScrollBarWidth - 40) / (doc.PageWidth / 15)))
            End If
            Dim bmp As New Bitmap(Math.Max(1, CInt(doc.PageWidth / 15 * sngZoom)), Math.Max(1, CInt(doc.PageHeight / 15 * sngZoom)))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                doc.RenderPage(g, intSeite, sngZoom / 15)
            End Using
            picSeite.Image = bmp
            picSeite.Left = Math.Max(10, (PreviewPane.Width - SystemInformation.VerticalScrollBarWidth - bmp.Width) \ 2) + PreviewPane.AutoScrollPosition.X
        End Sub

        Private Sub Drucken(ByVal sender As Object, ByVal e As EventArgs)
            Dim doc As PrintDocument = TryCast(objDocument, PrintDocument)
            If doc Is Nothing Then Exit Sub
            Try
                Using dlg As New PrintDialog
                    dlg.Document = doc
                    dlg.UseEXDialog = True
                    If dlg.ShowDialog(FindForm()) = DialogResult.OK Then doc.Print()
                End Using
            Catch ex As Exception
                ' Without a printer (InvalidPrinterException and the like) the preview stays as it is.
                MessageBox.Show(FindForm(), ex.Message, "Drucken", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End Sub
    End Class

End Namespace
