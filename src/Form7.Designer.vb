<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form7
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form7))
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.myp = New VBprinter.VB2008Print
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.VB2008Print1 = New VBprinter.VB2008Print
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        CType(Me.p1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'p1
        '
        Me.p1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p1.Location = New System.Drawing.Point(0, 0)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(525, 498)
        Me.p1.TabIndex = 2
        Me.p1.TabStop = False
        '
        'myp
        '
        Me.myp.CanOpenReport = True
        Me.myp.CanSaveReport = True
        Me.myp.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.myp.Currentx = 0.0!
        Me.myp.Currenty = 0.0!
        Me.myp.DocumentName = "VB2008打印控件"
        Me.myp.DoubleLineSpace = 10.16!
        Me.myp.EnabledPageSetting = True
        Me.myp.EnabledPrint = True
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
        Me.myp.IsUseDoubleLine = False
        Me.myp.Location = New System.Drawing.Point(-87, -51)
        Me.myp.Name = "myp"
        Me.myp.OuterBorder = False
        Me.myp.OuterBorderColor = System.Drawing.Color.Black
        Me.myp.OuterBorderWidth = 5.08!
        Me.myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.myp.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.myp.PaperLandscape = False
        Me.myp.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.myp.PaperSize = CType(resources.GetObject("myp.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.myp.ShapeDepth = 20
        Me.myp.Size = New System.Drawing.Size(278, 213)
        Me.myp.TabIndex = 4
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
        Me.myp.ZDYButton2Text = ""
        Me.myp.ZDYButton2ToolTipText = ""
        Me.myp.ZDYButton2Visible = False
        Me.myp.ZDYButtonText = ""
        Me.myp.ZDYButtonToolTipText = ""
        Me.myp.ZDYButtonVisible = True
        Me.myp.Zoom = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgv)
        Me.SplitContainer1.Size = New System.Drawing.Size(525, 498)
        Me.SplitContainer1.SplitterDistance = 294
        Me.SplitContainer1.TabIndex = 5
        '
        'dgv
        '
        Me.dgv.AllowUserToOrderColumns = True
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.Name = "dgv"
        Me.dgv.RowTemplate.Height = 23
        Me.dgv.Size = New System.Drawing.Size(525, 200)
        Me.dgv.TabIndex = 0
        '
        'VB2008Print1
        '
        Me.VB2008Print1.CanOpenReport = True
        Me.VB2008Print1.CanSaveReport = True
        Me.VB2008Print1.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.VB2008Print1.Currentx = 0.0!
        Me.VB2008Print1.Currenty = 0.0!
        Me.VB2008Print1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VB2008Print1.DocumentName = "VB2008打印控件"
        Me.VB2008Print1.DoubleLineSpace = 4.0!
        Me.VB2008Print1.EnabledPageSetting = True
        Me.VB2008Print1.EnabledPrint = True
        Me.VB2008Print1.IsAutoAddEmptyRow = False
        Me.VB2008Print1.IsDGVCellValignmentCenter = True
        Me.VB2008Print1.IsDrawmargin = True
        Me.VB2008Print1.IsDrawPageFooterLine = False
        Me.VB2008Print1.IsDrawPageHeaderLine = False
        Me.VB2008Print1.IsDrawTableFooterEveryPage = False
        Me.VB2008Print1.IsDrawZDX = False
        Me.VB2008Print1.IsImmediatePrintNotPreview = False
        Me.VB2008Print1.IsImmediatePrintNotPreviewShowPrintDialog = False
        Me.VB2008Print1.IsNeedCheckNewPage = True
        Me.VB2008Print1.IsShowContextMenu = True
        Me.VB2008Print1.IsShowErrorMSG = True
        Me.VB2008Print1.IsShowMessageIfPrinterNotSupportPaper = True
        Me.VB2008Print1.IsShowPageContinues = False
        Me.VB2008Print1.IsShowPrintStatusDialog = True
        Me.VB2008Print1.IsShowProgess = True
        Me.VB2008Print1.IsUseAPIprintDialog = False
        Me.VB2008Print1.IsUseDGVPadding = True
        Me.VB2008Print1.IsUseDoubleLine = False
        Me.VB2008Print1.Location = New System.Drawing.Point(0, 0)
        Me.VB2008Print1.Name = "VB2008Print1"
        Me.VB2008Print1.OuterBorder = False
        Me.VB2008Print1.OuterBorderColor = System.Drawing.Color.Black
        Me.VB2008Print1.OuterBorderWidth = 2.0!
        Me.VB2008Print1.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.VB2008Print1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.VB2008Print1.PaperLandscape = False
        Me.VB2008Print1.PaperMargins = New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Me.VB2008Print1.PaperSize = CType(resources.GetObject("VB2008Print1.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.VB2008Print1.ShapeDepth = 8
        Me.VB2008Print1.Size = New System.Drawing.Size(525, 270)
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
        Me.VB2008Print1.ZDXFont = New System.Drawing.Font("宋体", 9.0!)
        Me.VB2008Print1.ZDXLinecoLor = System.Drawing.Color.Black
        Me.VB2008Print1.ZDXLineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.VB2008Print1.ZDXPosition = 0.0!
        Me.VB2008Print1.ZDXText = "装订线"
        Me.VB2008Print1.ZDXTextColor = System.Drawing.Color.Black
        Me.VB2008Print1.ZDXType = VBprinter.VB2008Print.TheZDXTYPE.靠左边装订
        Me.VB2008Print1.ZDYButton2Text = ""
        Me.VB2008Print1.ZDYButton2ToolTipText = ""
        Me.VB2008Print1.ZDYButton2Visible = False
        Me.VB2008Print1.ZDYButtonText = ""
        Me.VB2008Print1.ZDYButtonToolTipText = ""
        Me.VB2008Print1.ZDYButtonVisible = True
        Me.VB2008Print1.Zoom = 1
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Location = New System.Drawing.Point(390, 170)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.myp)
        Me.SplitContainer2.Size = New System.Drawing.Size(150, 100)
        Me.SplitContainer2.TabIndex = 5
        '
        'Form7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 498)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.p1)
        Me.Name = "Form7"
        Me.Text = "ChartGraph图表生成组件测试"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.p1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents myp As VBprinter.VB2008Print
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents VB2008Print1 As VBprinter.VB2008Print
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
End Class
