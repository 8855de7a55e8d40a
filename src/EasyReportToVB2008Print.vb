' Loads product rows when the form opens and offers three ways to produce a report from the same
' data: open the report designer, print directly, or render the report to a string and load it
' into the form's print control p. Every button handler builds a new EasyReport, binds d1 as its
' data source, sets the same four header/footer variables and points at the report file beside the
' executable before acting. While printing, p raises HeaderFooterOut, whose handler writes a
' footer.
Imports VBprinter
Public Class EasyReportToVB2008Print
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim eas As New EasyReport ' 声明Easyreport对象
        eas.SetReportDataSource(Me.d1) ' 设置数据源为本窗体上的控件
        eas.SetReportVar("制表人", "norteria") ' 设置报表中的变量，显示在报表的页眉页脚部分
        eas.SetReportVar("联系邮箱", "contact@mail.example")
        eas.SetReportVar("联系QQ", "100000001")
        eas.SetReportVar("单位", "altevan")
        eas.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") ' 指定报表文件
        eas.EditReport() ' 进入报表编辑状态
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim eas As New EasyReport ' 声明Easyreport对象
        ' Only the direct-print path turns on this dialog option.
        eas.IsUseAPIprintDialog = True
        eas.SetReportDataSource(Me.d1) ' 设置数据源为本窗体上的控件
        eas.SetReportVar("制表人", "norteria") ' 设置报表中的变量，显示在报表的页眉页脚部分
        eas.SetReportVar("联系邮箱", "contact@mail.example")
        eas.SetReportVar("联系QQ", "100000001")
        eas.SetReportVar("单位", "altevan")
        eas.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") ' 指定报表文件
        eas.PrintReport(False, False, False, True) ' 打印报表
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim eas As New VBprinter.EasyReport ' 声明Easyreport对象
        eas.SetReportDataSource(Me.d1) ' 设置数据源为本窗体上的控件
        eas.SetReportVar("制表人", "norteria") ' 设置报表中的变量，显示在报表的页眉页脚部分
        eas.SetReportVar("联系邮箱", "contact@mail.example")
        eas.SetReportVar("联系QQ", "100000001")
        eas.SetReportVar("单位", "altevan")
        eas.SetReportFile(My.Application.Info.DirectoryPath & "\普通报表.mb") ' 指定报表文件
        eas.IsShowProgess = False
        ' The string reflects the data source, variables and file set above, so they must be set
        ' before this call.
        Dim s As String = eas.GetReportString(False) '取得报表字符串，字符串中包含报表中的所有内容
        Me.p.OpenReportByString(s, False) '将报表字符串导入打印控件中
        s = Nothing
    End Sub


    Private Sub EasyReportToVB2008Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs at load, so the product table is filled before any button can be clicked.
        Me.产品TableAdapter.Fill(Me.NorthwindDataSet.产品)

    End Sub

    ''' <summary>
    ''' The footer arguments are fixed, so every page gets the same footer whatever pages and
    ''' curpage hold.
    ''' </summary>
    Private Sub p_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles p.HeaderFooterOut
        '设置页眉页脚
        Me.p.PrintFooter("大跃进艱吉期国戟地", "dkkf", "dkkd", DragAlignment.Left)
    End Sub
End Class
