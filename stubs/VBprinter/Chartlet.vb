' Stand-in for the outside print library VBprinter: its chart component Chartlet, written from
' the calls the program makes on it. It keeps the data of the grid bound last and draws column,
' pie or line charts of it with GDI+ into the rectangle Render is given.
Public Class Chartlet

    Public Enum AppearanceStyles
        Column = 0
        Pie = 1
        Line = 2
    End Enum

    Public Enum ChartDimensions
        Dimensions2D = 0
        Dimensions3D = 1
    End Enum

    Public Class TextPart
        Public Property Text As String = ""
    End Class

    Public Class LabelPart
        Public Property UnitText As String = ""
    End Class

    Public Property AppearanceStyle As AppearanceStyles
    Public Property Dimension As ChartDimensions
    ' A shaded background behind the chart; printing callers turn it off.
    Public Property Colorful As Boolean = True
    Public ReadOnly Property ChartTitle As New TextPart
    Public ReadOnly Property YLabels As New LabelPart

    ' Colour of each series (of each category in a pie), in order.
    Friend Shared ReadOnly Palette As Color() = {Color.FromArgb(65, 105, 225), Color.FromArgb(220, 60, 60), Color.FromArgb(60, 170, 75), Color.FromArgb(240, 160, 30), Color.FromArgb(150, 80, 190), Color.FromArgb(0, 170, 190), Color.FromArgb(230, 100, 170), Color.FromArgb(128, 128, 0)}

    Private categories As New List(Of String)
    Private series As New List(Of String)
    Private values(-1, -1) As Double ' (series, category)

    ''' <summary>Reads the grid as shown: visible columns in display order, rows without the new-row
    ''' line; the first column names the categories, each other column is a series named by its header.</summary>
    Public Sub BindChartData(ByVal dgv As DataGridView)
        Dim cols = dgv.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim rows = dgv.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible AndAlso Not r.IsNewRow).ToList()
        series = cols.Skip(1).Select(Function(c) c.HeaderText).ToList()
        categories = rows.Select(Function(r) CStr(r.Cells(cols(0).Index).FormattedValue)).ToList()
        ReDim values(series.Count - 1, categories.Count - 1)
        For s = 0 To series.Count - 1
            For i = 0 To categories.Count - 1
                values(s, i) = Math.Max(0, Val(rows(i).Cells(cols(s + 1).Index).FormattedValue))
            Next
        Next
    End Sub

    ''' <summary>Draws title, legend and the chart (axes with the unit, or one pie per series) inside rect.</summary>
    Public Sub Render(ByVal graphics As Graphics, ByVal rect As Rectangle)
        Dim g = graphics, state = g.Save()
        ' Sizes in screen pixels, drawn as large on a finer Graphics (a 300-dpi page picture).
        Dim fs = Math.Max(9.0F, Math.Min(16.0F, rect.Height / 16.0F * 96 / g.DpiY)) * g.DpiY / 96
        Using f As New Font("宋体", fs, GraphicsUnit.Pixel), tf As New Font("黑体", fs * 1.4F, FontStyle.Bold, GraphicsUnit.Pixel)
            If Colorful Then
                Using b As New LinearGradientBrush(rect, Color.FromArgb(225, 235, 250), Color.White, LinearGradientMode.Vertical)
                    g.FillRectangle(b, rect)
                End Using
            Else
                g.FillRectangle(Brushes.White, rect)
            End If
            Dim th = If(ChartTitle.Text = "", 0, g.MeasureString(ChartTitle.Text, tf).Height)
            Using centre As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(ChartTitle.Text, tf, If(Colorful, Brushes.MidnightBlue, Brushes.Black), New RectangleF(rect.X, rect.Y + fs / 3, rect.Width, th), centre)
            End Using
            ' Legend on the right: the series, or the categories of a pie.
            Dim keys = If(AppearanceStyle = AppearanceStyles.Pie, categories, series)
            Dim lw = keys.Select(Function(k) g.MeasureString(k, f).Width).DefaultIfEmpty(0).Max() + fs * 2.5F
            For k = 0 To keys.Count - 1
                Dim ly = rect.Y + th + fs + k * fs * 1.6F
                Using b As New SolidBrush(Palette(k Mod Palette.Length))
                    g.FillRectangle(b, rect.Right - lw, ly, fs, fs)
                End Using
                g.DrawString(keys(k), f, Brushes.Black, rect.Right - lw + fs * 1.3F, ly - fs * 0.1F)
            Next
            Dim plot As New RectangleF(rect.X + fs / 2, rect.Y + th + fs / 2, rect.Width - lw - fs, rect.Height - th - fs)
            Dim depth = If(Dimension = ChartDimensions.Dimensions3D, Math.Min(plot.Width, plot.Height) / 14, 0)
            If AppearanceStyle = AppearanceStyles.Pie Then DrawPies(g, plot, f, depth) Else DrawAxesChart(g, plot, f, depth)
        End Using
        g.Restore(state)
    End Sub

    Private Sub DrawAxesChart(ByVal g As Graphics, ByVal plot As RectangleF, ByVal f As Font, ByVal depth As Single)
        ' A round top value and step for the value axis.
        Dim max = 0.0
        For Each v In values
            max = Math.Max(max, v)
        Next
        If max = 0 Then max = 1
        Dim mag = 10 ^ Math.Floor(Math.Log10(max / 5)), stepValue = mag
        For Each m In {1, 2, 5, 10}
            stepValue = m * mag
            If stepValue >= max / 5 Then Exit For
        Next
        Dim top = Math.Ceiling(max / stepValue) * stepValue
        Dim left = plot.X + g.MeasureString(top.ToString(), f).Width + 2, bottom = plot.Bottom - f.Size * 1.5F
        Dim upper = plot.Y + f.Size * 2 + depth, right = plot.Right - depth, h = bottom - upper
        Using far As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}, centre As New StringFormat With {.Alignment = StringAlignment.Center}
            g.DrawString(YLabels.UnitText, f, Brushes.Black, plot.X, plot.Y)
            For v = 0.0 To top + stepValue / 2 Step stepValue
                Dim y = CSng(bottom - v / top * h)
                g.DrawLine(Pens.LightGray, left + depth, y - depth, right + depth, y - depth)
                If depth > 0 Then g.DrawLine(Pens.LightGray, left, y, left + depth, y - depth)
                g.DrawString(v.ToString(), f, Brushes.Black, left - 2, y, far)
            Next
            g.DrawLine(Pens.Black, left, upper - depth, left, bottom)
            g.DrawLine(Pens.Black, left, bottom, right, bottom)
            If depth > 0 Then g.DrawLine(Pens.Black, right, bottom, right + depth, bottom - depth)
            Dim n = Math.Max(1, categories.Count), cw = (right - left) / n
            For i = 0 To categories.Count - 1
                g.DrawString(categories(i), f, Brushes.Black, New RectangleF(left + i * cw, bottom + 2, cw, f.Size * 1.5F), centre)
            Next
            g.SmoothingMode = If(AppearanceStyle = AppearanceStyles.Line, SmoothingMode.AntiAlias, SmoothingMode.None)
            For s = 0 To series.Count - 1
                Dim c = Palette(s Mod Palette.Length)
                Dim pts = Enumerable.Range(0, categories.Count).Select(Function(i) New PointF(left + (i + 0.5F) * cw, CSng(bottom - values(s, i) / top * h))).ToArray()
                If AppearanceStyle = AppearanceStyles.Column Then
                    Dim bw = cw * 0.7F / series.Count, d = Math.Min(depth, bw / 2)
                    For i = 0 To pts.Length - 1
                        Dim x = left + i * cw + cw * 0.15F + s * bw, y = pts(i).Y
                        Using b As New SolidBrush(c)
                            g.FillRectangle(b, x, y, bw, bottom - y)
                        End Using
                        If d > 0 Then
                            Using b As New SolidBrush(ControlPaint.Light(c))
                                g.FillPolygon(b, {New PointF(x, y), New PointF(x + d, y - d), New PointF(x + bw + d, y - d), New PointF(x + bw, y)})
                            End Using
                            Using b As New SolidBrush(ControlPaint.Dark(c))
                                g.FillPolygon(b, {New PointF(x + bw, y), New PointF(x + bw + d, y - d), New PointF(x + bw + d, bottom - d), New PointF(x + bw, bottom)})
                            End Using
                        End If
                    Next
                ElseIf pts.Length > 0 Then
                    ' Line: in 3D a ribbon runs back from the line by the depth.
                    Using b As New SolidBrush(ControlPaint.Light(c)), edge As New Pen(ControlPaint.Dark(c)), p As New Pen(c, 2), mark As New SolidBrush(c)
                        For i = 1 To If(depth > 0, pts.Length - 1, 0)
                            Dim band = {pts(i - 1), pts(i), New PointF(pts(i).X + depth, pts(i).Y - depth), New PointF(pts(i - 1).X + depth, pts(i - 1).Y - depth)}
                            g.FillPolygon(b, band)
                            g.DrawPolygon(edge, band)
                        Next
                        If pts.Length > 1 Then g.DrawLines(p, pts)
                        For Each pt In pts
                            g.FillEllipse(mark, pt.X - 3, pt.Y - 3, 6, 6)
                        Next
                    End Using
                End If
            Next
        End Using
    End Sub

    ' One pie per series, its slices the categories; in 3D a flattened pie on a darker rim.
    Private Sub DrawPies(ByVal g As Graphics, ByVal plot As RectangleF, ByVal f As Font, ByVal depth As Single)
        g.SmoothingMode = SmoothingMode.AntiAlias
        Dim cellWidth = plot.Width / Math.Max(1, series.Count)
        Using centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            For s = 0 To series.Count - 1
                Dim dia = Math.Max(1, Math.Min(cellWidth - f.Size, (plot.Height - f.Size * 1.5F - depth) / If(depth > 0, 0.6F, 1)))
                Dim pie As New RectangleF(plot.X + s * cellWidth + (cellWidth - dia) / 2, plot.Y, dia, If(depth > 0, dia * 0.6F, dia))
                g.DrawString(series(s), f, Brushes.Black, New RectangleF(plot.X + s * cellWidth, pie.Bottom + depth, cellWidth, f.Size * 1.5F), centre)
                Dim total = Enumerable.Range(0, categories.Count).Sum(Function(i) values(s, i))
                If total = 0 Then
                    g.DrawEllipse(Pens.Gray, pie)
                    Continue For
                End If
                ' The rim layers from the bottom up, then the top at k = 0.
                For k = CInt(depth) To 0 Step -1
                    Dim start = -90.0F
                    For i = 0 To categories.Count - 1
                        Dim sweep = CSng(values(s, i) / total * 360), c = Palette(i Mod Palette.Length)
                        Using b As New SolidBrush(If(k > 0, ControlPaint.Dark(c), c))
                            If sweep > 0 Then g.FillPie(b, pie.X, pie.Y + k, pie.Width, pie.Height, start, sweep)
                        End Using
                        If k = 0 AndAlso sweep >= 20 Then
                            Dim a = (start + sweep / 2) * Math.PI / 180
                            g.DrawString(Math.Round(sweep / 3.6) & "%", f, Brushes.White, CSng(pie.X + pie.Width / 2 + Math.Cos(a) * pie.Width * 0.3), CSng(pie.Y + pie.Height / 2 + Math.Sin(a) * pie.Height * 0.3), centre)
                        End If
                        start += sweep
                    Next
                Next
            Next
        End Using
    End Sub

End Class
