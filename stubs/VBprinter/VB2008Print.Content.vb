' Stand-in for the outside print library VBprinter: what VB2008Print prints besides text, cells,
' graphics and tables: rich text, tree views and charts.
Partial Public Class VB2008Print

    Public Sub DrawRichTextBox(ByVal richTextBox As RichTextBox)
    End Sub

    Public Sub DrawRichTextBoxAsBMP(ByVal richTextBox As RichTextBox)
    End Sub

    Public Sub PrintTreeView(ByVal tree As TreeView, ByVal title As String, Optional ByVal levels As Integer = 0)
    End Sub

    Public Sub PrintTreeView(ByVal tree As TreeView, ByVal title As String, ByVal titleFont As Font, ByVal titleColor As Color, Optional ByVal levels As Integer = 0)
    End Sub

    ''' <summary>The chart, rendered at 300 dpi, as an image in the given box (in PageUnits).</summary>
    Public Sub DrawChart(ByVal chart As Chartlet, ByVal rect As RectangleF)
        Dim box = AbsRect(rect.X, rect.Y, rect.Width, rect.Height)
        Using picture As New Bitmap(Math.Max(1, CInt(box.Width * 3)), Math.Max(1, CInt(box.Height * 3)))
            picture.SetResolution(300, 300)
            Using g = Graphics.FromImage(picture)
                g.Clear(Color.White)
                chart.Render(g, New Rectangle(0, 0, picture.Width, picture.Height))
            End Using
            PutImage(picture, box, False, StringAlignment.Near, StringAlignment.Near)
        End Using
    End Sub

End Class
