<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form26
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("客户ID")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("公司名称")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("姓名")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("职务")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("城市")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地区")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("地址信息", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6, TreeNode7})
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系人信息", New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4, TreeNode8})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("邮编")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("国家")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("电话")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("传真")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("其他信息", New System.Windows.Forms.TreeNode() {TreeNode10, TreeNode11, TreeNode12, TreeNode13})
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.d1 = New VBprinter.MulHeaderDataGridView
        Me.m1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.d2 = New System.Windows.Forms.DataGridView
        Me.m2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.复制ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.粘贴ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.客户BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.客户TableAdapter = New test.NorthwindDataSetTableAdapters.客户TableAdapter
        Me.NorthwindDataSet = New test.NorthwindDataSet
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.m1.SuspendLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.m2.SuspendLayout()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TreeView1)
        Me.SplitContainer1.Panel2MinSize = 10
        Me.SplitContainer1.Size = New System.Drawing.Size(837, 405)
        Me.SplitContainer1.SplitterDistance = 49
        Me.SplitContainer1.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(822, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "请在下面两个表格中任意选中单元格后，单击鼠标右键，在弹出的快捷菜单中进行复制与粘贴测试，或者，可以从E" & _
            "xcel表格中复制或粘贴试试，也可以DGV中复制的内容粘贴到Excel中试试"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.d1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.d2)
        Me.SplitContainer2.Size = New System.Drawing.Size(837, 352)
        Me.SplitContainer2.SplitterDistance = 467
        Me.SplitContainer2.TabIndex = 2
        '
        'd1
        '
        Me.d1.AllowUserToOrderColumns = True
        Me.d1.ColHeaderTreeView = Nothing
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d1.ContextMenuStrip = Me.m1
        Me.d1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.RowTemplate.Height = 23
        Me.d1.Size = New System.Drawing.Size(467, 352)
        Me.d1.TabIndex = 0
        '
        'm1
        '
        Me.m1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制ToolStripMenuItem, Me.粘贴ToolStripMenuItem})
        Me.m1.Name = "m1"
        Me.m1.Size = New System.Drawing.Size(101, 48)
        '
        '复制ToolStripMenuItem
        '
        Me.复制ToolStripMenuItem.Name = "复制ToolStripMenuItem"
        Me.复制ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.复制ToolStripMenuItem.Text = "复制"
        '
        '粘贴ToolStripMenuItem
        '
        Me.粘贴ToolStripMenuItem.Name = "粘贴ToolStripMenuItem"
        Me.粘贴ToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.粘贴ToolStripMenuItem.Text = "粘贴"
        '
        'd2
        '
        Me.d2.AllowUserToOrderColumns = True
        Me.d2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d2.ContextMenuStrip = Me.m2
        Me.d2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d2.Location = New System.Drawing.Point(0, 0)
        Me.d2.Name = "d2"
        Me.d2.RowTemplate.Height = 23
        Me.d2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.d2.Size = New System.Drawing.Size(366, 352)
        Me.d2.TabIndex = 0
        '
        'm2
        '
        Me.m2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.复制ToolStripMenuItem1, Me.粘贴ToolStripMenuItem1})
        Me.m2.Name = "m2"
        Me.m2.Size = New System.Drawing.Size(101, 48)
        '
        '复制ToolStripMenuItem1
        '
        Me.复制ToolStripMenuItem1.Name = "复制ToolStripMenuItem1"
        Me.复制ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.复制ToolStripMenuItem1.Text = "复制"
        '
        '粘贴ToolStripMenuItem1
        '
        Me.粘贴ToolStripMenuItem1.Name = "粘贴ToolStripMenuItem1"
        Me.粘贴ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.粘贴ToolStripMenuItem1.Text = "粘贴"
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(286, 24)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "节点0"
        TreeNode1.Text = "客户ID"
        TreeNode2.Name = "节点1"
        TreeNode2.Text = "公司名称"
        TreeNode3.Name = "节点3"
        TreeNode3.Text = "姓名"
        TreeNode4.Name = "节点4"
        TreeNode4.Text = "职务"
        TreeNode5.Name = "节点6"
        TreeNode5.Text = "地址"
        TreeNode6.Name = "节点7"
        TreeNode6.Text = "城市"
        TreeNode7.Name = "节点8"
        TreeNode7.Text = "地区"
        TreeNode8.Name = "节点5"
        TreeNode8.Text = "地址信息"
        TreeNode9.Name = "节点2"
        TreeNode9.Text = "联系人信息"
        TreeNode10.Name = "节点12"
        TreeNode10.Text = "邮编"
        TreeNode11.Name = "节点13"
        TreeNode11.Text = "国家"
        TreeNode12.Name = "节点14"
        TreeNode12.Text = "电话"
        TreeNode13.Name = "节点15"
        TreeNode13.Text = "传真"
        TreeNode14.Name = "节点11"
        TreeNode14.Text = "其他信息"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode9, TreeNode14})
        Me.TreeView1.Size = New System.Drawing.Size(171, 149)
        Me.TreeView1.TabIndex = 1
        Me.TreeView1.Visible = False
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
        'Form26
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(837, 405)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "Form26"
        Me.Text = "DataGridView的复制与粘贴测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.m1.ResumeLayout(False)
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.m2.ResumeLayout(False)
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents 客户BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 客户TableAdapter As test.NorthwindDataSetTableAdapters.客户TableAdapter
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents d2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 复制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents m2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 复制ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents d1 As VBprinter.MulHeaderDataGridView
End Class
