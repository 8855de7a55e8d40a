''' <summary>
''' Loads the customer table into grid D1 and offers two ways to print it. Buttons 1 and 2 configure
''' the shared DgVprint1 component (titles, footers, margins, repeated footer) before each Print
''' call, so each click fully restates its settings. Button 4 drives myp by hand in the order
''' NewDoc, NewPage, Myprint, EndDoc. myp's PrintDocument handler repeats the NewPage and Myprint
''' steps, so both myp paths receive identical layout arguments from Myprint.
''' </summary>
Public Class Form15
    Private printtype As Integer

    Private Sub Form15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '这行代码将数据加载到表“NorthwindDataSet.客户”中。您可以根据需要移动或删除它。

        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        ' Bound after Fill so the grid shows the rows already loaded.
        D1.DataSource = NorthwindDataSet.客户
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        DgVprint1.Alignment = StringAlignment.Center
        ' DgVprint1 is shared, so Button2 sets the designer's 254,254,254,100 back for its print.
        DgVprint1.PaperMargins = New Printing.Margins(150, 140, 150, 150)
        DgVprint1.SubTitle = "表格小标题"
        DgVprint1.MainTitle = "表格页脚每页重复打印测试(仅需将控件的IsDrawTableFooterEveryPage属性设置为True即可)"
        DgVprint1.TableFooterLeft = "表格页脚内容（左边）"
        DgVprint1.TableFooterRight = "表格页脚内容（右边）"
        DgVprint1.IsDrawTableFooterEveryPage = True
        ' Button2 passes False here instead of True, which is the only difference in the Print
        ' call between the two buttons.
        DgVprint1.Print(D1, True)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.PaperMargins = New Printing.Margins(254, 254, 254, 100)
        DgVprint1.SubTitle = "表格小标题"
        DgVprint1.MainTitle = "表格页脚每页重复打印测试(仅需将控件的IsDrawTableFooterEveryPage属性设置为True即可)"
        DgVprint1.TableFooterLeft = "表格页脚内容（左边）"
        DgVprint1.TableFooterRight = "表格页脚内容（右边）"
        DgVprint1.IsDrawTableFooterEveryPage = True
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common

        DgVprint1.Print(Me.D1, False)

    End Sub

    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        ' A page must be opened before Myprint draws onto it, as in Button4.
        myp.NewPage()
        Myprint()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        myp.NewDoc()
        myp.NewPage()
        Myprint()
        myp.EndDoc()
    End Sub

    Private Sub Myprint()
        ' Set before PrintDGV so this call repeats the footer on every page.
        myp.IsDrawTableFooterEveryPage = True
        ' All arguments are positional, so their order must match PrintDGV's parameter list. New
        ' fonts are created on every call.
        myp.PrintDGV(Me.D1, "表格页脚每页重复打印测试(仅需将控件的IsDrawTableFooterEveryPage属性设置为True即可)", New Font(New FontFamily("黑体"), 18, FontStyle.Bold), "表格小标题,如果没有,可以设置为空", New Font(New FontFamily("宋体"), 12), StringAlignment.Center, "1111", True, False, New Font(New FontFamily("黑体"), 12), "这是表格的页眉左边", "表格页眉中间", "页眉右边", New Font(New FontFamily("宋体"), 13), "表格页脚(左边)", "表格页脚(中间)", "表格页脚(右边)", 6, True, False, 0, 0, True, Nothing, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far, StringAlignment.Near, StringAlignment.Center, StringAlignment.Far)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only invalidates myp's preview. It does not open or end a document itself.
        myp.InvalidatePreview()

    End Sub
End Class
