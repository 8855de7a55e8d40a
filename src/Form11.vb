Imports System.Drawing.Printing
''' <summary>
''' Lays out a sign-in sheet table row by row through p's cursor fields Currentx and Currenty. All
''' drawing happens in Load, and each helper sub draws at the current cursor, so the order of the
''' calls decides the layout.
''' </summary>
Public Class Form11
    ''' <summary>
    ''' Thirteen column widths (indices 0 to 12) that sum to 100 + 11×200 + 300 = 2600; the header
    ''' and the data rows both read them, so their columns line up.
    ''' </summary>
    Dim colwidth(12) As Single
    ''' <summary>
    ''' Read only in Load and in p_EndPrintToPrinter, so the caller must set this field and the next
    ''' two before the form loads; when True the form stays hidden and closes itself on
    ''' EndPrintToPrinter.
    ''' </summary>
    Public isimmediateprint As Boolean = False
    Public IsImmediatePrintNotPreviewShowPrintDialog As Boolean = False
    ''' <summary>
    ''' Number of data rows; zero or less skips the row loop, so no row and no repeated footer is
    ''' drawn, only the closing line.
    ''' </summary>
    Public rowstoprint As Integer
    Private Sub p_PrintDocument() Handles p.PrintDocument
    End Sub
    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If isimmediateprint = True Then
            Me.Visible = False '我们这个演示立即打印的例子会直接假定所有立即打印实际上是不弹出预览窗口和属性对话框

        End If
        ' Both immediate-print flags are handed to p before NewDoc is called.
        p.IsImmediatePrintNotPreview = isimmediateprint
        p.IsImmediatePrintNotPreviewShowPrintDialog = IsImmediatePrintNotPreviewShowPrintDialog
        p.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        '设置列宽
        colwidth(0) = 100
        colwidth(1) = 200
        colwidth(2) = 200
        colwidth(3) = 200
        colwidth(4) = 200
        colwidth(5) = 200
        colwidth(6) = 200
        colwidth(7) = 200
        colwidth(8) = 200
        colwidth(9) = 200
        colwidth(10) = 200
        colwidth(11) = 200
        colwidth(12) = 300 '最后一列

        p.IsNeedCheckNewPage = False
        p.PaperMargins = New Margins(200, 100, 200, 100)
        ' NewDoc comes before the first NewPage and any drawing, and EndDoc ends the sequence at
        ' the bottom of this sub.
        p.NewDoc()
        p.NewPage(PaperKind.A4, True)


        Dim txt As String = "制表：李明             某单位(注意到没,这是表尾的内容,每页都会重复打印哦)"
        Dim fnt As New Font("华文行楷", 13)
        ' The footer height is measured once against the printable width and reused for the
        ' page-break test and for every footer, so changing txt or fnt changes the reserved space
        ' too.
        Dim h As Single = p.MeasureText(txt, fnt, p.PaperPrintWidth).Height


        Dim rowheight As Single
        Dim rows As Integer = Me.rowstoprint

        '''''''''''''''''''''标题部分''''''''''''''''''''''''''''
        DrawTitle()
        '''''''''''''''''''''表头部分''''''''''''''''''''''''''''
        DrawHeader()
        '''''''''''''''''''''数据行''''''''''''''''''''''''''''
        rowheight = 80
        Dim i As Integer
        ' Each pass draws one row, moves the cursor down by rowheight and back to x = 0. The last
        ' row (i = rows - 1) gets the footer with no page test. Other rows test for one more row
        ' plus the footer (80 + h), and if that is asked for, the footer is drawn and a new page
        ' starts with the title and header. With rows = 3, rows 0 and 1 are tested and row 2 ends
        ' the table.
        For i = 0 To rows - 1

            '我们直接使用基于用DrawCell函数来打印，否则使用dgv这么麻烦(填充数？空行打印？)
            DrawContent(i + 1, rowheight)
            '换行，继续下一行
            p.Currenty = p.Currenty + rowheight
            p.Currentx = 0

            If i = rows - 1 Then
                DrawFooter(txt, fnt, h)
            '''''''''''''''''''''新页''''''''''''''''''''''''''''
            ElseIf p.IsNewPage(rowheight + h) Then '出新页
                DrawFooter(txt, fnt, h)
                p.NewPage(PaperKind.A4, True)
                DrawTitle()
                DrawHeader()
            End If
        Next
        '''''''''''''''''结束''

        p.NewRow(20)
        p.DrawText("联系邮箱：contact@mail.example  QQ：10000000(这里的内容只有表格最后一页的尾部打印一次哦)", p.PaperPrintWidth, New Font("宋体", 13), 0)
        p.EndDoc()

    End Sub
    Private Sub DrawFooter(ByVal txt As String, ByVal fnt As Font, ByVal h As Single)
        p.DrawText(txt, p.PaperPrintWidth, h, fnt, System.Drawing.Color.Black, StringAlignment.Near, StringAlignment.Center, True, False, False, False, 0.0F, 0)
        ' Advancing by the drawn height and resetting x leaves the cursor at the left edge below
        ' the footer.
        p.Currenty = p.Currenty + p.LastDrawTextHeight
        p.Currentx = 0
    End Sub
    Private Sub DrawContent(ByVal i As Integer, ByVal h As Single)
        Dim fnt As New Font("楷体_GB2312", 10)

        ' The first column gets the row number; the other twelve cells get an empty string,
        ' leaving blank boxes.
        p.DrawCell(CStr(i), colwidth(0), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        Dim content As String = ""

        p.DrawCell(content, colwidth(1), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)

        p.DrawCell(content, colwidth(2), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        p.DrawCell(content, colwidth(3), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)

        p.DrawCell(content, colwidth(4), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        p.DrawCell(content, colwidth(5), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)

        p.DrawCell(content, colwidth(6), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        p.DrawCell(content, colwidth(7), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)

        p.DrawCell(content, colwidth(8), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        p.DrawCell(content, colwidth(9), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)

        p.DrawCell(content, colwidth(10), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        p.DrawCell(content, colwidth(11), h, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        ' The last column uses border pattern "1111" where the cells before it use "1101".
        p.DrawCell(content, colwidth(12), h, fnt, Color.Black, "1111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
    End Sub
    Private Sub DrawTitle()
        Dim fnt As New Font("黑体", 18, FontStyle.Bold)
        Dim txt As String = "签到表"
        p.DrawText(txt, p.PaperPrintWidth, p.MeasureText(txt, fnt).Height, fnt, Color.Blue, System.Drawing.StringAlignment.Center, StringAlignment.Center, True, False, False, False, 0.0F, 0)
        ' Moves down 1.8 times the drawn title height, e.g. a title 10 units tall leaves 18 units
        ' before the header.
        p.NewRow(p.LastDrawTextHeight * 1.8)
    End Sub
    Private Sub DrawHeader()
        Dim fnt As New Font("宋体", 10)
        ' The header is two rows of 70 each; cells spanning both rows use h1 + h2 = 140.
        Dim h1 As Single = 70
        Dim h2 As Single = 70
        '''''''''''''''''''''表头第一行''''''''''''''''''''''''''''
        '''''''''''''第一列

        Dim curx As Single
        ' The top of the header is saved so the second header row can be placed exactly h1 below
        ' it.
        Dim cury As Single = p.Currenty
        Dim w As Single
        w = colwidth(0)
        p.DrawCell("序号", w, h1 + h2, fnt, Color.Black, "1101", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        '''''''''''''''''第二列

        w = colwidth(1)
        p.DrawCell("姓名", w, h1 + h2, fnt, Color.Black, "1111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)

        '''''''''''''''''第三列
        curx = p.Currentx
        ' Each date cell spans two data columns, e.g. colwidth(2) + colwidth(3) = 400, so the five
        ' date cells cover columns 2 to 11.
        w = colwidth(2) + colwidth(3)
        p.DrawCell("月   日第   次", w, h1, fnt, Color.Black, "0111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        w = colwidth(4) + colwidth(5)
        p.DrawCell("月   日第   次", w, h1, fnt, Color.Black, "0111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        w = colwidth(6) + colwidth(7)
        p.DrawCell("月   日第   次", w, h1, fnt, Color.Black, "0111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        w = colwidth(8) + colwidth(9)
        p.DrawCell("月   日第   次", w, h1, fnt, Color.Black, "0111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        w = colwidth(10) + colwidth(11)
        p.DrawCell("月   日第   次", w, h1, fnt, Color.Black, "0111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        '''''''''''''''''''最后一列:备注列

        w = colwidth(12)
        p.DrawCell("备注", w, h1 + h2, fnt, Color.Black, "1111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        '''''''''''''''''''''表头第二行''''''''''''''''''''''''''''
        p.Currenty = cury + h1
        p.Currentx = curx

        Dim k As Integer
        ' Draws one h2-high cell for each column from 2 through 12 with border pattern "1011".
        For k = 2 To 12
            w = colwidth(k)
            p.DrawCell("", w, h2, fnt, Color.Black, "1011", StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6.0F, Color.Transparent, Color.Black, 0)
        Next
        ' NewRow(h2) ends the header so the first data row starts below it.
        p.NewRow(h2)
    End Sub

    Private Sub p_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles p.HeaderFooterOut
        ' The page text is built from the event's arguments, e.g. curpage 2 and pages 5 give "第2页
        ' 共5页".
        p.PrintFooter("联系QQ：10000000", "第" & curpage & "页  共" & pages & "页", "", 0)

    End Sub

    Private Sub p_EndPrintToPrinter() Handles p.EndPrintToPrinter
        ' The form closes here only in immediate-print mode; in preview mode it stays open.
        If isimmediateprint = True Then
            Me.Close()
        End If
    End Sub
End Class
