Public Class Form25
    ''' <summary>
    ''' Each click builds a new report over d1, sets four named text variables, and points it at the
    ''' .mb template in the application's directory before opening it for editing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim report As New VBprinter.EasyReport
        report.SetReportDataSource(Me.d1)
        report.SetReportVar("制表人", "张三")
        report.SetReportVar("联系邮箱", "zhangsan@mail.example")
        report.SetReportVar("联系QQ", "10000001")
        report.SetReportVar("单位", "示例研究单位")
        report.SetReportFile(My.Application.Info.DirectoryPath & "\多栏报表.mb")
        report.EditReport()
    End Sub

    ''' <summary>
    ''' Same setup as Button1, so the edited template and printed output share data and variables;
    ''' only the final call differs, passing four fixed flags to PrintReport.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim report As New VBprinter.EasyReport
        report.SetReportDataSource(Me.d1)
        report.SetReportVar("制表人", "张三")
        report.SetReportVar("联系邮箱", "zhangsan@mail.example")
        report.SetReportVar("联系QQ", "10000001")
        report.SetReportVar("单位", "示例研究单位")
        report.SetReportFile(My.Application.Info.DirectoryPath & "\多栏报表.mb")
        report.PrintReport(False, False, False, True)
    End Sub

    Private Sub Form25_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the 产品 table of NorthwindDataSet when the form loads.
        Me.产品TableAdapter.Fill(Me.NorthwindDataSet.产品)

    End Sub
End Class
