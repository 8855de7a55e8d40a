''' <summary>
''' Fills and styles two grids when the form loads. d1 is bound to the filled 客户 table and gets
''' header colours and fonts. d2 is built unbound with 258 rows, two text columns and a button
''' column, and every cell gets a row and column label. The menu handlers pass copy and paste
''' requests to d1, either alone or with d2 as the argument.
''' </summary>
Public Class Form26
    Dim printtype As Integer
    
    Private Sub Form26_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The table is filled and bound first so that d1 has its columns; columns 1 and 3 must
        ' exist by then, or the styling below fails.
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        Me.d1.DataSource = Me.NorthwindDataSet.客户
        d1.Columns(1).HeaderCell.Style.ForeColor = Color.Red
        With d1.Columns(1).HeaderCell
            .Style.BackColor = Color.Blue
            .Style.Font = New Font("黑体", 13, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)  '设置字体及下划线
        End With
        d1.Columns(3).HeaderCell.Style.BackColor = Color.Red

        '往表格中写入数据
        Dim c As Integer, r As Integer, col As Integer
        c = 2 : r = 258
        d2.ColumnCount = c : d2.RowCount = r
        For col = 0 To c - 1
            With d2.Columns(col) '这种写法速度更快，因为只是一次访问列
                .HeaderText = "第" & (col + 1) & "列"
            End With
        Next

        Dim newcol As New DataGridViewButtonColumn
        newcol.HeaderText = "按钮列"
        newcol.Visible = True
        newcol.DefaultCellStyle.BackColor = Color.DarkGray
        ' The added button column becomes index 2, so d2 now has three columns.
        d2.Columns.Add(newcol)

        ' Row 2, cell 2 lies in the button column.
        d2.Rows(2).Cells(2).Style.ForeColor = Color.Blue '这种写法速度较慢，因为要访问2个属性
        d2.Rows(2).Cells(2).Style.Font = New Font("华文行楷", 12, FontStyle.Bold Or FontStyle.Strikeout Or FontStyle.Underline)
        '便于访问的写法
  
        c = 3
        For col = 0 To c - 1
            ' This relabels columns 0 to 2, so the button column's header "按钮列" is replaced by
            ' "第3列".
            With d2.Columns(col) '这种写法速度更快，因为只是一次访问列
                .HeaderText = "第" & (col + 1) & "列"
            End With
        Next

        '往表格中写入数据
        Dim row As DataGridViewRow
        ' The bound r - 1 is read once, while r is 258, so rows 0 to 257 are filled even though r
        ' is also the counter; row 0, column 2 gets "第1行 第3列".
        For r = 0 To r - 1
            row = d2.Rows(r)
            For col = 0 To c - 1
                With row.Cells(col) '这种写法速度更快，因为只是一次访问单元格
                    .Value = "第" & (r + 1) & "行 第" & (col + 1) & "列"
                End With
            Next
        Next

        d2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        d2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' This overwrites the label the loop wrote into the first cell.
        d2.Rows(0).Cells(0).Value = "表格2"

    End Sub

    Private Sub 复制ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem.Click
        d1.Copy()
    End Sub

    Private Sub 粘贴ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem.Click
        d1.Paste()
    End Sub

    Private Sub 复制ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 复制ToolStripMenuItem1.Click
        d1.Copy(d2)
    End Sub

    Private Sub 粘贴ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 粘贴ToolStripMenuItem1.Click
        d1.Paste(d2)
    End Sub

End Class
