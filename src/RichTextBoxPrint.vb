''' <summary>
''' Shows two RichTextBox controls loaded from RTF files beside the executable and lays them out for
''' printing through the myp component. The buttons set the shared printtype field and then ask myp
''' to redraw its preview, which raises PrintDocument. That handler reads printtype to choose
''' between DrawRichTextBox and DrawRichTextBoxAsBMP. Another button toggles the page units between
''' inches and millimetres, and the HeaderFooterOut handler writes a footer with the page count and
''' the current page.
''' </summary>
Public Class RichTextBoxPrint
    ''' <summary>
    ''' Chooses the drawing mode in myp_PrintDocument: 1 uses DrawRichTextBox, and any other value
    ''' uses DrawRichTextBoxAsBMP.
    ''' </summary>
    Dim printtype As Integer = 1

    '1:打印RichTextBox控件内容的实例
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        printtype = 1
        myp.InvalidatePreview() '刷新预览（激活PrintDocument事件）
    End Sub


    Private Sub myp_PrintDocument() Handles myp.PrintDocument


        myp.NewPage()
        Dim titleFont As New Font("黑体", 28, System.Drawing.FontStyle.Bold)
        Dim str As String = "RTF打印测试，连续打印输出2个RichTextBox控件的内容"
        ' The full printable width is the wrap limit, so a title that wraps gets a box tall enough
        ' for all of its lines.
        Dim height As Single = myp.MeasureText(str, titleFont, myp.PaperPrintWidth).Height
        myp.DrawText(str, myp.PaperPrintWidth, height, titleFont, Color.Black, StringAlignment.Center, StringAlignment.Center, True, False, False, False, 6, 6)
        ' Moves down 1.2 times the title's drawn height, which leaves a gap before the first
        ' RichTextBox.
        myp.NewRow(myp.LastDrawTextHeight * 1.2)

        '将RichTextBox打印到文档上,文本框的内容就打印上去了.
        '这个指令也会自己换行!不用再调用NewRow()
        If printtype = 1 Then
            myp.DrawRichTextBox(r1)
            myp.DrawRichTextBox(R2)
            '注意是连续打印 表格不会分开
        Else
            '这个指令可以解决中分页问题+表格不被分开
            myp.DrawRichTextBoxAsBMP(r1)
            myp.DrawRichTextBoxAsBMP(R2)
        End If

        myp.DrawText("打印RichTextBox控件的内容后接下去可以打印的内容")

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only inches and millimetres are toggled; any other unit is left as it is.
        If myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Inch Then
            myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        ElseIf myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter Then
            myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Inch
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        printtype = 0
        myp.InvalidatePreview() '刷新预览（激活PrintDocument事件）
    End Sub

    Private Sub RichTextBoxPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim path As String
        path = Application.ExecutablePath  '获取当前应用程序文件的路径
        path = My.Computer.FileSystem.GetParentPath(path) '从文件路径中获取文件夹的部分
        ' If a file is missing or unreadable, the exception is ignored and the form still opens. A
        ' box whose load failed stays cleared, and R2 is not loaded at all if r1 fails.
        Try
            r1.Clear()
            r1.LoadFile(path & "\rtf1.rtf")
            R2.Clear()
            R2.LoadFile(path & "\rtf2.rtf")
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub myp_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles myp.HeaderFooterOut
        ' The pages and curpage values come from the event and fill the "共…页 第…页" text, and the
        ' print time is taken when the footer is drawn.
        myp.PrintFooter("样例单位", "共" & pages & "页 第" & curpage & "页", "打印时间：" & Now.ToString, 0)
    End Sub

End Class
