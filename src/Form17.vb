Imports System.Data.SqlClient
Public Class Form17

    Dim printtype As Integer
    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fill the typed table first, because the rest of Load sizes and fills the grid from its
        ' rows and columns.
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        '下面这行代码是为了测试不经过数据绑定来加载数据的方法 
        d1.RowCount = Me.NorthwindDataSet.客户.Rows.Count
        ' The grid gets exactly the table's row and column counts and is filled by hand rather
        ' than bound, so an empty table leaves the copy loops with nothing to do.
        d1.ColumnCount = Me.NorthwindDataSet.客户.Columns.Count
        Dim I, J As Integer
        For I = 0 To d1.RowCount - 1
            For J = 0 To d1.ColumnCount - 1
                ' Values are copied by position, so grid column J always mirrors table column J.
                d1.Rows(I).Cells(J).Value = Me.NorthwindDataSet.客户.Rows(I).Item(J)

            Next J
        Next I
        Dim K As Integer
        For K = 0 To d1.ColumnCount - 1
            ' Headers take each column's Caption, so they follow the dataset's captions rather
            ' than column names.
            d1.Columns(K).HeaderText = Me.NorthwindDataSet.客户.Columns(K).Caption
        Next K

        ' This fixed index needs at least three rows and four columns, or it throws
        ' ArgumentOutOfRangeException.
        d1.Rows(2).Cells(3).Style.BackColor = Color.Green

        d1.MergeCell(4, 6, 5, 7)
        d1.MergeCell(2, 5, 3, 3)
        d1.MergeCell(8, 15, 3, 8)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        d1.MergeSelectedCell()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.MainTitle = "以普通表格打印多表头组件"
        DgVprint1.PageHeaderLeft = "页眉内容（左边）"
        DgVprint1.PageHeaderMiddle = "页眉内容（中间）"
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common

        ' The grid's ColHeaderTreeView is passed along with the grid itself.
        DgVprint1.Print(Me.d1, True, "", d1.ColHeaderTreeView)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' A fresh object is built on each click, and its calls run in order: NewDoc, NewPage,
        ' PrintDGV, then EndDoc.
        Dim m As New VBprinter.VB2008Print
        m.NewDoc()
        m.NewPage(True)
        m.PrintDGV(d1, "以普通表格打印多表头组件", New Font("黑体", 18, FontStyle.Bold), StringAlignment.Center, "1111", True, False, 0, True, True, 0, 0, False, d1.ColHeaderTreeView)
        m.EndDoc("多表头组件打印预览")


        ' Dispose comes only after EndDoc has finished with the document.
        m.Dispose()
        m = Nothing

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        d1.CancelMergeSelectedCell()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim i As Integer
        For i = 0 To d1.SelectedCells.Count - 1
            ' Each selected cell gets the font through its own Style, and wrapping lets the larger
            ' text break across lines.
            d1.SelectedCells(i).Style.Font = New Font("黑体", 18, FontStyle.Bold)
            d1.SelectedCells(i).Style.WrapMode = DataGridViewTriState.True
        Next i

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ff As New VBprinter.ExportDGV
        ff.Title = "多表头组件导出Excel测试"
        ff.OpenFile = True
        ff.ExportDGV(d1)
        ff.Dispose()

        ff = Nothing
    End Sub


End Class
