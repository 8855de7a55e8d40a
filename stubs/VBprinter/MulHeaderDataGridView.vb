' Stand-in for the outside print library VBprinter: its grid MulHeaderDataGridView (multi-level
' column headers and merged cells), written from the calls the program makes on it.
Public Class MulHeaderDataGridView
    Inherits DataGridView

    Private headerTree As TreeView
    ' Blocks merged by MergeCell / MergeSelectedCell, as given: X = first column index, Width =
    ' column count, Y = first row index, Height = row count.
    Private ReadOnly cellMerges As New List(Of Rectangle)
    ' Blocks found by the last RefreshMergeSetting (equal neighbours in "合并" columns), same form.
    Private contentMerges As New List(Of Rectangle)

    ''' <summary>The header tree: root nodes are the top header cells, a node's children the cells
    ''' under it, and the leaves, in order, the visible columns.</summary>
    Public Property ColHeaderTreeView As TreeView
        Get
            Return headerTree
        End Get
        Set(ByVal value As TreeView)
            headerTree = value
            Invalidate()
        End Set
    End Property

    Public Sub MergeCell(ByVal firstRow As Integer, ByVal lastRow As Integer, ByVal firstCol As Integer, ByVal lastCol As Integer)
        Dim block As New Rectangle(firstCol, firstRow, lastCol - firstCol + 1, lastRow - firstRow + 1)
        cellMerges.RemoveAll(Function(b) b.IntersectsWith(block))
        contentMerges.RemoveAll(Function(b) b.IntersectsWith(block))
        If block.Width * block.Height > 1 Then cellMerges.Add(block)
        Invalidate()
    End Sub

    Public Sub MergeSelectedCell()
        Dim block = SelectionBlock()
        If Not block.IsEmpty Then MergeCell(block.Top, block.Bottom - 1, block.Left, block.Right - 1)
    End Sub

    Public Sub CancelMergeSelectedCell()
        For Each cell As DataGridViewCell In SelectedCells
            Dim at As New Rectangle(cell.ColumnIndex, cell.RowIndex, 1, 1)
            cellMerges.RemoveAll(Function(b) b.IntersectsWith(at))
            contentMerges.RemoveAll(Function(b) b.IntersectsWith(at))
        Next
        Invalidate()
    End Sub

    Public Sub RefreshMergeSetting()
        contentMerges = EqualNeighbourBlocks(Me, cellMerges)
        Invalidate()
    End Sub

    ''' <summary>Puts the selected cells of grid (this grid when Nothing) on the clipboard as
    ''' tab-separated text, as Excel reads it.</summary>
    Public Sub Copy(Optional ByVal grid As DataGridView = Nothing)
        Dim source = If(grid, Me)
        Dim shown = ShownColumns(source)
        Dim rows As New SortedDictionary(Of Integer, Dictionary(Of Integer, String))
        Dim firstCol = Integer.MaxValue, lastCol = -1
        Dim cells = source.SelectedCells.Cast(Of DataGridViewCell)().ToList()
        If cells.Count = 0 AndAlso source.CurrentCell IsNot Nothing Then cells.Add(source.CurrentCell)
        For Each cell In cells
            Dim pos = shown.IndexOf(source.Columns(cell.ColumnIndex))
            If pos < 0 OrElse cell.RowIndex < 0 Then Continue For
            If Not rows.ContainsKey(cell.RowIndex) Then rows(cell.RowIndex) = New Dictionary(Of Integer, String)
            rows(cell.RowIndex)(pos) = CellText(cell)
            firstCol = Math.Min(firstCol, pos) : lastCol = Math.Max(lastCol, pos)
        Next
        If rows.Count = 0 Then Return
        Dim text As New System.Text.StringBuilder()
        For r = rows.Keys.First() To rows.Keys.Last()
            For c = firstCol To lastCol
                If c > firstCol Then text.Append(vbTab)
                Dim value As String = ""
                If rows.ContainsKey(r) AndAlso rows(r).TryGetValue(c, value) Then text.Append(ClipboardField(value))
            Next
            text.Append(vbCrLf)
        Next
        Clipboard.SetText(text.ToString())
    End Sub

    ''' <summary>Writes the clipboard's tab-separated text into grid (this grid when Nothing),
    ''' starting at the top-left selected cell; read-only cells and cells past the end are left.</summary>
    Public Sub Paste(Optional ByVal grid As DataGridView = Nothing)
        Dim target = If(grid, Me)
        If Not Clipboard.ContainsText() Then Return
        Dim shown = ShownColumns(target)
        Dim startRow = -1, startCol = -1
        For Each cell As DataGridViewCell In target.SelectedCells
            Dim pos = shown.IndexOf(target.Columns(cell.ColumnIndex))
            If cell.RowIndex < 0 OrElse pos < 0 Then Continue For
            If startRow < 0 OrElse cell.RowIndex < startRow Then startRow = cell.RowIndex
            If startCol < 0 OrElse pos < startCol Then startCol = pos
        Next
        If startRow < 0 AndAlso target.CurrentCell IsNot Nothing Then
            startRow = target.CurrentCell.RowIndex
            startCol = shown.IndexOf(target.Columns(target.CurrentCell.ColumnIndex))
        End If
        If startRow < 0 OrElse startCol < 0 Then Return
        Dim table = ParseClipboardText(Clipboard.GetText())
        For r = 0 To table.Count - 1
            Dim rowIndex = startRow + r
            If rowIndex >= target.Rows.Count OrElse target.Rows(rowIndex).IsNewRow Then Exit For
            For c = 0 To table(r).Count - 1
                If startCol + c >= shown.Count Then Exit For
                Dim cell = target.Rows(rowIndex).Cells(shown(startCol + c).Index)
                If cell.ReadOnly Then Continue For
                Try
                    cell.Value = ValueFromText(table(r)(c), cell.ValueType)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                    ' Text that does not fit the column's type leaves the cell as it was, as Excel would refuse it.
                End Try
            Next
        Next
        target.Invalidate()
    End Sub

    ' ----- What the print layout and the exporter read -----

    ''' <summary>One cell of the multi-level column header: it covers header rows Level to
    ''' Level + LevelCount - 1 (row 0 is the top one) and the shown columns FirstColumn to LastColumn
    ''' (positions in ShownColumns). Column is the grid column of a bottom cell (whose HeaderCell
    ''' style it takes), Nothing for a group cell.</summary>
    Friend Class HeaderSpan
        Public Level As Integer
        Public LevelCount As Integer
        Public FirstColumn As Integer
        Public LastColumn As Integer
        Public Text As String
        Public Column As DataGridViewColumn
    End Class

    ''' <summary>The columns a table of grid shows: visible ones in display order. Every column
    ''' position in this API is an index into this list.</summary>
    Friend Shared Function ShownColumns(ByVal grid As DataGridView) As List(Of DataGridViewColumn)
        Return grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
    End Function

    ''' <summary>The column header of grid as drawn from tree (Nothing or empty: the plain one-row
    ''' header of HeaderText). Item i holds the header cells that start in header row i, left to
    ''' right. The tree's leaves, in order, name the visible columns in column order; a leaf above
    ''' the bottom row reaches down to it; a group whose columns the user moved apart is split.</summary>
    Friend Shared Function HeaderLevels(ByVal grid As DataGridView, ByVal tree As TreeView) As List(Of List(Of HeaderSpan))
        Dim shown = ShownColumns(grid)
        Dim inOrder = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
        Dim roots = If(tree Is Nothing, New List(Of TreeNode), tree.Nodes.Cast(Of TreeNode)().ToList())
        Dim depth = 1
        For Each n In roots
            depth = Math.Max(depth, TreeDepth(n))
        Next
        Dim levels As New List(Of List(Of HeaderSpan))
        For i = 1 To depth
            levels.Add(New List(Of HeaderSpan))
        Next
        Dim nextLeaf = 0
        For Each n In roots
            AddNodeSpans(n, 0, depth, inOrder, shown, nextLeaf, levels)
        Next
        ' Columns the tree has no leaf for keep their own header text, over all the header rows.
        For i = nextLeaf To inOrder.Count - 1
            Dim pos = shown.IndexOf(inOrder(i))
            levels(0).Add(New HeaderSpan With {.Level = 0, .LevelCount = depth, .FirstColumn = pos, .LastColumn = pos, .Text = inOrder(i).HeaderText, .Column = inOrder(i)})
        Next
        For Each level In levels
            level.Sort(Function(a, b) a.FirstColumn.CompareTo(b.FirstColumn))
        Next
        Return levels
    End Function

    ''' <summary>The header levels of this grid's own ColHeaderTreeView.</summary>
    Friend Function HeaderLevels() As List(Of List(Of HeaderSpan))
        Return HeaderLevels(Me, headerTree)
    End Function

    ''' <summary>Every merged block of grid, in shown-column positions: X = first shown column,
    ''' Width = number of shown columns, Y = first row index, Height = number of rows. For a
    ''' MulHeaderDataGridView these are its MergeCell blocks and those of its last
    ''' RefreshMergeSetting; for another grid, equal vertical neighbours in its "合并" columns in
    ''' the current row order.</summary>
    Friend Shared Function MergedBlocks(ByVal grid As DataGridView) As List(Of Rectangle)
        Dim shown = ShownColumns(grid)
        Dim mul = TryCast(grid, MulHeaderDataGridView)
        Dim blocks = If(mul Is Nothing, EqualNeighbourBlocks(grid, New List(Of Rectangle)), mul.cellMerges.Concat(mul.contentMerges).ToList())
        Dim result As New List(Of Rectangle)
        Dim lastRow = grid.Rows.Count - 1
        If grid.AllowUserToAddRows AndAlso lastRow >= 0 AndAlso grid.Rows(lastRow).IsNewRow Then lastRow -= 1
        For Each b In blocks
            Dim positions = shown.Where(Function(c) c.Index >= b.Left AndAlso c.Index < b.Right).Select(Function(c) shown.IndexOf(c)).ToList()
            Dim bottom = Math.Min(b.Bottom - 1, lastRow)
            If positions.Count = 0 OrElse bottom < b.Top Then Continue For
            Dim block As New Rectangle(positions.Min(), b.Top, positions.Max() - positions.Min() + 1, bottom - b.Top + 1)
            If block.Width * block.Height > 1 Then result.Add(block)
        Next
        Return result
    End Function

    ''' <summary>The merged block (as in MergedBlocks) holding the cell at rowIndex and shown column
    ''' position shownColumn; a 1×1 rectangle for a cell that is not merged. It works the blocks out
    ''' on every call: for a whole table call MergedBlocks once and look in its list.</summary>
    Friend Shared Function MergedBlock(ByVal grid As DataGridView, ByVal rowIndex As Integer, ByVal shownColumn As Integer) As Rectangle
        For Each b In MergedBlocks(grid)
            If b.Contains(shownColumn, rowIndex) Then Return b
        Next
        Return New Rectangle(shownColumn, rowIndex, 1, 1)
    End Function

    ''' <summary>The text a cell shows (a check box as √ or nothing, an image as nothing): what the
    ''' clipboard, the exporter and merging compare and write.</summary>
    Friend Shared Function CellText(ByVal cell As DataGridViewCell) As String
        Dim check = TryCast(cell, DataGridViewCheckBoxCell)
        If check IsNot Nothing Then Return If(IsChecked(check), "√", "")
        If TypeOf cell Is DataGridViewImageCell Then Return ""
        Dim shown As Object = Nothing
        Try
            shown = cell.FormattedValue
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
            shown = cell.Value
        End Try
        If TypeOf shown Is String Then Return CStr(shown)
        If cell.Value Is Nothing OrElse IsDBNull(cell.Value) Then Return ""
        Return Convert.ToString(cell.Value)
    End Function

    Friend Shared Function IsChecked(ByVal cell As DataGridViewCheckBoxCell) As Boolean
        Dim v = cell.Value
        Dim col = TryCast(cell.OwningColumn, DataGridViewCheckBoxColumn)
        If v Is Nothing OrElse IsDBNull(v) Then Return False
        If col IsNot Nothing AndAlso col.TrueValue IsNot Nothing Then Return Equals(v, col.TrueValue)
        If TypeOf v Is Boolean Then Return CBool(v)
        If TypeOf v Is CheckState Then Return CType(v, CheckState) = CheckState.Checked
        Return False
    End Function

    ' ----- Working parts -----

    Private Shared Function TreeDepth(ByVal node As TreeNode) As Integer
        Dim d = 0
        For Each child As TreeNode In node.Nodes
            d = Math.Max(d, TreeDepth(child))
        Next
        Return d + 1
    End Function

    ' Adds the spans of node and its children; returns the column positions under it.
    Private Shared Function AddNodeSpans(ByVal node As TreeNode, ByVal level As Integer, ByVal depth As Integer, ByVal inOrder As List(Of DataGridViewColumn), ByVal shown As List(Of DataGridViewColumn), ByRef nextLeaf As Integer, ByVal levels As List(Of List(Of HeaderSpan))) As List(Of Integer)
        Dim positions As New List(Of Integer)
        If node.Nodes.Count = 0 Then
            If nextLeaf >= inOrder.Count Then Return positions
            Dim col = inOrder(nextLeaf)
            nextLeaf += 1
            Dim pos = shown.IndexOf(col)
            levels(level).Add(New HeaderSpan With {.Level = level, .LevelCount = depth - level, .FirstColumn = pos, .LastColumn = pos, .Text = node.Text, .Column = col})
            positions.Add(pos)
            Return positions
        End If
        For Each child As TreeNode In node.Nodes
            positions.AddRange(AddNodeSpans(child, level + 1, depth, inOrder, shown, nextLeaf, levels))
        Next
        positions.Sort()
        ' One span per run of neighbouring positions.
        Dim i = 0
        While i < positions.Count
            Dim j = i
            While j + 1 < positions.Count AndAlso positions(j + 1) = positions(j) + 1
                j += 1
            End While
            levels(level).Add(New HeaderSpan With {.Level = level, .LevelCount = 1, .FirstColumn = positions(i), .LastColumn = positions(j), .Text = node.Text})
            i = j + 1
        End While
        Return positions
    End Function

    ' Runs of equal, non-empty vertical neighbours in the visible "合并" columns, in the current row
    ' order; a cell inside one of the fixed blocks ends a run.
    Private Shared Function EqualNeighbourBlocks(ByVal grid As DataGridView, ByVal fixedBlocks As List(Of Rectangle)) As List(Of Rectangle)
        Dim blocks As New List(Of Rectangle)
        Dim rowCount = grid.Rows.Count
        If grid.AllowUserToAddRows AndAlso rowCount > 0 AndAlso grid.Rows(rowCount - 1).IsNewRow Then rowCount -= 1
        For Each col As DataGridViewColumn In grid.Columns
            If Not col.Visible OrElse Not "合并".Equals(col.Tag) Then Continue For
            Dim start = 0
            While start < rowCount
                Dim text = CellText(grid.Rows(start).Cells(col.Index))
                Dim last = start
                If text <> "" AndAlso Not InAny(fixedBlocks, col.Index, start) Then
                    While last + 1 < rowCount AndAlso Not InAny(fixedBlocks, col.Index, last + 1) AndAlso CellText(grid.Rows(last + 1).Cells(col.Index)) = text
                        last += 1
                    End While
                End If
                If last > start Then blocks.Add(New Rectangle(col.Index, start, 1, last - start + 1))
                start = last + 1
            End While
        Next
        Return blocks
    End Function

    Private Shared Function InAny(ByVal blocks As List(Of Rectangle), ByVal x As Integer, ByVal y As Integer) As Boolean
        Return blocks.Any(Function(b) b.Contains(x, y))
    End Function

    ' The rows and columns (by index) spanned by the selected cells; empty when fewer than two.
    Private Function SelectionBlock() As Rectangle
        Dim cells = SelectedCells.Cast(Of DataGridViewCell)().Where(Function(c) c.RowIndex >= 0 AndAlso c.ColumnIndex >= 0).ToList()
        If cells.Count < 2 Then Return Rectangle.Empty
        Dim left = cells.Min(Function(c) c.ColumnIndex), top = cells.Min(Function(c) c.RowIndex)
        Return New Rectangle(left, top, cells.Max(Function(c) c.ColumnIndex) - left + 1, cells.Max(Function(c) c.RowIndex) - top + 1)
    End Function

    Private Shared Function ClipboardField(ByVal value As String) As String
        If value.IndexOfAny({ControlChars.Tab, ControlChars.Cr, ControlChars.Lf, """"c}) < 0 Then Return value
        Return """" & value.Replace("""", """""") & """"
    End Function

    ' Splits Excel's clipboard text into rows of fields (quoted fields may hold tabs, quotes and
    ' line breaks).
    Private Shared Function ParseClipboardText(ByVal text As String) As List(Of List(Of String))
        Dim rows As New List(Of List(Of String))
        Dim row As New List(Of String)
        Dim field As New System.Text.StringBuilder()
        Dim i = 0
        Dim quoted = False
        While i < text.Length
            Dim ch = text(i)
            If quoted Then
                If ch = """"c AndAlso i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                    field.Append(""""c) : i += 1
                ElseIf ch = """"c Then
                    quoted = False
                Else
                    field.Append(ch)
                End If
            ElseIf ch = """"c AndAlso field.Length = 0 Then
                quoted = True
            ElseIf ch = ControlChars.Tab Then
                row.Add(field.ToString()) : field.Clear()
            ElseIf ch = ControlChars.Cr OrElse ch = ControlChars.Lf Then
                If ch = ControlChars.Cr AndAlso i + 1 < text.Length AndAlso text(i + 1) = ControlChars.Lf Then i += 1
                row.Add(field.ToString()) : field.Clear()
                rows.Add(row) : row = New List(Of String)
            Else
                field.Append(ch)
            End If
            i += 1
        End While
        If field.Length > 0 OrElse row.Count > 0 Then
            row.Add(field.ToString())
            rows.Add(row)
        End If
        Return rows
    End Function

    Private Shared Function ValueFromText(ByVal text As String, ByVal valueType As Type) As Object
        If valueType Is Nothing OrElse valueType Is GetType(Object) OrElse valueType Is GetType(String) Then Return text
        If text = "" Then Return DBNull.Value
        Return Convert.ChangeType(text, If(Nullable.GetUnderlyingType(valueType), valueType))
    End Function

    ' ----- Drawing -----

    Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
        MyBase.OnSelectionChanged(e)
        ' A merged block is drawn selected when any of its cells is, so all of it must repaint.
        If cellMerges.Count + contentMerges.Count > 0 Then Invalidate()
    End Sub

    ' The merged blocks, worked out once for each paint rather than once for each cell.
    Private paintBlocks As List(Of Rectangle)

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        paintBlocks = MergedBlocks(Me)
        Try
            MyBase.OnPaint(e)
        Finally
            paintBlocks = Nothing
        End Try
    End Sub

    Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
        MyBase.OnCellPainting(e)
        If e.Handled OrElse e.ColumnIndex < 0 Then Return
        Dim shown = ShownColumns(Me)
        Dim pos = shown.IndexOf(Columns(e.ColumnIndex))
        If pos < 0 Then Return
        If e.RowIndex = -1 Then
            If headerTree Is Nothing OrElse headerTree.Nodes.Count = 0 Then Return
            PaintHeader(e, shown, pos)
        ElseIf e.RowIndex >= 0 Then
            Dim block = If(paintBlocks, MergedBlocks(Me)).FirstOrDefault(Function(b) b.Contains(pos, e.RowIndex))
            If block.IsEmpty Then Return
            PaintBlock(e, shown, pos, block)
        End If
        e.Handled = True
    End Sub

    ' Left edge of the shown column firstPos, given that shown column pos starts at x.
    Private Shared Function SpanLeft(ByVal shown As List(Of DataGridViewColumn), ByVal pos As Integer, ByVal x As Integer, ByVal firstPos As Integer) As Integer
        For i = firstPos To pos - 1
            x -= shown(i).Width
        Next
        Return x
    End Function

    Private Shared Function SpanWidth(ByVal shown As List(Of DataGridViewColumn), ByVal firstPos As Integer, ByVal lastPos As Integer) As Integer
        Dim w = 0
        For i = firstPos To lastPos
            w += shown(i).Width
        Next
        Return w
    End Function

    Private Sub PaintHeader(ByVal e As DataGridViewCellPaintingEventArgs, ByVal shown As List(Of DataGridViewColumn), ByVal pos As Integer)
        Dim levels = HeaderLevels()
        Dim levelHeight = e.CellBounds.Height / levels.Count
        Dim g = e.Graphics
        Dim state = g.Save()
        g.SetClip(e.CellBounds, Drawing2D.CombineMode.Intersect)
        Using linePen As New Pen(SystemColors.ControlDark)
            For Each level In levels
                For Each span In level
                    If pos < span.FirstColumn OrElse pos > span.LastColumn Then Continue For
                    Dim top = e.CellBounds.Top + CInt(span.Level * levelHeight)
                    Dim bottom = If(span.Level + span.LevelCount >= levels.Count, e.CellBounds.Bottom, e.CellBounds.Top + CInt((span.Level + span.LevelCount) * levelHeight))
                    Dim rect As New Rectangle(SpanLeft(shown, pos, e.CellBounds.Left, span.FirstColumn), top, SpanWidth(shown, span.FirstColumn, span.LastColumn), bottom - top)
                    Dim style = HeaderStyle(span.Column)
                    Using back As New SolidBrush(style.BackColor)
                        g.FillRectangle(back, rect)
                    End Using
                    g.DrawLine(linePen, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
                    g.DrawLine(linePen, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                    TextRenderer.DrawText(g, span.Text, style.Font, Rectangle.Inflate(rect, -2, -2), style.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
                Next
            Next
        End Using
        g.Restore(state)
    End Sub

    ' The column header style of a bottom header cell (its own HeaderCell style over the grid's),
    ' or the grid's for a group cell.
    Private Function HeaderStyle(ByVal column As DataGridViewColumn) As DataGridViewCellStyle
        Dim style As New DataGridViewCellStyle(ColumnHeadersDefaultCellStyle)
        If style.Font Is Nothing Then style.Font = Font
        If style.BackColor.IsEmpty Then style.BackColor = SystemColors.Control
        If style.ForeColor.IsEmpty Then style.ForeColor = SystemColors.ControlText
        If column IsNot Nothing AndAlso column.HeaderCell.HasStyle Then
            Dim own = column.HeaderCell.Style
            If Not own.BackColor.IsEmpty Then style.BackColor = own.BackColor
            If Not own.ForeColor.IsEmpty Then style.ForeColor = own.ForeColor
            If own.Font IsNot Nothing Then style.Font = own.Font
        End If
        Return style
    End Function

    Private Sub PaintBlock(ByVal e As DataGridViewCellPaintingEventArgs, ByVal shown As List(Of DataGridViewColumn), ByVal pos As Integer, ByVal block As Rectangle)
        Dim top = e.CellBounds.Top
        For r = block.Top To e.RowIndex - 1
            If Rows(r).Visible Then top -= Rows(r).Height
        Next
        Dim height = 0
        For r = block.Top To block.Bottom - 1
            If Rows(r).Visible Then height += Rows(r).Height
        Next
        Dim rect As New Rectangle(SpanLeft(shown, pos, e.CellBounds.Left, block.Left), top, SpanWidth(shown, block.Left, block.Right - 1), height)
        Dim first = Rows(block.Top).Cells(shown(block.Left).Index)
        Dim selected = False
        For r = block.Top To block.Bottom - 1
            For c = block.Left To block.Right - 1
                If Rows(r).Cells(shown(c).Index).Selected Then selected = True
            Next
        Next
        Dim style = first.InheritedStyle
        Dim g = e.Graphics
        Dim state = g.Save()
        g.SetClip(e.CellBounds, Drawing2D.CombineMode.Intersect)
        Using back As New SolidBrush(If(selected, style.SelectionBackColor, style.BackColor)), grid As New Pen(GridColor)
            g.FillRectangle(back, rect)
            g.DrawLine(grid, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            g.DrawLine(grid, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
        End Using
        Dim inner = Rectangle.Inflate(rect, -2, -2)
        Dim image = TryCast(first.FormattedValue, Image)
        If image IsNot Nothing AndAlso TypeOf first Is DataGridViewImageCell Then
            g.DrawImage(image, inner)
        Else
            TextRenderer.DrawText(g, CellText(first), If(style.Font, Font), inner, If(selected, style.SelectionForeColor, style.ForeColor), TextFlags(style))
        End If
        g.Restore(state)
    End Sub

    Private Shared Function TextFlags(ByVal style As DataGridViewCellStyle) As TextFormatFlags
        Dim flags = If(style.WrapMode = DataGridViewTriState.True, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
        Dim name = style.Alignment.ToString()
        If name.EndsWith("Center") Then flags = flags Or TextFormatFlags.HorizontalCenter
        If name.EndsWith("Right") Then flags = flags Or TextFormatFlags.Right
        If name.StartsWith("Middle") OrElse style.Alignment = DataGridViewContentAlignment.NotSet Then flags = flags Or TextFormatFlags.VerticalCenter
        If name.StartsWith("Bottom") Then flags = flags Or TextFormatFlags.Bottom
        Return flags
    End Function

End Class
