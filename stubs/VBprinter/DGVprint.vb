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

    Public Property Alignment As StringAlignment
    Public Property AutoFormat As Boolean
    Public Property AutoResizeRowHeight As Boolean
    Public Property AutoWrap As Boolean
    Public Property Border As String
    Public Property CanEditPrintSettings As Boolean
    Public Property Columns As Integer
    Public Property ColumnSpace As Single
    Public Property DefaultColor As Color
    Public Property DocuMentName As String
    Public Property DoubleLineSpace As Single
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
    Public Property EnabledPrint As Boolean
    Public Property EnableExportExcel As Boolean
    Public Property EnableExportHtml As Boolean
    Public Property EnableExportPDF As Boolean
    Public Property EnableExportRTF As Boolean
    Public Property EnableSaveAsImage As Boolean
    Public Property EnableSaveAsPDF As Boolean
    Public Property FixedCols As Integer
    Public Property GridColor As Color
    Public Property GroupColumn As String
    Public Property GroupNewPage As Boolean
    Public Property IsAddRowID As Boolean
    Public Property IsAutoAddEmptyRow As Boolean
    Public Property IsDGVCellValignmentCenter As Boolean
    Public Property IsDrawmargin As Boolean
    Public Property IsDrawPageFooterLine As Boolean
    Public Property IsDrawPageHeaderLine As Boolean
    Public Property IsDrawTableFooterEveryPage As Boolean
    Public Property IsDrawZDX As Boolean
    Public Property IsGroupNewRowID As Boolean
    Public Property IsImmediatePrint As Boolean
    Public Property IsImmediatePrintShowPrintDialog As Boolean
    Public Property IsPrintRowHeaderColumn As Boolean
    Public Property IsShowAboutPage As Boolean
    Public Property IsShowMessageIfPrinterNotSupportPaper As Boolean
    Public Property IsShowUnvisibleColum As Boolean
    Public Property IsUseAPIprintDialog As Boolean
    Public Property IsUseDoubleLine As Boolean
    Public Property LastPageMode As Boolean
    Public Property LineSpace As Single
    Public Property MainTitle As String
    Public Property MainTitleFont As Font
    Public Property MinFontSize As Single
    Public Property OuterBorder As Boolean
    Public Property OuterBorderColor As Color
    Public Property OuterBorderWidth As Single
    Public Property PageFooterColor As Color
    Public Property PageFooterFont As Font
    Public Property PageFooterLeft As String
    Public Property PageFooterMiddle As String
    Public Property PageFooterRight As String
    Public Property PageHeaderColor As Color
    Public Property PageHeaderFont As Font
    Public Property PageHeaderLeft As String
    Public Property PageHeaderMiddle As String
    Public Property PageHeaderRight As String
    Public Property PaperHeight As Decimal
    Public Property PaperKind As PaperKind
    Public Property PaperLandscape As Boolean
    Public Property PaperMargins As Margins
    Public Property PaperName As String
    Public Property PaperWidth As Decimal
    Public Property PrintBackColor As Boolean
    Public Property PrinterName As String
    Public Property PrintRange As DGVPrintRange
    Public Property PrintTitlePerPage As Boolean
    Public Property PrintType As mytype
    Public Property PrintZero As Boolean
    Public Property ReportFooterAlignment As StringAlignment
    Public Property ReportFooterFont As Font
    Public Property ReportFooterForeColor As Color
    Public Property ReportFooterSpace As Single
    Public Property ReportFooterText As String
    Public Property ReportHeaderAlignment As StringAlignment
    Public Property ReportHeaderFont As Font
    Public Property ReportHeaderForeColor As Color
    Public Property ReportHeaderSpace As Single
    Public Property ReportHeaderText As String
    Public Property RowHeight As Single
    Public Property ShapeDepth As Integer
    Public Property SortColumn As String
    Public Property SortMode As ListSortDirection
    Public Property SubTitle As String
    Public Property SubTitleFont As Font
    Public Property SubTitleStyle As TitleStyle
    Public Property SumBackColor As Color
    Public Property SumColumns As String
    Public Property SumFont As Font
    Public Property SumForeColor As Color
    Public Property SumNumberAlign As StringAlignment
    Public Property TableBottomLeftTitleAlign As StringAlignment
    Public Property TableBottomMiddleTitleAlign As StringAlignment
    Public Property TableBottomRightTitleAlign As StringAlignment
    Public Property TableFooterFont As Font
    Public Property TableFooterLeft As String
    Public Property TableFooterMiddle As String
    Public Property TableFooterRight As String
    Public Property TableHeaderFont As Font
    Public Property TableHeaderLeft As String
    Public Property TableHeaderMiddle As String
    Public Property TableHeaderRight As String
    Public Property TableTopLeftTitleAlign As StringAlignment
    Public Property TableTopMiddleTitleAlign As StringAlignment
    Public Property TableTopRightTitleAlign As StringAlignment
    Public Property TitleTextStyle As TitleStyle
    Public Property WaterMarkColor As Color
    Public Property WaterMarkFont As Font
    Public Property WaterMarkLandscape As Boolean
    Public Property WaterMarkOpacity As Byte
    Public Property WaterMarkText As String
    Public Property WindowTitle As String
    Public Property ZDXFont As Font
    Public Property ZDXLinecoLor As Color
    Public Property ZDXLineStyle As DashStyle
    Public Property ZDXPosition As Single
    Public Property ZDXText As String
    Public Property ZDXTextColor As Color
    Public Property ZDXType As TheZDXTYPE
    Public Property ZoomToPaperWidth As Boolean

    Public Sub Print(ByVal source As DataGridView, ByVal showSettingsDialog As Boolean, Optional ByVal text As String = "", Optional ByVal headerTree As TreeView = Nothing)
    End Sub

    Public Sub Print(ByVal source As DataGrid, ByVal showSettingsDialog As Boolean, Optional ByVal text As String = "", Optional ByVal headerTree As TreeView = Nothing)
    End Sub

    Public Sub Print(ByVal source As DataTable, ByVal showSettingsDialog As Boolean, Optional ByVal text As String = "", Optional ByVal headerTree As TreeView = Nothing)
    End Sub

    Public Sub ExportDGVToExcel(ByVal dgv As DataGridView, ByVal title As String, ByVal headerTree As TreeView)
    End Sub

End Class
