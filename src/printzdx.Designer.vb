<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class printzdx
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(printzdx))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.myp = New VBprinter.VB2008Print
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.zdxlinecolor = New System.Windows.Forms.Button
        Me.zdx_dashdotdot = New System.Windows.Forms.RadioButton
        Me.zdx_dashdot = New System.Windows.Forms.RadioButton
        Me.zdx_dot = New System.Windows.Forms.RadioButton
        Me.zdx_dash = New System.Windows.Forms.RadioButton
        Me.zdx_solid = New System.Windows.Forms.RadioButton
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.zdxtext = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button37 = New System.Windows.Forms.Button
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.zdxposition = New System.Windows.Forms.TextBox
        Me.zdxtype_bottom = New System.Windows.Forms.RadioButton
        Me.zdxtype_right = New System.Windows.Forms.RadioButton
        Me.zdxtype_top = New System.Windows.Forms.RadioButton
        Me.zdxtype_left = New System.Windows.Forms.RadioButton
        Me.Label83 = New System.Windows.Forms.Label
        Me.刷新打印预览结果 = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.刷新打印预览结果)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox28)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox27)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox26)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.myp)
        Me.SplitContainer1.Size = New System.Drawing.Size(736, 388)
        Me.SplitContainer1.SplitterDistance = 190
        Me.SplitContainer1.TabIndex = 0
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0
        Me.myp.Currenty = 0
        Me.myp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myp.DocumentName = "装订线打印测试"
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
        Me.myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Inch
        Me.myp.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.myp.PaperLandscape = False
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 8
        Me.myp.Size = New System.Drawing.Size(736, 194)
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
        Me.myp.Zoom = 1
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.zdxlinecolor)
        Me.GroupBox28.Controls.Add(Me.zdx_dashdotdot)
        Me.GroupBox28.Controls.Add(Me.zdx_dashdot)
        Me.GroupBox28.Controls.Add(Me.zdx_dot)
        Me.GroupBox28.Controls.Add(Me.zdx_dash)
        Me.GroupBox28.Controls.Add(Me.zdx_solid)
        Me.GroupBox28.Location = New System.Drawing.Point(470, 25)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(254, 74)
        Me.GroupBox28.TabIndex = 24
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "装订线线条设置"
        '
        'zdxlinecolor
        '
        Me.zdxlinecolor.Location = New System.Drawing.Point(150, 35)
        Me.zdxlinecolor.Name = "zdxlinecolor"
        Me.zdxlinecolor.Size = New System.Drawing.Size(98, 29)
        Me.zdxlinecolor.TabIndex = 18
        Me.zdxlinecolor.Text = "线条颜色设置"
        Me.zdxlinecolor.UseVisualStyleBackColor = True
        '
        'zdx_dashdotdot
        '
        Me.zdx_dashdotdot.AutoSize = True
        Me.zdx_dashdotdot.Location = New System.Drawing.Point(71, 45)
        Me.zdx_dashdotdot.Name = "zdx_dashdotdot"
        Me.zdx_dashdotdot.Size = New System.Drawing.Size(71, 16)
        Me.zdx_dashdotdot.TabIndex = 17
        Me.zdx_dashdotdot.TabStop = True
        Me.zdx_dashdotdot.Text = "划线点点"
        Me.zdx_dashdotdot.UseVisualStyleBackColor = True
        '
        'zdx_dashdot
        '
        Me.zdx_dashdot.AutoSize = True
        Me.zdx_dashdot.Location = New System.Drawing.Point(10, 45)
        Me.zdx_dashdot.Name = "zdx_dashdot"
        Me.zdx_dashdot.Size = New System.Drawing.Size(59, 16)
        Me.zdx_dashdot.TabIndex = 17
        Me.zdx_dashdot.TabStop = True
        Me.zdx_dashdot.Text = "划线点"
        Me.zdx_dashdot.UseVisualStyleBackColor = True
        '
        'zdx_dot
        '
        Me.zdx_dot.AutoSize = True
        Me.zdx_dot.Location = New System.Drawing.Point(123, 18)
        Me.zdx_dot.Name = "zdx_dot"
        Me.zdx_dot.Size = New System.Drawing.Size(35, 16)
        Me.zdx_dot.TabIndex = 17
        Me.zdx_dot.TabStop = True
        Me.zdx_dot.Text = "点"
        Me.zdx_dot.UseVisualStyleBackColor = True
        '
        'zdx_dash
        '
        Me.zdx_dash.AutoSize = True
        Me.zdx_dash.Checked = True
        Me.zdx_dash.Location = New System.Drawing.Point(58, 18)
        Me.zdx_dash.Name = "zdx_dash"
        Me.zdx_dash.Size = New System.Drawing.Size(59, 16)
        Me.zdx_dash.TabIndex = 17
        Me.zdx_dash.TabStop = True
        Me.zdx_dash.Text = "划线段"
        Me.zdx_dash.UseVisualStyleBackColor = True
        '
        'zdx_solid
        '
        Me.zdx_solid.AutoSize = True
        Me.zdx_solid.Location = New System.Drawing.Point(6, 18)
        Me.zdx_solid.Name = "zdx_solid"
        Me.zdx_solid.Size = New System.Drawing.Size(47, 16)
        Me.zdx_solid.TabIndex = 17
        Me.zdx_solid.TabStop = True
        Me.zdx_solid.Text = "实线"
        Me.zdx_solid.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.zdxtext)
        Me.GroupBox27.Controls.Add(Me.Label86)
        Me.GroupBox27.Controls.Add(Me.Button36)
        Me.GroupBox27.Controls.Add(Me.Button37)
        Me.GroupBox27.Location = New System.Drawing.Point(12, 105)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(452, 82)
        Me.GroupBox27.TabIndex = 23
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "装订线文本"
        '
        'zdxtext
        '
        Me.zdxtext.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.zdxtext.Location = New System.Drawing.Point(6, 32)
        Me.zdxtext.Name = "zdxtext"
        Me.zdxtext.Size = New System.Drawing.Size(330, 21)
        Me.zdxtext.TabIndex = 19
        Me.zdxtext.Text = "装订线"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(7, 16)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(137, 12)
        Me.Label86.TabIndex = 15
        Me.Label86.Text = "装订线要打印的文字内容"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(342, 47)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(98, 29)
        Me.Button36.TabIndex = 18
        Me.Button36.Text = "文本颜色设置"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button37.Location = New System.Drawing.Point(342, 16)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(98, 29)
        Me.Button37.TabIndex = 17
        Me.Button37.Text = "字体设置"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.zdxposition)
        Me.GroupBox26.Controls.Add(Me.zdxtype_bottom)
        Me.GroupBox26.Controls.Add(Me.zdxtype_right)
        Me.GroupBox26.Controls.Add(Me.zdxtype_top)
        Me.GroupBox26.Controls.Add(Me.zdxtype_left)
        Me.GroupBox26.Controls.Add(Me.Label83)
        Me.GroupBox26.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(452, 88)
        Me.GroupBox26.TabIndex = 22
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "装订线打印位置"
        '
        'zdxposition
        '
        Me.zdxposition.Location = New System.Drawing.Point(267, 48)
        Me.zdxposition.Name = "zdxposition"
        Me.zdxposition.Size = New System.Drawing.Size(129, 21)
        Me.zdxposition.TabIndex = 18
        Me.zdxposition.Text = "0"
        Me.zdxposition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'zdxtype_bottom
        '
        Me.zdxtype_bottom.AutoSize = True
        Me.zdxtype_bottom.Location = New System.Drawing.Point(349, 20)
        Me.zdxtype_bottom.Name = "zdxtype_bottom"
        Me.zdxtype_bottom.Size = New System.Drawing.Size(83, 16)
        Me.zdxtype_bottom.TabIndex = 17
        Me.zdxtype_bottom.Text = "靠下边装订"
        Me.zdxtype_bottom.UseVisualStyleBackColor = True
        '
        'zdxtype_right
        '
        Me.zdxtype_right.AutoSize = True
        Me.zdxtype_right.Location = New System.Drawing.Point(232, 20)
        Me.zdxtype_right.Name = "zdxtype_right"
        Me.zdxtype_right.Size = New System.Drawing.Size(83, 16)
        Me.zdxtype_right.TabIndex = 17
        Me.zdxtype_right.Text = "靠右边装订"
        Me.zdxtype_right.UseVisualStyleBackColor = True
        '
        'zdxtype_top
        '
        Me.zdxtype_top.AutoSize = True
        Me.zdxtype_top.Location = New System.Drawing.Point(124, 20)
        Me.zdxtype_top.Name = "zdxtype_top"
        Me.zdxtype_top.Size = New System.Drawing.Size(83, 16)
        Me.zdxtype_top.TabIndex = 17
        Me.zdxtype_top.Text = "靠上边装订"
        Me.zdxtype_top.UseVisualStyleBackColor = True
        '
        'zdxtype_left
        '
        Me.zdxtype_left.AutoSize = True
        Me.zdxtype_left.Checked = True
        Me.zdxtype_left.Location = New System.Drawing.Point(19, 20)
        Me.zdxtype_left.Name = "zdxtype_left"
        Me.zdxtype_left.Size = New System.Drawing.Size(83, 16)
        Me.zdxtype_left.TabIndex = 17
        Me.zdxtype_left.TabStop = True
        Me.zdxtype_left.Text = "靠左边装订"
        Me.zdxtype_left.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(5, 46)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(246, 28)
        Me.Label83.TabIndex = 15
        Me.Label83.Text = "装订线打印位置距纸张边界的距离（单位1/100厘米，为0表示打印在页边距的正中间）"
        '
        '刷新打印预览结果
        '
        Me.刷新打印预览结果.Location = New System.Drawing.Point(528, 121)
        Me.刷新打印预览结果.Name = "刷新打印预览结果"
        Me.刷新打印预览结果.Size = New System.Drawing.Size(124, 44)
        Me.刷新打印预览结果.TabIndex = 25
        Me.刷新打印预览结果.Text = "刷新打印预览结果"
        Me.刷新打印预览结果.UseVisualStyleBackColor = True
        '
        'printzdx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(736, 388)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "printzdx"
        Me.Text = "装订线打印测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents zdxlinecolor As System.Windows.Forms.Button
    Friend WithEvents zdx_dashdotdot As System.Windows.Forms.RadioButton
    Friend WithEvents zdx_dashdot As System.Windows.Forms.RadioButton
    Friend WithEvents zdx_dot As System.Windows.Forms.RadioButton
    Friend WithEvents zdx_dash As System.Windows.Forms.RadioButton
    Friend WithEvents zdx_solid As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents zdxtext As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents zdxposition As System.Windows.Forms.TextBox
    Friend WithEvents zdxtype_bottom As System.Windows.Forms.RadioButton
    Friend WithEvents zdxtype_right As System.Windows.Forms.RadioButton
    Friend WithEvents zdxtype_top As System.Windows.Forms.RadioButton
    Friend WithEvents zdxtype_left As System.Windows.Forms.RadioButton
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents 刷新打印预览结果 As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
