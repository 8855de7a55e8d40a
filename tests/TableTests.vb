Imports VBprinter

''' <summary>Table printing through the forms' jobs: the pages each job builds.</summary>
Public Class TableTests

    ''' <summary>
    ''' Searches the control tree depth-first for the first VB2008Print and returns Nothing when
    ''' none is found.
    ''' </summary>
    Private Shared Function Printer(ByVal c As Control) As VB2008Print
        If TypeOf c Is VB2008Print Then Return CType(c, VB2008Print)
        Return c.Controls.Cast(Of Control)().Select(Function(x) Printer(x)).FirstOrDefault(Function(x) x IsNot Nothing)
    End Function

    ''' <summary>Runs a click; the pages of the preview window it opens (closed at once), else of the form's preview.</summary>
    Private Shared Function Pages(ByVal form As Form, ByVal click As Action) As DocPage()
        ' Holds the printer found in a preview window. If no preview opens, the form's own printer
        ' is used instead.
        Dim shown As VB2008Print = Nothing
        Using closer As New Windows.Forms.Timer With {.Interval = 200}
            ' Each tick closes every modal window. If(Printer(f), shown) keeps an earlier find
            ' when a later window holds no printer.
            AddHandler closer.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                            shown = If(Printer(f), shown)
                                            f.Close()
                                        Next
                                    End Sub
            closer.Start()
            click()
        End Using
        ' Read after click() returns, by which time the print job has finished building its pages.
        Dim result = If(shown, Printer(form)).Pages.ToArray()
        ' Nothing the table draws leaves the printable width.
        For Each page In result
            ' Line items give their ends in Points. Fills fall back to their Bounds' left and
            ' right edges, with the 0 Y unused.
            For Each item In page.Items.Where(Function(i) i.Kind = ItemKind.Line OrElse i.Kind = ItemKind.Fill)
                Dim xs = If(item.Points, {item.Bounds.Location, New PointF(item.Bounds.Right, 0)}).Select(Function(p) p.X)
                ' Allows 3 units beyond either margin. The message names the form and the largest
                ' x, so a failure shows how far it strayed.
                Assert.True(xs.Min() >= page.MarginLeft - 3 AndAlso xs.Max() <= page.Width - page.MarginRight + 3, form.Name & ": " & xs.Max())
            Next
        Next
        Return result
    End Function

    Private Shared Function Texts(ByVal page As DocPage) As String()
        Return page.Items.Where(Function(i) i.Kind = ItemKind.Text).Select(Function(i) i.Text).ToArray()
    End Function

    Private Shared Function Texts(ByVal pages As DocPage()) As String()
        Return pages.SelectMany(Function(p) Texts(p)).ToArray()
    End Function

    Private Shared Function Items(ByVal page As DocPage, ByVal text As String) As PageItem()
        Return page.Items.Where(Function(i) i.Kind = ItemKind.Text AndAlso i.Text = text).ToArray()
    End Function

    ''' <summary>
    ''' Leaves out the grid's new-row line, giving the count of real data rows.
    ''' </summary>
    Private Shared Function Rows(ByVal grid As DataGridView) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
    End Function

    <Fact>
    Public Sub Form2TablesZoomToWidthAndRepeatTheirHeaderAsAsked()
        Ui.Run(Sub()
                   Dim f = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   Dim zoomed = Pages(f, Sub() f.ToolStripMenuItem3.PerformClick())
                   ' The rightmost fill must end within 1 unit left, or 0.5 right, of the
                   ' printable right edge, showing the table was zoomed to the paper width.
                   Dim right = zoomed(0).Items.Where(Function(i) i.Kind = ItemKind.Fill).Max(Function(i) i.Bounds.Right)
                   Assert.InRange(right, zoomed(0).Width - zoomed(0).MarginRight - 1, zoomed(0).Width - zoomed(0).MarginRight + 0.5)
                   Assert.Contains("这是中间", Texts(zoomed))
                   Dim every = Pages(f, Sub() f.安全按DataGridView控件内容输出ToolStripMenuItem.PerformClick())
                   ' This job gives three pages, and each has exactly one "第1列" header.
                   Assert.Equal(3, every.Count)
                   Assert.All(every, Sub(p) Assert.Single(Items(p, "第1列")))
                   ' The last data row of D2 reaches the output, so no rows are dropped.
                   Assert.Contains("第" & Rows(f.D2) & "行 第3列", Texts(every))
                   Dim firstOnly = Pages(f, Sub() f.完全按DataGridView控件内容输出二ToolStripMenuItem.PerformClick())
                   ' Here the header prints once, on the first page only.
                   Assert.Equal(1, Texts(firstOnly).Count(Function(t) t = "第1列"))
                   ' Border "0101" draws only the lines above and below each cell.
                   Dim flat = Pages(f, Sub() f.DataGridView控件内容输出方式三ToolStripMenuItem.PerformClick())
                   ' Vertical lines have equal X at both ends. With border "0101" there must be
                   ' none.
                   Dim upright = flat(0).Items.Where(Function(i) i.Kind = ItemKind.Line AndAlso i.Points(0).X = i.Points(1).X)
                   Assert.Empty(upright)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form2ColumnsAcrossPagesAndPayslips()
        Ui.Run(Sub()
                   Dim f = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   ' Counts the first-column cells on each half of the page: the True key is the
                   ' left half and False the right.
                   Dim bands = Function(p As DocPage) p.Items.Where(Function(i) i.Kind = ItemKind.Text AndAlso i.Text.EndsWith(" 第1列")).GroupBy(Function(i) i.Bounds.X < p.Width / 2).ToDictionary(Function(g) g.Key, Function(g) g.Count())
                   ' The last page filled across shares its rows out evenly; filled down, the left column takes them all.
                   Dim across = bands(Pages(f, Sub() f.DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem.PerformClick()).Last())
                   ' Filled across, the last page splits its rows evenly, with the left half at
                   ' most one ahead. For example, 7 rows give 4 and 3.
                   Assert.InRange(across(True) - across(False), 0, 1)
                   Dim down = bands(Pages(f, Sub() f.ToolStripMenuItem1.PerformClick()).Last())
                   ' Filled down, the right half of the last page has no rows at all.
                   Assert.False(down.ContainsKey(False))
                   Assert.All(Pages(f, Sub() f.DataGridView控件内容输出方式四ToolStripMenuItem.PerformClick()), Sub(p) Assert.Contains("下左", Texts(p)))
                   ' Across pages and payslips print the grid they resize and name in their titles.
                   For Each item In {f.DataGridView控件内容输出方式五ToolStripMenuItem, f.DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem}
                       ' Both across-page jobs must still reach D2's last row, with nothing lost
                       ' between the page stretches.
                       Assert.Contains("第" & Rows(f.D2) & "行 第3列", Texts(Pages(f, AddressOf item.PerformClick)))
                   Next
                   ' Payslips: a header above every row, 50 units apart.
                   Dim slips = Pages(f, Sub() f.DataGridVew控件内容工资条形式打印ToolStripMenuItem.PerformClick())
                   ' One "客户ID" header per D1 row means each payslip row has its own header.
                   Assert.Equal(Rows(f.D1), Texts(slips).Count(Function(t) t = "客户ID"))
                   Dim cell = Items(slips(0), "BJHX")(0).Bounds
                   ' The gap from the first row's BJHX cell down to the second header must be 50 ×
                   ' 100 / 254 ≈ 19.69, with up to 4 more for rounding.
                   Assert.InRange(Items(slips(0), "客户ID")(1).Bounds.Y - cell.Bottom, 50 * 100 / 254.0F, 50 * 100 / 254.0F + 4)
                   ' Payslip pages draw no filled backgrounds.
                   Assert.Empty(slips(0).Items.Where(Function(i) i.Kind = ItemKind.Fill))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form2GroupsSumAndNumberTheirRows()
        Ui.Run(Sub()
                   Dim f = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   ' The postal-code total, formatted as a whole number, is expected on the last
                   ' page.
                   Dim total = CLng(Ui.Query("SELECT SUM(邮政编码) FROM 客户")).ToString()
                   Dim groups = CInt(CLng(Ui.Query("SELECT COUNT(DISTINCT 联系人姓名) FROM 客户")))
                   Dim perPage = Pages(f, Sub() f.分组汇总加行号综合测试ToolStripMenuItem.PerformClick())
                   ' One page per distinct contact name. Each page restarts numbering at "1" and
                   ' has one "小计".
                   Assert.Equal(groups, perPage.Count)
                   Assert.All(perPage, Sub(p) Assert.Contains("1", Texts(p)))
                   Assert.Equal(groups, Texts(perPage).Count(Function(t) t = "小计"))
                   Assert.Contains(total, Texts(perPage.Last()))
                   Dim continuous = Texts(Pages(f, Sub() f.加行号测试ToolStripMenuItem.PerformClick()))
                   ' With continuous numbering, "1" appears once and the highest number equals
                   ' D1's row count.
                   Assert.Equal(1, continuous.Count(Function(t) t = "1"))
                   Assert.Contains(Rows(f.D1).ToString(), continuous)
                   Dim restarting = Texts(Pages(f, Sub() f.分组加行号不换新页打印ToolStripMenuItem.PerformClick()))
                   ' Grouping without new pages restarts at "1" once per group, and prints no "合计"
                   ' grand total.
                   Assert.Equal(groups, restarting.Count(Function(t) t = "1"))
                   Assert.DoesNotContain("合计", restarting)
                   Dim plain = Texts(Pages(f, Sub() f.普通的加行号打印ToolStripMenuItem.PerformClick()))
                   ' Plain numbering prints no "联系人姓名：" group headings.
                   Assert.Empty(plain.Where(Function(t) t.StartsWith("联系人姓名：")))
                   Dim slips = Pages(f, Sub() f.工资条分组打印加行号ToolStripMenuItem.PerformClick())
                   Assert.True(slips.Count >= groups)
                   ' Grouped payslips print a "序号" header for every row, and take at least one
                   ' page per group.
                   Assert.Equal(Rows(f.D1), Texts(slips).Count(Function(t) t = "序号"))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form2SchemesTextsAndListView()
        Ui.Run(Sub()
                   Dim f = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   Assert.Contains("客户资料一览表", Texts(Pages(f, Sub() f.使用方案文件打印表格ToolStripMenuItem.PerformClick())(0)))
                   Assert.Contains("客户资料一览表", Texts(Pages(f, Sub() f.使用方案打印表格先输出文字再输出表格ToolStripMenuItem.PerformClick())(0)))
                   Dim newPage = Pages(f, Sub() f.使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem.PerformClick())
                   Assert.DoesNotContain("客户资料一览表", Texts(newPage(0)))
                   ' When the table starts a new page, its title moves to the second page, after
                   ' the text-only first page.
                   Assert.Contains("客户资料一览表", Texts(newPage(1)))
                   For Each job In {f.ToolStripMenuItem2, f.用NewDoc与EndDoc创建打印作业ToolStripMenuItem}
                       Dim mixed = Pages(f, Sub() job.PerformClick())
                       ' Both ways of building the mixed job print the table 1 caption four times,
                       ' at least once on a landscape page.
                       Assert.Equal(4, Texts(mixed).Count(Function(t) t = "以下输出表格1的内容"))
                       Assert.True(mixed.Any(Function(p) p.Landscape AndAlso Texts(p).Contains("以下输出表格1的内容")))
                   Next
                   Dim list = Texts(Pages(f, Sub() f.打印ListView的内容ToolStripMenuItem.PerformClick()))
                   Assert.All(f.ListView1.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Contains(i.Text, list))
                   f.Close()
                   Dim f8 = CType(Ui.OpenThroughStartForm("Form8"), test.Form8)
                   Dim grouped = Texts(Pages(f8, Sub() f8.打印有分组的ListViewToolStripMenuItem.PerformClick()))
                   ' The filter keeps group captions (ending in 组) and item texts. Their order
                   ' shows each group followed by its own items, with 未分组 last.
                   Assert.Equal({"小学组", "张三", "初中组", "王五", "麻六", "高中组", "李四", "未分组", "吴某"}, grouped.Where(Function(t) t.EndsWith("组") OrElse f8.lv1.Items.Cast(Of ListViewItem)().Any(Function(i) i.Text = t)).ToArray())
                   ' Equal neighbours in "合并" columns print once: every 供应商 is in 中国.
                   Assert.Single(Texts(Pages(f8, Sub() f8.按所有列允许垂直合并打印DataGridViewToolStripMenuItem.PerformClick())).Where(Function(t) t = "中国"))
                   f8.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form5PrintsItsHeaderTreeInEveryLayout()
        Ui.Run(Sub()
                   Dim f = CType(Ui.OpenThroughStartForm("Form5"), test.Form5)
                   Dim orders = Rows(f.d1)
                   Dim ids = f.NorthwindDataSet.订单.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("订单ID"))).ToList()
                   ' Counts fills in the background colour (128, 255, 255) across all pages.
                   Dim cyan = Function(ps As DocPage()) ps.Sum(Function(p) p.Items.Where(Function(i) i.Kind = ItemKind.Fill AndAlso i.Color = Color.FromArgb(128, 255, 255).ToArgb()).Count())
                   Dim shown = Pages(f, Sub() f.完全按当前表格格式打印ToolStripMenuItem.PerformClick())
                   Assert.Contains("日期信息", Texts(shown))
                   ' Each order ID prints exactly once in the on-screen layout.
                   Assert.Equal(orders, Texts(shown).Count(Function(t) ids.Contains(t)))
                   ' Zooming to paper width keeps the backgrounds, at least one per order. The
                   ' next job turns them off entirely.
                   Assert.True(cyan(Pages(f, Sub() f.自动调整到纸宽宽度ToolStripMenuItem.PerformClick())) >= orders)
                   Assert.Equal(0, cyan(Pages(f, Sub() f.不打印背景颜色ToolStripMenuItem.PerformClick())))
                   Assert.DoesNotContain("日期信息", Texts(Pages(f, Sub() f.以普通表头不是显示的多行表头打印ToolStripMenuItem.PerformClick())))
                   Assert.Contains("联系人信息", Texts(Pages(f, Sub() f.打印表格二ToolStripMenuItem.PerformClick())))
                   For Each job In {f.工资条打印表1包括背景颜色ToolStripMenuItem, f.工资条打印表1不包括背景颜色ToolStripMenuItem}
                       ' Each payslip repeats the header tree, so 日期信息 appears once per order.
                       Assert.Equal(orders, Texts(Pages(f, Sub() job.PerformClick())).Count(Function(t) t = "日期信息"))
                   Next
                   For Each job In {f.两栏打印表1要打印背景色ToolStripMenuItem, f.两栏打印表1不要打印背景色ToolStripMenuItem, f.混合打印ToolStripMenuItem}
                       ' Two-column layouts print the header tree twice on the first page, one per
                       ' column.
                       Assert.Equal(2, Texts(Pages(f, Sub() job.PerformClick())(0)).Count(Function(t) t = "日期信息"))
                   Next
                   Assert.Contains("供应商信", Texts(Pages(f, Sub() f.两栏打印表2ToolStripMenuItem.PerformClick())))
                   ' Across pages the fixed columns head every page; with 3 fixed, the header row stays on the first stretch.
                   For Each job In {f.横向跨页打印表1ToolStripMenuItem, f.横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem, f.横向跨页打印左边4列每页重复打印ToolStripMenuItem, f.横向跨页打印左边6列每页重复打印ToolStripMenuItem}
                       Dim across = Pages(f, Sub() job.PerformClick())
                       Assert.All(across, Sub(p) Assert.True(Texts(p).Any(Function(t) ids.Contains(t))))
                       Dim headed = across.Count(Function(p) Texts(p).Contains("订单ID"))
                       ' Every page of each across job holds order IDs. The header appears on
                       ' every page except in the 3-fixed-column job, where headed = across.Count
                       ' must be False.
                       Assert.Equal(job IsNot f.横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem, headed = across.Count)
                   Next
                   Assert.Equal(2, Pages(f, Sub() f.横向跨页打印表2ToolStripMenuItem.PerformClick()).Count)
                   Dim regions = CInt(CLng(Ui.Query("SELECT COUNT(DISTINCT 货主地区) FROM 订单")))
                   Assert.Contains(orders.ToString(), Texts(Pages(f, Sub() f.普通加行号打印ToolStripMenuItem.PerformClick())))
                   ' Summing by freight gives one page per region.
                   Assert.Equal(regions, Pages(f, Sub() f.普通汇总加行号打印按运货费汇总ToolStripMenuItem.PerformClick()).Count)
                   Dim sum = CDec(Ui.Query("SELECT SUM(运货费) FROM 订单"))
                   ' The last numeric text with a decimal point is the grand total, and it must
                   ' equal the database sum.
                   Assert.Equal(sum, CDec(Texts(Pages(f, Sub() f.普通汇总打印按运货费汇总ToolStripMenuItem.PerformClick())).Last(Function(t) IsNumeric(t) AndAlso t.Contains("."))))
                   ' The 小计 count is compared with the number of distinct regions.
                   Assert.Equal(regions, Texts(Pages(f, Sub() f.普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem.PerformClick())).Count(Function(t) t = "小计"))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MergedBlocksPrintAsOneCell()
        Ui.Run(Sub()
                   Dim m = CType(Ui.OpenThroughStartForm("FormMul"), test.FormMul)
                   Dim merged = Pages(m, Sub() m.Button1.PerformClick())
                   ' 中国 once in the page header, once for the whole 货主国家 column.
                   Assert.All(merged, Sub(p) Assert.Equal(2, Texts(p).Count(Function(t) t = "中国")))
                   m.Close()
                   Dim f = CType(Ui.OpenThroughStartForm("Form17"), test.Form17)
                   Dim wide = Pages(f, Sub() f.Button4.PerformClick())
                   ' Rows 8 to 15 of columns 3 to 8 are one block showing row 8's value.
                   Assert.DoesNotContain(CStr(f.d1.Rows(10).Cells(4).Value), Texts(wide))
                   Assert.Contains(CStr(f.d1.Rows(20).Cells(4).Value), Texts(wide))
                   Assert.Contains("联系人信息", Texts(wide(0)))
                   ' Button4 prints landscape and needs more than one page.
                   Assert.True(wide.All(Function(p) p.Landscape) AndAlso wide.Count > 1)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RowByRowFooterEveryPageAndTablesBesideOthers()
        Ui.Run(Sub()
                   Dim f13 = CType(Ui.OpenThroughStartForm("Form13"), test.Form13)
                   Dim sheets = Pages(f13, Sub() f13.Button1.PerformClick())
                   Assert.True(sheets.Length > 1)
                   ' Each page of the row-by-row job repeats the 客户ID header and the grid footer's
                   ' text. The last page reaches NNLJ.
                   Assert.All(sheets, Sub(p) Assert.True(Texts(p).Contains("客户ID") AndAlso Texts(p).Contains(f13.dgvfooter.Text)))
                   Assert.Contains("NNLJ", Texts(sheets.Last()))
                   f13.Close()
                   Dim f15 = CType(Ui.OpenThroughStartForm("Form15"), test.Form15)
                   For Each b In {f15.Button3, f15.Button4}
                       ' Both buttons print the table footer's middle text.
                       Assert.Contains("表格页脚(中间)", Texts(Pages(f15, Sub() b.PerformClick())))
                   Next
                   f15.Close()
                   Dim f18 = CType(Ui.OpenThroughStartForm("Form18"), test.Form18)
                   ' Form18 fits on one page, carrying two images.
                   Dim page = Pages(f18, Sub() f18.Button1.PerformClick()).Single()
                   Assert.Contains("小七", Texts(page))
                   Assert.Equal(2, page.Items.Where(Function(i) i.Kind = ItemKind.Image).Count())
                   f18.Close()
                   Dim s4 = CType(Ui.OpenThroughStartForm("SimpleReportTest4"), test.SimpleReportTest4)
                   ' The printed table includes the first product name the database returns.
                   Assert.Contains(CStr(Ui.Query("SELECT 产品名称 FROM 产品 LIMIT 1")), Texts(Pages(s4, Sub() s4.Button2.PerformClick())))
                   s4.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form22PrintsTwoTablesSideBySide()
        Ui.Run(Sub()
                   Dim f = CType(Ui.OpenThroughStartForm("Form22"), test.Form22)
                   f.CheckBox2.Checked = True
                   For Each b In {f.Button2, f.Button4, f.Button5}
                       Dim both = Pages(f, Sub() b.PerformClick())
                       Dim left = Items(both(0), "打印左边表格内容").Single().Bounds, right = Items(both(0), "打印右边表格内容").Single().Bounds
                       ' The left table's caption ends before the right one begins (1 unit of
                       ' slack), and both sit on the same line.
                       Assert.True(left.Right <= right.Left + 1 AndAlso Math.Abs(left.Y - right.Y) < 1)
                       Assert.Contains("第" & Rows(f.d2) & "行 第1列", Texts(both))
                       Assert.True(Texts(both.Last()).Any(Function(t) t.StartsWith("打印完2个表格后")))
                       ' For Button4 and Button5, every page but the last carries the footer.
                       ' Button2 is not checked for it.
                       If b IsNot f.Button2 Then Assert.All(both.Take(both.Count - 1), Sub(p) Assert.Contains("表格页脚中间22", Texts(p)))
                   Next
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OuterBorderDoubleLinesAndCustomPaper()
        Ui.Run(Sub()
                   Dim d = CType(Ui.OpenThroughStartForm("doubleline"), test.doubleline)
                   Dim lines = Function(ps As DocPage()) ps(0).Items.Where(Function(i) i.Kind = ItemKind.Line).Count()
                   Dim plain = Pages(d, Sub() d.Button1.PerformClick())
                   Dim border = plain(0).Items.Single(Function(i) i.Kind = ItemKind.Rectangle)
                   ' The page has a single rectangle, the outer border, with a pen width of 5 ×
                   ' 100 / 254 ≈ 1.97, checked to two decimals.
                   Assert.Equal(5 * 100 / 254.0F, border.PenWidth, 2)
                   Assert.True(plain(0).Landscape)
                   d.gwxdoubleline.Checked = True
                   ' The double-line option at least doubles the line count, less 2.
                   Assert.True(lines(Pages(d, Sub() d.Button1.PerformClick())) >= 2 * lines(plain) - 2)
                   d.Close()
                   Dim p = CType(Ui.OpenThroughStartForm("printpapersize"), test.printpapersize)
                   For Each b In {p.Button1, p.Button4}
                       Dim paper = Pages(p, Sub() b.PerformClick())
                       ' The paper's short edge measures 827 whether the page is portrait or
                       ' landscape.
                       Assert.All(paper, Sub(x) Assert.Equal(827, CInt(If(x.Landscape, x.Height, x.Width))))
                       Assert.Contains("NNLJ", Texts(paper))
                       Assert.Contains("(0771) 5563 5556", Texts(paper))
                   Next
                   p.Close()
               End Sub)
    End Sub
End Class
