Imports VBprinter

Public Class SimpleReportTest4
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim s1 As VBprinter.SimpleReport
        Dim smotif As String
        s1 = New VBprinter.SimpleReport
        smotif = My.Application.Info.DirectoryPath & "\第六个打印方案.yp"
        s1.SetReportDataSource(Me.d1)

        s1.IsImmediatePrint = False
        s1.Print(smotif, True, True, True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim s1 As VBprinter.SimpleReport
        Dim smotif As String
        s1 = New VBprinter.SimpleReport
        smotif = My.Application.Info.DirectoryPath & "\第六个打印方案.yp"
        s1.SetReportDataSource(Me.d1)
        ' PrintSimpleReport runs between NewDoc and EndDoc, so the report becomes part of p's
        ' document.
        p.NewDoc()
        p.PrintSimpleReport(smotif, s1)
        p.EndDoc()
    End Sub

    Private Sub SimpleReportTest4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.产品TableAdapter.Fill(Me.NorthwindDataSet.产品)

    End Sub
    ' 页脚要打印时应写在事件中
    Private Sub p_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles p.HeaderFooterOut
        ' For curpage 2 and pages 5, the footer text reads "第2页 共5页".
        p.PrintFooter("ixvitix", "第" & curpage & "页" & " " & "共" & pages & "页", "", 0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        p.NewDoc()
        p.NewPage()
        p.DrawText("先直接用VB2008Print组件的PrintDGV方法打印DataGridView的内容，然后再把SimpleReport组件打印内容添加到此表中，在此种打印方式下，您最好不要在SimpleReport报表的页眉与页脚使用使用页码与总页数，而应像本演示一样处理，这样在页眉与页脚中显示的页码与总页数才是正确的。", New Font("黑体", 12), Color.Blue, 0)
        ' This moves down by the height of the text just drawn, so the grid starts below it.
        p.NewRow(p.LastDrawTextHeight)
        p.PrintDGV(Me.d1, "直接用VB2008Print组件打印DataGridView", New Font("黑体", 20, FontStyle.Bold), StringAlignment.Center, Nothing)
        p.DrawText("PrintDGV方法打印完毕，从下一页开始显示SimpleReport组件默认打印方案的内容")
        Dim s1 As VBprinter.SimpleReport
        Dim smotif As String
        s1 = New VBprinter.SimpleReport
        smotif = My.Application.Info.DirectoryPath & "\第六个打印方案.yp"

        s1.SetReportDataSource(Me.d1)
        ' The report goes into the same document as the grid, so p's page totals cover both.
        p.PrintSimpleReport(smotif, s1)
        p.NewPage()
        p.DrawText("打印完SimpleReport方法后，您需要调用NewPage函数创建新页，再在新页中打印其他内容。请注意看，SimpleReport组件中打印的报表内容的纸张与页边距都是独立的。")
        p.EndDoc()
    End Sub
End Class
