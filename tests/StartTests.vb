''' <summary>The start form, the forms it opens and the data they show.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartFormOffersEveryForm()
        Ui.Run(Sub()
                   Using start As New test.Form1()
                       ' The start form lists 35 entries. Each is a caption followed by two spaces
                       ' and the form's type name in parentheses.
                       Assert.Equal(35, start.FormList.Items.Count)
                       Assert.Contains("VB2008print组件打印测试  (Form2)", start.FormList.Items.Cast(Of String)())
                       Assert.Contains("支票套打测试  (checkprint)", start.FormList.Items.Cast(Of String)())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryFormOpensThroughTheStartForm()
        Ui.Run(Sub()
                   Dim names As List(Of String)
                   Using start As New test.Form1()
                       ' Only the names are kept, so the start form can be disposed before each
                       ' form is opened through a fresh one.
                       names = start.FormTypes.Select(Function(t) t.Name).ToList()
                   End Using
                   For Each name In names
                       ' Each form must open as its own type, be visible, and be closed before the
                       ' next one opens.
                       Dim opened = Ui.OpenThroughStartForm(name)
                       Assert.Equal(name, opened.GetType().Name)
                       Assert.True(opened.Visible, name)
                       opened.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub FormsShowTheDatabaseRows()
        Ui.Run(Sub()
                   Dim form2 = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   ' The COUNT result goes through CLng and then CInt to compare with the
                   ' DataTable's row count.
                   Assert.Equal(CInt(CLng(Ui.Query("SELECT COUNT(*) FROM 客户"))), form2.NorthwindDataSet.客户.Rows.Count)
                   ' The grid may add a new-row line, so it can have one row more than the table.
                   Assert.True(form2.D1.Rows.Count >= form2.NorthwindDataSet.客户.Rows.Count)
                   form2.Close()
                   Dim form5 = CType(Ui.OpenThroughStartForm("Form5"), test.Form5)
                   ' The new-row line is left out, so the grid's data rows must match the table
                   ' exactly.
                   Assert.Equal(CInt(CLng(Ui.Query("SELECT COUNT(*) FROM 订单"))), form5.d1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                   form5.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearBeforeFillMakesASecondFillReplaceTheRows()
        Ui.Run(Sub()
                   ' 产品 has no key, so without clearing a second Fill would append the rows again.
                   Dim form4 = CType(Ui.OpenThroughStartForm("Form4"), test.Form4)
                   Dim count = form4.NorthwindDataSet.产品.Rows.Count
                   Assert.True(count > 0)
                   ' ClearBeforeFill is true at this point, so a second Fill replaces the rows and
                   ' the count stays the same.
                   form4.产品TableAdapter.Fill(form4.NorthwindDataSet.产品)
                   Assert.Equal(count, form4.NorthwindDataSet.产品.Rows.Count)
                   form4.产品TableAdapter.ClearBeforeFill = False
                   form4.产品TableAdapter.Fill(form4.NorthwindDataSet.产品)
                   ' With clearing turned off, the same rows are added again, doubling the count.
                   Assert.Equal(2 * count, form4.NorthwindDataSet.产品.Rows.Count)
                   form4.Close()
               End Sub)
    End Sub
End Class
