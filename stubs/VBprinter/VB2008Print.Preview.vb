Imports System.IO

' Stand-in for the outside print library VBprinter: how VB2008Print shows, prints and saves its
' pages (its toolbar, page view, context menu and preview window), and the page furniture drawn
' on every page (background image, margins, watermark, binding line).
Partial Public Class VB2008Print

    Private ReadOnly toolBar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
    Private ReadOnly view As New PageView With {.Dock = DockStyle.Fill, .BackColor = SystemColors.AppWorkspace}
    Private ReadOnly pageLabel As New ToolStripLabel()
    Private ReadOnly printButton, setupButton, saveButton, openButton, imageButton, pdfButton As ToolStripButton
    Friend backgroundImage As Image
    ''' <summary>True when the pages come from the PrintDocument event, so they can be built again.</summary>
    Private builtByEvent As Boolean
    ''' <summary>The printer a print goes to (DGVprint's PrinterName); empty for the system's default.</summary>
    Friend PrinterName As String = ""
    ''' <summary>The page shown in the view, counted from 0.</summary>
    Friend ShownIndex As Integer

    Public Sub New()
        view.Owner = Me
        printButton = AddButton("打印", Sub() PrintPages(True))
        setupButton = AddButton("页面设置", AddressOf SetupPage)
        AddButton("放大", Sub() ZoomBy(1.25))
        AddButton("缩小", Sub() ZoomBy(0.8))
        AddButton("上一页", Sub() ShowPage(ShownIndex - 1))
        AddButton("下一页", Sub() ShowPage(ShownIndex + 1))
        toolBar.Items.Add(pageLabel)
        saveButton = AddButton("保存报表", AddressOf SaveReport)
        openButton = AddButton("打开报表", AddressOf OpenReport)
        imageButton = AddButton("另存为图片", AddressOf SaveAsImages)
        pdfButton = AddButton("另存为PDF", AddressOf SaveAsPdf)
        Controls.Add(view)
        Controls.Add(toolBar)
    End Sub

    Private Function AddButton(ByVal text As String, ByVal action As Action) As ToolStripButton
        Dim button As New ToolStripButton(text)
        AddHandler button.Click, Sub() action()
        toolBar.Items.Add(button)
        Return button
    End Function

    Public Property ToolBarVisible As Boolean
        Get
            Return toolBar.Visible
        End Get
        Set(ByVal value As Boolean)
            toolBar.Visible = value
        End Set
    End Property

    ''' <summary>The scale of the page view: 1 shows the paper at its own size.</summary>
    Public Property Zoom As Double
        Get
            Return view.Scale
        End Get
        Set(ByVal value As Double)
            view.Scale = CSng(If(value > 0, value, 1))
            view.Invalidate()
        End Set
    End Property

    Private Sub ZoomBy(ByVal factor As Double)
        Zoom = Zoom * factor
    End Sub

    ''' <summary>Shows the document's pages in this control, from the first.</summary>
    Friend Sub ShowPages()
        printButton.Visible = EnabledPrint
        setupButton.Visible = EnabledPageSetting
        saveButton.Visible = CanSaveReport
        openButton.Visible = CanOpenReport
        imageButton.Visible = EnableSaveAsImage
        pdfButton.Visible = EnableSaveAsPDF
        view.ContextMenuStrip = If(IsShowContextMenu, MakeContextMenu(), Nothing)
        ShowPage(0)
    End Sub

    Private Function MakeContextMenu() As ContextMenuStrip
        Dim menu As New ContextMenuStrip()
        For Each item In toolBar.Items.OfType(Of ToolStripButton)().Where(Function(b) b.Visible)
            Dim source = item
            menu.Items.Add(item.Text, Nothing, Sub() source.PerformClick())
        Next
        Return menu
    End Function

    Private Sub ShowPage(ByVal index As Integer)
        ShownIndex = Math.Max(0, Math.Min(index, Pages.Count - 1))
        pageLabel.Text = String.Format("第{0}页/共{1}页", ShownIndex + 1, Pages.Count)
        view.Invalidate()
    End Sub

    ''' <summary>Shows the pages of a control made in code in a window of its own.</summary>
    Private Sub ShowPreviewWindow(ByVal title As String)
        Using window As New Form With {.Text = If(String.IsNullOrEmpty(title), "打印预览", title), .Size = New Size(900, 760), .StartPosition = FormStartPosition.CenterScreen}
            Dock = DockStyle.Fill
            window.Controls.Add(Me)
            ShowPages()
            window.ShowDialog()
            window.Controls.Remove(Me)
        End Using
        RaiseEvent EndPreView()
    End Sub

    ''' <summary>
    ''' Sends the pages to the printer (the system's default), after the print dialog when asked.
    ''' Pages of one paper go as one job; where the paper changes a new job starts, as Mono's
    ''' printing keeps one paper for a whole job.
    ''' </summary>
    Friend Sub PrintPages(ByVal showDialog As Boolean)
        Dim settings As PrinterSettings = Nothing
        Dim first = 0
        While first < Pages.Count
            Dim count = 1
            While first + count < Pages.Count AndAlso SamePaper(Pages(first), Pages(first + count))
                count += 1
            End While
            Using document = MakePrintDocument(first, count)
                If Not IsShowPrintStatusDialog Then document.PrintController = New StandardPrintController()
                If settings IsNot Nothing Then
                    document.PrinterSettings = settings
                ElseIf showDialog Then
                    Using dialog As New PrintDialog With {.Document = document, .UseEXDialog = IsUseAPIprintDialog}
                        If dialog.ShowDialog() <> DialogResult.OK Then Return
                    End Using
                End If
                settings = document.PrinterSettings
                document.Print()
            End Using
            first += count
        End While
        ' On a form the event comes from the message loop, so that a form printing while it
        ' loads can close itself from it (Mono disposes a form closed in its Load at once).
        If IsHandleCreated Then BeginInvoke(Sub() RaiseEvent EndPrintToPrinter()) Else RaiseEvent EndPrintToPrinter()
    End Sub

    Private Shared Function SamePaper(ByVal a As DocPage, ByVal b As DocPage) As Boolean
        Return a.Width = b.Width AndAlso a.Height = b.Height AndAlso a.Landscape = b.Landscape
    End Function

    ''' <summary>A print job of count pages from first (all pages when count is left out), on the paper of the first.</summary>
    Friend Function MakePrintDocument(Optional ByVal first As Integer = 0, Optional ByVal count As Integer = -1) As Printing.PrintDocument
        Dim document As New Printing.PrintDocument With {.DocumentName = DocumentName}
        If Not String.IsNullOrEmpty(PrinterName) Then document.PrinterSettings.PrinterName = PrinterName
        If count < 0 Then count = Pages.Count - first
        If first < Pages.Count Then
            ' A landscape page goes as paper of its own shape: Mono's landscape option makes the
            ' printing system turn every page after the first back upright.
            Dim page = Pages(first)
            document.DefaultPageSettings.PaperSize = If(page.Landscape, New PaperSize(page.PaperName, CInt(page.Width), CInt(page.Height)), page.ToPaperSize())
            document.DefaultPageSettings.Landscape = False
        End If
        Dim n = first
        AddHandler document.BeginPrint, Sub() n = first
        AddHandler document.PrintPage,
            Sub(sender, e)
                ' A printer's Graphics counts in points here: Mono's PostScript printing sets text
                ' in its place and size only in that unit. Mono hands the same Graphics to every page.
                e.Graphics.PageUnit = GraphicsUnit.Point
                e.Graphics.ResetTransform()
                e.Graphics.ScaleTransform(0.72F, 0.72F)
                e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY)
                RenderPage(e.Graphics, Pages(n))
                n += 1
                e.HasMorePages = n < first + count
            End Sub
        Return document
    End Function

    ''' <summary>
    ''' The toolbar's page setup: the chosen paper becomes the control's, and an embedded preview is
    ''' laid out again with it.
    ''' </summary>
    Private Sub SetupPage()
        Dim u = UnitScale, m = PaperMargins
        Dim settings As New PageSettings With {.PaperSize = PaperSize, .Landscape = PaperLandscape,
            .Margins = New Margins(CInt(m.Left * u), CInt(m.Right * u), CInt(m.Top * u), CInt(m.Bottom * u))}
        Using dialog As New PageSetupDialog With {.PageSettings = settings}
            If dialog.ShowDialog() <> DialogResult.OK Then Return
        End Using
        PaperSize = settings.PaperSize
        PaperLandscape = settings.Landscape
        m = settings.Margins
        PaperMargins = New Margins(CInt(m.Left / u), CInt(m.Right / u), CInt(m.Top / u), CInt(m.Bottom / u))
        If builtByEvent Then InvalidatePreview()
    End Sub

    Private Sub SaveReport()
        Using dialog As New SaveFileDialog With {.Filter = "报表文件|*.xml"}
            If dialog.ShowDialog() = DialogResult.OK Then File.WriteAllText(dialog.FileName, GetDocumentString())
        End Using
    End Sub

    Private Sub OpenReport()
        Using dialog As New OpenFileDialog With {.Filter = "报表文件|*.xml"}
            If dialog.ShowDialog() = DialogResult.OK Then
                Pages = DocumentData.FromText(File.ReadAllText(dialog.FileName)).Pages
                ShowPages()
            End If
        End Using
    End Sub

    ''' <summary>The document in its text form.</summary>
    Friend Function GetDocumentString() As String
        Return New DocumentData With {.Pages = Pages}.ToText()
    End Function

    ''' <summary>Each page as a PNG file: name_1.png, name_2.png ...</summary>
    Private Sub SaveAsImages()
        Using dialog As New SaveFileDialog With {.Filter = "PNG图片|*.png"}
            If dialog.ShowDialog() <> DialogResult.OK Then Return
            For i = 0 To Pages.Count - 1
                Using picture = PageImage(Pages(i), 150)
                    picture.Save(Path.ChangeExtension(dialog.FileName, Nothing) & "_" & (i + 1) & ".png", Imaging.ImageFormat.Png)
                End Using
            Next
        End Using
    End Sub

    ''' <summary>The pages as a PDF file, each drawn at 200 dpi on a PDF page of its own paper.</summary>
    Private Sub SaveAsPdf()
        Using dialog As New SaveFileDialog With {.Filter = "PDF文件|*.pdf"}
            If dialog.ShowDialog() <> DialogResult.OK Then Return
            Using pdf As New PdfSharp.Pdf.PdfDocument()
                For Each page In Pages
                    Dim sheet = pdf.AddPage()
                    sheet.Width = PdfSharp.Drawing.XUnit.FromPoint(page.Width * 0.72)
                    sheet.Height = PdfSharp.Drawing.XUnit.FromPoint(page.Height * 0.72)
                    Using picture = PageImage(page, 200), stream As New MemoryStream()
                        picture.Save(stream, Imaging.ImageFormat.Png)
                        Using gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(sheet), image = PdfSharp.Drawing.XImage.FromStream(stream)
                            gfx.DrawImage(image, 0, 0, sheet.Width.Point, sheet.Height.Point)
                        End Using
                    End Using
                Next
                pdf.Save(dialog.FileName)
            End Using
        End Using
    End Sub

    ''' <summary>A page drawn onto a bitmap at the given resolution.</summary>
    Friend Function PageImage(ByVal page As DocPage, ByVal dpi As Integer) As Bitmap
        Dim picture As New Bitmap(CInt(page.Width * dpi / 100), CInt(page.Height * dpi / 100))
        picture.SetResolution(dpi, dpi)
        Using g = Graphics.FromImage(picture)
            g.Clear(Color.White)
            HundredthsOfAnInch(g, 1)
            RenderPage(g, page)
        End Using
        Return picture
    End Function

    ''' <summary>Draws a page; the Graphics counts in hundredths of an inch from the paper's corner.</summary>
    Friend Sub RenderPage(ByVal g As Graphics, ByVal page As DocPage)
        Dim baseTransform = g.Transform
        g.SmoothingMode = If(UseAntiAlias, SmoothingMode.AntiAlias, SmoothingMode.Default)
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        If backgroundImage IsNot Nothing Then g.DrawImage(backgroundImage, 0, 0, page.Width, page.Height)
        For Each item In page.Items
            item.Draw(g, baseTransform)
        Next
        g.Transform = baseTransform
        If Not String.IsNullOrEmpty(WaterMarkText) Then DrawWaterMark(g, page)
        If IsDrawmargin Then
            Using pen As New Pen(Color.Gray, 0.5F) With {.DashStyle = DashStyle.Dot}
                g.DrawRectangle(pen, Rectangle.Round(page.PrintArea()))
            End Using
        End If
        If IsDrawZDX Then DrawBindingLine(g, page)
    End Sub

    ''' <summary>The watermark over the middle of the page, as opaque as WaterMarkOpacity, slanted unless WaterMarkLandscape.</summary>
    Private Sub DrawWaterMark(ByVal g As Graphics, ByVal page As DocPage)
        Dim keep = g.Transform
        g.TranslateTransform(page.Width / 2, page.Height / 2)
        If Not WaterMarkLandscape Then g.RotateTransform(-45)
        Using brush As New SolidBrush(Color.FromArgb(WaterMarkOpacity, WaterMarkColor)), format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}, font = WorldFont(WaterMarkFont)
            g.DrawString(WaterMarkText, font, brush, 0, 0, format)
        End Using
        g.Transform = keep
    End Sub

    ''' <summary>
    ''' The binding line (装订线) along the chosen paper edge, ZDXPosition from it (0: in the middle
    ''' of that margin), with ZDXText set along the line.
    ''' </summary>
    Private Sub DrawBindingLine(ByVal g As Graphics, ByVal page As DocPage)
        Dim along = ZDXType = TheZDXTYPE.靠左边装订 OrElse ZDXType = TheZDXTYPE.靠右边装订
        Dim margin = {page.MarginLeft, page.MarginTop, page.MarginRight, page.MarginBottom}(ZDXType)
        Dim distance = If(ZDXPosition > 0, ZDXPosition * UnitScale, margin / 2)
        Dim at = If(ZDXType = TheZDXTYPE.靠右边装订, page.Width - distance, If(ZDXType = TheZDXTYPE.靠下边装订, page.Height - distance, distance))
        Using pen As New Pen(ZDXLinecoLor, 1) With {.DashStyle = ZDXLineStyle}
            If along Then g.DrawLine(pen, at, 0, at, page.Height) Else g.DrawLine(pen, 0, at, page.Width, at)
        End Using
        ' The text stands across the line's middle on a white ground, one character a line beside the paper's side.
        Dim size = MeasureAbs(ZDXText, ZDXFont, 0, along)
        Dim box = If(along, New RectangleF(at - size.Width / 2, (page.Height - size.Height) / 2, size.Width, size.Height), New RectangleF((page.Width - size.Width) / 2, at - size.Height / 2, size.Width, size.Height))
        g.FillRectangle(Brushes.White, box)
        Dim text = TextItem(ZDXText, box, ZDXFont, ZDXTextColor, StringAlignment.Center, StringAlignment.Center, 0, along)
        text.Draw(g, g.Transform)
    End Sub

    ''' <summary>An image behind every page, or none when given "".</summary>
    Public Sub SetPageBackGroundImage(ByVal image As Image)
        backgroundImage = image
    End Sub

    Public Sub SetPageBackGroundImage(ByVal imageFile As String)
        backgroundImage = If(String.IsNullOrEmpty(imageFile), Nothing, Image.FromFile(imageFile))
    End Sub

    ''' <summary>The page view: the shown page on a grey ground, at the control's zoom, scrolled as needed.</summary>
    Private Class PageView
        Inherits Panel

        Friend Owner As VB2008Print
        Friend Scale As Single = 1

        Public Sub New()
            DoubleBuffered = True
            AutoScroll = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Owner Is Nothing OrElse Owner.Pages.Count = 0 Then Return
            Dim page = Owner.Pages(Owner.ShownIndex)
            Dim pixels = e.Graphics.DpiX / 100 * Scale
            Dim size As New Size(CInt(page.Width * pixels) + 40, CInt(page.Height * pixels) + 40)
            If AutoScrollMinSize <> size Then AutoScrollMinSize = size
            Dim g = e.Graphics
            HundredthsOfAnInch(g, Scale)
            g.TranslateTransform((AutoScrollPosition.X + 20) / pixels, (AutoScrollPosition.Y + 20) / pixels)
            g.FillRectangle(Brushes.White, 0, 0, page.Width, page.Height)
            Owner.RenderPage(g, page)
        End Sub
    End Class
End Class
