''' <summary>
''' Loads the supplier table into NorthwindDataSet, builds a demo grid D2 by hand, and offers four
''' buttons that send a grid to VBprinter.SimpleReport for printing. D2 receives 258 rows of text, a
''' button column, an image column and a checkbox column, and each added column's index depends on
''' the order in which columns are added. Buttons 1 to 3 give SimpleReport the path of a scheme file
''' in the application directory. Button 4 reads a template's text itself and writes text back to
''' that file when the report reports a change.
''' </summary>
Public Class SimpleReportTest

    Private Sub SimpleReportTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '这行代码将数据加载到表 NorthwindDataSet.供应商 中。您可以根据需要移动或删除它。
        Me.供应商TableAdapter.Fill(Me.NorthwindDataSet.供应商)

        Dim maxColumn As Integer = 2
        Dim maxRowCount As Integer = 258
        Dim dgvColumn As DataGridViewColumn
        ' Two plain columns (indices 0 and 1) and 258 rows come first, and the indices used below
        ' for later-added columns follow from this.
        D2.ColumnCount = maxColumn '初始化表格的列数
        D2.RowCount = maxRowCount '初始化表格的行数
        Dim i, j As Integer
        For i = 0 To maxColumn - 1
            dgvColumn = D2.Columns(i)
            dgvColumn.HeaderText = "第" & (i + 1) & "列"
        Next

        '添加一个按钮
        Dim buttonColumn As New DataGridViewButtonColumn()
        buttonColumn.HeaderText = "按钮列"
        buttonColumn.Visible = True
        buttonColumn.DefaultCellStyle.BackColor = Color.DarkGray
        ' The button column becomes index 2, so the grid now has three columns.
        D2.Columns.Add(buttonColumn)

        '修饰一个单元格的外观
        D2.Rows(2).Cells(2).Style.ForeColor = Color.Blue
        ' Cell (2,2) sits in the button column just added, so this styling applies to a button
        ' cell.
        D2.Rows(2).Cells(2).Style.Font = New Font("华文行楷", 12, FontStyle.Underline Or FontStyle.Bold Or FontStyle.Strikeout)

        ' Raising the count to 3 renames all three columns, so the header "按钮列" set above becomes
        ' "第3列", and the fill loop below also writes text into the button column.
        maxColumn = 3
        For i = 0 To maxColumn - 1
            dgvColumn = D2.Columns(i)
            dgvColumn.HeaderText = "第" & (i + 1) & "列"
        Next

        '添加数据
        Dim dgvRow As DataGridViewRow
        For i = 0 To maxRowCount - 1
            dgvRow = D2.Rows(i)
            For j = 0 To maxColumn - 1
                ' For example, i=4 and j=1 give "第5行 第2列".
                dgvRow.Cells(j).Value = "第" & (i + 1) & "行 第" & (j + 1) & "列"
            Next
        Next

        '设置单元格内数据的对齐方式
        D2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        D2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' This runs after the fill loop, so it replaces "第1行 第1列".
        D2.Rows(0).Cells(0).Value = "表格2"

        '添加一个定制的DataGridViewImageBoxColumn，并为它添加数据
        Dim checkBoxColumn As New DataGridViewCheckBoxColumn  '图片不容易保存成文本，DataGridViewImageColumn
        Dim imageColumn As New DataGridViewImageColumn
        imageColumn.HeaderText = "图片框"
        imageColumn.Visible = True
        imageColumn.ImageLayout = DataGridViewImageCellLayout.Zoom
        ' Three columns already exist, so the image column is index 3, which the two resource
        ' assignments below use.
        D2.Columns.Add(imageColumn)
        D2.Rows(0).Cells(3).Value = My.Resources.mybmp
        D2.Rows(3).Cells(3).Value = My.Resources.myico

        checkBoxColumn.HeaderText = "复选框"
        checkBoxColumn.Visible = True
        '添加复选框的值，注意，如果要设置复选框的值，必须知道设置它选中时， True 或 Yes 的值是什么,Aut,Mon,Sun,Yes,1,-1,True
        checkBoxColumn.TrueValue = "YES"
        checkBoxColumn.FalseValue = "NO"
        ' The checkbox column was created before the image column but is added after it, so it is
        ' index 4. Cells set to "YES" match TrueValue and show as checked, and "NO" matches
        ' FalseValue.
        D2.Columns.Add(checkBoxColumn)
        checkBoxColumn.ThreeState = False
        D2.Rows(0).Cells(4).Value = "YES"
        D2.Rows(11).Cells(4).Value = "NO"
        D2.Rows(7).Cells(4).Value = "YES"
        D2.Rows(8).Cells(4).Value = "YES"

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim mpath As String
        Dim sr As New VBprinter.SimpleReport
        mpath = My.Application.Info.DirectoryPath '得到应用程序所在路径
        ' Each button uses its own scheme file, so buttons 1 and 3 both print D1 but keep separate
        ' setups.
        mpath = mpath & "\第一个打印方案.yp"
        sr.SetReportDataSource(Me.D1)
        sr.IsImmediatePrint = False

        sr.Print(mpath, True, True, True)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim mpath As String
        Dim sr As New VBprinter.SimpleReport
        mpath = My.Application.Info.DirectoryPath '得到应用程序所在路径
        mpath = mpath & "\第二个打印方案.yp"
        sr.SetReportDataSource(Me.D2)
        sr.IsImmediatePrint = False

        sr.Print(mpath, True, True, True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim mpath As String
        Dim sr As New VBprinter.SimpleReport
        mpath = My.Application.Info.DirectoryPath '得到应用程序所在路径
        mpath = mpath & "\第三个打印方案.yp"
        sr.SetReportDataSource(Me.D1)
        sr.IsImmediatePrint = False

        sr.Print(mpath, True, True, True)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim mpath As String
        Dim astr As String
        mpath = My.Application.Info.DirectoryPath '得到应用程序所在路径
        mpath = mpath & "\自已管理模板.pp"
        ' If the template file is missing, Print2 receives empty text.
        If My.Computer.FileSystem.FileExists(mpath) Then
            astr = My.Computer.FileSystem.ReadAllText(mpath)
        Else
            astr = ""
        End If
        Dim sr As New VBprinter.SimpleReport
        sr.SetReportDataSource(Me.D1)
        sr.IsImmediatePrint = False

        sr.Print2(astr, True, True, True)
        ' The file is written only when IsChanged is true, and passing False overwrites it instead
        ' of appending.
        If sr.IsChanged Then
            My.Computer.FileSystem.WriteAllText(mpath, astr, False) '写入模板文本
        End If
    End Sub
End Class
