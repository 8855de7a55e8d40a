''' <summary>
''' Fills the customer table into grid D1 on load, collects border and double-line options from the
''' form, and prints the grid followed by a line of text whenever myp raises PrintDocument. Button1
''' copies the settings into myp and then calls InvalidatePreview.
''' </summary>
Public Class doubleline

    Private Sub doubleline_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        Me.D1.DataSource = Me.NorthwindDataSet.客户
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        myp.IsUseDoubleLine = Me.gwxdoubleline.Checked
        ' Val reads leading digits and gives 0 for non-numeric text, so "2.5mm" yields 2.5 and
        ' "abc" yields 0.
        myp.DoubleLineSpace = Val(Me.TextBox1.Text)

        myp.OuterBorder = Me.gwxouterborder.Checked
        myp.OuterBorderWidth = Val(Me.TextBox2.Text)
        ' mycolor stays Black until a colour is confirmed through Button39.
        myp.OuterBorderColor = mycolor
        Me.D1.GridColor = Color.Black
        myp.PaperLandscape = True
        myp.InvalidatePreview()
    End Sub

    Private mycolor As Color = Color.Black
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Me.ColorDialog1.Color = mycolor
        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A cancelled dialog leaves the earlier colour in place.
            mycolor = Me.ColorDialog1.Color
        End If
    End Sub

    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        myp.NewPage()

        ''''DatagridView打印必须调用这个命令
        myp.PrintDGV(Me.D1, "表格主标题", New Font("黑体", 18, FontStyle.Bold), StringAlignment.Center, "1111", True, True, 6, True, True, 0, 0, True, Nothing)

        myp.DrawText("表格接下去再可以打印其他内容", New Font("宋体", 18), 0)
    End Sub
End Class
