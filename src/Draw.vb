' Each button handler draws one sample on the myp object, with one or more shapes per sample:
' lines, rectangles, paths, a curve, a polygon or Bezier splines. Every handler uses the same call
' order: NewDoc, then NewPage, then the drawing calls, then EndDoc. Pens, brushes, paths and point
' arrays are built locally in each handler, so no state is shared between them beyond myp.
Imports System.Drawing.Drawing2D
Public Class Draw

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        myp.NewDoc()
        myp.NewPage()
        '创建画笔 
        Dim pen As New Pen(Color.Blue)
        Dim pen1 As New Pen(Color.Red, 5) '指定画笔时笔冒样式为尖形 
        ' The arrow cap sits at the line's first point, (0, 50).
        pen1.StartCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        ' The gradient runs diagonally across the whole printable area, from blue at the origin to
        ' red at (PaperPrintWidth, PaperPrintHeight). A line spanning only half the width
        ' therefore never reaches the full red end.
        Dim pen_kind As New Pen(New LinearGradientBrush(New PointF(0, 0), New PointF(myp.PaperPrintWidth, myp.PaperPrintHeight), Color.Blue, Color.Red))
        myp.DrawLine(pen, 0.0!, 0.0!, myp.PaperPrintWidth / 2, 0) '画直线
        myp.DrawLine(pen1, 0, 50, myp.PaperPrintWidth / 2, 50) '画直线
        myp.DrawLine(pen_kind, 0, 150, myp.PaperPrintWidth / 2, 150) '画直线
        myp.EndDoc()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        myp.NewDoc()
        myp.NewPage()
        '创建画笔 
        Dim pen As New Pen(Color.Blue)
        Dim pen1 As New Pen(Color.Red, 5) '指定画笔时笔冒样式为尖形 
        pen1.StartCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor
        Dim pen_kind As New Pen(New LinearGradientBrush(New PointF(0, 0), New PointF(myp.PaperPrintWidth, myp.PaperPrintHeight), Color.Blue, Color.Red))
        myp.DrawRectangle(pen, 0.0!, 0.0!, myp.PaperPrintWidth / 2, myp.PaperPrintHeight / 6)
        ' This rectangle starts at PaperPrintHeight / 5, below the outlined one whose height is
        ' PaperPrintHeight / 6. For a height of 600, the outline's bottom edge sits at 100 and
        ' this one starts at 120, leaving a gap.
        myp.DrawFillRectangle(pen_kind.Brush, 0.0!, myp.PaperPrintHeight / 5, myp.PaperPrintWidth / 2, myp.PaperPrintHeight / 4)
        myp.EndDoc()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '创建Path 
        Dim path1 As New GraphicsPath()

        '定义画笔 
        Dim pen_kind As New Pen(New LinearGradientBrush(New PointF(0, 0), New PointF(myp.PaperPrintWidth, myp.PaperPrintHeight), Color.Blue, Color.Red))
        Dim matrix1 As Matrix = New Matrix()
        ' The 45-degree rotation pivots on (200, 400) rather than the origin.
        matrix1.RotateAt(45.0F, New PointF(200.0F, 400.0F))

        path1.AddRectangle(New Rectangle(100, 150, 200, 500))
        path1.AddLine(0, 80, 300, 80)
        ' Transform only affects figures already in the path, so the rectangle and first line are
        ' rotated. The ellipse and second line added afterwards stay upright.
        path1.Transform(matrix1)
        path1.AddEllipse(New RectangleF(100, 100, 200, 300)) '继续添加 
        path1.AddLine(0, 180, 300, 180) '继续添加 

        myp.NewDoc()
        myp.NewPage()
        myp.DrawPath(path1, pen_kind)
        myp.EndDoc()


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        '创建Path 
        Dim path1 As New GraphicsPath()

        '定义画刷 
        Dim brush_kind As New LinearGradientBrush(New PointF(0, 0), New PointF(myp.PaperPrintWidth, myp.PaperPrintHeight), Color.Blue, Color.Red)
        Dim matrix1 As Matrix = New Matrix()
        matrix1.RotateAt(45.0F, New PointF(200.0F, 400.0F))

        path1.AddRectangle(New Rectangle(100, 150, 200, 500))
        path1.AddLine(0, 80, 300, 80)
        ' Same ordering as the pen version: only the rectangle and the line at y = 80 are rotated
        ' before filling.
        path1.Transform(matrix1)
        path1.AddEllipse(New RectangleF(100, 100, 200, 300)) '继续添加 
        path1.AddLine(0, 180, 300, 180) '继续添加 

        myp.NewDoc()
        myp.NewPage()
        myp.DrawFillPath(path1, brush_kind, LinearGradientMode.Horizontal)
        myp.EndDoc()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim p As New Pen(Color.Blue)
        Dim points() As PointF = New PointF() {New PointF(50, 50), New PointF(100, 25), New PointF(200, 5), New PointF(250, 50), New PointF(300, 100), New PointF(350, 200), New PointF(250, 250)}
        Dim tension As Single = 1
        Dim offset As Integer = 2
        Dim numSegments As Integer = 4

        myp.NewDoc()
        myp.NewPage()
        ' An offset of 2 with 4 segments starts the curve at points(2) = (200, 5) and ends it at
        ' points(6) = (250, 250), the last index. Points (50, 50) and (100, 25) lie outside this
        ' range.
        myp.DrawCurve(p, points, offset, numSegments, tension)
        myp.EndDoc()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim p As New Pen(Color.Black, 3)

        Dim points() As PointF = New PointF() {New PointF(50, 50), New PointF(100, 25), New PointF(200, 5), New PointF(250, 50), New PointF(300, 100), New PointF(350, 200), New PointF(250, 250)}

        myp.NewDoc()
        myp.NewPage()
        ' The polygon closes itself, so an edge from (250, 250) back to (50, 50) is drawn as well.
        myp.DrawPolygon(p, points)
        myp.EndDoc()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim p As New Pen(Color.Black, 3)

        Dim pt1 As New PointF(100, 100)
        Dim pt2 As New PointF(200, 10)
        Dim pt3 As New PointF(350, 50)
        Dim pt4 As New PointF(500, 100)
        Dim pt5 As New PointF(600, 150)
        Dim pt6 As New PointF(650, 250)
        Dim pt7 As New PointF(500, 300)

        Dim points() As PointF = New PointF() {pt1, pt2, pt3, pt4, pt5, pt6, pt7}

        myp.NewDoc()
        myp.NewPage()
        ' Seven points make two cubic Bezier segments: the first uses four points, and the next
        ' reuses pt4 plus three more. pt4 at (500, 100) is the joint between them.
        myp.DrawBeziers(p, points)
        myp.EndDoc()
    End Sub
End Class
