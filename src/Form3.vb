''' <summary>
''' Loads the customer and product tables of a Northwind dataset into two grids and offers five
''' buttons that each print one grid in a different layout through one shared DgVprint1 component.
''' Each button sets titles and layout properties on that component and then calls Print. Because
''' the same instance is reused and nothing here resets its properties, values set by one click
''' carry into later clicks unless they are overwritten, such as header text, FixedCols or
''' PrintType.
''' </summary>
Public Class Form3
    Dim printtype As Integer
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both tables are filled before the grids are bound, so the grids show rows as soon as the
        ' form appears.
        Me.产品TableAdapter.Fill(Me.NorthwindDataSet.产品)
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)
        DataGrid1.DataSource = Me.NorthwindDataSet.客户
        DataGrid2.DataSource = Me.NorthwindDataSet.产品
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.SubTitle = "表格小标题"
        DgVprint1.MainTitle = "客户明细表（用户自定义打印）"
        DgVprint1.PageFooterLeft = "页脚内容（左边）"
        DgVprint1.PageFooterRight = "页脚内容（右边）"
        ' PrintType is not set here, so this print uses whatever layout an earlier button left, or
        ' the component's initial value if nothing has been printed yet.
        DgVprint1.Print(DataGrid1, True, "", Nothing)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.MainTitle = "客户明细表（以普通表格打印）"
        DgVprint1.PageHeaderLeft = "页眉内容（左边）"
        DgVprint1.PageHeaderMiddle = "页眉内容（中间）"
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        DgVprint1.Print(DataGrid1, False, "", Nothing)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DgVprint1.MainTitle = "产品表（分栏打印）"
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Columns
        ' Rows are laid out in two side-by-side columns per page, with a gap of 50 set through
        ' ColumnSpace.
        DgVprint1.Columns = 2
        DgVprint1.ColumnSpace = 50
        DgVprint1.LastPageMode = True
        DgVprint1.TableHeaderLeft = "表格页眉内容（左边）"
        DgVprint1.TableHeaderMiddle = "表格页眉内容（中边）"
        DgVprint1.TableHeaderRight = "表格页眉内容（右边）"
        DgVprint1.Print(DataGrid2, False, "", Nothing)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        DgVprint1.MainTitle = "客户明细表（横向跨页打印）"
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.SingleRowFromLeftToRight
        DgVprint1.TableFooterLeft = "表格页脚内容（左边）"
        DgVprint1.TableFooterMiddle = "表格脚眉内容（中边）"
        DgVprint1.TableFooterRight = "表格页脚内容（右边）"
        DgVprint1.FixedCols = 2
        DgVprint1.Print(DataGrid1, False, "", Nothing)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        DgVprint1.MainTitle = "产品表（工资条形式打印，不打印0值）"
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.SingleColumnrowSplit
        DgVprint1.LineSpace = 50
        DgVprint1.PrintZero = False
        DgVprint1.ZoomToPaperWidth = False
        DgVprint1.Print(DataGrid2, False, "", Nothing)
        ' ZoomToPaperWidth is set back to True after printing. Otherwise the other buttons, which
        ' never set it, would inherit the False used here.
        DgVprint1.ZoomToPaperWidth = True

    End Sub
End Class
