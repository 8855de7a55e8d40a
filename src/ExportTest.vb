' Fills the supplier table, builds a demo grid D2 with text, button, image and check-box columns,
' and exports grid d1 or D2 through VBprinter.ExportDGV. Each export button copies the title text,
' title font and open-after-export flag from the form, and the checked radio button picks the
' export type. Button2 picks the title font, and Button4 merges cell ranges in d1.
Imports System.Drawing.Imaging
Public Class ExportTest

    Private Sub ExportTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.供应商TableAdapter.Fill(Me.NorthwindDataSet.供应商)
        Dim colCount As Integer = 2
        Dim rowCount As Integer = 105
        ' Setting ColumnCount creates two plain text columns (indexes 0 and 1), so the button
        ' column added below becomes index 2.
        Me.D2.ColumnCount = colCount
        Me.D2.RowCount = rowCount
        For m As Integer = 0 To colCount - 1
            Me.D2.Columns(m).HeaderText = "第" & (m + 1) & "列"
        Next
        Dim buttonCol As New DataGridViewButtonColumn
        buttonCol.HeaderText = "按钮列"
        buttonCol.Visible = True
        buttonCol.DefaultCellStyle.BackColor = Color.DarkGray
        D2.Columns.Add(buttonCol)

        ' Index 2 is the button column, so this styles one button cell. It only works after that
        ' column is added.
        D2.Rows(2).Cells(2).Style.ForeColor = Color.Blue
        D2.Rows(2).Cells(2).Style.Font = New Font("华文行楷", 12, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)

        ' Raised to 3 so the loop also writes into the button column. For example, m=0, n=2 gives
        ' the text 第1行 第3列 on the first button.
        colCount = 3
        For m As Integer = 0 To rowCount - 1
            Dim r As DataGridViewRow = Me.D2.Rows(m)
            For n As Integer = 0 To colCount - 1
                r.Cells(n).Value = "第" & (m + 1) & "行 第" & (n + 1) & "列"
            Next
        Next
        D2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        D2.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        D2.Rows(0).Cells(0).Value = "表格2"
        Dim checkBoxCol As New DataGridViewCheckBoxColumn
        Dim imageCol As New DataGridViewImageColumn
        imageCol.HeaderText = "图片框"
        imageCol.Visible = True
        imageCol.ImageLayout = DataGridViewImageCellLayout.Zoom
        ' The image column becomes index 3, which Cells(3) below relies on. The check-box column
        ' added after it becomes index 4.
        D2.Columns.Add(imageCol)
        D2.Rows(0).Cells(3).Value = My.Resources.mybmp
        D2.Rows(3).Cells(3).Value = My.Resources.myico
        checkBoxCol.HeaderText = "复选框"
        checkBoxCol.Visible = True
        ' With these values, the strings written at Cells(4) below show as checked for YES and
        ' unchecked for NO.
        checkBoxCol.TrueValue = "YES"
        checkBoxCol.FalseValue = "NO"
        D2.Columns.Add(checkBoxCol)

        D2.Rows(0).Cells(4).Value = "YES"
        D2.Rows(1).Cells(4).Value = "NO"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim printObj As New VBprinter.ExportDGV
        printObj.Title = TextBox1.Text
        printObj.TitleFont = TextBox1.Font
        printObj.OpenFile = CheckBox1.Checked
        ' When unchecked, PaperWidth is left at the object's own default.
        If CheckBox2.Checked Then
            printObj.PaperWidth = 0 '纸张宽度（设置为0或者不设置则按表格宽度自动调节纸张宽度，否则按设置的值调节）
        End If

        ' Try/Finally makes Dispose run even if ExportDGV throws.
        Try
            If RadioButton1.Checked Then
                printObj.ExportDGV(d1, VBprinter.ExportDGV.ExportDGVType.Excel)
            ElseIf RadioButton2.Checked Then
                printObj.ExportDGV(d1, VBprinter.ExportDGV.ExportDGVType.PDF)
            ElseIf RadioButton3.Checked Then
                printObj.ExportDGV(d1, VBprinter.ExportDGV.ExportDGVType.RTF)
            ElseIf RadioButton4.Checked Then
                printObj.ExportDGV(d1, VBprinter.ExportDGV.ExportDGVType.HTML)
            Else
                ' When no radio button is checked, the overload without an export type is used.
                printObj.ExportDGV(d1)
            End If
        Finally
            printObj.Dispose()
        End Try
        printObj = Nothing
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The dialog opens with the current title font. Color is hidden because only the font is
        ' copied back.
        FontDialog1.Font = TextBox1.Font
        FontDialog1.ShowColor = False
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox1.Font = FontDialog1.Font
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim printObj As New VBprinter.ExportDGV
        printObj.Title = TextBox1.Text
        printObj.TitleFont = TextBox1.Font
        printObj.OpenFile = CheckBox1.Checked
        If CheckBox2.Checked Then
            printObj.PaperWidth = 0 '纸张宽度（设置为0或者不设置则按表格宽度自动调节纸张宽度，否则按设置的值调节）
        End If

        ' Same steps as Button1 but for D2, and with no Try/Finally, so an exception from
        ' ExportDGV skips Dispose.
        If Me.RadioButton1.Checked Then
            printObj.ExportDGV(Me.D2, VBprinter.ExportDGV.ExportDGVType.Excel)
        ElseIf Me.RadioButton2.Checked Then
            printObj.ExportDGV(Me.D2, VBprinter.ExportDGV.ExportDGVType.PDF)
        ElseIf Me.RadioButton3.Checked Then
            printObj.ExportDGV(Me.D2, VBprinter.ExportDGV.ExportDGVType.RTF)
        ElseIf Me.RadioButton4.Checked Then
            printObj.ExportDGV(Me.D2, VBprinter.ExportDGV.ExportDGVType.HTML)
        Else
            printObj.ExportDGV(Me.D2)
        End If

        printObj.Dispose()
        printObj = Nothing
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' All three MergeCell calls are made before the single RefreshMergeSetting call.
        Me.d1.MergeCell(2, 4, 1, 3)
        Me.d1.MergeCell(5, 5, 3, 6)
        Me.d1.MergeCell(7, 9, 2, 2)
        Me.d1.RefreshMergeSetting()
    End Sub
End Class
