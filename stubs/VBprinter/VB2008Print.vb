' Stand-in for the outside print library VBprinter: its print control VB2008Print, written from
' the calls the program makes on it. On a form it shows its document in an embedded preview,
' built by its PrintDocument event; made with New, NewDoc ... EndDoc shows the document in a
' preview window or prints it at once.
Partial Public Class VB2008Print
    Inherits UserControl

    ''' <summary>
    ''' The unit of every position, size and margin the caller passes or reads: Millimeter counts
    ''' tenths of a millimetre (the forms' 1/100厘米); Pixel and Inch count the dots of a 300-dpi
    ''' printer (the layouts the program draws in them need a unit of that size).
    ''' </summary>
    Public Enum PageExportUnit
        Millimeter = 0
        Pixel = 1
        Inch = 3
    End Enum

    ''' <summary>The paper edge the binding line (装订线) runs along.</summary>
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
    Public Property CellMargin As New Margins(0, 0, 0, 0)
    Public Property Currentx As Single
    Public Property Currenty As Single
    Public Property DocumentName As String = "VB2008Print"
    Public Property DoubleLineSpace As Single
    Public Property EnabledPageSetting As Boolean = True
    Public Property EnabledPrint As Boolean = True
    Public Property EnablePrintDraft As Boolean
    Public Property EnableSaveAsImage As Boolean = True
    Public Property EnableSaveAsPDF As Boolean = True
    Public Property IsAutoAddEmptyRow As Boolean
    Public Property IsAutoAdjustPrinterMargin As Boolean
    Public Property IsDGVCellValignmentCenter As Boolean = True
    Public Property IsDrawmargin As Boolean
    Public Property IsDrawPageFooterLine As Boolean
    Public Property IsDrawPageHeaderLine As Boolean
    Public Property IsDrawTableFooterEveryPage As Boolean
    Public Property IsDrawZDX As Boolean
    Public Property IsImmediatePrintNotPreview As Boolean
    Public Property IsImmediatePrintNotPreviewShowPrintDialog As Boolean
    Public Property IsNeedCheckNewPage As Boolean = True
    Public Property IsNeedPrintPageHeaderAndFooter As Boolean = True
    Public Property IsShowContextMenu As Boolean = True
    Public Property IsShowErrorMSG As Boolean = True
    Public Property IsShowMessageIfPrinterNotSupportPaper As Boolean
    Public Property IsShowPageContinues As Boolean
    Public Property IsShowPrintStatusDialog As Boolean
    Public Property IsShowProgess As Boolean
    Public Property IsUseAPIprintDialog As Boolean
    Public Property IsUseDGVPadding As Boolean
    Public Property IsUseDoubleLine As Boolean
    Public Property OffsetX As Single
    Public Property OffsetY As Single
    Public Property OuterBorder As Boolean
    Public Property OuterBorderColor As Color = Color.Black
    Public Property OuterBorderWidth As Single
    Public Property PageScale As Single = 1
    Public Property PageUnits As PageExportUnit
    Public Property PaperBackColor As Color = Color.White
    Public Property PaperForeColor As Color = Color.Black
    Public Property PaperKind As PaperKind = PaperKind.A4
    Public Property PaperLandscape As Boolean
    Public Property PaperMargins As New Margins(254, 254, 254, 254)
    Public Property ShapeDepth As Integer
    Public Property TextColor As Color = Color.Black
    Public Property TextFont As New Font("宋体", 9)
    Public Property UseAntiAlias As Boolean = True
    Public Property WaterMarkColor As Color = Color.LightGray
    Public Property WaterMarkFont As New Font("黑体", 60)
    Public Property WaterMarkLandscape As Boolean
    Public Property WaterMarkOpacity As Byte = 100
    Public Property WaterMarkText As String = ""
    Public Property ZDXFont As New Font("宋体", 9)
    Public Property ZDXLinecoLor As Color = Color.Black
    Public Property ZDXLineStyle As DashStyle = DashStyle.Dash
    Public Property ZDXPosition As Single
    Public Property ZDXText As String = "装订线"
    Public Property ZDXTextColor As Color = Color.Black
    Public Property ZDXType As TheZDXTYPE
    Public Property ZDYButton2Text As String
    Public Property ZDYButton2ToolTipText As String
    Public Property ZDYButton2Visible As Boolean
    Public Property ZDYButtonText As String
    Public Property ZDYButtonToolTipText As String
    Public Property ZDYButtonVisible As Boolean

    ''' <summary>The pages made so far; the page being drawn on is Pages(pageIndex).</summary>
    Friend Pages As New List(Of DocPage)
    Private pageIndex As Integer = -1
    Private lastHeight As Single
    Private paperSizeValue As PaperSize
    ''' <summary>The paper NewPage() uses: the properties, as QueryDefaultPageSettings answered them.</summary>
    Private defaultSize As PaperSize
    Private defaultMargins As Margins
    Private defaultLandscape As Boolean
    Private rotation As Matrix

    ''' <summary>A PaperSize of Nothing (the forms' designers pass one) keeps the size of PaperKind.</summary>
    Public Property PaperSize As PaperSize
        Get
            Return If(paperSizeValue, SizeOfKind(PaperKind))
        End Get
        Set(ByVal value As PaperSize)
            paperSizeValue = value
            If value IsNot Nothing AndAlso value.Kind <> PaperKind.Custom Then PaperKind = value.Kind
        End Set
    End Property

    ''' <summary>Hundredths of an inch in one unit of PageUnits.</summary>
    Friend ReadOnly Property UnitScale As Single
        Get
            Return If(PageUnits = PageExportUnit.Millimeter, 100 / 254.0F, 100 / 300.0F)
        End Get
    End Property

    Friend ReadOnly Property CurrentPage As DocPage
        Get
            If pageIndex < 0 Then NewPage()
            Return Pages(pageIndex)
        End Get
    End Property

    ''' <summary>The current page number, counted from 1.</summary>
    Public ReadOnly Property GetCurrentPage As Integer
        Get
            Return pageIndex + 1
        End Get
    End Property

    Public ReadOnly Property LastDrawTextHeight As Single
        Get
            Return lastHeight
        End Get
    End Property

    Public ReadOnly Property PaperWidth As Single
        Get
            Return ShownPage().Width / UnitScale
        End Get
    End Property

    Public ReadOnly Property PaperHeight As Single
        Get
            Return ShownPage().Height / UnitScale
        End Get
    End Property

    Public ReadOnly Property PaperPrintWidth As Single
        Get
            Return ShownPage().PrintArea().Width / UnitScale
        End Get
    End Property

    Public ReadOnly Property PaperPrintHeight As Single
        Get
            Return ShownPage().PrintArea().Height / UnitScale
        End Get
    End Property

    ''' <summary>The current page, or the page NewPage() would make when there is none yet.</summary>
    Private Function ShownPage() As DocPage
        Return If(pageIndex >= 0, Pages(pageIndex), MakePage(Nothing, Nothing, Nothing))
    End Function

    Private Shared Function SizeOfKind(ByVal kind As PaperKind) As PaperSize
        For Each size As PaperSize In New PrinterSettings().PaperSizes
            If size.Kind = kind Then Return size
        Next
        Select Case kind
            Case PaperKind.A3 : Return New PaperSize("A3", 1169, 1654)
            Case PaperKind.A5 : Return New PaperSize("A5", 583, 827)
            Case PaperKind.B5 : Return New PaperSize("B5", 717, 1012)
            Case PaperKind.Letter : Return New PaperSize("Letter", 850, 1100)
            Case Else : Return New PaperSize("A4", 827, 1169)
        End Select
    End Function

    ''' <summary>A page of the given paper; what is left out comes from the defaults.</summary>
    Private Function MakePage(ByVal size As PaperSize, ByVal margins As Margins, ByVal landscape As Boolean?) As DocPage
        size = If(size, If(defaultSize, PaperSize))
        If size.Width <= 0 OrElse size.Height <= 0 Then size = SizeOfKind(If(size.Kind = PaperKind.Custom, PaperKind.A4, size.Kind))
        margins = If(margins, If(defaultMargins, PaperMargins))
        Dim turn = If(landscape, If(defaultSize Is Nothing AndAlso defaultMargins Is Nothing, PaperLandscape, defaultLandscape))
        Dim u = UnitScale
        Return New DocPage With {.Landscape = turn, .PaperKind = size.Kind, .PaperName = size.PaperName,
            .Width = If(turn, size.Height, size.Width), .Height = If(turn, size.Width, size.Height),
            .MarginLeft = margins.Left * u, .MarginRight = margins.Right * u, .MarginTop = margins.Top * u, .MarginBottom = margins.Bottom * u}
    End Function

    Private Sub AddPage(ByVal page As DocPage)
        Pages.Insert(pageIndex + 1, page)
        pageIndex += 1
        Currentx = 0
        Currenty = 0
        rotation = Nothing
    End Sub

    ''' <summary>Starts a document built in code; EndDoc closes it.</summary>
    Public Sub NewDoc()
        StartDocument()
        builtByEvent = False
    End Sub

    Private Sub StartDocument()
        Pages.Clear()
        pageIndex = -1
        Currentx = 0
        Currenty = 0
        lastHeight = 0
        Dim size = PaperSize, margins = PaperMargins, landscape = PaperLandscape
        RaiseEvent QueryDefaultPageSettings(size, margins, landscape)
        defaultSize = size
        defaultMargins = margins
        defaultLandscape = landscape
    End Sub

    ''' <summary>
    ''' Closes the document: prints it at once when IsImmediatePrintNotPreview is set, else shows it,
    ''' in this control when it sits on a form, or in a preview window titled previewTitle.
    ''' </summary>
    Public Sub EndDoc(Optional ByVal previewTitle As String = "")
        FinishDocument()
        If IsImmediatePrintNotPreview Then
            PrintPages(IsImmediatePrintNotPreviewShowPrintDialog)
        ElseIf Parent IsNot Nothing Then
            ShowPages()
        Else
            ShowPreviewWindow(previewTitle)
        End If
    End Sub

    ''' <summary>Builds the embedded preview again: the form draws it in its PrintDocument handler.</summary>
    Public Sub InvalidatePreview()
        StartDocument()
        builtByEvent = True
        RaiseEvent PrintDocument()
        FinishDocument()
        ShowPages()
    End Sub

    ''' <summary>Gives every page its header and footer, now that the page count is known.</summary>
    Private Sub FinishDocument()
        If Pages.Count = 0 Then NewPage()
        Dim keep = pageIndex
        For i = 0 To Pages.Count - 1
            SetCurrentPage(i + 1)
            RaiseEvent HeaderFooterOut(Pages.Count, i + 1)
        Next
        pageIndex = keep
    End Sub

    Public Sub NewPage()
        AddPage(MakePage(Nothing, Nothing, Nothing))
    End Sub

    Public Sub NewPage(ByVal landscape As Boolean)
        AddPage(MakePage(Nothing, Nothing, landscape))
    End Sub

    Public Sub NewPage(ByVal paperKind As PaperKind, ByVal landscape As Boolean)
        AddPage(MakePage(SizeOfKind(paperKind), Nothing, landscape))
    End Sub

    Public Sub NewPage(ByVal paperSize As PaperSize, ByVal landscape As Boolean)
        AddPage(MakePage(paperSize, Nothing, landscape))
    End Sub

    Public Sub NewPage(ByVal paperKind As PaperKind, ByVal margins As Margins, ByVal landscape As Boolean)
        AddPage(MakePage(SizeOfKind(paperKind), margins, landscape))
    End Sub

    ''' <summary>A page like the current one, for content that runs over the page end.</summary>
    Private Sub ContinuePage()
        Dim page = CurrentPage
        AddPage(New DocPage With {.Width = page.Width, .Height = page.Height, .Landscape = page.Landscape, .PaperKind = page.PaperKind, .PaperName = page.PaperName,
            .MarginLeft = page.MarginLeft, .MarginRight = page.MarginRight, .MarginTop = page.MarginTop, .MarginBottom = page.MarginBottom})
    End Sub

    ''' <summary>Moves down by height and back to the start of the line.</summary>
    Public Sub NewRow(ByVal height As Single)
        Currenty += height
        Currentx = 0
    End Sub

    ''' <summary>True when an item of this height no longer fits below the current position.</summary>
    Public Function IsNewPage(ByVal height As Single, Optional ByVal flag1 As Boolean = False, Optional ByVal flag2 As Boolean = False) As Boolean
        Return Currenty + height > PaperPrintHeight + 0.01
    End Function

    ''' <summary>With IsNeedCheckNewPage, starts a new page when the height does not fit here.</summary>
    Private Sub MakeRoom(ByVal height As Single)
        If IsNeedCheckNewPage AndAlso Currenty > 0 AndAlso IsNewPage(height) Then
            Dim x = Currentx
            ContinuePage()
            Currentx = x
        End If
    End Sub

    ''' <summary>Makes the given page (counted from 1) the one drawn on, adding pages up to it.</summary>
    Public Sub SetCurrentPage(ByVal page As Integer)
        While Pages.Count < page
            pageIndex = Pages.Count - 1
            ContinuePage()
        End While
        pageIndex = Math.Max(page, 1) - 1
    End Sub

    Public Function ConvertMmToInch(ByVal mm As Double) As Double
        Return mm / 25.4
    End Function

    ''' <summary>Screen pixels (96 to the inch) in PageUnits.</summary>
    Public Function ConvFromDisplay(ByVal displayValue As Single, Optional ByVal flag As Boolean = False) As Single
        Return displayValue * 100 / 96 / UnitScale
    End Function

    Friend Function AbsX(ByVal x As Single) As Single
        Return CurrentPage.MarginLeft + x * UnitScale
    End Function

    Friend Function AbsY(ByVal y As Single) As Single
        Return CurrentPage.MarginTop + y * UnitScale
    End Function

    ''' <summary>A box given in PageUnits from the printable area's corner, in hundredths of an inch from the paper's.</summary>
    Friend Function AbsRect(ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single) As RectangleF
        Return New RectangleF(AbsX(x), AbsY(y), width * UnitScale, height * UnitScale)
    End Function

    ''' <summary>
    ''' Makes the Graphics count in hundredths of an inch (times zoom) by its world transform;
    ''' text is then drawn with fonts sized in world units (WorldFont), as libgdiplus keeps text and
    ''' lines in step only that way.
    ''' </summary>
    Friend Shared Sub HundredthsOfAnInch(ByVal g As Graphics, ByVal zoom As Single)
        g.PageUnit = GraphicsUnit.Pixel
        g.ScaleTransform(g.DpiX / 100 * zoom, g.DpiY / 100 * zoom)
    End Sub

    ''' <summary>The font sized in hundredths of an inch, for Graphics set up by HundredthsOfAnInch.</summary>
    Friend Shared Function WorldFont(ByVal font As Font) As Font
        Return New Font(PrintFamily(font), font.SizeInPoints * 100 / 72, font.Style, GraphicsUnit.World)
    End Function

    ''' <summary>
    ''' The installed family a font prints in. A Chinese family that is not installed (宋体, 楷体,
    ''' 黑体 ...; Mono would put a Latin font with wider digits and taller lines in its place) is
    ''' set in a Chinese font of like metrics: a 黑 (sans) family in WenQuanYi Zen Hei, the others
    ''' in AR PL SungtiL GB, whose lines are one em high as in 宋体.
    ''' </summary>
    Friend Shared Function PrintFamily(ByVal font As Font) As String
        Dim asked = If(font.OriginalFontName, font.Name)
        If asked = font.Name Then Return font.Name
        If {"黑", "SimHei", "YaHei"}.Any(Function(n) asked.Contains(n)) Then Return "WenQuanYi Zen Hei"
        If asked.Any(Function(c) AscW(c) > 127) OrElse {"SimSun", "KaiTi", "FangSong", "LiSu"}.Any(Function(n) asked.Contains(n)) Then Return "AR PL SungtiL GB"
        Return font.Name
    End Function

    ''' <summary>The size of one Chinese character of a world font: the height of every line of it.</summary>
    Friend Shared Function LineSize(ByVal world As Font) As SizeF
        Return Measurer.MeasureString("国", world, 100000, StringFormat.GenericTypographic)
    End Function

    ''' <summary>The width of one line of text in a world font, in hundredths of an inch.</summary>
    Friend Shared Function LineWidth(ByVal line As String, ByVal world As Font, ByVal format As StringFormat) As Single
        Return Measurer.MeasureString(line, world, 100000, format).Width
    End Function

    ''' <summary>
    ''' The lines text is set in when wrapped at width (0: only at its line breaks), broken where
    ''' the measuring Graphics breaks them, so that a page shows the lines it was laid out with.
    ''' </summary>
    Friend Shared Function BreakLines(ByVal text As String, ByVal world As Font, ByVal width As Single) As List(Of String)
        Dim lines As New List(Of String)
        Dim oneLine = LineSize(world).Height * 1.5F
        Using format = New PageItem().GetFormat()
            format.FormatFlags = format.FormatFlags Or StringFormatFlags.LineLimit
            For Each paragraph In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
                Do
                    Dim fitted, filled As Integer
                    If width > 0 AndAlso paragraph.Length > 0 Then Measurer.MeasureString(paragraph, world, New SizeF(width, oneLine), format, fitted, filled)
                    If width <= 0 OrElse fitted >= paragraph.Length Then
                        lines.Add(paragraph)
                        Exit Do
                    End If
                    fitted = Math.Max(fitted, 1)
                    lines.Add(paragraph.Substring(0, fitted).TrimEnd(" "c))
                    paragraph = paragraph.Substring(fitted).TrimStart(" "c)
                Loop While paragraph.Length > 0
            Next
        End Using
        Return lines
    End Function

    Friend Sub AddItem(ByVal item As PageItem)
        CurrentPage.Items.Add(item)
    End Sub

    Private Shared ReadOnly Measurer As Graphics = MakeMeasurer()

    Private Shared Function MakeMeasurer() As Graphics
        Dim picture As New Bitmap(1, 1)
        picture.SetResolution(300, 300)
        Dim g = Graphics.FromImage(picture)
        HundredthsOfAnInch(g, 1)
        Return g
    End Function

    ''' <summary>The size of text in hundredths of an inch, wrapped at width (0: not wrapped).</summary>
    Friend Shared Function MeasureAbs(ByVal text As String, ByVal font As Font, ByVal width As Single, Optional ByVal vertical As Boolean = False) As SizeF
        Dim item As New PageItem With {.Vertical = vertical}
        Using format = item.GetFormat()
            Using world = WorldFont(font)
                If String.IsNullOrEmpty(text) Then Return New SizeF(0, world.GetHeight(Measurer))
                Return Measurer.MeasureString(PageItem.Shown(text, vertical), world, New SizeF(If(width > 0, width, 100000), 100000), format)
            End Using
        End Using
    End Function

    ''' <summary>How many characters of text fill a box of the given size.</summary>
    Private Shared Function CharsFitting(ByVal text As String, ByVal font As Font, ByVal box As SizeF) As Integer
        Dim fitted, lines As Integer
        Using format = New PageItem().GetFormat(), world = WorldFont(font)
            Measurer.MeasureString(text, world, box, format, fitted, lines)
        End Using
        Return fitted
    End Function

    Public Function MeasureText(ByVal text As String, Optional ByVal font As Font = Nothing, Optional ByVal width As Single = 0) As SizeF
        Dim size = MeasureAbs(text, If(font, TextFont), width * UnitScale)
        Return New SizeF(size.Width / UnitScale, size.Height / UnitScale)
    End Function

    ''' <summary>The size of a cell holding text: the text's size plus CellMargin.</summary>
    Public Function MeasureCell(ByVal text As String, Optional ByVal font As Font = Nothing, Optional ByVal format As StringFormat = Nothing) As SizeF
        Dim size = MeasureText(text, font)
        Return New SizeF(size.Width + CellMargin.Left + CellMargin.Right, size.Height + CellMargin.Top + CellMargin.Bottom)
    End Function

    Friend Function TextItem(ByVal text As String, ByVal box As RectangleF, ByVal font As Font, ByVal color As Color, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment, Optional ByVal textStyle As Integer = 0, Optional ByVal vertical As Boolean = False) As PageItem
        Dim item As New PageItem With {.Kind = ItemKind.Text, .Text = text, .Bounds = box, .Color = If(color.IsEmpty, TextColor, color).ToArgb(),
            .Alignment = hAlign, .LineAlignment = vAlign, .Style = textStyle, .Vertical = vertical}
        item.SetFont(If(font, TextFont))
        Return item
    End Function

    ''' <summary>
    ''' The common part of every DrawText shape: text at the current position in a box width wide
    ''' (0: the rest of the line, and the position then moves on by the text's own width) and
    ''' height high (0: as high as the text). Text longer than the page continues on new pages
    ''' when IsNeedCheckNewPage is set.
    ''' </summary>
    Friend Sub PutText(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, ByVal color As Color, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment, ByVal textStyle As Integer, Optional ByVal vertical As Boolean = False)
        font = If(font, TextFont)
        text = If(text, "")
        Dim u = UnitScale
        Dim boxWidth = If(width > 0, width, Math.Max(PaperPrintWidth - Currentx, 1))
        Dim size = MeasureAbs(text, font, boxWidth * u, vertical)
        ' Without a width, text that fits the rest of the line stands in a box of its own width.
        If width <= 0 AndAlso Not vertical AndAlso MeasureAbs(text, font, 0).Width < boxWidth * u Then boxWidth = (size.Width + 1) / u
        Dim boxHeight = If(height > 0, height, size.Height / u)
        Do
            MakeRoom(boxHeight)
            Dim room = PaperPrintHeight - Currenty
            Dim part = text
            If IsNeedCheckNewPage AndAlso height <= 0 AndAlso boxHeight > room AndAlso Not vertical Then
                Dim fitted = CharsFitting(text, font, New SizeF(boxWidth * u, room * u))
                If fitted > 0 AndAlso fitted < text.Length Then part = text.Substring(0, fitted)
            End If
            Dim partHeight = If(part.Length < text.Length, MeasureAbs(part, font, boxWidth * u).Height / u, boxHeight)
            AddItem(TextItem(part, AbsRect(Currentx, Currenty, boxWidth, partHeight), font, color, hAlign, vAlign, textStyle, vertical))
            lastHeight = partHeight
            text = text.Substring(part.Length)
            If text.Length = 0 Then Exit Do
            ContinuePage()
            boxHeight = MeasureAbs(text, font, boxWidth * u).Height / u
        Loop
        Currentx += If(width > 0, width, size.Width / u)
    End Sub

    ''' <summary>
    ''' The common part of every DrawCell shape: a cell at the current position with its border
    ''' (four digits, left, top, right, bottom: 0 none, 1 thin, 2 thick), its text inside CellMargin,
    ''' and its back colour. A height of 0 makes the cell as high as its text; such a cell runs over
    ''' to new pages when IsNeedCheckNewPage is set. The position moves on by the cell's width.
    ''' </summary>
    Friend Sub PutCell(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, ByVal color As Color, ByVal border As String,
                       ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment, Optional ByVal vertical As Boolean = False,
                       Optional ByVal backColor As Color = Nothing, Optional ByVal lineColor As Color = Nothing, Optional ByVal textStyle As Integer = 0)
        font = If(font, TextFont)
        text = If(text, "")
        Dim u = UnitScale
        Dim m = CellMargin
        Dim inner = Math.Max(width - m.Left - m.Right, 1)
        Dim cellHeight = If(height > 0, height, MeasureAbs(text, font, inner * u, vertical).Height / u + m.Top + m.Bottom)
        Do
            MakeRoom(cellHeight)
            Dim part = text
            Dim room = PaperPrintHeight - Currenty
            If IsNeedCheckNewPage AndAlso height <= 0 AndAlso cellHeight > room AndAlso Not vertical Then
                Dim fitted = CharsFitting(text, font, New SizeF(inner * u, (room - m.Top - m.Bottom) * u))
                If fitted > 0 AndAlso fitted < text.Length Then part = text.Substring(0, fitted)
            End If
            Dim partHeight = If(part.Length < text.Length, MeasureAbs(part, font, inner * u).Height / u + m.Top + m.Bottom, cellHeight)
            Dim box = AbsRect(Currentx, Currenty, width, partHeight)
            If Not backColor.IsEmpty AndAlso backColor.A > 0 Then AddItem(New PageItem With {.Kind = ItemKind.Fill, .Bounds = box, .Color = backColor.ToArgb()})
            AddItem(TextItem(part, AbsRect(Currentx + m.Left, Currenty + m.Top, inner, partHeight - m.Top - m.Bottom), font, color, hAlign, vAlign, textStyle, vertical))
            AddBorder(box, border, If(lineColor.IsEmpty, Drawing.Color.Black, lineColor))
            lastHeight = partHeight
            text = text.Substring(part.Length)
            If text.Length = 0 Then Exit Do
            Dim x = Currentx
            ContinuePage()
            Currentx = x
            cellHeight = MeasureAbs(text, font, inner * u).Height / u + m.Top + m.Bottom
        Loop
        Currentx += width
    End Sub

    ''' <summary>Lines round a box (hundredths of an inch) as a border code asks: left, top, right, bottom.</summary>
    Friend Sub AddBorder(ByVal box As RectangleF, ByVal border As String, ByVal color As Color)
        border = If(border, "1111").PadRight(4, "0"c)
        Dim corners = {New PointF(box.Left, box.Bottom), New PointF(box.Left, box.Top), New PointF(box.Right, box.Top), New PointF(box.Right, box.Bottom), New PointF(box.Left, box.Bottom)}
        For side = 0 To 3
            Dim weight = Val(border(side))
            If weight > 0 Then AddItem(New PageItem With {.Kind = ItemKind.Line, .Points = {corners(side), corners(side + 1)}, .Color = color.ToArgb(), .PenWidth = CSng(weight * weight * 0.6)})
        Next
    End Sub

    ' DrawText shapes: text first, then either a font or a width (and height) for the box.
    Public Sub DrawText(ByVal text As String)
        PutText(text, 0, 0, Nothing, Nothing, StringAlignment.Near, StringAlignment.Near, 0)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal font As Font, Optional ByVal textStyle As Integer = 0)
        PutText(text, 0, 0, font, Nothing, StringAlignment.Near, StringAlignment.Near, textStyle)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
        PutText(text, 0, 0, font, color, StringAlignment.Near, StringAlignment.Near, textStyle)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, Optional ByVal textStyle As Integer = 0)
        PutText(text, 0, 0, font, color, format.Alignment, format.LineAlignment, textStyle)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, Optional ByVal textStyle As Integer = 0)
        PutText(text, width, 0, Nothing, Nothing, StringAlignment.Near, StringAlignment.Near, textStyle)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal font As Font, Optional ByVal textStyle As Integer = 0)
        PutText(text, width, 0, font, Nothing, StringAlignment.Near, StringAlignment.Near, textStyle)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, Optional ByVal textStyle As Integer = 0)
        PutText(text, width, 0, font, color, format.Alignment, format.LineAlignment, textStyle)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, Optional ByVal color As Color = Nothing, Optional ByVal hAlign As StringAlignment = StringAlignment.Near, Optional ByVal vAlign As StringAlignment = StringAlignment.Center, Optional ByVal b1 As Boolean = True, Optional ByVal b2 As Boolean = False, Optional ByVal b3 As Boolean = False, Optional ByVal vertical As Boolean = False, Optional ByVal num As Single = 0, Optional ByVal textStyle As Integer = 0)
        PutText(text, width, height, font, color, hAlign, vAlign, textStyle, vertical)
    End Sub

    Public Sub DrawText(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment, ByVal b1 As Boolean, ByVal b2 As Boolean, ByVal b3 As Boolean, ByVal vertical As Boolean, ByVal num As Single, ByVal textStyle As Integer)
        PutText(text, width, height, Nothing, Nothing, hAlign, vAlign, textStyle, vertical)
    End Sub

    ''' <summary>A title centred across the printable width; the position moves below it.</summary>
    Public Sub DrawTitle(ByVal text As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
        Currentx = 0
        PutText(text, PaperPrintWidth, 0, font, color, StringAlignment.Center, StringAlignment.Near, textStyle)
        NewRow(lastHeight)
    End Sub

    ' DrawCell shapes.
    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal border As String, Optional ByVal color As Color = Nothing, Optional ByVal textStyle As Integer = 0)
        PutCell(text, width, 0, Nothing, color, border, StringAlignment.Near, StringAlignment.Near, textStyle:=textStyle)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal font As Font, ByVal border As String, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
        PutCell(text, width, 0, font, Nothing, border, StringAlignment.Near, StringAlignment.Near, backColor:=color, textStyle:=textStyle)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, Optional ByVal color As Color = Nothing, Optional ByVal border As String = "1111", Optional ByVal hAlign As StringAlignment = StringAlignment.Near, Optional ByVal vAlign As StringAlignment = StringAlignment.Center, Optional ByVal b1 As Boolean = True, Optional ByVal b2 As Boolean = False, Optional ByVal b3 As Boolean = False, Optional ByVal vertical As Boolean = False, Optional ByVal num As Single = 0, Optional ByVal backColor As Color = Nothing, Optional ByVal lineColor As Color = Nothing, Optional ByVal textStyle As Integer = 0)
        PutCell(text, width, height, font, color, border, hAlign, vAlign, vertical, backColor, lineColor, textStyle)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal font As Font, ByVal border As String, ByVal color As Color, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment)
        PutCell(text, width, height, font, Nothing, border, hAlign, vAlign, lineColor:=color)
    End Sub

    Public Sub DrawCell(ByVal text As String, ByVal width As Single, ByVal height As Single, ByVal border As String, ByVal color As Color, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment, ByVal b1 As Boolean, ByVal b2 As Boolean, ByVal b3 As Boolean, ByVal vertical As Boolean, ByVal num As Single, ByVal textStyle As Integer)
        PutCell(text, width, height, Nothing, Nothing, border, hAlign, vAlign, vertical, lineColor:=color, textStyle:=textStyle)
    End Sub

    ''' <summary>A cell in a given box, drawn under the current rotation (rotate's demonstration).</summary>
    Public Sub DrawCell(ByVal text As String, ByVal rect As RectangleF, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, ByVal border As String, ByVal lineColor As Color, ByVal num As Integer, ByVal textStyle As Integer)
        Dim box = AbsRect(rect.X, rect.Y, rect.Width, rect.Height)
        AddItem(TextItem(text, box, font, color, format.Alignment, format.LineAlignment, textStyle))
        AddBorder(box, border, lineColor)
        lastHeight = MeasureText(text, font, rect.Width).Height
    End Sub

    ''' <summary>
    ''' One character a box, in cellCount boxes (0: one box for each character) side by side when
    ''' horizontal, else stacked; fromStart puts the characters in the first boxes, otherwise in the
    ''' last ones, so that amounts line up under their place names.
    ''' </summary>
    Public Sub DrawMultiCell(ByVal text As String, ByVal cellCount As Integer, ByVal horizontal As Boolean, ByVal fromStart As Boolean, ByVal width As Single, ByVal height As Single, ByVal font As Font, ByVal color As Color, ByVal format As StringFormat, ByVal border As String, ByVal lineColor As Color, ByVal num As Single, ByVal textStyle As Integer)
        text = If(text, "")
        Dim count = If(cellCount > 0, cellCount, Math.Max(text.Length, 1))
        Dim first = If(fromStart, 0, Math.Max(count - text.Length, 0))
        Dim stepX = If(horizontal, width / count, 0), stepY = If(horizontal, 0, height / count)
        For i = 0 To count - 1
            Dim box = AbsRect(Currentx + stepX * i, Currenty + stepY * i, If(horizontal, stepX, width), If(horizontal, height, stepY))
            Dim c = i - first
            If c >= 0 AndAlso c < text.Length Then AddItem(TextItem(text(c), box, font, color, StringAlignment.Center, StringAlignment.Center, textStyle))
            AddBorder(box, border, lineColor)
        Next
        Currentx += width
        lastHeight = height
    End Sub

    ''' <summary>An image fitted into a cell at the given place; the position moves past the cell.</summary>
    Public Sub DrawCellImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
        PutImage(image, AbsRect(x, y, width, height), True, StringAlignment.Center, StringAlignment.Center)
        AddBorder(AbsRect(x, y, width, height), "1111", Color.Black)
        Currentx = x + width
        lastHeight = height
    End Sub

    Friend Sub PutImage(ByVal image As Image, ByVal box As RectangleF, ByVal keepRatio As Boolean, ByVal hAlign As StringAlignment, ByVal vAlign As StringAlignment)
        If image Is Nothing Then Return
        If keepRatio AndAlso image.Width > 0 AndAlso image.Height > 0 Then
            Dim scale = Math.Min(box.Width / image.Width, box.Height / image.Height)
            Dim w = image.Width * scale, h = image.Height * scale
            Dim x = box.X + If(hAlign = StringAlignment.Center, (box.Width - w) / 2, If(hAlign = StringAlignment.Far, box.Width - w, 0))
            Dim y = box.Y + If(vAlign = StringAlignment.Center, (box.Height - h) / 2, If(vAlign = StringAlignment.Far, box.Height - h, 0))
            box = New RectangleF(x, y, w, h)
        End If
        Dim item As New PageItem With {.Kind = ItemKind.Image, .Bounds = box}
        item.SetImage(image)
        AddItem(item)
    End Sub

    ''' <summary>The image at its own size (shrunk to the printable width) at the current position.</summary>
    Public Sub DrawImage(ByVal image As Image)
        If image Is Nothing Then Return
        Dim w = image.Width * 100 / image.HorizontalResolution / UnitScale, h = image.Height * 100 / image.VerticalResolution / UnitScale
        Dim fit = Math.Min(1, (PaperPrintWidth - Currentx) / w)
        MakeRoom(h * fit)
        PutImage(image, AbsRect(Currentx, Currenty, w * fit, h * fit), False, StringAlignment.Near, StringAlignment.Near)
        Currentx += w * fit
        lastHeight = h * fit
    End Sub

    Public Sub DrawImage(ByVal image As Image, ByVal rect As RectangleF, Optional ByVal keepRatio As Boolean = True, Optional ByVal hAlign As StringAlignment = StringAlignment.Center, Optional ByVal vAlign As StringAlignment = StringAlignment.Center)
        PutImage(image, AbsRect(rect.X, rect.Y, rect.Width, rect.Height), keepRatio, hAlign, vAlign)
    End Sub

    Public Sub DrawImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, Optional ByVal keepRatio As Boolean = True, Optional ByVal hAlign As StringAlignment = StringAlignment.Center, Optional ByVal vAlign As StringAlignment = StringAlignment.Center)
        PutImage(image, AbsRect(x, y, width, height), keepRatio, hAlign, vAlign)
    End Sub

    ''' <summary>The check box's box and tick at the current position, as high as the text font.</summary>
    Public Sub DrawCheckBox(ByVal checkBox As CheckBox)
        Dim side = MeasureAbs("", TextFont, 0).Height * 0.9F
        AddItem(New PageItem With {.Kind = ItemKind.CheckBox, .Checked = checkBox.Checked, .Bounds = New RectangleF(AbsX(Currentx), AbsY(Currenty), side, side)})
    End Sub

    ''' <summary>A path given in PageUnits, as page data.</summary>
    Private Function PathItem(ByVal kind As ItemKind, ByVal path As GraphicsPath) As PageItem
        Dim copy = CType(path.Clone(), GraphicsPath)
        Dim u = UnitScale
        copy.Transform(New Matrix(u, 0, 0, u, CurrentPage.MarginLeft, CurrentPage.MarginTop))
        Return New PageItem With {.Kind = kind, .Points = copy.PathPoints, .PathTypes = copy.PathTypes}
    End Function

    Private Sub AddPath(ByVal pen As Pen, ByVal path As GraphicsPath)
        Dim item = PathItem(ItemKind.Path, path)
        item.SetPen(pen, UnitScale, New PointF(CurrentPage.MarginLeft, CurrentPage.MarginTop))
        AddItem(item)
    End Sub

    Public Sub DrawLine(ByVal pen As Pen, ByVal pt1 As PointF, ByVal pt2 As PointF)
        DrawLine(pen, pt1.X, pt1.Y, pt2.X, pt2.Y)
    End Sub

    Public Sub DrawLine(ByVal pen As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
        Dim path As New GraphicsPath()
        path.AddLine(x1, y1, x2, y2)
        AddPath(pen, path)
    End Sub

    Public Sub DrawLine(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal color As Color, ByVal penWidth As Single)
        DrawLine(New Pen(color, penWidth), x1, y1, x2, y2)
    End Sub

    Public Sub DrawArc(ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single, ByVal color As Color, ByVal penWidth As Single, ByVal startAngle As Single, ByVal sweepAngle As Single)
        Dim path As New GraphicsPath()
        path.AddArc(x, y, width, height, startAngle, sweepAngle)
        AddPath(New Pen(color, penWidth), path)
    End Sub

    Public Sub DrawBeziers(ByVal pen As Pen, ByVal points As PointF())
        Dim path As New GraphicsPath()
        path.AddBeziers(points)
        AddPath(pen, path)
    End Sub

    Public Sub DrawCurve(ByVal pen As Pen, ByVal points As PointF(), ByVal offset As Integer, ByVal numberOfSegments As Integer, ByVal tension As Single)
        Dim path As New GraphicsPath()
        path.AddCurve(points, offset, numberOfSegments, tension)
        AddPath(pen, path)
    End Sub

    Public Sub DrawPath(ByVal path As GraphicsPath, ByVal pen As Pen)
        AddPath(pen, path)
    End Sub

    Public Sub DrawPolygon(ByVal pen As Pen, ByVal points As PointF())
        Dim path As New GraphicsPath()
        path.AddPolygon(points)
        AddPath(pen, path)
    End Sub

    Public Sub DrawRectangle(ByVal pen As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
        Dim path As New GraphicsPath()
        path.AddRectangle(New RectangleF(x, y, width, height))
        AddPath(pen, path)
    End Sub

    ''' <summary>Fills a path with a brush; a gradient brush runs in the given direction over the path.</summary>
    Public Sub DrawFillPath(ByVal path As GraphicsPath, ByVal brush As Brush, Optional ByVal gradientMode As LinearGradientMode = LinearGradientMode.Horizontal)
        Dim item = PathItem(ItemKind.FillPath, path)
        item.SetBrush(brush, UnitScale, Color.Black, New PointF(CurrentPage.MarginLeft, CurrentPage.MarginTop))
        If TypeOf brush Is LinearGradientBrush Then
            item.GradientBounds = New GraphicsPath(item.Points, item.PathTypes).GetBounds()
            item.GradientAngle = {0, 90, 45, 135}(gradientMode)
        End If
        AddItem(item)
    End Sub

    Public Sub DrawFillRect(ByVal rect As RectangleF, ByVal color As Color)
        AddItem(New PageItem With {.Kind = ItemKind.Fill, .Bounds = AbsRect(rect.X, rect.Y, rect.Width, rect.Height), .Color = color.ToArgb()})
    End Sub

    Public Sub DrawFillRectangle(ByVal brush As Brush, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
        Dim item As New PageItem With {.Kind = ItemKind.Fill, .Bounds = AbsRect(x, y, width, height)}
        item.SetBrush(brush, UnitScale, Color.Black, New PointF(CurrentPage.MarginLeft, CurrentPage.MarginTop))
        AddItem(item)
    End Sub

    ''' <summary>Turns what is drawn next by angle degrees about a point; ResetTransform ends it.</summary>
    Public Sub Rotate(ByVal angle As Single, ByVal centerX As Single, ByVal centerY As Single)
        rotation = New Matrix()
        rotation.RotateAt(angle, New PointF(AbsX(centerX), AbsY(centerY)))
        AddItem(New PageItem With {.Kind = ItemKind.Transform, .Matrix = rotation.Elements})
    End Sub

    Public Sub ResetTransform()
        rotation = Nothing
        AddItem(New PageItem With {.Kind = ItemKind.Transform})
    End Sub

    ''' <summary>Text in a margin band of the current page: left, middle and right parts.</summary>
    Private Sub PutBand(ByVal band As RectangleF, ByVal left As String, ByVal middle As String, ByVal right As String, ByVal font As Font, ByVal color As Color, ByVal textStyle As Integer, ByVal vAlign As StringAlignment)
        Dim parts = {left, middle, right}
        For i = 0 To 2
            If Not String.IsNullOrEmpty(parts(i)) Then AddItem(TextItem(parts(i), band, font, color, CType(i, StringAlignment), vAlign, textStyle))
        Next
    End Sub

    Private Sub PutBandImages(ByVal band As RectangleF, ByVal images As Image())
        For i = 0 To 2
            If images(i) IsNot Nothing Then PutImage(images(i), band, True, CType(i, StringAlignment), StringAlignment.Center)
        Next
    End Sub

    Private Function HeaderBand() As RectangleF
        Dim page = CurrentPage
        Return New RectangleF(page.MarginLeft, page.MarginTop * 0.15F, page.Width - page.MarginLeft - page.MarginRight, page.MarginTop * 0.8F)
    End Function

    Private Function FooterBand() As RectangleF
        Dim page = CurrentPage
        Return New RectangleF(page.MarginLeft, page.Height - page.MarginBottom * 0.95F, page.Width - page.MarginLeft - page.MarginRight, page.MarginBottom * 0.8F)
    End Function

    ''' <summary>The page header, in the top margin; IsDrawPageHeaderLine rules it off.</summary>
    Public Sub PrintHeader(ByVal left As String, ByVal middle As String, ByVal right As String, Optional ByVal textStyle As Integer = 0)
        PrintHeader(left, middle, right, TextFont, TextColor, textStyle)
    End Sub

    Public Sub PrintHeader(ByVal left As String, ByVal middle As String, ByVal right As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
        PutBand(HeaderBand(), left, middle, right, font, color, textStyle, StringAlignment.Far)
        If IsDrawPageHeaderLine Then AddBorder(HeaderBand(), "0001", Color.Black)
    End Sub

    Public Sub PrintHeader(ByVal leftImage As Image, ByVal middleImage As Image, ByVal rightImage As Image)
        PutBandImages(HeaderBand(), {leftImage, middleImage, rightImage})
    End Sub

    ''' <summary>The page footer, in the bottom margin; IsDrawPageFooterLine rules it off.</summary>
    Public Sub PrintFooter(ByVal left As String, ByVal middle As String, Optional ByVal right As String = "", Optional ByVal textStyle As Integer = 0)
        PrintFooter(left, middle, right, TextFont, TextColor, textStyle)
    End Sub

    Public Sub PrintFooter(ByVal left As String, ByVal middle As String, ByVal right As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
        PutBand(FooterBand(), left, middle, right, font, color, textStyle, StringAlignment.Near)
        If IsDrawPageFooterLine Then AddBorder(FooterBand(), "0100", Color.Black)
    End Sub

    Public Sub PrintFooter(ByVal leftImage As Image, ByVal middleImage As Image, ByVal rightImage As Image)
        PutBandImages(FooterBand(), {leftImage, middleImage, rightImage})
    End Sub

    ''' <summary>Text set vertically in the right margin: top, middle and bottom parts.</summary>
    Public Sub PrintRight(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal font As Font, ByVal color As Color, Optional ByVal textStyle As Integer = 0)
        Dim page = CurrentPage
        Dim band As New RectangleF(page.Width - page.MarginRight * 0.9F, page.MarginTop, page.MarginRight * 0.8F, page.Height - page.MarginTop - page.MarginBottom)
        Dim parts = {text1, text2, text3}
        For i = 0 To 2
            If Not String.IsNullOrEmpty(parts(i)) Then AddItem(TextItem(parts(i), band, font, color, CType(i, StringAlignment), StringAlignment.Center, textStyle, True))
        Next
    End Sub

End Class
