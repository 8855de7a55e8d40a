<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form11))
        Me.p = New VBprinter.VB2008Print
        Me.SuspendLayout()
        '
        'p
        '
        Me.p.CanOpenReport = True
        Me.p.CanSaveReport = True
        Me.p.CellMargin = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.p.Currentx = 0.0!
        Me.p.Currenty = 0.0!
        Me.p.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p.DocumentName = "VB2008打印控件"
        Me.p.EnabledPageSetting = True
        Me.p.IsAutoAddEmptyRow = False
        Me.p.IsDGVCellValignmentCenter = True
        Me.p.IsDrawmargin = True
        Me.p.IsDrawPageFooterLine = False
        Me.p.IsDrawPageHeaderLine = False
        Me.p.IsImmediatePrintNotPreview = False
        Me.p.IsImmediatePrintNotPreviewShowPrintDialog = False
        Me.p.IsNeedCheckNewPage = True
        Me.p.IsShowContextMenu = True
        Me.p.IsShowErrorMSG = True
        Me.p.IsShowMessageIfPrinterNotSupportPaper = True
        Me.p.IsShowPrintStatusDialog = True
        Me.p.IsShowProgess = True
        Me.p.IsUseAPIprintDialog = False
        Me.p.IsUseDGVPadding = True
        Me.p.Location = New System.Drawing.Point(0, 0)
        Me.p.Name = "p"
        Me.p.PageUnits = VBprinter.VB2008Print.PageExportUnit.Millimeter
        Me.p.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.p.PaperLandscape = True
        Me.p.PaperMargins = New System.Drawing.Printing.Margins(254, 254, 254, 254)
        Me.p.PaperSize = CType(resources.GetObject("p.PaperSize"), System.Drawing.Printing.PaperSize)
        Me.p.ShapeDepth = 20
        Me.p.Size = New System.Drawing.Size(872, 473)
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
        Me.p.ZDYButtonText = ""
        Me.p.ZDYButtonToolTipText = ""
        Me.p.ZDYButtonVisible = True
        '
        'Form11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(872, 473)
        Me.Controls.Add(Me.p)
        Me.Name = "Form11"
        Me.Text = "自定义表格打印(用DrawCell函数实现)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents p As VBprinter.VB2008Print
End Class
