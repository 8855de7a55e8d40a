''' <summary>
''' Draws a demo page of rotated output with the myp component. A text cell is drawn unrotated, then
''' drawn again after a 45-degree rotation about the box's centre, its top corners and its bottom
''' corners. An image is then drawn plain and rotated. Each group moves box down to myp.Currenty
''' after NewRow, and ResetTransform clears the earlier rotation before the next unrotated cell is
''' drawn. The Load handler sets the page units to inches and then refreshes the preview, which
''' raises PrintDocument.
''' </summary>
Public Class rotate
    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        myp.NewPage()

        '【1】旋转演示
        Dim box As New RectangleF(160, 70, 400, 500) '准备一个要打印的矩形范围
        Dim f As Font = New Font("黑体", 13, FontStyle.Bold)  '设置文字字体
        ' Starts from a copy of the typographic format, so centring the text changes only this
        ' local StringFormat.
        Dim sf As StringFormat = New StringFormat(StringFormat.GenericTypographic)
        sf.Alignment = StringAlignment.Center
        '打印一个未旋转的内容
        myp.DrawCell("这是未旋转的打印结果", box, f, Color.Black, sf, "1111", Color.Black, 0, 0)
        ' The pivot is the box centre: 160 + 400/2 = 360 across and 70 + 500/2 = 320 down.
        myp.Rotate(45, box.Left + box.Width / 2, box.Top + box.Height / 2)
        myp.DrawCell("在原位置以打印矩形大小的中心点为旋转中心旋转４５度的打印结果", box, f, Color.Blue, sf, "1111", Color.Blue, 0, 0)
        myp.NewRow(myp.LastDrawTextHeight + box.Height)   '输出完换到下一行去
        ' Keeps the same X position and size, but the box now starts at the row position reached
        ' after NewRow.
        box = New RectangleF(box.X, myp.Currenty, box.Width, box.Height)

        myp.ResetTransform()
        myp.DrawCell("这是未旋转的打印结果", box, f, Color.Black, sf, "1111", Color.Black, 0, 0)
        myp.Rotate(45, box.Left, box.Top) '以box左上角为中心点旋转画布
        myp.DrawCell("在原位置以打印矩形大小的左上角为旋转中心旋转４５度的打印结果", box, f, Color.Green, sf, "1111", Color.Green, 0, 0)
        myp.Rotate(45, box.Left + box.Width, box.Top)
        myp.DrawCell("在原位置以打印矩形大小的右上角为旋转中心旋转４５度的打印结果", box, f, Color.Red, sf, "1111", Color.Red, 0, 0)
        myp.NewRow(myp.LastDrawTextHeight + box.Height / 2)   '输出完换到下一行去
        box = New RectangleF(box.X, myp.Currenty, box.Width, box.Height)
        myp.ResetTransform()
        myp.DrawCell("这是未旋转的打印结果", box, f, Color.Black, sf, "1111", Color.Black, 0, 0)
        myp.Rotate(45, box.Left, box.Top + box.Height) '以box左下角为中心点旋转画布
        myp.DrawCell("在原位置以打印矩形大小的左下角为旋转中心旋转４５度的打印结果", box, f, Color.Green, sf, "1111", Color.Green, 0, 0)
        myp.Rotate(45, box.Left + box.Width, box.Top + box.Height)
        myp.DrawCell("在原位置以打印矩形大小的右下角为旋转中心旋转４５度的打印结果", box, f, Color.Red, sf, "1111", Color.Red, 0, 0)

        '【2】图片旋转打印演示
        box = New RectangleF(1000, 70, 600, 700) '待打印图片的矩形范围
        myp.ResetTransform() '退出上面文字打印的旋转效果设置
        myp.DrawImage(My.Resources.mybmp, box.X, box.Y, box.Width, box.Height, True, StringAlignment.Center, StringAlignment.Center)
        ' Pivots on the image box's top-left corner, at 1000, 70.
        myp.Rotate(45, box.Left, box.Top)
        myp.DrawImage(My.Resources.mybmp, box.X, box.Y, box.Width, box.Height, True, StringAlignment.Center, StringAlignment.Center)

        ' Places the second image below the first: 70 + 700 × 1.5 = 1120, so its centre pivot on
        ' the next line is 1300, 1470.
        box = New RectangleF(1000, 70 + box.Height * 1.5, 600, 700) '待打印图片的矩形范围
        myp.Rotate(45, box.Left + box.Width / 2, box.Top + box.Height / 2)
        myp.DrawImage(My.Resources.mybmp, box.X, box.Y, box.Width, box.Height, True, StringAlignment.Center, StringAlignment.Center)


    End Sub

    Private Sub rotate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The units are set before the refresh, so the first preview is laid out in inches.
        myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Inch

        myp.InvalidatePreview() '刷新预览（激活PrintDocument事件）

    End Sub
End Class
