' Builds a test printout for the myp print control that exercises its cell-drawing calls. Four
' sections each draw a heading and then one row of nine equal cells, one for each pairing of
' horizontal and vertical StringAlignment. A fifth section draws two rows with DrawMultiCell.
' Loading the form only calls InvalidatePreview, and the page content comes from the handler for
' myp's PrintDocument event. Inside that handler myp carries state between calls: CellMargin stays
' in force until it is reassigned, and each NewRow moves the drawing position down before the next
' heading or row.
Imports VBprinter


Public Class DrawCellTest


    ''' <summary>
    ''' Drawing is not done here; refreshing the preview leads to myp_PrintDocument, which lays out
    ''' the whole page.
    ''' </summary>
    Private Sub DrawCellTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myp.InvalidatePreview()
    End Sub

    ''' <summary>
    ''' Runs as one straight sequence in which every call after NewPage relies on the row position
    ''' and CellMargin left by the calls before it, so moving a section changes where everything
    ''' after it lands.
    ''' </summary>
    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        myp.NewPage(True)
        ' PageUnits is assigned before any drawing or measuring, so every size passed below is
        ' given under this one setting.
        myp.PageUnits = VB2008Print.PageExportUnit.Millimeter
        Dim CellTextFont As New System.Drawing.Font("宋体", 13)
        ' sf is used only in section 5, where its alignment is set to center on both axes before
        ' the DrawMultiCell calls.
        Dim sf As New StringFormat(StringFormat.GenericTypographic)
        ' One fixed size is shared by all 36 cells (4 sections of 9). CellHeight is also reused in
        ' the NewRow calls, so each later section starts below the previous row of cells.
        Dim CellHeight As Single = 170
        Dim CellWidth As Single = 260
        myp.DrawText("1.DrawCell函数测试（单元格边距为０，这是控件默认值，文本从左到右横向打印）", New Font("黑体", 18, FontStyle.Bold Or FontStyle.Underline), 0)
        ' Advances by the height of the heading just drawn, so the cell row starts directly under
        ' it whatever height the font produces.
        myp.NewRow(myp.LastDrawTextHeight)
        ' Set explicitly here because CellMargin is changed between sections and persists on myp.
        myp.CellMargin = New Printing.Margins(0, 0, 0, 0)
        ' In each section the nine calls take horizontal alignment Near, Center, Far as the outer
        ' order and vertical Near, Center, Far inside it. For example, the third call is Near/Far.
        ' All other arguments are identical, so nine cells of width 260 make one row 2340 units
        ' wide.
        myp.DrawCell("单元格左上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Near, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Center, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Far, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Near, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Far, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Near, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Center, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Far, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)

        myp.NewRow(CellHeight + 50)
        myp.DrawText("2.DrawCell函数测试（单元格边距左右上下均设置为2毫米的情况下的打印效果，文本从左到右横向打印）", New Font("黑体", 18, FontStyle.Bold Or FontStyle.Underline), 0)
        myp.NewRow(myp.LastDrawTextHeight)
        ' This is the only change from section 1: a CellMargin of 20 on every side, so the same
        ' nine alignments show how the margin moves the text inward.
        myp.CellMargin = New Printing.Margins(20, 20, 20, 20)
        myp.DrawCell("单元格左上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Near, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Center, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Far, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Near, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Center, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Far, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Near, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Center, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Far, True, False, False, False, -1.0F, Color.Transparent, Color.Black, 0)


        ' Two calls are used here in place of the single NewRow(CellHeight + 50) used after
        ' sections 1 and 3.
        myp.NewRow(CellHeight)
        myp.NewRow(50)
        myp.DrawText("3.DrawCell函数测试（单元格边距为０，这是控件默认值，文本从上到下竖向打印）", New Font("黑体", 18, FontStyle.Bold Or FontStyle.Italic), 0)
        myp.NewRow(myp.LastDrawTextHeight)
        ' Resets CellMargin to zero; without it, the 20 set for section 2 would still apply to
        ' these cells.
        myp.CellMargin = New Printing.Margins(0, 0, 0, 0)
        ' The fourth Boolean argument is True here and in section 4 but False in sections 1 and 2.
        ' It is the only argument that separates the vertical-text sections from the horizontal
        ' ones named in their headings.
        myp.DrawCell("单元格左上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Near, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Center, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Far, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Near, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Center, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Far, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Near, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Center, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Far, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)

        myp.NewRow(CellHeight + 50)
        myp.DrawText("4.DrawCell函数测试（单元格边距左右上下均设置为2毫米的情况下的打印效果，文本从上到下竖向打印）", New Font("黑体", 18, FontStyle.Bold Or FontStyle.Italic), 0)
        myp.NewRow(myp.LastDrawTextHeight)
        ' Combines the margin of 20 from section 2 with the vertical-text flag from section 3.
        myp.CellMargin = New Printing.Margins(20, 20, 20, 20)
        myp.DrawCell("单元格左上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Near, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Center, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格左下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Near, StringAlignment.Far, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Near, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Center, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格中下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Center, StringAlignment.Far, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右上对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Near, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右中对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Center, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)
        myp.DrawCell("单元格右下对齐", CellWidth, CellHeight, CellTextFont, Color.Blue, "1111", StringAlignment.Far, StringAlignment.Far, True, False, False, True, -1.0F, Color.Transparent, Color.Black, 0)


        myp.NewRow(CellHeight + 50)
        myp.DrawText("5.DrawMulCell函数测试（这个函数在支票、进账单等类单据的小写金额套打方面很有用哦）", New Font("黑体", 18, FontStyle.Bold), 0)
        myp.NewRow(myp.LastDrawTextHeight)
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' The header string has 11 characters, one per cell, and the count argument here is 0L.
        ' The width is half of PaperPrintWidth, and the height is measured from a sample string in
        ' CellTextFont so that it matches the text size.
        myp.DrawMultiCell("亿千百十万千百十元角分", 0L, True, False, myp.PaperPrintWidth / 2, myp.MeasureCell("测试", CellTextFont).Height, CellTextFont, Color.Red, sf, "1111", Color.Blue, 0.0F, 0)
        ' Advances by LastDrawTextHeight, as after the headings, before the second row.
        myp.NewRow(myp.LastDrawTextHeight)
        ' Checks whether a row of the measured cell height still fits. If IsNewPage reports True,
        ' a fresh page is opened so the digit row is not drawn past the end of the page.
        If myp.IsNewPage(myp.MeasureCell("测试", CellTextFont).Height) Then
            myp.NewPage(True)
        End If
        ' Uses the same width, height, font and sf as the header row so its cells line up under
        ' the header. It passes 11L, matching the 11 header characters, while the digit string
        ' 253658278 has only 9 characters.
        myp.DrawMultiCell("253658278", 11L, True, False, myp.PaperPrintWidth / 2, myp.MeasureCell("测试", CellTextFont).Height, CellTextFont, Color.Red, sf, "1111", Color.Blue, 0.0F, 0)

    End Sub
End Class
