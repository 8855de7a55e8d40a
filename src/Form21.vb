''' <summary>
''' Builds a printable leave-request form through the myp print component. Loading the form and
''' clicking Button1 both call InvalidatePreview. The component's PrintDocument event runs
''' myp_PrintDocument, which draws two copies of the form on one page, one in each half, with a
''' dash-dot line between them and a caption beside each copy. MyDrawQJD draws a single copy. It
''' moves myp.Currentx and myp.Currenty as a shared cursor, so it starts wherever the caller leaves
''' Currenty. The QueryDefaultPageSettings handler supplies the paper size through ByRef parameters.
''' </summary>
Public Class Form21

    Private Sub Form21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myp.InvalidatePreview()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 re-requests the preview, so edits to TextBox1, whose text fills the name cell,
        ' can be shown again.
        myp.InvalidatePreview()

    End Sub

    Private Sub myp_PrintDocument() Handles myp.PrintDocument
        myp.IsNeedCheckNewPage = False
        ' Units are set before drawing starts, since every hard-coded size below (cell widths,
        ' 50-unit offsets) is read in them.
        myp.PageUnits = VBprinter.VB2008Print.PageExportUnit.Pixel
        '第一页
        myp.NewPage()
        ' The first copy starts from where NewPage leaves the cursor; MyDrawQJD adds its own
        ' 50-unit top gap.
        MyDrawQJD()
        ' This jumps to mid-page regardless of how tall the first copy was, e.g. a printable
        ' height of 2000 puts the separator and the second copy at y 1000.
        myp.Currenty = myp.PaperPrintHeight / 2

        Dim DottedLinePen As New Pen(Brushes.Black)
        DottedLinePen.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        ' The separator runs from x 0 to the full printable width at the half-page y.
        myp.DrawLine(DottedLinePen, New PointF(0, myp.Currenty), New PointF(myp.PaperPrintWidth, myp.Currenty))


        ' The second copy begins 50 below the separator because MyDrawQJD adds 50 to Currenty
        ' first.
        MyDrawQJD()
        Dim theText As String = "第一联：存根"
        ' Captions sit 20 units past the printable width, outside the table. Each uses a box 50
        ' wide and half the page tall, so it is centred beside its own copy: the first from y 0,
        ' the second from the half.
        myp.Currentx = myp.PaperPrintWidth + 20
        myp.Currenty = 0
        myp.DrawText(theText, 50, myp.PaperPrintHeight / 2, StringAlignment.Center, StringAlignment.Center, True, False, False, True, 6, 0)

        theText = "第二联：报销联"
        myp.Currentx = myp.PaperPrintWidth + 20
        myp.Currenty = myp.PaperPrintHeight / 2
        myp.DrawText(theText, 50, myp.PaperPrintHeight / 2, StringAlignment.Center, StringAlignment.Center, True, False, False, True, 6, 0)

    End Sub
    ''' <summary>
    ''' Draws one copy as rows of cells. Each row's cells add up to 1610 units wide. theRowHeight is
    ''' set before a row's cells and passed to NewRow after them, so each row lands below the
    ''' previous one. It returns with the cursor below the last row.
    ''' </summary>
    Private Sub MyDrawQJD()

        myp.Currenty += 50
        Dim thetextfont As New Font("宋体", 10)

        Dim checkbox1 As CheckBox
        Dim myleftsf As New StringFormat(StringFormat.GenericTypographic)
        myleftsf.LineAlignment = StringAlignment.Center
        myleftsf.Alignment = StringAlignment.Near

        Dim mycenterformat As New StringFormat(StringFormat.GenericTypographic)
        mycenterformat.LineAlignment = StringAlignment.Center
        mycenterformat.Alignment = StringAlignment.Center
        Dim myrightsf As New StringFormat(StringFormat.GenericTypographic)
        myrightsf.LineAlignment = StringAlignment.Center
        ' Far alignment right-aligns the serial number across the full printable width.
        myrightsf.Alignment = StringAlignment.Far

        '标题
        myp.DrawTitle("A单位请假单", New Font("黑体", 18, FontStyle.Bold), Color.Black, 0)
        '编号
        Dim theText As String = "编号：12345652"
        myp.DrawText(theText, myp.PaperPrintWidth, thetextfont, Color.Black, myrightsf)
        Dim theRowHeight As Single = 60
        ' The table starts below the serial line, advancing by the height of the text just drawn.
        myp.NewRow(myp.LastDrawTextHeight)
        ' The six widths, 200+250+200+380+200+380, total 1610, equal to theLeftCellWidth, so this
        ' row's right edge lines up with every later row.
        myp.DrawCell("姓名", 200, theRowHeight, thetextfont, "2211", Color.Black, StringAlignment.Center, StringAlignment.Center)
        myp.DrawCell(Me.TextBox1.Text, 250, theRowHeight, thetextfont, "0211", Color.Black, StringAlignment.Center, StringAlignment.Center)
        myp.DrawCell("部门", 200, theRowHeight, thetextfont, "0211", Color.Black, StringAlignment.Center, StringAlignment.Center)
        myp.DrawCell("财务部", 380, theRowHeight, thetextfont, "0211", Color.Black, StringAlignment.Center, StringAlignment.Center)
        myp.DrawCell("职务", 200, theRowHeight, thetextfont, "0211", Color.Black, StringAlignment.Center, StringAlignment.Center)
        myp.DrawCell("会计师", 380, theRowHeight, thetextfont, "0221", Color.Black, StringAlignment.Center, StringAlignment.Center)
        ' Half-width rows use 1610/2 = 805 per cell.
        Dim theLeftCellWidth As Single = 1610
        myp.NewRow(theRowHeight)
        ' This stores the top-left of the 120-high category row, so checkboxes and labels can be
        ' placed at fixed offsets inside it after the cell is drawn.
        Dim oldx As Single = myp.Currentx
        Dim oldy As Single = myp.Currenty

        theRowHeight = 120
        theText = "请假类别："
        ' The cell holds only the label; the options are drawn over it afterwards.
        myp.DrawCell(theText, theLeftCellWidth, theRowHeight, thetextfont, "2021", Color.Black, StringAlignment.Near, StringAlignment.Center)
        ' The label's measured width places the first checkbox just after it.
        Dim measureStringWidth As Single = myp.MeasureText(theText, thetextfont).Width
        '1
        checkbox1 = New CheckBox
        checkbox1.BackColor = Color.White
        checkbox1.Text = ""
        checkbox1.Checked = False
        myp.Currentx = oldx + measureStringWidth
        ' Boxes go 5 below the row top and their labels 10 below, offsetting the two vertically.
        myp.Currenty = oldy + 5

        myp.DrawCheckBox(checkbox1)
        myp.Currentx += 50
        theText = "公假（产假、婚假、护理假）"
        myp.Currenty = oldy + 10
        myp.DrawText(theText, thetextfont)
        myp.Currentx += 50

        '2
        checkbox1.Checked = True
        myp.Currenty = oldy + 5
        myp.DrawCheckBox(checkbox1)
        myp.Currentx += 50
        theText = "事假"
        myp.Currenty = oldy + 10
        myp.DrawText(theText, thetextfont)
        myp.Currentx += 50


        '3
        checkbox1.Checked = False
        myp.Currenty = oldy + 5
        myp.DrawCheckBox(checkbox1)
        myp.Currentx += 50
        theText = "病假（一般以上需医师证明）"
        myp.Currenty = oldy + 10
        myp.DrawText(theText, thetextfont)


        ' A second line of options starts back at the label's end, at half the row height: 120/2 =
        ' 60, so boxes sit at oldy+55 and labels at oldy+60.
        myp.Currentx = oldx + measureStringWidth
        '4
        checkbox1.Checked = False
        myp.Currenty = oldy + theRowHeight / 2 - 5
        myp.DrawCheckBox(checkbox1)
        myp.Currentx += 50
        theText = "探亲假"
        myp.Currenty = oldy + theRowHeight / 2
        myp.DrawText(theText, thetextfont)

        '5
        checkbox1.Checked = False
        myp.Currenty = oldy + theRowHeight / 2 - 5
        ' The fifth box gets an extra 50 of horizontal spacing before it.
        myp.Currentx += 50
        myp.DrawCheckBox(checkbox1)
        myp.Currentx += 50
        theText = "其他（请说明）"
        myp.Currenty = oldy + theRowHeight / 2
        myp.DrawText(theText, thetextfont)

        ' The cursor is restored to the row origin, so the following NewRow(theRowHeight) steps
        ' from the row's top rather than from the last label.
        myp.Currenty = oldy
        myp.Currentx = oldx

        '第二行
        myp.NewRow(theRowHeight)

        theRowHeight = 50
        theText = "  请假事由说明："
        myp.DrawCell(theText, theLeftCellWidth, theRowHeight, thetextfont, "2020", Color.Black, StringAlignment.Near, StringAlignment.Center)

        '第三行
        myp.NewRow(theRowHeight)

        theRowHeight = 150
        theText = "这是我要请假的具体原因，请批准"
        myp.DrawCell(theText, theLeftCellWidth, theRowHeight, thetextfont, "2020", Color.Black, StringAlignment.Near, StringAlignment.Center)

        '第四行
        myp.NewRow(theRowHeight)

        theRowHeight = 50
        theText = "                          签字：张三"
        myp.DrawCell(theText, theLeftCellWidth, theRowHeight, thetextfont, "2020", Color.Black, StringAlignment.Center, StringAlignment.Center)

        '第五行
        myp.NewRow(theRowHeight)

        theRowHeight = 50
        theText = "                          2013年4月29日"
        myp.DrawCell(theText, theLeftCellWidth, theRowHeight, thetextfont, "2021", Color.Black, StringAlignment.Center, StringAlignment.Center)

        '第六行
        myp.NewRow(theRowHeight)

        theRowHeight = 50
        theText = "请假时间，从　年　月　日　到　　年　　月　日　共　　天"
        myp.DrawCell(theText, theLeftCellWidth, theRowHeight, thetextfont, "2021", Color.Black, StringAlignment.Center, StringAlignment.Center)

        '第七行
        myp.NewRow(theRowHeight)

        theRowHeight = 50
        theText = "休假期间联系方式：213434324"
        ' Two 805-wide cells make up the 1610 width.
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2011", Color.Black, StringAlignment.Near, StringAlignment.Center)
        theText = "休假期间应急委托人：李四"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "0021", Color.Black, StringAlignment.Near, StringAlignment.Center)


        myp.NewRow(theRowHeight)
        theRowHeight = 50
        theText = "部门主管（经理）意见："
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2010", Color.Black, StringAlignment.Near, StringAlignment.Center)
        theText = "人力资源部（行政办）意见："
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2020", Color.Black, StringAlignment.Near, StringAlignment.Center)

        myp.NewRow(theRowHeight)
        theRowHeight = 100
        theText = "这是部门主管的意见，同意休假"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2010", Color.Black, StringAlignment.Near, StringAlignment.Center)
        theText = "这是人力资源部的意见"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2020", Color.Black, StringAlignment.Near, StringAlignment.Center)


        myp.NewRow(theRowHeight)
        theRowHeight = 50
        theText = "负责人：麻六"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2010", Color.Black, StringAlignment.Center, StringAlignment.Center)
        theText = "负责人：人力主管"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2020", Color.Black, StringAlignment.Center, StringAlignment.Center)


        myp.NewRow(theRowHeight)
        theRowHeight = 50
        theText = "  年　　月　　日"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2011", Color.Black, StringAlignment.Center, StringAlignment.Center)
        theText = "  年　　月　　日"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2021", Color.Black, StringAlignment.Center, StringAlignment.Center)

        '跨行输出，现在输出的是：总经理意见：行
        myp.NewRow(theRowHeight)
        ' The 250 height leaves room for the multi-line text built with vbCrLf.
        theRowHeight = 250
        theText = "总经理意见：" & vbCrLf & vbCrLf & vbCrLf & "　　　　　　　　　　　总经理签字：" & vbCrLf & "　　　　　　　　　　　年    月   日"
        myp.DrawCell(theText, theLeftCellWidth / 2, theRowHeight, thetextfont, "2012", Color.Black, StringAlignment.Near, StringAlignment.Center)

        Dim theNoteCellWidth As Single = 50
        ' This DrawCell overload takes no font argument, and its trailing flags match the caption
        ' calls. It is 50 wide.
        myp.DrawCell("说明", theNoteCellWidth, theRowHeight, "0012", Color.Black, StringAlignment.Center, StringAlignment.Center, True, False, False, True, 0, 0)
        theText = "1、返回公司时间为销假时间" & vbCrLf & "2、所有员工3天以上请假需要总经理批准" & vbCrLf & "3、本表存人力资源部备案"
        ' 805 - 50 = 755, so the three cells in this row still total 1610.
        myp.DrawCell(theText, theLeftCellWidth / 2 - theNoteCellWidth, theRowHeight, thetextfont, "0022", Color.Black, StringAlignment.Near, StringAlignment.Center)


        ' This last NewRow leaves the cursor below the table, where the caller continues.
        myp.NewRow(theRowHeight)

    End Sub

    ''' <summary>
    ''' Only the paper size is replaced, with an A4 PaperSize whose width and height arguments are
    ''' 0. The margins and orientation keep whatever values were passed in.
    ''' </summary>
    Private Sub myp_QueryDefaultPageSettings(ByRef mypapersize As System.Drawing.Printing.PaperSize, ByRef thePaperMargin As System.Drawing.Printing.Margins, ByRef isPaperLandscape As Boolean) Handles myp.QueryDefaultPageSettings
        mypapersize = New System.Drawing.Printing.PaperSize("A4", 0, 0)
    End Sub
End Class
