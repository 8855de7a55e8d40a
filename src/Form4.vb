' Fills four Northwind tables when the form opens, then lets each button print one of them through
' the single shared DgVprint1 component in a different layout. Each click handler sets properties
' on that component and then calls Print, so every assignment must come before the Print call to
' take effect. Properties a handler does not assign keep whatever value the component already
' holds, which may come from an earlier click.
Imports System.Drawing.Printing
Public Class Form4

    Dim printtype As Integer
    ''' <summary>
    ''' Each Print call below is handed a table from NorthwindDataSet, so the tables are filled
    ''' here, before any button can be clicked.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '注意：此代码将数据加载到表“NorthwindDataSet.供应商”中。您可以根据需要移动或删除它。
        Me.供应商TableAdapter.Fill(Me.NorthwindDataSet.供应商)
        '注意：此代码将数据加载到表“NorthwindDataSet.订单”中。您可以根据需要移动或删除它。
        Me.订单TableAdapter.Fill(Me.NorthwindDataSet.订单)
        '注意：此代码将数据加载到表“NorthwindDataSet.产品”中。您可以根据需要移动或删除它。
        Me.产品TableAdapter.Fill(Me.NorthwindDataSet.产品)
        '注意：此代码将数据加载到表“NorthwindDataSet.客户”中。您可以根据需要移动或删除它。
        Me.客户TableAdapter.Fill(Me.NorthwindDataSet.客户)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '打印客户表
        '以普通表格形式打印数据表(显示打印设置控件界面)
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.SubTitle = "表格小标题"
        DgVprint1.MainTitle = "打印客户表"
        DgVprint1.PageFooterLeft = "页脚内容（左边）"
        DgVprint1.PageFooterRight = "页脚内容（右边）"
        ' This handler never assigns PrintType, so the component uses whatever print type it holds
        ' at this point, possibly one left by another button.
        DgVprint1.Print(Me.NorthwindDataSet.客户, True, "", Nothing)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '不显示表格设置界面以普通表格样式打印产品的内容
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.MainTitle = "以普通表格打印产品表"
        DgVprint1.PageHeaderLeft = "页眉内容（左边）"
        DgVprint1.PageHeaderMiddle = "页眉内容（中间）"
        ' Common is set explicitly here, so a type left by an earlier click does not carry over
        ' into this print.
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        DgVprint1.Print(Me.NorthwindDataSet.产品, False, "", Nothing)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '不显示表格设置界面以每页2栏样式打印产品表的内容
        DgVprint1.MainTitle = "分栏打印（2栏打印产品表）"
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.Columns
        DgVprint1.Columns = 2
        DgVprint1.ColumnSpace = 50
        DgVprint1.LastPageMode = True
        DgVprint1.TableHeaderLeft = "表格页眉内容（左边）"
        DgVprint1.TableHeaderMiddle = "表格页眉内容（中边）"
        DgVprint1.TableHeaderRight = "表格页眉内容（右边）"
        ' Columns, ColumnSpace and LastPageMode are only assigned in this handler.
        DgVprint1.Print(Me.NorthwindDataSet.产品, False, "", Nothing)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '不显示表格设置界面以横向跨页样式打印供应商表的内容
        DgVprint1.MainTitle = "横向跨页打印供应商表"
        DgVprint1.Alignment = StringAlignment.Center
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.SingleRowFromLeftToRight
        DgVprint1.TableFooterLeft = "表格页脚内容（左边）"
        DgVprint1.TableFooterMiddle = "表格脚眉内容（中边）"
        DgVprint1.TableFooterRight = "表格页脚内容（右边）"
        DgVprint1.FixedCols = 2
        DgVprint1.Print(Me.NorthwindDataSet.供应商, False, "", Nothing)


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '不显示表格设置界面以工资条样式打印产品表的内容
        DgVprint1.MainTitle = "工资条形式打印产品表"
        DgVprint1.PrintType = VBprinter.DGVprint.mytype.SingleColumnrowSplit
        DgVprint1.LineSpace = 50
        DgVprint1.PrintZero = False
        ' PrintZero is set False only here.
        DgVprint1.Print(Me.NorthwindDataSet.产品, False, "", Nothing)

    End Sub

End Class
