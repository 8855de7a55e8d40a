<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("第一", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup5 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("第二", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup6 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("第三", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "第一个内容", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "ddd", System.Drawing.Color.Lime, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), New System.Drawing.Font("宋体", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte)))}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"第二个内容"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte)))
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("组一的内容")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"组一的内容二", "第一项", "第二项"}, -1)
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("子节点")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("第一级", 1, 1, New System.Windows.Forms.TreeNode() {TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点2")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点5")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点0", New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode5})
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点3")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点4")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点3", New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7, TreeNode8})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点1")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("第一级2", New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点15")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点16")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点21")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点22")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点23")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点24")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点20", New System.Windows.Forms.TreeNode() {TreeNode14, TreeNode15, TreeNode16, TreeNode17})
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点19", New System.Windows.Forms.TreeNode() {TreeNode18})
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点17", New System.Windows.Forms.TreeNode() {TreeNode19})
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点18")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点6", New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode13, TreeNode20, TreeNode21})
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点32")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点31", New System.Windows.Forms.TreeNode() {TreeNode23})
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点30", New System.Windows.Forms.TreeNode() {TreeNode24})
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点29", New System.Windows.Forms.TreeNode() {TreeNode25})
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点28", New System.Windows.Forms.TreeNode() {TreeNode26})
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点27", New System.Windows.Forms.TreeNode() {TreeNode27})
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点26", New System.Windows.Forms.TreeNode() {TreeNode28})
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点25", New System.Windows.Forms.TreeNode() {TreeNode29})
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点7", New System.Windows.Forms.TreeNode() {TreeNode30})
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点8")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点9")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点10")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点11")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点12")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点13")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点33")
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点34")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点35")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点36")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点37")
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点14", New System.Windows.Forms.TreeNode() {TreeNode38, TreeNode39, TreeNode40, TreeNode41, TreeNode42})
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点38")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点39")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点40")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点41")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点42")
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点43")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点44")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点46")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点47")
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点48")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点49")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点50")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点51")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点52")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点53")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点54")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点55")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点56")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点57")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点58")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点59")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点60")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点61")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点62")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点63")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点64")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点65")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点66")
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点67")
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点68")
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点69")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点71")
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点72")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点73")
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点74")
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点75")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点76")
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点77")
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点78")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点70", New System.Windows.Forms.TreeNode() {TreeNode75, TreeNode76, TreeNode77, TreeNode78, TreeNode79, TreeNode80, TreeNode81, TreeNode82})
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点45", New System.Windows.Forms.TreeNode() {TreeNode51, TreeNode52, TreeNode53, TreeNode54, TreeNode55, TreeNode56, TreeNode57, TreeNode58, TreeNode59, TreeNode60, TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65, TreeNode66, TreeNode67, TreeNode68, TreeNode69, TreeNode70, TreeNode71, TreeNode72, TreeNode73, TreeNode74, TreeNode83})
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点80")
        Dim TreeNode86 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点81")
        Dim TreeNode87 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("节点79", New System.Windows.Forms.TreeNode() {TreeNode85, TreeNode86})
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DataGrid输出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.安全按DataGridView控件内容输出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.完全按DataGridView控件内容输出二ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView控件内容输出方式三ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView控件内容输出方式四ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView控件内容输出方式五ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridVew控件内容工资条形式打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.分组汇总加行号综合测试ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.加行号测试ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.分组加行号不换新页打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.普通的加行号打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.工资条分组打印加行号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.使用方案文件打印表格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.使用方案打印表格先输出文字再输出表格ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.纯文本输出测试ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.单元格测试ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.文本测试ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.背景图片功能ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.设置背景图片ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.清除背景图片ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另一种打印方法44版新增ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.用NewDoc与EndDoc创建打印作业ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印TreeView控件的内容ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印TreeView控件的第一与第二层的内容ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印ListView的内容ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.myp = New VBprinter.VB2008Print()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.D1 = New System.Windows.Forms.DataGridView()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.D2 = New System.Windows.Forms.DataGridView()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.客户BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DgVprint2 = New VBprinter.DGVprint(Me.components)
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        Me.客户TableAdapter = New test.NorthwindDataSetTableAdapters.客户TableAdapter()
        Me.NorthwindDataSet = New test.NorthwindDataSet()
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(332, 250)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(297, 122)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        Me.TextBox1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataGrid输出ToolStripMenuItem, Me.ToolStripMenuItem6, Me.ToolStripMenuItem2, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem7, Me.背景图片功能ToolStripMenuItem, Me.另一种打印方法44版新增ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DataGrid输出ToolStripMenuItem
        '
        Me.DataGrid输出ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.安全按DataGridView控件内容输出ToolStripMenuItem, Me.完全按DataGridView控件内容输出二ToolStripMenuItem, Me.DataGridView控件内容输出方式三ToolStripMenuItem, Me.DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem, Me.DataGridView控件内容输出方式四ToolStripMenuItem, Me.ToolStripMenuItem1, Me.DataGridView控件内容输出方式五ToolStripMenuItem, Me.DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem, Me.DataGridVew控件内容工资条形式打印ToolStripMenuItem, Me.DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem})
        Me.DataGrid输出ToolStripMenuItem.Name = "DataGrid输出ToolStripMenuItem"
        Me.DataGrid输出ToolStripMenuItem.Size = New System.Drawing.Size(107, 20)
        Me.DataGrid输出ToolStripMenuItem.Text = "DataGridView打印"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(396, 22)
        Me.ToolStripMenuItem3.Text = "普通方式输出表格一的内容（适合纸张宽度）"
        '
        '安全按DataGridView控件内容输出ToolStripMenuItem
        '
        Me.安全按DataGridView控件内容输出ToolStripMenuItem.Name = "安全按DataGridView控件内容输出ToolStripMenuItem"
        Me.安全按DataGridView控件内容输出ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.安全按DataGridView控件内容输出ToolStripMenuItem.Text = "DataGridView控件内容输出方式一"
        '
        '完全按DataGridView控件内容输出二ToolStripMenuItem
        '
        Me.完全按DataGridView控件内容输出二ToolStripMenuItem.Name = "完全按DataGridView控件内容输出二ToolStripMenuItem"
        Me.完全按DataGridView控件内容输出二ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.完全按DataGridView控件内容输出二ToolStripMenuItem.Text = "DataGridView控件内容输出方式二"
        '
        'DataGridView控件内容输出方式三ToolStripMenuItem
        '
        Me.DataGridView控件内容输出方式三ToolStripMenuItem.Name = "DataGridView控件内容输出方式三ToolStripMenuItem"
        Me.DataGridView控件内容输出方式三ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.DataGridView控件内容输出方式三ToolStripMenuItem.Text = "DataGridView控件内容输出方式三"
        '
        'DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem
        '
        Me.DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem.Name = "DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem"
        Me.DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem.Text = "DataGridView控件内容输出方式四(多栏输出三)"
        '
        'DataGridView控件内容输出方式四ToolStripMenuItem
        '
        Me.DataGridView控件内容输出方式四ToolStripMenuItem.Name = "DataGridView控件内容输出方式四ToolStripMenuItem"
        Me.DataGridView控件内容输出方式四ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.DataGridView控件内容输出方式四ToolStripMenuItem.Text = "DataGridView控件内容输出方式四(多栏输出)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(396, 22)
        Me.ToolStripMenuItem1.Text = "DataGridView控件内容输出方式四(多栏输出二)"
        '
        'DataGridView控件内容输出方式五ToolStripMenuItem
        '
        Me.DataGridView控件内容输出方式五ToolStripMenuItem.Name = "DataGridView控件内容输出方式五ToolStripMenuItem"
        Me.DataGridView控件内容输出方式五ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.DataGridView控件内容输出方式五ToolStripMenuItem.Text = "DataGridView控件内容输出方式五(横向多页输出)"
        '
        'DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem
        '
        Me.DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem.Name = "DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem"
        Me.DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem.Text = "DataGridView控件内容输出方式五(横向多页输出二)"
        '
        'DataGridVew控件内容工资条形式打印ToolStripMenuItem
        '
        Me.DataGridVew控件内容工资条形式打印ToolStripMenuItem.Name = "DataGridVew控件内容工资条形式打印ToolStripMenuItem"
        Me.DataGridVew控件内容工资条形式打印ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.DataGridVew控件内容工资条形式打印ToolStripMenuItem.Text = "DataGridVew控件内容工资条形式打印(不打印单元格背景颜色)"
        '
        'DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem
        '
        Me.DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem.Name = "DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem"
        Me.DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem.Size = New System.Drawing.Size(396, 22)
        Me.DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem.Text = "DataGridVew控件内容工资条形式打印(要打印单元格背景颜色)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.分组汇总加行号综合测试ToolStripMenuItem, Me.加行号测试ToolStripMenuItem, Me.分组加行号不换新页打印ToolStripMenuItem, Me.普通的加行号打印ToolStripMenuItem, Me.工资条分组打印加行号ToolStripMenuItem})
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(167, 20)
        Me.ToolStripMenuItem6.Text = "分组汇总加行号（3.5版新）"
        '
        '分组汇总加行号综合测试ToolStripMenuItem
        '
        Me.分组汇总加行号综合测试ToolStripMenuItem.Name = "分组汇总加行号综合测试ToolStripMenuItem"
        Me.分组汇总加行号综合测试ToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.分组汇总加行号综合测试ToolStripMenuItem.Text = "分组汇总加行号每组换新页打印"
        '
        '加行号测试ToolStripMenuItem
        '
        Me.加行号测试ToolStripMenuItem.Name = "加行号测试ToolStripMenuItem"
        Me.加行号测试ToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.加行号测试ToolStripMenuItem.Text = "分组汇总加行号不换新页打印"
        '
        '分组加行号不换新页打印ToolStripMenuItem
        '
        Me.分组加行号不换新页打印ToolStripMenuItem.Name = "分组加行号不换新页打印ToolStripMenuItem"
        Me.分组加行号不换新页打印ToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.分组加行号不换新页打印ToolStripMenuItem.Text = "分组加行号不换新页打印"
        '
        '普通的加行号打印ToolStripMenuItem
        '
        Me.普通的加行号打印ToolStripMenuItem.Name = "普通的加行号打印ToolStripMenuItem"
        Me.普通的加行号打印ToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.普通的加行号打印ToolStripMenuItem.Text = "普通的加行号打印"
        '
        '工资条分组打印加行号ToolStripMenuItem
        '
        Me.工资条分组打印加行号ToolStripMenuItem.Name = "工资条分组打印加行号ToolStripMenuItem"
        Me.工资条分组打印加行号ToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.工资条分组打印加行号ToolStripMenuItem.Text = "工资条分组打印(加行号)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(115, 20)
        Me.ToolStripMenuItem2.Text = "文本表格混合输出"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripMenuItem4.Text = "文本样式"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.使用方案文件打印表格ToolStripMenuItem, Me.使用方案打印表格先输出文字再输出表格ToolStripMenuItem, Me.使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(91, 20)
        Me.ToolStripMenuItem5.Text = "使用方案文件"
        '
        '使用方案文件打印表格ToolStripMenuItem
        '
        Me.使用方案文件打印表格ToolStripMenuItem.Name = "使用方案文件打印表格ToolStripMenuItem"
        Me.使用方案文件打印表格ToolStripMenuItem.Size = New System.Drawing.Size(458, 22)
        Me.使用方案文件打印表格ToolStripMenuItem.Text = "使用方案文件打印表格"
        '
        '使用方案打印表格先输出文字再输出表格ToolStripMenuItem
        '
        Me.使用方案打印表格先输出文字再输出表格ToolStripMenuItem.Name = "使用方案打印表格先输出文字再输出表格ToolStripMenuItem"
        Me.使用方案打印表格先输出文字再输出表格ToolStripMenuItem.Size = New System.Drawing.Size(458, 22)
        Me.使用方案打印表格先输出文字再输出表格ToolStripMenuItem.Text = "使用方案打印表格（先输出文字，再输出表格）"
        '
        '使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem
        '
        Me.使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem.Name = "使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem"
        Me.使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem.Size = New System.Drawing.Size(458, 22)
        Me.使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem.Text = "使用方案打印表格（先输出文字，再输出表格，表格是换新一页打印的）"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.纯文本输出测试ToolStripMenuItem, Me.单元格测试ToolStripMenuItem, Me.文本测试ToolStripMenuItem})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripMenuItem7.Text = "其他测试"
        '
        '纯文本输出测试ToolStripMenuItem
        '
        Me.纯文本输出测试ToolStripMenuItem.Name = "纯文本输出测试ToolStripMenuItem"
        Me.纯文本输出测试ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.纯文本输出测试ToolStripMenuItem.Text = "文本单元格图片测试"
        '
        '单元格测试ToolStripMenuItem
        '
        Me.单元格测试ToolStripMenuItem.Name = "单元格测试ToolStripMenuItem"
        Me.单元格测试ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.单元格测试ToolStripMenuItem.Text = "单元格测试"
        '
        '文本测试ToolStripMenuItem
        '
        Me.文本测试ToolStripMenuItem.Name = "文本测试ToolStripMenuItem"
        Me.文本测试ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.文本测试ToolStripMenuItem.Text = "文本测试"
        '
        '背景图片功能ToolStripMenuItem
        '
        Me.背景图片功能ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.设置背景图片ToolStripMenuItem, Me.清除背景图片ToolStripMenuItem})
        Me.背景图片功能ToolStripMenuItem.ForeColor = System.Drawing.SystemColors.WindowText
        Me.背景图片功能ToolStripMenuItem.Name = "背景图片功能ToolStripMenuItem"
        Me.背景图片功能ToolStripMenuItem.Size = New System.Drawing.Size(115, 20)
        Me.背景图片功能ToolStripMenuItem.Text = "背景图片功能测试"
        '
        '设置背景图片ToolStripMenuItem
        '
        Me.设置背景图片ToolStripMenuItem.Name = "设置背景图片ToolStripMenuItem"
        Me.设置背景图片ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.设置背景图片ToolStripMenuItem.Text = "设置背景图片"
        '
        '清除背景图片ToolStripMenuItem
        '
        Me.清除背景图片ToolStripMenuItem.Name = "清除背景图片ToolStripMenuItem"
        Me.清除背景图片ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.清除背景图片ToolStripMenuItem.Text = "清除背景图片"
        '
        '另一种打印方法44版新增ToolStripMenuItem
        '
        Me.另一种打印方法44版新增ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.用NewDoc与EndDoc创建打印作业ToolStripMenuItem, Me.打印TreeView控件的内容ToolStripMenuItem, Me.打印TreeView控件的第一与第二层的内容ToolStripMenuItem, Me.打印ListView的内容ToolStripMenuItem})
        Me.另一种打印方法44版新增ToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.另一种打印方法44版新增ToolStripMenuItem.Name = "另一种打印方法44版新增ToolStripMenuItem"
        Me.另一种打印方法44版新增ToolStripMenuItem.Size = New System.Drawing.Size(119, 20)
        Me.另一种打印方法44版新增ToolStripMenuItem.Text = "4.5版新增功能测试"
        '
        '用NewDoc与EndDoc创建打印作业ToolStripMenuItem
        '
        Me.用NewDoc与EndDoc创建打印作业ToolStripMenuItem.Name = "用NewDoc与EndDoc创建打印作业ToolStripMenuItem"
        Me.用NewDoc与EndDoc创建打印作业ToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.用NewDoc与EndDoc创建打印作业ToolStripMenuItem.Text = "用NewDoc与EndDoc创建打印作业"
        '
        '打印TreeView控件的内容ToolStripMenuItem
        '
        Me.打印TreeView控件的内容ToolStripMenuItem.Name = "打印TreeView控件的内容ToolStripMenuItem"
        Me.打印TreeView控件的内容ToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.打印TreeView控件的内容ToolStripMenuItem.Text = "打印TreeView控件的所有内容"
        '
        '打印TreeView控件的第一与第二层的内容ToolStripMenuItem
        '
        Me.打印TreeView控件的第一与第二层的内容ToolStripMenuItem.Name = "打印TreeView控件的第一与第二层的内容ToolStripMenuItem"
        Me.打印TreeView控件的第一与第二层的内容ToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.打印TreeView控件的第一与第二层的内容ToolStripMenuItem.Text = "打印TreeView控件的第一与第二层的内容"
        '
        '打印ListView的内容ToolStripMenuItem
        '
        Me.打印ListView的内容ToolStripMenuItem.Name = "打印ListView的内容ToolStripMenuItem"
        Me.打印ListView的内容ToolStripMenuItem.Size = New System.Drawing.Size(286, 22)
        Me.打印ListView的内容ToolStripMenuItem.Text = "打印ListView的内容"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.myp)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2MinSize = 10
        Me.SplitContainer1.Size = New System.Drawing.Size(1028, 447)
        Me.SplitContainer1.SplitterDistance = 338
        Me.SplitContainer1.TabIndex = 13
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(119, 123)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(297, 122)
        Me.TextBox2.TabIndex = 12
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        Me.TextBox2.Visible = False
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0!
        Me.myp.Currenty = 0!
        Me.myp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myp.DocumentName = ".NET轻松打印组件测试"
        Me.myp.DoubleLineSpace = 12.9032!
        Me.myp.EnabledPageSetting = True
        Me.myp.EnabledPrint = True
        Me.myp.IsAutoAddEmptyRow = False
        Me.myp.IsDGVCellValignmentCenter = True
        Me.myp.IsDrawmargin = True
        Me.myp.IsDrawPageFooterLine = True
        Me.myp.IsDrawPageHeaderLine = True
        Me.myp.IsDrawTableFooterEveryPage = False
        Me.myp.IsDrawZDX = False
        Me.myp.IsImmediatePrintNotPreview = False
        Me.myp.IsImmediatePrintNotPreviewShowPrintDialog = True
        Me.myp.IsNeedCheckNewPage = True
        Me.myp.IsShowContextMenu = True
        Me.myp.IsShowErrorMSG = True
        Me.myp.IsShowMessageIfPrinterNotSupportPaper = True
        Me.myp.IsShowPageContinues = False
        Me.myp.IsShowPrintStatusDialog = True
        Me.myp.IsShowProgess = True
        Me.myp.IsUseAPIprintDialog = True
        Me.myp.IsUseDGVPadding = True
        Me.myp.IsUseDoubleLine = False
        Me.myp.Location = New System.Drawing.Point(0, 0)
        Me.myp.Name = "myp"
        Me.myp.OuterBorder = False
        Me.myp.OuterBorderColor = System.Drawing.Color.Black
        Me.myp.OuterBorderWidth = 25.4!
        Me.myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.myp.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.myp.PaperLandscape = False
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 18
        Me.myp.Size = New System.Drawing.Size(1028, 338)
        Me.myp.TabIndex = 11
        Me.myp.TextColor = System.Drawing.Color.Black
        Me.myp.TextFont = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.myp.ToolBarVisible = True
        Me.myp.UseAntiAlias = False
        Me.myp.WaterMarkColor = System.Drawing.Color.Red
        Me.myp.WaterMarkFont = New System.Drawing.Font("华文行楷", 100.0!, System.Drawing.FontStyle.Bold)
        Me.myp.WaterMarkLandscape = True
        Me.myp.WaterMarkOpacity = CType(128, Byte)
        Me.myp.WaterMarkText = "水印测试"
        Me.myp.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.myp.ZDXLinecoLor = System.Drawing.Color.Black
        Me.myp.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.myp.ZDXPosition = 0.0!
        Me.myp.ZDXText = "装订线"
        Me.myp.ZDXTextColor = System.Drawing.Color.Black
        Me.myp.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠下边装订
        Me.myp.ZDYButton2Text = ""
        Me.myp.ZDYButton2ToolTipText = ""
        Me.myp.ZDYButton2Visible = False
        Me.myp.ZDYButtonText = ""
        Me.myp.ZDYButtonToolTipText = ""
        Me.myp.ZDYButtonVisible = False
        Me.myp.Zoom = 1.0R
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.D2)
        Me.SplitContainer2.Size = New System.Drawing.Size(1028, 105)
        Me.SplitContainer2.SplitterDistance = 652
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TreeView1)
        Me.SplitContainer3.Size = New System.Drawing.Size(652, 105)
        Me.SplitContainer3.SplitterDistance = 479
        Me.SplitContainer3.TabIndex = 2
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.D1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.ListView1)
        Me.SplitContainer4.Size = New System.Drawing.Size(479, 105)
        Me.SplitContainer4.SplitterDistance = 321
        Me.SplitContainer4.TabIndex = 1
        '
        'D1
        '
        Me.D1.AllowUserToAddRows = False
        Me.D1.AllowUserToOrderColumns = True
        Me.D1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        dataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        dataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        dataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D1.DefaultCellStyle = dataGridViewCellStyle4
        Me.D1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D1.Location = New System.Drawing.Point(0, 0)
        Me.D1.Name = "D1"
        Me.D1.RowTemplate.Height = 23
        Me.D1.Size = New System.Drawing.Size(321, 105)
        Me.D1.TabIndex = 0
        '
        'ListView1
        '
        Me.ListView1.AllowColumnReorder = True
        Me.ListView1.AutoArrange = False
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ListView1.GridLines = True
        ListViewGroup4.Header = "第一"
        ListViewGroup4.Name = "ListViewGroup1"
        ListViewGroup5.Header = "第二"
        ListViewGroup5.Name = "ListViewGroup2"
        ListViewGroup6.Header = "第三"
        ListViewGroup6.Name = "ListViewGroup3"
        Me.ListView1.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup4, ListViewGroup5, ListViewGroup6})
        ListViewItem6.StateImageIndex = 0
        ListViewItem6.UseItemStyleForSubItems = False
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        ListViewItem9.StateImageIndex = 0
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9})
        Me.ListView1.LabelEdit = True
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(154, 105)
        Me.ListView1.TabIndex = 13
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "第一列"
        Me.ColumnHeader1.Width = 143
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "第二列"
        Me.ColumnHeader2.Width = 229
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CLSDFOLD.ICO")
        Me.ImageList1.Images.SetKeyName(1, "ddd1221.ico")
        Me.ImageList1.Images.SetKeyName(2, "FOLDER04.ICO")
        Me.ImageList1.Images.SetKeyName(3, "save2214.ico")
        Me.ImageList1.Images.SetKeyName(4, "save2215.ico")
        Me.ImageList1.Images.SetKeyName(5, "save8843.ico")
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.SystemColors.Window
        Me.TreeView1.CheckBoxes = True
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TreeView1.ForeColor = System.Drawing.Color.Lime
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        TreeNode2.ImageKey = "save2215.ico"
        TreeNode2.Name = "节点2"
        TreeNode2.Text = "子节点"
        TreeNode3.ImageIndex = 1
        TreeNode3.Name = "节点0"
        TreeNode3.SelectedImageIndex = 1
        TreeNode3.Text = "第一级"
        TreeNode4.ImageIndex = -2
        TreeNode4.Name = "节点2"
        TreeNode4.Text = "节点2"
        TreeNode5.Name = "节点5"
        TreeNode5.Text = "节点5"
        TreeNode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TreeNode6.ForeColor = System.Drawing.Color.Red
        TreeNode6.ImageKey = "save2214.ico"
        TreeNode6.Name = "节点0"
        TreeNode6.Text = "节点0"
        TreeNode7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        TreeNode7.ForeColor = System.Drawing.Color.Blue
        TreeNode7.ImageIndex = 5
        TreeNode7.Name = "节点3"
        TreeNode7.Text = "节点3"
        TreeNode8.Name = "节点4"
        TreeNode8.NodeFont = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        TreeNode8.Text = "节点4"
        TreeNode9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TreeNode9.ForeColor = System.Drawing.Color.Red
        TreeNode9.Name = "节点3"
        TreeNode9.Text = "节点3"
        TreeNode10.Name = "节点1"
        TreeNode10.Text = "节点1"
        TreeNode11.ImageIndex = 4
        TreeNode11.Name = "节点1"
        TreeNode11.StateImageKey = "(无)"
        TreeNode11.Text = "第一级2"
        TreeNode12.Name = "节点15"
        TreeNode12.Text = "节点15"
        TreeNode13.Name = "节点16"
        TreeNode13.Text = "节点16"
        TreeNode14.Name = "节点21"
        TreeNode14.Text = "节点21"
        TreeNode15.Name = "节点22"
        TreeNode15.Text = "节点22"
        TreeNode16.Name = "节点23"
        TreeNode16.Text = "节点23"
        TreeNode17.Name = "节点24"
        TreeNode17.Text = "节点24"
        TreeNode18.Name = "节点20"
        TreeNode18.Text = "节点20"
        TreeNode19.Name = "节点19"
        TreeNode19.Text = "节点19"
        TreeNode20.Name = "节点17"
        TreeNode20.Text = "节点17"
        TreeNode21.Name = "节点18"
        TreeNode21.Text = "节点18"
        TreeNode22.Name = "节点6"
        TreeNode22.NodeFont = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        TreeNode22.Text = "节点6"
        TreeNode23.Name = "节点32"
        TreeNode23.Text = "节点32"
        TreeNode24.Name = "节点31"
        TreeNode24.Text = "节点31"
        TreeNode25.Name = "节点30"
        TreeNode25.Text = "节点30"
        TreeNode26.Name = "节点29"
        TreeNode26.Text = "节点29"
        TreeNode27.Name = "节点28"
        TreeNode27.Text = "节点28"
        TreeNode28.Name = "节点27"
        TreeNode28.Text = "节点27"
        TreeNode29.Name = "节点26"
        TreeNode29.Text = "节点26"
        TreeNode30.Name = "节点25"
        TreeNode30.Text = "节点25"
        TreeNode31.Name = "节点7"
        TreeNode31.Text = "节点7"
        TreeNode32.Name = "节点8"
        TreeNode32.Text = "节点8"
        TreeNode33.Name = "节点9"
        TreeNode33.Text = "节点9"
        TreeNode34.Name = "节点10"
        TreeNode34.Text = "节点10"
        TreeNode35.Name = "节点11"
        TreeNode35.Text = "节点11"
        TreeNode36.Name = "节点12"
        TreeNode36.Text = "节点12"
        TreeNode37.Name = "节点13"
        TreeNode37.Text = "节点13"
        TreeNode38.Name = "节点33"
        TreeNode38.Text = "节点33"
        TreeNode39.Name = "节点34"
        TreeNode39.Text = "节点34"
        TreeNode40.Name = "节点35"
        TreeNode40.Text = "节点35"
        TreeNode41.Name = "节点36"
        TreeNode41.Text = "节点36"
        TreeNode42.Name = "节点37"
        TreeNode42.Text = "节点37"
        TreeNode43.Name = "节点14"
        TreeNode43.Text = "节点14"
        TreeNode44.Name = "节点38"
        TreeNode44.Text = "节点38"
        TreeNode45.Name = "节点39"
        TreeNode45.Text = "节点39"
        TreeNode46.Name = "节点40"
        TreeNode46.Text = "节点40"
        TreeNode47.Name = "节点41"
        TreeNode47.Text = "节点41"
        TreeNode48.Name = "节点42"
        TreeNode48.Text = "节点42"
        TreeNode49.Name = "节点43"
        TreeNode49.Text = "节点43"
        TreeNode50.Name = "节点44"
        TreeNode50.Text = "节点44"
        TreeNode51.Name = "节点46"
        TreeNode51.Text = "节点46"
        TreeNode52.Name = "节点47"
        TreeNode52.Text = "节点47"
        TreeNode53.Name = "节点48"
        TreeNode53.Text = "节点48"
        TreeNode54.Name = "节点49"
        TreeNode54.Text = "节点49"
        TreeNode55.Name = "节点50"
        TreeNode55.Text = "节点50"
        TreeNode56.Name = "节点51"
        TreeNode56.Text = "节点51"
        TreeNode57.Name = "节点52"
        TreeNode57.Text = "节点52"
        TreeNode58.Name = "节点53"
        TreeNode58.Text = "节点53"
        TreeNode59.Name = "节点54"
        TreeNode59.Text = "节点54"
        TreeNode60.Name = "节点55"
        TreeNode60.Text = "节点55"
        TreeNode61.Name = "节点56"
        TreeNode61.Text = "节点56"
        TreeNode62.Name = "节点57"
        TreeNode62.Text = "节点57"
        TreeNode63.Name = "节点58"
        TreeNode63.Text = "节点58"
        TreeNode64.Name = "节点59"
        TreeNode64.Text = "节点59"
        TreeNode65.Name = "节点60"
        TreeNode65.Text = "节点60"
        TreeNode66.Name = "节点61"
        TreeNode66.Text = "节点61"
        TreeNode67.Name = "节点62"
        TreeNode67.Text = "节点62"
        TreeNode68.Name = "节点63"
        TreeNode68.Text = "节点63"
        TreeNode69.Name = "节点64"
        TreeNode69.Text = "节点64"
        TreeNode70.Name = "节点65"
        TreeNode70.Text = "节点65"
        TreeNode71.Name = "节点66"
        TreeNode71.Text = "节点66"
        TreeNode72.Name = "节点67"
        TreeNode72.Text = "节点67"
        TreeNode73.Name = "节点68"
        TreeNode73.Text = "节点68"
        TreeNode74.Name = "节点69"
        TreeNode74.Text = "节点69"
        TreeNode75.Name = "节点71"
        TreeNode75.Text = "节点71"
        TreeNode76.Name = "节点72"
        TreeNode76.Text = "节点72"
        TreeNode77.Name = "节点73"
        TreeNode77.Text = "节点73"
        TreeNode78.Name = "节点74"
        TreeNode78.Text = "节点74"
        TreeNode79.Name = "节点75"
        TreeNode79.Text = "节点75"
        TreeNode80.Name = "节点76"
        TreeNode80.Text = "节点76"
        TreeNode81.Name = "节点77"
        TreeNode81.Text = "节点77"
        TreeNode82.Name = "节点78"
        TreeNode82.Text = "节点78"
        TreeNode83.Name = "节点70"
        TreeNode83.Text = "节点70"
        TreeNode84.Name = "节点45"
        TreeNode84.Text = "节点45"
        TreeNode85.Name = "节点80"
        TreeNode85.Text = "节点80"
        TreeNode86.Name = "节点81"
        TreeNode86.Text = "节点81"
        TreeNode87.Name = "节点79"
        TreeNode87.Text = "节点79"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode11, TreeNode22, TreeNode31, TreeNode32, TreeNode33, TreeNode34, TreeNode35, TreeNode36, TreeNode37, TreeNode43, TreeNode44, TreeNode45, TreeNode46, TreeNode47, TreeNode48, TreeNode49, TreeNode50, TreeNode84, TreeNode87})
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.ShowNodeToolTips = True
        Me.TreeView1.Size = New System.Drawing.Size(169, 105)
        Me.TreeView1.TabIndex = 14
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.KEY
        Me.PictureBox3.Location = New System.Drawing.Point(13, 31)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(53, 61)
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'D2
        '
        Me.D2.AllowUserToOrderColumns = True
        dataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        dataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        Me.D2.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle2
        Me.D2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.D2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D2.Location = New System.Drawing.Point(0, 0)
        Me.D2.Name = "D2"
        Me.D2.RowTemplate.Height = 23
        Me.D2.Size = New System.Drawing.Size(372, 105)
        Me.D2.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(119, 147)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(316, 334)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(119, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(388, 208)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        '客户BindingSource
        '
        Me.客户BindingSource.DataMember = "客户"
        '
        'DgVprint2
        '
        Me.DgVprint2.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint2.AutoFormat = True
        Me.DgVprint2.AutoResizeRowHeight = False
        Me.DgVprint2.Border = "1111"
        Me.DgVprint2.CanEditPrintSettings = True
        Me.DgVprint2.Columns = 2
        Me.DgVprint2.ColumnSpace = 50.0!
        Me.DgVprint2.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint2.DocuMentName = "〖示例作者〗设计的VB打印控件，联系邮箱：【printdemo@mail.example】"
        Me.DgVprint2.DoubleLineSpace = 10.16!
        Me.DgVprint2.EnableChangeGroup = True
        Me.DgVprint2.EnableChangeHeaderAndFooter = True
        Me.DgVprint2.EnableChangePageSettings = True
        Me.DgVprint2.EnableChangeScheme = True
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
        Me.DgVprint2.IsShowMessageIfPrinterNotSupportPaper = False
        Me.DgVprint2.IsShowUnvisibleColum = True
        Me.DgVprint2.IsUseAPIprintDialog = False
        Me.DgVprint2.IsUseDoubleLine = False
        Me.DgVprint2.LastPageMode = True
        Me.DgVprint2.LineSpace = 100.0!
        Me.DgVprint2.MainTitle = "表格主标题"
        Me.DgVprint2.MainTitleFont = New System.Drawing.Font("黑体", 16.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint2.MinFontSize = 6.0!
        Me.DgVprint2.OuterBorder = False
        Me.DgVprint2.OuterBorderColor = System.Drawing.Color.Black
        Me.DgVprint2.OuterBorderWidth = 5.08!
        Me.DgVprint2.PageFooterColor = System.Drawing.Color.Black
        Me.DgVprint2.PageFooterFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint2.PageFooterLeft = Nothing
        Me.DgVprint2.PageFooterMiddle = Nothing
        Me.DgVprint2.PageFooterRight = Nothing
        Me.DgVprint2.PageHeaderColor = System.Drawing.Color.Black
        Me.DgVprint2.PageHeaderFont = New System.Drawing.Font("华文行楷", 9.0!)
        Me.DgVprint2.PageHeaderLeft = Nothing
        Me.DgVprint2.PageHeaderMiddle = Nothing
        Me.DgVprint2.PageHeaderRight = Nothing
        Me.DgVprint2.PaperHeight = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DgVprint2.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.DgVprint2.PaperLandscape = False
        Me.DgVprint2.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.DgVprint2.PaperName = ""
        Me.DgVprint2.PaperWidth = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DgVprint2.PrintBackColor = True
        Me.DgVprint2.PrinterName = ""
        Me.DgVprint2.PrintRange = VBprinter.DGVprint.DGVPrintRange.All
        Me.DgVprint2.PrintTitlePerPage = True
        Me.DgVprint2.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint2.PrintZero = False
        Me.DgVprint2.RowHeight = 0.0!
        Me.DgVprint2.ShapeDepth = 8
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
        Me.DgVprint2.ZDXPosition = 0.0!
        Me.DgVprint2.ZDXText = "装订线"
        Me.DgVprint2.ZDXTextColor = System.Drawing.Color.Black
        Me.DgVprint2.ZDXType = VBprinter.DGVprint.TheZDXTYPE.靠下边装订
        Me.DgVprint2.ZoomToPaperWidth = True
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
        Me.DgVprint1.DocuMentName = "〖示例作者〗设计的VB打印控件，联系邮箱：【printdemo@mail.example】"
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
        Me.DgVprint1.PageFooterMiddle = "共[总页数]页 第[页码]页"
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
        Me.DgVprint1.RowHeight = 0.0!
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
        Me.DgVprint1.ZDXPosition = 0.0!
        Me.DgVprint1.ZDXText = "装订线"
        Me.DgVprint1.ZDXTextColor = System.Drawing.Color.Black
        Me.DgVprint1.ZDXType = VBprinter.DGVprint.TheZDXTYPE.靠下边装订
        Me.DgVprint1.ZoomToPaperWidth = True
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
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 471)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form2"
        Me.Text = "VB2008print组件打印测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DataGrid输出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents D1 As System.Windows.Forms.DataGridView
    Friend WithEvents D2 As System.Windows.Forms.DataGridView
    Friend WithEvents 安全按DataGridView控件内容输出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 完全按DataGridView控件内容输出二ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView控件内容输出方式三ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView控件内容输出方式四ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView控件内容输出方式五ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView控件内容输出方式四多栏输出二ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView控件内容输出方式五横向多页输出二ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridVew控件内容工资条形式打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridVew控件内容工资条形式打印要打印单元格背景颜色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents 客户BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 客户TableAdapter As test.NorthwindDataSetTableAdapters.客户TableAdapter
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DgVprint2 As VBprinter.DGVprint
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 使用方案文件打印表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 使用方案打印表格先输出文字再输出表格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 使用方案打印表格先输出文字再输出表格表格是换新一页打印的ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DgVprint1 As VBprinter.DGVprint
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分组汇总加行号综合测试ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 加行号测试ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分组加行号不换新页打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 普通的加行号打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工资条分组打印加行号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 纯文本输出测试ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 单元格测试ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文本测试ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 背景图片功能ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置背景图片ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清除背景图片ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另一种打印方法44版新增ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents 用NewDoc与EndDoc创建打印作业ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印TreeView控件的内容ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印TreeView控件的第一与第二层的内容ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 打印ListView的内容ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer

End Class
