<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EasyReportToVB2008Print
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EasyReportToVB2008Print))
        Me.d1 = New System.Windows.Forms.DataGridView
        Me.产品名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.供应商名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.单价 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.产品BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NorthwindDataSet = New test.NorthwindDataSet
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.p = New VBprinter.VB2008Print
        Me.产品TableAdapter = New test.NorthwindDataSetTableAdapters.产品TableAdapter
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'd1
        '
        Me.d1.AutoGenerateColumns = False
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.产品名, Me.供应商名称, Me.单价, Me.数量})
        Me.d1.DataSource = Me.产品BindingSource
        Me.d1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.RowTemplate.Height = 23
        Me.d1.Size = New System.Drawing.Size(435, 169)
        Me.d1.TabIndex = 1
        '
        '产品名
        '
        Me.产品名.DataPropertyName = "产品名称"
        Me.产品名.HeaderText = "产品名称"
        Me.产品名.Name = "产品名"
        '
        '供应商名称
        '
        Me.供应商名称.DataPropertyName = "供应商"
        Me.供应商名称.HeaderText = "供应商"
        Me.供应商名称.Name = "供应商名称"
        '
        '单价
        '
        Me.单价.DataPropertyName = "单价"
        Me.单价.HeaderText = "单价"
        Me.单价.Name = "单价"
        '
        '数量
        '
        Me.数量.DataPropertyName = "订购量"
        Me.数量.HeaderText = "订购量"
        Me.数量.Name = "数量"
        '
        '产品BindingSource
        '
        Me.产品BindingSource.DataMember = "产品"
        Me.产品BindingSource.DataSource = Me.NorthwindDataSet
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.p)
        Me.SplitContainer1.Size = New System.Drawing.Size(721, 368)
        Me.SplitContainer1.SplitterDistance = 169
        Me.SplitContainer1.TabIndex = 2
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
        Me.SplitContainer2.Panel2.Controls.Add(Me.Button4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer2.Size = New System.Drawing.Size(721, 169)
        Me.SplitContainer2.SplitterDistance = 435
        Me.SplitContainer2.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(3, 72)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(181, 33)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "用EasyReport组件提供的打印预览功能打印预览报表"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Blue
        Me.Button3.Location = New System.Drawing.Point(3, 117)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(180, 49)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "将EasyReport报表在下面的VB2008Print组件窗口中打印预览出来"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(2, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 36)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "修改报表（进入EasyReport报表设计界面）"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'p
        '
        Me.p.CanOpenReport = True
        Me.p.CanSaveReport = True
        Me.p.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.p.Currentx = 0!
        Me.p.Currenty = 0!
        Me.p.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p.DocumentName = ".NET打印控件"
        Me.p.DoubleLineSpace = 4!
        Me.p.EnabledPageSetting = True
        Me.p.EnabledPrint = True
        Me.p.IsAutoAddEmptyRow = False
        Me.p.IsDGVCellValignmentCenter = True
        Me.p.IsDrawmargin = True
        Me.p.IsDrawPageFooterLine = False
        Me.p.IsDrawPageHeaderLine = False
        Me.p.IsDrawTableFooterEveryPage = False
        Me.p.IsDrawZDX = False
        Me.p.IsImmediatePrintNotPreview = False
        Me.p.IsImmediatePrintNotPreviewShowPrintDialog = False
        Me.p.IsNeedCheckNewPage = True
        Me.p.IsShowContextMenu = True
        Me.p.IsShowErrorMSG = True
        Me.p.IsShowMessageIfPrinterNotSupportPaper = True
        Me.p.IsShowPageContinues = False
        Me.p.IsShowPrintStatusDialog = True
        Me.p.IsShowProgess = True
        Me.p.IsUseAPIprintDialog = True
        Me.p.IsUseDGVPadding = True
        Me.p.IsUseDoubleLine = False
        Me.p.Location = New System.Drawing.Point(0, 0)
        Me.p.Name = "p"
        Me.p.OuterBorder = False
        Me.p.OuterBorderColor = System.Drawing.Color.Black
        Me.p.OuterBorderWidth = 2!
        Me.p.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.p.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.p.PaperLandscape = False
        Me.p.PaperMargins = New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Me.p.PaperSize = CType(resources.GetObject("p.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.p.ShapeDepth = 8
        Me.p.Size = New System.Drawing.Size(721, 195)
        Me.p.TabIndex = 0
        Me.p.TextColor = System.Drawing.Color.Black
        Me.p.TextFont = New System.Drawing.Font("宋体", 9.0!)
        Me.p.ToolBarVisible = True
        Me.p.UseAntiAlias = True
        Me.p.WaterMarkColor = System.Drawing.Color.Red
        Me.p.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.p.WaterMarkLandscape = True
        Me.p.WaterMarkOpacity = CType(128, Byte)
        Me.p.WaterMarkText = ""
        Me.p.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.p.ZDXLinecoLor = System.Drawing.Color.Black
        Me.p.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.p.ZDXPosition = 0!
        Me.p.ZDXText = "装订线"
        Me.p.ZDXTextColor = System.Drawing.Color.Black
        Me.p.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠左边装订
        Me.p.ZDYButton2Text = ""
        Me.p.ZDYButton2ToolTipText = ""
        Me.p.ZDYButton2Visible = False
        Me.p.ZDYButtonText = ""
        Me.p.ZDYButtonToolTipText = ""
        Me.p.ZDYButtonVisible = True
        Me.p.Zoom = 1.0R
        '
        '产品TableAdapter
        '
        Me.产品TableAdapter.ClearBeforeFill = True
        '
        'EasyReportToVB2008Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 368)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "EasyReportToVB2008Print"
        Me.Text = "在VB2008Print组件中显示EasyReport报表组件中的内容"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.产品BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents d1 As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents p As VBprinter.VB2008Print
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 产品BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 产品TableAdapter As test.NorthwindDataSetTableAdapters.产品TableAdapter
    Friend WithEvents 产品名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 供应商名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 数量 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
