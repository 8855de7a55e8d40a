<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.components = New System.ComponentModel.Container
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.DataGrid2 = New System.Windows.Forms.DataGrid
        Me.NorthwindDataSet = New NorthwindDataSet
        Me.客户BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.客户TableAdapter = New test.NorthwindDataSetTableAdapters.客户TableAdapter
        Me.TableAdapterManager = New test.NorthwindDataSetTableAdapters.TableAdapterManager
        Me.产品TableAdapter = New test.NorthwindDataSetTableAdapters.产品TableAdapter
        Me.产品BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2MinSize = 10
        Me.SplitContainer1.Size = New System.Drawing.Size(693, 341)
        Me.SplitContainer1.SplitterDistance = 107
        Me.SplitContainer1.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(520, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 14)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "具体使用请参照帮助文件"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(266, 55)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(248, 42)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "不显示表格设置界面以工资条样式打印表格2的内容"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 56)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(248, 42)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "不显示表格设置界面以横向跨页样式打印表格1的内容"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(478, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(198, 42)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "不显示表格设置界面以每页2栏样式打印表格2的内容"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(280, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(192, 42)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "不显示表格设置界面以普通表格样式打印表格1的内容"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(250, 42)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "显示表格设置界面打印表格1的内容(打印样式由用户选择）"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.AutoScroll = True
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGrid1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.DataGrid2)
        Me.SplitContainer2.Size = New System.Drawing.Size(693, 230)
        Me.SplitContainer2.SplitterDistance = 335
        Me.SplitContainer2.TabIndex = 0
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid1.ForeColor = System.Drawing.Color.Black
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(335, 230)
        Me.DataGrid1.TabIndex = 0
        '
        'DataGrid2
        '
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.Size = New System.Drawing.Size(354, 230)
        Me.DataGrid2.TabIndex = 1
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '客户BindingSource
        '
        Me.客户BindingSource.DataMember = "客户"
        Me.客户BindingSource.DataSource = Me.NorthwindDataSet
        '
        '客户TableAdapter
        '
        Me.客户TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = test.NorthwindDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.产品TableAdapter = Me.产品TableAdapter
        Me.TableAdapterManager.供应商TableAdapter = Nothing
        Me.TableAdapterManager.客户TableAdapter = Me.客户TableAdapter
        Me.TableAdapterManager.类别TableAdapter = Nothing
        Me.TableAdapterManager.订单TableAdapter = Nothing
        '
        '产品TableAdapter
        '
        Me.产品TableAdapter.ClearBeforeFill = True
        '
        '产品BindingSource
        '
        Me.产品BindingSource.DataMember = "产品"
        Me.产品BindingSource.DataSource = Me.NorthwindDataSet
        '
        'DgVprint1
        '
        Me.DgVprint1.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint1.AutoFormat = True
        Me.DgVprint1.AutoResizeRowHeight = True
        Me.DgVprint1.Border = "1111"
        Me.DgVprint1.CanEditPrintSettings = True
        Me.DgVprint1.Columns = 2
        Me.DgVprint1.ColumnSpace = 50.0!
        Me.DgVprint1.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint1.DocuMentName = "DataGridView轻松打印组件"
        Me.DgVprint1.FixedCols = 1
        Me.DgVprint1.GridColor = System.Drawing.Color.Black
        Me.DgVprint1.GroupColumn = ""
        Me.DgVprint1.GroupNewPage = False
        Me.DgVprint1.IsAddRowID = False
        Me.DgVprint1.IsAutoAddEmptyRow = False
        Me.DgVprint1.IsDGVCellValignmentCenter = True
        Me.DgVprint1.IsDrawmargin = True
        Me.DgVprint1.IsDrawPageFooterLine = False
        Me.DgVprint1.IsDrawPageHeaderLine = False
        Me.DgVprint1.IsGroupNewRowID = False
        Me.DgVprint1.IsImmediatePrint = False
        Me.DgVprint1.IsImmediatePrintShowPrintDialog = True
        Me.DgVprint1.IsPrintRowHeaderColumn = False
        Me.DgVprint1.IsShowAboutPage = True
        Me.DgVprint1.IsShowUnvisibleColum = True
        Me.DgVprint1.IsUseAPIprintDialog = False
        Me.DgVprint1.LastPageMode = True
        Me.DgVprint1.LineSpace = 50.0!
        Me.DgVprint1.MainTitle = "表格主标题"
        Me.DgVprint1.MainTitleFont = New System.Drawing.Font("黑体", 16.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.MinFontSize = 6.0!
        Me.DgVprint1.PageFooterColor = System.Drawing.Color.Black
        Me.DgVprint1.PageFooterFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint1.PageFooterLeft = Nothing
        Me.DgVprint1.PageFooterMiddle = "第[页码]页 共[总页数]页"
        Me.DgVprint1.PageFooterRight = Nothing
        Me.DgVprint1.PageHeaderColor = System.Drawing.Color.Black
        Me.DgVprint1.PageHeaderFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint1.PageHeaderLeft = Nothing
        Me.DgVprint1.PageHeaderMiddle = Nothing
        Me.DgVprint1.PageHeaderRight = Nothing
        Me.DgVprint1.PaperHeight = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DgVprint1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DgVprint1.PaperLandscape = False
        Me.DgVprint1.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.DgVprint1.PaperName = ""
        Me.DgVprint1.PaperWidth = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DgVprint1.PrintBackColor = True
        Me.DgVprint1.PrinterName = ""
        Me.DgVprint1.PrintTitlePerPage = True
        Me.DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint1.PrintZero = False
        Me.DgVprint1.ShapeDepth = 18
        Me.DgVprint1.SortColumn = ""
        Me.DgVprint1.SortMode = System.ComponentModel.ListSortDirection.Ascending
        Me.DgVprint1.SubTitle = ""
        Me.DgVprint1.SubTitleFont = New System.Drawing.Font("宋体", 12.0!)
        Me.DgVprint1.SubTitleStyle = 0
        Me.DgVprint1.SumBackColor = System.Drawing.Color.Empty
        Me.DgVprint1.SumColumns = ""
        Me.DgVprint1.SumFont = Nothing
        Me.DgVprint1.SumForeColor = System.Drawing.Color.Empty
        Me.DgVprint1.SumNumberAlign = System.Drawing.StringAlignment.Center
        Me.DgVprint1.TableBottomLeftTitleAlign = System.Drawing.StringAlignment.Near
        Me.DgVprint1.TableBottomMiddleTitleAlign = System.Drawing.StringAlignment.Center
        Me.DgVprint1.TableBottomRightTitleAlign = System.Drawing.StringAlignment.Far
        Me.DgVprint1.TableFooterFont = New System.Drawing.Font("宋体", 10.0!)
        Me.DgVprint1.TableFooterLeft = Nothing
        Me.DgVprint1.TableFooterMiddle = Nothing
        Me.DgVprint1.TableFooterRight = Nothing
        Me.DgVprint1.TableHeaderFont = New System.Drawing.Font("宋体", 10.0!)
        Me.DgVprint1.TableHeaderLeft = Nothing
        Me.DgVprint1.TableHeaderMiddle = Nothing
        Me.DgVprint1.TableHeaderRight = Nothing
        Me.DgVprint1.TableTopLeftTitleAlign = System.Drawing.StringAlignment.Near
        Me.DgVprint1.TableTopMiddleTitleAlign = System.Drawing.StringAlignment.Center
        Me.DgVprint1.TableTopRightTitleAlign = System.Drawing.StringAlignment.Far
        Me.DgVprint1.TitleTextStyle = 0
        Me.DgVprint1.WaterMarkColor = System.Drawing.Color.Red
        Me.DgVprint1.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.WaterMarkLandscape = True
        Me.DgVprint1.WaterMarkOpacity = CType(128, Byte)
        Me.DgVprint1.WaterMarkText = ""
        Me.DgVprint1.WindowTitle = "DataGrid打印预览窗口"
        Me.DgVprint1.ZoomToPaperWidth = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 341)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "Form3"
        Me.Text = "DGVprint组件专用打印DataGrid表格测试"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DgVprint1 As VBprinter.DGVprint
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 客户BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 客户TableAdapter As test.NorthwindDataSetTableAdapters.客户TableAdapter
    Friend WithEvents TableAdapterManager As test.NorthwindDataSetTableAdapters.TableAdapterManager
    Friend WithEvents 产品TableAdapter As test.NorthwindDataSetTableAdapters.产品TableAdapter
    Friend WithEvents 产品BindingSource As System.Windows.Forms.BindingSource
End Class
