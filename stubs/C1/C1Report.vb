' Replacement for ComponentOne C1Report (namespaces C1.C1Report and C1.C1Report.Util) used by this program:
' only the members frmPrint and frmPrintKreis call, written from those callers. Load reads a report
' definition from an XmlDocument, Fields gives its fields by name, DataSource takes the rows of a subreport,
' and Document lays the filled report out into pages and returns a PrintDocument that draws them. The same
' page routine (ReportDocument.RenderPage) draws for the printer and for the preview's bitmaps.
'
' Definition format: a small subset of C1's report XML element names. Every length is in twips
' (1440 twips = 1 inch, 567 twips = 1 cm). Elements left out take the default given here.
'   <Reports>
'     <Report>
'       <Name>Knotenpunkte</Name>                 chosen by Load, case-insensitive
'       <Layout>
'         <CustomWidth>11906</CustomWidth>        page size, default A4 portrait (11906 x 16838)
'         <CustomHeight>16838</CustomHeight>
'         <MarginLeft>1134</MarginLeft>           margins, default 1134 each
'         <MarginTop/> <MarginRight/> <MarginBottom/>
'       </Layout>
'       <Sections>
'         <Section>
'           <Name>Kopf</Name>
'           <Type>Header</Type>                   Header (once at the start), Detail (once per data row,
'                                                 or once when the report has no data), Footer (once at
'                                                 the end); C1's numbers 1, 0 and 2 are read as well
'           <Height>2000</Height>
'           <Visible>True</Visible>
'           <ForcePageBreak>After</ForcePageBreak> None, Before, After or BeforeAndAfter
'         </Section>
'       </Sections>
'       <Fields>
'         <Field>
'           <Name>txtTitel</Name>                 optional for fixed labels
'           <Section>Kopf</Section>               name of the section the field belongs to
'           <Text>...</Text>                      the text; when Calculated, the name of a data column
'           <Calculated>False</Calculated>
'           <Left/> <Top/> <Width/> <Height/>     Left and Top from the section's top left corner
'           <Align>LeftTop</Align>                (Left|Center|Right)(Top|Middle|Bottom)
'           <Font><Name>Arial</Name><Size>8</Size><Bold>False</Bold></Font>
'           <ForeColor>Black</ForeColor>          a colour name or #RRGGBB
'           <BorderStyle>Solid</BorderStyle>      Solid draws a thin frame, Transparent (default) none
'           <CanGrow>True</CanGrow>               a subreport field grows to hold all its rows
'         </Field>
'       </Fields>
'     </Report>
'   </Reports>
' Pictures and subreports come from the program at run time (Field.Picture, Field.Subreport). A picture is
' scaled into its field's box keeping its proportions. A subreport is drawn inside its field: its Header
' once, its Detail once per row of its DataSource.Recordset (a DataView, in view order, or a DataTable);
' when the field grows, the fields below it in the same section move down. The report is laid out as one
' long strip (Header, Detail, Footer), which is cut into pages of the printable height, never through a
' field, and wherever a section forces a page break.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Xml

Namespace Global.C1.C1Report

    Public Class C1Report
        Inherits Component

        Private ReadOnly objFields As New FieldCollection
        Private ReadOnly objDataSource As New DataSource
        Private ReadOnly lstSections As New List(Of Section)
        Private intPageWidth As Integer = 11906
        Private intPageHeight As Integer = 16838
        Private intMarginLeft, intMarginTop, intMarginRight, intMarginBottom As Integer

        ''' <summary>Always False: Load and Document do their work before they return.</summary>
        Public ReadOnly Property IsBusy As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property Fields As FieldCollection
            Get
                Return objFields
            End Get
        End Property

        Public ReadOnly Property DataSource As DataSource
            Get
                Return objDataSource
            End Get
        End Property

        ''' <summary>Replaces the definition with the report of that name in the document.</summary>
        Public Sub Load(ByVal doc As XmlDocument, ByVal reportName As String)
            Dim xReport As XmlNode = Nothing
            For Each x As XmlNode In doc.SelectNodes("/Reports/Report")
                If String.Equals(LeseText(x, "Name", ""), reportName, StringComparison.OrdinalIgnoreCase) Then
                    xReport = x
                    Exit For
                End If
            Next
            If xReport Is Nothing Then Throw New ArgumentException("The definition holds no report """ & reportName & """.")

            objFields.Clear()
            lstSections.Clear()
            intPageWidth = LeseZahl(xReport, "Layout/CustomWidth", 11906)
            intPageHeight = LeseZahl(xReport, "Layout/CustomHeight", 16838)
            intMarginLeft = LeseZahl(xReport, "Layout/MarginLeft", 1134)
            intMarginTop = LeseZahl(xReport, "Layout/MarginTop", 1134)
            intMarginRight = LeseZahl(xReport, "Layout/MarginRight", 1134)
            intMarginBottom = LeseZahl(xReport, "Layout/MarginBottom", 1134)

            For Each x As XmlNode In xReport.SelectNodes("Sections/Section")
                Dim sec As New Section
                sec.Name = LeseText(x, "Name", "")
                Select Case LeseText(x, "Type", "Detail")
                    Case "Header", "1" : sec.Type = 1
                    Case "Footer", "2" : sec.Type = 2
                    Case Else : sec.Type = 0
                End Select
                sec.Height = LeseZahl(x, "Height", 0)
                sec.Visible = CBool(LeseText(x, "Visible", "True"))
                Dim strBreak As String = LeseText(x, "ForcePageBreak", "None")
                sec.BreakBefore = strBreak.StartsWith("Before")
                sec.BreakAfter = strBreak.EndsWith("After")
                lstSections.Add(sec)
            Next

            For Each x As XmlNode In xReport.SelectNodes("Fields/Field")
                Dim f As New Field
                f.Name = LeseText(x, "Name", "")
                f.Section = LeseText(x, "Section", "")
                f.Text = LeseText(x, "Text", "")
                f.Calculated = CBool(LeseText(x, "Calculated", "False"))
                f.Left = LeseZahl(x, "Left", 0)
                f.Top = LeseZahl(x, "Top", 0)
                f.Width = LeseZahl(x, "Width", 0)
                f.Height = LeseZahl(x, "Height", 0)
                f.Align = LeseText(x, "Align", "LeftTop")
                f.Font.Name = LeseText(x, "Font/Name", "Arial")
                f.Font.Size = Single.Parse(LeseText(x, "Font/Size", "8"), CultureInfo.InvariantCulture)
                f.Font.Bold = CBool(LeseText(x, "Font/Bold", "False"))
                f.ForeColor = ColorTranslator.FromHtml(LeseText(x, "ForeColor", "Black"))
                f.Border = LeseText(x, "BorderStyle", "Transparent") <> "Transparent"
                f.CanGrow = CBool(LeseText(x, "CanGrow", "False"))
                objFields.Add(f)
            Next
        End Sub

        ''' <summary>
        ''' A new document laid out from the fields and data as they are now, so later changes to the
        ''' fields, the subreport or its rows do not reach it.
        ''' </summary>
        Public ReadOnly Property Document As PrintDocument
            Get
                Dim lstItems As New List(Of PageItem)
                Dim lstBreaks As New List(Of Integer)
                LayOut(lstItems, lstBreaks, intMarginLeft, 0)
                Return New ReportDocument(Paginate(lstItems, lstBreaks, intPageHeight - intMarginTop - intMarginBottom), intPageWidth, intPageHeight, intMarginTop)
            End Get
        End Property

        ''' <summary>Lays the report out as one strip from y; returns the strip's height.</summary>
        Friend Function LayOut(ByVal lstItems As List(Of PageItem), ByVal lstBreaks As List(Of Integer), ByVal x As Integer, ByVal y As Integer) As Integer
            Dim intStart As Integer = y
            Dim dvRows As DataView = TryCast(objDataSource.Recordset, DataView)
            If TypeOf objDataSource.Recordset Is DataTable Then dvRows = DirectCast(objDataSource.Recordset, DataTable).DefaultView

            ' Header, then Detail, then Footer.
            For Each intType As Integer In New Integer() {1, 0, 2}
                For Each sec As Section In lstSections
                    If sec.Type = intType AndAlso sec.Visible Then
                        If intType = 0 AndAlso dvRows IsNot Nothing Then
                            For Each drv As DataRowView In dvRows
                                y = LayOutSection(sec, drv, lstItems, lstBreaks, x, y)
                            Next
                        Else
                            y = LayOutSection(sec, Nothing, lstItems, lstBreaks, x, y)
                        End If
                    End If
                Next
            Next
            Return y - intStart
        End Function

        Private Function LayOutSection(ByVal sec As Section, ByVal drv As DataRowView, ByVal lstItems As List(Of PageItem), ByVal lstBreaks As List(Of Integer), ByVal x As Integer, ByVal y As Integer) As Integer
            Dim lstFields As List(Of Field) = objFields.InSection(sec.Name)
            ' Grown subreport fields as (design bottom, growth): a field below one moves down by its growth.
            Dim lstGrowth As New List(Of KeyValuePair(Of Integer, Integer))
            Dim intGrowth As Integer = 0

            If sec.BreakBefore Then lstBreaks.Add(y)
            lstFields.Sort(Function(a, b) a.Top.CompareTo(b.Top))
            For Each f As Field In lstFields
                Dim intShift As Integer = 0
                For Each kv As KeyValuePair(Of Integer, Integer) In lstGrowth
                    If f.Top >= kv.Key Then intShift += kv.Value
                Next
                Dim intTop As Integer = y + f.Top + intShift

                If f.Subreport IsNot Nothing Then
                    Dim intHeight As Integer = f.Subreport.LayOut(lstItems, New List(Of Integer), x + f.Left, intTop)
                    If f.CanGrow AndAlso intHeight > f.Height Then
                        lstGrowth.Add(New KeyValuePair(Of Integer, Integer)(f.Top + f.Height, intHeight - f.Height))
                        intGrowth += intHeight - f.Height
                    End If
                Else
                    Dim it As New PageItem
                    it.Bounds = New Rectangle(x + f.Left, intTop, f.Width, f.Height)
                    If f.Calculated Then
                        ' The expression is a column name of the current row.
                        If drv IsNot Nothing AndAlso drv.DataView.Table.Columns.Contains(f.Text) Then it.Text = Convert.ToString(drv(f.Text))
                    Else
                        it.Text = f.Text
                    End If
                    it.Picture = TryCast(f.Picture, Image)
                    it.FontName = f.Font.Name
                    it.FontSize = f.Font.Size
                    it.Bold = f.Font.Bold
                    it.ForeColor = f.ForeColor
                    it.Align = f.Align
                    it.Border = f.Border
                    If it.Border OrElse it.Picture IsNot Nothing OrElse Not String.IsNullOrEmpty(it.Text) Then lstItems.Add(it)
                End If
            Next

            y += sec.Height + intGrowth
            If sec.BreakAfter Then lstBreaks.Add(y)
            Return y
        End Function

        ''' <summary>
        ''' Cuts the strip into pages of the printable height. A page ends early at a forced break or at
        ''' the top of a field that would cross the page's end.
        ''' </summary>
        Private Shared Function Paginate(ByVal lstItems As List(Of PageItem), ByVal lstBreaks As List(Of Integer), ByVal intHeight As Integer) As List(Of ReportPage)
            Dim lstPages As New List(Of ReportPage)
            Dim intStart As Integer = 0
            Do
                Dim intEnd As Integer = intStart + intHeight
                For Each intBreak As Integer In lstBreaks
                    If intBreak > intStart AndAlso intBreak < intEnd Then intEnd = intBreak
                Next
                Dim bolMoved As Boolean
                Do
                    bolMoved = False
                    For Each it As PageItem In lstItems
                        If it.Bounds.Top > intStart AndAlso it.Bounds.Top < intEnd AndAlso it.Bounds.Bottom > intEnd Then
                            intEnd = it.Bounds.Top
                            bolMoved = True
                        End If
                    Next
                Loop While bolMoved

                Dim intPageStart As Integer = intStart
                Dim page As New ReportPage
                page.Offset = intStart
                page.Items = lstItems.FindAll(Function(it) it.Bounds.Top >= intPageStart AndAlso it.Bounds.Top < intEnd)
                If page.Items.Count > 0 OrElse lstPages.Count = 0 Then lstPages.Add(page)
                intStart = intEnd
            Loop While lstItems.Exists(Function(it) it.Bounds.Top >= intStart)
            Return lstPages
        End Function

        Private Shared Function LeseText(ByVal x As XmlNode, ByVal strPfad As String, ByVal strVorgabe As String) As String
            Dim n As XmlNode = x.SelectSingleNode(strPfad)
            If n Is Nothing Then Return strVorgabe
            Return n.InnerText
        End Function

        Private Shared Function LeseZahl(ByVal x As XmlNode, ByVal strPfad As String, ByVal intVorgabe As Integer) As Integer
            Return CInt(Double.Parse(LeseText(x, strPfad, intVorgabe.ToString(CultureInfo.InvariantCulture)), CultureInfo.InvariantCulture))
        End Function
    End Class

    Public Class FieldCollection
        Private ReadOnly lstFields As New List(Of Field)
        Private ReadOnly dicFields As New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The field of that name (case-insensitive); an unknown name throws.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Field
            Get
                Dim f As Field = Nothing
                If Not dicFields.TryGetValue(name, f) Then Throw New ArgumentException("The report has no field """ & name & """.")
                Return f
            End Get
        End Property

        Friend Sub Add(ByVal f As Field)
            lstFields.Add(f)
            If f.Name <> "" Then dicFields(f.Name) = f
        End Sub

        Friend Sub Clear()
            lstFields.Clear()
            dicFields.Clear()
        End Sub

        Friend Function InSection(ByVal strSection As String) As List(Of Field)
            Return lstFields.FindAll(Function(f) String.Equals(f.Section, strSection, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class Field
        Private ReadOnly objFont As New Util.FontHolder

        Public Property Text As String = ""
        Public Property ForeColor As Color = Color.Black
        Public Property Picture As Object
        Public Property Subreport As C1Report
        Public Property Calculated As Boolean

        ''' <summary>This field's own font: setting Bold changes no other field.</summary>
        Public ReadOnly Property Font As Util.FontHolder
            Get
                Return objFont
            End Get
        End Property

        Friend Name, Section, Align As String
        Friend Left, Top, Width, Height As Integer
        Friend Border, CanGrow As Boolean
    End Class

    Public Class DataSource
        Public Property ConnectionString As String = ""
        Public Property RecordSource As String = ""
        ''' <summary>The rows: a DataView (read in view order) or a DataTable.</summary>
        Public Property Recordset As Object
    End Class

    Friend Class Section
        Friend Name As String
        Friend Type, Height As Integer
        Friend Visible, BreakBefore, BreakAfter As Boolean
    End Class

    ''' <summary>One field as laid out: what to draw and where, in twips on the strip.</summary>
    Friend Class PageItem
        Friend Bounds As Rectangle
        Friend Text, FontName, Align As String
        Friend FontSize As Single
        Friend Bold, Border As Boolean
        Friend ForeColor As Color
        Friend Picture As Image
    End Class

    Friend Class ReportPage
        Friend Offset As Integer
        Friend Items As List(Of PageItem)
    End Class

    ''' <summary>The laid-out report as a PrintDocument: one PrintPage per report page.</summary>
    Friend Class ReportDocument
        Inherits PrintDocument

        Private ReadOnly lstPages As List(Of ReportPage)
        Private ReadOnly intMarginTop As Integer
        Private intNextPage As Integer
        Friend ReadOnly PageWidth, PageHeight As Integer

        Friend Sub New(ByVal pages As List(Of ReportPage), ByVal intWidth As Integer, ByVal intHeight As Integer, ByVal intTop As Integer)
            lstPages = pages
            PageWidth = intWidth
            PageHeight = intHeight
            intMarginTop = intTop
        End Sub

        Friend ReadOnly Property PageCount As Integer
            Get
                Return lstPages.Count
            End Get
        End Property

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            intNextPage = 0
            ' Picks the printer's paper of the report's page size (A4), where the printer has one.
            For Each ps As PaperSize In PrinterSettings.PaperSizes
                If Math.Abs(ps.Width - PageWidth * 100 \ 1440) <= 2 AndAlso Math.Abs(ps.Height - PageHeight * 100 \ 1440) <= 2 Then
                    DefaultPageSettings.PaperSize = ps
                    Exit For
                End If
            Next
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            ' The printer's graphics start at its printable area, in 1/100 inch.
            e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY)
            RenderPage(e.Graphics, intNextPage, 100.0F / 1440.0F)
            intNextPage += 1
            e.HasMorePages = intNextPage < lstPages.Count
        End Sub

        ''' <summary>Draws page intPage (from 0) to g, where sngScale is g's units per twip.</summary>
        Friend Sub RenderPage(ByVal g As Graphics, ByVal intPage As Integer, ByVal sngScale As Single)
            Dim page As ReportPage = lstPages(intPage)
            Dim state As Drawing2D.GraphicsState = g.Save()
            g.ScaleTransform(sngScale, sngScale)
            For Each it As PageItem In page.Items
                Dim rc As New Rectangle(it.Bounds.X, it.Bounds.Y - page.Offset + intMarginTop, it.Bounds.Width, it.Bounds.Height)
                If it.Picture IsNot Nothing Then
                    Dim dblScale As Double = Math.Min(rc.Width / it.Picture.Width, rc.Height / it.Picture.Height)
                    Dim intW As Integer = CInt(it.Picture.Width * dblScale)
                    Dim intH As Integer = CInt(it.Picture.Height * dblScale)
                    g.DrawImage(it.Picture, rc.X + (rc.Width - intW) \ 2, rc.Y + (rc.Height - intH) \ 2, intW, intH)
                End If
                If Not String.IsNullOrEmpty(it.Text) Then
                    ' Font sizes are points; 1 point = 20 twips.
                    Using fnt As New Font(it.FontName, it.FontSize * 20, If(it.Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.World),
                          br As New SolidBrush(it.ForeColor), sf As New StringFormat
                        sf.Alignment = If(it.Align.StartsWith("Center"), StringAlignment.Center, If(it.Align.StartsWith("Right"), StringAlignment.Far, StringAlignment.Near))
                        sf.LineAlignment = If(it.Align.EndsWith("Middle"), StringAlignment.Center, If(it.Align.EndsWith("Bottom"), StringAlignment.Far, StringAlignment.Near))
                        ' A box for one line cuts the text short instead of wrapping it out of sight.
                        If rc.Height < fnt.Size * 2.4 Then
                            sf.FormatFlags = StringFormatFlags.NoWrap
                            sf.Trimming = StringTrimming.EllipsisCharacter
                        End If
                        ' Clipped to the box by hand, with 2 points spare above: libgdiplus cuts the tops of small
                        ' glyphs when it clips to the layout rectangle itself.
                        sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoClip
                        Dim stateText As Drawing2D.GraphicsState = g.Save()
                        g.IntersectClip(New Rectangle(rc.X, rc.Y - 40, rc.Width, rc.Height + 40))
                        g.DrawString(it.Text, fnt, br, New RectangleF(rc.X + 40, rc.Y, rc.Width - 80, rc.Height), sf)
                        g.Restore(stateText)
                    End Using
                End If
                If it.Border Then
                    Using pen As New Pen(Color.Black, 10)
                        g.DrawRectangle(pen, rc)
                    End Using
                End If
            Next
            g.Restore(state)
        End Sub
    End Class

End Namespace

Namespace Global.C1.C1Report.Util

    ''' <summary>A field's font: name and size from the definition, Bold settable by the program.</summary>
    Public Class FontHolder
        Public Property Bold As Boolean
        Friend Name As String = "Arial"
        Friend Size As Single = 8
    End Class

End Namespace
