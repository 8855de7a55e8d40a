''' <summary>
''' Fills the 支票套打.mb report template with values from the form and passes it to
''' VBprinter.EasyReport, with one button per output mode. Each of the five handlers repeats the
''' same sequence. It rejects a je value of zero or less with a message box, creates a new
''' EasyReport and loads the template. It then binds six report variables from rq, je, yt, skr, bank
''' and zh. Finally it either opens the editor or calls PrintReport with its own four flags. No
''' state is shared between clicks, because every click builds a new report object.
''' </summary>
Public Class checkprint

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Zero and negative values both stop here, before any report object is created, so the
        ' template is never loaded for a value the message rejects.
        If je.Value <= 0 Then
            MsgBox("金额必须大于0")
            Exit Sub
        End If
        Dim reports As VBprinter.EasyReport
        reports = New VBprinter.EasyReport
        ' Variables are set only after the template is loaded, the same order every handler
        ' follows.
        reports.SetReportFile("支票套打.mb")

        ' .Date drops the time part of rq's value, so a value of 14:30 on a given day is passed as
        ' midnight of that day.
        reports.SetReportVar("日期", rq.Value.Date)
        reports.SetReportVar("金额", je.Value)
        reports.SetReportVar("用途", yt.Text)
        reports.SetReportVar("收款人", skr.Text)
        reports.SetReportVar("付款行名称", bank.Text)
        reports.SetReportVar("出票人账号", zh.Text)
        ' Opens the filled report for editing instead of printing; this is the only handler that
        ' calls EditReport.
        reports.EditReport()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If je.Value <= 0 Then
            MsgBox("金额必须大于0")
            Exit Sub
        End If
        Dim reports As VBprinter.EasyReport
        reports = New VBprinter.EasyReport
        reports.SetReportFile("支票套打.mb")

        reports.SetReportVar("日期", rq.Value.Date)
        reports.SetReportVar("金额", je.Value)
        reports.SetReportVar("用途", yt.Text)
        reports.SetReportVar("收款人", skr.Text)
        reports.SetReportVar("付款行名称", bank.Text)
        reports.SetReportVar("出票人账号", zh.Text)
        ' The four print handlers differ only in these Boolean arguments; this one passes False,
        ' False, False, True.
        reports.PrintReport(False, False, False, True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If je.Value <= 0 Then
            MsgBox("金额必须大于0")
            Exit Sub
        End If
        Dim reports As VBprinter.EasyReport
        reports = New VBprinter.EasyReport
        reports.SetReportFile("支票套打.mb")

        reports.SetReportVar("日期", rq.Value.Date)
        reports.SetReportVar("金额", je.Value)
        reports.SetReportVar("用途", yt.Text)
        reports.SetReportVar("收款人", skr.Text)
        reports.SetReportVar("付款行名称", bank.Text)
        reports.SetReportVar("出票人账号", zh.Text)
        ' Same as Button2 except that the first flag is True.
        reports.PrintReport(True, False, False, True)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If je.Value <= 0 Then
            MsgBox("金额必须大于0")
            Exit Sub
        End If
        Dim reports As VBprinter.EasyReport
        reports = New VBprinter.EasyReport
        reports.SetReportFile("支票套打.mb")

        reports.SetReportVar("日期", rq.Value.Date)
        reports.SetReportVar("金额", je.Value)
        reports.SetReportVar("用途", yt.Text)
        reports.SetReportVar("收款人", skr.Text)
        reports.SetReportVar("付款行名称", bank.Text)
        reports.SetReportVar("出票人账号", zh.Text)
        ' All four flags are True; Button5 differs from this only in the third flag.
        reports.PrintReport(True, True, True, True)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If je.Value <= 0 Then
            MsgBox("金额必须大于0")
            Exit Sub
        End If
        Dim reports As VBprinter.EasyReport
        reports = New VBprinter.EasyReport
        reports.SetReportFile("支票套打.mb")

        reports.SetReportVar("日期", rq.Value.Date)
        reports.SetReportVar("金额", je.Value)
        reports.SetReportVar("用途", yt.Text)
        reports.SetReportVar("收款人", skr.Text)
        reports.SetReportVar("付款行名称", bank.Text)
        reports.SetReportVar("出票人账号", zh.Text)
        ' Passes True, True, False, True.
        reports.PrintReport(True, True, False, True)
    End Sub
End Class
