Imports System.IO
Imports VBprinter

''' <summary>The VB2008Print engine through the forms that use it: the pages they build, print and save.</summary>
Public Class EngineTests

    ''' <summary>
    ''' Walks the control tree depth-first and yields each descendant before its own children, so
    ''' controls nested inside panels, tool strips or other containers are found as well; the
    ''' starting control itself is not yielded.
    ''' </summary>
    Private Shared Iterator Function All(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner In All(child)
                Yield inner
            Next
        Next
    End Function

    ''' <summary>
    ''' Yields tree nodes in pre-order, which is the top-to-bottom order of a fully expanded tree,
    ''' so the result can be compared item by item with the order in which the nodes were printed.
    ''' </summary>
    Private Shared Iterator Function Nodes(ByVal list As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each node As TreeNode In list
            Yield node
            For Each child In Nodes(node.Nodes)
                Yield child
            Next
        Next
    End Function

    Private Shared Function Preview(ByVal form As Form) As VB2008Print
        ' First throws if the form holds no preview control, so a form without one fails here
        ' rather than later with a null reference.
        Return All(form).OfType(Of VB2008Print)().First()
    End Function

    Private Shared Function Texts(ByVal page As DocPage) As List(Of String)
        ' Keeps the page's item order, so callers can check the order in which texts were drawn
        ' and not just whether they appear.
        Return page.Items.Where(Function(i) i.Kind = ItemKind.Text).Select(Function(i) i.Text).ToList()
    End Function

    Private Shared Function Texts(ByVal p As VB2008Print) As List(Of String)
        ' Joins the pages' texts in page order, so a sequence spread over several pages can be
        ' checked as one list.
        Return p.Pages.SelectMany(Function(page) Texts(page)).ToList()
    End Function

    Private Shared Function Items(ByVal page As DocPage, ByVal kind As ItemKind) As List(Of PageItem)
        Return page.Items.Where(Function(i) i.Kind = kind).ToList()
    End Function

    ''' <summary>Runs a click; each modal window it opens goes to answer, and is closed when answer returns False.</summary>
    Private Shared Function Answering(ByVal click As Action, ByVal answer As Func(Of Form, Boolean)) As List(Of String)
        ' Captions are added in the order the windows are handled; the list stays empty if the
        ' click opens no modal window.
        Dim seen As New List(Of String)
        ' A Windows Forms timer ticks through the UI message loop, and a modal window runs its own
        ' loop, so ticks keep firing while click is blocked inside ShowDialog; disposing the timer
        ' at the end of the Using stops further ticks once click returns.
        Using timer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
                                       ' ToList takes a snapshot because closing a form changes
                                       ' Application.OpenForms during the loop. A window the
                                       ' answer leaves open is recorded and answered again on the
                                       ' next tick, 300 ms later, so an answer that returns True
                                       ' must close the window itself.
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                           seen.Add(f.Text)
                                           If Not answer(f) Then f.Close()
                                       Next
                                   End Sub
            timer.Start()
            click()
        End Using
        Return seen
    End Function

    ''' <summary>Presses a dialog's OK (print, page setup, colour and font dialogs).</summary>
    Private Shared Function PressOK(ByVal f As Form) As Boolean
        ' Searches nested controls, and First throws if there is no button captioned OK. The
        ' result is True because the click closes the dialog itself, so Answering must not close
        ' it again.
        All(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
        Return True
    End Function

    ''' <summary>Types a file name into a file dialog and accepts it.</summary>
    Private Shared Function FileName(ByVal name As String) As Func(Of Form, Boolean)
        Return Function(f)
                   ' The first combo box that is not a drop-down list is the editable name box,
                   ' not the file-type list; only the dialog's direct children are searched.
                   f.Controls.OfType(Of ComboBox)().First(Function(b) b.DropDownStyle <> ComboBoxStyle.DropDownList).Text = name
                   ' Clicking the dialog's default button accepts the typed name, as pressing
                   ' Enter would.
                   CType(f.AcceptButton, Button).PerformClick()
                   Return True
               End Function
    End Function

    Private Shared Sub Press(ByVal p As VB2008Print, ByVal button As String)
        ' Only the first tool strip placed directly on the preview control is searched; First
        ' throws if no item has the given caption.
        p.Controls.OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = button).PerformClick()
    End Sub

    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As String
        ' Redirecting standard output requires UseShellExecute to be False, and ReadToEnd blocks
        ' until the tool closes its output, so the call returns only after the tool has finished
        ' writing. The program is looked up on the path, and standard error is not captured.
        Using p = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>A PDF's pages as drawn (width x height in tenths of an inch: "83 x 117" is A4 upright) and its text.</summary>
    Private Shared Function ReadPdf(ByVal file As String) As Tuple(Of List(Of String), String)
        ' A new GUID in the prefix keeps each run's page pictures apart from those of other runs
        ' in the shared temp folder.
        Dim prefix = Path.Combine(Path.GetTempPath(), "engine-" & Guid.NewGuid().ToString("N"))
        ' At 10 dots per inch a page's pixel size is its size in tenths of an inch. For example,
        ' 210 mm is 8.27 in, which becomes 83 px.
        Run("pdftoppm", "-r 10 -png """ & file & """ " & prefix)
        Dim sizes As New List(Of String)
        ' pdftoppm numbers its output prefix-N.png. Sorting by path length first puts page 10
        ' after page 9, which a plain text sort would not do.
        For Each picture In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(prefix) & "-*.png").OrderBy(Function(f) f.Length).ThenBy(Function(f) f)
            ' Image.FromFile keeps the file locked until the image is disposed, so the Using must
            ' end before the Delete.
            Using image = Drawing.Image.FromFile(picture)
                sizes.Add(image.Width & " x " & image.Height)
            End Using
            IO.File.Delete(picture)
        Next
        ' The "-" argument makes pdftotext write to standard output. Removing the line feeds joins
        ' wrapped lines, so a marker that wraps across a line still matches Contains.
        Return Tuple.Create(sizes, Run("pdftotext", """" & file & """ -").Replace(vbLf, ""))
    End Function

    ''' <summary>Runs a click that prints, waits for the PDF holding marker to land in ~/PDF, reads it and removes it.</summary>
    Private Shared Function Printed(ByVal click As Action, ByVal marker As String) As Tuple(Of List(Of String), String)
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Creating the folder first keeps GetFiles from throwing on a machine where nothing has
        ' been printed yet.
        Directory.CreateDirectory(folder)
        ' Files present before the click are excluded, so only PDFs written by this job are read.
        Dim before = Directory.GetFiles(folder)
        click()
        ' The loop polls up to 120 times at 500 ms, which gives the printer about 60 seconds.
        For wait = 1 To 120
            Threading.Thread.Sleep(500)
            ' Files are read again on every pass because they are never added to before. A PDF
            ' that is still being written, or one from another job, lacks the marker and is simply
            ' checked again next time.
            For Each file In Directory.GetFiles(folder, "*.pdf").Except(before)
                Dim pdf = ReadPdf(file)
                If pdf.Item2.Contains(marker) Then
                    IO.File.Delete(file)
                    Return pdf
                End If
            Next
        Next
        Throw New TimeoutException("no PDF holding " & marker)
    End Function

    ''' <summary>How many pixels of a page image in the box are dark (or, with red, red).</summary>
    Private Shared Function Count(ByVal picture As Bitmap, ByVal box As Rectangle, Optional ByVal red As Boolean = False) As Integer
        ' The box must lie inside the picture, or GetPixel throws. For example, pure red (255, 0,
        ' 0) passes the red test, while orange (255, 200, 0) fails it because R − G is 55.
        ' GetBrightness is HSL lightness, so pure red (0.5) and mid grey 128 (about 0.5) both
        ' count as dark, and white (1.0) does not.
        Dim n = 0
        For x = box.Left To box.Right - 1
            For y = box.Top To box.Bottom - 1
                Dim c = picture.GetPixel(x, y)
                If If(red, c.R > 180 AndAlso c.R - c.G > 60, c.GetBrightness() < 0.75) Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub Form14PrintsItsTwoPagesAtOnceWithAndWithoutThePrintDialog()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form14"), test.Form14)
                   Dim dialogs As List(Of String) = Nothing
                   ' Printed wraps Answering, so the print dialog is answered inside the click
                   ' that Printed waits on; the marker string must appear in the PDF's text for
                   ' that file to count as this job's output.
                   Dim pdf = Printed(Sub() dialogs = Answering(Sub() form.Button1.PerformClick(), AddressOf PressOK), "这是第二页")
                   ' Exactly one modal window, captioned "Print", may open.
                   Assert.Equal({"Print"}, dialogs)
                   Assert.Equal({"83 x 117", "83 x 117"}, pdf.Item1)
                   Assert.Contains("简单的演示", pdf.Item2)
                   ' Button5 prints without asking: no modal window may open during the click, yet
                   ' a PDF with the same marker must still appear.
                   pdf = Printed(Sub() Assert.Empty(Ui.ClickClosingModals(Sub() form.Button5.PerformClick())), "这是第二页")
                   Assert.Equal(2, pdf.Item1.Count)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form14ShowsTheSignInSheetInPreviewAndPrintsItLandscapeAtOnce()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form14"), test.Form14)
                   ' The row count the sheet is built from; the assertions below expect exactly
                   ' the numbers 1 to 50.
                   form.TextBox1.Text = "50"
                   Dim pages As List(Of DocPage) = Nothing
                   ' The answer copies the preview's pages and then returns False, so Answering
                   ' closes the preview window. If no window opens, pages stays Nothing and the
                   ' next line throws.
                   Answering(Sub() form.Button2.PerformClick(), Function(f)
                                                                   pages = Preview(f).Pages.ToList()
                                                                   Return False
                                                               End Function)
                   Assert.True(pages.Count >= 2)
                   Assert.All(pages, Sub(p) Assert.True(p.Width > p.Height))
                   Dim shown = pages.SelectMany(Function(p) Texts(p)).ToList()
                   ' Only numeric texts are kept, and they must be exactly 1 to 50 in order,
                   ' spread over the pages.
                   Assert.Equal(Enumerable.Range(1, 50).Select(Function(i) CStr(i)), shown.Where(Function(t) IsNumeric(t)))
                   ' The footer line, which begins with a fixed text, must appear once per page.
                   Assert.Equal(pages.Count, shown.Where(Function(t) t.StartsWith("制表：李明")).Count())
                   ' True presses Button3 and answers its print dialog with OK. False presses
                   ' Button4, where any modal window is closed unanswered and none is expected.
                   For Each withDialog In {True, False}
                       Dim dialogs As List(Of String) = Nothing
                       Dim button = If(withDialog, form.Button3, form.Button4)
                       Dim pdf = Printed(Sub() dialogs = Answering(Sub() button.PerformClick(), If(withDialog, AddressOf PressOK, Function(f) False)), "签到表")
                       Assert.Equal(If(withDialog, 1, 0), dialogs.Count)
                       ' The printed job must have as many pages as the preview, each landscape A4
                       ' (117 x 83 tenths of an inch).
                       Assert.Equal(Enumerable.Repeat("117 x 83", pages.Count), pdf.Item1)
                       Assert.Contains("第" & pages.Count & "页", pdf.Item2)
                       ' Form11 closes itself from the message loop once printing has ended.
                       Dim waited = Stopwatch.StartNew()
                       ' The wait is capped at 10 seconds; DoEvents pumps the message loop so that
                       ' the form's own close can run on this thread.
                       While Application.OpenForms.OfType(Of test.Form11)().Any() AndAlso waited.Elapsed.TotalSeconds < 10
                           Application.DoEvents()
                       End While
                       Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is test.Form11)
                   Next
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form11AndForm12BuildTheirTablesOnOpenWithTheFooterOncePerPage()
        Ui.Run(Sub()
                   Dim sheet = Preview(Ui.OpenThroughStartForm("Form11"))
                   ' Assert.Single also fails if Form11 builds more than one page.
                   Assert.Contains("签到表", Texts(Assert.Single(sheet.Pages)))
                   Dim table = Preview(Ui.OpenThroughStartForm("Form12"))
                   Dim count = table.Pages.Count
                   Assert.True(count > 1)
                   For i = 0 To count - 1
                       Assert.True(table.Pages(i).Width > table.Pages(i).Height)
                       ' i is zero-based, so the footer must carry i + 1 with the total page
                       ' count, and exactly once on each page.
                       Assert.Single(Texts(table.Pages(i)).Where(Function(t) t = "第" & (i + 1) & "页  共" & count & "页"))
                       Assert.Contains("职员信息", Texts(table.Pages(i)))
                   Next
                   ' Like "#*部门" keeps texts that start with a digit; they must be exactly 1 to
                   ' 101 in order, across all pages.
                   Assert.Equal(Enumerable.Range(1, 101).Select(Function(i) i & "部门"), Texts(table).Where(Function(t) t Like "#*部门"))
                   ' The tables' widths: 2600 tenths of a millimetre, 2590 dots of 1/254 inch.
                   Dim width = Function(page As DocPage) Items(page, ItemKind.Line).Max(Function(l) l.Points.Max(Function(p) p.X)) - page.MarginLeft
                   ' 2600 × 100 / 254 ≈ 1023.6, and with precision 0 both values are rounded, so
                   ' the measured width must round to 1024.
                   Assert.Equal(2600 * 100 / 254, width(sheet.Pages(0)), 0)
                   Assert.Equal(2590 * 100 / 254, width(table.Pages(0)), 0)
                   sheet.FindForm().Close()
                   table.FindForm().Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form21PrintsTwoLeaveFormsWithCheckBoxesBordersAndSideLabels()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form21"), test.Form21)
                   form.TextBox1.Text = "李雷"
                   form.Button1.PerformClick()
                   Dim page = Assert.Single(form.myp.Pages)
                   ' Four matches means both texts are found twice, which gives one title and one
                   ' name for each of the two forms.
                   Assert.Equal(4, Texts(page).Where(Function(t) t = "A单位请假单" OrElse t = "李雷").Count())
                   Dim boxes = Items(page, ItemKind.CheckBox)
                   ' There are ten check boxes in total, two of them checked.
                   Assert.Equal({10, 2}, {boxes.Count, boxes.Where(Function(b) b.Checked).Count()})
                   Assert.Contains(page.Items, Function(i) i.Dash = Drawing.Drawing2D.DashStyle.DashDot)
                   ' Every vertical text starting with that character must lie to the right of the
                   ' right margin, that is, in the margin beside the form.
                   Assert.All(page.Items.Where(Function(i) i.Vertical AndAlso i.Text.StartsWith("第")), Sub(i) Assert.True(i.Bounds.X > page.Width - page.MarginRight))
                   ' "2211" round 姓名: thick left and top, thin right and bottom.
                   Dim cell = page.Items.First(Function(i) i.Text = "姓名").Bounds
                   ' Finds the first line that starts within 1 unit of the given corner and
                   ' returns its pen width. The corners are passed as bottom-left, top-left,
                   ' top-right and bottom-right, so each side is found only if its line starts at
                   ' that corner.
                   Dim side = Function(a As PointF) Items(page, ItemKind.Line).First(Function(l) Math.Abs(l.Points(0).X - a.X) < 1 AndAlso Math.Abs(l.Points(0).Y - a.Y) < 1).PenWidth
                   Dim widths = {New PointF(cell.Left, cell.Bottom), New PointF(cell.Left, cell.Top), New PointF(cell.Right, cell.Top), New PointF(cell.Right, cell.Bottom)}.Select(side).ToList()
                   ' The widths are checked in the order left, top, right, bottom: left equals
                   ' top, top is thicker than right, and right equals bottom.
                   Assert.True(widths(0) = widths(1) AndAlso widths(1) > widths(2) AndAlso widths(2) = widths(3))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DrawDrawsEachShapeOnAPageOfItsOwn()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Draw"), test.Draw)
                   Dim kinds As New List(Of String)
                   For Each button In {form.Button1, form.Button2, form.Button3, form.Button4, form.Button5, form.Button6, form.Button7}
                       button.PerformClick()
                       ' Assert.Single requires each button to replace the previous page rather
                       ' than add to it. Kind names are joined with spaces; for example, the
                       ' second button yields "Path Fill~".
                       kinds.Add(String.Join(" ", Assert.Single(form.myp.Pages).Items.Select(Function(i) i.Kind.ToString() & If(i.Color2 <> 0, "~", ""))))
                   Next
                   ' "~": drawn with the blue-to-red gradient pen or brush.
                   Assert.Equal({"Path Path Path~", "Path Fill~", "Path~", "FillPath~", "Path", "Path", "Path"}, kinds)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DrawCellTestZydyAndRotateBuildTheirPagesOnOpen()
        Ui.Run(Sub()
                   ' DrawCellTest's page must be landscape.
                   Dim page = Assert.Single(Preview(Ui.OpenThroughStartForm("DrawCellTest")).Pages)
                   Assert.True(page.Width > page.Height)
                   ' 36 texts match the cell-caption pattern with two characters in the middle,
                   ' and 18 items are drawn vertically.
                   Assert.Equal({36, 18}, {Texts(page).Where(Function(t) t Like "单元格??对齐").Count(), page.Items.Where(Function(i) i.Vertical).Count()})
                   ' Every one-character text, in drawing order, must spell out exactly this
                   ' sequence of characters.
                   Assert.Equal("亿千百十万千百十元角分253658278".Select(Function(c) CStr(c)), Texts(page).Where(Function(t) t.Length = 1))
                   page = Assert.Single(Preview(Ui.OpenThroughStartForm("zydy")).Pages)
                   Assert.Contains("这是简历的结束行", Texts(page))
                   Assert.Single(Items(page, ItemKind.Image))
                   ' Exactly one path has red as its second colour.
                   Assert.Single(Items(page, ItemKind.Path).Where(Function(i) i.Color2 = Color.Red.ToArgb()))
                   page = Assert.Single(Preview(Ui.OpenThroughStartForm("rotate")).Pages)
                   ' Only transform items that carry a matrix are counted; exactly seven must.
                   Assert.Equal(7, Items(page, ItemKind.Transform).Where(Function(i) i.Matrix IsNot Nothing).Count())
                   Assert.Equal(3, Items(page, ItemKind.Image).Count)
                   ' Every image must end above the bottom margin.
                   Assert.True(Items(page, ItemKind.Image).Max(Function(i) i.Bounds.Bottom) < page.Height - page.MarginBottom)
                   ' ToList takes a snapshot because each Close removes a form from
                   ' Application.OpenForms.
                   For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                       f.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintzdxDrawsTheBindingLineAsSetUp()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("printzdx"), test.printzdx)
                   ' Page 0 is rendered at 100 per inch, so an A4 page is 827 x 1169 px, the sizes
                   ' the rectangles below use.
                   Dim image = Function() form.myp.PageImage(form.myp.Pages(0), 100)
                   ' At 0 the line runs down the middle of the left margin (10 mm); at 300 it lies 30 mm in from its side.
                   Using picture = image()
                       ' A 10 mm margin is about 39 px, so its middle is near x = 19–20; the
                       ' two-pixel column must hold over 300 dark pixels.
                       Assert.True(Count(picture, New Rectangle(19, 0, 2, 1169)) > 300)
                   End Using
                   ' 30 mm is about 118 px, so the bands are y = 117–118 for the top, x = 708–709
                   ' for the right (827 − 119) and y = 1050–1051 for the bottom.
                   Dim bands = {New Rectangle(0, 117, 827, 2), New Rectangle(827 - 119, 0, 2, 1169), New Rectangle(0, 1169 - 119, 827, 2)}
                   Dim sides = {form.zdxtype_top, form.zdxtype_right, form.zdxtype_bottom}
                   For k = 0 To 2
                       sides(k).Checked = True
                       form.zdxposition.Text = "300"
                       form.刷新打印预览结果.PerformClick()
                       Using picture = image()
                           ' The side's caption is passed as the message, so a failure names the
                           ' side whose line is missing.
                           Assert.True(Count(picture, bands(k)) > 200, sides(k).Text)
                       End Using
                   Next
                   ' The font and colour dialogs (jobs 2 to 4) start from what is set; OK takes it.
                   form.zdxtext.ForeColor = Color.Red
                   For Each button In {form.Button37, form.Button36, form.zdxlinecolor}
                       ' Each of the three buttons must open exactly one modal window.
                       Assert.Single(Answering(Sub() button.PerformClick(), AddressOf PressOK))
                   Next
                   form.刷新打印预览结果.PerformClick()
                   Using picture = image()
                       ' The bottom side is still selected from the loop's last pass, so red text
                       ' must show in the strip just above the bottom line (y 1041 to 1060).
                       Assert.True(Count(picture, New Rectangle(380, 1169 - 128, 67, 20), True) > 20)
                   End Using
                   form.zdxposition.Text = "abc"
                   ' A non-numeric position must raise exactly one modal message.
                   Assert.Single(Ui.ClickClosingModals(Sub() form.刷新打印预览结果.PerformClick()))
                   ' After that message, the rebuilt page holds a single page with no text on it.
                   Assert.Empty(Texts(Assert.Single(form.myp.Pages)))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RichTextBoxPrintPrintsBothBoxesAsFormattedTextAndAsImages()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("RichTextBoxPrint"), test.RichTextBoxPrint)
                   ' The form loads them from the program's folder, which under the test host is the host's.
                   form.r1.LoadFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rtf1.rtf"))
                   form.R2.LoadFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rtf2.rtf"))
                   ' Button2 prints the boxes as formatted text.
                   form.Button2.PerformClick()
                   Dim shown = form.myp.Pages.SelectMany(Function(p) Items(p, ItemKind.Text)).ToList()
                   Dim at = Function(text As String) shown.First(Function(i) i.Text = text)
                   ' at uses First, which throws when a text is missing, so the check passes only
                   ' if every listed text was drawn.
                   Assert.All({"春季新品介绍", "绿茶", "250克/罐", "会议通知", "9:40-11:00"}, Sub(t) at(t))
                   ' Fonts are told apart by name, size and style together; at least six
                   ' combinations, and at least five colours, must survive from the boxes.
                   Assert.True(shown.Select(Function(i) i.FontName & i.FontSize & i.FontStyle.ToString()).Distinct().Count() >= 6)
                   Assert.True(shown.Select(Function(i) i.Color).Distinct().Count() >= 5)
                   ' The text printed after the boxes must start no higher than the last box's
                   ' final line, with 0.5 units of tolerance.
                   Assert.True(at("打印RichTextBox控件的内容后接下去可以打印的内容").Bounds.Top >= at("二〇二四年四月八日").Bounds.Bottom - 0.5)
                   ' Button4 prints the boxes as images, so none of their words may appear as
                   ' text.
                   form.Button4.PerformClick()
                   Dim pages = form.myp.Pages
                   Assert.DoesNotContain("绿茶", Texts(form.myp))
                   ' Every image must be as wide as page 0's printable width, rounded to whole
                   ' units.
                   Assert.All(pages.SelectMany(Function(p) Items(p, ItemKind.Image)), Sub(i) Assert.Equal(pages(0).Width - pages(0).MarginLeft - pages(0).MarginRight, i.Bounds.Width, 0))
                   Assert.Contains("打印RichTextBox控件的内容后接下去可以打印的内容", Texts(pages.Last()))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form2TextStylesWithHeaderAndFooterLinesWatermarkAndMargins()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   form.ToolStripMenuItem4.PerformClick()
                   Dim first = form.myp.Pages(0)
                   ' The texts ending this way on the first page must carry styles 0 to 6, in this
                   ' order.
                   Assert.Equal({0, 1, 2, 3, 4, 5, 6}, Items(first, ItemKind.Text).Where(Function(i) i.Text.EndsWith("文字输出")).Select(Function(i) i.Style))
                   For Each page In form.myp.Pages
                       Assert.Single(Texts(page).Where(Function(t) t = "第" & (form.myp.Pages.IndexOf(page) + 1) & "页共" & form.myp.Pages.Count & "页"))
                       ' Exactly two lines per page start outside the body: one in the header and
                       ' one in the footer.
                       Assert.Equal(2, Items(page, ItemKind.Line).Where(Function(l) l.Points(0).Y < page.MarginTop OrElse l.Points(0).Y > page.Height - page.MarginBottom).Count())
                   Next
                   ' At 50 per inch the page is about 413 x 585 px.
                   Using picture = form.myp.PageImage(first, 50)
                       ' The band from y 250 to 350, across the full page width, must hold over
                       ' 500 red pixels.
                       Assert.True(Count(picture, New Rectangle(0, 250, 413, 100), True) > 500)
                       ' This checks for a dark vertical run about one inch (50 px) from the left
                       ' edge.
                       Assert.True(Count(picture, New Rectangle(49, 60, 2, 400)) > 100)
                   End Using
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form2TextCellAndBackgroundJobs()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   form.纯文本输出测试ToolStripMenuItem.PerformClick()
                   Dim pages = form.myp.Pages
                   ' There must be at least five pages, with page 2 landscape and page 3 upright.
                   Assert.True(pages.Count >= 5 AndAlso pages(1).Width > pages(1).Height AndAlso pages(2).Width < pages(2).Height)
                   ' 100 × 100 / 254 ≈ 39.37, which is compared at one decimal as 39.4.
                   Assert.Equal(100 * 100 / 254, pages(1).MarginLeft, 1)
                   Assert.Equal(300 * 100 / 254, pages(1).MarginBottom, 1)
                   ' The first three fills on page 5 must be blue, red and blue, in drawing order.
                   Assert.Equal({Color.Blue.ToArgb(), Color.Red.ToArgb(), Color.Blue.ToArgb()}, Items(pages(4), ItemKind.Fill).Select(Function(i) i.Color).Take(3))
                   form.单元格测试ToolStripMenuItem.PerformClick()
                   Assert.Equal(2, form.myp.Pages.Count)
                   Assert.Equal(4, Texts(form.myp).Where(Function(t) t = "多").Count())
                   ' Text without a width goes on where the text before it ended.
                   form.文本测试ToolStripMenuItem.PerformClick()
                   Dim shown = Items(form.myp.Pages(0), ItemKind.Text)
                   Dim one = shown.First(Function(i) i.Text.StartsWith("这是第一次输出的文本(单行)")).Bounds
                   Dim two = shown.First(Function(i) i.Text.StartsWith("这是第2次输出的文本,紧接着第一次的后面。")).Bounds
                   ' The second text must start where the first ended, to one decimal, on the same
                   ' top line.
                   Assert.Equal(one.Right, two.Left, 1)
                   Assert.Equal(one.Top, two.Top)
                   form.设置背景图片ToolStripMenuItem.PerformClick()
                   Assert.NotNull(form.myp.backgroundImage)
                   form.清除背景图片ToolStripMenuItem.PerformClick()
                   Assert.Null(form.myp.backgroundImage)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form2DocumentsMadeWithNewDocAndTreeViews()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form2"), test.Form2)
                   form.用NewDoc与EndDoc创建打印作业ToolStripMenuItem.PerformClick()
                   ' Distinct keeps first-seen order. 827x1169 is A4 upright in hundredths of an
                   ' inch, and the third size is 11.69 by 16.54 inches.
                   Assert.Equal({"827x1169", "1169x827", "1169x1654"}, form.myp.Pages.Select(Function(p) p.Width & "x" & p.Height).Distinct())
                   Assert.Equal(300 * 100 / 254, form.myp.Pages.Last().MarginBottom, 1)
                   ' The whole tree, then the next line; a node that no longer fits starts a new page.
                   form.打印TreeView控件的内容ToolStripMenuItem.PerformClick()
                   Dim tree = Nodes(form.TreeView1.Nodes).ToList()
                   Dim isNode = Function(t As String) tree.Any(Function(n) n.Text = t)
                   ' Printed texts that are not node names are dropped, and the rest must follow
                   ' the tree's pre-order exactly.
                   Assert.Equal(tree.Select(Function(n) n.Text), Texts(form.myp).Where(isNode))
                   Assert.Contains("这是打印TreeView控件后接下去可打印的地方哦", Texts(form.myp.Pages.Last()))
                   Dim page = form.myp.Pages(0)
                   ' On the first page, no node may reach past the bottom margin.
                   Assert.True(Items(page, ItemKind.Text).Where(Function(i) isNode(i.Text)).Max(Function(i) i.Bounds.Bottom) <= page.Height - page.MarginBottom)
                   form.打印TreeView控件的第一与第二层的内容ToolStripMenuItem.PerformClick()
                   ' Only nodes at levels 0 and 1 may be printed, still in pre-order.
                   Assert.Equal(tree.Where(Function(n) n.Level < 2).Select(Function(n) n.Text), Texts(form.myp).Where(isNode))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePreviewToolbarSavesOpensExportsSetsUpThePageAndPrints()
        Ui.Run(Sub()
                   Dim zydy = Preview(Ui.OpenThroughStartForm("zydy"))
                   ' One unique base name is used for every file this test writes, so the cleanup
                   ' below can find them all by prefix.
                   Dim name = Path.Combine(Path.GetTempPath(), "engine-" & Guid.NewGuid().ToString("N"))
                   Answering(Sub() Press(zydy, "保存报表"), FileName(name & ".xml"))
                   ' Load throws if the saved report is not well-formed XML.
                   Xml.Linq.XDocument.Load(name & ".xml")
                   Dim other = Preview(Ui.OpenThroughStartForm("DrawCellTest"))
                   ' Opening the saved report into the other preview must replace its content with
                   ' the first one's texts.
                   Answering(Sub() Press(other, "打开报表"), FileName(name & ".xml"))
                   Assert.Equal(Texts(zydy), Texts(other))
                   Answering(Sub() Press(zydy, "另存为图片"), FileName(name & ".png"))
                   ' The image export appends _1 for the first page. 1240 x 1754 is 8.27 x 11.69
                   ' in at 150 per inch, with the halves rounded.
                   Using picture = Image.FromFile(name & "_1.png")
                       Assert.Equal(New Size(1240, 1754), picture.Size)
                   End Using
                   Answering(Sub() Press(zydy, "另存为PDF"), FileName(name & ".pdf"))
                   Assert.Equal({"83 x 117"}, ReadPdf(name & ".pdf").Item1)
                   ' Page setup lays the embedded preview out again on the chosen paper and margins.
                   Dim left = zydy.Pages(0).MarginLeft
                   Dim nameCell = Function() zydy.Pages(0).Items.First(Function(i) i.Text = "姓名").Bounds.Size
                   Dim nameSize = nameCell()
                   Answering(Sub() Press(zydy, "页面设置"), Function(f)
                                                                ' Switches to landscape and doubles the left margin
                                                                ' through the dialog's controls; Double.Parse
                                                                ' follows the current culture.
                                                                CType(All(f).First(Function(c) c.Name = "radio_landscape"), RadioButton).Checked = True
                                                                Dim box = All(f).First(Function(c) c.Name = "textbox_left")
                                                                box.Text = (2 * Double.Parse(box.Text)).ToString()
                                                                Return PressOK(f)
                                                            End Function)
                   Assert.True(zydy.Pages(0).Width > zydy.Pages(0).Height)
                   ' The range from 1.9 to 2.1 times the old margin allows for rounding when the
                   ' margin is converted between units.
                   Assert.InRange(zydy.Pages(0).MarginLeft, 1.9 * left, 2.1 * left)
                   Assert.Equal(nameSize, nameCell()) ' the cells before the résumé's wide-margin ones keep theirs
                   Dim pdf = Printed(Sub() Answering(Sub() Press(zydy, "打印"), AddressOf PressOK), "这是简历的结束行")
                   ' Every printed page must be landscape A4, one for each page in the preview.
                   Assert.Equal(Enumerable.Repeat("117 x 83", zydy.Pages.Count), pdf.Item1)
                   ' Removes the saved XML, PNG and PDF files, which all start with the same base
                   ' name.
                   For Each file In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(name) & "*")
                       IO.File.Delete(file)
                   Next
                   For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                       f.Close()
                   Next
               End Sub)
    End Sub
End Class
