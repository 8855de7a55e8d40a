''' <summary>
''' Fills the supplier table when the form loads and offers two print commands. Both follow the same
''' call order on myp: NewDoc, NewPage, PrintDGV, then EndDoc. One prints the grouped ListView lv1
''' by first turning it into a DataGridView. The other marks every column of dgv1 for merging,
''' prints the grid, then clears those marks.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.供应商TableAdapter.Fill(Me.NorthwindDataSet.供应商)

    End Sub

    Private Sub 打印有分组的ListViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印有分组的ListViewToolStripMenuItem.Click
        ' PrintDGV takes a DataGridView, so the converted grid is printed rather than lv1 itself.
        Dim dgv As DataGridView = myp.ConvertListViewToDGV(Me.lv1)
        myp.NewDoc()
        myp.NewPage()
        myp.PrintDGV(dgv, "打印具有分组功能的ListView的内容", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 6.0F, True, True, 0, 0, True, Nothing)
        myp.EndDoc()
    End Sub
    Private Sub 按所有列允许垂直合并打印DataGridViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 按所有列允许垂直合并打印DataGridViewToolStripMenuItem.Click
        '设置DataGridView控件各列的Tag属性为字符串“合并”，代表该列支持打印时合并
        For n As Integer = 0 To dgv1.ColumnCount - 1
            dgv1.Columns(n).Tag = "合并"
        Next
        '创建一个新的会话
        myp.NewDoc()
        '创建新页面，并允许继承前一页面的标题、页头和页脚，即不再添加，这样从而做到跨页的情形下，
        '表头不出现重复，而只在第一页打印，其它页面不再打印标题，仿真实情况
        myp.NewPage(True)
        myp.PrintDGV(Me.dgv1, "允许列相邻内容相同的单元格垂直合并（跨行合并）打印DataGridView，看到打印效果了吗，很多列垂直方向相邻内容相同的都自动合并了，您可以单击某列按该列排序，然后重新打印，会有不同的合并效果哦，除此之外，控件还具有行跨列合并和同时跨行与跨列合并功能，在此不再详述，如疑问请与我联系", New Font("黑体", 18), StringAlignment.Center, "1111", True, True, 6.0F, True, True, 0, 0, True, Nothing)
        myp.EndDoc()
        '取消单元格的可合并元数据（Tag属性隐藏保存该数据）
        For n As Integer = 0 To Me.dgv1.ColumnCount - 1
            ' Once this runs, the columns no longer carry the 合并 mark, so it lasts for this one
            ' print only.
            Me.dgv1.Columns(n).Tag = ""
        Next
    End Sub
End Class
