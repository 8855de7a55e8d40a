' Fills two grids with random scores and prints them through myp. The load handler seeds the data.
' The button refreshes the preview. The PrintDocument handler lays out one page: a heading, the d1
' table, then a chart of d1, a caption and a chart of d2. Each chart uses the chart style picked
' by the form's controls.
Imports VBprinter
Public Class Form18
    ''' <summary>
    ''' The chart object persists across prints, so its style, title and bound data carry over from
    ''' one PrintDocument call to the next.
    ''' </summary>
    Dim mychart As New Chartlet

    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.d1.RowCount = 6
        Me.d1.Rows(0).Cells(0).Value = "张三"
        Randomize()
        For i = 1 To Me.d1.ColumnCount - 1
            ' Rnd returns values from 0 up to but not including 1, so each score rounds to a whole
            ' number from 0 to 100; 99.6 becomes 100.
            Me.d1.Rows(0).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next

        Me.d1.Rows(1).Cells(0).Value = "李四"
        For i = 1 To Me.d1.ColumnCount - 1
            Me.d1.Rows(1).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next

        Me.d1.Rows(2).Cells(0).Value = "王五"
        For i = 1 To Me.d1.ColumnCount - 1
            Randomize()
            Me.d1.Rows(2).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next


        Me.d1.Rows(3).Cells(0).Value = "麻六"
        Randomize()
        For i = 1 To Me.d1.ColumnCount - 1
            Me.d1.Rows(3).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next

        Me.d1.Rows(4).Cells(0).Value = "小七"
        Randomize()
        For i = 1 To Me.d1.ColumnCount - 1
            Me.d1.Rows(4).Cells(i).Value = Math.Round(Rnd() * 100, 0)
        Next


        ' Every one of the seven rows gets a score, but only rows 0 to 5 get a label, so row 6 has
        ' a score with no label.
        Me.d2.RowCount = 7
        Randomize()

        For i = 0 To Me.d2.RowCount - 1
            Me.d2.Rows(i).Cells(1).Value = Math.Round(Rnd() * 100, 0)
        Next

        Me.d2.Rows(0).Cells(0).Value = "张三"
        Me.d2.Rows(1).Cells(0).Value = "李四"
        Me.d2.Rows(2).Cells(0).Value = "王五"
        Me.d2.Rows(3).Cells(0).Value = "麻六"
        Me.d2.Rows(4).Cells(0).Value = "小七"
        Me.d2.Rows(5).Cells(0).Value = "大八"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The page content is produced only in myp_PrintDocument.
        Me.myp.InvalidatePreview()
    End Sub

    Private Sub myp_PrintDocument() Handles myp.PrintDocument

        ' If no radio button is checked, the chart keeps the style and title from the previous
        ' print.
        If Me.RadioButton1.Checked Then
            Me.mychart.AppearanceStyle = Chartlet.AppearanceStyles.Column
            Me.mychart.ChartTitle.Text = "柱状图打印测试"


        ElseIf Me.RadioButton2.Checked Then
            Me.mychart.AppearanceStyle = Chartlet.AppearanceStyles.Pie
            Me.mychart.ChartTitle.Text = "饼图打印测试"

        ElseIf Me.RadioButton3.Checked Then
            Me.mychart.AppearanceStyle = Chartlet.AppearanceStyles.Line
            Me.mychart.ChartTitle.Text = "折线图打印测试"

        End If


        If Me.CheckBox1.Checked Then
            Me.mychart.ChartTitle.Text += "(3D效果)"

            Me.mychart.Dimension = Chartlet.ChartDimensions.Dimensions3D
        Else
            Me.mychart.Dimension = Chartlet.ChartDimensions.Dimensions2D
        End If

        Me.mychart.YLabels.UnitText = "分数"
        Me.mychart.Colorful = False

        ' Currenty is the vertical cursor. NewRow moves it below the text just drawn, so later
        ' items start beneath it.
        Me.myp.NewPage()
        Me.myp.DrawText( _
        "用Chartlet图表组件打印图表，先打印第1个表格的内容，紧接再以图表的形式打印第1个表格", _
        New Font("黑体", 25), 0)
        Me.myp.NewRow(Me.myp.LastDrawTextHeight)

        Me.d1.DefaultCellStyle.Padding = New Windows.Forms.Padding(5, 1, 1, 1)
        Me.d1.GridColor = Color.Black
        Me.myp.PrintDGV( _
                          Me.d1, _
                          "第一个表格的内容", _
                          New Font("黑体", 18), _
                          StringAlignment.Center, "1111", True, True, 6, True, True, 0, 0, True, Nothing)



        ' The table is printed first and then bound, so the chart below it shows the same rows.
        Me.mychart.BindChartData(Me.d1)

        Dim chartRect As RectangleF
        ' The chart spans the full print width and a third of the printable height; with a
        ' 900-unit height that is 300 units.
        chartRect = New RectangleF(0, Me.myp.Currenty, Me.myp.PaperPrintWidth, Me.myp.PaperPrintHeight / 3)
        Me.myp.DrawChart(Me.mychart, chartRect)
        ' DrawChart is given an explicit rectangle, and the cursor is advanced by its height here
        ' so the next text lands below the chart.
        Me.myp.Currenty += chartRect.Height

        Me.myp.DrawText( _
        "下面输出第2个表格的图表打印结果", _
           New Font("黑体", 12), 0)

        Me.myp.NewRow(Me.myp.LastDrawTextHeight)

        ' Rebinding the same chart object swaps in the d2 data but keeps the style, 3D setting and
        ' title chosen above.
        Me.mychart.BindChartData(Me.d2)

        chartRect = New RectangleF(0, Me.myp.Currenty, Me.myp.PaperPrintWidth, Me.myp.PaperPrintHeight / 3)
        Me.myp.DrawChart(Me.mychart, chartRect)
        Me.myp.Currenty += chartRect.Height

        Me.myp.DrawText( _
        "表格下面还可以输出很多文字,可以图文混 打印", _
           New Font("黑体", 12), 0)




    End Sub
End Class
