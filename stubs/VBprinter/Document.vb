Imports System.IO
Imports System.Xml.Serialization

' Stand-in for the outside print library VBprinter: the document behind every print type of this
' replacement. A document is a list of pages; each page keeps its paper and the items drawn on it
' as data, so that a page can be drawn onto any Graphics (preview, printer, bitmap) and a whole
' document can be written as text and read back. All positions and sizes are in hundredths of an
' inch, measured from the top-left corner of the paper.

''' <summary>One page: its paper and the items drawn on it, in drawing order.</summary>
Public Class DocPage
    Public Width As Single
    Public Height As Single
    Public Landscape As Boolean
    Public PaperKind As PaperKind
    Public PaperName As String = ""
    Public MarginLeft, MarginRight, MarginTop, MarginBottom As Single
    Public Items As New List(Of PageItem)

    ''' <summary>The page's paper as .NET printing reads it (its size given upright).</summary>
    Friend Function ToPaperSize() As PaperSize
        Dim upright As New PaperSize(PaperName, CInt(If(Landscape, Height, Width)), CInt(If(Landscape, Width, Height)))
        If PaperKind <> PaperKind.Custom Then upright.RawKind = PaperKind
        Return upright
    End Function

    Friend Function PrintArea() As RectangleF
        Return New RectangleF(MarginLeft, MarginTop, Width - MarginLeft - MarginRight, Height - MarginTop - MarginBottom)
    End Function
End Class

''' <summary>What a page item is.</summary>
Public Enum ItemKind
    Text
    Line
    Rectangle
    Fill
    Path
    FillPath
    Image
    CheckBox
    Transform
End Enum

''' <summary>
''' One thing drawn on a page, kept as data. Which fields count depends on Kind: Text uses Bounds,
''' Text, the font, Color, the alignments, Vertical, NoWrap and Style; lines and paths use Points
''' (and PathTypes), the pen fields; fills use Color (and Color2 with GradientBounds for a
''' gradient); Image uses Bounds and ImageData; Transform sets the drawing matrix (Matrix, or the
''' identity when it is Nothing) for the items that follow.
''' </summary>
Public Class PageItem
    Public Kind As ItemKind
    Public Bounds As RectangleF
    Public Text As String
    Public FontName As String
    Public FontSize As Single
    Public FontStyle As FontStyle
    Public Color As Integer
    Public Color2 As Integer
    Public GradientBounds As RectangleF
    Public GradientAngle As Single
    Public Alignment As StringAlignment
    Public LineAlignment As StringAlignment
    Public Vertical As Boolean
    Public NoWrap As Boolean
    Public Style As Integer
    Public Points As PointF()
    Public PathTypes As Byte()
    Public PenWidth As Single
    Public Dash As DashStyle
    Public StartCap As LineCap
    Public EndCap As LineCap
    Public ImageData As Byte()
    Public Checked As Boolean
    Public Matrix As Single()
    <XmlIgnore> Friend CachedImage As Image

    Friend Sub SetFont(ByVal font As Font)
        FontName = VB2008Print.PrintFamily(font)
        FontSize = font.SizeInPoints
        FontStyle = font.Style
    End Sub

    ''' <summary>The font, sized in hundredths of an inch (GraphicsUnit.World) as the page is drawn.</summary>
    Friend Function GetFont() As Font
        Return New Font(FontName, FontSize * 100 / 72, FontStyle, GraphicsUnit.World)
    End Function

    Friend Function GetFormat() As StringFormat
        Dim format As New StringFormat(StringFormat.GenericTypographic)
        format.Alignment = Alignment
        format.LineAlignment = LineAlignment
        format.Trimming = StringTrimming.None
        format.FormatFlags = StringFormatFlags.MeasureTrailingSpaces
        If NoWrap Then format.FormatFlags = format.FormatFlags Or StringFormatFlags.NoWrap
        Return format
    End Function

    ''' <summary>
    ''' The text as set on the page: vertical text stands one character a line, as libgdiplus does
    ''' not lay out StringFormatFlags.DirectionVertical.
    ''' </summary>
    Friend Shared Function Shown(ByVal text As String, ByVal vertical As Boolean) As String
        If Not vertical OrElse text Is Nothing Then Return text
        Return String.Join(vbLf, text.Replace(vbCr, "").Replace(vbLf, "").Select(Function(c) CStr(c)).ToArray())
    End Function

    Friend Function GetImage() As Image
        If CachedImage Is Nothing AndAlso ImageData IsNot Nothing Then CachedImage = Image.FromStream(New MemoryStream(ImageData))
        Return CachedImage
    End Function

    Friend Sub SetImage(ByVal picture As Image)
        CachedImage = New Bitmap(picture)
        Using stream As New MemoryStream()
            CachedImage.Save(stream, Imaging.ImageFormat.Png)
            ImageData = stream.ToArray()
        End Using
    End Sub

    Friend Sub SetPen(ByVal pen As Pen, ByVal scale As Single, Optional ByVal origin As PointF = Nothing)
        PenWidth = pen.Width * scale
        Dash = pen.DashStyle
        StartCap = pen.StartCap
        EndCap = pen.EndCap
        SetBrush(pen.Brush, scale, Drawing.Color.FromArgb(Color), origin)
        If pen.PenType = PenType.SolidColor Then Color = pen.Color.ToArgb()
    End Sub

    <Runtime.InteropServices.DllImport("gdiplus")>
    Private Shared Function GdipGetBrushType(ByVal brush As IntPtr, ByRef type As Integer) As Integer
    End Function

    <Runtime.InteropServices.DllImport("gdiplus")>
    Private Shared Function GdipCloneBrush(ByVal brush As IntPtr, ByRef clone As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' The brush as it paints. Mono hands out a gradient pen's brush (Pen.Brush) as a SolidBrush
    ''' around the native gradient brush; the gradient is then taken from a copy of that.
    ''' </summary>
    Private Shared Function RealBrush(ByVal brush As Brush) As Brush
        If Not TypeOf brush Is SolidBrush Then Return brush
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim field = GetType(Brush).GetField("_nativeBrush", flags)
        Dim kind As Integer, copy As IntPtr
        If field Is Nothing OrElse GdipGetBrushType(CType(field.GetValue(brush), IntPtr), kind) <> 0 OrElse kind <> 4 Then Return brush
        If GdipCloneBrush(CType(field.GetValue(brush), IntPtr), copy) <> 0 Then Return brush
        Return CType(Activator.CreateInstance(GetType(LinearGradientBrush), flags, Nothing, {copy}, Nothing), Brush)
    End Function

    ''' <summary>Keeps a solid or linear gradient brush; the gradient's box is given in caller units.</summary>
    Friend Sub SetBrush(ByVal brush As Brush, ByVal scale As Single, ByVal fallback As Color, Optional ByVal origin As PointF = Nothing)
        Color = fallback.ToArgb()
        brush = RealBrush(brush)
        If TypeOf brush Is SolidBrush Then
            Color = CType(brush, SolidBrush).Color.ToArgb()
        ElseIf TypeOf brush Is LinearGradientBrush Then
            Dim gradient = CType(brush, LinearGradientBrush)
            Color = gradient.LinearColors(0).ToArgb()
            Color2 = gradient.LinearColors(1).ToArgb()
            Dim box = gradient.Rectangle
            GradientBounds = New RectangleF(origin.X + box.X * scale, origin.Y + box.Y * scale, box.Width * scale, box.Height * scale)
            Dim turn = gradient.Transform.Elements
            GradientAngle = CSng(Math.Atan2(turn(1), turn(0)) * 180 / Math.PI)
        End If
    End Sub

    Private Function MakeBrush() As Brush
        If Color2 <> 0 AndAlso GradientBounds.Width > 0 AndAlso GradientBounds.Height > 0 Then
            Return New LinearGradientBrush(GradientBounds, Drawing.Color.FromArgb(Color), Drawing.Color.FromArgb(Color2), GradientAngle)
        End If
        Return New SolidBrush(Drawing.Color.FromArgb(Color))
    End Function

    Private Function MakePen() As Pen
        Dim pen As New Pen(MakeBrush(), Math.Max(PenWidth, 0.5F))
        pen.DashStyle = Dash
        pen.StartCap = StartCap
        pen.EndCap = EndCap
        Return pen
    End Function

    Private Function MakePath() As GraphicsPath
        Return New GraphicsPath(Points, PathTypes)
    End Function

    ''' <summary>Draws the item; the Graphics counts in hundredths of an inch from the paper's corner.</summary>
    Friend Sub Draw(ByVal g As Graphics, ByVal pageTransform As Matrix)
        Select Case Kind
            Case ItemKind.Text
                DrawStyledText(g)
            Case ItemKind.Line
                Using pen = MakePen()
                    g.DrawLines(pen, Points)
                End Using
            Case ItemKind.Rectangle
                Using pen = MakePen()
                    g.DrawRectangle(pen, Bounds.X, Bounds.Y, Bounds.Width, Bounds.Height)
                End Using
            Case ItemKind.Fill
                Using brush = MakeBrush()
                    g.FillRectangle(brush, Bounds)
                End Using
            Case ItemKind.Path
                Using pen = MakePen(), path = MakePath()
                    g.DrawPath(pen, path)
                End Using
            Case ItemKind.FillPath
                Using brush = MakeBrush(), path = MakePath()
                    g.FillPath(brush, path)
                End Using
            Case ItemKind.Image
                If GetImage() IsNot Nothing Then g.DrawImage(GetImage(), Bounds)
            Case ItemKind.CheckBox
                Dim box = Bounds
                g.FillRectangle(Brushes.White, box)
                Using pen As New Pen(Drawing.Color.Black, Math.Max(1, box.Height / 12))
                    g.DrawRectangle(pen, box.X, box.Y, box.Width, box.Height)
                    If Checked Then g.DrawLines(pen, {New PointF(box.X + box.Width * 0.2F, box.Y + box.Height * 0.5F), New PointF(box.X + box.Width * 0.42F, box.Y + box.Height * 0.75F), New PointF(box.X + box.Width * 0.8F, box.Y + box.Height * 0.25F)})
                End Using
            Case ItemKind.Transform
                Dim m = pageTransform.Clone()
                If Matrix IsNot Nothing Then m.Multiply(New Drawing2D.Matrix(Matrix(0), Matrix(1), Matrix(2), Matrix(3), Matrix(4), Matrix(5)))
                g.Transform = m
        End Select
    End Sub

    ''' <summary>
    ''' Text styles, as Form2 names them: 0 plain, 1 hollow, 2 shadow, 3 hollow with shadow,
    ''' 4 emboss, 5 another emboss (sunken), 6 block text. The lines are broken as the text was
    ''' measured when it was laid out, and each is drawn unwrapped, so that every device (whose
    ''' glyph widths differ a little with its resolution) shows the same lines; vertical text
    ''' stands one character a line, in columns from right to left.
    ''' </summary>
    Private Sub DrawStyledText(ByVal g As Graphics)
        If String.IsNullOrEmpty(Text) Then Return
        Using font = GetFont(), format = GetFormat(), brush = MakeBrush()
            format.FormatFlags = format.FormatFlags Or StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
            format.LineAlignment = StringAlignment.Near
            Dim one = VB2008Print.LineSize(font)
            Dim place = Function(room As Single, used As Single, align As StringAlignment) (room - used) * CInt(align) / 2
            Dim state = g.Save()
            Dim slack = Bounds.Width * 0.04F + 2
            ' Text that does not fit its box (a cell too small for it) is cut at the box, from its first line, not run over its neighbours.
            Dim lines = If(Vertical, New List(Of String), VB2008Print.BreakLines(Text, font, If(NoWrap, 0, Bounds.Width)))
            Dim tall = lines.Count * one.Height > Bounds.Height + one.Height / 2
            If tall OrElse lines.Any(Function(l) VB2008Print.LineWidth(l, font, format) > Bounds.Width + slack) Then g.SetClip(Bounds, CombineMode.Replace) Else g.SetClip(New RectangleF(Bounds.X - slack, Bounds.Y - one.Height / 5, Bounds.Width + 2 * slack, Bounds.Height + one.Height * 2 / 5), CombineMode.Replace)
            If Vertical Then
                Dim chars = Text.Replace(vbCr, "").Replace(vbLf, "")
                Dim perColumn = Math.Max(1, CInt(Math.Floor((Bounds.Height + 1) / one.Height)))
                Dim columns = CInt(Math.Ceiling(chars.Length / perColumn))
                Dim x0 = Bounds.X + place(Bounds.Width, columns * one.Width, Alignment)
                Dim y0 = Bounds.Y + place(Bounds.Height, Math.Min(chars.Length, perColumn) * one.Height, LineAlignment)
                format.Alignment = StringAlignment.Center
                For k = 0 To chars.Length - 1
                    Dim box As New RectangleF(x0 + (columns - 1 - k \ perColumn) * one.Width, y0 + (k Mod perColumn) * one.Height, one.Width, one.Height)
                    DrawStyledLine(g, chars(k), box, font, format, brush)
                Next
            Else
                Dim y0 = Bounds.Y + If(tall, 0, place(Bounds.Height, lines.Count * one.Height, LineAlignment))
                For i = 0 To lines.Count - 1
                    DrawStyledLine(g, lines(i), New RectangleF(Bounds.X, y0 + i * one.Height, Bounds.Width, one.Height), font, format, brush)
                Next
            End If
            g.Restore(state)
        End Using
    End Sub

    Private Sub DrawStyledLine(ByVal g As Graphics, ByVal line As String, ByVal box As RectangleF, ByVal font As Font, ByVal format As StringFormat, ByVal brush As Brush)
        If line.Length = 0 Then Return
        Dim offset = Math.Max(1.0F, FontSize / 12)
        Dim shifted = Function(dx As Single, dy As Single) New RectangleF(box.X + dx, box.Y + dy, box.Width, box.Height)
        Select Case Style
            Case 1, 3
                If Style = 3 Then PutString(g, line, font, Brushes.Gray, shifted(offset, offset), format)
                Using path = TextPath(line, font, box, format), pen As New Pen(Drawing.Color.FromArgb(Color), Math.Max(0.5F, FontSize / 30))
                    If Style = 3 Then g.FillPath(Brushes.White, path)
                    g.DrawPath(pen, path)
                End Using
            Case 2
                PutString(g, line, font, Brushes.Gray, shifted(offset, offset), format)
                PutString(g, line, font, brush, box, format)
            Case 4, 5
                Dim sign = If(Style = 4, 1, -1)
                PutString(g, line, font, Brushes.White, shifted(-offset * sign, -offset * sign), format)
                PutString(g, line, font, Brushes.DimGray, shifted(offset * sign, offset * sign), format)
                PutString(g, line, font, Brushes.Silver, box, format)
            Case 6
                For depth = CInt(offset * 3) To 1 Step -1
                    PutString(g, line, font, Brushes.DimGray, shifted(depth, depth), format)
                Next
                PutString(g, line, font, brush, box, format)
            Case Else
                PutString(g, line, font, brush, box, format)
        End Select
    End Sub
    ''' <summary>
    ''' One line of text. On a bitmap or the screen glyph widths are rounded to the pixels, so a
    ''' line that comes out wider than it was measured is narrowed to its measured width.
    ''' </summary>
    Private Shared Sub PutString(ByVal g As Graphics, ByVal line As String, ByVal font As Font, ByVal brush As Brush, ByVal box As RectangleF, ByVal format As StringFormat)
        Dim wanted = VB2008Print.LineWidth(line, font, format)
        Dim shown = If(g.PageUnit = GraphicsUnit.Point, 0, g.MeasureString(line, font, 100000, format).Width)
        If shown <= wanted Then
            g.DrawString(line, font, brush, box, format)
            Return
        End If
        Dim left = box.X + (box.Width - wanted) * CInt(format.Alignment) / 2
        Dim state = g.Save()
        g.TranslateTransform(left, 0)
        g.ScaleTransform(wanted / shown, 1)
        Using near = CType(format.Clone(), StringFormat)
            near.Alignment = StringAlignment.Near
            g.DrawString(line, font, brush, New RectangleF(0, box.Y, shown + 1, box.Height), near)
        End Using
        g.Restore(state)
    End Sub

    ''' <summary>
    ''' The outlines of one line of text in a box, aligned as the format says. They are set from
    ''' a point, as libgdiplus leaves out a line that is taller than its layout box.
    ''' </summary>
    Private Shared Function TextPath(ByVal line As String, ByVal font As Font, ByVal box As RectangleF, ByVal format As StringFormat) As GraphicsPath
        Dim path As New GraphicsPath()
        Using near = CType(format.Clone(), StringFormat)
            near.Alignment = StringAlignment.Near
            Dim x = box.X + (box.Width - VB2008Print.LineWidth(line, font, near)) * CInt(format.Alignment) / 2
            path.AddString(line, font.FontFamily, font.Style, font.Size, New PointF(x, box.Y), near)
        End Using
        Return path
    End Function

End Class

''' <summary>A whole document in its text form (XML), as saved and opened by the preview's toolbar.</summary>
Public Class DocumentData
    Public Pages As New List(Of DocPage)

    Friend Function ToText() As String
        ' Line breaks in texts are written as character references, so that they read back as they were.
        Using writer As New StringWriter(), output = System.Xml.XmlWriter.Create(writer, New System.Xml.XmlWriterSettings With {.OmitXmlDeclaration = True, .Indent = True, .NewLineHandling = System.Xml.NewLineHandling.Entitize})
            Dim serializer As New XmlSerializer(GetType(DocumentData))
            serializer.Serialize(output, Me)
            output.Flush()
            Return writer.ToString()
        End Using
    End Function

    Friend Shared Function FromText(ByVal text As String) As DocumentData
        Using reader As New StringReader(text)
            Return CType(New XmlSerializer(GetType(DocumentData)).Deserialize(reader), DocumentData)
        End Using
    End Function
End Class
