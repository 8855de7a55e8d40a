Imports System.IO
Imports VBprinter

''' <summary>EasyReport through its forms: templates, preview, printing, designer and wizard.</summary>
Public Class EasyReportTests

    ''' <summary>A modal window a job opened: caption, preview pages, the designer's template text.</summary>
    Private Class Seen
        ''' <summary>
        ''' Template is Nothing unless the window was a ReportDesigner.
        ''' </summary>
        Public Caption, Template As String
        ''' <summary>
        ''' Pages is Nothing when the window holds no VB2008Print, as for a message box; otherwise
        ''' it is a list taken before the window closes.
        ''' </summary>
        Public Pages As List(Of DocPage)
    End Class

    Private Shared ReadOnly ExeFolder As String = Path.GetDirectoryName(GetType(test.Form1).Assembly.Location)

    Private Shared Function Find(ByVal c As Control) As VB2008Print
        ' Depth-first: it returns the control itself if it is a VB2008Print, otherwise the first
        ' one found among its children and their descendants, or Nothing.
        Return If(TryCast(c, VB2008Print), c.Controls.Cast(Of Control)().Select(AddressOf Find).FirstOrDefault(Function(p) p IsNot Nothing))
    End Function

    ''' <summary>Clicks while a timer records and closes each modal window, unless act (given the window) ends it.</summary>
    Private Shared Function Click(ByVal button As Button, Optional ByVal act As Func(Of Form, Boolean) = Nothing) As List(Of Seen)
        Dim seen As New List(Of Seen)
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
                                       ' Every visible modal window is handled on each tick. The
                                       ' list is copied first because closing a form changes
                                       ' Application.OpenForms.
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                           seen.Add(New Seen With {.Caption = f.Text, .Pages = Find(f)?.Pages.ToList(), .Template = TryCast(f, ReportDesigner)?.Editor.Text})
                                           Try
                                               ' If act returns True, it has ended the window
                                               ' itself and it is not closed here; False or no act
                                               ' means the window is closed after being recorded.
                                               If act IsNot Nothing AndAlso act(f) Then Continue For
                                           Catch ex As Exception
                                               ' A failed assertion or other error inside act
                                               ' replaces the recorded caption with the exception
                                               ' text, so the caller's caption check fails and
                                               ' shows it.
                                               seen.Last().Caption = ex.ToString()
                                           End Try
                                           f.Close()
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        ' The windows are listed in the order they were seen, one entry per window.
        Return seen
    End Function

    Private Shared Function TextsOf(ByVal pages As IEnumerable(Of DocPage)) As List(Of String)
        ' Joins the text items of all pages in page order and then drawing order.
        Return pages.SelectMany(Function(p) p.Items).Where(Function(i) i.Kind = ItemKind.Text).Select(Function(i) i.Text).ToList()
    End Function

    Private Shared Function Sql(ByVal query As String) As String
        Return CStr(Ui.Query(query))
    End Function

    Private Shared Function Open(Of T As Form)() As T
        Return CType(Ui.OpenThroughStartForm(GetType(T).Name), T)
    End Function

    ''' <summary>Runs a print job; the page count of the PDF it wrote (which is then removed).</summary>
    Private Shared Function PrintedPages(ByVal print As Action) As Integer
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The PDFs already in the folder are listed before printing, so only a new file counts as
        ' this job's output.
        Dim before = Directory.GetFiles(folder, "*.pdf")
        print()
        For wait = 1 To 60
            Threading.Thread.Sleep(1000)
            Dim made = Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault()
            If made Is Nothing Then Continue For
            ' The extra second gives the new file time to be fully written before pdfinfo reads
            ' it.
            Threading.Thread.Sleep(1000)
            Dim info = Process.Start(New ProcessStartInfo("pdfinfo", """" & made & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Takes the line of pdfinfo output that starts with "Pages:" and drops those six
            ' characters, leaving the count, which CInt then converts.
            Dim pages = info.StandardOutput.ReadToEnd().Split(ChrW(10)).First(Function(l) l.StartsWith("Pages:")).Substring(6)
            File.Delete(made)
            Return CInt(pages)
        Next
        ' Zero means no new PDF appeared within about a minute.
        Return 0
    End Function

    <Fact>
    Public Sub DesignButtonsOpenTheDesignerOnTheirTemplateWithTheData()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   Dim files = {"普通报表", "计算字段报表", "分组报表1", "计算公式报表", "分组报表2", "图片及复选框报表"}
                   ' Pairs each button with the template file of the same position; Select's index
                   ' picks the name, so Button8 goes with the fourth file.
                   For Each job In {form.Button1, form.Button4, form.Button6, form.Button8, form.Button10, form.Button12}.Select(Function(b, i) New With {b, .file = files(i) & ".mb"})
                       ' Single insists that the click opens exactly one window, the designer.
                       Dim seen = Click(job.b).Single()
                       Assert.Equal("报表设计 - " & job.file, seen.Caption)
                       ' The designer must show the template file's text unchanged.
                       Assert.Equal(File.ReadAllText(Path.Combine(ExeFolder, job.file)), seen.Template)
                       Assert.Contains("制表人：张明", TextsOf(seen.Pages))
                       ' The image report's data comes from a different grid, so a different cell
                       ' text is expected there.
                       Assert.Contains(If(job.b Is form.Button12, "表格2", "苹果汁"), TextsOf(seen.Pages))
                   Next
                   form.Close()
                   Dim checks = Open(Of test.checkprint)()
                   Dim cheque = Click(checks.Button1).Single()
                   Assert.Equal("报表设计 - 支票套打.mb", cheque.Caption)
                   Assert.Contains("示例科技有限公司", TextsOf(cheque.Pages))
                   checks.Close()
                   Dim columns = Open(Of test.Form25)()
                   Assert.Equal("报表设计 - 多栏报表.mb", Click(columns.Button1).Single().Caption)
                   columns.Close()
                   Dim inVB = Open(Of test.EasyReportToVB2008Print)()
                   Assert.Contains("制表人：norteria", TextsOf(Click(inVB.Button1).Single().Pages))
                   inVB.Close()
                   Dim add = Open(Of test.AddEasyReportToVB2008Print)()
                   Assert.Contains("制表人：张三", TextsOf(Click(add.Button1).Single().Pages))
                   add.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DesignerPreviewsTheEditedTemplateAndSavesItToItsFile()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   Dim file = Path.Combine(ExeFolder, "普通报表.mb")
                   Dim original = IO.File.ReadAllText(file)
                   Dim previewed As Boolean
                   Click(form.Button1, Function(f)
                                           Dim designer = CType(f, ReportDesigner)
                                           designer.Editor.Text = designer.Editor.Text.Replace("Text=""产品订购报表""", "Text=""产品订购月报""")
                                           Dim waited = Stopwatch.StartNew()
                                           ' Pumps messages for up to five seconds, until the
                                           ' designer's own preview picks up the edited title.
                                           While Not previewed AndAlso waited.Elapsed.TotalSeconds < 5
                                               Application.DoEvents()
                                               previewed = TextsOf(designer.Preview.Pages).Contains("产品订购月报")
                                           End While
                                           designer.SaveButton.PerformClick()
                                           ' False lets Click close the designer after the save.
                                           Return False
                                       End Function)
                   Dim saved = IO.File.ReadAllText(file)
                   ' The original template is written back before any assertion, so a failure does
                   ' not leave the edited file behind.
                   IO.File.WriteAllText(file, original)
                   Assert.True(previewed)
                   Assert.Contains("Text=""产品订购月报""", saved)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewsFillInTheVariablesAndTheData()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   Dim seen = Click(form.Button3).Single()
                   Assert.Equal("普通报表 - 报表预览", seen.Caption)
                   ' The report fills exactly two preview pages.
                   Assert.Equal(2, seen.Pages.Count)
                   Dim texts = TextsOf(seen.Pages)
                   For Each shown In {"单位：示例单位", "制表人：张明", "联系邮箱：zhangming@mail.example　联系QQ：10000001", "第2页 共2页", Sql("SELECT SUM(订购量) FROM 产品")}
                       Assert.Contains(shown, texts)
                   Next
                   Dim products = Sql("SELECT GROUP_CONCAT(产品名称, '|') FROM 产品").Split("|"c)
                   ' The names are joined with '|' in the query and split back. Intersect yields
                   ' distinct names, so every product name must appear somewhere in the report.
                   Assert.Equal(products.Length, texts.Intersect(products).Count())
                   form.Close()
                   Dim inVB = Open(Of test.EasyReportToVB2008Print)()
                   Assert.Contains("制表人：norteria", TextsOf(Click(inVB.Button4).Single().Pages))
                   inVB.Close()
                   Dim add = Open(Of test.AddEasyReportToVB2008Print)()
                   Dim own = Click(add.Button2).Single()
                   Assert.Equal("普通报表2 - 报表预览", own.Caption)
                   Assert.Contains("制表人：张三", TextsOf(own.Pages))
                   add.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ComputedFieldsAndFormulasGiveAmountsAndTotals()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   ' The expected grand total uses thousands separators and two decimals; for
                   ' example, 12345.6 becomes "12,345.60".
                   Dim total = CDec(Ui.Query("SELECT SUM(订购量 * 单价) FROM 产品")).ToString("#,##0.00")
                   Dim computed = TextsOf(Click(form.Button5).Single().Pages)
                   Dim formulas = TextsOf(Click(form.Button9).Single().Pages)
                   For Each texts In {computed, formulas}
                       Assert.Contains("760.00", texts)   ' 牛奶: 40 × 19.00
                       Assert.Contains(total, texts)
                   Next
                   ' The formula report must also show the product count and the highest unit
                   ' price in two decimals.
                   Assert.Contains(Sql("SELECT COUNT(*) FROM 产品"), formulas)
                   Assert.Contains(CDec(Ui.Query("SELECT MAX(单价) FROM 产品")).ToString("0.00"), formulas)
                   Assert.Contains("缺货", formulas)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GroupReportsSumEachSupplierAndTheSecondStartsEachOnANewPage()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   Dim suppliers = CInt(Sql("SELECT COUNT(DISTINCT 供应商) FROM 产品"))
                   Dim grouped = Click(form.Button7).Single().Pages
                   Dim texts = TextsOf(grouped)
                   ' One group heading is expected for each distinct supplier.
                   Assert.Equal(suppliers, texts.Where(Function(t) t.StartsWith("供应商：")).Count())
                   Dim footer = texts.IndexOf("德昌粮油 小计")
                   ' A group's subtotal line is followed by its product count with the unit and
                   ' then its summed order quantity.
                   Assert.Equal(Sql("SELECT COUNT(*) FROM 产品 WHERE 供应商 = '德昌粮油'") & " 种", texts(footer + 1))
                   Assert.Equal(Sql("SELECT SUM(订购量) FROM 产品 WHERE 供应商 = '德昌粮油'"), texts(footer + 2))
                   ' Fewer pages than suppliers means the first group report puts several groups
                   ' on a page.
                   Assert.True(grouped.Count < suppliers)
                   Dim paged = Click(form.Button11).Single().Pages
                   ' The second group report gives each supplier a page of its own, with exactly
                   ' one heading on each.
                   Assert.Equal(suppliers, paged.Count)
                   Assert.True(paged.All(Function(p) TextsOf({p}).Where(Function(t) t.StartsWith("供应商：")).Count() = 1))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImageReportShowsTheGridsImagesAndCheckBoxes()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   Dim pages = Click(form.Button13).Single().Pages
                   Dim items = pages.SelectMany(Function(p) p.Items).ToList()
                   ' Two images are expected in the whole report.
                   Assert.Equal(2, items.Where(Function(i) i.Kind = ItemKind.Image).Count())
                   Dim rows = form.d2.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
                   Dim boxes = items.Where(Function(i) i.Kind = ItemKind.CheckBox).Select(Function(b) b.Checked).ToList()
                   ' One check box per grid row, not counting the grid's new-row line.
                   Assert.Equal(rows.Count, boxes.Count)
                   Assert.Equal({True, False, False}, boxes.Take(3))
                   Assert.Contains(CStr(rows.Last().Cells(2).Value), TextsOf(pages))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MarginsPassedReplaceTheTemplates()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   ' Multiplying hundredths of an inch by 0.254 gives millimetres, and CInt
                   ' rounds: 20 mm is about 78.74 hundredths, which gives 20.
                   Dim millimetres = Function(p As DocPage) {p.MarginLeft, p.MarginTop, p.MarginRight, p.MarginBottom}.Select(Function(m) CInt(m * 0.254))
                   Assert.Equal({20, 15, 15, 15}, millimetres(Click(form.Button3).Single().Pages(0)))
                   ' The margins passed by Button16 override the ones in the template that Button3
                   ' previews with.
                   Assert.Equal({20, 5, 5, 10}, millimetres(Click(form.Button16).Single().Pages(0)))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub WizardMakesATemplateOfTheChosenColumnsAndOpensItInTheDesigner()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Formreport)()
                   Dim seen = Click(form.Button2, Function(f)
                                                      Dim wizard = TryCast(f, ReportWizard)
                                                      ' Windows other than the wizard, such as the
                                                      ' designer that follows it, are recorded and closed
                                                      ' by Click.
                                                      If wizard Is Nothing Then Return False
                                                      Assert.Equal({"产品名称", "供应商", "单价", "订购量"}, wizard.ColumnList.Items.Cast(Of String)())
                                                      ' Unchecks the second column, the supplier, so the
                                                      ' generated template leaves it out.
                                                      wizard.ColumnList.SetItemChecked(1, False)
                                                      wizard.TitleBox.Text = "向导报表"
                                                      wizard.OkButton.PerformClick()
                                                      ' True because OK has ended the wizard itself.
                                                      Return True
                                                  End Function)
                   ' The wizard's OK leads straight on to the designer, opened on a new, unsaved
                   ' template.
                   Assert.Equal({"报表向导", "报表设计 - 新报表"}, seen.Select(Function(s) s.Caption))
                   Assert.Contains("Column=""数量""", seen(1).Template)
                   Assert.DoesNotContain("供应商名称", seen(1).Template)
                   For Each shown In {"向导报表", "苹果汁", "制表人：张明　联系邮箱：zhangming@mail.example　联系QQ：10000001　单位：示例单位"}
                       Assert.Contains(shown, TextsOf(seen(1).Pages))
                   Next
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportStringsShowInTheEmbeddedPreviewWithItsFooter()
        Ui.Run(Sub()
                   Dim inVB = Open(Of test.EasyReportToVB2008Print)()
                   ' This button fills the form's embedded document directly, without a modal
                   ' window.
                   inVB.Button3.PerformClick()
                   Assert.Equal(2, inVB.p.Pages.Count)
                   Assert.True(inVB.p.Pages.All(Function(p) TextsOf({p}).Contains("大跃进艱吉期国戟地")))
                   Assert.Contains("制表人：norteria", TextsOf(inVB.p.Pages))
                   inVB.Close()
                   Dim add = Open(Of test.AddEasyReportToVB2008Print)()
                   add.Button3.PerformClick()
                   Dim pages = add.p.Pages
                   ' start is the first page of the added report, found by its heading.
                   Dim start = pages.FindIndex(Function(p) TextsOf({p}).Contains("产品清单"))
                   Assert.Contains(TextsOf({pages(0)}), Function(t) t.StartsWith("先用VB2008Print"))
                   ' The page just before the report holds none of the report's footer text.
                   Assert.DoesNotContain("制表人：张三", TextsOf({pages(start - 1)}))
                   ' start + 2 equals the last index, so the report takes the last two pages of
                   ' the document.
                   Assert.Equal(pages.Count - 1, start + 2)
                   Assert.Contains(TextsOf({pages.Last()}), Function(t) t.StartsWith("添加完成后"))
                   ' The last page's number and total count the whole document, including the
                   ' pages placed before the report.
                   Assert.Contains("第" & pages.Count & "页 共" & pages.Count & "页", TextsOf({pages.Last()}))
                   add.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form25PreviewsTwoColumnsPerPage()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form25)()
                   Dim page = Click(form.Button2).Single().Pages.First()
                   Dim products = Sql("SELECT GROUP_CONCAT(产品名称, '|') FROM 产品").Split("|"c)
                   Dim names = page.Items.Where(Function(i) i.Kind = ItemKind.Text AndAlso products.Contains(i.Text)).ToList()
                   Assert.Equal(products.Length, names.Count)
                   ' The product names on the first page sit at two distinct rounded left edges,
                   ' one for each column.
                   Assert.Equal(2, names.Select(Function(i) Math.Round(i.Bounds.X)).Distinct().Count())
                   Assert.Contains("制表人：张三", TextsOf({page}))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ChequeOverlayPrintsOnlyTheFilledInFields()
        Ui.Run(Sub()
                   Dim form = Open(Of test.checkprint)()
                   Dim full = Click(form.Button2).Single().Pages.Single()
                   Dim overlay = Click(form.Button3).Single().Pages.Single()
                   ' The date is formatted the way the cheque shows it, from the form's date
                   ' picker.
                   For Each value In {"壹佰叁拾伍万贰仟零贰拾叁元柒角捌分", "示例科技有限公司", "工行株洲市分行", "123456789123456789", "合同款", form.rq.Value.ToString("yyyy年M月d日")}
                       Assert.Contains(value, TextsOf({full}))
                       Assert.Contains(value, TextsOf({overlay}))
                   Next
                   Assert.Contains("出票人账号：", TextsOf({full}))
                   ' The overlay leaves out the printed labels and ruling lines and keeps only the
                   ' filled-in values.
                   Assert.DoesNotContain("出票人账号：", TextsOf({overlay}))
                   Assert.Contains(full.Items, Function(i) i.Kind = ItemKind.Line)
                   Assert.DoesNotContain(overlay.Items, Function(i) i.Kind = ItemKind.Line)
                   ' Width in hundredths of an inch times 0.254 gives millimetres; 225 mm is
                   ' expected.
                   Assert.Equal(225, CInt(full.Width * 0.254))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintJobsPrintWithoutPreviewAfterThePrinterDialogWhenAsked()
        Ui.Run(Sub()
                   ' Presses the dialog's accept button and returns True, so Click does not close
                   ' the window a second time.
                   Dim pressOk = Function(f As Form)
                                     f.AcceptButton.PerformClick()
                                     Return True
                                 End Function
                   Dim form = Open(Of test.Formreport)()
                   ' Button15 prints at once with no window; Button14 first shows the print
                   ' dialog, which is confirmed. Each job writes a PDF of two pages.
                   Assert.Equal(2, PrintedPages(Sub() Assert.Empty(Click(form.Button15))))
                   Assert.Equal(2, PrintedPages(Sub() Assert.Equal({"Print"}, Click(form.Button14, pressOk).Select(Function(s) s.Caption))))
                   form.Close()
                   Dim checks = Open(Of test.checkprint)()
                   ' The cheque jobs print one page each, directly or through the dialog.
                   Assert.Equal(1, PrintedPages(Sub() Assert.Empty(Click(checks.Button5))))
                   Assert.Equal(1, PrintedPages(Sub() Assert.Single(Click(checks.Button4, pressOk))))
                   checks.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AZeroAmountOnlyGivesItsMessage()
        Ui.Run(Sub()
                   Dim form = Open(Of test.checkprint)()
                   ' With a zero amount, each of the five buttons must open only a message.
                   form.je.Value = 0
                   For Each button In {form.Button1, form.Button2, form.Button3, form.Button4, form.Button5}
                       Dim seen = Click(button).Single()
                       ' A window with no preview and no designer: Find found no VB2008Print, and
                       ' the window is not a ReportDesigner.
                       Assert.Null(seen.Pages)
                       Assert.Null(seen.Template)
                   Next
                   form.Close()
               End Sub)
    End Sub
End Class
