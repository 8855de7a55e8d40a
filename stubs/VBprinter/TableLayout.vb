Imports System.Xml

' Stand-in for the outside print library VBprinter: the one table layout behind every table
' printing member of VB2008Print, and behind DGVprint, SimpleReport and EasyReport.

''' <summary>The layouts a table can be printed in.</summary>
Friend Enum TableKind
    ''' <summary>An ordinary table, running down over as many pages as it needs.</summary>
    Common
    ''' <summary>Several columns of table side by side on each page (Columns, ColumnSpace, LastPageAcross).</summary>
    Columns
    ''' <summary>A wide table across pages, its first FixedCols columns repeated on each.</summary>
    Pages
    ''' <summary>The payslip layout: the header above every row, LineSpace between rows.</summary>
    Payslip
    ''' <summary>An ordinary table of a given Width, for two tables side by side (PrintDGVEx).</summary>
    FixedWidth
End Enum

''' <summary>Everything a table printing call can ask for; what it leaves out keeps these defaults.</summary>
Friend Class TableOptions
    Public Kind As TableKind = TableKind.Common
    Public Title As String = ""
    Public TitleFont As Font
    Public TitleStyle As Integer
    Public TitleAlign As StringAlignment = StringAlignment.Center
    Public SubTitle As String = ""
    Public SubTitleFont As Font
    Public SubTitleStyle As Integer
    Public Border As String = "1111"
    ''' <summary>The table's own header line above it and footer line below it: left, middle, right.</summary>
    Public HeaderFont As Font
    Public HeaderTexts As String() = {"", "", ""}
    Public HeaderAligns As StringAlignment() = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
    Public FooterFont As Font
    Public FooterTexts As String() = {"", "", ""}
    Public FooterAligns As StringAlignment() = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
    Public SumColumns As String = ""
    Public SumFont As Font
    Public SumForeColor As Color = Color.Black
    Public SumBackColor As Color = Color.White
    Public SumAlign As StringAlignment = StringAlignment.Center
    Public AddRowNumbers As Boolean
    Public RestartNumbersPerGroup As Boolean
    Public GroupColumn As String = ""
    Public SortColumn As String = ""
    Public SortDirection As ListSortDirection
    Public NewPagePerGroup As Boolean
    ''' <summary>The column header row on every page, else on the first page only.</summary>
    Public HeaderRowEveryPage As Boolean = True
    Public PrintBackColor As Boolean = True
    ''' <summary>Columns scaled to the width the table has; in the Pages layout only a page part wider than the page is scaled.</summary>
    Public ZoomToPaperWidth As Boolean = True
    Public HeaderTree As TreeView
    Public Columns As Integer = 2
    Public ColumnSpace As Single
    ''' <summary>Columns layout: True fills the last page across (top first), False down the left column first.</summary>
    Public LastPageAcross As Boolean
    Public FixedCols As Integer
    Public LineSpace As Single
    Public PrintZero As Boolean = True
    Public Width As Single
    ''' <summary>Cell text wraps inside its column (cells whose style wraps always do).</summary>
    Public WrapText As Boolean = True
    ''' <summary>Rows grow to fit their text; otherwise they keep the grid's row heights.</summary>
    Public AutoRowHeight As Boolean = True
    ''' <summary>The height of every data row, in hundredths of an inch (0: the grid's own heights).</summary>
    Public RowHeight As Single
    ''' <summary>Fonts shrunk by the zoom keep at least this many points (0: no limit).</summary>
    Public MinFontSize As Single
    ''' <summary>Columns layout: the width of each column of table (0: the width shared out).</summary>
    Public ColumnWidth As Single
    ''' <summary>Pages layout: each page part widened to the page width.</summary>
    Public ZoomEachPage As Boolean
    ''' <summary>Payslip layout: the title and subtitle head every page, not only the first.</summary>
    Public TitleEveryPage As Boolean
    ''' <summary>The footer line under the table on every page; Nothing takes IsDrawTableFooterEveryPage of the printer.</summary>
    Public FooterEveryPage As Boolean?
    ''' <summary>The table starts on a new page unless the page is still empty.</summary>
    Public NewPage As Boolean

    ''' <summary>The options a DGVprint object's properties describe.</summary>
    Friend Shared Function FromSettings(ByVal s As DGVprint) As TableOptions
        Dim o As New TableOptions With {
            .Title = If(s.MainTitle, ""), .TitleFont = s.MainTitleFont, .TitleAlign = s.Alignment, .TitleStyle = CInt(s.TitleTextStyle),
            .SubTitle = If(s.SubTitle, ""), .SubTitleFont = s.SubTitleFont, .SubTitleStyle = CInt(s.SubTitleStyle),
            .Border = If(String.IsNullOrEmpty(s.Border), "1111", s.Border),
            .HeaderFont = s.TableHeaderFont, .HeaderTexts = {s.TableHeaderLeft, s.TableHeaderMiddle, s.TableHeaderRight},
            .HeaderAligns = {s.TableTopLeftTitleAlign, s.TableTopMiddleTitleAlign, s.TableTopRightTitleAlign},
            .FooterFont = s.TableFooterFont, .FooterTexts = {s.TableFooterLeft, s.TableFooterMiddle, s.TableFooterRight},
            .FooterAligns = {s.TableBottomLeftTitleAlign, s.TableBottomMiddleTitleAlign, s.TableBottomRightTitleAlign},
            .SumColumns = If(s.SumColumns, ""), .SumFont = s.SumFont, .SumAlign = s.SumNumberAlign,
            .AddRowNumbers = s.IsAddRowID, .RestartNumbersPerGroup = s.IsGroupNewRowID, .GroupColumn = If(s.GroupColumn, ""),
            .SortColumn = If(s.SortColumn, ""), .SortDirection = s.SortMode, .NewPagePerGroup = s.GroupNewPage,
            .HeaderRowEveryPage = s.PrintTitlePerPage, .PrintBackColor = s.PrintBackColor, .ZoomToPaperWidth = s.ZoomToPaperWidth,
            .Columns = Math.Max(1, s.Columns), .ColumnSpace = s.ColumnSpace, .LastPageAcross = s.LastPageMode, .FixedCols = s.FixedCols,
            .LineSpace = s.LineSpace, .PrintZero = s.PrintZero, .WrapText = s.AutoWrap, .AutoRowHeight = s.AutoResizeRowHeight,
            .RowHeight = s.RowHeight * 100 / 254, .MinFontSize = s.MinFontSize, .FooterEveryPage = s.IsDrawTableFooterEveryPage}
        If Not s.SumForeColor.IsEmpty Then o.SumForeColor = s.SumForeColor
        If Not s.SumBackColor.IsEmpty Then o.SumBackColor = s.SumBackColor
        Select Case s.PrintType
            Case DGVprint.mytype.Columns : o.Kind = TableKind.Columns
            Case DGVprint.mytype.SingleRowFromLeftToRight : o.Kind = TableKind.Pages
            Case DGVprint.mytype.SingleColumnrowSplit : o.Kind = TableKind.Payslip
            Case DGVprint.mytype.PrintDGVFixed : o.Kind = TableKind.FixedWidth
        End Select
        Return o
    End Function

    ''' <summary>
    ''' The options a scheme file (.fa) holds: an XML document whose elements are named after the
    ''' fields here. A font is written "name|size|style", a colour as HTML, a list with "|".
    ''' </summary>
    Friend Shared Function FromScheme(ByVal file As String) As TableOptions
        Dim o As New TableOptions()
        ' A scheme not at the given path is looked for by name beside the program.
        If Not IO.File.Exists(file) Then file = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file.Split("\"c, "/"c).Last())
        If Not IO.File.Exists(file) Then Return o
        Dim doc As New XmlDocument()
        doc.Load(file)
        For Each e In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)()
            Dim field = GetType(TableOptions).GetField(e.Name)
            If field IsNot Nothing Then field.SetValue(o, SchemeValue(field.FieldType, e.InnerText))
        Next
        Return o
    End Function

    Private Shared Function SchemeValue(ByVal type As Type, ByVal text As String) As Object
        Dim parts = text.Split("|"c)
        If type Is GetType(Font) Then Return New Font(parts(0), CSng(Val(parts(1))), CType([Enum].Parse(GetType(FontStyle), If(parts.Length > 2, parts(2), "Regular")), FontStyle))
        If type Is GetType(Color) Then Return ColorTranslator.FromHtml(text)
        If type Is GetType(String()) Then Return parts
        If type Is GetType(StringAlignment()) Then Return parts.Select(Function(s) CType([Enum].Parse(GetType(StringAlignment), s), StringAlignment)).ToArray()
        type = If(Nullable.GetUnderlyingType(type), type)
        If type.IsEnum Then Return [Enum].Parse(type, text)
        Return Convert.ChangeType(text, type, Globalization.CultureInfo.InvariantCulture)
    End Function
End Class

Partial Public Class VB2008Print

    ''' <summary>Prints the grid as shown into the document at the current position, as the options say.</summary>
    Friend Sub PrintTable(ByVal source As DataGridView, ByVal options As TableOptions)
        If source Is Nothing Then Return
        Dim job As New TableJob(Me, source, If(options, New TableOptions()))
        job.Print()
    End Sub

    ''' <summary>
    ''' Goes on to the next page for a table running over the page end: the page after this one
    ''' when there is one (the second of two tables side by side), else a new one like this.
    ''' </summary>
    Private Sub NextTablePage()
        If pageIndex < Pages.Count - 1 Then pageIndex += 1 Else ContinuePage()
        Currentx = 0
        Currenty = 0
    End Sub

    ''' <summary>
    ''' One table being printed. Sizes are kept in hundredths of an inch and positions are absolute
    ''' on the paper, as page items are; the printer's Currentx/Currenty are read at the start and
    ''' set below the table at the end.
    ''' </summary>
    Private Class TableJob
        Private Enum LineKind
            Data
            Group
            Sum
            Empty
        End Enum

        ''' <summary>A line of the table's body: a grid row, a group's caption, a sum or an added empty row.</summary>
        Private Class TableLine
            Public Kind As LineKind
            Public Row As Integer = -1
            Public Number As Integer
            Public Text As String = ""
            Public Sums As New Dictionary(Of Integer, String)
            Public NewPageBefore As Boolean
            Public Height As Single
        End Class

        ''' <summary>A column as placed on a page: its index into cols, its left edge and width.</summary>
        Private Structure PageCol
            Public Index As Integer
            Public X As Single
            Public W As Single
        End Structure

        Private Const NumberHeader As String = "序号"
        Private ReadOnly p As VB2008Print
        Private ReadOnly grid As DataGridView
        Private ReadOnly o As TableOptions
        Private ReadOnly u As Single
        ''' <summary>The printed columns in order; Nothing is the row number column.</summary>
        Private ReadOnly cols As New List(Of DataGridViewColumn)
        Private ReadOnly widths As New List(Of Single)
        Private header As List(Of List(Of MulHeaderDataGridView.HeaderSpan))
        Private ReadOnly levelHeights As New List(Of Single)
        Private ReadOnly lines As New List(Of TableLine)
        ''' <summary>Merged blocks: X, Width in cols positions; Y, Height in grid rows.</summary>
        Private blocks As New List(Of Rectangle)
        Private zoom As Single = 1
        Private ReadOnly fonts As New Dictionary(Of Font, Font)
        Private x0 As Single
        Private area As Single

        Public Sub New(ByVal printer As VB2008Print, ByVal source As DataGridView, ByVal options As TableOptions)
            p = printer
            grid = source
            o = options
            u = p.UnitScale
        End Sub

        Private ReadOnly Property Page As DocPage
            Get
                Return p.CurrentPage
            End Get
        End Property

        Private ReadOnly Property Bottom As Single
            Get
                Return Page.Height - Page.MarginBottom
            End Get
        End Property

        Private ReadOnly Property FooterEveryPage As Boolean
            Get
                Return If(o.FooterEveryPage, p.IsDrawTableFooterEveryPage)
            End Get
        End Property

        Private ReadOnly Property HeaderHeight As Single
            Get
                Return levelHeights.Sum()
            End Get
        End Property

        Public Sub Print()
            If o.Kind <> TableKind.FixedWidth AndAlso p.Currentx > 0 Then p.NewRow(p.LastDrawTextHeight)
            If o.NewPage AndAlso (p.Currenty > 0 OrElse Page.Items.Count > 0) Then p.NextTablePage()
            x0 = p.Currentx
            area = If(o.Kind = TableKind.FixedWidth AndAlso o.Width > 0, o.Width, p.PaperPrintWidth - x0) * u
            Select Case o.Kind
                Case TableKind.Columns : PrintColumns()
                Case TableKind.Pages : PrintPages()
                Case TableKind.Payslip : PrintPayslips()
                Case Else : PrintRunning()
            End Select
            p.Currentx = 0
        End Sub

        ' ----- Reading the grid -----

        ''' <summary>Reads columns, header, rows and merges, and zooms the columns to width (0: no zoom).</summary>
        Private Sub Prepare(ByVal width As Single)
            Dim shown = MulHeaderDataGridView.ShownColumns(grid)
            If o.AddRowNumbers Then cols.Add(Nothing)
            cols.AddRange(shown)
            Dim shift = If(o.AddRowNumbers, 1, 0)
            header = MulHeaderDataGridView.HeaderLevels(grid, o.HeaderTree)
            For Each level In header
                For Each span In level
                    span.FirstColumn += shift
                    span.LastColumn += shift
                Next
            Next
            If o.AddRowNumbers Then header(0).Insert(0, New MulHeaderDataGridView.HeaderSpan With {.LevelCount = header.Count, .Text = NumberHeader})
            BuildLines()
            For Each c In cols
                widths.Add(If(c Is Nothing, NumberWidth(), c.Width * 100 / 96.0F))
            Next
            Dim total = widths.Sum()
            If width > 0 AndAlso o.ZoomToPaperWidth AndAlso total > 0 Then
                For i = 0 To widths.Count - 1
                    widths(i) *= width / total
                Next
                zoom = Math.Min(1, width / total)
            End If
            If String.IsNullOrEmpty(o.SortColumn & o.GroupColumn) Then
                blocks = MulHeaderDataGridView.MergedBlocks(grid).Select(Function(b) New Rectangle(b.X + shift, b.Y, b.Width, b.Height)).ToList()
            End If
            For Each line In lines
                line.Height = LineHeight(line)
            Next
            MeasureHeader()
        End Sub

        Private Function FindColumn(ByVal name As String) As DataGridViewColumn
            If String.IsNullOrEmpty(name) Then Return Nothing
            Return grid.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Name = name OrElse c.DataPropertyName = name OrElse c.HeaderText = name)
        End Function

        Private Function Text(ByVal row As Integer, ByVal column As DataGridViewColumn) As String
            Return MulHeaderDataGridView.CellText(grid.Rows(row).Cells(column.Index))
        End Function

        ''' <summary>The body lines: rows (sorted and grouped as asked), group captions, sums.</summary>
        Private Sub BuildLines()
            Dim rows = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow AndAlso r.Visible).Select(Function(r) r.Index).ToList()
            Dim groupCol = FindColumn(o.GroupColumn)
            Dim sortCol = If(FindColumn(o.SortColumn), groupCol)
            If sortCol IsNot Nothing Then
                Dim key = Function(r As Integer) grid.Rows(r).Cells(sortCol.Index).Value
                Dim order = Comparer(Of Object).Create(AddressOf CompareValues)
                rows = If(o.SortDirection = ListSortDirection.Descending, rows.OrderByDescending(key, order), rows.OrderBy(key, order)).ToList()
            End If
            Dim groups As New List(Of List(Of Integer))
            For Each r In rows
                If groups.Count = 0 OrElse (groupCol IsNot Nothing AndAlso Text(r, groupCol) <> Text(groups.Last()(0), groupCol)) Then groups.Add(New List(Of Integer))
                groups.Last().Add(r)
            Next
            Dim sums = o.SumColumns.Split(","c, "，"c, ";"c, "|"c).Select(Function(n) FindColumn(n.Trim())).Where(Function(c) c IsNot Nothing).Select(Function(c) cols.IndexOf(c)).Where(Function(i) i >= 0).ToList()
            Dim number = 0
            For g = 0 To groups.Count - 1
                If groupCol IsNot Nothing Then lines.Add(New TableLine With {.Kind = LineKind.Group, .Row = groups(g)(0), .Text = groupCol.HeaderText & "：" & Text(groups(g)(0), groupCol), .NewPageBefore = o.NewPagePerGroup AndAlso g > 0})
                If o.RestartNumbersPerGroup Then number = 0
                For Each r In groups(g)
                    number += 1
                    lines.Add(New TableLine With {.Kind = LineKind.Data, .Row = r, .Number = number})
                Next
                If groupCol IsNot Nothing AndAlso sums.Count > 0 Then lines.Add(SumLine("小计", groups(g), sums))
            Next
            If sums.Count > 0 Then lines.Add(SumLine("合计", rows, sums))
        End Sub

        Private Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            Dim blankA = a Is Nothing OrElse IsDBNull(a), blankB = b Is Nothing OrElse IsDBNull(b)
            If blankA OrElse blankB Then Return If(blankA, 0, 1) - If(blankB, 0, 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
        End Function

        Private Function SumLine(ByVal label As String, ByVal rows As List(Of Integer), ByVal sumCols As List(Of Integer)) As TableLine
            Dim line As New TableLine With {.Kind = LineKind.Sum, .Text = label}
            For Each i In sumCols
                Dim total As Decimal = 0
                For Each r In rows
                    Dim v = grid.Rows(r).Cells(cols(i).Index).Value
                    If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v) Then total += CDec(v)
                Next
                Dim format = cols(i).DefaultCellStyle.Format
                line.Sums(i) = If(String.IsNullOrEmpty(format), total.ToString(), total.ToString(format))
            Next
            Return line
        End Function

        Private Shared Function IsZero(ByVal v As Object) As Boolean
            Return v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Not TypeOf v Is String AndAlso IsNumeric(v) AndAlso CDec(v) = 0
        End Function

        ' ----- Fonts, padding and sizes -----

        ''' <summary>The font as the zoom makes it, kept at MinFontSize at least.</summary>
        Private Function Scaled(ByVal font As Font) As Font
            font = If(font, grid.Font)
            If zoom >= 1 Then Return font
            Dim made As Font = Nothing
            If Not fonts.TryGetValue(font, made) Then
                Dim size = font.SizeInPoints * zoom
                If o.MinFontSize > 0 Then size = Math.Max(size, Math.Min(o.MinFontSize, font.SizeInPoints))
                made = New Font(font.FontFamily, Math.Max(size, 1), font.Style)
                fonts(font) = made
            End If
            Return made
        End Function

        Private ReadOnly Property CellFont As Font
            Get
                Return Scaled(If(grid.DefaultCellStyle.Font, grid.Font))
            End Get
        End Property

        ''' <summary>The box text goes in: the grid's small inset, and its cell padding when IsUseDGVPadding.</summary>
        Private Function Inner(ByVal box As RectangleF, ByVal style As DataGridViewCellStyle) As RectangleF
            Dim px = 100 / 96.0F * zoom
            Dim l = 2 * px, t = px, r = 2 * px, b = px
            If p.IsUseDGVPadding AndAlso style IsNot Nothing Then
                l += style.Padding.Left * px : t += style.Padding.Top * px : r += style.Padding.Right * px : b += style.Padding.Bottom * px
            End If
            Return New RectangleF(box.X + l, box.Y + t, Math.Max(box.Width - l - r, 1), box.Height - t - b)
        End Function

        Private Function PadHeight(ByVal style As DataGridViewCellStyle) As Single
            Return -Inner(New RectangleF(0, 0, 100, 0), style).Height
        End Function

        Private Function TextHeight(ByVal text As String, ByVal font As Font, ByVal width As Single, ByVal style As DataGridViewCellStyle, ByVal wrap As Boolean) As Single
            Dim w = Inner(New RectangleF(0, 0, width, 0), style).Width
            Return MeasureAbs(text, font, If(wrap, w, 0)).Height + PadHeight(style)
        End Function

        Private Function Wraps(ByVal style As DataGridViewCellStyle) As Boolean
            Return o.WrapText OrElse style.WrapMode = DataGridViewTriState.True
        End Function

        Private Function NumberWidth() As Single
            Dim font = If(grid.DefaultCellStyle.Font, grid.Font)
            Dim most = Math.Max(1, lines.Where(Function(l) l.Kind = LineKind.Data).Select(Function(l) l.Number).DefaultIfEmpty(1).Max())
            Dim w = Math.Max(MeasureAbs(NumberHeader, font, 0).Width, MeasureAbs(most.ToString(), font, 0).Width)
            Return w + 8 * 100 / 96.0F
        End Function

        Private Function SpanWidth(ByVal first As Integer, ByVal last As Integer) As Single
            Dim w = 0.0F
            For i = first To last
                w += widths(i)
            Next
            Return w
        End Function

        Private Function LineHeight(ByVal line As TableLine) As Single
            Select Case line.Kind
                Case LineKind.Group
                    Return TextHeight(line.Text, New Font(CellFont, FontStyle.Bold), widths.Sum(), Nothing, True)
                Case LineKind.Sum
                    Dim h = TextHeight(line.Text, SumFontOf(), widths.Sum(), Nothing, True)
                    For Each s In line.Sums
                        h = Math.Max(h, TextHeight(s.Value, SumFontOf(), widths(s.Key), Nothing, True))
                    Next
                    Return h
                Case LineKind.Empty
                    Return grid.RowTemplate.Height * 100 / 96.0F * zoom
            End Select
            Dim row = grid.Rows(line.Row)
            Dim h0 = If(o.RowHeight > 0, o.RowHeight, row.Height * 100 / 96.0F * zoom)
            If Not o.AutoRowHeight Then Return h0
            For i = 0 To cols.Count - 1
                If cols(i) Is Nothing OrElse BlockAt(i, line.Row).Size <> New Size(1, 1) Then Continue For
                Dim cell = row.Cells(cols(i).Index)
                If TypeOf cell Is DataGridViewImageCell OrElse TypeOf cell Is DataGridViewCheckBoxCell Then Continue For
                Dim t = MulHeaderDataGridView.CellText(cell)
                If t = "" Then Continue For
                Dim style = cell.InheritedStyle
                h0 = Math.Max(h0, TextHeight(t, Scaled(style.Font), widths(i), style, Wraps(style)))
            Next
            Return h0
        End Function

        Private Function SumFontOf() As Font
            Return If(o.SumFont Is Nothing, New Font(CellFont, FontStyle.Bold), Scaled(o.SumFont))
        End Function

        Private Function HeaderStyle(ByVal span As MulHeaderDataGridView.HeaderSpan) As DataGridViewCellStyle
            Return If(span.Column Is Nothing, grid.ColumnHeadersDefaultCellStyle, span.Column.HeaderCell.InheritedStyle)
        End Function

        ''' <summary>The height of each header row: its texts' height, and the grid's header height shared out at least.</summary>
        Private Sub MeasureHeader()
            Dim depth = header.Count
            Dim least = grid.ColumnHeadersHeight * 100 / 96.0F * zoom / depth
            For i = 0 To depth - 1
                levelHeights.Add(Math.Max(least, TextHeight("", Scaled(grid.ColumnHeadersDefaultCellStyle.Font), 100, Nothing, False)))
            Next
            For Each level In header
                For Each span In level
                    Dim style = HeaderStyle(span)
                    Dim need = TextHeight(span.Text, Scaled(style.Font), SpanWidth(span.FirstColumn, span.LastColumn), style, True)
                    Dim have = 0.0F
                    For i = span.Level To span.Level + span.LevelCount - 1
                        have += levelHeights(i)
                    Next
                    If need > have Then levelHeights(span.Level + span.LevelCount - 1) += need - have
                Next
            Next
        End Sub

        Private Function BlockAt(ByVal col As Integer, ByVal row As Integer) As Rectangle
            For Each b In blocks
                If b.Contains(col, row) Then Return b
            Next
            Return New Rectangle(col, row, 1, 1)
        End Function

        ' ----- Drawing -----

        Private Shared Function Aligns(ByVal a As DataGridViewContentAlignment) As StringAlignment()
            Dim h = If((a And (DataGridViewContentAlignment.TopCenter Or DataGridViewContentAlignment.MiddleCenter Or DataGridViewContentAlignment.BottomCenter)) <> 0, StringAlignment.Center,
                    If((a And (DataGridViewContentAlignment.TopRight Or DataGridViewContentAlignment.MiddleRight Or DataGridViewContentAlignment.BottomRight)) <> 0, StringAlignment.Far, StringAlignment.Near))
            Dim v = If((a And (DataGridViewContentAlignment.TopLeft Or DataGridViewContentAlignment.TopCenter Or DataGridViewContentAlignment.TopRight)) <> 0, StringAlignment.Near,
                    If((a And (DataGridViewContentAlignment.BottomLeft Or DataGridViewContentAlignment.BottomCenter Or DataGridViewContentAlignment.BottomRight)) <> 0, StringAlignment.Far, StringAlignment.Center))
            Return {h, v}
        End Function

        Private Function Shown(ByVal back As Color) As Boolean
            Return Not back.IsEmpty AndAlso back.A > 0 AndAlso back.ToArgb() <> Color.White.ToArgb()
        End Function

        ''' <summary>The grid lines round a box, double when IsUseDoubleLine.</summary>
        Private Sub GridLines(ByVal box As RectangleF)
            Dim colour = If(grid.GridColor.IsEmpty, Color.Black, grid.GridColor)
            If p.IsUseDoubleLine AndAlso p.DoubleLineSpace > 0 Then
                Dim s = p.DoubleLineSpace * u / 2
                p.AddBorder(RectangleF.Inflate(box, s, s), o.Border, colour)
                p.AddBorder(RectangleF.Inflate(box, -s, -s), o.Border, colour)
            Else
                p.AddBorder(box, o.Border, colour)
            End If
        End Sub

        ''' <summary>One cell: back colour, then an image, a check box or text, then its lines.</summary>
        Private Sub CellBox(ByVal box As RectangleF, ByVal text As String, ByVal font As Font, ByVal fore As Color, ByVal back As Color, ByVal align As DataGridViewContentAlignment, ByVal wrap As Boolean, ByVal style As DataGridViewCellStyle, Optional ByVal image As Image = Nothing, Optional ByVal check As Boolean? = Nothing)
            If Shown(back) Then p.AddItem(New PageItem With {.Kind = ItemKind.Fill, .Bounds = box, .Color = back.ToArgb()})
            Dim inner = Me.Inner(box, style)
            Dim a = Aligns(align)
            If p.IsDGVCellValignmentCenter Then a(1) = StringAlignment.Center
            If image IsNot Nothing Then
                p.PutImage(image, inner, True, a(0), a(1))
            ElseIf check.HasValue Then
                Dim side = Math.Min(MeasureAbs("", font, 0).Height * 0.8F, Math.Min(inner.Width, inner.Height))
                Dim x = inner.X + If(a(0) = StringAlignment.Center, (inner.Width - side) / 2, If(a(0) = StringAlignment.Far, inner.Width - side, 0))
                Dim y = inner.Y + If(a(1) = StringAlignment.Center, (inner.Height - side) / 2, If(a(1) = StringAlignment.Far, inner.Height - side, 0))
                p.AddItem(New PageItem With {.Kind = ItemKind.CheckBox, .Checked = check.Value, .Bounds = New RectangleF(x, y, side, side)})
            ElseIf Not String.IsNullOrEmpty(text) Then
                Dim item = p.TextItem(text, inner, font, If(fore.IsEmpty, Color.Black, fore), a(0), a(1))
                item.NoWrap = Not wrap
                p.AddItem(item)
            End If
            GridLines(box)
        End Sub

        Private Sub DataCell(ByVal box As RectangleF, ByVal cell As DataGridViewCell)
            Dim style = cell.InheritedStyle
            Dim back = If(o.PrintBackColor, style.BackColor, Color.Empty)
            If TypeOf cell Is DataGridViewImageCell Then
                CellBox(box, "", Scaled(style.Font), style.ForeColor, back, style.Alignment, False, style, image:=CellImage(cell.Value))
            ElseIf TypeOf cell Is DataGridViewCheckBoxCell Then
                CellBox(box, "", Scaled(style.Font), style.ForeColor, back, style.Alignment, False, style, check:=MulHeaderDataGridView.IsChecked(CType(cell, DataGridViewCheckBoxCell)))
            Else
                Dim t = MulHeaderDataGridView.CellText(cell)
                If o.Kind = TableKind.Payslip AndAlso Not o.PrintZero AndAlso header.Count = 1 AndAlso IsZero(cell.Value) Then t = ""
                CellBox(box, t, Scaled(style.Font), style.ForeColor, back, style.Alignment, Wraps(style), style)
            End If
        End Sub

        Private Shared Function CellImage(ByVal value As Object) As Image
            If TypeOf value Is Image Then Return CType(value, Image)
            If TypeOf value Is Icon Then Return CType(value, Icon).ToBitmap()
            If TypeOf value Is Byte() Then
                Try
                    Return Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                Catch ex As ArgumentException
                End Try
            End If
            Return Nothing
        End Function

        ''' <summary>The columns of indices placed side by side from left, widened by factor.</summary>
        Private Function Place(ByVal indices As IEnumerable(Of Integer), ByVal left As Single, Optional ByVal factor As Single = 1) As List(Of PageCol)
            Dim placed As New List(Of PageCol)
            For Each i In indices
                placed.Add(New PageCol With {.Index = i, .X = left, .W = widths(i) * factor})
                left += widths(i) * factor
            Next
            Return placed
        End Function

        ''' <summary>The stretches of placed columns whose indices lie in first..last: (x, width) each.</summary>
        Private Shared Function Runs(ByVal pcols As List(Of PageCol), ByVal first As Integer, ByVal last As Integer) As List(Of PointF)
            Dim found As New List(Of PointF)
            Dim inRun = False
            For Each pc In pcols
                If pc.Index >= first AndAlso pc.Index <= last Then
                    If inRun Then found(found.Count - 1) = New PointF(found.Last().X, found.Last().Y + pc.W) Else found.Add(New PointF(pc.X, pc.W))
                    inRun = True
                Else
                    inRun = False
                End If
            Next
            Return found
        End Function

        ''' <summary>The column header (all its levels) at y; returns the y below it.</summary>
        Private Function DrawHeader(ByVal pcols As List(Of PageCol), ByVal y As Single) As Single
            For Each level In header
                For Each span In level
                    Dim top = y + levelHeights.Take(span.Level).Sum()
                    Dim h = levelHeights.Skip(span.Level).Take(span.LevelCount).Sum()
                    Dim style = HeaderStyle(span)
                    For Each run In Runs(pcols, span.FirstColumn, span.LastColumn)
                        CellBox(New RectangleF(run.X, top, run.Y, h), span.Text, Scaled(style.Font), style.ForeColor, If(o.PrintBackColor, style.BackColor, Color.Empty), DataGridViewContentAlignment.MiddleCenter, True, style)
                    Next
                Next
            Next
            Return y + HeaderHeight
        End Function

        ''' <summary>Draws the lines of one page's stretch of table from y; returns the y below them.</summary>
        Private Function DrawLines(ByVal pcols As List(Of PageCol), ByVal seg As List(Of TableLine), ByVal y As Single) As Single
            Dim left = pcols(0).X, all = pcols.Sum(Function(c) c.W)
            For k = 0 To seg.Count - 1
                Dim line = seg(k)
                Select Case line.Kind
                    Case LineKind.Data
                        DataLine(pcols, seg, k, y)
                    Case LineKind.Group
                        CellBox(New RectangleF(left, y, all, line.Height), line.Text, New Font(CellFont, FontStyle.Bold), grid.DefaultCellStyle.ForeColor, Color.Empty, DataGridViewContentAlignment.MiddleLeft, True, Nothing)
                    Case LineKind.Sum
                        ' The label spans the columns before the first sum.
                        Dim labelW = 0.0F, j0 = 0
                        While j0 < pcols.Count AndAlso Not line.Sums.ContainsKey(pcols(j0).Index)
                            labelW += pcols(j0).W
                            j0 += 1
                        End While
                        If j0 > 0 Then CellBox(New RectangleF(left, y, labelW, line.Height), line.Text, SumFontOf(), o.SumForeColor, o.SumBackColor, DataGridViewContentAlignment.MiddleCenter, True, Nothing)
                        For j = j0 To pcols.Count - 1
                            Dim value As String = Nothing
                            line.Sums.TryGetValue(pcols(j).Index, value)
                            CellBox(New RectangleF(pcols(j).X, y, pcols(j).W, line.Height), value, SumFontOf(), o.SumForeColor, o.SumBackColor, AlignOf(o.SumAlign), True, Nothing)
                        Next
                    Case LineKind.Empty
                        For Each pc In pcols
                            CellBox(New RectangleF(pc.X, y, pc.W, line.Height), "", CellFont, Color.Empty, Color.Empty, DataGridViewContentAlignment.MiddleLeft, False, Nothing)
                        Next
                End Select
                y += line.Height
            Next
            Return y
        End Function

        Private Shared Function AlignOf(ByVal a As StringAlignment) As DataGridViewContentAlignment
            Return If(a = StringAlignment.Near, DataGridViewContentAlignment.MiddleLeft, If(a = StringAlignment.Far, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleCenter))
        End Function

        ''' <summary>A grid row; a merged block is drawn once, from its first cell on this page, over the cells it covers here.</summary>
        Private Sub DataLine(ByVal pcols As List(Of PageCol), ByVal seg As List(Of TableLine), ByVal k As Integer, ByVal y As Single)
            Dim line = seg(k)
            Dim inBlock = Function(b As Rectangle, l As TableLine) l.Kind = LineKind.Data AndAlso l.Row >= b.Top AndAlso l.Row < b.Bottom
            For j = 0 To pcols.Count - 1
                Dim pc = pcols(j)
                Dim box As New RectangleF(pc.X, y, pc.W, line.Height)
                Dim col = cols(pc.Index)
                If col Is Nothing Then
                    CellBox(box, line.Number.ToString(), CellFont, grid.DefaultCellStyle.ForeColor, Color.Empty, DataGridViewContentAlignment.MiddleCenter, False, Nothing)
                    Continue For
                End If
                Dim b = BlockAt(pc.Index, line.Row)
                If b.Width * b.Height = 1 Then
                    DataCell(box, grid.Rows(line.Row).Cells(col.Index))
                    Continue For
                End If
                If j > 0 AndAlso pcols(j - 1).Index >= b.Left AndAlso pcols(j - 1).Index < b.Right Then Continue For
                If k > 0 AndAlso inBlock(b, seg(k - 1)) Then Continue For
                For jj = j + 1 To pcols.Count - 1
                    If pcols(jj).Index < b.Left OrElse pcols(jj).Index >= b.Right Then Exit For
                    box.Width += pcols(jj).W
                Next
                For kk = k + 1 To seg.Count - 1
                    If Not inBlock(b, seg(kk)) Then Exit For
                    box.Height += seg(kk).Height
                Next
                DataCell(box, grid.Rows(b.Top).Cells(cols(b.Left).Index))
            Next
        End Sub

        ''' <summary>Text in a title's style; block text (6) takes its depth from ShapeDepth when set.</summary>
        Private Sub TitleText(ByVal text As String, ByVal box As RectangleF, ByVal font As Font, ByVal align As StringAlignment, ByVal style As Integer)
            If style = 6 AndAlso p.ShapeDepth > 0 Then
                Dim depth = p.ShapeDepth * u
                Dim steps = Math.Max(1, Math.Min(CInt(depth), 40))
                For k = steps To 1 Step -1
                    Dim d = depth * k / steps
                    p.AddItem(p.TextItem(text, New RectangleF(box.X + d, box.Y + d, box.Width, box.Height), font, Color.DimGray, align, StringAlignment.Near))
                Next
                style = 0
            End If
            p.AddItem(p.TextItem(text, box, font, Color.Empty, align, StringAlignment.Near, style))
        End Sub

        ''' <summary>Title, subtitle and the table's header line at y over width; returns their height (drawn when draw).</summary>
        Private Function TitleBlock(ByVal left As Single, ByVal y As Single, ByVal width As Single, ByVal draw As Boolean) As Single
            Dim top = y
            Dim titles = {o.Title, o.SubTitle}
            Dim fontsOf = {If(o.TitleFont, New Font("黑体", 16, FontStyle.Bold)), If(o.SubTitleFont, New Font("宋体", 12))}
            Dim styles = {o.TitleStyle, o.SubTitleStyle}
            For i = 0 To 1
                If String.IsNullOrEmpty(titles(i)) Then Continue For
                Dim h = MeasureAbs(titles(i), fontsOf(i), width).Height
                If draw Then TitleText(titles(i), New RectangleF(left, y, width, h), fontsOf(i), o.TitleAlign, styles(i))
                y += h * 1.15F
            Next
            y += ThreeParts(o.HeaderTexts, o.HeaderAligns, o.HeaderFont, left, y, width, draw)
            Return y - top
        End Function

        Private Function FooterBlock(ByVal left As Single, ByVal y As Single, ByVal width As Single, ByVal draw As Boolean) As Single
            Return ThreeParts(o.FooterTexts, o.FooterAligns, o.FooterFont, left, y, width, draw)
        End Function

        ''' <summary>Left, middle and right texts in thirds of the width (one text alone gets all of it).</summary>
        Private Function ThreeParts(ByVal texts As String(), ByVal aligns As StringAlignment(), ByVal font As Font, ByVal left As Single, ByVal y As Single, ByVal width As Single, ByVal draw As Boolean) As Single
            If texts Is Nothing OrElse texts.All(Function(t) String.IsNullOrEmpty(t)) Then Return 0
            font = If(font, If(grid.DefaultCellStyle.Font, grid.Font))
            Dim alone = texts.Count(Function(t) Not String.IsNullOrEmpty(t)) = 1
            Dim w = If(alone, width, width / 3)
            Dim h = texts.Where(Function(t) Not String.IsNullOrEmpty(t)).Max(Function(t) MeasureAbs(t, font, w).Height)
            If draw Then
                For i = 0 To Math.Min(2, texts.Length - 1)
                    If String.IsNullOrEmpty(texts(i)) Then Continue For
                    Dim align = If(aligns IsNot Nothing AndAlso aligns.Length > i, aligns(i), CType(i, StringAlignment))
                    p.AddItem(p.TextItem(texts(i), New RectangleF(If(alone, left, left + w * i), y + h * 0.1F, w, h), font, Color.Empty, align, StringAlignment.Near))
                Next
            End If
            Return h * 1.2F
        End Function

        Private Sub OuterBorder(ByVal box As RectangleF)
            If Not p.OuterBorder OrElse box.Height <= 0 Then Return
            p.AddItem(New PageItem With {.Kind = ItemKind.Rectangle, .Bounds = box, .Color = p.OuterBorderColor.ToArgb(), .PenWidth = Math.Max(p.OuterBorderWidth * u, 0.5F)})
        End Sub

        Private ReadOnly Property ContinuesNote As String
            Get
                Return "(续下页)"
            End Get
        End Property

        ''' <summary>The room kept at the page foot: the footer line and the continuation note.</summary>
        Private Function Reserve(ByVal width As Single) As Single
            Dim r = FooterBlock(0, 0, width, False)
            If p.IsShowPageContinues Then r += MeasureAbs(ContinuesNote, CellFont, 0).Height
            Return r
        End Function

        ''' <summary>What ends a page the table runs over from: footer line (when every page), continuation note.</summary>
        Private Function EndPage(ByVal left As Single, ByVal y As Single, ByVal width As Single) As Single
            If FooterEveryPage Then y += FooterBlock(left, y, width, True)
            If p.IsShowPageContinues Then
                Dim h = MeasureAbs(ContinuesNote, CellFont, 0).Height
                p.AddItem(p.TextItem(ContinuesNote, New RectangleF(left, y, width, h), CellFont, Color.Empty, StringAlignment.Far, StringAlignment.Near))
                y += h
            End If
            Return y
        End Function

        ''' <summary>How many lines from idx fit between y and bottom; a group that starts a new page stops them.</summary>
        Private Function Fit(ByVal idx As Integer, ByVal y As Single, ByVal bottom As Single, Optional ByVal most As Integer = Integer.MaxValue) As Integer
            Dim n = 0
            While idx + n < lines.Count AndAlso n < most
                Dim line = lines(idx + n)
                If n > 0 AndAlso line.NewPageBefore Then Exit While
                If y + line.Height > bottom + 0.01 Then Exit While
                y += line.Height
                n += 1
            End While
            ' A group's caption does not stay alone at the foot of a page.
            If n > 1 AndAlso idx + n < lines.Count AndAlso lines(idx + n - 1).Kind = LineKind.Group Then n -= 1
            Return n
        End Function

        ''' <summary>Sets the printer's position to y (absolute) on the current page.</summary>
        Private Sub Finish(ByVal y As Single, ByVal lastHeight As Single)
            p.Currenty = (y - Page.MarginTop) / u
            p.lastHeight = lastHeight / u
        End Sub

        ' ----- Layouts -----

        ''' <summary>Common and FixedWidth: the table runs down the pages.</summary>
        Private Sub PrintRunning()
            Prepare(area)
            ' A table left at its own size that is wider than the paper goes on across pages.
            If o.Kind = TableKind.Common AndAlso Not o.ZoomToPaperWidth AndAlso widths.Sum() > area + 1 Then
                PrintAcross()
                Return
            End If
            Dim all = Enumerable.Range(0, cols.Count).ToList()
            Dim width = widths.Sum()
            Dim idx = 0, first = True
            Dim emptyRow As TableLine = Nothing
            If p.IsAutoAddEmptyRow Then
                emptyRow = New TableLine With {.Kind = LineKind.Empty}
                emptyRow.Height = LineHeight(emptyRow)
            End If
            Dim y0 = p.AbsY(p.Currenty)
            If p.Currenty > 0 AndAlso lines.Count > 0 AndAlso Fit(0, y0 + TitleBlock(0, 0, area, False) + HeaderHeight, Bottom - Reserve(area)) = 0 Then p.NextTablePage()
            Dim y As Single
            Do
                Dim left = p.AbsX(x0)
                y = p.AbsY(p.Currenty)
                If first Then y += TitleBlock(left, y, area, True)
                Dim pcols = Place(all, left)
                Dim top = y
                Dim bottomHere = Bottom - Reserve(area)
                If first OrElse o.HeaderRowEveryPage OrElse (idx < lines.Count AndAlso lines(idx).NewPageBefore) Then y = DrawHeader(pcols, y)
                Dim n = Fit(idx, y, bottomHere)
                If n = 0 AndAlso idx < lines.Count Then n = 1
                If n > 0 Then y = DrawLines(pcols, lines.GetRange(idx, n), y)
                idx += n
                Dim more = idx < lines.Count
                If Not more AndAlso emptyRow IsNot Nothing Then
                    While y + emptyRow.Height <= bottomHere + 0.01
                        y = DrawLines(pcols, New List(Of TableLine) From {emptyRow}, y)
                    End While
                End If
                OuterBorder(New RectangleF(left, top, width, y - top))
                If Not more Then
                    Dim h = FooterBlock(left, y, area, True)
                    Finish(y + h, If(h > 0, h, y - top))
                    Exit Do
                End If
                EndPage(left, y, area)
                p.NextTablePage()
                first = False
            Loop
        End Sub

        ''' <summary>Several columns of table side by side on each page.</summary>
        Private Sub PrintColumns()
            Dim n = Math.Max(1, o.Columns)
            Dim space = o.ColumnSpace * u, band = o.ColumnWidth * u
            If band <= 0 Then
                band = (area - (n - 1) * space) / n
            ElseIf space <= 0 AndAlso n > 1 Then
                space = Math.Max(0, (area - n * band) / (n - 1))
            End If
            Prepare(band)
            Dim all = Enumerable.Range(0, cols.Count).ToList()
            Dim width = widths.Sum()
            Dim idx = 0, first = True
            Dim y0 = p.AbsY(p.Currenty)
            If p.Currenty > 0 AndAlso lines.Count > 0 AndAlso Fit(0, y0 + TitleBlock(0, 0, area, False) + HeaderHeight, Bottom - Reserve(area)) = 0 Then p.NextTablePage()
            Do
                Dim left = p.AbsX(x0)
                Dim y = p.AbsY(p.Currenty)
                If first Then y += TitleBlock(left, y, area, True)
                Dim top = y, lowest = y
                Dim bottomHere = Bottom - Reserve(area)
                Dim withHeader = Function(i As Integer) first OrElse o.HeaderRowEveryPage OrElse lines(i).NewPageBefore
                ' The last page (of the table, or of a group that ends its page) filled across:
                ' its rows shared out evenly over the columns.
                Dim most = Integer.MaxValue
                If o.LastPageAcross AndAlso idx < lines.Count Then
                    Dim ends = idx + 1
                    While ends < lines.Count AndAlso Not lines(ends).NewPageBefore
                        ends += 1
                    End While
                    Dim at = idx
                    For b = 1 To n
                        If at >= ends Then Exit For
                        at += Fit(at, top + If(withHeader(at), HeaderHeight, 0), bottomHere)
                    Next
                    If at >= ends Then most = CInt(Math.Ceiling((ends - idx) / n))
                End If
                For b = 0 To n - 1
                    If idx >= lines.Count Then Exit For
                    Dim pcols = Place(all, left + b * (band + space))
                    Dim yy = top
                    If withHeader(idx) Then yy = DrawHeader(pcols, yy)
                    Dim k = Fit(idx, yy, bottomHere, most)
                    If k = 0 Then
                        If b > 0 Then Exit For
                        k = 1
                    End If
                    yy = DrawLines(pcols, lines.GetRange(idx, k), yy)
                    OuterBorder(New RectangleF(pcols(0).X, top, width, yy - top))
                    lowest = Math.Max(lowest, yy)
                    idx += k
                    If idx < lines.Count AndAlso lines(idx).NewPageBefore Then Exit For
                Next
                If idx >= lines.Count Then
                    Dim h = FooterBlock(left, lowest, area, True)
                    Finish(lowest + h, If(h > 0, h, lowest - top))
                    Exit Do
                End If
                EndPage(left, lowest, area)
                p.NextTablePage()
                first = False
            Loop
        End Sub

        ''' <summary>A wide table across pages: for each stretch of rows, one page per part of the columns, the fixed ones on each.</summary>
        Private Sub PrintPages()
            Prepare(0)
            PrintAcross()
        End Sub

        Private Sub PrintAcross()
            Dim fixedCount = Math.Min(cols.Count, If(o.AddRowNumbers, 1, 0) + Math.Max(0, o.FixedCols))
            Dim fixedW = SpanWidth(0, fixedCount - 1)
            Dim parts As New List(Of List(Of Integer))
            Dim partW = fixedW
            For i = fixedCount To cols.Count - 1
                If parts.Count = 0 OrElse (parts.Last().Count > 0 AndAlso partW + widths(i) > area) Then
                    parts.Add(New List(Of Integer))
                    partW = fixedW
                End If
                parts.Last().Add(i)
                partW += widths(i)
            Next
            If parts.Count = 0 Then parts.Add(New List(Of Integer))
            ' The stretches of rows, each as high as a page holds.
            Dim reserveH = Reserve(area)
            Dim titleH = TitleBlock(0, 0, area, False)
            If p.Currenty > 0 AndAlso lines.Count > 0 AndAlso Fit(0, p.AbsY(p.Currenty) + titleH + HeaderHeight, Bottom - reserveH) = 0 Then p.NextTablePage()
            Dim stretches As New List(Of Point)
            Dim at = 0, yStart = p.AbsY(p.Currenty) + titleH
            Do
                Dim headerOn = stretches.Count = 0 OrElse o.HeaderRowEveryPage OrElse lines(at).NewPageBefore
                Dim k = If(at < lines.Count, Math.Max(1, Fit(at, yStart + If(headerOn, HeaderHeight, 0), Bottom - reserveH)), 0)
                stretches.Add(New Point(at, k))
                at += k
                yStart = Page.MarginTop
            Loop While at < lines.Count
            Dim y As Single, top As Single, left As Single
            For s = 0 To stretches.Count - 1
                For q = 0 To parts.Count - 1
                    If s > 0 OrElse q > 0 Then p.NextTablePage()
                    left = p.AbsX(x0)
                    y = p.AbsY(p.Currenty)
                    If s = 0 Then y += TitleBlock(left, y, area, True)
                    Dim shown = Enumerable.Range(0, fixedCount).Concat(parts(q)).ToList()
                    Dim w = SpanWidth(0, fixedCount - 1) + parts(q).Sum(Function(i) widths(i))
                    Dim factor = If((o.ZoomEachPage AndAlso w < area) OrElse (o.ZoomToPaperWidth AndAlso w > area), area / Math.Max(w, 1), 1)
                    Dim pcols = Place(shown, left, factor)
                    top = y
                    Dim st = stretches(s)
                    If s = 0 OrElse o.HeaderRowEveryPage OrElse (st.Y > 0 AndAlso lines(st.X).NewPageBefore) Then y = DrawHeader(pcols, y)
                    If st.Y > 0 Then y = DrawLines(pcols, lines.GetRange(st.X, st.Y), y)
                    OuterBorder(New RectangleF(left, top, w * factor, y - top))
                    If s < stretches.Count - 1 Then EndPage(left, y, area) Else y += FooterBlock(left, y, area, True)
                Next
            Next
            Finish(y, y - top)
        End Sub

        ''' <summary>The payslip layout: every row under its own header, LineSpace apart, kept on one page.</summary>
        Private Sub PrintPayslips()
            Prepare(area)
            Dim all = Enumerable.Range(0, cols.Count).ToList()
            Dim gap = o.LineSpace * u
            Dim left = p.AbsX(x0)
            Dim y = p.AbsY(p.Currenty)
            y += TitleBlock(left, y, area, True)
            Dim pageTop = p.AbsY(0)
            Dim onPage = 0, last = 0.0F
            For Each line In lines
                Dim slip = line.Height + If(line.Kind = LineKind.Group, 0, HeaderHeight)
                If (line.NewPageBefore OrElse y + slip > Bottom - Reserve(area) + 0.01) AndAlso (onPage > 0 OrElse y > pageTop + 0.01) Then
                    EndPage(left, y, area)
                    p.NextTablePage()
                    left = p.AbsX(x0)
                    y = p.AbsY(0)
                    If o.TitleEveryPage Then y += TitleBlock(left, y, area, True)
                    onPage = 0
                End If
                Dim pcols = Place(all, left)
                Dim top = y
                If line.Kind <> LineKind.Group Then y = DrawHeader(pcols, y)
                y = DrawLines(pcols, New List(Of TableLine) From {line}, y)
                OuterBorder(New RectangleF(left, top, widths.Sum(), y - top))
                last = y - top
                y += gap
                onPage += 1
            Next
            If lines.Count > 0 Then y -= gap
            Dim h = FooterBlock(left, y, area, True)
            Finish(y + h, If(h > 0, h, last))
        End Sub

        ' ----- Single parts, for DrawDGVHeader and DrawDGVRow -----

        ''' <summary>The column header at the current position; the position moves below it.</summary>
        Public Sub PrintHeaderRow()
            x0 = p.Currentx
            Prepare((p.PaperPrintWidth - x0) * u)
            p.MakeRoom(HeaderHeight / u)
            Dim y = DrawHeader(Place(Enumerable.Range(0, cols.Count), p.AbsX(x0)), p.AbsY(p.Currenty))
            Finish(y, HeaderHeight)
            p.Currentx = 0
        End Sub

        ''' <summary>One grid row at the current position; the position moves below it.</summary>
        Public Sub PrintRow(ByVal rowIndex As Integer)
            x0 = p.Currentx
            Prepare((p.PaperPrintWidth - x0) * u)
            Dim line = lines.FirstOrDefault(Function(l) l.Row = rowIndex AndAlso l.Kind = LineKind.Data)
            If line Is Nothing Then Return
            p.MakeRoom(line.Height / u)
            Dim y = DrawLines(Place(Enumerable.Range(0, cols.Count), p.AbsX(x0)), New List(Of TableLine) From {line}, p.AbsY(p.Currenty))
            Finish(y, line.Height)
            p.Currentx = 0
        End Sub
    End Class

End Class
