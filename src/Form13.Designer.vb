<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form13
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form13))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgv1 = New System.Windows.Forms.DataGridView
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.maintitle = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dgvfooter = New System.Windows.Forms.TextBox
        Me.dgvheader = New System.Windows.Forms.TextBox
        Me.subtitle = New System.Windows.Forms.TextBox
        Me.myp = New VBprinter.VB2008Print
        Me.DgVprint1 = New VBprinter.DGVprint(Me.components)
        Me.客户BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NorthwindDataSet = New test.NorthwindDataSet
        Me.客户TableAdapter = New test.NorthwindDataSetTableAdapters.客户TableAdapter
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgv1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.maintitle)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvfooter)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvheader)
        Me.SplitContainer1.Panel1.Controls.Add(Me.subtitle)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.myp)
        Me.SplitContainer1.Size = New System.Drawing.Size(950, 390)
        Me.SplitContainer1.SplitterDistance = 270
        Me.SplitContainer1.TabIndex = 1
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv1.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgv1.Location = New System.Drawing.Point(6, 80)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.RowTemplate.Height = 23
        Me.dgv1.Size = New System.Drawing.Size(928, 185)
        Me.dgv1.TabIndex = 7
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(12, 56)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "按比例缩放到纸张宽度"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Red
        Me.Button1.Location = New System.Drawing.Point(177, 52)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(301, 26)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "刷新打印预览结果"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表格主标题："
        '
        'maintitle
        '
        Me.maintitle.Location = New System.Drawing.Point(95, 6)
        Me.maintitle.Name = "maintitle"
        Me.maintitle.Size = New System.Drawing.Size(368, 21)
        Me.maintitle.TabIndex = 1
        Me.maintitle.Text = "用DrawDGVHeader与DrawDGVRow函数配合打印DataGridView"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(279, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "表尾（每页重复）："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "表头"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(469, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "子标题："
        '
        'dgvfooter
        '
        Me.dgvfooter.Location = New System.Drawing.Point(398, 32)
        Me.dgvfooter.Name = "dgvfooter"
        Me.dgvfooter.Size = New System.Drawing.Size(487, 21)
        Me.dgvfooter.TabIndex = 1
        Me.dgvfooter.Text = "制表：李明   联系邮箱：liming@mail.example  QQ：000000000"
        '
        'dgvheader
        '
        Me.dgvheader.Location = New System.Drawing.Point(95, 31)
        Me.dgvheader.Name = "dgvheader"
        Me.dgvheader.Size = New System.Drawing.Size(178, 21)
        Me.dgvheader.TabIndex = 1
        Me.dgvheader.Text = "编制单位：示例单位财务部"
        '
        'subtitle
        '
        Me.subtitle.Location = New System.Drawing.Point(526, 2)
        Me.subtitle.Name = "subtitle"
        Me.subtitle.Size = New System.Drawing.Size(178, 21)
        Me.subtitle.TabIndex = 1
        Me.subtitle.Text = "这是子标题"
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0.0!
        Me.myp.Currenty = 0.0!
        Me.myp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myp.DocumentName = "VB2008打印控件"
        Me.myp.EnabledPageSetting = True
        Me.myp.IsAutoAddEmptyRow = False
        Me.myp.IsDGVCellValignmentCenter = True
        Me.myp.IsDrawmargin = True
        Me.myp.IsDrawPageFooterLine = False
        Me.myp.IsDrawPageHeaderLine = False
        Me.myp.IsImmediatePrintNotPreview = False
        Me.myp.IsImmediatePrintNotPreviewShowPrintDialog = False
        Me.myp.IsNeedCheckNewPage = True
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
        Me.myp.PaperLandscape = True
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 20
        Me.myp.Size = New System.Drawing.Size(950, 116)
        Me.myp.TabIndex = 3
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
        'DgVprint1
        '
        Me.DgVprint1.Alignment = System.Drawing.StringAlignment.Center
        Me.DgVprint1.AutoFormat = True
        Me.DgVprint1.AutoResizeRowHeight = True
        Me.DgVprint1.Border = "1111"
        Me.DgVprint1.Columns = 2
        Me.DgVprint1.ColumnSpace = 50.0!
        Me.DgVprint1.DefaultColor = System.Drawing.Color.Black
        Me.DgVprint1.DocuMentName = "DataGridView打印控件"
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
        Me.DgVprint1.SubTitleStyle = VBprinter.DGVprint.TitleStyle.默认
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
        Me.DgVprint1.TitleTextStyle = VBprinter.DGVprint.TitleStyle.默认
        Me.DgVprint1.WaterMarkColor = System.Drawing.Color.Red
        Me.DgVprint1.WaterMarkFont = New System.Drawing.Font("华文行楷", 80.0!, System.Drawing.FontStyle.Bold)
        Me.DgVprint1.WaterMarkLandscape = True
        Me.DgVprint1.WaterMarkOpacity = CType(128, Byte)
        Me.DgVprint1.WaterMarkText = ""
        Me.DgVprint1.WindowTitle = "DataGridView打印预览窗口"
        Me.DgVprint1.ZoomToPaperWidth = True
        '
        '客户BindingSource
        '
        Me.客户BindingSource.DataMember = "客户"
        '
        'NorthwindDataSet
        '
        Me.NorthwindDataSet.DataSetName = "NorthwindDataSet"
        Me.NorthwindDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '客户TableAdapter
        '
        Me.客户TableAdapter.ClearBeforeFill = True
        '
        'Form13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 390)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form13"
        Me.Text = "用DrawDGVHeader与DrawDGVRow打印DataGridView"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.客户BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NorthwindDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents maintitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dgvfooter As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvheader As System.Windows.Forms.TextBox
    Friend WithEvents subtitle As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents DgVprint1 As VBprinter.DGVprint
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents 客户BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NorthwindDataSet As test.NorthwindDataSet
    Friend WithEvents 客户TableAdapter As test.NorthwindDataSetTableAdapters.客户TableAdapter
End Class
