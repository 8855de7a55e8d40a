Imports System.ComponentModel
Imports VBprinter

''' <summary>MulHeaderDataGridView through its forms: multi-level headers, merged cells, copy and paste.</summary>
Public Class MulHeaderTests

    ''' <summary>
    ''' As these tests read them, X is the first column, Y the first row, Width the column count and
    ''' Height the row count. Right and Bottom are exclusive, hence the loops that stop at Bottom -
    ''' 1.
    ''' </summary>
    Private Shared Function Blocks(ByVal grid As DataGridView) As List(Of Rectangle)
        Return MulHeaderDataGridView.MergedBlocks(grid)
    End Function

    Private Shared Function Shot(ByVal grid As DataGridView) As Bitmap
        ' The bitmap is the grid's full client size. Callers dispose it with Using after reading
        ' pixels.
        Dim bmp As New Bitmap(grid.Width, grid.Height)
        grid.DrawToBitmap(bmp, New Rectangle(0, 0, grid.Width, grid.Height))
        Return bmp
    End Function

    <Fact>
    Public Sub FormMulOpensWithEqualNeighboursMerged()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("FormMul"), test.FormMul)
                   Dim found = Blocks(form.d1)
                   Assert.NotEmpty(found)
                   ' Every block FormMul opens with spans one column, and each of its rows shows
                   ' the same formatted value as its top row.
                   For Each b In found
                       Assert.Equal(1, b.Width)
                       Dim first = form.d1.Rows(b.Top).Cells(b.Left).FormattedValue
                       For r = b.Top To b.Bottom - 1
                           Assert.Equal(first, form.d1.Rows(r).Cells(b.Left).FormattedValue)
                       Next
                   Next
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SortingFormMulMergesInTheNewRowOrder()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("FormMul"), test.FormMul)
                   Dim city = form.d1.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = "货主城市")
                   ' Kept as a lambda so each call reads the rows afresh. After Sort it sees the
                   ' new row order.
                   Dim cities = Function() form.d1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(city.Index).FormattedValue)).ToList()
                   ' Counts the rows whose non-empty city occurs more than once. For example,
                   ' cities A, B, A, C, A give 3.
                   Dim repeated = Function() cities().GroupBy(Function(c) c).Where(Function(g) g.Key <> "" AndAlso g.Count() > 1).Sum(Function(g) g.Count())
                   ' Adds up the rows covered by blocks in the city column. Left is compared with
                   ' the column's DisplayIndex, not its Index.
                   Dim merged = Function() Blocks(form.d1).Where(Function(b) b.Left = city.DisplayIndex).Sum(Function(b) b.Height)
                   ' Before sorting, some equal cities are not next to each other, so fewer rows
                   ' are merged than repeat.
                   Assert.True(merged() < repeated())
                   ' The user sorts by clicking the header; the form's Sorted handler refreshes the merges.
                   form.d1.Sort(city, ListSortDirection.Ascending)
                   ' Once sorted, every repeated city sits in one run, so the merged rows equal
                   ' the repeated rows.
                   Assert.Equal(repeated(), merged())
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form17OpensWithItsThreeBlocksDrawnMerged()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form17"), test.Form17)
                   ' Sorting by Bottom fixes the order: (3,2,1,4) ends at 6, (5,4,3,3) at 7, and
                   ' (3,8,6,8) at 16.
                   Assert.Equal({New Rectangle(3, 2, 1, 4), New Rectangle(5, 4, 3, 3), New Rectangle(3, 8, 6, 8)}, Blocks(form.d1).OrderBy(Function(b) b.Bottom).ToArray())
                   ' Inside the 4–6 × 5–7 block no grid line separates rows 4 and 5; outside it one does.
                   Dim inside = form.d1.GetCellDisplayRectangle(6, 4, False)
                   Dim outside = form.d1.GetCellDisplayRectangle(9, 4, False)
                   Using bmp = Shot(form.d1)
                       ' Samples the middle of the cell's bottom pixel row. Inside the block the
                       ' grid line is not drawn, while at column 9 it is.
                       Assert.NotEqual(form.d1.GridColor.ToArgb(), bmp.GetPixel(inside.X + inside.Width \ 2, inside.Bottom - 1).ToArgb())
                       Assert.Equal(form.d1.GridColor.ToArgb(), bmp.GetPixel(outside.X + outside.Width \ 2, outside.Bottom - 1).ToArgb())
                   End Using
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form17MergesAndUnmergesTheSelection()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form17"), test.Form17)
                   form.d1.ClearSelection()
                   For r = 20 To 22
                       For c = 1 To 2
                           ' Selects rows 20–22 of columns 1–2, which Button1 should merge into
                           ' the block (1, 20, 2, 3).
                           form.d1.Rows(r).Cells(c).Selected = True
                       Next
                   Next
                   form.Button1.PerformClick()
                   Assert.Contains(New Rectangle(1, 20, 2, 3), Blocks(form.d1))
                   form.d1.ClearSelection()
                   ' One selected cell sits in the new block and one, column 4 row 10, in the (3,
                   ' 8, 6, 8) block. Button5 unmerges both blocks and leaves the other two as they
                   ' were.
                   form.d1.Rows(21).Cells(2).Selected = True
                   form.d1.Rows(10).Cells(4).Selected = True
                   form.Button5.PerformClick()
                   Assert.Equal({New Rectangle(3, 2, 1, 4), New Rectangle(5, 4, 3, 3)}, Blocks(form.d1).OrderBy(Function(b) b.Bottom).ToArray())
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form5ShowsTheHeaderTreeAsHeaderRows()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form5"), test.Form5)
                   form.Size = New Size(1600, 900)
                   ' Resizing and then pumping messages lets layout and header sizing settle
                   ' before header levels and pixels are read.
                   Application.DoEvents()
                   Dim levels = MulHeaderDataGridView.HeaderLevels(form.d1, form.d1.ColHeaderTreeView)
                   Assert.Equal({"订单ID", "客户ID", "雇员ID", "日期信息", "运货信息", "货主信息"}, levels(0).Select(Function(s) s.Text).ToArray())
                   Dim dates = levels(0)(3)
                   ' 日期信息 covers columns 3 to 5 and takes one header level, leaving room for its
                   ' three children. 订单ID takes two levels, reaching down to the lower header row.
                   Assert.Equal({3, 5, 1}, {dates.FirstColumn, dates.LastColumn, dates.LevelCount})
                   Assert.Equal(2, levels(0)(0).LevelCount)
                   Assert.Equal({"订购日期", "到货日期", "发货日期", "运货商", "运货费", "名称", "地址", "城市", "地区", "邮编", "国家"}, levels(1).Select(Function(s) s.Text).ToArray())
                   ' On screen the line between columns 3 and 4 shows in the lower header row only.
                   Dim cell = form.d1.GetCellDisplayRectangle(3, -1, False)
                   Using bmp = Shot(form.d1)
                       Dim lineColour = SystemColors.ControlDark.ToArgb()
                       ' The upper quarter falls in the 日期信息 band spanning columns 3–5, so no line
                       ' divides it there. Three quarters down, the separate child headers show
                       ' the ControlDark line.
                       Assert.NotEqual(lineColour, bmp.GetPixel(cell.Right - 1, cell.Top + cell.Height \ 4).ToArgb())
                       Assert.Equal(lineColour, bmp.GetPixel(cell.Right - 1, cell.Top + cell.Height * 3 \ 4).ToArgb())
                   End Using
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportTestMergeButtonMergesThreeBlocks()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ExportTest"), test.ExportTest)
                   ' ExportTest opens with no merges. Every block below comes from Button4.
                   Assert.Empty(Blocks(form.d1))
                   form.Button4.PerformClick()
                   Assert.Equal({New Rectangle(1, 2, 3, 3), New Rectangle(3, 5, 4, 1), New Rectangle(2, 7, 1, 3)}, Blocks(form.d1).OrderBy(Function(b) b.Bottom).ToArray())
                   form.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Both bounds are inclusive. Any earlier selection is cleared first, so only this block is
    ''' selected.
    ''' </summary>
    Private Shared Sub SelectBlock(ByVal grid As DataGridView, ByVal firstRow As Integer, ByVal lastRow As Integer, ByVal firstCol As Integer, ByVal lastCol As Integer)
        grid.ClearSelection()
        For r = firstRow To lastRow
            For c = firstCol To lastCol
                grid.Rows(r).Cells(c).Selected = True
            Next
        Next
    End Sub

    <Fact>
    Public Sub Form26CopiesTheSelectedCellsOfEitherGrid()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form26"), test.Form26)
                   ' Rows 0–1 of columns 1–2 in the bound customer grid.
                   SelectBlock(form.d1, 0, 1, 1, 2)
                   form.复制ToolStripMenuItem.PerformClick()
                   Dim t = form.NorthwindDataSet.客户
                   ' The copied text puts a tab between cells and CRLF after every row, the last
                   ' one included, and uses the table's own values.
                   Assert.Equal(t.Rows(0)(1) & vbTab & t.Rows(0)(2) & vbCrLf & t.Rows(1)(1) & vbTab & t.Rows(1)(2) & vbCrLf, Clipboard.GetText())
                   SelectBlock(form.d2, 4, 5, 0, 1)
                   form.复制ToolStripMenuItem1.PerformClick()
                   Assert.Equal("第5行 第1列" & vbTab & "第5行 第2列" & vbCrLf & "第6行 第1列" & vbTab & "第6行 第2列" & vbCrLf, Clipboard.GetText())
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form26PastesExcelTextIntoEitherGrid()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form26"), test.Form26)
                   Clipboard.SetText("甲公司" & vbTab & "乙先生" & vbCrLf & "丙公司" & vbTab & "丁小姐" & vbCrLf)
                   SelectBlock(form.d1, 3, 3, 1, 1)
                   form.粘贴ToolStripMenuItem.PerformClick()
                   ' Pasting starts at the selected cell, column 1 row 3, and fills right and
                   ' down: two columns by two rows. The indexer is (column, row).
                   Assert.Equal({"甲公司", "乙先生", "丙公司", "丁小姐"}, {form.d1(1, 3).Value, form.d1(2, 3).Value, form.d1(1, 4).Value, form.d1(2, 4).Value})
                   ' The paste also reaches the bound DataTable: row 4, column 2 now holds the
                   ' last pasted value.
                   Assert.Equal("丁小姐", form.NorthwindDataSet.客户.Rows(4)(2))
                   SelectBlock(form.d2, 7, 7, 1, 1)
                   form.粘贴ToolStripMenuItem1.PerformClick()
                   Assert.Equal({"甲公司", "乙先生", "丙公司", "丁小姐"}, {form.d2(1, 7).Value, form.d2(2, 7).Value, form.d2(1, 8).Value, form.d2(2, 8).Value})
                   ' Column 0 is outside the pasted area and keeps its original text.
                   Assert.Equal("第8行 第1列", form.d2(0, 7).Value)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyAndPasteKeepTabsQuotesAndLineBreaks()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form26"), test.Form26)
                   ' Covers a tab inside a value, embedded quotes, a bare line feed and an empty
                   ' string, the cases that need quoting or produce nothing.
                   Dim values = {"a" & vbTab & "b", "说""好""", "第一行" & vbLf & "第二行", ""}
                   form.d2(0, 0).Value = values(0) : form.d2(1, 0).Value = values(1)
                   form.d2(0, 1).Value = values(2) : form.d2(1, 1).Value = values(3)
                   SelectBlock(form.d2, 0, 1, 0, 1)
                   form.复制ToolStripMenuItem1.PerformClick()
                   ' A cell holding a tab, quote or line break is wrapped in quotes with inner
                   ' quotes doubled. The empty cell adds nothing between its tab and the CRLF.
                   Assert.Equal("""a" & vbTab & "b""" & vbTab & """说""""好""""""" & vbCrLf & """第一行" & vbLf & "第二行""" & vbTab & vbCrLf, Clipboard.GetText())
                   SelectBlock(form.d2, 20, 20, 0, 0)
                   form.粘贴ToolStripMenuItem1.PerformClick()
                   ' Pasting that text at row 20 reads the quoted fields back into the original
                   ' four values.
                   Assert.Equal(values, {form.d2(0, 20).Value, form.d2(1, 20).Value, form.d2(0, 21).Value, form.d2(1, 21).Value})
                   form.Close()
               End Sub)
    End Sub
End Class
