' Fills two grids with sample data and prints them side by side on the same pages through the
' VB2008Print component. CreateD1 and CreateD2 build the grids when the form loads, and again when
' Button1 or Button3 is clicked, taking their row counts from the two NumericUpDown controls.
' Button2 and Button4 print each grid into half the page width. They save the start page and y
' position, rewind to them for the second grid, and then continue below whichever table ended
' lower. Button5 hands both grids and two DGVprint settings objects to a single PrintDGVEx call
' instead.
Imports VBprinter
Imports VBprinter.VB2008Print
Imports System.Drawing.Printing
Public Class Form22
    Private Sub Form22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateD1()
        CreateD2()
    End Sub


    ''' <summary>
    ''' Sets the row count from NumericUpDown1 and fills seven columns: an index, fixed name and
    ''' unit text, a size of 50 plus the row index, a random quantity and price, and their product
    ''' in column 6. Row 0 is then overwritten with fixed numbers, so it shows 10 times 50 giving
    ''' 500 on every rebuild, while the other rows change each time.
    ''' </summary>
    Private Sub CreateD1()
        d1.RowCount = NumericUpDown1.Value
        For i As Integer = 0 To d1.RowCount - 1
            d1.Rows(i).Cells(0).Value = i
            d1.Rows(i).Cells(1).Value = "电缆"
            d1.Rows(i).Cells(3).Value = "米"
        Next
        ' One Random instance serves the whole loop; Next(1, 99) yields 1 to 98 and Next(10, 999)
        ' yields 10 to 998, because the upper bound is exclusive.
        Dim Random1 As Random = New Random  '随机数发生器
        For i As Integer = 0 To d1.RowCount - 1
            d1.Rows(i).Cells(2).Value = 50 + i '规格
            d1.Rows(i).Cells(4).Value = Random1.Next(1, 99)  '数量
            d1.Rows(i).Cells(5).Value = Random1.Next(10, 999)  '单价
            ' The amount is computed from the two cells just written, so quantity 7 and price 120
            ' store 840.
            d1.Rows(i).Cells(6).Value = d1.Rows(i).Cells(4).Value * d1.Rows(i).Cells(5).Value
        Next
        d1.Rows(0).Cells(4).Value = 10
        d1.Rows(0).Cells(5).Value = 50
        d1.Rows(0).Cells(6).Value = 500
        d1.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        d1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Resizing runs after all values are set, so widths and heights fit the final contents.
        d1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        d1.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
    End Sub
    ''' <summary>
    ''' Builds two text columns, then appends a button, an image and a checkbox column, which land
    ''' at indexes 2, 3 and 4. Setting ColumnCount to 2 on each call drops any columns appended by
    ''' an earlier call, so a rebuild from Button3 keeps the same layout.
    ''' </summary>
    Private Sub CreateD2()
        Dim intColumn As Integer = 2
        Dim intInRow As Integer = NumericUpDown2.Value
        Dim i As Integer
        Dim j As Integer
        d2.ColumnCount = intColumn
        d2.RowCount = intInRow
        For i = 0 To intColumn - 1
            Dim cTemp As DataGridViewColumn
            cTemp = d2.Columns(i)
            cTemp.HeaderText = "第" & i + 1 & "列"
        Next
        Dim dgButton As New DataGridViewButtonColumn
        dgButton.HeaderText = "按钮列"
        dgButton.Visible = True
        dgButton.DefaultCellStyle.BackColor = Color.DarkGray
        d2.Columns.Add(dgButton)
        ' This style applies to one cell in the button column, not to the whole column.
        d2.Rows(2).Cells(2).Style.ForeColor = Color.Blue
        d2.Rows(2).Cells(2).Style.Font = New Font("华文行楷", 12, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
        ' Raises the count of text-filled columns to 3, so the loop also labels the button column;
        ' the image and checkbox columns are added later and stay out of this loop.
        intColumn = 3
        For i = 0 To intInRow - 1
            Dim Row1 As DataGridViewRow = d2.Rows(i)
            For j = 0 To intColumn - 1
                Row1.Cells(j).Value = "第" & i + 1 & "行 第" & j + 1 & "列"
            Next
        Next
        d2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        d2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Replaces the generated label in the first cell.
        d2.Rows(0).Cells(0).Value = "表格2"
        ' The checkbox column is created here but added after the image column, which is why the
        ' image column is index 3 and the checkbox column index 4.
        Dim mycheckbox As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn
        Dim mypicturebox As DataGridViewImageColumn = New DataGridViewImageColumn
        mypicturebox.HeaderText = "图片框"
        mypicturebox.Visible = True
        mypicturebox.ImageLayout = DataGridViewImageCellLayout.Zoom
        d2.Columns.Add(mypicturebox)
        d2.Rows(0).Cells(3).Value = My.Resources.mybmp
        d2.Rows(3).Cells(3).Value = My.Resources.myico
        mycheckbox.HeaderText = "复选框"
        mycheckbox.Visible = True
        ' Cell values are matched against these strings, so "YES" shows checked and "NO" shows
        ' unchecked in rows 0 and 1.
        mycheckbox.TrueValue = "YES"
        mycheckbox.FalseValue = "NO"
        d2.Columns.Add(mycheckbox)
        d2.Rows(0).Cells(4).Value = "YES"
        d2.Rows(1).Cells(4).Value = "NO"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CreateD2()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CreateD1()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Prints d1 in the left half and d2 in the right half of the same pages, then continues
        ' below the lower of the two. OneWidth is half the printable width minus XEdge; with a
        ' width of 200, each table is 70 wide and the right one starts at x = 100.
        Dim myprinter As New VB2008Print
        Dim mypage As Integer
        myprinter.PageUnits = PageExportUnit.Millimeter
        If RadioButton2.Checked Then
            myprinter.PaperLandscape = True
        Else
            myprinter.PaperLandscape = False
        End If
        ' A document and a first page are opened before the title and tables are drawn.
        myprinter.NewDoc()
        myprinter.NewPage()
        Dim myfont As New Font("黑体", 18, FontStyle.Bold)
        Dim XEdge As Single = 30 '页面左右边界宽度
        Dim OneWidth As Single  '每个表格的宽度 
        Dim CurrentY As Single  '保存一下当前打印的y坐标
        Dim MainTitle As String
        MainTitle = "用VB2008Print组件并排打印两个DataGridView测试"
        myprinter.DrawTitle(MainTitle, New Font("黑体", 18, FontStyle.Bold), Color.Blue, 0)
        OneWidth = myprinter.PaperPrintWidth / 2 - XEdge    '每个表格的宽度平分，有上下边距
        ' The start page and y are saved after the title is drawn, so both tables begin under it.
        mypage = myprinter.GetCurrentPage '记录一下开始打印的页面
        MainTitle = "打印左边表格内容"
        CurrentY = myprinter.Currenty
        myprinter.PrintDGVFixedWidth(d1, OneWidth, MainTitle, myfont, StringAlignment.Center, "1111", True, False, 0.0!, CheckBox1.Checked, True, 0, True, Nothing)
        '打印第一个DataGridView
        '要得到第一个表格打印后的y坐标结束的位置，用于计算第二个表格的打印的y坐标起始位置
        Dim iPage As Integer = myprinter.GetCurrentPage  '得到当前打印到第几页
        Dim CurrentY2 As Single = myprinter.Currenty '得到当前y坐标
        ' Rewinds to the saved page and y so the second table prints beside the first rather than
        ' after it.
        myprinter.SetCurrentPage(mypage)
        MainTitle = "打印右边表格内容"
        '左边打印位置 x坐标为上下边距+一个表格的宽度
        myprinter.Currentx = OneWidth + XEdge
        myprinter.Currenty = CurrentY
        myprinter.PrintDGVFixedWidth(d2, OneWidth, MainTitle, myfont, StringAlignment.Center, "1111", True, False, 0.0!, CheckBox1.Checked, True, 0, True, Nothing)
        '打印第二个DataGridView
        '需要判断那个打印的位置低，我们以位置低的进行下一步打印，也可以使用SetCurrentPage与Currentx、Currenty定位后即可继续打印输出
        If myprinter.GetCurrentPage < iPage Then
            myprinter.SetCurrentPage(iPage)
            myprinter.Currenty = CurrentY2
        ElseIf myprinter.GetCurrentPage = iPage Then
            If myprinter.Currenty < CurrentY2 Then
                myprinter.Currenty = CurrentY2
            End If
        End If
        myprinter.DrawText("打印完2个表格后接下去可以打印的内容，通过计算可以得到最后一页打印的位置，然后用SetCurrentPage与Currentx、Currenty定位后即可继续打印输出", New Font("宋体", 18), 0)
        myprinter.EndDoc("并排打印2个DataGridView测试")
        ' The printer is disposed only after EndDoc has finished the document.
        myprinter.Dispose()
        myprinter = Nothing
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Follows the same side-by-side flow as Button2, but uses the PrintDGVFixedWidth overload
        ' that adds subtitle, table header and table footer texts, with a shared font and left,
        ' center and right alignments for each.
        Dim myprinter As New VB2008Print
        Dim mypage As Integer
        If CheckBox2.Checked Then
            ' CheckBox2 sets whether table footers repeat on every page; it is applied before the
            ' document is opened.
            myprinter.IsDrawTableFooterEveryPage = True
        Else
            myprinter.IsDrawTableFooterEveryPage = False
        End If

        myprinter.PageUnits = PageExportUnit.Millimeter
        If RadioButton2.Checked Then
            myprinter.PaperLandscape = True
        Else
            myprinter.PaperLandscape = False
        End If
        myprinter.NewDoc()
        myprinter.NewPage()
        Dim myfont As New Font("黑体", 18, FontStyle.Bold)
        Dim XEdge As Single  '页面左右边界宽度
        Dim MainTitle As String
        Dim OneWidth As Single  '每个表格的宽度 
        Dim rfont As New Font("华文行楷", 15, FontStyle.Italic)
        Dim CurrentY As Single  '保存一下当前打印的y坐标
        Dim iPage As Integer
        Dim CurrentY2 As Single
        Dim hffont As New Font("宋体", 12)  '表格页眉与页脚的字体
        XEdge = 30
        MainTitle = "用VB2008Print组件并排打印两个DataGridView测试"
        myprinter.DrawTitle(MainTitle, New Font("黑体", 18, FontStyle.Bold), Color.Blue, 0)

        OneWidth = myprinter.PaperPrintWidth / 2 - XEdge    '每个表格的宽度平分，有上下边距
        mypage = myprinter.GetCurrentPage '记录一下开始打印的页面
        MainTitle = "打印左边表格内容"
        CurrentY = myprinter.Currenty
        myprinter.PrintDGVFixedWidth(d1, OneWidth, MainTitle, myfont, "子标题的内容1", rfont, StringAlignment.Center, "1111", True, False, hffont, "表格页眉左边1", "表格页眉中间1", "表格页眉右边1", hffont, "表格页脚左边11", "表格页脚中间11", "表格页脚右边11", 0.0!, CheckBox1.Checked, True, 0, 0, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        '打印第一个DataGridView
        '要得到第一个表格打印后的y坐标结束的位置，用于计算第二个表格的打印的y坐标起始位置
        iPage = myprinter.GetCurrentPage  '得到当前打印到第几页
        CurrentY2 = myprinter.Currenty '得到当前y坐标
        myprinter.SetCurrentPage(mypage)
        MainTitle = "打印右边表格内容"
        '左边打印位置 x坐标为上下边距+一个表格的宽度
        myprinter.Currentx = OneWidth + XEdge
        myprinter.Currenty = CurrentY

        myprinter.PrintDGVFixedWidth(d2, OneWidth, MainTitle, myfont, "子标题的内容2", rfont, StringAlignment.Center, "1111", True, False, hffont, "表格页眉左边2", "表格页眉中间2", "表格页眉右边2", hffont, "表格页脚左边22", "表格页脚中间22", "表格页脚右边22", 0.0!, CheckBox1.Checked, True, 0, 0, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        '打印第二个DataGridView
        '需要判断那个打印的位置低，我们以位置低的进行下一步打印，也可以使用SetCurrentPage与Currentx、Currenty定位后即可继续打印输出
        If myprinter.GetCurrentPage < iPage Then
            myprinter.SetCurrentPage(iPage)
            myprinter.Currenty = CurrentY2
        ElseIf myprinter.GetCurrentPage = iPage Then
            If myprinter.Currenty < CurrentY2 Then
                myprinter.Currenty = CurrentY2
            End If
        End If
        myprinter.DrawText("打印完2个表格后接下去可以打印的内容，通过计算可以得到最后一页打印的位置，然后用SetCurrentPage与Currentx、Currenty定位后即可继续打印输出", New Font("宋体", 18), 0)
        myprinter.EndDoc("并排打印2个DataGridView测试")
        myprinter.Dispose()
        myprinter = Nothing
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'PrintDGVEx方法生成的类
        Dim PrintDGVExHowToUse1 As New DGVprint
        Dim PrintDGVExHowToUse2 As New DGVprint
        PrintDGVExHowToUse1.PrintType = DGVprint.mytype.PrintDGVFixed
        PrintDGVExHowToUse1.Alignment = StringAlignment.Center
        PrintDGVExHowToUse1.SubTitle = "子标题的内容1"
        PrintDGVExHowToUse1.MainTitle = "打印左边表格内容"
        PrintDGVExHowToUse1.TableFooterLeft = "表格页脚左边11"
        PrintDGVExHowToUse1.TableFooterMiddle = "表格页脚中间11"
        PrintDGVExHowToUse1.TableFooterRight = "表格页脚右边11"
        PrintDGVExHowToUse1.TableHeaderLeft = "表格页眉左边1"
        PrintDGVExHowToUse1.TableHeaderMiddle = "表格页眉中间1"
        PrintDGVExHowToUse1.TableHeaderRight = "表格页眉右边1"


        PrintDGVExHowToUse1.ZoomToPaperWidth = True
        PrintDGVExHowToUse1.Border = "1111"
        PrintDGVExHowToUse1.PrintTitlePerPage = CheckBox1.Checked
        PrintDGVExHowToUse1.IsDrawTableFooterEveryPage = CheckBox2.Checked
        PrintDGVExHowToUse2.PrintType = DGVprint.mytype.PrintDGVFixed
        PrintDGVExHowToUse2.Alignment = StringAlignment.Center
        PrintDGVExHowToUse2.SubTitle = "子标题的内容2"
        PrintDGVExHowToUse2.MainTitle = "打印右边表格内容"
        PrintDGVExHowToUse2.TableFooterLeft = "表格页脚左边22"
        PrintDGVExHowToUse2.TableFooterMiddle = "表格页脚中间22"
        PrintDGVExHowToUse2.TableFooterRight = "表格页脚右边22"
        PrintDGVExHowToUse2.TableHeaderLeft = "表格页眉左边2"
        PrintDGVExHowToUse2.TableHeaderMiddle = "表格页眉中间2"
        PrintDGVExHowToUse2.TableHeaderRight = "表格页眉右边2"

        PrintDGVExHowToUse2.ZoomToPaperWidth = True
        PrintDGVExHowToUse2.Border = "1111"
        PrintDGVExHowToUse2.PrintTitlePerPage = CheckBox1.Checked
        PrintDGVExHowToUse2.IsDrawTableFooterEveryPage = CheckBox2.Checked
        Dim myprinter As New VB2008Print
        ' Orientation is tested on RadioButton1 here: portrait when it is checked, landscape
        ' otherwise.
        If RadioButton1.Checked Then
            myprinter.PaperLandscape = False
        Else
            myprinter.PaperLandscape = True
        End If
        myprinter.PageUnits = PageExportUnit.Millimeter
        myprinter.NewDoc()
        myprinter.NewPage()
        Dim XEdge As Single = 30 '页面左右边界宽度
        ' The left grid gets half the printable width and the right grid half minus XEdge, with
        ' XEdge passed as a separate argument.
        myprinter.PrintDGVEx("用VB2008Print组件并排打印两个DataGridView测试", New Font("黑体", 18, FontStyle.Bold), XEdge, d1, PrintDGVExHowToUse1, myprinter.PaperPrintWidth / 2, d2, PrintDGVExHowToUse2, myprinter.PaperPrintWidth / 2 - XEdge)
        myprinter.DrawText("打印完2个表格后接下去可以打印的内容，用PrintDGVEx函数打印完后，会自动将当前打印位置定位到接下去可打印的位置，无需额外用代码计算定位，方便简单。", New Font("宋体", 18), 0)
        myprinter.EndDoc("并排打印2个DataGridView测试")
        myprinter.Dispose()
        myprinter = Nothing
        ' The settings objects are disposed only after the printer has finished the document.
        PrintDGVExHowToUse1.Dispose()
        PrintDGVExHowToUse1 = Nothing
        PrintDGVExHowToUse2.Dispose()
        PrintDGVExHowToUse2 = Nothing
    End Sub
End Class
