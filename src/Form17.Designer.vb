<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form17
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户ID")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("公司名称")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("姓名")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("职务")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("城市")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地区")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址信息", New System.Windows.Forms.TreeNode() {TreeNode13, TreeNode14, TreeNode15})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系人信息", New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode9, TreeNode12})
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("邮编")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("国家")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电话")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("传真")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("其他信息", New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3, TreeNode4, TreeNode5})
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.d1 = New VBprinter.MulHeaderDataGridView
        Me.客户TableAdapter = New test.NorthwindDataSetTableAdapters.客户TableAdapter
        Me.NorthwindDataSet = New test.NorthwindDataSet
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        Me.客户BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.d1)
        Me.SplitContainer1.Panel2MinSize = 10
        Me.SplitContainer1.Size = New System.Drawing.Size(842, 405)
        Me.SplitContainer1.SplitterDistance = 104
        Me.SplitContainer1.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(150, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 90)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "注：您可以选中任意单元格区域，然后单击""合并选中单元格""按钮，控件将合并先中单元格为一个单元格，单元格内容仅保留左上角单元" & _
            "格的内容。"
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(671, 7)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "节点0"
        TreeNode1.Text = "客户ID"
        TreeNode7.Name = "节点1"
        TreeNode7.Text = "公司名称"
        TreeNode8.Name = "节点3"
        TreeNode8.Text = "姓名"
        TreeNode9.Name = "节点4"
        TreeNode9.Text = "职务"
        TreeNode13.Name = "节点6"
        TreeNode13.Text = "地址"
        TreeNode14.Name = "节点7"
        TreeNode14.Text = "城市"
        TreeNode15.Name = "节点8"
        TreeNode15.Text = "地区"
        TreeNode12.Name = "节点5"
        TreeNode12.Text = "地址信息"
        TreeNode10.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TreeNode10.ForeColor = System.Drawing.Color.Red
        TreeNode10.Name = "节点2"
        TreeNode10.Text = "联系人信息"
        TreeNode2.ForeColor = System.Drawing.Color.Red
        TreeNode2.Name = "节点12"
        TreeNode2.Text = "邮编"
        TreeNode3.Name = "节点13"
        TreeNode3.Text = "国家"
        TreeNode4.Name = "节点14"
        TreeNode4.Text = "电话"
        TreeNode5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        TreeNode5.Name = "节点15"
        TreeNode5.Text = "传真"
        TreeNode11.Name = "节点11"
        TreeNode11.Text = "其他信息"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode7, TreeNode10, TreeNode11})
        Me.TreeView1.Size = New System.Drawing.Size(171, 79)
        Me.TreeView1.TabIndex = 1
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button4.Location = New System.Drawing.Point(328, 55)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(163, 42)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "在VB2008Print窗口中打印预览"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Location = New System.Drawing.Point(497, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(163, 42)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "将表格中的数据导出为Execel\PDF\RTF\HTML文件"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(328, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(163, 42)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "在DGVPrint组件中打印预览"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(4, 55)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(142, 42)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "取消选中单元格的合并"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(4, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(142, 42)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "合并选中单元格"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'd1
        '
        Me.d1.AllowUserToOrderColumns = True
        Me.d1.ColHeaderTreeView = Me.TreeView1
        Me.d1.ColumnHeadersHeight = 80
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.d1.DefaultCellStyle = DataGridViewCellStyle1
        Me.d1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.RowTemplate.Height = 23
        Me.d1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.d1.Size = New System.Drawing.Size(842, 297)
        Me.d1.TabIndex = 0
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
        'DgVprint1
        '
        Me.DgVprint1.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint1.AutoFormat = True
        Me.DgVprint1.AutoResizeRowHeight = True
        Me.DgVprint1.AutoWrap = False
        Me.DgVprint1.Border = "1111"
        Me.DgVprint1.CanEditPrintSettings = True
        Me.DgVprint1.Columns = 2
        Me.DgVprint1.ColumnSpace = 50.0!
        Me.DgVprint1.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint1.DocuMentName = "DataGridView轻松打印组件"
        Me.DgVprint1.DoubleLineSpace = 10.16!
        Me.DgVprint1.EnableChangeGroup = True
        Me.DgVprint1.EnableChangeHeaderAndFooter = True
        Me.DgVprint1.EnableChangePageSettings = True
        Me.DgVprint1.EnableChangeScheme = True
        Me.DgVprint1.EnableChangeSum = True
        Me.DgVprint1.EnableChangeTableSettings = True
        Me.DgVprint1.EnableChangeTableStyle = True
        Me.DgVprint1.EnableChangeTitle = True
        Me.DgVprint1.EnableChangeWaterMark = True
        Me.DgVprint1.EnableChangeZDX = True
        Me.DgVprint1.EnabledPrint = True
        Me.DgVprint1.EnableExportExcel = True
        Me.DgVprint1.EnableExportHtml = True
        Me.DgVprint1.EnableExportPDF = True
        Me.DgVprint1.EnableExportRTF = True
        Me.DgVprint1.EnableSaveAsImage = True
        Me.DgVprint1.EnableSaveAsPDF = True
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
        Me.DgVprint1.IsDrawTableFooterEveryPage = False
        Me.DgVprint1.IsDrawZDX = False
        Me.DgVprint1.IsGroupNewRowID = False
        Me.DgVprint1.IsImmediatePrint = False
        Me.DgVprint1.IsImmediatePrintShowPrintDialog = True
        Me.DgVprint1.IsPrintRowHeaderColumn = False
        Me.DgVprint1.IsShowAboutPage = True
        Me.DgVprint1.IsShowMessageIfPrinterNotSupportPaper = False
        Me.DgVprint1.IsShowUnvisibleColum = True
        Me.DgVprint1.IsUseAPIprintDialog = False
        Me.DgVprint1.IsUseDoubleLine = False
        Me.DgVprint1.LastPageMode = True
        Me.DgVprint1.LineSpace = 50.0!
        Me.DgVprint1.MainTitle = "表格主标题"
        Me.DgVprint1.MainTitleFont = New System.Drawing.Font("黑体", 16.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.MinFontSize = 6.0!
        Me.DgVprint1.OuterBorder = False
        Me.DgVprint1.OuterBorderColor = System.Drawing.Color.Black
        Me.DgVprint1.OuterBorderWidth = 5.08!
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
        Me.DgVprint1.PrintRange = VBprinter.DGVprint.DGVPrintRange.All
        Me.DgVprint1.PrintTitlePerPage = True
        Me.DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint1.PrintZero = False
        Me.DgVprint1.ReportFooterAlignment = System.Drawing.StringAlignment.Near
        Me.DgVprint1.ReportFooterFont = New System.Drawing.Font("宋体", 12.0!)
        Me.DgVprint1.ReportFooterForeColor = System.Drawing.Color.Black
        Me.DgVprint1.ReportFooterSpace = 0.0!
        Me.DgVprint1.ReportFooterText = ""
        Me.DgVprint1.ReportHeaderAlignment = System.Drawing.StringAlignment.Near
        Me.DgVprint1.ReportHeaderFont = New System.Drawing.Font("宋体", 12.0!)
        Me.DgVprint1.ReportHeaderForeColor = System.Drawing.Color.Black
        Me.DgVprint1.ReportHeaderSpace = 0.0!
        Me.DgVprint1.ReportHeaderText = ""
        Me.DgVprint1.RowHeight = 0.0!
        Me.DgVprint1.ShapeDepth = 20
        Me.DgVprint1.SortColumn = ""
        Me.DgVprint1.SortMode = System.ComponentModel.ListSortDirection.Ascending
        Me.DgVprint1.SubTitle = ""
        Me.DgVprint1.SubTitleFont = New System.Drawing.Font("宋体", 12.0!)
        Me.DgVprint1.SubTitleStyle = VBprinter.DGVprint.TitleStyle.默认
        Me.DgVprint1.SumBackColor = System.Drawing.Color.Empty
        Me.DgVprint1.SumColumns = ""
        Me.DgVprint1.SumFont = New System.Drawing.Font("宋体", 10.0!)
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
        Me.DgVprint1.TitleTextStyle = VBprinter.DGVprint.TitleStyle.默认
        Me.DgVprint1.WaterMarkColor = System.Drawing.Color.Red
        Me.DgVprint1.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.WaterMarkLandscape = True
        Me.DgVprint1.WaterMarkOpacity = CType(128, Byte)
        Me.DgVprint1.WaterMarkText = "水印打印测试"
        Me.DgVprint1.WindowTitle = "DataGridView打印预览窗口"
        Me.DgVprint1.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.DgVprint1.ZDXLinecoLor = System.Drawing.Color.Black
        Me.DgVprint1.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.DgVprint1.ZDXPosition = 0.0!
        Me.DgVprint1.ZDXText = "装订线"
        Me.DgVprint1.ZDXTextColor = System.Drawing.Color.Black
        Me.DgVprint1.ZDXType = VBprinter.DGVprint.TheZDXTYPE.靠左边装订
        Me.DgVprint1.ZoomToPaperWidth = True
        '
        '客户BindingSource
        '
        Me.客户BindingSource.DataMember = "客户"
        '
        'Form17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(842, 405)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "Form17"
        Me.Text = "多行表头组件MulHeaderDataGridView自由合并测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DgVprint1 As VBprinter.DGVprint
    Friend WithEvents 客户BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 客户TableAdapter As test.NorthwindDataSetTableAdapters.客户TableAdapter
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents d1 As VBprinter.MulHeaderDataGridView
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
