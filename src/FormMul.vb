''' <summary>
''' Loads the Northwind order and supplier tables, styles the grid's header cells, tags every column
''' of grid d1 with "合并", then refreshes d1's merge settings and the preview control myp. When myp
''' redraws its preview, it raises PrintDocument and HeaderFooterOut; these handlers draw
''' explanatory text, a title, d1 with its column header tree, and a footer and header on each page.
''' Sorting d1 re-runs RefreshMergeSetting, and Button1 forces the preview to redraw.
''' </summary>
Public Class FormMul
    Dim myprintstyle As Integer = 0
    Private Sub 订单BindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Validate commits any pending cell edit, and EndEdit pushes it into the dataset before
        ' UpdateAll writes every changed table.
        Me.Validate()
        Me.订单BindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.NorthwindDataSet)

    End Sub
    Private Sub FormMul_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.订单TableAdapter.Fill(Me.NorthwindDataSet.订单)
        Me.供应商TableAdapter.Fill(Me.NorthwindDataSet.供应商)
        ' Columns 1 and 3 must exist after the fill, or these indexers throw.
        d1.Columns(1).HeaderCell.Style.BackColor = Color.Blue
        d1.Columns(1).HeaderCell.Style.ForeColor = Color.Red
        d1.Columns(1).HeaderCell.Style.Font = New Font("黑体", 13.0F, FontStyle.Bold)
        d1.Columns(3).HeaderCell.Style.BackColor = Color.Red

        Me.d1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)

        Dim i As Integer
        ' The tags are set before RefreshMergeSetting and InvalidatePreview run.
        For i = 0 To d1.ColumnCount - 1
            d1.Columns(i).Tag = "合并"
        Next

        d1.RefreshMergeSetting()
        myp.InvalidatePreview()
    End Sub
    Private Sub myp_HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer) Handles myp.HeaderFooterOut
        ' With curpage 2 and pages 5, the centre text reads "第 2 页 共 5 页".
        myp.PrintFooter("示例单位", "第 " & curpage & " 页 共 " & pages & " 页", "", 0)
        myp.PrintHeader("中国", "某省 某市", "", New Font("华文行楷", 10.0F, FontStyle.Bold), Color.Red, 0)
    End Sub

    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        myp.NewPage()

        Dim t As String = "从5.3版起，MulHeaderDataGridView组件具有单元格内容合并显示功能（方法是通过设置单元格内容的合并标识），打印控件也可以以单元格内容合并方式打印，但目前，MulHeaderDataGridView组件"
        t = t & "的单元格内容合并仅限静态的，并不支持动态单元格内容合并显示，即单元格内容合并仅用于显示，而不适用于数据编辑"
        Dim f As Font
        Dim ft As Font
        f = New Font("宋体", 12, FontStyle.Bold)
        ft = New Font("黑体", 18, FontStyle.Bold Or FontStyle.Underline)

        myp.DrawText(t, f, 0)
        ' Moving down by the drawn text's height keeps the title from overlapping it.
        myp.NewRow(myp.LastDrawTextHeight)
        myp.DrawTitle("以下是下面显示的那个MulHeaderDataGridView单元格内容合并打印的结果", ft, Color.Blue, 0)
        myp.PrintDGV(d1, "单元格内容合并打印测试", ft, StringAlignment.Center, "1111", True, True, 0, True, True, 0, 0, True, d1.ColHeaderTreeView)
        ' Fresh fonts are created on each render, so they are disposed here once all drawing calls
        ' have used them.
        f.Dispose()
        ft.Dispose()
    End Sub

    Private Sub d1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles d1.Sorted
        d1.RefreshMergeSetting()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myp.InvalidatePreview()
    End Sub
End Class
