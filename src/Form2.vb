' Drives a VBprinter print control, myp, from a form. Menu handlers store a mode number in
' printtype and call InvalidatePreview. myp_PrintDocument reads printtype and builds the matching
' text, cell, shape, image or grid output, then appends a fixed block of text and cells.
' myp_HeaderFooterOut adds page headers, footers and page numbers. Form2_Load fills D1 from a data
' table and builds D2 by hand. The NewDoc/EndDoc, TreeView and ListView handlers build a document
' directly, without going through printtype.
Imports VBprinter
Imports System.Drawing.Printing

Public Class Form2
    ''' <summary>
    ''' Shared between the menu handlers, which write it, and myp_PrintDocument, which reads it. It
    ''' starts at 0, and no branch matches 0, so until a menu item sets it only the common tail of
    ''' myp_PrintDocument produces output.
    ''' </summary>
    Dim printtype As Integer

    ''' <summary>
    ''' Runs as one long If/ElseIf chain on printtype, so at most one branch runs per call. The
    ''' block after End If runs every time, whatever the value, so any value with no branch yields
    ''' only that tail. Drawing goes through myp's cursor (Currentx, Currenty), which NewRow,
    ''' NewPage and direct assignments move. Each step therefore depends on where the step before
    ''' left the cursor.
    ''' </summary>
    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        ' Margins takes left, right, top and bottom, in hundredths of an inch. Only the NewPage
        ' calls in branches 1 and 13 use this value.
        Dim mymargin As New Printing.Margins(100, 200, 200, 300)
        myp.NewPage()

        ' The copy constructor gives this method its own StringFormat, so the Alignment changes
        ' below touch only this object. The object lives for the whole call, so whatever alignment
        ' a branch leaves behind also applies to the tail's DrawText calls.
        Dim myformat = New System.Drawing.StringFormat(StringFormat.GenericTypographic)
        If printtype = 100 Then
            ' The only branch that passes 1 and 2 and a non-zero header and footer block together.
            ' Every argument is positional, so adding or reordering one shifts all the rest.
            myp.PrintDGV(Me.D1, "打印DataGridView1的内容,缩小到纸张宽度,每页都会打印标题行的,打印背景色(注意标题文字很特殊哦,是空心文字,当然您也可以用普通文字输出)", New Font("黑体", 20), "子标题(用阴影特效的文字)", New Font("华文行楷", 17), StringAlignment.Center, "1111", True, True, New Font("华文行楷", 12), "这是左边", "这是中间", "这是右边", New Font("楷体_GB2312", 10), "下左", "下中", "下右", 5, True, True, 1, 2, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        ElseIf printtype = 1 Then
            myformat.Alignment = StringAlignment.Center
            ' The title spans the full printable width and is centred through myformat.
            ' LastDrawTextHeight then supplies the row advance on the next line.
            myp.DrawText("以下为以文本形式输出文字，会自动换页", myp.PaperPrintWidth, New Font("宋体", 34), Color.Red, myformat, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawText(Me.TextBox1.Text, myp.PaperPrintWidth, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawText("以下为以单元格形式输出文字，会自动换页", myp.PaperPrintWidth, New Font("宋体", 14), Color.Red, myformat, 0)
            ' The advance here is twice the last text height, so a 25-unit title moves the cursor
            ' by 50 and leaves a gap before the cell.
            myp.NewRow(myp.LastDrawTextHeight * 2)
            myp.DrawCell(Me.TextBox1.Text, myp.PaperPrintWidth, "1111", Color.Black, 0)

            ' From this point the pages use the A4, mymargin and landscape settings passed here.
            ' PaperPrintWidth is read afresh after each NewPage, so the widths below follow the
            ' new page.
            myp.NewPage(PaperKind.A4, mymargin, True)

            myformat.Alignment = StringAlignment.Center
            myp.DrawText("以下不管页面设置如何,总是用A4纸张横向打印输出", myp.PaperPrintWidth, New Font("宋体", 44), Color.Red, myformat, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            ' Switched back to Near after the centred title. It stays Near for the rest of this
            ' branch and for the tail.
            myformat.Alignment = StringAlignment.Near
            myp.DrawText(Me.TextBox1.Text, myp.PaperPrintWidth, 0)

            myp.NewPage(False)
            myp.DrawText("本页不管页面设置如何,总是用纵向打印输出(但纸张会根据页面设置而变化", myp.PaperPrintWidth, New Font("宋体", 44), Color.Red, myformat, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawImage(Me.PictureBox1.Image)

            myp.NewPage()
            ' The rectangle is half the paper in each direction. Dividing with / yields a Double,
            ' which VB rounds to Integer for Rectangle, so a width of 827 gives 413.5 and then
            ' 414.
            myp.DrawImage(Me.PictureBox2.Image, New Rectangle(0, 0, myp.PaperWidth / 2, myp.PaperHeight / 2), True, StringAlignment.Center, StringAlignment.Center)

            myp.NewPage()
            myp.DrawText("以下输出填充矩形", myp.PaperPrintWidth, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            ' Each rectangle starts at the current cursor. The NewRow after it uses the same
            ' number as the rectangle's height (300, then 400, then 400), so the next shape starts
            ' just below.
            myp.DrawFillRect(New RectangleF(myp.Currentx, myp.Currenty, 200, 300), Color.Blue)
            myp.NewRow(300)
            myp.DrawFillRect(New RectangleF(myp.Currentx, myp.Currenty, 500, 400), Color.Red)
            myp.NewRow(400)
            myp.DrawFillRect(New RectangleF(myp.Currentx, myp.Currenty, 500, 400), Color.Blue)
            myp.NewRow(400)

            ' The arc takes its y from Currenty, so it lands below the last rectangle after the
            ' final NewRow(400).
            myp.DrawArc(0, myp.Currenty, 400, 200, Color.Red, 2, 0, 360)
        ElseIf printtype = 2 Then
            myp.DrawLine(0, 60, 100, 250, Color.Red, 3)
            myp.DrawLine(50, 200, 400, 300, Color.Blue, 10)
            ' An absolute assignment, not a relative advance. It places the following cells at y
            ' 450, whatever the two lines above drew.
            myp.Currenty = 450

            myformat.Alignment = StringAlignment.Near
            myformat.LineAlignment = StringAlignment.Center
            ' These four cells share a row. They are drawn one after another with no NewRow
            ' between them, and the NewRow after the fourth moves down one row.
            myp.DrawCell("第一行的第一个单元格", 250, 480, "1111", Color.Black, StringAlignment.Near, StringAlignment.Center, True, False, False, False, 0, 0)
            myp.DrawCell("第一行的第二个单元格", 400, 480, "1111", Color.Black, StringAlignment.Near, StringAlignment.Center, True, False, False, False, 0, 0)
            myp.DrawCell("单元格居中对齐", 160, 480, "1111", Color.Black, StringAlignment.Center, StringAlignment.Center, True, False, False, False, 0, 0)
            myp.DrawCell("单元格居中但垂直靠上对齐", 230, 480, "1111", Color.Black, StringAlignment.Center, StringAlignment.Near, True, False, False, False, 0, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawCell("第二行的第一个单元格", 400, 480, "1111", Color.Black, StringAlignment.Near, StringAlignment.Center, True, False, False, False, 0, 0)
            myp.DrawCell("第二行的第二个单元格", 400, 480, "1111", Color.Black, StringAlignment.Near, StringAlignment.Center, True, False, False, False, 0, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            ' The CellMargin of 0 relied on here is set in the tail of this method. That setting
            ' persists on myp once a previous run has passed through the tail.
            myp.DrawTitle("以上DrawCell函数使用时将控件的CellMargin全设置为0，所以文字离单元格的边距近，如果要设置文字与边框线之间的距离，请改变CellMargin属性", New Font("黑体", 18), Color.Blue, 0)

            myformat.Alignment = StringAlignment.Center
            myformat.LineAlignment = StringAlignment.Center
            myp.DrawMultiCell("多个单元格测试", 8, True, True, 800, 180, Me.Font, Color.Blue, myformat, "1111", Color.Black, 6, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawMultiCell("多个单元格测试", 8, True, False, 800, 180, Me.Font, Color.Blue, myformat, "1111", Color.Black, 6, 0)
            myp.NewPage()
            myp.DrawMultiCell("多个单元格测试", 8, False, True, 250, 800, Me.Font, Color.Blue, myformat, "1111", Color.Black, 6, 0)
            myp.DrawMultiCell("多个单元格测试", 8, False, False, 250, 800, Me.Font, Color.Blue, myformat, "1111", Color.Black, 6, 0)
            ' Drawn at fixed coordinates on the new page. Currenty is then set to 800 so that the
            ' tail's output starts from a known position rather than from wherever the multi-cell
            ' calls left the cursor.
            myp.DrawFillRect(New RectangleF(100, 900, 300, 500), Color.Blue)
            myp.Currenty = 800
        ElseIf printtype = 3 Then
            ' Branches 3 and 4 print the same grid. They differ in the title, subtitle and
            ' header/footer texts and fonts, and in several Boolean flags, including the two
            ' passed right after "1111".
            myp.PrintDGV(Me.D2, "完全按DataGridView2的内容输出,不自动适合纸张宽度,每页都会打印标题行的", New Font("黑体", 20), "", New Font("黑体", 10), StringAlignment.Center, "1111", False, False, New Font("华文行楷", 12), "这是左边", "这是中间", "这是右边", New Font("楷体_GB2312", 10), "下左", "下中", "下右", 5, True, True, 0, 0, False, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        ElseIf printtype = 4 Then
            myp.PrintDGV(Me.D2, "完全按DataGridView2的内容输出,且自动适应纸张宽度,只有首页打印标题行", New Font("黑体", 16), "这是子标题", New Font("华文行楷", 12), StringAlignment.Center, "1111", True, True, New Font("宋体", 10), "上左", "上中", "上右", New Font("隶书", 10), "下左", "", "下右", 5, False, True, 0, 0, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        ElseIf printtype = 5 Then
            ' The grid is resized in the control itself, so the new column widths and row heights
            ' also show on screen and remain after printing. Branches 5 to 13 repeat this before
            ' reading D2 or D1.
            Me.D2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D2.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            myp.PrintDGV(Me.D2, "完全按DataGridView2的内容输出,另一种表格线,且自动适应纸张宽度", New Font("黑体", 16), "这是子标题", New Font("华文行楷", 12), StringAlignment.Center, "0101", True, True, New Font("宋体", 10), "上左", "上中", "上右", New Font("隶书", 10), "下左", "", "下右", 5, False, False, 0, 0, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        ElseIf printtype = 6 Then
            Me.D2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D2.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            myp.PrintDGVColS(Me.D2, 2, "2多栏输出DataGridView控件,指定栏宽", New Font("黑体", 20), "子标题(很好看的字哦)", New Font("宋体", 18, FontStyle.Bold), New Font("华文行楷", 10), "上左", "上中", "上右", New Font("华文新魏", 10), "下左", "下中", "下右", 0, 50, "1111", 7, True, False, True, True, 1, 6, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        ElseIf printtype = 7 Then
            Me.D2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D2.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            ' With a print width of 700, the value is 700/2 - 20 = 330. Two such columns use 660
            ' and leave 40 of the width spare.
            myp.PrintDGVColS(Me.D2, 2, "2多栏输出DataGridView控件,指定栏间距,且每页都打印标题,最后一页先打印满左边的内容", New Font("黑体", 20), myp.PaperPrintWidth / 2 - 20, 0, "1111", 5, True, False, False, 0, 0, True, Nothing)
        ElseIf printtype = 8 Then
            Me.D2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D2.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            ' Branches 8 and 9 both call PrintDGVPages on D2. Branch 9 uses the longer overload,
            ' with subtitle, header and footer texts, and passes 0 instead of 1 as the first
            ' number.
            myp.PrintDGVPages(Me.D2, 1, "完全按DataGridView2的内容输出,横向多页输出,左边第一列做为固定列每页都重复,并且每页会自动缩放适合页宽", New Font("黑体", 16), StringAlignment.Center, "1111", True, 5, False, True, 0, 0, True, Nothing)
        ElseIf printtype = 9 Then
            Me.D2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D2.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            myp.PrintDGVPages(Me.D2, 0, "完全按DataGridView2的内容输出,横向多页输出,没有固定列,并且每页不会自动缩放适合页宽,且每页都打印标题列", New Font("黑体", 16), "子标题", New Font("宋体", 12), StringAlignment.Center, "1111", False, New Font("宋体", 10), "上左", "上中", "上右", Me.Font, "下左", "下中", "下右", 5, True, False, 0, 0, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
        ElseIf printtype = 10 Then
            Me.D1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D1.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            ' Branches 10 and 11 differ only in the Boolean argument that follows 50, False.
            myp.PrintDGVgzt(Me.D1, "以工资条形式打印DataGridView1表格的内容(不打印单元格背景颜色)", New Font("黑体", 15), "小标题", New Font("华文行楷", 13), StringAlignment.Near, "1111", False, False, 0, False, 50, False, False, 0, 0, True, Nothing)
        ElseIf printtype = 11 Then
            Me.D1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D1.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            myp.PrintDGVgzt(Me.D1, "以工资条形式打印DataGridView1表格的内容(要打印单元格背景颜色)", New Font("黑体", 15), "小标题", New Font("华文行楷", 13), StringAlignment.Near, "1111", False, False, 0, False, 50, False, True, 0, 0, True, Nothing)
        ElseIf printtype = 12 Then
            Me.D2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D2.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            myp.PrintDGVColS(Me.D2, 2, "2多栏输出DataGridView控件,指定栏宽,且每页都打印标题,最后一页先打印满上边的内容", New Font("黑体", 20), myp.PaperPrintWidth / 2 - 20, 0, "1111", 5, True, True, True, 0, 0, True, Nothing)
        ElseIf printtype = 13 Then
            ' TextFont is a property of myp, so this font stays in force for later DrawText calls
            ' that pass no font, including those in later runs and in other branches.
            myp.TextFont = New Font("黑体", 12, FontStyle.Bold)
            myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            Me.D1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            Me.D1.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 5, False, False, 0, 0, True, Nothing)
            myp.DrawText("这是表格下面可以输出的内容")

            ' Each of the three NewPage variants below starts a page with its own settings. The
            ' text and grid that follow are then laid out against that page's PaperPrintWidth.
            myp.NewPage(True)
            myp.DrawText("由于本页的NewPage中带有参数,故输出页面版式随不管如何进行页面设置,总是按横向打印,纸张会随页面设置而改变", myp.PaperPrintWidth, New Font("宋体", 34), Color.Red, myformat, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 5, False, False, 0, 0, True, Nothing)
            myp.DrawText("这是表格下面可以输出的内容")


            myp.NewPage(PaperKind.A3, False)
            myp.DrawText("由于本页的NewPage中带有参数,故输出页面版式随不管如何进行页面设置,总是按A3纸(如果您的打印机不支持A3纸,则还是A4纸)纵向打印,只有页边距会随页面设置而改变", myp.PaperPrintWidth, New Font("宋体", 34), Color.Red, myformat, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
            myp.NewRow(myp.LastDrawTextHeight)

            ' Unlike the other PrintDGV calls in this branch, this one passes True, True after the
            ' 5.
            myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 5, True, True, 0, 0, True, Nothing)

            myp.NewPage(PaperKind.A4, mymargin, False)
            myp.DrawText("由于本页的NewPage中带有参数,故输出页面版式随不管如何进行页面设置,总是按A4纸纵向打印,页边距也是固定了的", myp.PaperPrintWidth, New Font("宋体", 34), Color.Red, myformat, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
            myp.NewRow(myp.LastDrawTextHeight)

            ' The last grid in this branch uses "0101" and 4 where the earlier ones use "1111" and
            ' 5.
            myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "0101", True, True, 4, False, False, 0, 0, True, Nothing)
        ElseIf printtype = 14 Then
            Dim mytext As String
            mytext = "这是第一次输出的文本(单行)。"
            ' The width given is the measured width of this single-line text, so DrawText gets
            ' exactly the room the string needs.
            myp.DrawText(mytext, myp.MeasureText(mytext).Width, 0)
            mytext = "这是第2次输出的文本,紧接着第一次的后面。"
            myp.DrawText(mytext)
            ' The advance uses the measured height of the second string rather than
            ' LastDrawTextHeight.
            myp.NewRow(myp.MeasureText(mytext).Height)
            mytext = "这是第一次输出的文本，这次输出的文本是超过一行才能输出的，需要多行才能输出（多行）。"
            ' This text is longer than one line and gets the full printable width, so it wraps.
            ' LastDrawTextHeight on the next line then covers all the wrapped lines.
            myp.DrawText(mytext, myp.PaperPrintWidth, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            mytext = "这是第2次输出的文本,紧接着第一次的后面另起一行"
            myp.DrawText(mytext, myp.MeasureText(mytext).Width, 0)
            myp.NewRow(myp.LastDrawTextHeight)
            myp.DrawText("这是测试的用于测试", New Font("黑体", 30, FontStyle.Bold), Color.Red, 0)
        ElseIf printtype = 200 Then
            myp.DrawText("普通文字输出", New Font("楷体_GB2312", 30), 0)
            ' Moves the cursor by hand instead of calling NewRow. Currenty grows by the height
            ' just drawn, and Currentx is reset to 0 so that each label starts at the left margin.
            ' Style values 0 to 6 are passed in turn, one per label.
            myp.Currenty = myp.LastDrawTextHeight + myp.Currenty
            myp.Currentx = 0
            myp.DrawText("空心文字输出", New Font("楷体_GB2312", 30), 1)
            myp.Currenty = myp.LastDrawTextHeight + myp.Currenty
            myp.Currentx = 0
            myp.DrawText("阴影文字输出", New Font("楷体_GB2312", 60), 2)
            myp.Currenty = myp.LastDrawTextHeight + myp.Currenty
            myp.Currentx = 0
            myp.DrawText("空心阴影文字输出", New Font("楷体_GB2312", 60), 3)
            myp.Currenty = myp.LastDrawTextHeight + myp.Currenty
            myp.Currentx = 0
            myp.DrawText("浮雕文字输出", New Font("楷体_GB2312", 60), 4)
            myp.Currenty = myp.LastDrawTextHeight + myp.Currenty
            myp.Currentx = 0
            myp.DrawText("另一种浮雕文字输出", New Font("楷体_GB2312", 60), 5)
            myp.Currenty = myp.LastDrawTextHeight + myp.Currenty
            myp.Currentx = 0
            myp.DrawText("块文字输出", New Font("楷体_GB2312", 60), Color.Red, 6)
            myp.Currenty = myp.LastDrawTextHeight + myp.Currenty
            myp.Currentx = 0

        ElseIf printtype = 300 Then
            myp.Currentx = 0

            ' The path is the executable's folder. The backslash is appended only when it is
            ' missing, so "C:\App" becomes "C:\App\" while "C:\" stays as it is. The branches for
            ' 400 and 500 repeat these steps, so a change here must be made in all three.
            Dim tpath = My.Computer.FileSystem.GetParentPath(Application.ExecutablePath)
            If Microsoft.VisualBasic.Right(tpath, 1) <> "\" Then
                tpath = tpath + "\"
            End If
            tpath = tpath + "第二个打印方案.fa"
            ' This branch starts the grid at x 0 directly. Branches 400 and 500 first print
            ' TextBox1's text and move the cursor below it, and they pass False instead of True.
            myp.PrintDGVFa(Me.D1, tpath, True, Nothing)
        ElseIf printtype = 400 Then
            myp.DrawText(Me.TextBox1.Text)
            myp.Currentx = 0
            myp.Currenty = myp.Currenty + myp.LastDrawTextHeight
            Dim tpath = My.Computer.FileSystem.GetParentPath(Application.ExecutablePath)
            If Microsoft.VisualBasic.Right(tpath, 1) <> "\" Then
                tpath = tpath + "\"
            End If
            tpath = tpath + "第二个打印方案.fa"
            myp.PrintDGVFa(Me.D1, tpath, False, Nothing)
        ElseIf printtype = 500 Then
            myp.DrawText(Me.TextBox1.Text)
            myp.Currentx = 0
            myp.Currenty = myp.Currenty + myp.LastDrawTextHeight
            Dim tpath = My.Computer.FileSystem.GetParentPath(Application.ExecutablePath)
            If Microsoft.VisualBasic.Right(tpath, 1) <> "\" Then
                tpath = tpath + "\"
            End If
            ' Same steps as branch 400 but with a different .fa file name.
            tpath = tpath + "第三个打印方案.fa"
            myp.PrintDGVFa(Me.D1, tpath, False, Nothing)
            '*********************以下是V3.5版新增功能*******************************************************************
        ElseIf printtype = 2000 Then
            ' Branches 2000 to 2003 use the longest PrintDGV overload. 2000 and 2001 differ in the
            ' Boolean after the summary column name and in the one after the second 联系人姓名. 2002
            ' also passes an empty summary column name. 2003 also passes empty strings where the
            ' others name 联系人姓名.
            myp.PrintDGV(Me.D1, "分组汇总加行号打印D1测试(按联系人姓名列分组），每组换新页打印，加行号，且每组行号从1开始重新编号，并且汇总邮政编码列", New Font("黑体", 18), "子标题", New Font("宋体", 12), StringAlignment.Center, "1111", True, True, Nothing, "", "", "", Nothing, New Font("黑体", 14, FontStyle.Bold), Color.Red, Color.White, "邮政编码", True, True, "联系人姓名", System.ComponentModel.ListSortDirection.Ascending, "联系人姓名", True, "", "", "", 5, True, True, True, 0, 0, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
        ElseIf printtype = 2001 Then
            myp.PrintDGV(Me.D1, "分组汇总加行号打印D1测试（按联系人姓名列分组），每组连续打印，加行号，要求每组行号连续编号，并且汇总邮政编码列", New Font("黑体", 18), "子标题", New Font("宋体", 12), StringAlignment.Center, "1111", True, True, Nothing, "", "", "", Nothing, New Font("黑体", 14, FontStyle.Bold), Color.Red, Color.White, "邮政编码", True, False, "联系人姓名", System.ComponentModel.ListSortDirection.Ascending, "联系人姓名", False, "", "", "", 5, True, True, True, 0, 0, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
        ElseIf printtype = 2002 Then
            myp.PrintDGV(Me.D1, "分组加行号打印D1测试（不汇总，按联系人姓名列分组），每组连续打印，加行号，要求每组行号从1开始重新编号", New Font("黑体", 18), "子标题", New Font("宋体", 12), StringAlignment.Center, "1111", True, True, Nothing, "", "", "", Nothing, New Font("黑体", 14, FontStyle.Bold), Color.Red, Color.White, "", True, True, "联系人姓名", System.ComponentModel.ListSortDirection.Ascending, "联系人姓名", False, "", "", "", 5, True, True, True, 0, 0, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
        ElseIf printtype = 2003 Then
            myp.PrintDGV(Me.D1, "普通的加行号打印", New Font("黑体", 18), "子标题", New Font("宋体", 12), StringAlignment.Center, "1111", True, True, Nothing, "", "", "", Nothing, New Font("黑体", 14, FontStyle.Bold), Color.Red, Color.White, "", True, True, "", System.ComponentModel.ListSortDirection.Ascending, "", False, "", "", "", 5, True, True, True, 0, 0, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Center)
        ElseIf printtype = 3000 Then
            ' Groups the salary-slip layout by the same column as branches 2000 to 2002, through
            ' PrintDGVgzt.
            myp.PrintDGVgzt(Me.D1, "工资条形式的分组打印(按联系人姓名分组),加行号,每组行号从1开始重新编号", New Font("黑体", 14), "子标题", New Font("宋体", 12), Nothing, Nothing, Nothing, "", True, True, "联系人姓名", System.ComponentModel.ListSortDirection.Ascending, "联系人姓名", True, StringAlignment.Center, "1111", False, True, 5, True, 50, False, True, True, 0, 0, Nothing, StringAlignment.Center)
        End If
        ' Everything from here runs after every branch. It starts at x 1, at whatever Currenty the
        ' branch left.
        myp.Currentx = 1
        Dim celltext = "这是表格紧接着下面可以输出的内容"
        ' Both lines use myformat, so their alignment is whatever the branch last set. Branch 1
        ' leaves Near, branch 2 leaves Center, and the other branches leave the unchanged
        ' GenericTypographic copy.
        myp.DrawText(celltext, New Font("宋体", 12), Color.Red, myformat, 0)
        myp.DrawText("新的内容2", New Font("宋体", 12), Color.Red, myformat, 0)

        ' This sets CellMargin on myp and nothing in this form sets it back, so the zero margin
        ' also applies to every later run and branch.
        myp.CellMargin = New Margins(0, 0, 0, 0)
        myp.NewRow(myp.LastDrawTextHeight)
        ' The cell width is the measured size of the same text, so the text fits on one line with
        ' the zero margin.
        myp.DrawCell(celltext, myp.MeasureCell(celltext).Width, "1111", Color.Black, 0)
        myp.NewRow(myp.LastDrawTextHeight)
        ' The longer text goes into a cell half as wide as celltext and 1.5 times as tall. A
        ' measured size of 300 by 20 gives a 150 by 30 cell.
        myp.DrawCell(celltext + "结果", myp.MeasureCell(celltext).Width / 2, myp.MeasureCell(celltext).Height * 1.5, "1111", Color.Black, StringAlignment.Near, StringAlignment.Center, True, True, False, False, 5, 0)
        myp.NewRow(myp.LastDrawTextHeight)

        Dim myfont As Font = New Font("方正楷体", 10)
        Dim mysize = myp.MeasureCell(celltext, myfont, myformat)
        myformat.Alignment = StringAlignment.Center
        myp.DrawCell(celltext + "真的吗?是真正的", mysize.Width, myfont, "1111", Color.Beige, 0)

    End Sub

    ''' <summary>
    ''' Receives the total page count and the current page number. It draws image rows and text rows
    ''' at the top, at the bottom and on the right side. Now() is evaluated on each call, so every
    ''' page gets its own time stamp.
    ''' </summary>
    Private Sub myp_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles myp.HeaderFooterOut

        myp.PrintHeader(Me.PictureBox3.Image, Nothing, Me.PictureBox1.Image)
        myp.PrintHeader("联系邮箱：printdemo@mail.example", "", "示例单位", New Font("隶书", 10), Color.Blue, 0)
        myp.PrintFooter(Me.PictureBox3.Image, Me.PictureBox2.Image, Nothing)
        ' With curpage 2 and pages 5, the centre text becomes "第2页共5页".
        myp.PrintFooter("", "第" & curpage & "页共" & pages & "页", "打印时间：" & Now().ToString(), New Font("华文行楷", 12), Color.Red, 0)
        myp.PrintRight("", "第" & curpage & "页", "", New Font("隶书", 18), Color.Red, 6)
    End Sub

    ''' <summary>
    ''' Fills D1 from the 客户 table and builds D2 by hand.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Selecting Nodes(0) requires the tree to have at least one root node, or the indexer
        ' throws.
        Me.TreeView1.ExpandAll()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        D1.DataSource = NorthwindDataSet.客户

        Dim col_Count As Integer = 2
        Dim row_count As Integer = 105
        ' D2 starts with two text columns and 105 rows. The columns added below are appended after
        ' these.
        D2.ColumnCount = col_Count
        D2.RowCount = row_count

        Dim j As Integer, i As Integer


        Dim ic As DataGridViewImageColumn
        Dim bc As DataGridViewButtonColumn
        Dim tc As DataGridViewColumn
        Dim cc As DataGridViewCheckBoxColumn
        Dim predataGridViewRow As DataGridViewRow



        For j = 0 To col_Count - 1
            tc = D2.Columns(j)
            tc.HeaderText = "第" & j + 1 & "列"
        Next j

        bc = New DataGridViewButtonColumn()
        bc.HeaderText = "按钮列"
        bc.Visible = True
        bc.DefaultCellStyle.BackColor = Color.DarkGray
        D2.Columns.Add(bc)


        D2.Rows(2).Cells(2).Style.ForeColor = Color.Blue
        D2.Rows(2).Cells(2).Style.Font = New Font("华文行楷", 12, FontStyle.Underline Or FontStyle.Strikeout Or FontStyle.Bold)

        ' The count is reused as 3 so that the fill loop also writes into the button column. Row
        ' j, column i gets text such as "第1行 第3列" for j 0 and i 2.
        col_Count = 3
        For j = 0 To row_count - 1
            predataGridViewRow = D2.Rows(j)
            For i = 0 To col_Count - 1
                predataGridViewRow.Cells(i).Value = "第" & j + 1 & "行 第" & i + 1 & "列"
            Next i
        Next j

        D2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        D2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Runs after the fill loop. If it ran before, the loop would overwrite the value.
        D2.Rows(0).Cells(0).Value = "表格2"

        ' Created here but added after the image column. That order makes the image column index 3
        ' and the check box column index 4, and the cell indexes below depend on it.
        cc = New DataGridViewCheckBoxColumn()


        ic = New DataGridViewImageColumn()
        ic.HeaderText = "图片框"
        ic.Visible = True
        ic.ImageLayout = DataGridViewImageCellLayout.Zoom
        D2.Columns.Add(ic)

        D2.Rows(0).Cells(3).Value = My.Resources.mybmp
        D2.Rows(3).Cells(3).Value = My.Resources.myico

        cc.HeaderText = "复选框"
        cc.Visible = True
        ' These values map the check box states to the strings stored in the cells, which is why
        ' rows 0 and 1 are given "YES" and "NO".
        cc.TrueValue = "YES"
        cc.FalseValue = "NO"
        D2.Columns.Add(cc)

        D2.Rows(0).Cells(4).Value = "YES"
        D2.Rows(1).Cells(4).Value = "NO"


    End Sub


    Private Sub 安全按DataGridView控件内容输出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 安全按DataGridView控件内容输出ToolStripMenuItem.Click
        '打印方式一
        printtype = 3
        ' printtype must be set before the preview is invalidated, because myp_PrintDocument reads
        ' the field when it runs. Each menu handler below follows the same two steps with its own
        ' mode value.
        myp.InvalidatePreview()
    End Sub

    Private Sub 完全按DataGridView控件内容输出二ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 完全按DataGridView控件内容输出二ToolStripMenuItem.Click
        '方式二
        printtype = 4
        myp.InvalidatePreview()
    End Sub

    Private Sub DataGridView控件内容输出方式三ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView控件内容输出方式三ToolStripMenuItem.Click
        ' Mode 5 auto-sizes D2 and prints it with "0101" in place of "1111".
        printtype = 5
        myp.InvalidatePreview()
    End Sub

    Private Sub DataGridView控件内容输出方式四ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView控件内容输出方式四ToolStripMenuItem.Click
        printtype = 6
        myp.InvalidatePreview()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        printtype = 7
        myp.InvalidatePreview()
    End Sub

    Private Sub DataGridView控件内容输出方式五ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView控件内容输出方式五ToolStripMenuItem.Click
        printtype = 8
        myp.InvalidatePreview()
    End Sub

    Private Sub DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem.Click
        printtype = 9
        myp.InvalidatePreview()
    End Sub

    Private Sub DataGridVew控件内容工资条形式打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridVew控件内容工资条形式打印ToolStripMenuItem.Click
        printtype = 10
        myp.InvalidatePreview()
    End Sub

    Private Sub DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem.Click
        printtype = 11
        myp.InvalidatePreview()
    End Sub

    Private Sub DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem.Click

        '方式12
        printtype = 12
        myp.InvalidatePreview()
    End Sub

    Private Sub myp_QueryDefaultPageSettings(ByRef mypapersize As System.Drawing.Printing.PaperSize, ByRef thePaperMargin As System.Drawing.Printing.Margins, ByRef isPaperLandscape As Boolean) Handles myp.QueryDefaultPageSettings
        ' The parameters are ByRef, so setting one writes back to myp. Only the orientation is
        ' changed, and paper size and margins stay as received.
        isPaperLandscape = False
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Mode 13 mixes text, D1 and four page setups in one document.
        printtype = 13
        myp.InvalidatePreview()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Mode 100 is the only PrintDGV call in the branches that passes 1 and 2 before True.
        printtype = 100
        myp.InvalidatePreview()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        printtype = 200
        myp.InvalidatePreview()
    End Sub

    Private Sub 使用方案文件打印表格ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 使用方案文件打印表格ToolStripMenuItem.Click
        ' Modes 300, 400 and 500 print D1 through PrintDGVFa with a .fa file next to the
        ' executable.
        printtype = 300
        myp.InvalidatePreview()
    End Sub

    Private Sub 使用方案打印表格先输出文字再输出表格ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 使用方案打印表格先输出文字再输出表格ToolStripMenuItem.Click

        printtype = 400
        myp.InvalidatePreview()
    End Sub

    Private Sub 使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem.Click

        printtype = 500
        myp.InvalidatePreview()
    End Sub

    Private Sub myp_EndPreView() Handles myp.EndPreView

    End Sub

    Private Sub myp_EndPrintToPrinter() Handles myp.EndPrintToPrinter

    End Sub

    Private Sub 分组汇总加行号综合测试ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 分组汇总加行号综合测试ToolStripMenuItem.Click

        ' Modes 2000 to 2003 and 3000 use the grouped and numbered PrintDGV and PrintDGVgzt calls.
        printtype = 2000
        myp.InvalidatePreview()

    End Sub

    Private Sub 加行号测试ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 加行号测试ToolStripMenuItem.Click

        printtype = 2001
        myp.InvalidatePreview()

    End Sub

    Private Sub 分组加行号不换新页打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 分组加行号不换新页打印ToolStripMenuItem.Click
        printtype = 2002
        myp.InvalidatePreview()
    End Sub

    Private Sub 普通的加行号打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 普通的加行号打印ToolStripMenuItem.Click
        printtype = 2003
        myp.InvalidatePreview()
    End Sub

    Private Sub 工资条分组打印加行号ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工资条分组打印加行号ToolStripMenuItem.Click
        printtype = 3000
        myp.InvalidatePreview()
    End Sub

    Private Sub 纯文本输出测试ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 纯文本输出测试ToolStripMenuItem.Click

        printtype = 1
        myp.InvalidatePreview()
    End Sub

    Private Sub 单元格测试ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单元格测试ToolStripMenuItem.Click

        '打印方式二
        printtype = 2
        myp.InvalidatePreview()
    End Sub

    Private Sub 文本测试ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 文本测试ToolStripMenuItem.Click
        printtype = 14
        myp.InvalidatePreview()
    End Sub

    Private Sub 设置背景图片ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 设置背景图片ToolStripMenuItem.Click

        ' The background is set on myp, so it stays for every mode until the clear item runs. The
        ' preview is refreshed so the change shows.
        myp.SetPageBackGroundImage(My.Resources._55)
        myp.InvalidatePreview()

    End Sub

    Private Sub 清除背景图片ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 清除背景图片ToolStripMenuItem.Click
        ' Uses the string overload instead of an image, then refreshes the preview.
        myp.SetPageBackGroundImage("")
        myp.InvalidatePreview()
    End Sub

    Private Sub 用NewDoc与EndDoc创建打印作业ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 用NewDoc与EndDoc创建打印作业ToolStripMenuItem.Click
        ' Builds the document directly between NewDoc and EndDoc, without printtype or
        ' myp_PrintDocument. Its content follows branch 13, except for the text on the landscape
        ' page.
        myp.NewDoc()
        myp.NewPage()


        Dim mymargin As New Margins(100, 200, 200, 300)

        ' TextFont stays set on myp after this handler, just as it does in branch 13.
        myp.TextFont = New Font("黑体", 12, FontStyle.Bold)

        Dim myformat = New System.Drawing.StringFormat(StringFormat.GenericTypographic)
        myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
        myp.NewRow(myp.LastDrawTextHeight)


        Me.D1.AutoResizeColumns(System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells)
        Me.D1.AutoResizeRows(System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells)
        myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 5, False, False, 0, 0, True, Nothing)
        myp.DrawText("这是表格下面可以输出的内容")


        myp.NewPage(True)
        myp.DrawText("总是按横向打印表格", myp.PaperPrintWidth, New Font("宋体", 34), Color.Red, myformat, 0)
        myp.NewRow(myp.LastDrawTextHeight)
        myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
        myp.NewRow(myp.LastDrawTextHeight)
        myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 5, False, False, 0, 0, True, Nothing)
        myp.DrawText("这是表格下面可以输出的内容")

        myp.NewPage(PaperKind.A3, False)
        myp.DrawText("由于本页的NewPage中带有参数,故输出页面版式随不管如何进行页面设置,总是按A3纸(如果您的打印机不支持A3纸,则还是A4纸)纵向打印,只有页边距会随页面设置而改变", myp.PaperPrintWidth, New Font("宋体", 34), Color.Red, myformat, 0)
        myp.NewRow(myp.LastDrawTextHeight)
        myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
        myp.NewRow(myp.LastDrawTextHeight)

        myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 5, True, True, 0, 0, True, Nothing)

        myp.NewPage(PaperKind.A4, mymargin, False)
        myp.DrawText("由于本页的NewPage中带有参数,故输出页面版式随不管如何进行页面设置,总是按A4纸纵向打印,页边距也是固定了的", myp.PaperPrintWidth, New Font("宋体", 34), Color.Red, myformat, 0)
        myp.NewRow(myp.LastDrawTextHeight)
        myp.DrawText(Me.TextBox2.Text, myp.PaperPrintWidth, 0)
        myp.NewRow(myp.LastDrawTextHeight)

        myp.PrintDGV(Me.D1, "以下输出表格1的内容", New Font("黑体", 18), StringAlignment.Center, "0101", True, True, 4, False, False, 0, 0, True, Nothing)

        ' Closes the document opened by NewDoc. The TreeView and ListView handlers bracket their
        ' output the same way.
        myp.EndDoc()

    End Sub

    Private Sub 打印TreeView控件的内容ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印TreeView控件的内容ToolStripMenuItem.Click
        '打印TreeView控件
        myp.NewDoc()
        myp.NewPage()
        ' Output after the tree continues from wherever PrintTreeView leaves the cursor, as the
        ' DrawText below shows.
        myp.PrintTreeView(Me.TreeView1, "4.5版打印控件增加了TreeView控件的打印哦", New Font("黑体", 20), Color.Blue, 6)

        myp.DrawText("这是打印TreeView控件后接下去可打印的地方哦")

        myp.EndDoc()
    End Sub

    Private Sub 打印TreeView控件的第一与第二层的内容ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印TreeView控件的第一与第二层的内容ToolStripMenuItem.Click
        '打印TreeView控件
        myp.NewDoc()
        myp.NewPage()
        ' Uses a shorter overload with a title and one number, and no font or colour.
        myp.PrintTreeView(Me.TreeView1, "本次演示要求只打印到第二层哦，结果是不是这样", 2)

        myp.DrawText("这是打印TreeView控件后接下去可打印的地方哦")

        myp.EndDoc()
    End Sub

    Private Sub 打印ListView的内容ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印ListView的内容ToolStripMenuItem.Click
        '打印listvIEW控件
        myp.NewDoc()
        myp.NewPage()
        Dim mytempdgv As DataGridView
        ' The ListView is first turned into a grid by myp, so the ordinary PrintDGV overload can
        ' print it.
        mytempdgv = myp.ConvertListViewToDGV(ListView1)
        myp.PrintDGV(mytempdgv, "打印ListView的内容(先用ConvertListViewToDGV将其转换成DataGridView，然后再用打印DGV的函数打印）", New Font("黑体", 18), StringAlignment.Center, Nothing)

        myp.DrawText("这是打印ListView控件后接下去可打印的地方哦")

        myp.EndDoc()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub
End Class
