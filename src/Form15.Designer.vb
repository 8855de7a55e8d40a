<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form15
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form15))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.D1 = New System.Windows.Forms.DataGridView()
        Me.myp = New VBprinter.VB2008Print()
        Me.客户TableAdapter = New test.NorthwindDataSetTableAdapters.客户TableAdapter()
        Me.NorthwindDataSet = New test.NorthwindDataSet()
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        Me.et = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.客户BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.et.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.et)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2MinSize = 10
        Me.SplitContainer1.Size = New System.Drawing.Size(813, 327)
        Me.SplitContainer1.SplitterDistance = 104
        Me.SplitContainer1.TabIndex = 13
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(192, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(163, 42)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "不显示表格设置界面以普通表格样式打印表格1的内容"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(6, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(184, 42)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "显示表格设置界面打印表格1的内容(打印样式由用户选择）"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.D1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.myp)
        Me.SplitContainer2.Size = New System.Drawing.Size(813, 219)
        Me.SplitContainer2.SplitterDistance = 352
        Me.SplitContainer2.TabIndex = 0
        '
        'D1
        '
        Me.D1.AllowUserToAddRows = False
        Me.D1.AllowUserToOrderColumns = True
        Me.D1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D1.DefaultCellStyle = DataGridViewCellStyle2
        Me.D1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D1.Location = New System.Drawing.Point(0, 0)
        Me.D1.Name = "D1"
        Me.D1.RowTemplate.Height = 23
        Me.D1.Size = New System.Drawing.Size(352, 219)
        Me.D1.TabIndex = 0
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0.0!
        Me.myp.Currenty = 0.0!
        Me.myp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myp.DocumentName = ".NET打印控件"
        Me.myp.EnabledPageSetting = True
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
        Me.myp.Location = New System.Drawing.Point(0, 0)
        Me.myp.Name = "myp"
        Me.myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.myp.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.myp.PaperLandscape = False
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 8
        Me.myp.Size = New System.Drawing.Size(457, 219)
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
        Me.myp.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.myp.ZDXLinecoLor = System.Drawing.Color.Black
        Me.myp.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.myp.ZDXPosition = 0.0!
        Me.myp.ZDXText = "装订线"
        Me.myp.ZDXTextColor = System.Drawing.Color.Black
        Me.myp.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠左边装订
        Me.myp.ZDYButtonText = ""
        Me.myp.ZDYButtonToolTipText = ""
        Me.myp.ZDYButtonVisible = True
        Me.myp.Zoom = 1.0R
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
        Me.DgVprint1.IsDrawTableFooterEveryPage = False
        Me.DgVprint1.IsDrawZDX = False
        Me.DgVprint1.IsGroupNewRowID = False
        Me.DgVprint1.IsImmediatePrint = False
        Me.DgVprint1.IsImmediatePrintShowPrintDialog = True
        Me.DgVprint1.IsPrintRowHeaderColumn = False
        Me.DgVprint1.IsShowAboutPage = False
        Me.DgVprint1.IsShowUnvisibleColum = True
        Me.DgVprint1.IsUseAPIprintDialog = True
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
        Me.DgVprint1.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 100)
        Me.DgVprint1.PaperName = ""
        Me.DgVprint1.PaperWidth = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DgVprint1.PrintBackColor = True
        Me.DgVprint1.PrinterName = ""
        Me.DgVprint1.PrintRange = VBprinter.DGVprint.DGVPrintRange.All
        Me.DgVprint1.PrintTitlePerPage = True
        Me.DgVprint1.PrintType = VBprinter.DGVprint.mytype.Common
        Me.DgVprint1.PrintZero = False
        Me.DgVprint1.RowHeight = 0.0!
        Me.DgVprint1.ShapeDepth = 20
        Me.DgVprint1.SortColumn = ""
        Me.DgVprint1.SortMode = System.ComponentModel.ListSortDirection.Ascending
        Me.DgVprint1.SubTitle = ""
        Me.DgVprint1.SubTitleFont = New System.Drawing.Font("宋体", 12.0!)
        Me.DgVprint1.SubTitleStyle = VBprinter.DGVprint.TitleStyle.默认
        Me.DgVprint1.SumBackColor = System.Drawing.Color.Empty
        Me.DgVprint1.SumColumns = "邮政编码"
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
        'et
        '
        Me.et.Controls.Add(Me.Button1)
        Me.et.Controls.Add(Me.Button2)
        Me.et.Location = New System.Drawing.Point(11, 3)
        Me.et.Name = "et"
        Me.et.Size = New System.Drawing.Size(360, 84)
        Me.et.TabIndex = 2
        Me.et.TabStop = False
        Me.et.Text = "用DGVPrint组件打印"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Location = New System.Drawing.Point(375, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(366, 84)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "用VB2008Print组件打印"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Location = New System.Drawing.Point(195, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(163, 42)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "打印方式二(在PrintDocument事件中打印)"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button4.Location = New System.Drawing.Point(6, 22)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(184, 42)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "打印方式一(NewDoc与EndDoc)"
        Me.Button4.UseVisualStyleBackColor = True
        '
        '客户BindingSource
        '
        Me.客户BindingSource.DataMember = "客户"
        '
        'Form15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 327)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "Form15"
        Me.Text = "表格页脚每页重复打印测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.et.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents D1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DgVprint1 As VBprinter.DGVprint
    Friend WithEvents 客户BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 客户TableAdapter As test.NorthwindDataSetTableAdapters.客户TableAdapter
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents et As System.Windows.Forms.GroupBox

End Class
