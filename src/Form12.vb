' Lays out a multi-page salary table through the print component p when the form loads, placing
' everything by moving p's Currentx/Currenty cursor. Form12_Load fills colwidth, which DrawHeader
' and DrawContent both read so header and body columns line up, then draws 101 body rows. Page
' breaks are made by the loop itself: at each one it draws the table footer, starts a page, and
' repeats the title and three-tier header. Page numbers come separately from the HeaderFooterOut
' event.
Imports VBprinter
Public Class Form12

    ''' <summary>
    ''' Has no body; the document is built entirely in Form12_Load.
    ''' </summary>
    Private Sub p_PrintDocument() Handles p.PrintDocument

    End Sub
    ''' <summary>
    ''' Nineteen column widths in pixels (indices 0 to 18, 2590 in total); header group widths are
    ''' sums of these, e.g. columns 0 to 3 give 100 + 220 + 100 + 150 = 570.
    ''' </summary>
    Dim colwidth(18) As Single
    Private Sub Form12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        p.PageUnits = VB2008Print.PageExportUnit.Pixel
        colwidth(0) = 100
        colwidth(1) = 220
        colwidth(2) = 100
        colwidth(3) = 150
        colwidth(4) = 100
        colwidth(5) = 160
        colwidth(6) = 170
        colwidth(7) = 180
        colwidth(8) = 100
        colwidth(9) = 160
        colwidth(10) = 100
        colwidth(11) = 160
        colwidth(12) = 100
        colwidth(13) = 100
        colwidth(14) = 100
        colwidth(15) = 160
        colwidth(16) = 100
        colwidth(17) = 160
        colwidth(18) = 170

        ' Breaks are decided by the loop below rather than by p, so the footer and repeated
        ' headings can be drawn around each break.
        p.IsNeedCheckNewPage = False
        ' Printing.Margins takes left, right, top, bottom in that order.
        p.PaperMargins = New Printing.Margins(200, 100, 200, 100)
        p.NewDoc()
        p.NewPage(Printing.PaperKind.A4, True)

        Dim fnt As Font
        Dim fh As Single
        Dim footer As String = "制表：norteria             示范工程公司(注意到没,这是表尾的内容,每页都会重复打印哦)"

        fnt = New Font("华文行楷", 13)
        ' Measured once, then reserved in every break test in the loop.
        fh = p.MeasureText(footer, fnt, p.PaperPrintWidth).Height

        Dim h As Single
        Dim rowscount As Integer = 100
        DrawTitle()
        DrawHeader()
        h = 60
        ' Runs 101 times because the bound is inclusive, numbering rows 1 to 101.
        For i As Integer = 0 To rowscount
            DrawContent(i + 1, h)
            ' DrawCell only moves the cursor across, so the row is advanced by hand and x goes
            ' back to the left edge.
            p.Currenty = p.Currenty + h
            p.Currentx = 0
            ' The last row always gets the footer; otherwise a page ends when p.IsNewPage reports
            ' that one more 60-high row plus the footer height would not fit.
            If i = rowscount Then
                DrawFooter(footer, fnt, fh)
            ElseIf p.IsNewPage(h + fh) Then
                DrawFooter(footer, fnt, fh)
                p.NewPage(Printing.PaperKind.A4, True)
                DrawTitle()
                DrawHeader()
            End If
        Next

        p.NewRow(20)
        ' The closing line has no row check of its own, so the automatic one moves it to a new
        ' page when the last page is full.
        p.IsNeedCheckNewPage = True
        p.DrawText("联系邮箱：user@mail.example  QQ：10000001(这里的内容只有表格最后一页的尾部打印一次哦)", p.PaperPrintWidth, New Font("宋体", 13), 0)

        p.EndDoc()
    End Sub
    ''' <summary>
    ''' Draws txt in a box of height h at the cursor, then moves down by the height actually drawn.
    ''' </summary>
    Private Sub DrawFooter(ByVal txt As String, ByVal fnt As Font, ByVal h As Single)
        p.DrawText(txt, p.PaperPrintWidth, h, fnt, , StringAlignment.Near)
        p.Currenty = p.Currenty + p.LastDrawTextHeight
        p.Currentx = 0
    End Sub
    ''' <summary>
    ''' Column 0 holds the row number, column 1 the number with a suffix, the rest a fixed
    ''' placeholder; the last cell takes "1111" unlike the others, and a font is created and
    ''' disposed on each call.
    ''' </summary>
    Private Sub DrawContent(ByVal i As Integer, ByVal h As Single)
        Dim fnt As Font
        fnt = New Font("楷体_GB2312", 10)
        p.DrawCell(i, colwidth(0), h, fnt, , "1101")
        p.DrawCell(i & "部门", colwidth(1), h, fnt, , "1101")
        Dim t As String = "内容"
        p.DrawCell(t, colwidth(2), h, fnt, , "1101")
        p.DrawCell(t, colwidth(3), h, fnt, , "1101")
        p.DrawCell(t, colwidth(4), h, fnt, , "1101")
        p.DrawCell(t, colwidth(5), h, fnt, , "1101")
        p.DrawCell(t, colwidth(6), h, fnt, , "1101")
        p.DrawCell(t, colwidth(7), h, fnt, , "1101")
        p.DrawCell(t, colwidth(8), h, fnt, , "1101")
        p.DrawCell(t, colwidth(9), h, fnt, , "1101")
        p.DrawCell(t, colwidth(10), h, fnt, , "1101")
        p.DrawCell(t, colwidth(11), h, fnt, , "1101")
        p.DrawCell(t, colwidth(12), h, fnt, , "1101")
        p.DrawCell(t, colwidth(13), h, fnt, , "1101")
        p.DrawCell(t, colwidth(14), h, fnt, , "1101")
        p.DrawCell(t, colwidth(15), h, fnt, , "1101")
        p.DrawCell(t, colwidth(16), h, fnt, , "1101")
        p.DrawCell(t, colwidth(17), h, fnt, , "1101")
        p.DrawCell(t, colwidth(18), h, fnt, , "1111")
        fnt.Dispose()
    End Sub
    ''' <summary>
    ''' Called at the top of every page; each line is followed by a gap of 1.8 or 1.5 times its
    ''' drawn height.
    ''' </summary>
    Private Sub DrawTitle()
        Dim fnt As Font
        fnt = New Font("黑体", 18, FontStyle.Bold)
        Dim head As String = "自定义方式打印，复杂表头，每页都可以打印页眉与页脚，很灵活哦，换页效果也很好哦"
        p.DrawText(head, p.PaperPrintWidth, p.MeasureText(head, fnt).Height, fnt, Color.Blue)
        p.NewRow(p.LastDrawTextHeight * 1.8)
        fnt.Dispose()

        fnt = New Font("宋体", 12, FontStyle.Bold)
        head = "这里可以打印表头等内容,内容多于一行也会自动换行的"
        p.DrawText(head, p.PaperPrintWidth, p.MeasureText(head, fnt).Height, fnt, , StringAlignment.Near)
        p.NewRow(p.LastDrawTextHeight * 1.5)
        fnt.Dispose()
    End Sub
    Private Sub DrawHeader()
        Dim fnt As Font
        fnt = New Font("宋体", 10)
        ' Three tiers of 60 make the header 180 high; column 4 spans all three.
        Dim th1, th2, th3 As Single
        th1 = 60
        th2 = 60
        th3 = 60
        Dim w As Single
        Dim y, x As Single

        ' Keeps the header's top so the second tier can start at y + th1.
        y = p.Currenty
        w = colwidth(0) + colwidth(1) + colwidth(2) + colwidth(3)
        p.DrawCell("职员信息", w, th1, fnt, , "1101")

        w = colwidth(4)
        p.DrawCell("出勤合计", w, th1 + th2 + th3, fnt, , "1111")

        w = colwidth(5) + colwidth(6) + colwidth(7) + colwidth(8) + colwidth(9) + colwidth(10) + colwidth(11) + colwidth(12) + colwidth(13) + colwidth(14) + colwidth(15) + colwidth(16) + colwidth(17) + colwidth(18)
        p.DrawCell("各种工资", w, th1, fnt, , "0111")

        '=======================================================================
        p.Currenty = y + th1
        p.Currentx = 0
        w = colwidth(0)
        p.DrawCell("部门号", w, th2 + th3, fnt, , "1001")
        w = colwidth(1)
        p.DrawCell("部门名", w, th2 + th3, fnt, , "1001")
        w = colwidth(2)
        p.DrawCell("在册人数", w, th2 + th3, fnt, , "1001")
        w = colwidth(3)
        p.DrawCell("工资标准", w, th2 + th3, fnt, , "1001")

        w = colwidth(4)
        ' Blank full-height cell drawn only to move the x cursor past column 4, which the top tier
        ' already drew.
        p.DrawCell("", w, th1 + th2 + th3, fnt, , "0000")

        w = colwidth(5)
        p.DrawCell("岗位工资", w, th2 + th3, fnt, , "1001")
        w = colwidth(6)
        p.DrawCell("协议工资", w, th2 + th3, fnt, , "1001")
        w = colwidth(7)
        p.DrawCell("其他工资", w, th2 + th3, fnt, , "1001")

        ' Each grouped heading: remember x and y, draw the group over its subcolumns at height
        ' th2, return to x one tier lower for the subheadings, then restore y so the next group
        ' starts on the same tier with x already past them; 计件工资 is 100 + 160 = 260 wide.
        x = p.Currentx
        y = p.Currenty
        w = colwidth(8) + colwidth(9)
        p.DrawCell("计件工资", w, th2, fnt, , "1001")

        p.Currentx = x
        p.Currenty = y + th2
        w = colwidth(8)
        p.DrawCell("分数", w, th3, fnt, , "1001")
        w = colwidth(9)
        p.DrawCell("工资", w, th3, fnt, , "1001")

        p.Currenty = y
        x = p.Currentx
        y = p.Currenty
        w = colwidth(10) + colwidth(11)
        p.DrawCell("加班工资", w, th2, fnt, , "1001")

        p.Currentx = x
        p.Currenty = y + th2
        w = colwidth(10)
        p.DrawCell("天数", w, th3, fnt, , "1001")
        w = colwidth(11)
        p.DrawCell("工资", w, th3, fnt, , "1001")

        p.Currenty = y
        x = p.Currentx
        y = p.Currenty
        w = colwidth(12) + colwidth(13) + colwidth(14) + colwidth(15)
        p.DrawCell("劳保工资", w, th2, fnt, , "1001")

        p.Currentx = x
        p.Currenty = y + th2
        w = colwidth(12)
        p.DrawCell("工数", w, th3, fnt, , "1001")
        w = colwidth(13)
        p.DrawCell("名", w, th3, fnt, , "1001")
        w = colwidth(14)
        p.DrawCell("%率", w, th3, fnt, , "1001")
        w = colwidth(15)
        p.DrawCell("工资", w, th3, fnt, , "1001")

        p.Currenty = y
        x = p.Currentx
        y = p.Currenty
        w = colwidth(16) + colwidth(17)
        p.DrawCell("例假工资", w, th2, fnt, , "1001")

        p.Currentx = x
        p.Currenty = y + th2
        w = colwidth(16)
        p.DrawCell("工数", w, th3, fnt, , "1001")
        w = colwidth(17)
        p.DrawCell("工资", w, th3, fnt, , "1001")

        p.Currenty = y
        w = colwidth(18)
        p.DrawCell("培训工资", w, th2 + th3, fnt, , "1011")
        ' y is the second tier's top here, so moving down th2 + th3 puts the first body row 180
        ' below the header's top.
        p.NewRow(th2 + th3)
        fnt.Dispose()
    End Sub

    ''' <summary>
    ''' Prints the per-page footer with the current page and page total, apart from the table footer
    ''' that DrawFooter draws.
    ''' </summary>
    Private Sub p_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles p.HeaderFooterOut
        p.PrintFooter("联系QQ：10000001", "第" & curpage & "页  共" & pages & "页")
    End Sub
End Class
