<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.客户BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.客户TableAdapter = New test.NorthwindDataSetTableAdapters.客户TableAdapter()
        Me.NorthwindDataSet = New test.NorthwindDataSet()
        Me.产品BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.产品TableAdapter = New test.NorthwindDataSetTableAdapters.产品TableAdapter()
        Me.TableAdapterManager = New test.NorthwindDataSetTableAdapters.TableAdapterManager()
        Me.供应商TableAdapter = New test.NorthwindDataSetTableAdapters.供应商TableAdapter()
        Me.订单TableAdapter = New test.NorthwindDataSetTableAdapters.订单TableAdapter()
        Me.订单BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.供应商BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.订单BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(257, 123)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(248, 42)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "不显示表格设置界面以工资条样式打印产品表的内容"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(3, 123)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(248, 42)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "不显示表格设置界面以横向跨页样式打印供应商表的内容"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(167, 74)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(198, 42)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "不显示表格设置界面以每页2栏样式打印产品表的内容"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(257, 26)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(192, 42)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "不显示表格设置界面以普通表格样式打印产品的内容"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(250, 42)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "显示表格设置界面打印客户表的内容(打印样式由用户选择）"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '客户BindingSource
        '
        Me.客户BindingSource.DataMember = "客户"
        '
        '客户TableAdapter
        '
        Me.客户TableAdapter.ClearBeforeFill = True
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '产品BindingSource
        '
        Me.产品BindingSource.DataMember = "产品"
        Me.产品BindingSource.DataSource = Me.NorthwindDataSet
        '
        '产品TableAdapter
        '
        Me.产品TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = test.NorthwindDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.产品TableAdapter = Me.产品TableAdapter
        Me.TableAdapterManager.供应商TableAdapter = Me.供应商TableAdapter
        Me.TableAdapterManager.客户TableAdapter = Me.客户TableAdapter
        Me.TableAdapterManager.类别TableAdapter = Nothing
        Me.TableAdapterManager.订单TableAdapter = Me.订单TableAdapter
        '
        '供应商TableAdapter
        '
        Me.供应商TableAdapter.ClearBeforeFill = True
        '
        '订单TableAdapter
        '
        Me.订单TableAdapter.ClearBeforeFill = True
        '
        '订单BindingSource
        '
        Me.订单BindingSource.DataMember = "订单"
        Me.订单BindingSource.DataSource = Me.NorthwindDataSet
        '
        '供应商BindingSource
        '
        Me.供应商BindingSource.DataMember = "供应商"
        Me.供应商BindingSource.DataSource = Me.NorthwindDataSet
        '
        'DgVprint1
        '
        Me.DgVprint1.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint1.AutoFormat = True
        Me.DgVprint1.AutoResizeRowHeight = True
        Me.DgVprint1.Border = "1111"
        Me.DgVprint1.Columns = 2
        Me.DgVprint1.ColumnSpace = 50.0!
        Me.DgVprint1.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint1.DocuMentName = "DataGridView轻松打印组件"
        Me.DgVprint1.FixedCols = 1
        Me.DgVprint1.GridColor = System.Drawing.Color.Black
        Me.DgVprint1.IsImmediatePrint = False
        Me.DgVprint1.LastPageMode = True
        Me.DgVprint1.LineSpace = 50.0!
        Me.DgVprint1.MainTitle = "表格主标题"
        Me.DgVprint1.MainTitleFont = New System.Drawing.Font("黑体", 16.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.MinFontSize = 6.0!
        Me.DgVprint1.PageFooterColor = System.Drawing.Color.Black
        Me.DgVprint1.PageFooterFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint1.PageFooterLeft = Nothing
        Me.DgVprint1.PageFooterMiddle = "共[总页数]页 第[页码]页"
        Me.DgVprint1.PageFooterRight = Nothing
        Me.DgVprint1.PageHeaderColor = System.Drawing.Color.Black
        Me.DgVprint1.PageHeaderFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint1.PageHeaderLeft = Nothing
        Me.DgVprint1.PageHeaderMiddle = Nothing
        Me.DgVprint1.PageHeaderRight = Nothing
        Me.DgVprint1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DgVprint1.PaperLandscape = False
        Me.DgVprint1.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.DgVprint1.PrintBackColor = True
        Me.DgVprint1.PrintTitlePerPage = True
        Me.DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint1.PrintZero = False
        Me.DgVprint1.ShapeDepth = 18
        Me.DgVprint1.SubTitle = ""
        Me.DgVprint1.SubTitleFont = New System.Drawing.Font("宋体", 12.0!)
        Me.DgVprint1.SubTitleStyle = 0
        Me.DgVprint1.TableFooterFont = New System.Drawing.Font("宋体", 10.0!)
        Me.DgVprint1.TableFooterLeft = Nothing
        Me.DgVprint1.TableFooterMiddle = Nothing
        Me.DgVprint1.TableFooterRight = Nothing
        Me.DgVprint1.TableHeaderFont = New System.Drawing.Font("宋体", 10.0!)
        Me.DgVprint1.TableHeaderLeft = Nothing
        Me.DgVprint1.TableHeaderMiddle = Nothing
        Me.DgVprint1.TableHeaderRight = Nothing
        Me.DgVprint1.TitleTextStyle = 0
        Me.DgVprint1.WaterMarkColor = System.Drawing.Color.Red
        Me.DgVprint1.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.WaterMarkLandscape = True
        Me.DgVprint1.WaterMarkOpacity = CType(128, Byte)
        Me.DgVprint1.WaterMarkText = ""
        Me.DgVprint1.WindowTitle = "DataTable打印预览窗口"
        Me.DgVprint1.ZoomToPaperWidth = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 187)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form4"
        Me.Text = "DGVprint组件专用打印DataTable测试"
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.订单BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents DgVprint1 As VBprinter.DGVprint
    Friend WithEvents 客户BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 客户TableAdapter As test.NorthwindDataSetTableAdapters.客户TableAdapter
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 产品BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 产品TableAdapter As test.NorthwindDataSetTableAdapters.产品TableAdapter
    Friend WithEvents TableAdapterManager As test.NorthwindDataSetTableAdapters.TableAdapterManager
    Friend WithEvents 订单TableAdapter As test.NorthwindDataSetTableAdapters.订单TableAdapter
    Friend WithEvents 订单BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 供应商TableAdapter As test.NorthwindDataSetTableAdapters.供应商TableAdapter
    Friend WithEvents 供应商BindingSource As System.Windows.Forms.BindingSource
End Class
