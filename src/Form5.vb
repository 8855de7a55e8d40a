''' <summary>
''' Loads two tables into a data set, styles grid d1, and uses the VB2008Print1 component to preview
''' and print grids d1 and d2 in many layouts, while DgVprint1 exports either grid to Excel. Each
''' print-menu handler stores a numeric layout code in myprintstyle and calls InvalidatePreview. The
''' PrintDocument handler then reads that code and makes the matching PrintDGV, PrintDGVgzt,
''' PrintDGVColS or PrintDGVPages calls, and QueryDefaultPageSettings reads the same code to choose
''' paper orientation. Page headers and footers come from the HeaderFooterOut handler, using the
''' page numbers the component passes in. Button1 toggles one column of d2 by index.
''' </summary>
Public Class Form5
    ''' <summary>
    ''' The order of steps matters: Validate pushes a pending edit from the focused control, EndEdit
    ''' closes the current row's edit in 订单BindingSource, and only then does UpdateAll send the
    ''' changed tables in NorthwindDataSet to the database. Without EndEdit, the row being edited
    ''' would be left out of the save.
    ''' </summary>
    Private Sub 订单BindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.订单BindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.NorthwindDataSet)

    End Sub

    ''' <summary>
    ''' Fills 订单 and 供应商 before touching d1, then styles the header cells of columns 1 and 3, so d1
    ''' must have at least four columns by then or the Columns indexer throws. AutoResizeColumns
    ''' comes last so that AllCells measures the bold 13-point header font set just above. It
    ''' resizes once, so rows or styles changed later are not measured again.
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.订单TableAdapter.Fill(Me.NorthwindDataSet.订单)
        Me.供应商TableAdapter.Fill(Me.NorthwindDataSet.供应商)

        d1.Columns(1).HeaderCell.Style.BackColor = Color.Blue
        d1.Columns(1).HeaderCell.Style.ForeColor = Color.Red
        d1.Columns(1).HeaderCell.Style.Font = New Font("黑体", 13, FontStyle.Bold)

        d1.Columns(3).HeaderCell.Style.BackColor = Color.Red
        d1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
    End Sub

    Private Sub d1_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles d1.ClientSizeChanged

    End Sub

    Private Sub d1_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles d1.ColumnDisplayIndexChanged

    End Sub

    ''' <summary>
    ''' Toggles rather than sets: it reads the column's current Visible flag and writes its
    ''' negation, so entering 2 and clicking twice hides and then shows the third column of d2. The
    ''' text is parsed twice, once for each indexer call.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' TextBox1 must hold an integer that is a valid column index in d2; empty or non-numeric
        ' text makes CInt throw.
        d2.Columns(CInt(TextBox1.Text)).Visible = Not d2.Columns(CInt(TextBox1.Text)).Visible
    End Sub

    ''' <summary>
    ''' Writes the footer before the header on each call. The middle footer text is built from the
    ''' two arguments, so curpage 3 and pages 10 give 第 3 页 共 10 页. The header passes its own font
    ''' and red color, while the footer uses the overload without them.
    ''' </summary>
    Private Sub VB2008Print1_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles VB2008Print1.HeaderFooterOut
        VB2008Print1.PrintFooter("示例单位", "第 " & curpage & " 页 共 " & pages & " 页", "", 0)
        VB2008Print1.PrintHeader("中国", "示例省 示例市", "", New Font("华文行楷", 10, FontStyle.Bold), Color.Red, 0)

    End Sub

    ''' <summary>
    ''' Layout code written by every print-menu handler and read by PrintDocument and
    ''' QueryDefaultPageSettings. The tens digit groups the layouts: 1x plain PrintDGV, 2x
    ''' PrintDGVgzt, 3x PrintDGVColS, 4x PrintDGVPages, 5x grouped or numbered output, and 100 a
    ''' mixed run. It starts at 0, which no Case matches.
    ''' </summary>
    Dim myprintstyle As Integer = 0


    ''' <summary>
    ''' Runs whenever the preview is rebuilt: NewPage runs first for every code, then the Select
    ''' picks one layout from myprintstyle. With the initial value 0 or any unlisted code, only
    ''' NewPage runs and no grid is drawn.
    ''' </summary>
    Private Sub VB2008Print1_PrintDocument() Handles VB2008Print1.PrintDocument
        VB2008Print1.NewPage()

        Select Case myprintstyle
            ' Besides its titles and footer strings, case 11 differs from case 12 in the two
            ' Booleans after the 1111 string (False, False here) and in the last Boolean before
            ' the header tree (False here).
            Case 11
                '以表格形式打印而不会分页
                VB2008Print1.PrintDGV(d1, "完全按表格1当前显示的格式进行打印", New Font("黑体", 18), "表格子标题", New Font("隶书", 13), StringAlignment.Center, "1111", False, False, Nothing, "", "制表日期：2010年11月28日", "", Nothing, "", "", "", 5.0F, True, True, 0, 0, False, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)

            Case 12
                '以表格形式打印而不会分页
                VB2008Print1.PrintDGV(d1, "以自动缩放到纸张宽度样式打印表格1", New Font("黑体", 18), "小标题", New Font("隶书", 15), StringAlignment.Center, "1111", True, True, Nothing, "表格左边面眉", "表格中间页眉", "表格右边页眉", Nothing, "", "制表:张三", "E-main:zhangsan@mail.example", 5.0F, True, True, 0, 0, True, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
            ' Identical to case 12 except for the title and the second Boolean after 5.0F, which
            ' is False here; the title ties this to leaving out background colors.
            Case 13
                '以表格形式打印而不会分页
                VB2008Print1.PrintDGV(d1, "以自动缩放到纸张宽度样式打印表格1(不打印背景颜色)", New Font("黑体", 18), "小标题", New Font("隶书", 15), StringAlignment.Center, "1111", True, True, Nothing, "表格左边面眉", "表格中间页眉", "表格右边页眉", Nothing, "", "制表:张三", "E-main:zhangsan@mail.example", 5.0F, True, False, 0, 0, True, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
            ' Same arguments as case 13 except for the title and Nothing in place of
            ' d1.ColHeaderTreeView, so no header tree is passed; the title describes a plain
            ' header.
            Case 14
                '以表格形式打印而不会分页
                VB2008Print1.PrintDGV(d1, "以普通表头样式打印表格1", New Font("黑体", 18), "小标题", New Font("隶书", 15), StringAlignment.Center, "1111", True, True, Nothing, "表格左边面眉", "表格中间页眉", "表格右边页眉", Nothing, "", "制表:张三", "E-main:zhangsan@mail.example", 5.0F, True, False, 0, 0, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)

            ' Prints d2 with the same layout arguments as case 12 and d2's own header tree.
            Case 15
                VB2008Print1.PrintDGV(d2, "打印表格2的内容", New Font("黑体", 18), "小标题", New Font("隶书", 15), StringAlignment.Center, "1111", True, True, Nothing, "表格左边面眉", "表格中间页眉", "表格右边页眉", Nothing, "", "制表:张三", "E-main:zhangsan@mail.example", 5.0F, True, True, 0, 0, True, d2.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)

            ' Pay-slip layout through PrintDGVgzt. Cases 21 and 22 differ only in the title, the
            ' title alignment (Center here, Near in 22) and the Boolean after 20.0F, False, which
            ' is True here and False in case 22.
            Case 21
                '打印工资条方式
                VB2008Print1.PrintDGVgzt(d1, "工资条打印表1(要打印背景颜色,注意,多行表头下以工资条打印,0值或空值总是会打印的,会忽略printzero参数))", New Font("黑体", 18), StringAlignment.Center, "1111", False, True, 0.0F, True, 20.0F, False, True, 0, 0, True, d1.ColHeaderTreeView)

            Case 22
                VB2008Print1.PrintDGVgzt(d1, "工资条打印表1(不要打印背景颜色,注意,多行表头下以工资条打印,0值或空值总是会打印的,会忽略printzero参数)", New Font("黑体", 18), StringAlignment.Near, "1111", False, True, 0.0F, True, 20.0F, False, False, 0, 0, True, d1.ColHeaderTreeView)
            ' Case 31 uses a shorter PrintDGVColS overload with no subtitle or footer strings; the
            ' titles describe the 2 before them as two-column printing.
            Case 31
                VB2008Print1.PrintDGVColS(d1, 2, "二栏打印表1(要打印背景颜色)", New Font("黑体", 18), 0.0F, 20.0F, "1111", 5.0F, True, True, True, 0, 0, True, d1.ColHeaderTreeView)
            Case 32
                '打印二栏效果,不打印背景色
                VB2008Print1.PrintDGVColS(d1, 2, "二栏打印表1(不打印背景颜色)", New Font("黑体", 18), "这是子标题", New Font("华文行楷", 12), Nothing, "制表:张三", "E-Mail:zhangsan@mail.example", "", 0.0F, 20.0F, "1111", 5.0F, True, True, False, 0, 0, True, d1.ColHeaderTreeView)
            ' Differs from case 32 in the grid (d2) and in the Booleans after 5.0F, True: False,
            ' True here against True, False there. The title says the last page fills its left
            ' column first.
            Case 33
                VB2008Print1.PrintDGVColS(d2, 2, "二栏打印表2(最后一页先打印满左边)", New Font("黑体", 18), "这是子标题", New Font("华文行楷", 12), Nothing, "制表:张三", "E-Mail:zhangsan@mail.example", "", 0.0F, 20.0F, "1111", 5.0F, True, False, True, 0, 0, True, d2.ColHeaderTreeView)
            ' The second argument changes across cases 41 to 45 (1, 3, 4, 6, 1), and the titles
            ' describe it as how many leftmost columns repeat on every horizontally split page.
            Case 41
                VB2008Print1.PrintDGVPages(d1, 1, "横向跨页打印表1(第一列每页重复打印)", New Font("黑体", 18), "子标题", New Font("隶书", 13), StringAlignment.Center, "1111", True, New Font("宋体", 10), "制表:张三", "地址:示例省 示例市 示例路1号", "", Nothing, "", "E-Mail:zhangsan@mail.example", "", 5.0F, True, True, 0, 0, True, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
            ' Apart from the count 3, case 42 is the only case in this group with False as the
            ' first Boolean after 5.0F; its title ties this to printing the title row only on the
            ' first page and its split pages.
            Case 42
                VB2008Print1.PrintDGVPages(d1, 3, "横向跨页打印表1(左边3列每页重复打印,标题行只第一页及该页的跨行页打印)", New Font("黑体", 18), "子标题", New Font("隶书", 13), StringAlignment.Center, "1111", True, New Font("宋体", 10), "制表:张三", "地址:示例省 示例市 示例路1号", "", Nothing, "", "E-Mail:zhangsan@mail.example", "", 5.0F, False, True, 0, 0, True, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
            Case 43
                VB2008Print1.PrintDGVPages(d1, 4, "横向跨页打印表1(左边4列每页重复打印)", New Font("黑体", 18), "子标题", New Font("隶书", 13), StringAlignment.Center, "1111", True, New Font("宋体", 10), "制表:张三", "地址:示例省 示例市 示例路1号", "", Nothing, "", "E-Mail:zhangsan@mail.example", "", 5.0F, True, True, 0, 0, True, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
            Case 44
                VB2008Print1.PrintDGVPages(d1, 6, "横向跨页打印表1(左边6列每页重复打印)", New Font("黑体", 18), "子标题", New Font("隶书", 13), StringAlignment.Center, "1111", True, New Font("宋体", 10), "制表:张三", "地址:示例省 示例市 示例路1号", "", Nothing, "", "E-Mail:zhangsan@mail.example", "", 5.0F, True, True, 0, 0, True, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
            Case 45
                VB2008Print1.PrintDGVPages(d2, 1, "横向跨页打印表2(第一列每页重复打印)", New Font("黑体", 18), "子标题", New Font("隶书", 13), StringAlignment.Center, "1111", True, New Font("宋体", 10), "制表:张三", "地址:示例省 示例市 示例路1号", "", Nothing, "", "E-Mail:zhangsan@mail.example", "", 5.0F, True, True, 0, 0, True, d2.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)

                '打印汇总测试
            Case 51
                ' Cases 51 to 53 use the longer PrintDGV overload with summary and grouping
                ' strings. Here the summed-field and grouping strings are empty, so nothing is
                ' totalled or grouped, and the title describes plain output with row numbers.
                VB2008Print1.PrintDGV(d1, "普通加行号打印表格1", New Font("黑体", 18), "子标题", Nothing, StringAlignment.Center, "1111", True, True, New Font("隶书", 10), "制表:张三", "地址:示例省示例市示例路1号", "", Nothing, Nothing, Color.Red, Color.Blue, "", True, True, "", System.ComponentModel.ListSortDirection.Ascending, "", True, "", "", "", 5.0F, True, True, True, 0, 0, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
            Case 52
                VB2008Print1.PrintDGV(d1, "普通汇总打印(按运货费用汇总,按地区分组,每组连续打印)", New Font("黑体", 18), "子标题", Nothing, StringAlignment.Center, "1111", True, True, New Font("隶书", 10), "制表:张三", "地址:示例省示例市示例路1号", "", Nothing, Nothing, Color.Red, Color.Yellow, "运货费用", False, True, "地区", System.ComponentModel.ListSortDirection.Ascending, "地区", False, "", "示例单位", "", 5.0F, True, True, True, 0, 0, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
            ' Same as case 52 except that the Booleans after 运货费用 and after the second 地区 are True
            ' here; the titles match these to adding row numbers and starting each 地区 group on a
            ' new page.
            Case 53
                VB2008Print1.PrintDGV(d1, "普通汇总打印(按运货费用汇总,按地区分组,添加行号,每组换新页打印)", New Font("黑体", 18), "子标题", Nothing, StringAlignment.Center, "1111", True, True, New Font("隶书", 10), "制表:张三", "地址:示例省示例市示例路1号", "", Nothing, Nothing, Color.Red, Color.Yellow, "运货费用", True, True, "地区", System.ComponentModel.ListSortDirection.Ascending, "地区", True, "", "示例单位", "", 5.0F, True, True, True, 0, 0, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
            ' Groups by 地区 with 运货费用 totals in two columns, using the PrintDGVColS overload that
            ' carries the same summary and grouping arguments as cases 52 and 53.
            Case 54
                VB2008Print1.PrintDGVColS(d1, 2, "两栏分组汇总加行号打印(按运货费汇总,按地区分组,每组换新页打印,加行号", New Font("黑体", 18), "子标题", Nothing, New Font("隶书", 10), "制表:张三", "地址:示例省示例市示例路1号", "", Nothing, Nothing, Color.Red, Color.Yellow, "运货费用", True, True, "地区", System.ComponentModel.ListSortDirection.Ascending, "地区", True, "", "示例单位", "", 50.0F, "1111", 5.0F, True, True, True, True, True, 0, 0, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
            ' Puts several outputs on one document in order: the case 31 two-column print, then
            ' the free text in TextBox2, then the case 52 grouped print. NewRow advances by
            ' LastDrawTextHeight, read right after DrawText, so the second grid starts below the
            ' text instead of on top of it.
            Case 100
                VB2008Print1.PrintDGVColS(d1, 2, "混合打印,先二栏打印表1(要打印背景颜色)", New Font("黑体", 18), 0.0F, 20.0F, "1111", 5.0F, True, True, True, 0, 0, True, d1.ColHeaderTreeView)
                VB2008Print1.DrawText(TextBox2.Text)
                VB2008Print1.NewRow(VB2008Print1.LastDrawTextHeight)
                VB2008Print1.PrintDGV(d1, "再普通汇总打印(按运货费用汇总,按地区分组,每组连续打印)", New Font("黑体", 18), "子标题", Nothing, StringAlignment.Center, "1111", True, True, New Font("隶书", 10), "制表:张三", "地址:示例省示例市示例路1号", "", Nothing, Nothing, Color.Red, Color.Yellow, "运货费用", False, True, "地区", System.ComponentModel.ListSortDirection.Ascending, "地区", False, "", "示例单位", "", 5.0F, True, True, True, 0, 0, d1.ColHeaderTreeView, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
        End Select

    End Sub

    ''' <summary>
    ''' Exports through DgVprint1, a different component from VB2008Print1, passing d1's header tree
    ''' alongside the grid as the print calls do.
    ''' </summary>
    Private Sub 将第一个表导出成Excel文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 将第一个表导出成Excel文件ToolStripMenuItem.Click
        DgVprint1.ExportDGVToExcel(d1, "多表头导出测试", d1.ColHeaderTreeView)
    End Sub

    ''' <summary>
    ''' Same as the handler above but for d2 and its header tree, with the same title string.
    ''' </summary>
    Private Sub 将第二个表导出成Excel文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 将第二个表导出成Excel文件ToolStripMenuItem.Click
        DgVprint1.ExportDGVToExcel(d2, "多表头导出测试", d2.ColHeaderTreeView)
    End Sub

    ''' <summary>
    ''' Every print-menu handler follows this pattern: store the layout code, then call
    ''' InvalidatePreview so the component raises PrintDocument again and draws with the new code.
    ''' </summary>
    Private Sub 完全按当前表格格式打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 完全按当前表格格式打印ToolStripMenuItem.Click
        myprintstyle = 11
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 自动调整到纸宽宽度ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 自动调整到纸宽宽度ToolStripMenuItem.Click
        myprintstyle = 12
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 不打印背景颜色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 不打印背景颜色ToolStripMenuItem.Click
        myprintstyle = 13
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 以普通表头不是显示的多行表头打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 以普通表头不是显示的多行表头打印ToolStripMenuItem.Click
        myprintstyle = 14
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 打印表格二ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印表格二ToolStripMenuItem.Click
        myprintstyle = 15
        VB2008Print1.InvalidatePreview()
    End Sub
    Private Sub 工资条打印表1包括背景颜色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工资条打印表1包括背景颜色ToolStripMenuItem.Click
        myprintstyle = 21
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 工资条打印表1不包括背景颜色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工资条打印表1不包括背景颜色ToolStripMenuItem.Click
        myprintstyle = 22
        VB2008Print1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Codes 31 and 32 both print d1 in two columns; 31 goes through the shorter overload.
    ''' </summary>
    Private Sub 两栏打印表1要打印背景色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 两栏打印表1要打印背景色ToolStripMenuItem.Click
        myprintstyle = 31
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 两栏打印表1不要打印背景色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 两栏打印表1不要打印背景色ToolStripMenuItem.Click
        myprintstyle = 32
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 两栏打印表2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 两栏打印表2ToolStripMenuItem.Click
        myprintstyle = 33
        VB2008Print1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Code 41 falls in the 41 to 49 range, which QueryDefaultPageSettings maps to portrait paper.
    ''' </summary>
    Private Sub 横向跨页打印表1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横向跨页打印表1ToolStripMenuItem.Click
        myprintstyle = 41
        VB2008Print1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Chooses orientation from myprintstyle: codes strictly between 40 and 50 get portrait and all
    ''' others get landscape. So 45 gives portrait, while 0, 51 and 100 give landscape. Only
    ''' isPaperLandscape is set; the ByRef paper size and margins are left as passed in.
    ''' </summary>
    Private Sub VB2008Print1_QueryDefaultPageSettings(ByRef mypapersize As System.Drawing.Printing.PaperSize, ByRef thePaperMargin As System.Drawing.Printing.Margins, ByRef isPaperLandscape As Boolean) Handles VB2008Print1.QueryDefaultPageSettings
        If myprintstyle > 40 And myprintstyle < 50 Then
            isPaperLandscape = False
        Else
            isPaperLandscape = True
        End If
    End Sub

    Private Sub 横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem.Click
        myprintstyle = 42
        VB2008Print1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Sets 45 rather than the next number in sequence, because codes follow layouts and not menu
    ''' order; the Case for 45 prints d2 with one repeated column.
    ''' </summary>
    Private Sub 横向跨页打印表2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横向跨页打印表2ToolStripMenuItem.Click
        myprintstyle = 45
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 横向跨页打印左边4列每页重复打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横向跨页打印左边4列每页重复打印ToolStripMenuItem.Click
        myprintstyle = 43
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 横向跨页打印左边6列每页重复打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 横向跨页打印左边6列每页重复打印ToolStripMenuItem.Click
        myprintstyle = 44
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 普通加行号打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 普通加行号打印ToolStripMenuItem.Click
        myprintstyle = 51
        VB2008Print1.InvalidatePreview()
    End Sub


    Private Sub 普通汇总打印按运货费汇总ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 普通汇总打印按运货费汇总ToolStripMenuItem.Click
        myprintstyle = 52
        VB2008Print1.InvalidatePreview()
    End Sub

    Private Sub 普通汇总加行号打印按运货费汇总ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 普通汇总加行号打印按运货费汇总ToolStripMenuItem.Click
        myprintstyle = 53
        VB2008Print1.InvalidatePreview()
    End Sub


    ''' <summary>
    ''' Selects code 54, whose Case prints two columns grouped by 地区 with 运货费用 totals.
    ''' </summary>
    Private Sub 普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem.Click
        myprintstyle = 54
        VB2008Print1.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Code 100 is outside 41 to 49, so the mixed output previews on landscape paper.
    ''' </summary>
    Private Sub 混合打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 混合打印ToolStripMenuItem.Click
        myprintstyle = 100
        VB2008Print1.InvalidatePreview()
    End Sub

End Class
