' Stand-in for the outside print library VBprinter: its grid exporter ExportDGV, written from the
' calls the program makes on it. Excel through ClosedXML, PDF through PDFsharp, RTF and HTML as
' text; each keeps the grid's multi-level header and merged cells.
Imports System.IO
Imports System.Text
Imports ClosedXML.Excel
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Public Class ExportDGV
    Implements IDisposable

    Public Enum ExportDGVType
        Excel = 0
        PDF = 1
        RTF = 2
        HTML = 3
    End Enum

    Private Shared ReadOnly Filters As String() = {"Excel 文件 (*.xlsx)|*.xlsx", "PDF 文件 (*.pdf)|*.pdf", "RTF 文件 (*.rtf)|*.rtf", "HTML 文件 (*.html)|*.html"}
    Private Shared ReadOnly Extensions As String() = {".xlsx", ".pdf", ".rtf", ".html"}

    Public Property Title As String = ""
    Public Property TitleFont As Font
    ''' <summary>PDF page width in millimetres; 0 makes the page as wide as the table.</summary>
    Public Property PaperWidth As Single
    ''' <summary>Offer to open the file once it is written.</summary>
    Public Property OpenFile As Boolean

    ''' <summary>Asks for the file and its format (by the dialog's file type or the name's
    ''' extension), then exports.</summary>
    Public Sub ExportDGV(ByVal dgv As DataGridView)
        Using dialog As New SaveFileDialog With {.Filter = String.Join("|", Filters), .Title = "导出表格"}
            If dialog.ShowDialog() <> DialogResult.OK Then Return
            Dim extension = Path.GetExtension(dialog.FileName).ToLowerInvariant()
            Dim type = If(Extensions.Contains(extension), Array.IndexOf(Extensions, extension), Math.Max(0, dialog.FilterIndex - 1))
            Export(dgv, CType(type, ExportDGVType), dialog.FileName)
        End Using
    End Sub

    ''' <summary>Asks for the file of the given format, then exports.</summary>
    Public Sub ExportDGV(ByVal dgv As DataGridView, ByVal exportType As ExportDGVType)
        Using dialog As New SaveFileDialog With {.Filter = Filters(exportType), .DefaultExt = Extensions(exportType).Substring(1), .Title = "导出表格"}
            If dialog.ShowDialog() <> DialogResult.OK Then Return
            Export(dgv, exportType, dialog.FileName)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

    Private Sub Export(ByVal dgv As DataGridView, ByVal type As ExportDGVType, ByVal file As String)
        If Not Path.GetExtension(file).Equals(Extensions(type), StringComparison.OrdinalIgnoreCase) Then file &= Extensions(type)
        Dim table As New GridTable(dgv)
        Select Case type
            Case ExportDGVType.Excel : WriteExcel(table, file)
            Case ExportDGVType.PDF : WritePdf(table, file)
            Case ExportDGVType.RTF : WriteRtf(table, file)
            Case Else : WriteHtml(table, file)
        End Select
        If OpenFile AndAlso MsgBox("导出完成，是否打开文件？" & vbCrLf & file, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "导出") = MsgBoxResult.Yes Then
            Try
                Process.Start(New ProcessStartInfo(file) With {.UseShellExecute = True})
            Catch ex As Exception When TypeOf ex Is System.ComponentModel.Win32Exception OrElse TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is FileNotFoundException
                MsgBox("没有可以打开此文件的程序，文件已保存在：" & vbCrLf & file, MsgBoxStyle.Information, "导出")
            End Try
        End If
    End Sub

    Private ReadOnly Property TitleFontOrDefault As Font
        Get
            Return If(TitleFont, New Font("宋体", 16, FontStyle.Bold))
        End Get
    End Property

    ''' <summary>The grid as shown: its columns, multi-level header, rows and merged blocks, each
    ''' header cell and merged block placed once at its top-left position.</summary>
    Private Class GridTable
        Public ReadOnly Grid As DataGridView
        Public ReadOnly Columns As List(Of DataGridViewColumn)
        Public ReadOnly Header As List(Of List(Of MulHeaderDataGridView.HeaderSpan))
        Public ReadOnly RowCount As Integer
        Private ReadOnly headerAt As MulHeaderDataGridView.HeaderSpan(,)
        Private ReadOnly blockAt As Rectangle(,)

        Public Sub New(ByVal dgv As DataGridView)
            Grid = dgv
            Columns = MulHeaderDataGridView.ShownColumns(dgv)
            Dim mul = TryCast(dgv, MulHeaderDataGridView)
            Header = MulHeaderDataGridView.HeaderLevels(dgv, If(mul Is Nothing, Nothing, mul.ColHeaderTreeView))
            RowCount = dgv.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
            ReDim headerAt(Header.Count - 1, Columns.Count - 1)
            For Each level In Header
                For Each span In level
                    For h = span.Level To span.Level + span.LevelCount - 1
                        For c = span.FirstColumn To span.LastColumn
                            headerAt(h, c) = span
                        Next
                    Next
                Next
            Next
            ReDim blockAt(Math.Max(RowCount, 1) - 1, Math.Max(Columns.Count, 1) - 1)
            For r = 0 To RowCount - 1
                For c = 0 To Columns.Count - 1
                    blockAt(r, c) = New Rectangle(c, r, 1, 1)
                Next
            Next
            For Each b In MulHeaderDataGridView.MergedBlocks(dgv)
                If b.Bottom > RowCount Then Continue For
                For r = b.Top To b.Bottom - 1
                    For c = b.Left To b.Right - 1
                        blockAt(r, c) = b
                    Next
                Next
            Next
        End Sub

        ''' <summary>The header cell covering header row h, column c (Nothing when the tree leaves a hole).</summary>
        Public Function HeaderCell(ByVal h As Integer, ByVal c As Integer) As MulHeaderDataGridView.HeaderSpan
            Return headerAt(h, c)
        End Function

        ''' <summary>The block (columns × rows) that holds row r, column c.</summary>
        Public Function Block(ByVal r As Integer, ByVal c As Integer) As Rectangle
            Return blockAt(r, c)
        End Function

        Public Function Cell(ByVal r As Integer, ByVal c As Integer) As DataGridViewCell
            Return Grid.Rows(r).Cells(Columns(c).Index)
        End Function

        Public Function Style(ByVal r As Integer, ByVal c As Integer) As DataGridViewCellStyle
            Dim s = Cell(r, c).InheritedStyle
            If s.Font Is Nothing Then s.Font = Grid.Font
            Return s
        End Function

        Public Function HeaderStyle(ByVal span As MulHeaderDataGridView.HeaderSpan) As DataGridViewCellStyle
            Dim s As New DataGridViewCellStyle(Grid.ColumnHeadersDefaultCellStyle)
            If s.Font Is Nothing Then s.Font = Grid.Font
            If span IsNot Nothing AndAlso span.Column IsNot Nothing AndAlso span.Column.HeaderCell.HasStyle Then
                Dim own = span.Column.HeaderCell.Style
                If Not own.BackColor.IsEmpty Then s.BackColor = own.BackColor
                If Not own.ForeColor.IsEmpty Then s.ForeColor = own.ForeColor
                If own.Font IsNot Nothing Then s.Font = own.Font
            End If
            Return s
        End Function

        Public Function Text(ByVal r As Integer, ByVal c As Integer) As String
            Return MulHeaderDataGridView.CellText(Cell(r, c))
        End Function

        ''' <summary>The cell's picture as PNG bytes, or Nothing.</summary>
        Public Function Png(ByVal r As Integer, ByVal c As Integer) As Byte()
            Dim imageCell = Cell(r, c)
            If Not TypeOf imageCell Is DataGridViewImageCell Then Return Nothing
            Dim value = imageCell.Value
            Dim picture As Image = TryCast(value, Image)
            If TypeOf value Is Icon Then picture = CType(value, Icon).ToBitmap()
            If picture Is Nothing Then Return Nothing
            Using stream As New MemoryStream()
                Using copy As New Bitmap(picture)
                    copy.Save(stream, Imaging.ImageFormat.Png)
                End Using
                Return stream.ToArray()
            End Using
        End Function

        Public Function HeaderHeight() As Integer
            Return Math.Max(Grid.ColumnHeadersHeight, Header.Count * (Grid.Font.Height + 8))
        End Function
    End Class

    ' ----- Excel -----

    Private Sub WriteExcel(ByVal t As GridTable, ByVal file As String)
        Dim n = Math.Max(t.Columns.Count, 1)
        Using book As New XLWorkbook()
            Dim sheet = book.Worksheets.Add("Sheet1")
            Dim top = 1
            If Title <> "" Then
                Dim f = TitleFontOrDefault
                sheet.Cell(1, 1).Value = Title
                With sheet.Range(1, 1, 1, n).Merge().Style
                    .Font.FontName = FontName(f)
                    .Font.FontSize = f.SizeInPoints
                    .Font.Bold = f.Bold
                    .Font.Italic = f.Italic
                    .Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                End With
                sheet.Row(1).Height = f.SizeInPoints * 1.8
                top = 2
            End If
            For Each level In t.Header
                For Each span In level
                    Dim range = sheet.Range(top + span.Level, span.FirstColumn + 1, top + span.Level + span.LevelCount - 1, span.LastColumn + 1)
                    range.FirstCell().Value = span.Text
                    If span.LevelCount > 1 OrElse span.LastColumn > span.FirstColumn Then range.Merge()
                    Dim s = t.HeaderStyle(span)
                    With range.Style
                        .Font.Bold = True
                        .Font.FontName = FontName(s.Font)
                        .Font.FontSize = s.Font.SizeInPoints
                        If s.ForeColor <> SystemColors.ControlText AndAlso Not s.ForeColor.IsEmpty Then .Font.FontColor = XLColor.FromColor(s.ForeColor)
                        .Fill.BackgroundColor = If(s.BackColor.IsEmpty OrElse s.BackColor = SystemColors.Control, XLColor.LightGray, XLColor.FromColor(s.BackColor))
                    End With
                Next
            Next
            Dim first = top + t.Header.Count
            With sheet.Range(top, 1, first - 1, n).Style
                .Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                .Alignment.Vertical = XLAlignmentVerticalValues.Center
                .Alignment.WrapText = True
            End With
            For r = 0 To t.RowCount - 1
                sheet.Row(first + r).Height = t.Grid.Rows(r).Height * 0.75
                For c = 0 To t.Columns.Count - 1
                    Dim b = t.Block(r, c)
                    If b.Left <> c OrElse b.Top <> r Then Continue For
                    Dim range = sheet.Range(first + r, c + 1, first + b.Bottom - 1, b.Right)
                    If b.Width * b.Height > 1 Then range.Merge()
                    WriteExcelCell(sheet, range, t, r, c)
                Next
            Next
            With sheet.Range(top, 1, first + t.RowCount - 1, n).Style.Border
                .OutsideBorder = XLBorderStyleValues.Thin
                .InsideBorder = XLBorderStyleValues.Thin
            End With
            For c = 0 To t.Columns.Count - 1
                sheet.Column(c + 1).Width = t.Columns(c).Width / 7.0
            Next
            book.SaveAs(file)
        End Using
    End Sub

    Private Shared Sub WriteExcelCell(ByVal sheet As IXLWorksheet, ByVal range As IXLRange, ByVal t As GridTable, ByVal r As Integer, ByVal c As Integer)
        Dim cell = range.FirstCell()
        Dim value = t.Cell(r, c).Value
        Dim png = t.Png(r, c)
        If png IsNot Nothing Then
            Dim height = CInt(t.Grid.Rows(r).Height) - 2
            Using image As New Bitmap(New MemoryStream(png))
                Dim width = CInt(Math.Min(t.Columns(c).Width - 2, image.Width * height / image.Height))
                sheet.AddPicture(New MemoryStream(png)).MoveTo(cell, 1, 1).WithSize(width, height)
            End Using
        ElseIf TypeOf value Is DateTime Then
            cell.Value = CDate(value)
            cell.Style.DateFormat.Format = If(CDate(value).TimeOfDay = TimeSpan.Zero, "yyyy-mm-dd", "yyyy-mm-dd hh:mm:ss")
        ElseIf TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Short OrElse TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Single Then
            cell.Value = CDbl(value)
        Else
            cell.Value = t.Text(r, c)
        End If
        Dim s = t.Style(r, c)
        With range.Style
            .Font.FontName = FontName(s.Font)
            .Font.FontSize = s.Font.SizeInPoints
            .Font.Bold = s.Font.Bold
            .Font.Italic = s.Font.Italic
            .Font.Underline = If(s.Font.Underline, XLFontUnderlineValues.Single, XLFontUnderlineValues.None)
            .Font.Strikethrough = s.Font.Strikeout
            If Not s.ForeColor.IsEmpty AndAlso s.ForeColor.ToArgb() <> Color.Black.ToArgb() Then .Font.FontColor = XLColor.FromColor(s.ForeColor)
            If Not s.BackColor.IsEmpty AndAlso s.BackColor.ToArgb() <> Color.White.ToArgb() Then .Fill.BackgroundColor = XLColor.FromColor(s.BackColor)
            .Alignment.Vertical = XLAlignmentVerticalValues.Center
            Dim align = s.Alignment.ToString()
            If align.EndsWith("Center") Then .Alignment.Horizontal = XLAlignmentHorizontalValues.Center
            If align.EndsWith("Right") Then .Alignment.Horizontal = XLAlignmentHorizontalValues.Right
            If s.WrapMode = DataGridViewTriState.True Then .Alignment.WrapText = True
        End With
    End Sub

    ' ----- PDF -----

    ''' <summary>Hands PDFsharp the one TTF here with both Latin and Chinese glyphs, whatever family
    ''' is asked for; bold and italic are simulated.</summary>
    Private Class ChineseFontResolver
        Implements IFontResolver
        Private Const FontFile As String = "/usr/share/fonts/truetype/arphic-gbsn00lp/gbsn00lp.ttf"

        Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo("gbsn00lp", isBold, isItalic)
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(FontFile)
        End Function
    End Class

    Private Shared ReadOnly PdfFontLock As New Object()

    Private Sub WritePdf(ByVal t As GridTable, ByVal file As String)
        SyncLock PdfFontLock
            If Not TypeOf GlobalFontSettings.FontResolver Is ChineseFontResolver Then GlobalFontSettings.FontResolver = New ChineseFontResolver()
        End SyncLock
        Const margin As Double = 36, pageHeight As Double = 842
        Const pt As Double = 0.75 ' points per screen pixel
        Dim tableWidth = t.Columns.Sum(Function(col) col.Width) * pt
        Dim pageWidth = If(PaperWidth > 0, PaperWidth * 72 / 25.4, tableWidth + 2 * margin)
        Dim zoom = Math.Min(1.0, (pageWidth - 2 * margin) / Math.Max(tableWidth, 1))
        Dim lefts As New List(Of Double) From {margin}
        For Each col In t.Columns
            lefts.Add(lefts.Last() + col.Width * pt * zoom)
        Next
        Dim levelHeight = t.HeaderHeight() * pt * zoom / Math.Max(t.Header.Count, 1)
        Dim fonts As New Dictionary(Of String, XFont)
        Dim pdfFont = Function(f As Font, scale As Double) As XFont
                          Dim style = If(f.Bold, XFontStyleEx.Bold, XFontStyleEx.Regular) Or If(f.Italic, XFontStyleEx.Italic, XFontStyleEx.Regular) Or
                                      If(f.Underline, XFontStyleEx.Underline, XFontStyleEx.Regular) Or If(f.Strikeout, XFontStyleEx.Strikeout, XFontStyleEx.Regular)
                          Dim key = f.SizeInPoints * scale & "/" & style
                          If Not fonts.ContainsKey(key) Then fonts(key) = New XFont(f.Name, f.SizeInPoints * scale, style)
                          Return fonts(key)
                      End Function
        Using document As New PdfDocument()
            document.Info.Title = Title
            Dim r = 0
            Dim firstPage = True
            Do
                Dim page = document.AddPage()
                page.Width = XUnit.FromPoint(pageWidth)
                page.Height = XUnit.FromPoint(pageHeight)
                Using gfx = XGraphics.FromPdfPage(page)
                    Dim y = margin
                    If firstPage AndAlso Title <> "" Then
                        Dim f = pdfFont(TitleFontOrDefault, 1)
                        Dim h = TitleFontOrDefault.SizeInPoints * 2
                        gfx.DrawString(Title, f, XBrushes.Black, New XRect(margin, y, lefts.Last() - margin, h), XStringFormats.Center)
                        y += h
                    End If
                    firstPage = False
                    ' The header on every page.
                    For h = 0 To t.Header.Count - 1
                        For c = 0 To t.Columns.Count - 1
                            Dim span = t.HeaderCell(h, c)
                            If span Is Nothing OrElse span.Level <> h OrElse span.FirstColumn <> c Then Continue For
                            Dim s = t.HeaderStyle(span)
                            Dim rect As New XRect(lefts(c), y + h * levelHeight, lefts(span.LastColumn + 1) - lefts(c), span.LevelCount * levelHeight)
                            PdfCell(gfx, rect, span.Text, pdfFont(s.Font, zoom), If(s.BackColor = SystemColors.Control, Color.LightGray, s.BackColor), s.ForeColor, DataGridViewContentAlignment.MiddleCenter, Nothing)
                        Next
                    Next
                    y += t.Header.Count * levelHeight
                    ' As many rows as fit; a merged block cut by the page end goes on, with its text, on the next.
                    Dim pageFirst = r
                    Dim tops As New List(Of Double)
                    While r < t.RowCount AndAlso (r = pageFirst OrElse y + t.Grid.Rows(r).Height * pt * zoom <= pageHeight - margin)
                        tops.Add(y)
                        y += t.Grid.Rows(r).Height * pt * zoom
                        r += 1
                    End While
                    tops.Add(y)
                    For row = pageFirst To r - 1
                        For c = 0 To t.Columns.Count - 1
                            Dim b = t.Block(row, c)
                            If b.Left <> c OrElse Math.Max(b.Top, pageFirst) <> row Then Continue For
                            Dim lastRow = Math.Min(b.Bottom, r) - 1
                            Dim rect As New XRect(lefts(c), tops(row - pageFirst), lefts(b.Right) - lefts(c), tops(lastRow + 1 - pageFirst) - tops(row - pageFirst))
                            Dim s = t.Style(b.Top, c)
                            PdfCell(gfx, rect, t.Text(b.Top, c), pdfFont(s.Font, zoom), s.BackColor, s.ForeColor, s.Alignment, t.Png(b.Top, c))
                        Next
                    Next
                End Using
            Loop While r < t.RowCount
            document.Save(file)
        End Using
    End Sub

    Private Shared Sub PdfCell(ByVal gfx As XGraphics, ByVal rect As XRect, ByVal text As String, ByVal font As XFont, ByVal back As Color, ByVal fore As Color, ByVal alignment As DataGridViewContentAlignment, ByVal png As Byte())
        If Not back.IsEmpty AndAlso back.ToArgb() <> Color.White.ToArgb() Then gfx.DrawRectangle(New XSolidBrush(XColor.FromArgb(back.ToArgb())), rect)
        gfx.Save()
        gfx.IntersectClip(rect)
        If png IsNot Nothing Then
            Using image = XImage.FromStream(New MemoryStream(png))
                Dim scale = Math.Min((rect.Width - 2) / image.PointWidth, (rect.Height - 2) / image.PointHeight)
                Dim w = image.PointWidth * scale, h = image.PointHeight * scale
                gfx.DrawImage(image, rect.X + (rect.Width - w) / 2, rect.Y + (rect.Height - h) / 2, w, h)
            End Using
        ElseIf text <> "" Then
            Dim format As New XStringFormat With {.LineAlignment = XLineAlignment.Center}
            Dim name = alignment.ToString()
            format.Alignment = If(name.EndsWith("Center"), XStringAlignment.Center, If(name.EndsWith("Right"), XStringAlignment.Far, XStringAlignment.Near))
            gfx.DrawString(text, font, New XSolidBrush(XColor.FromArgb(If(fore.IsEmpty, Color.Black, fore).ToArgb())), New XRect(rect.X + 2, rect.Y, rect.Width - 4, rect.Height), format)
        End If
        gfx.Restore()
        gfx.DrawRectangle(New XPen(XColors.Black, 0.5), rect)
    End Sub

    ' ----- RTF -----

    Private Sub WriteRtf(ByVal t As GridTable, ByVal file As String)
        Dim fontNames As New List(Of String)
        Dim colors As New List(Of Color) From {Color.Black}
        Dim fontIndex = Function(f As Font) As Integer
                            If Not fontNames.Contains(FontName(f)) Then fontNames.Add(FontName(f))
                            Return fontNames.IndexOf(FontName(f))
                        End Function
        Dim colorIndex = Function(c As Color) As Integer
                             Dim i = colors.FindIndex(Function(known) known.ToArgb() = c.ToArgb())
                             If i < 0 Then colors.Add(c) : i = colors.Count - 1
                             Return i + 1
                         End Function
        Const twips As Integer = 15 ' per screen pixel
        Dim rights As New List(Of Integer)
        Dim x = 0
        For Each col In t.Columns
            x += col.Width * twips
            rights.Add(x)
        Next
        Dim body As New StringBuilder()
        If Title <> "" Then
            Dim f = TitleFontOrDefault
            body.AppendFormat("\pard\qc\f{0}\fs{1}{2} {3}\b0\par", fontIndex(f), CInt(f.SizeInPoints * 2), If(f.Bold, "\b", ""), RtfText(Title)).AppendLine()
        End If
        ' Header rows: a header cell wider than a column is one cell; one taller than a row is merged down.
        Dim headerHeight = t.HeaderHeight() * twips \ Math.Max(t.Header.Count, 1)
        For h = 0 To t.Header.Count - 1
            Dim cells As New StringBuilder()
            body.AppendFormat("\trowd\trgaph60\trrh{0}", headerHeight)
            Dim c = 0
            While c < t.Columns.Count
                Dim span = t.HeaderCell(h, c)
                If span Is Nothing Then span = New MulHeaderDataGridView.HeaderSpan With {.Level = h, .LevelCount = 1, .FirstColumn = c, .LastColumn = c, .Text = ""}
                Dim s = t.HeaderStyle(span)
                Dim back = If(s.BackColor = SystemColors.Control, Color.LightGray, s.BackColor)
                body.Append(RtfCellBorders()).Append("\clvertalc").AppendFormat("\clcbpat{0}", colorIndex(back))
                If span.LevelCount > 1 Then body.Append(If(span.Level = h, "\clvmgf", "\clvmrg"))
                body.AppendFormat("\cellx{0}", rights(span.LastColumn))
                cells.AppendFormat("\pard\intbl\qc\f{0}\fs{1}\b\cf{2} {3}\b0\cell", fontIndex(s.Font), CInt(s.Font.SizeInPoints * 2), colorIndex(If(s.ForeColor.IsEmpty, Color.Black, s.ForeColor)), If(span.Level = h, RtfText(span.Text), ""))
                c = span.LastColumn + 1
            End While
            body.AppendLine().Append(cells).AppendLine("\row")
        Next
        For r = 0 To t.RowCount - 1
            Dim cells As New StringBuilder()
            body.AppendFormat("\trowd\trgaph60\trrh{0}", t.Grid.Rows(r).Height * twips)
            Dim c = 0
            While c < t.Columns.Count
                Dim b = t.Block(r, c)
                Dim s = t.Style(b.Top, b.Left)
                body.Append(RtfCellBorders()).Append("\clvertalc")
                If Not s.BackColor.IsEmpty AndAlso s.BackColor.ToArgb() <> Color.White.ToArgb() Then body.AppendFormat("\clcbpat{0}", colorIndex(s.BackColor))
                If b.Height > 1 Then body.Append(If(b.Top = r, "\clvmgf", "\clvmrg"))
                body.AppendFormat("\cellx{0}", rights(b.Right - 1))
                Dim align = s.Alignment.ToString()
                Dim content = ""
                If b.Top = r Then
                    Dim png = t.Png(r, b.Left)
                    If png IsNot Nothing Then
                        Dim hh = (t.Grid.Rows(r).Height - 4) * twips
                        content = String.Format("{{\pict\pngblip\picwgoal{0}\pichgoal{1} {2}}}", hh, hh, BitConverter.ToString(png).Replace("-", ""))
                    Else
                        content = RtfText(t.Text(r, b.Left))
                    End If
                End If
                cells.AppendFormat("\pard\intbl{0}\f{1}\fs{2}{3}{4}{5}\cf{6} {7}\plain\cell", If(align.EndsWith("Center"), "\qc", If(align.EndsWith("Right"), "\qr", "\ql")), fontIndex(s.Font), CInt(s.Font.SizeInPoints * 2),
                                   If(s.Font.Bold, "\b", ""), If(s.Font.Underline, "\ul", ""), If(s.Font.Strikeout, "\strike", ""), colorIndex(If(s.ForeColor.IsEmpty, Color.Black, s.ForeColor)), content)
                c = b.Right
            End While
            body.AppendLine().Append(cells).AppendLine("\row")
        Next
        Dim rtf As New StringBuilder("{\rtf1\ansi\ansicpg936\deff0")
        rtf.Append("{\fonttbl")
        For i = 0 To fontNames.Count - 1
            rtf.AppendFormat("{{\f{0}\fnil\fcharset134 {1};}}", i, RtfText(fontNames(i)))
        Next
        rtf.Append("}{\colortbl;")
        For Each c In colors
            rtf.AppendFormat("\red{0}\green{1}\blue{2};", c.R, c.G, c.B)
        Next
        rtf.AppendLine("}")
        rtf.AppendFormat("\paperw{0}\paperh16838\margl720\margr720\margt720\margb720", Math.Max(11906, x + 1440)).AppendLine()
        rtf.Append(body).Append("\pard\par}")
        System.IO.File.WriteAllText(file, rtf.ToString(), Encoding.ASCII)
    End Sub

    Private Shared Function RtfCellBorders() As String
        Return "\clbrdrt\brdrs\brdrw10\clbrdrl\brdrs\brdrw10\clbrdrb\brdrs\brdrw10\clbrdrr\brdrs\brdrw10"
    End Function

    ' Text for RTF: the special characters escaped, anything beyond ASCII as \u.
    Private Shared Function RtfText(ByVal text As String) As String
        Dim sb As New StringBuilder()
        For Each ch In text
            Select Case ch
                Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(ch)
                Case ControlChars.Lf : sb.Append("\line ")
                Case ControlChars.Cr
                Case Else
                    If AscW(ch) < 128 Then
                        sb.Append(ch)
                    Else
                        sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?"c)
                    End If
            End Select
        Next
        Return sb.ToString()
    End Function

    ' ----- HTML -----

    Private Sub WriteHtml(ByVal t As GridTable, ByVal file As String)
        Dim html As New StringBuilder()
        html.AppendLine("<!DOCTYPE html>").AppendLine("<html><head><meta charset=""utf-8"">")
        html.AppendFormat("<title>{0}</title>", HtmlText(Title)).AppendLine()
        html.AppendLine("<style>table{border-collapse:collapse;table-layout:fixed}td,th{border:1px solid #000;padding:2px 4px;overflow:hidden}</style></head><body>")
        html.AppendLine("<table>")
        If Title <> "" Then
            Dim f = TitleFontOrDefault
            html.AppendFormat("<caption style=""{0}"">{1}</caption>", CssFont(f), HtmlText(Title)).AppendLine()
        End If
        html.Append("<colgroup>")
        For Each col In t.Columns
            html.AppendFormat("<col style=""width:{0}px"">", col.Width)
        Next
        html.AppendLine("</colgroup>").AppendLine("<thead>")
        For h = 0 To t.Header.Count - 1
            html.Append("<tr>")
            For Each span In t.Header(h)
                Dim s = t.HeaderStyle(span)
                html.AppendFormat("<th colspan=""{0}"" rowspan=""{1}"" style=""{2}background-color:{3};color:{4}"">{5}</th>", span.LastColumn - span.FirstColumn + 1, span.LevelCount, CssFont(s.Font),
                                  CssColor(If(s.BackColor = SystemColors.Control, Color.LightGray, s.BackColor)), CssColor(If(s.ForeColor.IsEmpty, Color.Black, s.ForeColor)), HtmlText(span.Text))
            Next
            html.AppendLine("</tr>")
        Next
        html.AppendLine("</thead>").AppendLine("<tbody>")
        For r = 0 To t.RowCount - 1
            html.AppendFormat("<tr style=""height:{0}px"">", t.Grid.Rows(r).Height)
            For c = 0 To t.Columns.Count - 1
                Dim b = t.Block(r, c)
                If b.Left <> c OrElse b.Top <> r Then Continue For
                Dim s = t.Style(r, c)
                Dim align = s.Alignment.ToString()
                Dim css = CssFont(s.Font) & "text-align:" & If(align.EndsWith("Center"), "center", If(align.EndsWith("Right"), "right", "left")) & ";"
                If Not s.BackColor.IsEmpty AndAlso s.BackColor.ToArgb() <> Color.White.ToArgb() Then css &= "background-color:" & CssColor(s.BackColor) & ";"
                If Not s.ForeColor.IsEmpty Then css &= "color:" & CssColor(s.ForeColor) & ";"
                Dim png = t.Png(r, c)
                Dim content = If(png Is Nothing, HtmlText(t.Text(r, c)).Replace(vbLf, "<br>"),
                                 String.Format("<img style=""max-height:{0}px;max-width:100%"" src=""data:image/png;base64,{1}"">", t.Grid.Rows(r).Height - 4, Convert.ToBase64String(png)))
                html.AppendFormat("<td colspan=""{0}"" rowspan=""{1}"" style=""{2}"">{3}</td>", b.Width, b.Height, css, content)
            Next
            html.AppendLine("</tr>")
        Next
        html.AppendLine("</tbody></table></body></html>")
        System.IO.File.WriteAllText(file, html.ToString(), New UTF8Encoding(False))
    End Sub

    Private Shared Function CssFont(ByVal f As Font) As String
        Return String.Format(Globalization.CultureInfo.InvariantCulture, "font-family:'{0}';font-size:{1}pt;{2}{3}{4}", FontName(f), f.SizeInPoints, If(f.Bold, "font-weight:bold;", "font-weight:normal;"), If(f.Italic, "font-style:italic;", ""),
                             If(f.Underline OrElse f.Strikeout, "text-decoration:" & If(f.Underline, "underline ", "") & If(f.Strikeout, "line-through", "") & ";", ""))
    End Function

    Private Shared Function HtmlText(ByVal text As String) As String
        Return text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;")
    End Function

    ' The family the program asked for (Mono names the substitute in Font.Name).
    Private Shared Function FontName(ByVal f As Font) As String
        Return If(String.IsNullOrEmpty(f.OriginalFontName), f.Name, f.OriginalFontName)
    End Function

    Private Shared Function CssColor(ByVal c As Color) As String
        Return String.Format("#{0:X2}{1:X2}{2:X2}", c.R, c.G, c.B)
    End Function

End Class
