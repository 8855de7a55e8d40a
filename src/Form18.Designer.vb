<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form18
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form18))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.d1 = New System.Windows.Forms.DataGridView
        Me.姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.d2 = New System.Windows.Forms.DataGridView
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.myp = New VBprinter.VB2008Print
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.myp)
        Me.SplitContainer1.Size = New System.Drawing.Size(881, 346)
        Me.SplitContainer1.SplitterDistance = 143
        Me.SplitContainer1.TabIndex = 0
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.d1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(881, 143)
        Me.SplitContainer2.SplitterDistance = 526
        Me.SplitContainer2.TabIndex = 0
        '
        'd1
        '
        Me.d1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.姓名, Me.Column1, Me.Column2, Me.Column3})
        Me.d1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d1.Location = New System.Drawing.Point(0, 0)
        Me.d1.Name = "d1"
        Me.d1.RowTemplate.Height = 23
        Me.d1.Size = New System.Drawing.Size(526, 143)
        Me.d1.TabIndex = 0
        '
        '姓名
        '
        Me.姓名.HeaderText = "姓名"
        Me.姓名.Name = "姓名"
        '
        'Column1
        '
        Me.Column1.HeaderText = "语文"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "数学"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "外语"
        Me.Column3.Name = "Column3"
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.d2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.CheckBox1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.RadioButton3)
        Me.SplitContainer3.Panel2.Controls.Add(Me.RadioButton2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.RadioButton1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer3.Size = New System.Drawing.Size(351, 143)
        Me.SplitContainer3.SplitterDistance = 188
        Me.SplitContainer3.TabIndex = 0
        '
        'd2
        '
        Me.d2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.d2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5})
        Me.d2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.d2.Location = New System.Drawing.Point(0, 0)
        Me.d2.Name = "d2"
        Me.d2.RowTemplate.Height = 23
        Me.d2.Size = New System.Drawing.Size(188, 143)
        Me.d2.TabIndex = 1
        '
        'Column4
        '
        Me.Column4.HeaderText = "姓名"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "语文"
        Me.Column5.Name = "Column5"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(13, 91)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Text = "3D效果"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(13, 56)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.Text = "折线图"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(13, 34)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "饼图"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(13, 12)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "柱状图"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 113)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 27)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "刷新打印预览结果"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0
        Me.myp.Currenty = 0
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
        Me.myp.Size = New System.Drawing.Size(881, 199)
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
        Me.myp.Zoom = 1.0R
        '
        'Form18
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 346)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form18"
        Me.Text = "新图表组件Chartlet测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents d1 As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents d2 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
