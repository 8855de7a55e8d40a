' Fills the customer table, binds it to the grid and renders it through myp as a paged printout,
' with a preview that is refreshed on load and on the button. Each print pass starts a page, draws
' the titles, header text and column header, then draws grid rows one at a time. After each row it
' checks whether the next row plus the footer still fits; if not, it draws the footer, starts a
' new page and flags the header for redrawing. The footer height is measured once and passed to
' every PrintFooter call.
Imports System.Drawing.Printing
Public Class Form13

    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '这行代码将数据加载到表“NorthwindDataSet.客户”中。您可以根据需要移动或删除它。
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        ' Bound after Fill so the grid has rows before columns are sized and the preview is built.
        dgv1.DataSource = Me.NorthwindDataSet.客户
        Me.dgv1.AutoResizeColumns() '最简单的自动调整列宽度的方法。只需要调用此函数即可。
        Me.myp.InvalidatePreview() '这一句是刷新myp的打印预览内容。
    End Sub 'Form13_Load

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Rebuilds the preview so edited titles, footer text or the checkbox take effect.
        Me.myp.InvalidatePreview() '这一句是刷新打印预览内容 
    End Sub 'Button1_Click

    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        myp.NewPage()
        '////////////////////////////////////////////////////////
        Dim fnt As New System.Drawing.Font("宋体", 10) '打印时的字体。
        Dim MemHeight As Single '计算用的表尾的高度
        Dim MemStr As String '计算用的表尾文字。
        ' Starts True so the first page gets a header; set True again after each page break.
        Dim IsPrintHeader As Boolean = True  '标记是否需要打印表格头
        MemStr = Microsoft.VisualBasic.Trim(dgvfooter.Text)
        ' Measured once at the full print width, so the same footer space is reserved on every
        ' page.
        MemHeight = myp.MeasureText(MemStr, fnt, myp.PaperPrintWidth).Height
        Dim NextRowHeight As Single '下一行的高度
        Dim i As Integer
        ' With zero rows the loop is skipped: no header is drawn, only the final footer.
        For i = 0 To dgv1.RowCount - 1
            If IsPrintHeader Then
                PrintHeader()
                IsPrintHeader = False
            End If
            myp.DrawDGVRow(dgv1, i, CheckBox1.Checked, True, "1111", 6)  '仅仅对一行进行处理。
            '打印一行完毕。在此处测量加上下一行和表尾是否超出本页，如果超出了，就先打印表尾，然后换页重新开始。

            If i <> dgv1.RowCount - 1 Then
                NextRowHeight = dgv1.Rows.Item(i + 1).Height
                ' Converted with ConvFromDisplay before being added to the footer height.
                NextRowHeight = myp.ConvFromDisplay(NextRowHeight, False)
                ' E.g. footer 20 plus next row 25 asks IsNewPage about 45 units.
                If myp.IsNewPage(MemHeight + NextRowHeight, False, False) Then
                    PrintFooter(MemStr, fnt, MemHeight)
                    myp.NewPage()
                    IsPrintHeader = True
                End If
            End If
        Next

        PrintFooter(MemStr, fnt, MemHeight)
        fnt.Dispose()
    End Sub 'myp_PrintDocument

    Private Sub PrintHeader()
        myp.Currentx = 0
        If Microsoft.VisualBasic.Trim(Me.maintitle.Text) <> "" Then
            Dim fnt As New System.Drawing.Font("黑体", 18, System.Drawing.FontStyle.Bold)
            Dim tempsize As System.Drawing.SizeF = myp.MeasureText(Me.maintitle.Text, fnt, myp.PaperPrintWidth)
            myp.DrawText(Me.maintitle.Text, myp.PaperPrintWidth, tempsize.Height, fnt, System.Drawing.Color.Blue, StringAlignment.Center, StringAlignment.Center, True, False, False, False, 0, 0)
            ' The gap below the title is 1.6 times its drawn height, e.g. 30 gives 48.
            myp.NewRow(myp.LastDrawTextHeight * 1.6)
            fnt.Dispose()
        End If
        If Trim(subtitle.Text) <> "" Then
            Dim fnt As New Font("华文行楷", 13)
            Dim tempsize As SizeF = myp.MeasureText(Me.subtitle.Text, fnt, myp.PaperPrintWidth)
            myp.DrawText(Me.subtitle.Text, myp.PaperPrintWidth, tempsize.Height, fnt, Color.Blue, StringAlignment.Center, StringAlignment.Center, True, False, False, False, 0, 0)
            myp.NewRow(myp.LastDrawTextHeight * 1.3)
            fnt.Dispose()
        End If
        '//////////////////////////////////
        '以上是标题。下面是表头，一般在表头，单位，日期，填表人，查表人等指标。然后另起一行开始绘制表格。
        If Trim(Me.dgvheader.Text) <> "" Then
            Dim fnt As New Font("宋体", 11)
            Dim tempsize As SizeF = myp.MeasureText(Me.dgvheader.Text, fnt, myp.PaperPrintWidth)
            myp.DrawText(Me.dgvheader.Text, myp.PaperPrintWidth, tempsize.Height, fnt, Color.Blue, StringAlignment.Near, StringAlignment.Center, True, False, False, False, 0, 0)
            myp.NewRow(myp.LastDrawTextHeight * 1.2)
            fnt.Dispose()
        End If
        '///////////////////////////////////////////////////////////////////////////////////////
        myp.DrawDGVHeader(dgv1, CheckBox1.Checked, True, "1111", 6)
    End Sub 'PrintHeader

    Private Sub PrintFooter(ByVal txt As String, ByVal txtfont As Font, ByVal hh As Single)
        ' Draws at the height hh measured in myp_PrintDocument.
        myp.DrawText(dgvfooter.Text, myp.PaperPrintWidth, hh, txtfont, Color.Blue, StringAlignment.Near, StringAlignment.Center, True, False, False, False, 0, 0)
    End Sub 'PrintFooter

    Private Sub myp_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles myp.HeaderFooterOut
        ' For page 3 of 5 this builds "第3页 共5页".
        myp.PrintFooter("", "第" & curpage & "页" & " 共" & pages & "页", Now, 0)
    End Sub 'myp_HeaderFooterOut
End Class 'Form13
