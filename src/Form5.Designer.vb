<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ID号")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("名称")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("供应商信", New System.Windows.Forms.TreeNode() {TreeNode18, TreeNode19})
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("姓名")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("职务")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("城市")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地区")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("邮政编码")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("国家")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("住址", New System.Windows.Forms.TreeNode() {TreeNode23, TreeNode24, TreeNode25, TreeNode26, TreeNode27})
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电话")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("传真")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("主页")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系方式", New System.Windows.Forms.TreeNode() {TreeNode29, TreeNode30, TreeNode31})
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系人信息", New System.Windows.Forms.TreeNode() {TreeNode21, TreeNode22, TreeNode28, TreeNode32})
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("订单ID")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户ID")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("雇员ID")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("订购日期")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("到货日期")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("发货日期")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("日期信息", New System.Windows.Forms.TreeNode() {TreeNode37, TreeNode38, TreeNode39})
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("运货商")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("运货费")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("运货信息", New System.Windows.Forms.TreeNode() {TreeNode41, TreeNode42})
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("名称")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("城市")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地区")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址信息", New System.Windows.Forms.TreeNode() {TreeNode45, TreeNode46, TreeNode47})
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("邮编")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("国家")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("货主信息", New System.Windows.Forms.TreeNode() {TreeNode44, TreeNode48, TreeNode49, TreeNode50})
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TreeView7 = New System.Windows.Forms.TreeView
        Me.TreeView2 = New System.Windows.Forms.TreeView
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.VB2008Print1 = New VBprinter.VB2008Print
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.普通表格方式打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.完全按当前表格格式打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.自动调整到纸宽宽度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.不打印背景颜色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.以普通表头不是显示的多行表头打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印表格二ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.工资条方式打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.工资条打印表1包括背景颜色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.工资条打印表1不包括背景颜色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.多栏方式打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.两栏打印表1要打印背景色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.两栏打印表1不要打印背景色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.两栏打印表2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.横向跨页打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.横向跨页打印表1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.横向跨页打印左边4列每页重复打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.横向跨页打印左边6列每页重复打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.横向跨页打印表2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.分组汇总加行号打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.普通加行号打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.普通汇总加行号打印按运货费汇总ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.普通汇总打印按运货费汇总ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.混合打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.数据导出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.将第一个表导出成Excel文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.将第二个表导出成Excel文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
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
        Me.d2 = New VBprinter.MulHeaderDataGridView
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.供应商BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.订单TableAdapter = New test.NorthwindDataSetTableAdapters.订单TableAdapter
        Me.TableAdapterManager = New test.NorthwindDataSetTableAdapters.TableAdapterManager
        Me.供应商TableAdapter = New test.NorthwindDataSetTableAdapters.供应商TableAdapter
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        Me.DgVprint2 = New VBprinter.DGVprint(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.订单BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.VB2008Print1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MenuStrip1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(740, 352)
        Me.SplitContainer1.SplitterDistance = 254
        Me.SplitContainer1.TabIndex = 0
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
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(343, 184)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(297, 122)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        Me.TextBox2.Visible = False
        '
        'TreeView7
        '
        Me.TreeView7.Location = New System.Drawing.Point(286, 64)
        Me.TreeView7.Name = "TreeView7"
        TreeNode18.Name = "节点1"
        TreeNode18.Text = "ID号"
        TreeNode19.Name = "节点2"
        TreeNode19.Text = "名称"
        TreeNode20.Name = "节点0"
        TreeNode20.Text = "供应商信"
        TreeNode21.Name = "节点4"
        TreeNode21.Text = "姓名"
        TreeNode22.Name = "节点5"
        TreeNode22.Text = "职务"
        TreeNode23.Name = "节点7"
        TreeNode23.Text = "地址"
        TreeNode24.Name = "节点8"
        TreeNode24.Text = "城市"
        TreeNode25.Name = "节点0"
        TreeNode25.Text = "地区"
        TreeNode26.Name = "节点1"
        TreeNode26.Text = "邮政编码"
        TreeNode27.Name = "节点2"
        TreeNode27.Text = "国家"
        TreeNode28.Name = "节点6"
        TreeNode28.Text = "住址"
        TreeNode29.Name = "节点4"
        TreeNode29.Text = "电话"
        TreeNode30.Name = "节点5"
        TreeNode30.Text = "传真"
        TreeNode31.Name = "节点6"
        TreeNode31.Text = "主页"
        TreeNode32.Name = "节点3"
        TreeNode32.Text = "联系方式"
        TreeNode33.Name = "节点3"
        TreeNode33.Text = "联系人信息"
        Me.TreeView7.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode20, TreeNode33})
        Me.TreeView7.Size = New System.Drawing.Size(121, 97)
        Me.TreeView7.TabIndex = 0
        Me.TreeView7.Visible = False
        '
        'TreeView2
        '
        Me.TreeView2.Location = New System.Drawing.Point(122, 88)
        Me.TreeView2.Name = "TreeView2"
        TreeNode34.Name = "节点0"
        TreeNode34.Text = "订单ID"
        TreeNode35.Name = "节点1"
        TreeNode35.Text = "客户ID"
        TreeNode36.Name = "节点2"
        TreeNode36.Text = "雇员ID"
        TreeNode37.Name = "节点6"
        TreeNode37.Text = "订购日期"
        TreeNode38.Name = "节点7"
        TreeNode38.Text = "到货日期"
        TreeNode39.Name = "节点8"
        TreeNode39.Text = "发货日期"
        TreeNode40.Name = "节点3"
        TreeNode40.Text = "日期信息"
        TreeNode41.Name = "节点9"
        TreeNode41.Text = "运货商"
        TreeNode42.Name = "节点10"
        TreeNode42.Text = "运货费"
        TreeNode43.Name = "节点4"
        TreeNode43.Text = "运货信息"
        TreeNode44.Name = "节点14"
        TreeNode44.Text = "名称"
        TreeNode45.Name = "节点0"
        TreeNode45.Text = "地址"
        TreeNode46.Name = "节点12"
        TreeNode46.Text = "城市"
        TreeNode47.Name = "节点13"
        TreeNode47.Text = "地区"
        TreeNode48.Name = "节点11"
        TreeNode48.Text = "地址信息"
        TreeNode49.Name = "节点15"
        TreeNode49.Text = "邮编"
        TreeNode50.Name = "节点16"
        TreeNode50.Text = "国家"
        TreeNode51.Name = "节点5"
        TreeNode51.Text = "货主信息"
        Me.TreeView2.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode34, TreeNode35, TreeNode36, TreeNode40, TreeNode43, TreeNode51})
        Me.TreeView2.Size = New System.Drawing.Size(121, 97)
        Me.TreeView2.TabIndex = 0
        Me.TreeView2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(540, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(621, 64)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Visible = False
        '
        'VB2008Print1
        '
        Me.VB2008Print1.CanOpenReport = True
        Me.VB2008Print1.CanSaveReport = True
        Me.VB2008Print1.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.VB2008Print1.Currentx = 0!
        Me.VB2008Print1.Currenty = 0!
        Me.VB2008Print1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.VB2008Print1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VB2008Print1.DocumentName = "VB2008打印控件"
        Me.VB2008Print1.EnabledPageSetting = True
        Me.VB2008Print1.IsAutoAddEmptyRow = False
        Me.VB2008Print1.IsDGVCellValignmentCenter = True
        Me.VB2008Print1.IsDrawmargin = True
        Me.VB2008Print1.IsDrawPageFooterLine = False
        Me.VB2008Print1.IsDrawPageHeaderLine = False
        Me.VB2008Print1.IsImmediatePrintNotPreview = False
        Me.VB2008Print1.IsImmediatePrintNotPreviewShowPrintDialog = False
        Me.VB2008Print1.IsNeedCheckNewPage = True
        Me.VB2008Print1.IsShowContextMenu = True
        Me.VB2008Print1.IsShowErrorMSG = True
        Me.VB2008Print1.IsShowMessageIfPrinterNotSupportPaper = True
        Me.VB2008Print1.IsShowPrintStatusDialog = True
        Me.VB2008Print1.IsShowProgess = True
        Me.VB2008Print1.IsUseAPIprintDialog = False
        Me.VB2008Print1.IsUseDGVPadding = True
        Me.VB2008Print1.Location = New System.Drawing.Point(0, 24)
        Me.VB2008Print1.Name = "VB2008Print1"
        Me.VB2008Print1.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.VB2008Print1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.VB2008Print1.PaperLandscape = True
        Me.VB2008Print1.PaperMargins = New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Me.VB2008Print1.PaperSize = CType(resources.GetObject("VB2008Print1.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.VB2008Print1.ShapeDepth = 8
        Me.VB2008Print1.Size = New System.Drawing.Size(724, 282)
        Me.VB2008Print1.TabIndex = 4
        Me.VB2008Print1.TextColor = System.Drawing.Color.Black
        Me.VB2008Print1.TextFont = New System.Drawing.Font("宋体", 9.0!)
        Me.VB2008Print1.ToolBarVisible = True
        Me.VB2008Print1.UseAntiAlias = True
        Me.VB2008Print1.WaterMarkColor = System.Drawing.Color.Red
        Me.VB2008Print1.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.VB2008Print1.WaterMarkLandscape = True
        Me.VB2008Print1.WaterMarkOpacity = CType(128, Byte)
        Me.VB2008Print1.WaterMarkText = ""
        Me.VB2008Print1.ZDYButtonText = ""
        Me.VB2008Print1.ZDYButtonToolTipText = ""
        Me.VB2008Print1.ZDYButtonVisible = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.普通表格方式打印ToolStripMenuItem, Me.工资条方式打印ToolStripMenuItem, Me.多栏方式打印ToolStripMenuItem, Me.横向跨页打印ToolStripMenuItem, Me.分组汇总加行号打印ToolStripMenuItem, Me.混合打印ToolStripMenuItem, Me.数据导出ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(724, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '普通表格方式打印ToolStripMenuItem
        '
        Me.普通表格方式打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.完全按当前表格格式打印ToolStripMenuItem, Me.自动调整到纸宽宽度ToolStripMenuItem, Me.不打印背景颜色ToolStripMenuItem, Me.以普通表头不是显示的多行表头打印ToolStripMenuItem, Me.打印表格二ToolStripMenuItem})
        Me.普通表格方式打印ToolStripMenuItem.Name = "普通表格方式打印ToolStripMenuItem"
        Me.普通表格方式打印ToolStripMenuItem.Size = New System.Drawing.Size(115, 20)
        Me.普通表格方式打印ToolStripMenuItem.Text = "普通表格方式打印"
        '
        '完全按当前表格格式打印ToolStripMenuItem
        '
        Me.完全按当前表格格式打印ToolStripMenuItem.Name = "完全按当前表格格式打印ToolStripMenuItem"
        Me.完全按当前表格格式打印ToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.完全按当前表格格式打印ToolStripMenuItem.Text = "完全按当前表格格式打印"
        '
        '自动调整到纸宽宽度ToolStripMenuItem
        '
        Me.自动调整到纸宽宽度ToolStripMenuItem.Name = "自动调整到纸宽宽度ToolStripMenuItem"
        Me.自动调整到纸宽宽度ToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.自动调整到纸宽宽度ToolStripMenuItem.Text = "自动调整到纸宽宽度"
        '
        '不打印背景颜色ToolStripMenuItem
        '
        Me.不打印背景颜色ToolStripMenuItem.Name = "不打印背景颜色ToolStripMenuItem"
        Me.不打印背景颜色ToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.不打印背景颜色ToolStripMenuItem.Text = "不打印背景颜色"
        '
        '以普通表头不是显示的多行表头打印ToolStripMenuItem
        '
        Me.以普通表头不是显示的多行表头打印ToolStripMenuItem.Name = "以普通表头不是显示的多行表头打印ToolStripMenuItem"
        Me.以普通表头不是显示的多行表头打印ToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.以普通表头不是显示的多行表头打印ToolStripMenuItem.Text = "以普通表头(不是显示的多行表头打印)"
        '
        '打印表格二ToolStripMenuItem
        '
        Me.打印表格二ToolStripMenuItem.Name = "打印表格二ToolStripMenuItem"
        Me.打印表格二ToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.打印表格二ToolStripMenuItem.Text = "打印表格2的内容"
        '
        '工资条方式打印ToolStripMenuItem
        '
        Me.工资条方式打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.工资条打印表1包括背景颜色ToolStripMenuItem, Me.工资条打印表1不包括背景颜色ToolStripMenuItem})
        Me.工资条方式打印ToolStripMenuItem.Name = "工资条方式打印ToolStripMenuItem"
        Me.工资条方式打印ToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.工资条方式打印ToolStripMenuItem.Text = "工资条方式打印"
        '
        '工资条打印表1包括背景颜色ToolStripMenuItem
        '
        Me.工资条打印表1包括背景颜色ToolStripMenuItem.Name = "工资条打印表1包括背景颜色ToolStripMenuItem"
        Me.工资条打印表1包括背景颜色ToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.工资条打印表1包括背景颜色ToolStripMenuItem.Text = "工资条打印表1(包括背景颜色)"
        '
        '工资条打印表1不包括背景颜色ToolStripMenuItem
        '
        Me.工资条打印表1不包括背景颜色ToolStripMenuItem.Name = "工资条打印表1不包括背景颜色ToolStripMenuItem"
        Me.工资条打印表1不包括背景颜色ToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.工资条打印表1不包括背景颜色ToolStripMenuItem.Text = "工资条打印表1(不包括背景颜色)"
        '
        '多栏方式打印ToolStripMenuItem
        '
        Me.多栏方式打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.两栏打印表1要打印背景色ToolStripMenuItem, Me.两栏打印表1不要打印背景色ToolStripMenuItem, Me.两栏打印表2ToolStripMenuItem})
        Me.多栏方式打印ToolStripMenuItem.Name = "多栏方式打印ToolStripMenuItem"
        Me.多栏方式打印ToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.多栏方式打印ToolStripMenuItem.Text = "多栏方式打印"
        '
        '两栏打印表1要打印背景色ToolStripMenuItem
        '
        Me.两栏打印表1要打印背景色ToolStripMenuItem.Name = "两栏打印表1要打印背景色ToolStripMenuItem"
        Me.两栏打印表1要打印背景色ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.两栏打印表1要打印背景色ToolStripMenuItem.Text = "两栏打印表1(要打印背景色)"
        '
        '两栏打印表1不要打印背景色ToolStripMenuItem
        '
        Me.两栏打印表1不要打印背景色ToolStripMenuItem.Name = "两栏打印表1不要打印背景色ToolStripMenuItem"
        Me.两栏打印表1不要打印背景色ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.两栏打印表1不要打印背景色ToolStripMenuItem.Text = "两栏打印表1(不要打印背景色)"
        '
        '两栏打印表2ToolStripMenuItem
        '
        Me.两栏打印表2ToolStripMenuItem.Name = "两栏打印表2ToolStripMenuItem"
        Me.两栏打印表2ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.两栏打印表2ToolStripMenuItem.Text = "两栏打印表2"
        '
        '横向跨页打印ToolStripMenuItem
        '
        Me.横向跨页打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.横向跨页打印表1ToolStripMenuItem, Me.横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem, Me.横向跨页打印左边4列每页重复打印ToolStripMenuItem, Me.横向跨页打印左边6列每页重复打印ToolStripMenuItem, Me.横向跨页打印表2ToolStripMenuItem})
        Me.横向跨页打印ToolStripMenuItem.Name = "横向跨页打印ToolStripMenuItem"
        Me.横向跨页打印ToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.横向跨页打印ToolStripMenuItem.Text = "横向跨页打印"
        '
        '横向跨页打印表1ToolStripMenuItem
        '
        Me.横向跨页打印表1ToolStripMenuItem.Name = "横向跨页打印表1ToolStripMenuItem"
        Me.横向跨页打印表1ToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.横向跨页打印表1ToolStripMenuItem.Text = "横向跨页打印表1"
        '
        '横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem
        '
        Me.横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem.Name = "横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem"
        Me.横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem.Text = "横向跨页打印(左边3列每页重复打印,标题行仅首页打印)"
        '
        '横向跨页打印左边4列每页重复打印ToolStripMenuItem
        '
        Me.横向跨页打印左边4列每页重复打印ToolStripMenuItem.Name = "横向跨页打印左边4列每页重复打印ToolStripMenuItem"
        Me.横向跨页打印左边4列每页重复打印ToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.横向跨页打印左边4列每页重复打印ToolStripMenuItem.Text = "横向跨页打印(左边4列每页重复打印)"
        '
        '横向跨页打印左边6列每页重复打印ToolStripMenuItem
        '
        Me.横向跨页打印左边6列每页重复打印ToolStripMenuItem.Name = "横向跨页打印左边6列每页重复打印ToolStripMenuItem"
        Me.横向跨页打印左边6列每页重复打印ToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.横向跨页打印左边6列每页重复打印ToolStripMenuItem.Text = "横向跨页打印(左边6列每页重复打印)"
        '
        '横向跨页打印表2ToolStripMenuItem
        '
        Me.横向跨页打印表2ToolStripMenuItem.Name = "横向跨页打印表2ToolStripMenuItem"
        Me.横向跨页打印表2ToolStripMenuItem.Size = New System.Drawing.Size(368, 22)
        Me.横向跨页打印表2ToolStripMenuItem.Text = "横向跨页打印表2"
        '
        '分组汇总加行号打印ToolStripMenuItem
        '
        Me.分组汇总加行号打印ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.普通加行号打印ToolStripMenuItem, Me.普通汇总加行号打印按运货费汇总ToolStripMenuItem, Me.普通汇总打印按运货费汇总ToolStripMenuItem, Me.普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem})
        Me.分组汇总加行号打印ToolStripMenuItem.Name = "分组汇总加行号打印ToolStripMenuItem"
        Me.分组汇总加行号打印ToolStripMenuItem.Size = New System.Drawing.Size(127, 20)
        Me.分组汇总加行号打印ToolStripMenuItem.Text = "分组汇总加行号打印"
        '
        '普通加行号打印ToolStripMenuItem
        '
        Me.普通加行号打印ToolStripMenuItem.Name = "普通加行号打印ToolStripMenuItem"
        Me.普通加行号打印ToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.普通加行号打印ToolStripMenuItem.Text = "普通加行号打印"
        '
        '普通汇总加行号打印按运货费汇总ToolStripMenuItem
        '
        Me.普通汇总加行号打印按运货费汇总ToolStripMenuItem.Name = "普通汇总加行号打印按运货费汇总ToolStripMenuItem"
        Me.普通汇总加行号打印按运货费汇总ToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.普通汇总加行号打印按运货费汇总ToolStripMenuItem.Text = "普通汇总打印(按运货费汇总,地区分组,每组换新页打印,加行号)"
        '
        '普通汇总打印按运货费汇总ToolStripMenuItem
        '
        Me.普通汇总打印按运货费汇总ToolStripMenuItem.Name = "普通汇总打印按运货费汇总ToolStripMenuItem"
        Me.普通汇总打印按运货费汇总ToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.普通汇总打印按运货费汇总ToolStripMenuItem.Text = "普通汇总打印(按运货费汇总,地区分组)"
        '
        '普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem
        '
        Me.普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem.Name = "普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem"
        Me.普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem.Size = New System.Drawing.Size(406, 22)
        Me.普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem.Text = "两栏分组汇总加行号打印(按运货费汇总,按地区分组,加行号)"
        '
        '混合打印ToolStripMenuItem
        '
        Me.混合打印ToolStripMenuItem.Name = "混合打印ToolStripMenuItem"
        Me.混合打印ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.混合打印ToolStripMenuItem.Text = "混合打印"
        '
        '数据导出ToolStripMenuItem
        '
        Me.数据导出ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.将第一个表导出成Excel文件ToolStripMenuItem, Me.将第二个表导出成Excel文件ToolStripMenuItem})
        Me.数据导出ToolStripMenuItem.Name = "数据导出ToolStripMenuItem"
        Me.数据导出ToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.数据导出ToolStripMenuItem.Text = "数据导出"
        '
        '将第一个表导出成Excel文件ToolStripMenuItem
        '
        Me.将第一个表导出成Excel文件ToolStripMenuItem.Name = "将第一个表导出成Excel文件ToolStripMenuItem"
        Me.将第一个表导出成Excel文件ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.将第一个表导出成Excel文件ToolStripMenuItem.Text = "将第一个表导出成Excel文件"
        '
        '将第二个表导出成Excel文件ToolStripMenuItem
        '
        Me.将第二个表导出成Excel文件ToolStripMenuItem.Name = "将第二个表导出成Excel文件ToolStripMenuItem"
        Me.将第二个表导出成Excel文件ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.将第二个表导出成Excel文件ToolStripMenuItem.Text = "将第二个表导出成Excel文件"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.d1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me.d2)
        Me.SplitContainer2.Size = New System.Drawing.Size(740, 94)
        Me.SplitContainer2.SplitterDistance = 479
        Me.SplitContainer2.TabIndex = 3
        '
        'd1
        '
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
        Me.d1.RowTemplate.Height = 23
        Me.d1.Size = New System.Drawing.Size(479, 94)
        Me.d1.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "订单ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "订单ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "客户ID"
        Me.DataGridViewTextBoxColumn2.HeaderText = "客户ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        '雇员号
        '
        Me.雇员号.DataPropertyName = "雇员ID"
        Me.雇员号.HeaderText = "雇员ID"
        Me.雇员号.Name = "雇员号"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "订购日期"
        Me.DataGridViewTextBoxColumn4.HeaderText = "订购日期"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "到货日期"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "到货日期"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "发货日期"
        Me.DataGridViewTextBoxColumn6.HeaderText = "发货日期"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "运货商"
        Me.DataGridViewTextBoxColumn7.HeaderText = "运货商"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        '运货费用
        '
        Me.运货费用.DataPropertyName = "运货费"
        Me.运货费用.HeaderText = "运货费"
        Me.运货费用.Name = "运货费用"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "货主名称"
        Me.DataGridViewTextBoxColumn9.HeaderText = "货主名称"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "货主地址"
        Me.DataGridViewTextBoxColumn10.HeaderText = "货主地址"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "货主城市"
        Me.DataGridViewTextBoxColumn11.HeaderText = "货主城市"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        '地区
        '
        Me.地区.DataPropertyName = "货主地区"
        Me.地区.HeaderText = "货主地区"
        Me.地区.Name = "地区"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "货主邮政编码"
        Me.DataGridViewTextBoxColumn13.HeaderText = "货主邮政编码"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "货主国家"
        Me.DataGridViewTextBoxColumn14.HeaderText = "货主国家"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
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
        'd2
        '
        Me.d2.AutoGenerateColumns = False
        Me.d2.ColHeaderTreeView = Me.TreeView7
        Me.d2.ColumnHeadersHeight = 80
        Me.d2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        Me.d2.DataSource = Me.供应商BindingSource
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.d2.DefaultCellStyle = DataGridViewCellStyle3
        Me.d2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d2.Location = New System.Drawing.Point(0, 0)
        Me.d2.Name = "d2"
        Me.d2.RowTemplate.Height = 23
        Me.d2.Size = New System.Drawing.Size(257, 94)
        Me.d2.TabIndex = 0
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "供应商ID"
        Me.DataGridViewTextBoxColumn15.HeaderText = "供应商ID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "公司名称"
        Me.DataGridViewTextBoxColumn16.HeaderText = "公司名称"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "联系人姓名"
        Me.DataGridViewTextBoxColumn17.HeaderText = "联系人姓名"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "联系人职务"
        Me.DataGridViewTextBoxColumn18.HeaderText = "联系人职务"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "地址"
        Me.DataGridViewTextBoxColumn19.HeaderText = "地址"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "城市"
        Me.DataGridViewTextBoxColumn20.HeaderText = "城市"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "地区"
        Me.DataGridViewTextBoxColumn21.HeaderText = "地区"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "邮政编码"
        Me.DataGridViewTextBoxColumn22.HeaderText = "邮政编码"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "国家"
        Me.DataGridViewTextBoxColumn23.HeaderText = "国家"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "电话"
        Me.DataGridViewTextBoxColumn24.HeaderText = "电话"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "传真"
        Me.DataGridViewTextBoxColumn25.HeaderText = "传真"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "主页"
        Me.DataGridViewTextBoxColumn26.HeaderText = "主页"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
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
        'DgVprint1
        '
        Me.DgVprint1.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint1.AutoFormat = True
        Me.DgVprint1.AutoResizeRowHeight = True
        Me.DgVprint1.Border = "1111"
        Me.DgVprint1.Columns = 2
        Me.DgVprint1.ColumnSpace = 50.0!
        Me.DgVprint1.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint1.DocuMentName = "多维表头(复杂表头)打印测试"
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
        Me.DgVprint1.PaperName = ""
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
        Me.DgVprint1.WindowTitle = "DataGridView打印预览窗口"
        Me.DgVprint1.ZoomToPaperWidth = True
        '
        'DgVprint2
        '
        Me.DgVprint2.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint2.AutoFormat = True
        Me.DgVprint2.AutoResizeRowHeight = True
        Me.DgVprint2.Border = "1111"
        Me.DgVprint2.Columns = 2
        Me.DgVprint2.ColumnSpace = 50.0!
        Me.DgVprint2.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint2.DocuMentName = "〖张三〗设计的VB打印控件，联系邮箱：【zhangsan@mail.example】"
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
        Me.DgVprint2.IsGroupNewRowID = False
        Me.DgVprint2.IsImmediatePrint = False
        Me.DgVprint2.IsImmediatePrintShowPrintDialog = True
        Me.DgVprint2.IsPrintRowHeaderColumn = False
        Me.DgVprint2.IsShowAboutPage = True
        Me.DgVprint2.IsShowUnvisibleColum = True
        Me.DgVprint2.IsUseAPIprintDialog = False
        Me.DgVprint2.LastPageMode = True
        Me.DgVprint2.LineSpace = 50.0!
        Me.DgVprint2.MainTitle = "表格主标题"
        Me.DgVprint2.MainTitleFont = New System.Drawing.Font("黑体", 16.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint2.MinFontSize = 6.0!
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
        Me.DgVprint2.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DgVprint2.PaperLandscape = False
        Me.DgVprint2.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.DgVprint2.PaperName = ""
        Me.DgVprint2.PrintBackColor = True
        Me.DgVprint2.PrinterName = ""
        Me.DgVprint2.PrintTitlePerPage = True
        Me.DgVprint2.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint2.PrintZero = False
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
        Me.DgVprint2.ZoomToPaperWidth = True
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 352)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form5"
        Me.Text = "多维表头打印测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.订单BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

    Friend WithEvents VB2008Print1 As VBprinter.VB2008Print
    Friend WithEvents DgVprint2 As VBprinter.DGVprint
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 普通表格方式打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工资条方式打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 多栏方式打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横向跨页打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分组汇总加行号打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 混合打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数据导出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 将第一个表导出成Excel文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 将第二个表导出成Excel文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 完全按当前表格格式打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 自动调整到纸宽宽度ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不打印背景颜色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 以普通表头不是显示的多行表头打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印表格二ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工资条打印表1包括背景颜色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工资条打印表1不包括背景颜色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 两栏打印表1要打印背景色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 两栏打印表1不要打印背景色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 两栏打印表2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横向跨页打印表2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横向跨页打印表1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横向跨页打印左边3列每页重复打印标题行仅首页打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横向跨页打印左边4列每页重复打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 横向跨页打印左边6列每页重复打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 普通加行号打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 普通汇总打印按运货费汇总ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 普通汇总加行号打印按运货费汇总ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 普通分组汇总加行号打印按运货费汇总按雇员ID分组ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents 供应商TableAdapter As test.NorthwindDataSetTableAdapters.供应商TableAdapter
    Friend WithEvents 供应商BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents d2 As VBprinter.MulHeaderDataGridView
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TreeView7 As System.Windows.Forms.TreeView
End Class
