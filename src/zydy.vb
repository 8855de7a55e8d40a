' Builds a one-page résumé-style demo layout through the myp print control and shows it in the
' control's preview. Loading the form asks the control to refresh its preview. The page content
' comes from MyPrint, which runs from the PrintDocument handler. MyPrint lays out an intro
' paragraph, a centred title and a grid of labelled cells with a photo block, followed by a
' decorative line, a closing line of text and a gradient bar. Everything is positioned by
' advancing the control's Currentx/Currenty cursor through NewRow and DrawCell calls in order.
Imports System.Drawing.Printing
Imports VBprinter
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D

Public Class zydy


    ''' <summary>
    ''' Every page element is drawn here on each print or preview pass, so edits to MyPrint show up
    ''' on the next refresh.
    ''' </summary>
    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        Me.MyPrint()
    End Sub

    Private Sub zydy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        myp.InvalidatePreview()

    End Sub

    Private Sub MyPrint()

        myp.NewPage()

        Dim f14 As New Font("宋体", 14)
        Dim t As String = "VB2008Print是一个使用非常灵活的打印控件，不仅具有强大的文本、图片、与表格打印功能"
        t += "，如果灵活使用，可以打印各种各样的复杂表格，不信请看本实例吧，您可以体会一下控件的强大功能。"
        myp.DrawText(t, f14)
        ' Moves the cursor down by the height of the intro paragraph just drawn, so the title
        ' starts below it however many lines it wrapped to.
        myp.NewRow(myp.LastDrawTextHeight)

        '绘制自由表格
        myp.NewRow(50)
        Dim sf As New StringFormat(StringFormat.GenericTypographic)
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' Passing PaperPrintWidth as the width, together with the centred StringFormat, centres
        ' the title across the whole printable width.
        myp.DrawText("下面是一个简历表格的演示", myp.PaperPrintWidth, New Font("隶书", 20, FontStyle.Bold), Color.Blue, sf)
        myp.NewRow(myp.LastDrawTextHeight + 30)

        f14 = New Font("宋体", 12)
        Dim fb10 As New Font("仿宋_GB2312", 12, FontStyle.Bold)
        Dim rowheight As Single = 110
        ' The first row's widths add up to 1200 (4×130 + 4×170), so the photo block that follows
        ' starts at x = 1200.
        myp.DrawCell("姓名", 130, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("张  三", 170, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("性别", 130, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("男", 170, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("民族", 130, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("汉", 170, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("学历", 130, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("本科", 170, rowheight, fb10, Color.Blue, "1111")

        ' Currentx is saved before drawing the image and restored afterwards. The caption cell is
        ' then drawn at the same x and overlays the photo area.
        Dim p As Single = myp.Currentx
        myp.DrawCellImage(Me.PictureBox1.Image, myp.Currentx, myp.Currenty, 350, 3 * rowheight)
        myp.Currentx = p

        ' The caption cell is 3 × 110 = 330 tall and passes "0000" where the other cells pass
        ' "1111". It spans rows one to three to the right of them.
        myp.DrawCell("这是我的相片，帅不，哈哈！", 350, 3 * rowheight, New Font("黑体", 13, FontStyle.Bold), Color.Blue, "0000", StringAlignment.Center, StringAlignment.Center, True, True, True, True, 6, Color.Transparent, Color.Black, 0)
        myp.NewRow(rowheight)
        ' The row widths add up to 130+170+230+270+230+170 = 1200, which stops at the photo
        ' column's left edge.
        myp.DrawCell("年龄", 130, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("32", 170, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("出生年月", 230, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("1980年某月某日", 270, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("政治面貌", 230, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("群众", 170, rowheight, fb10, Color.Blue, "1111")
        ' The cursor is stepped down one row and returned to the left edge by hand, instead of
        ' calling NewRow. The next row again stops at x = 1200: 170+630+230+170.
        myp.Currenty += rowheight
        myp.Currentx = 0

        myp.DrawCell("联系地址", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("地球 亚洲 示例国 示例省 示例市 示例区 示例路 100信箱", 630, rowheight, fb10, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Center, True)
        myp.DrawCell("邮编", 230, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("100000", 170, rowheight, fb10, Color.Blue, "1111")

        myp.NewRow(rowheight)
        ' The photo block ends after row three, so rows from here on use the full 1550 width:
        ' 170+325+170+335+170+380.
        myp.DrawCell("移动电话", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("12345678901", 325, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("固定电话", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("0731-123456789", 335, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("邮箱", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("zhangsan@mail.example", 380, rowheight, fb10, Color.Blue, "1111")

        myp.NewRow(rowheight)
        myp.DrawCell("籍  贯", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("湖南 新化", 325, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("婚姻状态", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("未婚", 335, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("身份证" & vbNewLine & "号码", 170, rowheight, f14, Color.Black, "1111", StringAlignment.Center, StringAlignment.Center, True)
        myp.DrawCell("123456789012345678", 380, rowheight, fb10, Color.Blue, "1111")

        myp.NewRow(rowheight)
        myp.DrawCell("毕业学校", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("中南林业科技大学", 325, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("专业", 170, rowheight, f14, Color.Black, "1111")
        myp.DrawCell("会计", 265, rowheight, fb10, Color.Blue, "1111")
        myp.DrawCell("计算机证书", 230, rowheight, f14, Color.Black, "1111", StringAlignment.Center, StringAlignment.Center, True)
        myp.DrawCell("高级程序员" & vbNewLine & "网络工程 师", 390, rowheight, fb10, Color.Blue, "1111")

        myp.NewRow(rowheight)

        ' The profile row is 900 tall, and its label (170) and text cell (1380) together fill the
        ' same 1550 width as the rows above.
        rowheight = 900
        ' The wider cell margin applies to the two cells below; it is set back to the designer's 0
        ' after them, so the next render lays out the earlier cells the same way.
        myp.CellMargin = New System.Drawing.Printing.Margins(30, 30, 30, 30)
        myp.DrawCell("个  人  简  介", 170, rowheight, f14, Color.Black, "1111", StringAlignment.Center, StringAlignment.Center, False, False, False, True)
        Dim jj As String = "热爱计算机，特别是程序设计，先后自学C#、PowerBuilder、Delphi、VB.NET、ASP等多种编程语言，名符其实的程序迷。"
        jj += vbNewLine
        jj += "1998年到2002年中南林业科技大学会计学专业"
        jj += vbNewLine
        jj += "2000年取得全国计算机等级考试二级（C语言）证书"
        jj += vbNewLine
        jj += "2000年取得CET4级证书"
        jj += vbNewLine
        jj += "2001年取得全国计算机等级考试三级（软件类）证书"
        jj += vbNewLine
        jj += "2001年取得中国计算机专业技术资格水平考试程序员级水平证书"
        jj += vbNewLine
        jj += "2002取得CET6及证书"
        jj += vbNewLine
        jj += "2003年取得高级程序员证书"
        jj += vbNewLine
        jj += "2005年取得数据库系统工程师证书"
        jj += vbNewLine
        jj += "2006年取得网络工程师证书"

        myp.DrawCell(jj, 1380, rowheight, f14, Color.Black, "1111", StringAlignment.Near, StringAlignment.Near, True)
        myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)

        myp.NewRow(myp.LastDrawTextHeight)

        myp.NewRow(30)
        ' Both the gradient and the line run from x = 0 to PaperPrintWidth, so the 12-wide rule
        ' shades from blue at the left edge to red at the right, drawn at the current y.
        myp.DrawLine(New Pen(New LinearGradientBrush(New PointF(0, 0), New PointF(myp.PaperPrintWidth, 0), Color.Blue, Color.Red), 12), 0, myp.Currenty, myp.PaperPrintWidth, myp.Currenty)

        myp.NewRow(30)
        myp.DrawText("这是简历的结束行")
        myp.NewRow(myp.LastDrawTextHeight)

        myp.NewRow(30)
        ' Draws a full-width bar 50 high with a green-to-blue gradient spanning the same width.
        myp.DrawFillRectangle(New LinearGradientBrush(New PointF(0, 0), New PointF(myp.PaperPrintWidth, 0), Color.Green, Color.Blue), 0, myp.Currenty, myp.PaperPrintWidth, 50)

    End Sub


End Class
