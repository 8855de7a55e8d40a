<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMul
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMul))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("订单ID")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户ID")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("雇员ID")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("订购日期")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("到货日期")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("发货日期")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("日期信息", New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode5, TreeNode6})
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("运货商")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("运货费")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("运货信息", New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode9})
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("名称")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("城市")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地区")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("邮编")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("国家")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("货主信息", New System.Windows.Forms.TreeNode() {TreeNode11, TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16})
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Button1 = New System.Windows.Forms.Button
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.myp = New VBprinter.VB2008Print
        Me.d1 = New VBprinter.MulHeaderDataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.雇员号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.运货费用 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.地区 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.订单BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NorthwindDataSet = New test.NorthwindDataSet
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        Me.DgVprint2 = New VBprinter.DGVprint(Me.components)
        Me.供应商BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.订单TableAdapter = New test.NorthwindDataSetTableAdapters.订单TableAdapter
        Me.TableAdapterManager = New test.NorthwindDataSetTableAdapters.TableAdapterManager
        Me.供应商TableAdapter = New test.NorthwindDataSetTableAdapters.供应商TableAdapter
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.订单BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.myp)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.d1)
        Me.SplitContainer1.Size = New System.Drawing.Size(740, 352)
        Me.SplitContainer1.SplitterDistance = 254
        Me.SplitContainer1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(223, 44)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "刷新打印预览结果（如果您单击了列标题重新排序了，请单击此按钮刷新打印预览结果）"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(494, 102)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "节点0"
        TreeNode1.Text = "订单ID"
        TreeNode2.Name = "节点1"
        TreeNode2.Text = "客户ID"
        TreeNode3.Name = "节点2"
        TreeNode3.Text = "雇员ID"
        TreeNode4.Name = "节点6"
        TreeNode4.Text = "订购日期"
        TreeNode5.Name = "节点7"
        TreeNode5.Text = "到货日期"
        TreeNode6.Name = "节点8"
        TreeNode6.Text = "发货日期"
        TreeNode7.Name = "节点3"
        TreeNode7.Text = "日期信息"
        TreeNode8.Name = "节点9"
        TreeNode8.Text = "运货商"
        TreeNode9.Name = "节点10"
        TreeNode9.Text = "运货费"
        TreeNode10.Name = "节点4"
        TreeNode10.Text = "运货信息"
        TreeNode11.Name = "节点0"
        TreeNode11.Text = "名称"
        TreeNode12.Name = "节点12"
        TreeNode12.Text = "地址"
        TreeNode13.Name = "节点13"
        TreeNode13.Text = "城市"
        TreeNode14.Name = "节点14"
        TreeNode14.Text = "地区"
        TreeNode15.Name = "节点15"
        TreeNode15.Text = "邮编"
        TreeNode16.Name = "节点16"
        TreeNode16.Text = "国家"
        TreeNode17.Name = "节点5"
        TreeNode17.Text = "货主信息"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode7, TreeNode10, TreeNode17})
        Me.TreeView1.Size = New System.Drawing.Size(121, 97)
        Me.TreeView1.TabIndex = 0
        Me.TreeView1.Visible = False
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0
        Me.myp.Currenty = 0
        Me.myp.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.myp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myp.DocumentName = "VB2008打印控件"
        Me.myp.DoubleLineSpace = 4
        Me.myp.EnabledPageSetting = True
        Me.myp.EnabledPrint = True
        Me.myp.IsAutoAddEmptyRow = False
        Me.myp.IsDGVCellValignmentCenter = True
        Me.myp.IsDrawmargin = True
        Me.myp.IsDrawPageFooterLine = False
        Me.myp.IsDrawPageHeaderLine = False
        Me.myp.IsDrawTableFooterEveryPage = False
        Me.myp.IsDrawZDX = False
        Me.myp.IsImmediatePrintNotPreview = False
        Me.myp.IsImmediatePrintNotPreviewShowPrintDialog = False
        Me.myp.IsNeedCheckNewPage = True
        Me.myp.IsShowContextMenu = True
        Me.myp.IsShowErrorMSG = True
        Me.myp.IsShowMessageIfPrinterNotSupportPaper = True
        Me.myp.IsShowPageContinues = False
        Me.myp.IsShowPrintStatusDialog = True
        Me.myp.IsShowProgess = True
        Me.myp.IsUseAPIprintDialog = False
        Me.myp.IsUseDGVPadding = True
        Me.myp.IsUseDoubleLine = False
        Me.myp.Location = New System.Drawing.Point(0, 0)
        Me.myp.Name = "myp"
        Me.myp.OuterBorder = False
        Me.myp.OuterBorderColor = System.Drawing.Color.Black
        Me.myp.OuterBorderWidth = 2
        Me.myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.myp.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.myp.PaperLandscape = True
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 8
        Me.myp.Size = New System.Drawing.Size(740, 254)
        Me.myp.TabIndex = 4
        Me.myp.TextColor = System.Drawing.Color.Black
        Me.myp.TextFont = New System.Drawing.Font("宋体", 9.0!)
        Me.myp.ToolBarVisible = True
        Me.myp.UseAntiAlias = True
        Me.myp.WaterMarkColor = System.Drawing.Color.Red
        Me.myp.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.myp.WaterMarkLandscape = True
        Me.myp.WaterMarkOpacity = CType(128, Byte)
        Me.myp.WaterMarkText = ""
        Me.myp.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.myp.ZDXLinecoLor = System.Drawing.Color.Black
        Me.myp.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.myp.ZDXPosition = 0
        Me.myp.ZDXText = "装订线"
        Me.myp.ZDXTextColor = System.Drawing.Color.Black
        Me.myp.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠左边装订
        Me.myp.ZDYButton2Text = ""
        Me.myp.ZDYButton2ToolTipText = ""
        Me.myp.ZDYButton2Visible = False
        Me.myp.ZDYButtonText = ""
        Me.myp.ZDYButtonToolTipText = ""
        Me.myp.ZDYButtonVisible = True
        Me.myp.Zoom = 1
        '
        'd1
        '
        Me.d1.AllowUserToAddRows = False
        Me.d1.AllowUserToDeleteRows = False
        Me.d1.AllowUserToOrderColumns = True
        Me.d1.AutoGenerateColumns = False
        Me.d1.ColHeaderTreeView = Me.TreeView1
        Me.d1.ColumnHeadersHeight = 80
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.雇员号, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.运货费用, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.地区, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.d1.DataSource = Me.订单BindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.d1.DefaultCellStyle = DataGridViewCellStyle1
        Me.d1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.ReadOnly = True
        Me.d1.RowTemplate.Height = 23
        Me.d1.Size = New System.Drawing.Size(740, 94)
        Me.d1.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "订单ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "订单ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "客户ID"
        Me.DataGridViewTextBoxColumn2.HeaderText = "客户ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        '雇员号
        '
        Me.雇员号.DataPropertyName = "雇员ID"
        Me.雇员号.HeaderText = "雇员ID"
        Me.雇员号.Name = "雇员号"
        Me.雇员号.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "订购日期"
        Me.DataGridViewTextBoxColumn4.HeaderText = "订购日期"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "到货日期"
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "到货日期"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "发货日期"
        Me.DataGridViewTextBoxColumn6.HeaderText = "发货日期"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "运货商"
        Me.DataGridViewTextBoxColumn7.HeaderText = "运货商"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        '运货费用
        '
        Me.运货费用.DataPropertyName = "运货费"
        Me.运货费用.HeaderText = "运货费"
        Me.运货费用.Name = "运货费用"
        Me.运货费用.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "货主名称"
        Me.DataGridViewTextBoxColumn9.HeaderText = "货主名称"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "货主地址"
        Me.DataGridViewTextBoxColumn10.HeaderText = "货主地址"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "货主城市"
        Me.DataGridViewTextBoxColumn11.HeaderText = "货主城市"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        '地区
        '
        Me.地区.DataPropertyName = "货主地区"
        Me.地区.HeaderText = "货主地区"
        Me.地区.Name = "地区"
        Me.地区.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "货主邮政编码"
        Me.DataGridViewTextBoxColumn13.HeaderText = "货主邮政编码"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "货主国家"
        Me.DataGridViewTextBoxColumn14.HeaderText = "货主国家"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        '订单BindingSource
        '
        Me.订单BindingSource.DataMember = "订单"
        Me.订单BindingSource.DataSource = Me.NorthwindDataSet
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
        Me.DgVprint1.Border = "1111"
        Me.DgVprint1.CanEditPrintSettings = True
        Me.DgVprint1.Columns = 2
        Me.DgVprint1.ColumnSpace = 50
        Me.DgVprint1.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint1.DocuMentName = "多维表头(复杂表头)打印测试"
        Me.DgVprint1.DoubleLineSpace = 10.16!
        Me.DgVprint1.EnableChangeGroup = True
        Me.DgVprint1.EnableChangeHeaderAndFooter = True
        Me.DgVprint1.EnableChangePageSettings = True
        Me.DgVprint1.EnableChangeSum = True
        Me.DgVprint1.EnableChangeTableSettings = True
        Me.DgVprint1.EnableChangeTableStyle = True
        Me.DgVprint1.EnableChangeTitle = True
        Me.DgVprint1.EnableChangeWaterMark = True
        Me.DgVprint1.EnableChangeZDX = True
        Me.DgVprint1.EnabledPrint = True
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
        Me.DgVprint1.IsShowUnvisibleColum = True
        Me.DgVprint1.IsUseAPIprintDialog = False
        Me.DgVprint1.IsUseDoubleLine = False
        Me.DgVprint1.LastPageMode = True
        Me.DgVprint1.LineSpace = 50
        Me.DgVprint1.MainTitle = "表格主标题"
        Me.DgVprint1.MainTitleFont = New System.Drawing.Font("黑体", 16.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.MinFontSize = 6
        Me.DgVprint1.OuterBorder = False
        Me.DgVprint1.OuterBorderColor = System.Drawing.Color.Black
        Me.DgVprint1.OuterBorderWidth = 5.08!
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
        Me.DgVprint1.PaperHeight = CType(0, Decimal)
        Me.DgVprint1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DgVprint1.PaperLandscape = False
        Me.DgVprint1.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.DgVprint1.PaperName = ""
        Me.DgVprint1.PaperWidth = CType(0, Decimal)
        Me.DgVprint1.PrintBackColor = True
        Me.DgVprint1.PrinterName = ""
        Me.DgVprint1.PrintRange = VBprinter.DGVprint.DGVPrintRange.All
        Me.DgVprint1.PrintTitlePerPage = True
        Me.DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint1.PrintZero = False
        Me.DgVprint1.RowHeight = 0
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
        Me.DgVprint1.WindowTitle = "DataGridView打印预览窗口"
        Me.DgVprint1.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.DgVprint1.ZDXLinecoLor = System.Drawing.Color.Black
        Me.DgVprint1.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.DgVprint1.ZDXPosition = 0
        Me.DgVprint1.ZDXText = "装订线"
        Me.DgVprint1.ZDXTextColor = System.Drawing.Color.Black
        Me.DgVprint1.ZDXType = VBprinter.DGVprint.TheZDXTYPE.靠左边装订
        Me.DgVprint1.ZoomToPaperWidth = True
        '
        'DgVprint2
        '
        Me.DgVprint2.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint2.AutoFormat = True
        Me.DgVprint2.AutoResizeRowHeight = True
        Me.DgVprint2.Border = "1111"
        Me.DgVprint2.CanEditPrintSettings = True
        Me.DgVprint2.Columns = 2
        Me.DgVprint2.ColumnSpace = 50
        Me.DgVprint2.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint2.DocuMentName = "〖示例作者〗设计的VB打印控件，联系邮箱：【author@mail.example】"
        Me.DgVprint2.DoubleLineSpace = 10.16!
        Me.DgVprint2.EnableChangeGroup = True
        Me.DgVprint2.EnableChangeHeaderAndFooter = True
        Me.DgVprint2.EnableChangePageSettings = True
        Me.DgVprint2.EnableChangeSum = True
        Me.DgVprint2.EnableChangeTableSettings = True
        Me.DgVprint2.EnableChangeTableStyle = True
        Me.DgVprint2.EnableChangeTitle = True
        Me.DgVprint2.EnableChangeWaterMark = True
        Me.DgVprint2.EnableChangeZDX = True
        Me.DgVprint2.EnabledPrint = True
        Me.DgVprint2.FixedCols = 1
        Me.DgVprint2.GridColor = System.Drawing.Color.Black
        Me.DgVprint2.GroupColumn = ""
        Me.DgVprint2.GroupNewPage = False
        Me.DgVprint2.IsAddRowID = False
        Me.DgVprint2.IsAutoAddEmptyRow = False
        Me.DgVprint2.IsDGVCellValignmentCenter = True
        Me.DgVprint2.IsDrawmargin = True
        Me.DgVprint2.IsDrawPageFooterLine = False
        Me.DgVprint2.IsDrawPageHeaderLine = False
        Me.DgVprint2.IsDrawTableFooterEveryPage = False
        Me.DgVprint2.IsDrawZDX = False
        Me.DgVprint2.IsGroupNewRowID = False
        Me.DgVprint2.IsImmediatePrint = False
        Me.DgVprint2.IsImmediatePrintShowPrintDialog = True
        Me.DgVprint2.IsPrintRowHeaderColumn = False
        Me.DgVprint2.IsShowAboutPage = True
        Me.DgVprint2.IsShowUnvisibleColum = True
        Me.DgVprint2.IsUseAPIprintDialog = False
        Me.DgVprint2.IsUseDoubleLine = False
        Me.DgVprint2.LastPageMode = True
        Me.DgVprint2.LineSpace = 50
        Me.DgVprint2.MainTitle = "表格主标题"
        Me.DgVprint2.MainTitleFont = New System.Drawing.Font("黑体", 16.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint2.MinFontSize = 6
        Me.DgVprint2.OuterBorder = False
        Me.DgVprint2.OuterBorderColor = System.Drawing.Color.Black
        Me.DgVprint2.OuterBorderWidth = 5.08!
        Me.DgVprint2.PageFooterColor = System.Drawing.Color.Black
        Me.DgVprint2.PageFooterFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint2.PageFooterLeft = Nothing
        Me.DgVprint2.PageFooterMiddle = "共[总页数]页 第[页码]页"
        Me.DgVprint2.PageFooterRight = Nothing
        Me.DgVprint2.PageHeaderColor = System.Drawing.Color.Black
        Me.DgVprint2.PageHeaderFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint2.PageHeaderLeft = Nothing
        Me.DgVprint2.PageHeaderMiddle = Nothing
        Me.DgVprint2.PageHeaderRight = Nothing
        Me.DgVprint2.PaperHeight = CType(0, Decimal)
        Me.DgVprint2.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DgVprint2.PaperLandscape = False
        Me.DgVprint2.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.DgVprint2.PaperName = ""
        Me.DgVprint2.PaperWidth = CType(0, Decimal)
        Me.DgVprint2.PrintBackColor = True
        Me.DgVprint2.PrinterName = ""
        Me.DgVprint2.PrintRange = VBprinter.DGVprint.DGVPrintRange.All
        Me.DgVprint2.PrintTitlePerPage = True
        Me.DgVprint2.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint2.PrintZero = False
        Me.DgVprint2.RowHeight = 0
        Me.DgVprint2.ShapeDepth = 18
        Me.DgVprint2.SortColumn = ""
        Me.DgVprint2.SortMode = System.ComponentModel.ListSortDirection.Ascending
        Me.DgVprint2.SubTitle = ""
        Me.DgVprint2.SubTitleFont = New System.Drawing.Font("宋体", 12.0!)
        Me.DgVprint2.SubTitleStyle = 0
        Me.DgVprint2.SumBackColor = System.Drawing.Color.Empty
        Me.DgVprint2.SumColumns = ""
        Me.DgVprint2.SumFont = Nothing
        Me.DgVprint2.SumForeColor = System.Drawing.Color.Empty
        Me.DgVprint2.SumNumberAlign = System.Drawing.StringAlignment.Center
        Me.DgVprint2.TableBottomLeftTitleAlign = System.Drawing.StringAlignment.Near
        Me.DgVprint2.TableBottomMiddleTitleAlign = System.Drawing.StringAlignment.Center
        Me.DgVprint2.TableBottomRightTitleAlign = System.Drawing.StringAlignment.Far
        Me.DgVprint2.TableFooterFont = New System.Drawing.Font("宋体", 10.0!)
        Me.DgVprint2.TableFooterLeft = Nothing
        Me.DgVprint2.TableFooterMiddle = Nothing
        Me.DgVprint2.TableFooterRight = Nothing
        Me.DgVprint2.TableHeaderFont = New System.Drawing.Font("宋体", 10.0!)
        Me.DgVprint2.TableHeaderLeft = Nothing
        Me.DgVprint2.TableHeaderMiddle = Nothing
        Me.DgVprint2.TableHeaderRight = Nothing
        Me.DgVprint2.TableTopLeftTitleAlign = System.Drawing.StringAlignment.Near
        Me.DgVprint2.TableTopMiddleTitleAlign = System.Drawing.StringAlignment.Center
        Me.DgVprint2.TableTopRightTitleAlign = System.Drawing.StringAlignment.Far
        Me.DgVprint2.TitleTextStyle = 0
        Me.DgVprint2.WaterMarkColor = System.Drawing.Color.Red
        Me.DgVprint2.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint2.WaterMarkLandscape = True
        Me.DgVprint2.WaterMarkOpacity = CType(128, Byte)
        Me.DgVprint2.WaterMarkText = ""
        Me.DgVprint2.WindowTitle = "DataGridView打印预览窗口"
        Me.DgVprint2.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.DgVprint2.ZDXLinecoLor = System.Drawing.Color.Black
        Me.DgVprint2.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.DgVprint2.ZDXPosition = 0
        Me.DgVprint2.ZDXText = "装订线"
        Me.DgVprint2.ZDXTextColor = System.Drawing.Color.Black
        Me.DgVprint2.ZDXType = VBprinter.DGVprint.TheZDXTYPE.靠左边装订
        Me.DgVprint2.ZoomToPaperWidth = True
        '
        '供应商BindingSource
        '
        Me.供应商BindingSource.DataMember = "供应商"
        Me.供应商BindingSource.DataSource = Me.NorthwindDataSet
        '
        '订单TableAdapter
        '
        Me.订单TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = test.NorthwindDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.产品TableAdapter = Nothing
        Me.TableAdapterManager.供应商TableAdapter = Me.供应商TableAdapter
        Me.TableAdapterManager.客户TableAdapter = Nothing
        Me.TableAdapterManager.类别TableAdapter = Nothing
        Me.TableAdapterManager.订单TableAdapter = Me.订单TableAdapter
        '
        '供应商TableAdapter
        '
        Me.供应商TableAdapter.ClearBeforeFill = True
        '
        'FormMul
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 352)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "FormMul"
        Me.Text = "单元格内容合并显示与打印测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.订单BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgVprint1 As VBprinter.DGVprint
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 订单BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 订单TableAdapter As test.NorthwindDataSetTableAdapters.订单TableAdapter
    Friend WithEvents TableAdapterManager As test.NorthwindDataSetTableAdapters.TableAdapterManager

    Friend WithEvents d1 As VBprinter.MulHeaderDataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 雇员号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 运货费用 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 地区 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents DgVprint2 As VBprinter.DGVprint
    Friend WithEvents 供应商TableAdapter As test.NorthwindDataSetTableAdapters.供应商TableAdapter
    Friend WithEvents 供应商BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
