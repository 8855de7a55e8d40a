' Stand-in for the outside print library VBprinter: what VB2008Print prints besides text, cells,
' graphics and tables: rich text, tree views and charts.
Partial Public Class VB2008Print

    ''' <summary>A piece of a rich text box's text in one font and colour.</summary>
    Private Class RichRun
        Public Text As String
        Public Font As Font
        Public Color As Color
    End Class

    ''' <summary>One paragraph of a rich text box: its runs and its alignment.</summary>
    Private Class RichParagraph
        Public Runs As New List(Of RichRun)
        Public Align As HorizontalAlignment
    End Class

    ''' <summary>One line of laid-out rich text: its items, placed from the line's left end and top.</summary>
    Private Class RichLine
        Public Height As Single
        Public Items As New List(Of PageItem)
        ''' <summary>The number of the table the line is a row of (0: not a table row).</summary>
        Public Table As Integer
    End Class

    ''' <summary>
    ''' The box's formatted text (fonts, sizes, colours, alignment) from the current position down,
    ''' over as many pages as it needs; the position moves below it. Lines holding tabs (the
    ''' tables of the document, as the box gives them) are printed as a ruled table.
    ''' </summary>
    Public Sub DrawRichTextBox(ByVal richTextBox As RichTextBox)
        If Currentx > 0 Then NewRow(lastHeight)
        Dim u = UnitScale
        For Each line In LayOutRichText(richTextBox, PaperPrintWidth * u)
            MakeRoom(line.Height / u)
            For Each item In line.Items
                item.Bounds.Offset(AbsX(0), AbsY(Currenty))
                If item.Points IsNot Nothing Then item.Points = item.Points.Select(Function(p) New PointF(p.X + AbsX(0), p.Y + AbsY(Currenty))).ToArray()
                AddItem(item)
            Next
            NewRow(line.Height / u)
            lastHeight = line.Height / u
        Next
    End Sub

    ''' <summary>
    ''' The box's formatted text as images across the printable width, cut between lines over as
    ''' many pages as it needs (a table is kept whole when it fits a page); the position moves below.
    ''' </summary>
    Public Sub DrawRichTextBoxAsBMP(ByVal richTextBox As RichTextBox)
        If Currentx > 0 Then NewRow(lastHeight)
        Dim u = UnitScale
        Dim width = PaperPrintWidth * u
        ' Blocks that stay together: a table, or a single line; a block taller than a page is cut into its lines.
        Dim blocks As New List(Of List(Of RichLine))
        For Each line In LayOutRichText(richTextBox, width)
            If line.Table > 0 AndAlso blocks.Count > 0 AndAlso blocks.Last()(0).Table = line.Table Then blocks.Last().Add(line) Else blocks.Add(New List(Of RichLine) From {line})
        Next
        blocks = blocks.SelectMany(Function(b) If(b.Sum(Function(l) l.Height) > PaperPrintHeight * u, b.Select(Function(l) New List(Of RichLine) From {l}), {b})).ToList()
        Dim i = 0
        While i < blocks.Count
            Dim room = (PaperPrintHeight - Currenty) * u
            Dim taken As New List(Of RichLine)
            While i < blocks.Count AndAlso (Not IsNeedCheckNewPage OrElse taken.Sum(Function(l) l.Height) + blocks(i).Sum(Function(l) l.Height) <= room + 0.01)
                taken.AddRange(blocks(i))
                i += 1
            End While
            If taken.Count > 0 Then
                Dim height = taken.Sum(Function(l) l.Height)
                Using picture = RichImage(taken, width, height)
                    PutImage(picture, AbsRect(0, Currenty, width / u, height / u), False, StringAlignment.Near, StringAlignment.Near)
                End Using
                NewRow(height / u)
                lastHeight = height / u
            End If
            If i < blocks.Count AndAlso (taken.Count > 0 OrElse Currenty > 0) Then ContinuePage()
        End While
    End Sub

    ''' <summary>Lines drawn one below the other onto a 200-dpi image.</summary>
    Private Shared Function RichImage(ByVal lines As List(Of RichLine), ByVal width As Single, ByVal height As Single) As Bitmap
        Dim picture As New Bitmap(Math.Max(1, CInt(width * 2)), Math.Max(1, CInt(height * 2)))
        picture.SetResolution(200, 200)
        Using g = Graphics.FromImage(picture)
            g.Clear(Color.White)
            HundredthsOfAnInch(g, 1)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            For Each line In lines
                For Each item In line.Items
                    item.Draw(g, g.Transform)
                Next
                g.TranslateTransform(0, line.Height)
            Next
        End Using
        Return picture
    End Function

    ''' <summary>The box's paragraphs, read as runs of equal SelectionFont and SelectionColor.</summary>
    Private Shared Function ReadParagraphs(ByVal box As RichTextBox) As List(Of RichParagraph)
        Dim text = box.Text.Replace(vbCr, "")
        Dim keepStart = box.SelectionStart, keepLength = box.SelectionLength
        Dim paragraphs As New List(Of RichParagraph)
        Dim current As RichParagraph = Nothing
        Dim i = 0
        While i < text.Length
            If current Is Nothing Then current = New RichParagraph With {.Align = AlignmentAt(box, i)}
            If text(i) = vbLf Then
                paragraphs.Add(current)
                current = Nothing
                i += 1
                Continue While
            End If
            ' Mono's box gives no colour for some characters; they take the box's colour.
            Dim colorAt = Function(index As Integer)
                              box.Select(index, 1)
                              Return If(box.SelectionColor.IsEmpty, box.ForeColor, box.SelectionColor)
                          End Function
            Dim color = colorAt(i), font = box.SelectionFont
            Dim j = i + 1
            While j < text.Length AndAlso text(j) <> vbLf
                If colorAt(j).ToArgb() <> color.ToArgb() OrElse Not Equals(box.SelectionFont, font) Then Exit While
                j += 1
            End While
            current.Runs.Add(New RichRun With {.Text = text.Substring(i, j - i), .Font = If(font, box.Font), .Color = color})
            i = j
        End While
        If current IsNot Nothing Then paragraphs.Add(current)
        box.Select(keepStart, keepLength)
        Return paragraphs
    End Function

    ''' <summary>The alignment of the paragraph starting at index (Mono's box cannot always tell it).</summary>
    Private Shared Function AlignmentAt(ByVal box As RichTextBox, ByVal index As Integer) As HorizontalAlignment
        Try
            box.Select(index, 1)
            Return box.SelectionAlignment
        Catch ex As Exception
            Return HorizontalAlignment.Left
        End Try
    End Function

    ''' <summary>The box's text laid out in lines width wide (hundredths of an inch).</summary>
    Private Shared Function LayOutRichText(ByVal box As RichTextBox, ByVal width As Single) As List(Of RichLine)
        Dim lines As New List(Of RichLine)
        Dim paragraphs = ReadParagraphs(box)
        Dim tables = 0
        Dim k = 0
        While k < paragraphs.Count
            If paragraphs(k).Runs.Any(Function(r) r.Text.Contains(vbTab)) Then
                Dim rows As New List(Of RichParagraph)
                While k < paragraphs.Count AndAlso paragraphs(k).Runs.Any(Function(r) r.Text.Contains(vbTab))
                    rows.Add(paragraphs(k))
                    k += 1
                End While
                tables += 1
                lines.AddRange(LayOutTable(rows, width, tables))
            Else
                lines.AddRange(LayOutParagraph(paragraphs(k), width, box.Font))
                k += 1
            End If
        End While
        Return lines
    End Function

    ''' <summary>A paragraph wrapped into lines: each run is cut where the line is full (at a space inside Latin words).</summary>
    Private Shared Function LayOutParagraph(ByVal paragraph As RichParagraph, ByVal width As Single, ByVal boxFont As Font) As List(Of RichLine)
        Dim lines As New List(Of RichLine)
        Dim pieces As New List(Of Tuple(Of RichRun, String, Single))
        Dim x = 0.0F
        Dim finish = Sub()
                         Dim fonts = pieces.Select(Function(p) p.Item1.Font).DefaultIfEmpty(If(paragraph.Runs.Select(Function(r) r.Font).LastOrDefault(), boxFont))
                         Dim line As New RichLine With {.Height = fonts.Max(Function(f) LineHeight(f))}
                         Dim left = (width - x) * {0, 1, 0.5F}(CInt(paragraph.Align))
                         For Each piece In pieces
                             Dim item = TextItemOf(piece.Item2, New RectangleF(left, 0, piece.Item3 + 1, line.Height), piece.Item1.Font, piece.Item1.Color, StringAlignment.Far)
                             item.NoWrap = True
                             line.Items.Add(item)
                             left += piece.Item3
                         Next
                         lines.Add(line)
                         pieces.Clear()
                         x = 0
                     End Sub
        For Each run In paragraph.Runs
            Dim rest = run.Text
            While rest.Length > 0
                Dim n = CharsInWidth(rest, run.Font, width - x)
                If n = 0 AndAlso x > 0 Then
                    finish()
                    Continue While
                End If
                n = Math.Max(n, 1)
                If n < rest.Length AndAlso IsLatin(rest(n)) AndAlso IsLatin(rest(n - 1)) AndAlso rest.LastIndexOf(" "c, n - 1) > 0 Then n = rest.LastIndexOf(" "c, n - 1) + 1
                Dim piece = rest.Substring(0, n)
                Dim pieceWidth = MeasureAbs(piece, run.Font, 0).Width
                pieces.Add(Tuple.Create(run, piece, pieceWidth))
                x += pieceWidth
                rest = rest.Substring(n)
                If rest.Length > 0 Then
                    finish()
                    rest = rest.TrimStart(" "c)
                End If
            End While
        Next
        finish()
        Return lines
    End Function

    ''' <summary>The height of a line of the font, in hundredths of an inch.</summary>
    Private Shared Function LineHeight(ByVal font As Font) As Single
        Using world = WorldFont(font)
            Return LineSize(world).Height
        End Using
    End Function

    Private Shared Function IsLatin(ByVal c As Char) As Boolean
        Return AscW(c) < 128 AndAlso Char.IsLetterOrDigit(c)
    End Function

    ''' <summary>How many leading characters of text fit in width (hundredths of an inch) on one line.</summary>
    Private Shared Function CharsInWidth(ByVal text As String, ByVal font As Font, ByVal width As Single) As Integer
        Dim low = 0, high = text.Length
        While low < high
            Dim middle = (low + high + 1) \ 2
            If MeasureAbs(text.Substring(0, middle), font, 0).Width <= width Then low = middle Else high = middle - 1
        End While
        Return low
    End Function

    ''' <summary>
    ''' Tab-separated lines as a ruled table, a line a row: each column as wide as its widest
    ''' cell, all narrowed alike when the table is wider than width; cells wrap within their column.
    ''' </summary>
    Private Shared Function LayOutTable(ByVal rows As List(Of RichParagraph), ByVal width As Single, ByVal table As Integer) As List(Of RichLine)
        Const pad As Single = 4
        ' Each row's cells: text, font and colour of the run the cell starts in.
        Dim cells = rows.Select(Function(row)
                                    Dim list As New List(Of RichRun)
                                    For Each run In row.Runs
                                        Dim parts = run.Text.Split(CChar(vbTab))
                                        For p = 0 To parts.Length - 1
                                            If p = 0 AndAlso list.Count > 0 Then list.Last().Text &= parts(0) Else list.Add(New RichRun With {.Text = parts(p), .Font = run.Font, .Color = run.Color})
                                        Next
                                    Next
                                    Return list
                                End Function).ToList()
        Dim count = cells.Max(Function(r) r.Count)
        Dim widths = Enumerable.Range(0, count).Select(Function(c) cells.Where(Function(r) r.Count > c).Max(Function(r) MeasureAbs(r(c).Text, r(c).Font, 0).Width) + 2 * pad).ToArray()
        Dim scale = Math.Min(1, width / widths.Sum())
        widths = widths.Select(Function(w) w * scale).ToArray()
        Dim lines As New List(Of RichLine)
        For Each row In cells
            Dim line As New RichLine With {.Table = table}
            line.Height = Enumerable.Range(0, row.Count).Max(Function(c) MeasureAbs(row(c).Text, row(c).Font, widths(c) - 2 * pad).Height) + 2 * pad
            Dim x = 0.0F
            For c = 0 To count - 1
                If c < row.Count Then line.Items.Add(TextItemOf(row(c).Text, New RectangleF(x + pad, pad, widths(c) - 2 * pad, line.Height - 2 * pad), row(c).Font, row(c).Color, StringAlignment.Center))
                Dim corners = {New PointF(x, 0), New PointF(x + widths(c), 0), New PointF(x + widths(c), line.Height), New PointF(x, line.Height), New PointF(x, 0)}
                line.Items.Add(New PageItem With {.Kind = ItemKind.Line, .Points = corners, .Color = Color.Black.ToArgb(), .PenWidth = 0.6F})
                x += widths(c)
            Next
            lines.Add(line)
        Next
        Return lines
    End Function

    Private Shared Function TextItemOf(ByVal text As String, ByVal box As RectangleF, ByVal font As Font, ByVal color As Color, ByVal vAlign As StringAlignment) As PageItem
        Dim item As New PageItem With {.Kind = ItemKind.Text, .Text = text, .Bounds = box, .Color = color.ToArgb(), .LineAlignment = vAlign}
        item.SetFont(font)
        Return item
    End Function

    Public Sub PrintTreeView(ByVal tree As TreeView, ByVal title As String, Optional ByVal levels As Integer = 0)
        PrintTreeView(tree, title, New Font("黑体", 16, FontStyle.Bold), Color.Black, levels)
    End Sub

    ''' <summary>
    ''' The title, then every node of the tree (down to the given level; 0: all levels), a line
    ''' each, indented by its level, with its check box, icon, font and colours as the tree shows them.
    ''' </summary>
    Public Sub PrintTreeView(ByVal tree As TreeView, ByVal title As String, ByVal titleFont As Font, ByVal titleColor As Color, Optional ByVal levels As Integer = 0)
        If Not String.IsNullOrEmpty(title) Then DrawTitle(title, titleFont, titleColor)
        Dim u = UnitScale
        For Each node In AllNodes(tree.Nodes)
            If levels > 0 AndAlso node.Level >= levels Then Continue For
            Dim font = If(node.NodeFont, tree.Font)
            Dim h = LineHeight(font) / u
            MakeRoom(h)
            Currentx = node.Level * h * 1.5F
            If tree.CheckBoxes Then
                AddItem(New PageItem With {.Kind = ItemKind.CheckBox, .Checked = node.Checked, .Bounds = AbsRect(Currentx + h * 0.15F, Currenty + h * 0.15F, h * 0.7F, h * 0.7F)})
                Currentx += h
            End If
            Dim index = If(node.ImageIndex >= 0, node.ImageIndex, tree.ImageIndex)
            If tree.ImageList IsNot Nothing AndAlso index >= 0 AndAlso index < tree.ImageList.Images.Count Then
                PutImage(tree.ImageList.Images(index), AbsRect(Currentx, Currenty, h, h), True, StringAlignment.Center, StringAlignment.Center)
                Currentx += h * 1.2F
            End If
            Dim w = MeasureAbs(node.Text, font, 0).Width / u + 1 / u
            If Not node.BackColor.IsEmpty Then AddItem(New PageItem With {.Kind = ItemKind.Fill, .Bounds = AbsRect(Currentx, Currenty, w, h), .Color = node.BackColor.ToArgb()})
            AddItem(TextItem(node.Text, AbsRect(Currentx, Currenty, w, h), font, If(node.ForeColor.IsEmpty, tree.ForeColor, node.ForeColor), StringAlignment.Near, StringAlignment.Center))
            NewRow(h)
            lastHeight = h
        Next
    End Sub

    Private Shared Iterator Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each node As TreeNode In nodes
            Yield node
            For Each child In AllNodes(node.Nodes)
                Yield child
            Next
        Next
    End Function

    ''' <summary>The chart, rendered at 300 dpi, as an image in the given box (in PageUnits).</summary>
    Public Sub DrawChart(ByVal chart As Chartlet, ByVal rect As RectangleF)
        Dim box = AbsRect(rect.X, rect.Y, rect.Width, rect.Height)
        Using picture As New Bitmap(Math.Max(1, CInt(box.Width * 3)), Math.Max(1, CInt(box.Height * 3)))
            picture.SetResolution(300, 300)
            Using g = Graphics.FromImage(picture)
                g.Clear(Color.White)
                chart.Render(g, New Rectangle(0, 0, picture.Width, picture.Height))
            End Using
            PutImage(picture, box, False, StringAlignment.Near, StringAlignment.Near)
        End Using
    End Sub

End Class
