' Stand-in for the outside print library VBprinter: its print control VB2008Print, written from
' the calls the program makes on it.
Partial Public Class VB2008Print
    Inherits UserControl

    Public Enum PageExportUnit
        Millimeter = 0
        Pixel = 1
        Inch = 3
    End Enum

    Public Enum TheZDXTYPE
        靠左边装订 = 0
        靠上边装订 = 1
        靠右边装订 = 2
        靠下边装订 = 3
    End Enum

    Public Event PrintDocument()
    Public Event HeaderFooterOut(ByVal pages As Integer, ByVal curpage As Integer)
    Public Event QueryDefaultPageSettings(ByRef mypapersize As PaperSize, ByRef thePaperMargin As Margins, ByRef isPaperLandscape As Boolean)
    Public Event EndPreView()
    Public Event EndPrintToPrinter()

    Public Property CanOpenReport As Boolean
    Public Property CanSaveReport As Boolean
    Public Property CellMargin As Margins
    Public Property Currentx As Single
    Public Property Currenty As Single
    Public Property DocumentName As String
    Public Property DoubleLineSpace As Single
    Public Property EnabledPageSetting As Boolean
    Public Property EnabledPrint As Boolean
    Public Property EnablePrintDraft As Boolean
    Public Property EnableSaveAsImage As Boolean
    Public Property EnableSaveAsPDF As Boolean
    Public ReadOnly Property GetCurrentPage As Integer
        Get
        End Get
    End Property
    Public Property IsAutoAddEmptyRow As Boolean
    Public Property IsAutoAdjustPrinterMargin As Boolean
    Public Property IsDGVCellValignmentCenter As Boolean
    Public Property IsDrawmargin As Boolean
    Public Property IsDrawPageFooterLine As Boolean
    Public Property IsDrawPageHeaderLine As Boolean
    Public Property IsDrawTableFooterEveryPage As Boolean
    Public Property IsDrawZDX As Boolean
    Public Property IsImmediatePrintNotPreview As Boolean
    Public Property IsImmediatePrintNotPreviewShowPrintDialog As Boolean
    Public Property IsNeedCheckNewPage As Boolean
    Public Property IsNeedPrintPageHeaderAndFooter As Boolean
    Public Property IsShowContextMenu As Boolean
    Public Property IsShowErrorMSG As Boolean
    Public Property IsShowMessageIfPrinterNotSupportPaper As Boolean
    Public Property IsShowPageContinues As Boolean
    Public Property IsShowPrintStatusDialog As Boolean
    Public Property IsShowProgess As Boolean
    Public Property IsUseAPIprintDialog As Boolean
    Public Property IsUseDGVPadding As Boolean
    Public Property IsUseDoubleLine As Boolean
    Public ReadOnly Property LastDrawTextHeight As Single
        Get
        End Get
    End Property
    Public Property OffsetX As Single
    Public Property OffsetY As Single
    Public Property OuterBorder As Boolean
    Public Property OuterBorderColor As Color
    Public Property OuterBorderWidth As Single
    Public Property PageScale As Single
    Public Property PageUnits As PageExportUnit
    Public Property PaperBackColor As Color
    Public Property PaperForeColor As Color
    Public ReadOnly Property PaperHeight As Single
        Get
        End Get
    End Property
    Public Property PaperKind As PaperKind
    Public Property PaperLandscape As Boolean
    Public Property PaperMargins As Margins
    Public ReadOnly Property PaperPrintHeight As Single
        Get
        End Get
    End Property
    Public ReadOnly Property PaperPrintWidth As Single
        Get
        End Get
    End Property
    Public Property PaperSize As PaperSize
    Public ReadOnly Property PaperWidth As Single
        Get
        End Get
    End Property
    Public Property ShapeDepth As Integer
    Public Property TextColor As Color
    Public Property TextFont As Font
    Public Property ToolBarVisible As Boolean
    Public Property UseAntiAlias As Boolean
    Public Property WaterMarkColor As Color
    Public Property WaterMarkFont As Font
    Public Property WaterMarkLandscape As Boolean
    Public Property WaterMarkOpacity As Byte
    Public Property WaterMarkText As String
    Public Property ZDXFont As Font
    Public Property ZDXLinecoLor As Color
    Public Property ZDXLineStyle As DashStyle
    Public Property ZDXPosition As Single
    Public Property ZDXText As String
    Public Property ZDXTextColor As Color
    Public Property ZDXType As TheZDXTYPE
    Public Property ZDYButton2Text As String
    Public Property ZDYButton2ToolTipText As String
    Public Property ZDYButton2Visible As Boolean
    Public Property ZDYButtonText As String
    Public Property ZDYButtonToolTipText As String
    Public Property ZDYButtonVisible As Boolean
    Public Property Zoom As Double

    Public Sub NewDoc()
    End Sub

    Public Sub EndDoc(Optional ByVal previewTitle As String = "")
    End Sub

    Public Sub InvalidatePreview()
    End Sub

    Public Sub NewPage()
    End Sub

    Public Sub NewPage(ByVal landscape As Boolean)
    End Sub

    Public Sub NewPage(ByVal paperKind As PaperKind, ByVal landscape As Boolean)
    End Sub

    Public Sub NewPage(ByVal paperSize As PaperSize, ByVal landscape As Boolean)
    End Sub

    Public Sub NewPage(ByVal paperKind As PaperKind, ByVal margins As Margins, ByVal landscape As Boolean)
    End Sub

    Public Sub NewRow(ByVal height As Single)
    End Sub

    Public Function IsNewPage(ByVal height As Single, Optional ByVal flag1 As Boolean = False, Optional ByVal flag2 As Boolean = False) As Boolean
    End Function

    Public Sub SetCurrentPage(ByVal page As Integer)
    End Sub

    Public Function ConvertMmToInch(ByVal mm As Double) As Double
    End Function

    Public Function ConvFromDisplay(ByVal displayValue As Single, Optional ByVal flag As Boolean = False) As Single
    End Function

    Public Function MeasureText(ByVal text As String, Optional ByVal font As Font = Nothing, Optional ByVal width As Single = 0) As SizeF
    End Function

    Public Function MeasureCell(ByVal text As String, Optional ByVal font As Font = Nothing, Optional ByVal format As StringFormat = Nothing) As SizeF
    End Function

    ' DrawText shapes: text first, then either a font or a width (and height) for the box.
    Public Sub DrawText(ByVal text As String)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal font As Font, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal font As Font, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, Optional ByVal color As Color = Nothing, Optional ByVal hAlign As StringAlignment = StringAlignment.Near, Optional ByVal vAlign As StringAlignment = StringAlignment.Center, Optional ByVal b1 As Boolean = True, Optional ByVal b2 As Boolean = False, Optional ByVal b3 As Boolean = False, Optional ByVal vertical As Boolean = False, Optional ByVal num As Single = 0, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment, ByVal b1 As Boolean, ByVal b2 As Boolean, ByVal b3 As Boolean, ByVal vertical As Boolean, ByVal num As Single, ByVal textStyle As Integer)
    End Sub

    Public Sub DrawTitle(ByVal text As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
    End Sub

    ' DrawCell shapes: border codes are four digits, one per side (left, top, right, bottom).
    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal border As String, Optional ByVal color As Color = Nothing, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal font As Font, ByVal border As String, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, Optional ByVal color As Color = Nothing, Optional ByVal border As String = "1111", Optional ByVal hAlign As StringAlignment = StringAlignment.Near, Optional ByVal vAlign As StringAlignment = StringAlignment.Center, Optional ByVal b1 As Boolean = True, Optional ByVal b2 As Boolean = False, Optional ByVal b3 As Boolean = False, Optional ByVal vertical As Boolean = False, Optional ByVal num As Single = 0, Optional ByVal backColor As Color = Nothing, Optional ByVal lineColor As Color = Nothing, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, ByVal border As String, ByVal color As Color, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal border As String, ByVal color As Color, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment, ByVal b1 As Boolean, ByVal b2 As Boolean, ByVal b3 As Boolean, ByVal vertical As Boolean, ByVal num As Single, ByVal textStyle As Integer)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal rect As RectangleF, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, ByVal border As String, ByVal lineColor As Color, ByVal num As Integer, ByVal textStyle As Integer)
    End Sub

    Public Sub DrawMultiCell(ByVal text As String, ByVal cellCount As Integer, ByVal b1 As Boolean, ByVal b2 As Boolean, ByVal width As Single, ByVal height As Single, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, ByVal border As String, ByVal lineColor As Color, ByVal num As Single, ByVal textStyle As Integer)
    End Sub

    Public Sub DrawCellImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
    End Sub

    Public Sub DrawLine(ByVal pen As Pen, ByVal pt1 As PointF, ByVal pt2 As PointF)
    End Sub

    Public Sub DrawLine(ByVal pen As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
    End Sub

    Public Sub DrawLine(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal color As Color, ByVal penWidth As Single)
    End Sub

    Public Sub DrawArc(ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal color As Color, ByVal penWidth As Single, ByVal startAngle As Single, ByVal sweepAngle As Single)
    End Sub

    Public Sub DrawBeziers(ByVal pen As Pen, ByVal points As PointF())
    End Sub

    Public Sub DrawCurve(ByVal pen As Pen, ByVal points As PointF(), ByVal offset As Integer, ByVal numberOfSegments As Integer, ByVal tension As Single)
    End Sub

    Public Sub DrawPath(ByVal path As GraphicsPath, ByVal pen As Pen)
    End Sub

    Public Sub DrawFillPath(ByVal path As GraphicsPath, ByVal brush As Brush, Optional ByVal gradientMode As LinearGradientMode = LinearGradientMode.Horizontal)
    End Sub

    Public Sub DrawPolygon(ByVal pen As Pen, ByVal points As PointF())
    End Sub

    Public Sub DrawRectangle(ByVal pen As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
    End Sub

    Public Sub DrawFillRect(ByVal rect As RectangleF, ByVal color As Color)
    End Sub

    Public Sub DrawFillRectangle(ByVal brush As Brush, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
    End Sub

    Public Sub DrawImage(ByVal image As Image)
    End Sub

    Public Sub DrawImage(ByVal image As Image, ByVal rect As RectangleF, Optional ByVal keepRatio As Boolean = True, Optional ByVal hAlign As StringAlignment = StringAlignment.Center, Optional ByVal vAlign As StringAlignment = StringAlignment.Center)
    End Sub

    Public Sub DrawImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, Optional ByVal keepRatio As Boolean = True, Optional ByVal hAlign As StringAlignment = StringAlignment.Center, Optional ByVal vAlign As StringAlignment = StringAlignment.Center)
    End Sub

    Public Sub DrawCheckBox(ByVal checkBox As CheckBox)
    End Sub

    Public Sub Rotate(ByVal angle As Single, ByVal centerX As Single, ByVal centerY As Single)
    End Sub

    Public Sub ResetTransform()
    End Sub

    Public Sub PrintHeader(ByVal left As String, ByVal middle As String, ByVal right As String, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub PrintHeader(ByVal left As String, ByVal middle As String, ByVal right As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub PrintHeader(ByVal leftImage As Image, ByVal middleImage As Image, ByVal rightImage As Image)
    End Sub

    Public Sub PrintFooter(ByVal left As String, ByVal middle As String, Optional ByVal right As String = "", Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub PrintFooter(ByVal left As String, ByVal middle As String, ByVal right As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub PrintFooter(ByVal leftImage As Image, ByVal middleImage As Image, ByVal rightImage As Image)
    End Sub

    Public Sub PrintRight(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
    End Sub

    Public Sub SetPageBackGroundImage(ByVal image As Image)
    End Sub

    Public Sub SetPageBackGroundImage(ByVal imageFile As String)
    End Sub

    Public Sub DrawRichTextBox(ByVal richTextBox As RichTextBox)
    End Sub

    Public Sub DrawRichTextBoxAsBMP(ByVal richTextBox As RichTextBox)
    End Sub

    Public Sub PrintTreeView(ByVal tree As TreeView, ByVal title As String, Optional ByVal levels As Integer = 0)
    End Sub

    Public Sub PrintTreeView(ByVal tree As TreeView, ByVal title As String, ByVal titleFont As Font, ByVal titleColor As Color, Optional ByVal levels As Integer = 0)
    End Sub

    Public Sub DrawChart(ByVal chart As Chartlet, ByVal rect As RectangleF)
    End Sub

    Public Sub OpenReportByString(ByVal reportString As String, Optional ByVal flag As Boolean = False)
    End Sub

    Public Sub AddReportByString(ByVal reportString As String)
    End Sub

    Public Sub PrintSimpleReport(ByVal schemeFile As String, ByVal report As SimpleReport)
    End Sub

End Class
