''' <summary>
''' Three button handlers each set up a VBprinter.EasyReport with the same data source, four report
''' variables and the template file 普通报表2.mb from the application folder. They differ only in
''' output: Button1 opens the template for editing, Button2 prints the report, and Button3 renders
''' it to a string. Button3 then opens a job on p with NewDoc, draws titles and TextBox1's text, and
''' appends the report string. It must call NewPage before drawing more, then EndDoc to close the
''' job. The HeaderFooterOut handler stamps a page-count footer, and form load fills the products
''' table.
''' </summary>
Public Class AddEasyReportToVB2008Print
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim er As New VBprinter.EasyReport
        er.SetReportDataSource(Me.d1)
        er.SetReportVar("制表人", "张三")
        er.SetReportVar("联系邮箱", "contact@mail.example")
        er.SetReportVar("联系QQ", "10000000")
        er.SetReportVar("单位", "示例单位")
        er.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表2.mb")
        er.EditReport()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim er As New VBprinter.EasyReport
        er.SetReportDataSource(Me.d1)
        er.SetReportVar("制表人", "张三")
        er.SetReportVar("联系邮箱", "contact@mail.example")
        er.SetReportVar("联系QQ", "10000000")
        er.SetReportVar("单位", "示例单位")
        er.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表2.mb")
        er.IsShowProgess = False '不显示进度窗体
        ' The report is rendered to a string rather than printed so that AddReportByString can
        ' splice it into the separate print job opened below.
        Dim fstring As String = er.GetReportString(False)

        '先用VB2008Print组件的DrawTitle和DrawText打印文字，然后将EasyReport报表中的内容添加到末尾
        p.NewDoc()
        p.NewPage()
        p.DrawTitle("先用VB2008Print组件的DrawTitle和 DrawText打印文字", New Font("黑体", 18, FontStyle.Bold), Color.Red, 0)
        p.TextFont = New System.Drawing.Font("黑体", 12, FontStyle.Bold)
        p.DrawText(Me.TextBox1.Text, p.PaperPrintWidth, 0)
        ' Advancing by LastDrawTextHeight moves the next title below however many lines the
        ' textbox text wrapped to.
        p.NewRow(p.LastDrawTextHeight)
        p.DrawTitle("DrawText打印文字完成，下面将EasyReport组件中取得的报表添加到当前打印作业中（从新一页开始添加，但注意此时不需要调用NewPage函数，AddReportByString方法会自动以添加新页的方式添加）", New Font("黑体", 18, FontStyle.Bold), Color.Red, 0)
        p.AddReportByString(fstring) '从新一页开始添加，但注意此时不需要调用NewPage函数，AddReportByString方法会自动以添加新页的方式添加
        p.NewPage()
        p.DrawTitle("添加完成后，用调用NewPage函数后可再往当前打印作业后面添加新的内容，注意此时一定要使用NewPage函数", New Font("黑体", 18, FontStyle.Bold), Color.Red, 0)
        fstring = Nothing
        p.EndDoc()
    End Sub

    Private Sub AddEasyReportToVB2008Print_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The products table is filled at load, before any button handler reads report data.
        Me.产品TableAdapter.Fill(Me.NorthwindDataSet.产品)

    End Sub

    ''' <summary>
    ''' 定制打印文字
    ''' </summary>
    Private Sub p_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles p.HeaderFooterOut
        ' Only the middle argument carries text, so the footer shows just the page count, e.g.
        ' curpage 2 and pages 5 give 第2页 共5页.
        Me.p.PrintFooter("", "第" & curpage & "页 共" & pages & "页", "", 0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim er As New VBprinter.EasyReport
        er.SetReportDataSource(Me.d1)
        er.SetReportVar("制表人", "张三")
        er.SetReportVar("联系邮箱", "contact@mail.example")
        er.SetReportVar("联系QQ", "10000000")
        er.SetReportVar("单位", "示例单位")
        er.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表2.mb")
        er.PrintReport(False, True)
    End Sub
End Class
