' Loads the customer table into the grid D1 and prints it on a paper size typed in millimetres,
' through two separate print components. The myp path builds a PaperSize and lays out the grid,
' either directly in Button4 between NewDoc and EndDoc, or in the PrintDocument handler after
' Button1 invalidates the preview. Page headers and footers come from the HeaderFooterOut handler.
' Button2 hands the same sizes to DgVprint1 as properties instead.
Imports System.Drawing.Printing

Public Class printpapersize
    Dim printtype As Integer

    Private Sub printpapersize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '这行代码将数据加载到表“NorthwindDataSet.客户”中。您可以根据需要移动或删除它。
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        D1.DataSource = NorthwindDataSet.客户
        ' Column indices are zero-based, so these styles go to the second and fourth grid columns;
        ' the customer table must supply at least four columns.
        D1.Columns(1).HeaderCell.Style.ForeColor = Color.Red
        Dim ff As FontStyle = FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout  '开始设置标题单元格的字体。注意：只能用Format事件来为各单元格自行设置字体
        D1.Columns(1).HeaderCell.Style.BackColor = Color.Blue
        D1.Columns(1).HeaderCell.Style.Font = New Font("黑体", 13, ff)
        D1.Columns(3).HeaderCell.Style.BackColor = Color.Red


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myp.InvalidatePreview()
    End Sub

    Private Sub myp_PrintDocument() Handles myp.PrintDocument


        ' PaperSize measures width and height in hundredths of an inch, so each converted
        ' millimetre value is scaled by 100 and narrowed to Integer for the constructor.
        Dim mypp As New System.Drawing.Printing.PaperSize("自定义纸张大小", myp.ConvertMmToInch(Val(TextBox1.Text)) * 100, myp.ConvertMmToInch(Val(TextBox2.Text)) * 100)


        ' The flag is True only when RadioButton1 is unchecked, matching Button2, where that same
        ' case sets PaperLandscape.
        myp.NewPage(mypp, IIf(RadioButton1.Checked, False, True))
        myp.PrintDGV(D1, "使用自定义大小的纸张打印DataGridView演示", New Font("黑体", 18), "", Nothing, StringAlignment.Center, "1111", True, False, Nothing, "", "", "", Nothing, "", "", "", 6.0!, True, True, 0, 0, False, Nothing, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        myp.NewDoc()

        Dim mypp As New System.Drawing.Printing.PaperSize("自定义纸张大小", myp.ConvertMmToInch(Val(TextBox1.Text)) * 100, myp.ConvertMmToInch(Val(TextBox2.Text)) * 100)


        myp.NewPage(mypp, IIf(RadioButton1.Checked, False, True))
        myp.PrintDGV(D1, "使用自定义大小的纸张打印DataGridView演示", New Font("黑体", 18), "", Nothing, StringAlignment.Center, "1111", True, False, Nothing, "", "", "", Nothing, "", "", "", 6.0!, True, True, 0, 0, False, Nothing, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center, StringAlignment.Center)
        myp.EndDoc()
    End Sub

    Private Sub myp_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles myp.HeaderFooterOut
        myp.PrintHeader("联系邮箱：demo@mail.example", "", "", 0)
        ' For curpage 2 of 5 pages this yields "第2 共 5 页".
        myp.PrintFooter("", "第" & curpage & " " & "共" & " " & pages & " 页", "", 0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        DgVprint1.MainTitle = "使用自定义大小的纸张打印DataGridView演示"
        If RadioButton1.Checked Then
            DgVprint1.PaperLandscape = False
        Else
            DgVprint1.PaperLandscape = True
        End If
        DgVprint1.IsShowMessageIfPrinterNotSupportPaper = False
        DgVprint1.PaperKind = PaperKind.Custom
        DgVprint1.PaperName = "我的自定义纸张"
        ' Val, as in the other two methods, yields 0 for empty or non-numeric text.
        DgVprint1.PaperWidth = Val(TextBox1.Text)
        DgVprint1.PaperHeight = Val(TextBox2.Text)

        DgVprint1.Print(D1, True)

    End Sub

End Class
