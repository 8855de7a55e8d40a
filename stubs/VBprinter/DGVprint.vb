' Stand-in for the outside print library VBprinter: its table print component DGVprint, written
' from the calls the program makes on it.
Public Class DGVprint
    Inherits Component

    Public Enum mytype
        Common = 0
        Columns = 1
        SingleRowFromLeftToRight = 2
        SingleColumnrowSplit = 3
        PrintDGVFixed = 4
    End Enum

    Public Enum DGVPrintRange
        All = 0
    End Enum

    Public Enum TheZDXTYPE
        靠左边装订 = 0
        靠上边装订 = 1
        靠右边装订 = 2
        靠下边装订 = 3
    End Enum

    Public Enum TitleStyle
        默认 = 0
    End Enum

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property Alignment As StringAlignment = StringAlignment.Center
    Public Property AutoFormat As Boolean = True
    Public Property AutoResizeRowHeight As Boolean = True
    Public Property AutoWrap As Boolean = True
    Public Property Border As String = "1111"
    Public Property CanEditPrintSettings As Boolean = True
    Public Property Columns As Integer = 2
    Public Property ColumnSpace As Single = 50
    Public Property DefaultColor As Color = Color.Black
    Public Property DocuMentName As String = "DGVprint"
    Public Property DoubleLineSpace As Single = 10.16F
    Public Property EnableChangeGroup As Boolean
    Public Property EnableChangeHeaderAndFooter As Boolean
    Public Property EnableChangePageSettings As Boolean
    Public Property EnableChangeScheme As Boolean
    Public Property EnableChangeSum As Boolean
    Public Property EnableChangeTableSettings As Boolean
    Public Property EnableChangeTableStyle As Boolean
    Public Property EnableChangeTitle As Boolean
    Public Property EnableChangeWaterMark As Boolean
    Public Property EnableChangeZDX As Boolean
    Public Property EnabledPrint As Boolean = True
    Public Property EnableExportExcel As Boolean
    Public Property EnableExportHtml As Boolean
    Public Property EnableExportPDF As Boolean
    Public Property EnableExportRTF As Boolean
    Public Property EnableSaveAsImage As Boolean = True
    Public Property EnableSaveAsPDF As Boolean = True
    Public Property FixedCols As Integer = 1
    Public Property GridColor As Color = Color.Black
    Public Property GroupColumn As String = ""
    Public Property GroupNewPage As Boolean
    Public Property IsAddRowID As Boolean
    Public Property IsAutoAddEmptyRow As Boolean
    Public Property IsDGVCellValignmentCenter As Boolean = True
    Public Property IsDrawmargin As Boolean
    Public Property IsDrawPageFooterLine As Boolean
    Public Property IsDrawPageHeaderLine As Boolean
    Public Property IsDrawTableFooterEveryPage As Boolean
    Public Property IsDrawZDX As Boolean
    Public Property IsGroupNewRowID As Boolean
    Public Property IsImmediatePrint As Boolean
    Public Property IsImmediatePrintShowPrintDialog As Boolean = True
    Public Property IsPrintRowHeaderColumn As Boolean
    Public Property IsShowAboutPage As Boolean
    Public Property IsShowMessageIfPrinterNotSupportPaper As Boolean
    Public Property IsShowUnvisibleColum As Boolean
    Public Property IsUseAPIprintDialog As Boolean
    Public Property IsUseDoubleLine As Boolean
    Public Property LastPageMode As Boolean = True
    Public Property LineSpace As Single = 50
    Public Property MainTitle As String = ""
    Public Property MainTitleFont As Font = New Font("黑体", 16, FontStyle.Bold)
    Public Property MinFontSize As Single = 6
    Public Property OuterBorder As Boolean
    Public Property OuterBorderColor As Color = Color.Black
    Public Property OuterBorderWidth As Single = 5.08F
    Public Property PageFooterColor As Color = Color.Black
    Public Property PageFooterFont As Font = New Font("宋体", 9)
    Public Property PageFooterLeft As String
    Public Property PageFooterMiddle As String = "第[页码]页 共[总页数]页"
    Public Property PageFooterRight As String
    Public Property PageHeaderColor As Color = Color.Black
    Public Property PageHeaderFont As Font = New Font("宋体", 9)
    Public Property PageHeaderLeft As String
    Public Property PageHeaderMiddle As String
    Public Property PageHeaderRight As String
    Public Property PaperHeight As Decimal
    Public Property PaperKind As PaperKind = PaperKind.A4
    Public Property PaperLandscape As Boolean
    Public Property PaperMargins As Margins = New Margins(254, 254, 254, 254)
    Public Property PaperName As String = ""
    Public Property PaperWidth As Decimal
    Public Property PrintBackColor As Boolean = True
    Public Property PrinterName As String = ""
    Public Property PrintRange As DGVPrintRange
    Public Property PrintTitlePerPage As Boolean = True
    Public Property PrintType As mytype
    Public Property PrintZero As Boolean
    Public Property ReportFooterAlignment As StringAlignment
    Public Property ReportFooterFont As Font = New Font("宋体", 12)
    Public Property ReportFooterForeColor As Color = Color.Black
    Public Property ReportFooterSpace As Single
    Public Property ReportFooterText As String
    Public Property ReportHeaderAlignment As StringAlignment
    Public Property ReportHeaderFont As Font = New Font("宋体", 12)
    Public Property ReportHeaderForeColor As Color = Color.Black
    Public Property ReportHeaderSpace As Single
    Public Property ReportHeaderText As String
    Public Property RowHeight As Single
    Public Property ShapeDepth As Integer = 18
    Public Property SortColumn As String = ""
    Public Property SortMode As ListSortDirection
    Public Property SubTitle As String = ""
    Public Property SubTitleFont As Font = New Font("宋体", 12)
    Public Property SubTitleStyle As TitleStyle
    Public Property SumBackColor As Color
    Public Property SumColumns As String = ""
    Public Property SumFont As Font = New Font("宋体", 10)
    Public Property SumForeColor As Color
    Public Property SumNumberAlign As StringAlignment = StringAlignment.Center
    Public Property TableBottomLeftTitleAlign As StringAlignment
    Public Property TableBottomMiddleTitleAlign As StringAlignment = StringAlignment.Center
    Public Property TableBottomRightTitleAlign As StringAlignment = StringAlignment.Far
    Public Property TableFooterFont As Font = New Font("宋体", 10)
    Public Property TableFooterLeft As String
    Public Property TableFooterMiddle As String
    Public Property TableFooterRight As String
    Public Property TableHeaderFont As Font = New Font("宋体", 10)
    Public Property TableHeaderLeft As String
    Public Property TableHeaderMiddle As String
    Public Property TableHeaderRight As String
    Public Property TableTopLeftTitleAlign As StringAlignment
    Public Property TableTopMiddleTitleAlign As StringAlignment = StringAlignment.Center
    Public Property TableTopRightTitleAlign As StringAlignment = StringAlignment.Far
    Public Property TitleTextStyle As TitleStyle
    Public Property WaterMarkColor As Color = Color.Red
    Public Property WaterMarkFont As Font = New Font("华文行楷", 80, FontStyle.Bold)
    Public Property WaterMarkLandscape As Boolean = True
    Public Property WaterMarkOpacity As Byte = 128
    Public Property WaterMarkText As String = ""
    Public Property WindowTitle As String = "打印预览"
    Public Property ZDXFont As Font = New Font("宋体", 9)
    Public Property ZDXLinecoLor As Color = Color.Black
    Public Property ZDXLineStyle As DashStyle = DashStyle.Dash
    Public Property ZDXPosition As Single
    Public Property ZDXText As String = "装订线"
    Public Property ZDXTextColor As Color = Color.Black
    Public Property ZDXType As TheZDXTYPE
    Public Property ZoomToPaperWidth As Boolean = True

    ''' <summary>
    ''' Prints the grid as shown (with headerTree over its columns; a text given titles the table
    ''' instead of MainTitle), in a preview window titled WindowTitle or at once on PrinterName
    ''' (empty: the default printer). With
    ''' showSettingsDialog the settings screen comes first: Cancel prints nothing, OK keeps the
    ''' choices on this component, as every property set in code stays for later prints.
    ''' </summary>
    Public Sub Print(ByVal source As DataGridView, ByVal showSettingsDialog As Boolean, Optional ByVal text As String = "", Optional ByVal headerTree As TreeView = Nothing)
        If showSettingsDialog AndAlso Not EditSettings() Then Return
        Using doc As New VB2008Print With {.IsImmediatePrintNotPreview = IsImmediatePrint, .IsImmediatePrintNotPreviewShowPrintDialog = IsImmediatePrintShowPrintDialog, .PrinterName = PrinterName}
            Build(doc, source, headerTree, text)
            doc.EndDoc(WindowTitle)
        End Using
    End Sub

    ''' <summary>The DataGrid's rows, through a hidden DataGridView bound to its source.</summary>
    Public Sub Print(ByVal source As DataGrid, ByVal showSettingsDialog As Boolean, Optional ByVal text As String = "", Optional ByVal headerTree As TreeView = Nothing)
        Using grid = HiddenGrid(source.DataSource, source.DataMember, source.Font)
            Print(grid, showSettingsDialog, text, headerTree)
        End Using
    End Sub

    Public Sub Print(ByVal source As DataTable, ByVal showSettingsDialog As Boolean, Optional ByVal text As String = "", Optional ByVal headerTree As TreeView = Nothing)
        Using grid = HiddenGrid(source, "", New Font("宋体", 9))
            Print(grid, showSettingsDialog, text, headerTree)
        End Using
    End Sub

    ''' <summary>Asks for an Excel file and writes the grid there under the title. The header comes
    ''' from the grid's own ColHeaderTreeView, the tree every caller passes.</summary>
    Public Sub ExportDGVToExcel(ByVal dgv As DataGridView, ByVal title As String, ByVal headerTree As TreeView)
        Using export As New ExportDGV With {.Title = title, .TitleFont = MainTitleFont}
            export.ExportDGV(dgv, ExportDGV.ExportDGVType.Excel)
        End Using
    End Sub

    Private Shared Function HiddenGrid(ByVal source As Object, ByVal member As String, ByVal font As Font) As DataGridView
        Dim grid As New DataGridView With {.BindingContext = New BindingContext(), .AllowUserToAddRows = False, .Font = font}
        grid.DataSource = source
        grid.DataMember = If(member, "")
        grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        Return grid
    End Function

    ''' <summary>The properties a print setting lives in: what the settings screen edits and a
    ''' SimpleReport scheme keeps.</summary>
    Friend Shared Function Settings() As Reflection.PropertyInfo()
        Return GetType(DGVprint).GetProperties().Where(Function(p) p.DeclaringType Is GetType(DGVprint) AndAlso p.CanRead AndAlso p.CanWrite).ToArray()
    End Function

    Friend Shared Sub CopySettings(ByVal source As DGVprint, ByVal target As DGVprint)
        For Each p In Settings()
            Dim value = p.GetValue(source)
            If TypeOf value Is Margins Then value = CType(value, Margins).Clone()
            p.SetValue(target, value)
        Next
    End Sub

    ''' <summary>The settings screen: the settings in a PropertyGrid; OK takes the choices over.</summary>
    Friend Function EditSettings() As Boolean
        Dim copy As New DGVprint
        CopySettings(Me, copy)
        Using screen As New Form With {.Text = "打印设置", .Size = New Size(480, 640), .StartPosition = FormStartPosition.CenterScreen},
              ok As New Button With {.Text = "确定", .DialogResult = DialogResult.OK, .Dock = DockStyle.Right},
              cancel As New Button With {.Text = "取消", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Right}
            Dim bar As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
            bar.Controls.Add(ok)
            bar.Controls.Add(cancel)
            screen.Controls.Add(New PropertyGrid With {.Dock = DockStyle.Fill, .SelectedObject = copy})
            screen.Controls.Add(bar)
            screen.AcceptButton = ok
            screen.CancelButton = cancel
            If screen.ShowDialog() <> DialogResult.OK Then Return False
        End Using
        CopySettings(copy, Me)
        Return True
    End Function

    ''' <summary>
    ''' Starts the document in doc, sets its page furniture (watermark, binding line, margin lines
    ''' and what the table layout reads from the control) and prints the table into it.
    ''' Positions are in tenths of a millimetre, as this component's margins.
    ''' </summary>
    Friend Sub Build(ByVal doc As VB2008Print, ByVal grid As DataGridView, ByVal headerTree As TreeView, ByVal title As String)
        With doc
            .PageUnits = VB2008Print.PageExportUnit.Millimeter
            .PaperKind = PaperKind
            .PaperLandscape = PaperLandscape
            .PaperMargins = PaperMargins
            .DocumentName = DocuMentName
            .EnabledPrint = EnabledPrint
            .EnableSaveAsImage = EnableSaveAsImage
            .EnableSaveAsPDF = EnableSaveAsPDF
            .IsUseAPIprintDialog = IsUseAPIprintDialog
            .IsShowMessageIfPrinterNotSupportPaper = IsShowMessageIfPrinterNotSupportPaper
            .IsDrawmargin = IsDrawmargin
            .IsDrawPageHeaderLine = IsDrawPageHeaderLine
            .IsDrawPageFooterLine = IsDrawPageFooterLine
            .WaterMarkText = If(WaterMarkText, "")
            .WaterMarkFont = WaterMarkFont
            .WaterMarkColor = WaterMarkColor
            .WaterMarkOpacity = WaterMarkOpacity
            .WaterMarkLandscape = WaterMarkLandscape
            .IsDrawZDX = IsDrawZDX
            .ZDXType = CType(ZDXType, VB2008Print.TheZDXTYPE)
            .ZDXPosition = ZDXPosition
            .ZDXText = If(ZDXText, "")
            .ZDXFont = ZDXFont
            .ZDXTextColor = ZDXTextColor
            .ZDXLinecoLor = ZDXLinecoLor
            .ZDXLineStyle = ZDXLineStyle
            .IsDrawTableFooterEveryPage = IsDrawTableFooterEveryPage
            .IsDGVCellValignmentCenter = IsDGVCellValignmentCenter
            .IsAutoAddEmptyRow = IsAutoAddEmptyRow
            .IsUseDoubleLine = IsUseDoubleLine
            .DoubleLineSpace = DoubleLineSpace
            .OuterBorder = OuterBorder
            .OuterBorderColor = OuterBorderColor
            .OuterBorderWidth = OuterBorderWidth
            .ShapeDepth = ShapeDepth
        End With
        doc.NewDoc()
        ' The options it was printed with, for a look at what this component decided.
        doc.Tag = AddPages(doc, grid, headerTree, title)
    End Sub

    ''' <summary>
    ''' Prints the table on new pages of doc's document, on this component's paper and margins,
    ''' and puts the page header and footer texts on those pages, [页码] and [总页数] counting them
    ''' alone. Returns the options handed to the table layout.
    ''' </summary>
    Friend Function AddPages(ByVal doc As VB2008Print, ByVal grid As DataGridView, ByVal headerTree As TreeView, ByVal title As String) As TableOptions
        If PaperKind = PaperKind.Custom Then doc.NewPage(CustomPaper(), PaperLandscape) Else doc.NewPage(PaperKind, PaperLandscape)
        Dim page = doc.CurrentPage
        page.MarginLeft = PaperMargins.Left * 100 / 254.0F
        page.MarginRight = PaperMargins.Right * 100 / 254.0F
        page.MarginTop = PaperMargins.Top * 100 / 254.0F
        page.MarginBottom = PaperMargins.Bottom * 100 / 254.0F
        Dim first = doc.GetCurrentPage
        Dim options = MakeTableOptions(doc, headerTree, title)
        Dim gridColor = grid.GridColor
        grid.GridColor = Me.GridColor
        Try
            doc.PrintTable(grid, options)
        Finally
            grid.GridColor = gridColor
        End Try
        Dim last = doc.GetCurrentPage
        For i = first To last
            doc.SetCurrentPage(i)
            Dim n = i - first + 1, total = last - first + 1
            doc.PrintHeader(Fill(PageHeaderLeft, n, total), Fill(PageHeaderMiddle, n, total), Fill(PageHeaderRight, n, total), PageHeaderFont, PageHeaderColor)
            doc.PrintFooter(Fill(PageFooterLeft, n, total), Fill(PageFooterMiddle, n, total), Fill(PageFooterRight, n, total), PageFooterFont, PageFooterColor)
        Next
        doc.SetCurrentPage(last)
        Return options
    End Function

    Private Shared Function Fill(ByVal text As String, ByVal page As Integer, ByVal pages As Integer) As String
        Return If(text, "").Replace("[页码]", CStr(page)).Replace("[总页数]", CStr(pages))
    End Function

    ''' <summary>The Custom paper: PaperWidth and PaperHeight are in millimetres.</summary>
    Private Function CustomPaper() As PaperSize
        Return New PaperSize(If(String.IsNullOrEmpty(PaperName), "自定义纸张", PaperName), CInt(PaperWidth / 25.4D * 100), CInt(PaperHeight / 25.4D * 100))
    End Function

    ''' <summary>What this component's properties ask of the table layout, with lengths in doc's
    ''' unit (its own are tenths of a millimetre) and a given title in place of MainTitle.</summary>
    Private Function MakeTableOptions(ByVal doc As VB2008Print, ByVal headerTree As TreeView, ByVal title As String) As TableOptions
        Dim options = TableOptions.FromSettings(Me)
        Dim inUnits = Function(tenthsOfMm As Single) tenthsOfMm * 100 / 254.0F / doc.UnitScale
        options.ColumnSpace = inUnits(ColumnSpace)
        options.LineSpace = inUnits(LineSpace)
        options.HeaderTree = headerTree
        If Not String.IsNullOrEmpty(title) Then options.Title = title
        Return options
    End Function

End Class
