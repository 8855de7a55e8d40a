''' <summary>
''' Fills grid d1 with five named rows of random scores when the form loads, then draws them as a
''' chart on each button click. The click sets the shared chart object's style, title and 2D/3D mode
''' from the radio buttons and checkbox, binds the grid, and renders into a new bitmap the size of
''' PictureBox1. If no radio button is checked, the style and title from the previous click carry
''' over.
''' </summary>
Public Class ChartletTobmp
    Dim mychart As New VBprinter.Chartlet '实例化Chartlet对象

    Private Sub ChartletTobmp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d1.RowCount = 6 '增加行计数器

        '生成数据列表信息'
        d1.Rows(0).Cells(0).Value = "张三" '第一列的内容
        Randomize()

        Dim i As Integer
        ' Column 0 holds the name, so scores start at column 1.
        For i = 1 To d1.ColumnCount - 1
            ' Rnd returns a value in [0, 1), so rounding gives whole numbers 0 to 100, e.g. 0.996
            ' × 100 = 99.6 becomes 100.
            d1.Rows(0).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next

        d1.Rows(1).Cells(0).Value = "李四"
        For i = 1 To d1.ColumnCount - 1
            d1.Rows(1).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next

        d1.Rows(2).Cells(0).Value = "王五"
        For i = 1 To d1.ColumnCount - 1
            Randomize()
            d1.Rows(2).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next

        d1.Rows(3).Cells(0).Value = "麻六"
        Randomize()
        For i = 1 To d1.ColumnCount - 1
            d1.Rows(3).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next

        d1.Rows(4).Cells(0).Value = "小七"
        Randomize()
        For i = 1 To d1.ColumnCount - 1
            d1.Rows(4).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '绑定图表分析样式'
        If RadioButton1.Checked = True Then '柱型图
            mychart.AppearanceStyle = VBprinter.Chartlet.AppearanceStyles.Column
            mychart.ChartTitle.Text = "柱状图打印测试"
        ElseIf RadioButton2.Checked = True Then  '饼图
            mychart.AppearanceStyle = VBprinter.Chartlet.AppearanceStyles.Pie
            mychart.ChartTitle.Text = "饼图打印测试"
        ElseIf RadioButton3.Checked = True Then '折线图
            mychart.AppearanceStyle = VBprinter.Chartlet.AppearanceStyles.Line
            mychart.ChartTitle.Text = "折线图打印测试"
        End If


        If CheckBox1.Checked = True Then  '3D
            mychart.ChartTitle.Text = mychart.ChartTitle.Text & "(3D效果)"
            mychart.Dimension = VBprinter.Chartlet.ChartDimensions.Dimensions3D
        Else
            mychart.Dimension = VBprinter.Chartlet.ChartDimensions.Dimensions2D
        End If
        mychart.YLabels.UnitText = "分数"

        mychart.BindChartData(d1) '绑定图表数据

        '创建一个位图并从中获取Graphics句柄
        Dim bmp As New System.Drawing.Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' With a 300-pixel-wide box the chart spans x = 10 to 300, leaving a margin only at the
        ' left and top.
        mychart.Render(g, New Rectangle(10, 10, PictureBox1.Width - 10, PictureBox1.Height - 10))
        g.Dispose()
        ' Frees the previous click's bitmap before it is replaced.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = bmp
        bmp = Nothing

    End Sub
End Class
