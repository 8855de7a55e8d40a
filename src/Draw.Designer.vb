<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Draw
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Draw))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.myp = New VBprinter.VB2008Print
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.myp)
        Me.SplitContainer1.Size = New System.Drawing.Size(843, 386)
        Me.SplitContainer1.SplitterDistance = 82
        Me.SplitContainer1.TabIndex = 0
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(126, 41)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(173, 23)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "画贝赛尔曲线"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(464, 41)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(118, 23)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "画多边形"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(659, 8)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(123, 23)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "画曲线"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(451, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(202, 23)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "画填充路径（DrawFillPath函数）"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(298, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(147, 23)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "画路径（DrawPath函数）"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(126, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(151, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "画矩形及填充矩形"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "画直线测试"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0!
        Me.myp.Currenty = 0!
        Me.myp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myp.DocumentName = ".NET打印控件"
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
        Me.myp.PaperLandscape = False
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 20
        Me.myp.Size = New System.Drawing.Size(843, 300)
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
        'Draw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 386)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Draw"
        Me.Text = "简单画图测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents Button7 As System.Windows.Forms.Button
End Class
