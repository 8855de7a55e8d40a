<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8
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
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("小学组", System.Windows.Forms.HorizontalAlignment.Center)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("初中组", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("高中组", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "张三", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer)), New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "男", System.Drawing.Color.Lime, System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer)), New System.Drawing.Font("宋体", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "8")}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"李四", "男"}, -1, System.Drawing.Color.Empty, System.Drawing.Color.Empty, New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte)))
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"王五", "女", "15"}, -1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"麻六", "男", "18"}, -1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"吴某", "男", "40"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form8))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.myp = New VBprinter.VB2008Print
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.lv1 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.dgv1 = New System.Windows.Forms.DataGridView
        Me.供应商IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公司名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.联系人姓名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.联系人职务DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.地址DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.城市DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.地区DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.邮政编码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.国家DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.电话DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.传真DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.主页DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.供应商BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NorthwindDataSet = New NorthwindDataSet
        Me.供应商TableAdapter = New NorthwindDataSetTableAdapters.供应商TableAdapter
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.按所有列允许垂直合并打印DataGridViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印有分组的ListViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.myp)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(878, 352)
        Me.SplitContainer1.SplitterDistance = 159
        Me.SplitContainer1.TabIndex = 0
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0!
        Me.myp.Currenty = 0!
        Me.myp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myp.DocumentName = "VB2008打印控件"
        Me.myp.EnabledPageSetting = True
        Me.myp.IsDGVCellValignmentCenter = True
        Me.myp.IsDrawmargin = True
        Me.myp.IsDrawPageFooterLine = False
        Me.myp.IsDrawPageHeaderLine = False
        Me.myp.IsImmediatePrintNotPreview = False
        Me.myp.IsImmediatePrintNotPreviewShowPrintDialog = False
        Me.myp.IsShowContextMenu = True
        Me.myp.IsShowErrorMSG = True
        Me.myp.IsShowMessageIfPrinterNotSupportPaper = True
        Me.myp.IsShowPrintStatusDialog = True
        Me.myp.IsShowProgess = True
        Me.myp.IsUseAPIprintDialog = False
        Me.myp.IsUseDGVPadding = True
        Me.myp.Location = New System.Drawing.Point(0, 0)
        Me.myp.Name = "myp"
        Me.myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.myp.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.myp.PaperLandscape = False
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 20
        Me.myp.Size = New System.Drawing.Size(878, 159)
        Me.myp.TabIndex = 0
        Me.myp.TextColor = System.Drawing.Color.Black
        Me.myp.TextFont = New System.Drawing.Font("宋体", 9.0!)
        Me.myp.ToolBarVisible = True
        Me.myp.UseAntiAlias = True
        Me.myp.WaterMarkColor = System.Drawing.Color.Red
        Me.myp.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.myp.WaterMarkLandscape = True
        Me.myp.WaterMarkOpacity = CType(128, Byte)
        Me.myp.WaterMarkText = ""
        Me.myp.ZDYButtonText = ""
        Me.myp.ZDYButtonToolTipText = ""
        Me.myp.ZDYButtonVisible = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.lv1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dgv1)
        Me.SplitContainer2.Size = New System.Drawing.Size(878, 189)
        Me.SplitContainer2.SplitterDistance = 434
        Me.SplitContainer2.TabIndex = 0
        '
        'lv1
        '
        Me.lv1.AllowColumnReorder = True
        Me.lv1.AutoArrange = False
        Me.lv1.CheckBoxes = True
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader1})
        Me.lv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lv1.ForeColor = System.Drawing.Color.Black
        Me.lv1.GridLines = True
        ListViewGroup1.Header = "小学组"
        ListViewGroup1.HeaderAlignment = System.Windows.Forms.HorizontalAlignment.Center
        ListViewGroup1.Name = "ListViewGroup2"
        ListViewGroup2.Header = "初中组"
        ListViewGroup2.Name = "ListViewGroup1"
        ListViewGroup3.Header = "高中组"
        ListViewGroup3.Name = "ListViewGroup3"
        Me.lv1.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2, ListViewGroup3})
        ListViewItem1.Group = ListViewGroup1
        ListViewItem1.StateImageIndex = 0
        ListViewItem1.UseItemStyleForSubItems = False
        ListViewItem2.Group = ListViewGroup3
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.Group = ListViewGroup2
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.Group = ListViewGroup2
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        Me.lv1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5})
        Me.lv1.LabelEdit = True
        Me.lv1.Location = New System.Drawing.Point(0, 0)
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(434, 189)
        Me.lv1.TabIndex = 22
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "学生姓名"
        Me.ColumnHeader3.Width = 235
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "性别"
        Me.ColumnHeader4.Width = 229
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "年龄"
        '
        'dgv1
        '
        Me.dgv1.AutoGenerateColumns = False
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.供应商IDDataGridViewTextBoxColumn, Me.公司名称DataGridViewTextBoxColumn, Me.联系人姓名DataGridViewTextBoxColumn, Me.联系人职务DataGridViewTextBoxColumn, Me.地址DataGridViewTextBoxColumn, Me.城市DataGridViewTextBoxColumn, Me.地区DataGridViewTextBoxColumn, Me.邮政编码DataGridViewTextBoxColumn, Me.国家DataGridViewTextBoxColumn, Me.电话DataGridViewTextBoxColumn, Me.传真DataGridViewTextBoxColumn, Me.主页DataGridViewTextBoxColumn})
        Me.dgv1.DataSource = Me.供应商BindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv1.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv1.Location = New System.Drawing.Point(0, 0)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.RowTemplate.Height = 23
        Me.dgv1.Size = New System.Drawing.Size(440, 189)
        Me.dgv1.TabIndex = 0
        '
        '供应商IDDataGridViewTextBoxColumn
        '
        Me.供应商IDDataGridViewTextBoxColumn.DataPropertyName = "供应商ID"
        Me.供应商IDDataGridViewTextBoxColumn.HeaderText = "供应商ID"
        Me.供应商IDDataGridViewTextBoxColumn.Name = "供应商IDDataGridViewTextBoxColumn"
        '
        '公司名称DataGridViewTextBoxColumn
        '
        Me.公司名称DataGridViewTextBoxColumn.DataPropertyName = "公司名称"
        Me.公司名称DataGridViewTextBoxColumn.HeaderText = "公司名称"
        Me.公司名称DataGridViewTextBoxColumn.Name = "公司名称DataGridViewTextBoxColumn"
        '
        '联系人姓名DataGridViewTextBoxColumn
        '
        Me.联系人姓名DataGridViewTextBoxColumn.DataPropertyName = "联系人姓名"
        Me.联系人姓名DataGridViewTextBoxColumn.HeaderText = "联系人姓名"
        Me.联系人姓名DataGridViewTextBoxColumn.Name = "联系人姓名DataGridViewTextBoxColumn"
        '
        '联系人职务DataGridViewTextBoxColumn
        '
        Me.联系人职务DataGridViewTextBoxColumn.DataPropertyName = "联系人职务"
        Me.联系人职务DataGridViewTextBoxColumn.HeaderText = "联系人职务"
        Me.联系人职务DataGridViewTextBoxColumn.Name = "联系人职务DataGridViewTextBoxColumn"
        '
        '地址DataGridViewTextBoxColumn
        '
        Me.地址DataGridViewTextBoxColumn.DataPropertyName = "地址"
        Me.地址DataGridViewTextBoxColumn.HeaderText = "地址"
        Me.地址DataGridViewTextBoxColumn.Name = "地址DataGridViewTextBoxColumn"
        '
        '城市DataGridViewTextBoxColumn
        '
        Me.城市DataGridViewTextBoxColumn.DataPropertyName = "城市"
        Me.城市DataGridViewTextBoxColumn.HeaderText = "城市"
        Me.城市DataGridViewTextBoxColumn.Name = "城市DataGridViewTextBoxColumn"
        '
        '地区DataGridViewTextBoxColumn
        '
        Me.地区DataGridViewTextBoxColumn.DataPropertyName = "地区"
        Me.地区DataGridViewTextBoxColumn.HeaderText = "地区"
        Me.地区DataGridViewTextBoxColumn.Name = "地区DataGridViewTextBoxColumn"
        '
        '邮政编码DataGridViewTextBoxColumn
        '
        Me.邮政编码DataGridViewTextBoxColumn.DataPropertyName = "邮政编码"
        Me.邮政编码DataGridViewTextBoxColumn.HeaderText = "邮政编码"
        Me.邮政编码DataGridViewTextBoxColumn.Name = "邮政编码DataGridViewTextBoxColumn"
        '
        '国家DataGridViewTextBoxColumn
        '
        Me.国家DataGridViewTextBoxColumn.DataPropertyName = "国家"
        Me.国家DataGridViewTextBoxColumn.HeaderText = "国家"
        Me.国家DataGridViewTextBoxColumn.Name = "国家DataGridViewTextBoxColumn"
        '
        '电话DataGridViewTextBoxColumn
        '
        Me.电话DataGridViewTextBoxColumn.DataPropertyName = "电话"
        Me.电话DataGridViewTextBoxColumn.HeaderText = "电话"
        Me.电话DataGridViewTextBoxColumn.Name = "电话DataGridViewTextBoxColumn"
        '
        '传真DataGridViewTextBoxColumn
        '
        Me.传真DataGridViewTextBoxColumn.DataPropertyName = "传真"
        Me.传真DataGridViewTextBoxColumn.HeaderText = "传真"
        Me.传真DataGridViewTextBoxColumn.Name = "传真DataGridViewTextBoxColumn"
        '
        '主页DataGridViewTextBoxColumn
        '
        Me.主页DataGridViewTextBoxColumn.DataPropertyName = "主页"
        Me.主页DataGridViewTextBoxColumn.HeaderText = "主页"
        Me.主页DataGridViewTextBoxColumn.Name = "主页DataGridViewTextBoxColumn"
        '
        '供应商BindingSource
        '
        Me.供应商BindingSource.DataMember = "供应商"
        Me.供应商BindingSource.DataSource = Me.NorthwindDataSet
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '供应商TableAdapter
        '
        Me.供应商TableAdapter.ClearBeforeFill = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.按所有列允许垂直合并打印DataGridViewToolStripMenuItem, Me.打印有分组的ListViewToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(878, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '按所有列允许垂直合并打印DataGridViewToolStripMenuItem
        '
        Me.按所有列允许垂直合并打印DataGridViewToolStripMenuItem.Name = "按所有列允许垂直合并打印DataGridViewToolStripMenuItem"
        Me.按所有列允许垂直合并打印DataGridViewToolStripMenuItem.Size = New System.Drawing.Size(227, 20)
        Me.按所有列允许垂直合并打印DataGridViewToolStripMenuItem.Text = "按所有列允许垂直合并打印DataGridView"
        '
        '打印有分组的ListViewToolStripMenuItem
        '
        Me.打印有分组的ListViewToolStripMenuItem.Name = "打印有分组的ListViewToolStripMenuItem"
        Me.打印有分组的ListViewToolStripMenuItem.Size = New System.Drawing.Size(129, 20)
        Me.打印有分组的ListViewToolStripMenuItem.Text = "打印有分组的ListView"
        '
        'Form8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 376)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "Form8"
        Me.Text = "DataGridView合并单元格及ListView分组打印功能演示"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.供应商BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 供应商BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 供应商TableAdapter As test.NorthwindDataSetTableAdapters.供应商TableAdapter
    Friend WithEvents 供应商IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 公司名称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系人姓名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 联系人职务DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 地址DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 城市DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 地区DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 邮政编码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 国家DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 电话DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 传真DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 主页DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 打印有分组的ListViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 按所有列允许垂直合并打印DataGridViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
