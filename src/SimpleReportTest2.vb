''' <summary>
''' Loads the supplier table, then builds grid D2 by hand with 258 rows of text, button, image and
''' check-box columns. Each of the three buttons gives D1 or D2 to a VBprinter.SimpleReport with a
''' scheme file path in the application folder, and prints at once.
''' </summary>
Public Class SimpleReportTest2

    Private Sub SimpleReportTest2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '这行代码将数据加载到表“NorthwindDataSet.供应商”中。您可以根据需要移动或删除它。
        Me.供应商TableAdapter.Fill(Me.NorthwindDataSet.供应商)

        Dim 列数, 行数, 循环变量, 循环变量2 As Integer
        Dim 按钮列 As DataGridViewButtonColumn
        Dim 图片列 As DataGridViewImageColumn
        Dim 复选列 As DataGridViewCheckBoxColumn
        Dim 列 As DataGridViewColumn
        Dim 行 As DataGridViewRow
        Dim 单元格 As DataGridViewCell
        行数 = 258
        列数 = 2
        ' RowCount must be set before the loops below, which index rows 0 to 257.
        D2.ColumnCount = 列数
        D2.RowCount = 行数
        For 循环变量 = 0 To 列数 - 1
            列 = D2.Columns(循环变量)
            列.HeaderText = "第" & (循环变量 + 1) & "列"
        Next

        '增加按钮列
        按钮列 = New DataGridViewButtonColumn
        按钮列.HeaderText = "按钮列"
        按钮列.Visible = True
        按钮列.DefaultCellStyle.BackColor = Color.DarkGray
        ' The button column gets index 2, so Cells(2) in the next lines styles a button cell.
        D2.Columns.Add(按钮列)
        D2.Rows(2).Cells(2).Style.ForeColor = Color.Blue
        D2.Rows(2).Cells(2).Style.Font = New Font("华文行楷", 12, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)

        列数 = 3
        ' 列数 is now 3, so the loops also write a caption into the new button column.
        For 循环变量 = 0 To 列数 - 1
            列 = D2.Columns(循环变量)
            列.HeaderText = "第" & (循环变量 + 1) & "列"
        Next
        ' Fills 258 × 3 = 774 cells; row index 4, column index 1 gets "第5行 第2列".
        For 循环变量 = 0 To 行数 - 1
            行 = D2.Rows(循环变量)
            For 循环变量2 = 0 To 列数 - 1
                单元格 = 行.Cells(循环变量2)
                单元格.Value = "第" & (循环变量 + 1) & "行 第" & (循环变量2 + 1) & "列"
            Next
        Next
        D2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        D2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Overwrites the text the loop wrote into the first cell, so it must stay after the loop.
        D2.Rows(0).Cells(0).Value = "表格2"

        '建立图片列
        复选列 = New DataGridViewCheckBoxColumn
        图片列 = New DataGridViewImageColumn
        图片列.HeaderText = "图片框"
        图片列.Visible = True
        图片列.ImageLayout = DataGridViewImageCellLayout.Zoom
        ' The image column gets index 3; only rows 0 and 3 get a picture below.
        D2.Columns.Add(图片列)
        D2.Rows(0).Cells(3).Value = My.Resources.mybmp
        D2.Rows(3).Cells(3).Value = My.Resources.myico

        复选列.HeaderText = "复选框"
        复选列.Visible = True
        复选列.TrueValue = "YES"
        复选列.FalseValue = "NO"
        ' The check-box column gets index 4; "YES" shows as checked and "NO" as unchecked.
        D2.Columns.Add(复选列)
        D2.Rows(0).Cells(4).Value = "YES"
        D2.Rows(1).Cells(4).Value = "NO"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SR As New VBprinter.SimpleReport
        Dim s As String = My.Application.Info.DirectoryPath & "\第一个打印方案.yp"
        SR.SetReportDataSource(Me.D1)

        SR.IsImmediatePrint = True
        SR.IsImmediatePrintShowPrintDialog = True
        SR.Print(s, True, True, True)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim SR As New VBprinter.SimpleReport
        Dim s As String = My.Application.Info.DirectoryPath & "\第二个打印方案.yp"
        SR.SetReportDataSource(Me.D2)

        SR.IsImmediatePrint = True
        ' Unlike the other two buttons, this one prints without showing the print dialog.
        SR.IsImmediatePrintShowPrintDialog = False
        SR.Print(s, True, True, True)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim SR As New VBprinter.SimpleReport
        Dim s As String = My.Application.Info.DirectoryPath & "\第三个打印方案.yp"
        SR.SetReportDataSource(Me.D1)

        SR.IsImmediatePrint = True
        SR.IsImmediatePrintShowPrintDialog = True
        SR.Print(s, True, True, True)
    End Sub

End Class
