''' <summary>
''' Fills a three-by-three grid with three students' names and their scores in two subjects when the
''' form loads; a menu handler then passes that grid, a title and a font to myp between NewDoc,
''' NewPage and EndDoc calls.
''' </summary>
Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Row and column counts are set before any cell is addressed: columns 0 to 2 hold the name
        ' and the two scores.
        dgv.RowCount = 3
        dgv.ColumnCount = 3
        dgv.Columns(0).HeaderText = "姓名"
        dgv.Columns(1).HeaderText = "语文"
        dgv.Columns(2).HeaderText = "数学"

        dgv.Rows(0).Cells(0).Value = "王五"
        dgv.Rows(1).Cells(0).Value = "张三"
        dgv.Rows(2).Cells(0).Value = "李四"
        dgv.Rows(0).Cells(1).Value = 85
        dgv.Rows(1).Cells(1).Value = 90
        dgv.Rows(2).Cells(1).Value = 70
        dgv.Rows(0).Cells(2).Value = 80
        dgv.Rows(1).Cells(2).Value = 75
        dgv.Rows(2).Cells(2).Value = 95
        ' This is enabled only after the three filled rows exist, so the user can add rows below
        ' them.
        dgv.AllowUserToAddRows = True
    End Sub

    Private Sub 图表效果测试1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        myp.NewDoc()
        myp.NewPage(False)
        ' The grid is passed as it stands at click time, including any edits or rows the user
        ' added.
        myp.PrintDGV(dgv, "学生成绩情况表（表格样式）", New Font("黑体", 20), StringAlignment.Center, "1111", True, True, 6, True, True, 6, 0, True, Nothing)

        myp.EndDoc()
    End Sub

    Private Sub 图表效果测试2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 图表测试3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 图表测试4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
