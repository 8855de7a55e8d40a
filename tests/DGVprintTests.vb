Imports System.IO
Imports VBprinter

''' <summary>DGVprint and SimpleReport through the forms that use them: the windows they open, the
''' pages of their previews, the options they hand the table layout, the PDFs and files they write.</summary>
Public Class DGVprintTests

    ''' <summary>
    ''' Holds the caption of each modal window the timer in Click answered, in the order it answered
    ''' them; each Click clears it first, so after two calls only the second call's windows remain.
    ''' </summary>
    Private ReadOnly captions As New List(Of String)
    ''' <summary>The document of the last preview window.</summary>
    Private doc As VB2008Print

    ''' <summary>
    ''' Reads the options the preview document carries in its Tag. It is only meaningful after a
    ''' Click has stored a preview in doc, and it yields Nothing when the Tag is empty.
    ''' </summary>
    Private ReadOnly Property Options As TableOptions
        Get
            Return CType(doc.Tag, TableOptions)
        End Get
    End Property

    ''' <summary>
    ''' Opens the form through the start form by the type's own name, runs the checks on it and
    ''' closes it, all inside Ui.Run.
    ''' </summary>
    Private Shared Sub Test(Of T As Form)(ByVal body As Action(Of T))
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm(GetType(T).Name), T)
                   body(form)
                   form.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Clicks while a timer answers the window on top as a user: the settings screen gets change
    ''' (when given) and OK, a save dialog the name saveAs, a print dialog OK; a preview window is
    ''' kept in doc, has its 修改打印参数 clicked once when editInPreview, and is closed. Records
    ''' every caption.
    ''' </summary>
    Private Sub Click(ByVal act As Action, Optional ByVal change As Action(Of Object) = Nothing, Optional ByVal editInPreview As Boolean = False, Optional ByVal saveAs As String = "")
        ' The timer is started before act because act blocks in a modal ShowDialog; the Windows
        ' Forms timer still ticks in that modal message loop, and each tick answers the topmost
        ' modal window.
        captions.Clear()
        Using answer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler answer.Tick,
                Sub()
                    ' Only the last modal form is answered on each tick, so nested windows are
                    ' handled from the top down, one per tick.
                    Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                    ' The Tag marks a window as already answered, so a window that is slow to
                    ' close is not recorded or clicked twice.
                    If f Is Nothing OrElse f.Tag Is answer Then Return
                    f.Tag = answer
                    captions.Add(f.Text)
                    ' Only editable combo boxes are candidates for the file name, and saveAs is
                    ' typed only when exactly one exists. Windows without such a box, like the
                    ' settings screen, are left alone.
                    Dim names = f.Controls.OfType(Of ComboBox)().Where(Function(b) b.DropDownStyle <> ComboBoxStyle.DropDownList).ToList()
                    If saveAs <> "" AndAlso names.Count = 1 Then names(0).Text = saveAs
                    Dim settings = f.Controls.OfType(Of PropertyGrid)().FirstOrDefault()
                    ' The change is applied to the object behind the property grid before OK is
                    ' pressed, so the form reads the new value as if the user had edited it.
                    If settings IsNot Nothing AndAlso change IsNot Nothing Then change(settings.SelectedObject)
                    ' Windows with an accept button are the settings screen and the save and print
                    ' dialogs; pressing it ends them. Anything else is treated as a preview and
                    ' must contain a VB2008Print, or First throws.
                    If f.AcceptButton IsNot Nothing Then
                        CType(f.AcceptButton, Button).PerformClick()
                        Return
                    End If
                    doc = f.Controls.OfType(Of VB2008Print)().First()
                    Dim edit = f.Controls.OfType(Of ToolStrip)().SelectMany(Function(b) b.Items.Cast(Of ToolStripItem)()).FirstOrDefault(Function(i) i.Text = "修改打印参数")
                    ' The edit request is used up on the first visit. Clearing the Tag lets a
                    ' later tick answer the same preview again, after the settings screen opened
                    ' by the edit closes, and this time close it. That is why the preview's
                    ' caption is recorded twice.
                    If editInPreview Then
                        editInPreview = False
                        f.Tag = Nothing
                        ' The click and the close are posted with BeginInvoke so they run after
                        ' this tick handler returns, not inside it.
                        f.BeginInvoke(New Action(Sub() edit.PerformClick()))
                    Else
                        f.BeginInvoke(New Action(AddressOf f.Close))
                    End If
                End Sub
            answer.Start()
            act()
        End Using
    End Sub

    ''' <summary>What the user does in the settings screen: sets one setting in its property grid.</summary>
    Private Shared Function Choose(ByVal name As String, ByVal value As Object) As Action(Of Object)
        ' Finds the property by name through TypeDescriptor and sets it on the grid's object; the
        ' value must already be of the property's type, and an unknown name leaves the indexer
        ' returning Nothing.
        Return Sub(settings) ComponentModel.TypeDescriptor.GetProperties(settings)(name).SetValue(settings, value)
    End Function

    ''' <summary>The texts on a page of doc, in drawing order.</summary>
    Private Function Texts(ByVal page As Integer) As List(Of String)
        Return doc.Pages(page).Items.Where(Function(i) i.Kind = ItemKind.Text).Select(Function(i) i.Text).ToList()
    End Function

    ''' <summary>The last n texts of a page: the page header and footer come after the table.</summary>
    Private Function LastTexts(ByVal page As Integer, ByVal n As Integer) As List(Of String)
        Dim all = Texts(page)
        ' Skips all but the final n texts; with fewer than n texts on the page, Skip gets a
        ' negative count and returns them all.
        Return all.Skip(all.Count - n).ToList()
    End Function

    ''' <summary>
    ''' The folder of the program's assembly, where the report form writes its template file.
    ''' </summary>
    Private Shared ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(test.Form1).Assembly.Location)

    ''' <summary>Waits (up to a minute) for a PDF in ~/PDF whose text holds marker (other jobs may
    ''' print there too); returns what pdfinfo says of it and its text, and removes it.</summary>
    Private Shared Function Printed(ByVal marker As String) As String
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim sizes As New Dictionary(Of String, Long)
        Dim others As New HashSet(Of String)
        ' Polls every half second, 120 times, for about a minute in all.
        For i = 1 To 120
            Threading.Thread.Sleep(500)
            For Each found In Directory.GetFiles(folder, "*.pdf").Where(Function(f) Not others.Contains(f))
                Dim size = New FileInfo(found).Length
                ' A file is only read once it is non-empty and its size matches the previous
                ' poll's, so a PDF still being written is left for the next pass.
                If size > 0 AndAlso sizes.ContainsKey(found) AndAlso sizes(found) = size Then
                    ' Tool wraps its argument in quotes, so the appended quote-space-quote makes
                    ' two quoted arguments: a file C:\a.pdf becomes "C:\a.pdf" "-", and pdftotext
                    ' writes the text to standard output. The pdfinfo lines come first, so the
                    ' patterns can match the page size before the content.
                    Dim text = Tool("pdfinfo", found) & Tool("pdftotext", found & """ ""-")
                    If Not text.Contains(marker) Then
                        ' A finished PDF without the marker belongs to some other job; it is
                        ' remembered, never read again and not deleted.
                        others.Add(found)
                        Continue For
                    End If
                    File.Delete(found)
                    Return text
                End If
                ' Records the size so the next poll can tell whether the file is still growing.
                sizes(found) = size
            Next
        Next
        Throw New TimeoutException("no PDF printed")
    End Function

    Private Shared Function Tool(ByVal name As String, ByVal file As String) As String
        ' Shell execution is off because output redirection needs it. The whole output is read
        ' before WaitForExit, so a full pipe cannot leave the tool blocked while this side waits
        ' for it to exit.
        Using p = Process.Start(New ProcessStartInfo(name, """" & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    <Fact>
    Public Sub Form3SettingsScreenThenPreviewInTheStyleTheUserPicked()
        Test(Of test.Form3)(
            Sub(form)
                ' Picks the Columns print type on the settings screen before it is accepted.
                Click(AddressOf form.Button1.PerformClick, Choose("PrintType", DGVprint.mytype.Columns))
                Assert.Equal({"打印设置", "DataGrid打印预览窗口"}, captions)
                Assert.Equal({"客户明细表（用户自定义打印）", "表格小标题"}, {Options.Title, Options.SubTitle})
                Assert.Equal(2, Texts(0).Where(Function(t) t = "客户ID").Count()) ' two columns of table
                ' The middle footer shows page 1 and the total, taken from the preview's own page
                ' count.
                Assert.Equal({"页脚内容（左边）", "第1页 共" & doc.Pages.Count & "页", "页脚内容（右边）"}, LastTexts(0, 3))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form3OrdinaryTableKeepsWhatEarlierClicksSet()
        Test(Of test.Form3)(
            Sub(form)
                Click(AddressOf form.Button1.PerformClick)
                ' Only Button2's windows count here; Button1 ran first so its settings are already
                ' on the shared component.
                Click(AddressOf form.Button2.PerformClick)
                Assert.Equal({"DataGrid打印预览窗口"}, captions)
                Assert.Equal({"客户明细表（以普通表格打印）", "表格小标题"}, Texts(0).Take(2)) ' the subtitle of Button1
                Assert.Contains("华星贸易", Texts(0))
                ' The last five texts of the page start with the left and middle page header, then
                ' the left footer.
                Assert.Equal({"页眉内容（左边）", "页眉内容（中间）", "页脚内容（左边）"}, LastTexts(0, 5).Take(3))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form3TwoColumnsPerPage()
        Test(Of test.Form3)(
            Sub(form)
                Click(AddressOf form.Button3.PerformClick)
                ' The elements are compared as boxed objects, so each expected value must have the
                ' same type as its option, such as a Single for the column space.
                Assert.Equal({TableKind.Columns, 2, 50.0F, True}, {Options.Kind, Options.Columns, Options.ColumnSpace, Options.LastPageAcross})
                Assert.Equal({"产品表（分栏打印）", "表格页眉内容（左边）", "表格页眉内容（中边）", "表格页眉内容（右边）"}, Texts(0).Take(4))
                Assert.Equal(2, Texts(0).Where(Function(t) t = "产品名称").Count())
            End Sub)
    End Sub

    <Fact>
    Public Sub Form3AcrossPagesWithTwoFixedColumns()
        Test(Of test.Form3)(
            Sub(form)
                Click(AddressOf form.Button4.PerformClick)
                Assert.Equal({TableKind.Pages, 2}, {Options.Kind, Options.FixedCols})
                Assert.True(doc.Pages.Count > 1)
                ' From the first customer ID header onward, every page starts its table with the
                ' same two fixed columns.
                Assert.All(Enumerable.Range(0, doc.Pages.Count), Sub(p) Assert.Equal({"客户ID", "公司名称"}, Texts(p).SkipWhile(Function(t) t <> "客户ID").Take(2)))
                Assert.Contains("表格脚眉内容（中边）", Texts(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form3PayslipsWithoutZeros()
        Test(Of test.Form3)(
            Sub(form)
                Click(AddressOf form.Button5.PerformClick)
                Assert.Equal({TableKind.Payslip, 50.0F, False, False}, {Options.Kind, Options.LineSpace, Options.PrintZero, Options.ZoomToPaperWidth})
                Assert.True(Texts(0).Where(Function(t) t = "产品名称").Count() > 5) ' a header over every row
                ' With zeros not printed, no cell on the first page reads as a bare 0.
                Assert.DoesNotContain("0", Texts(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form4SettingsScreenThenPreviewOfTheCustomerTable()
        Test(Of test.Form4)(
            Sub(form)
                Click(AddressOf form.Button1.PerformClick)
                Assert.Equal({"打印设置", "DataTable打印预览窗口"}, captions)
                Assert.Equal({"打印客户表", "表格小标题", "客户ID"}, Texts(0).Take(3))
                Assert.Contains("华星贸易", Texts(0))
                ' This form words the middle footer with the total first and the page number
                ' second, the other way round from Form3.
                Assert.Equal({"页脚内容（左边）", "共" & doc.Pages.Count & "页 第1页", "页脚内容（右边）"}, LastTexts(0, 3))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form4PrintsTheProductAndSupplierTablesInEachStyle()
        Test(Of test.Form4)(
            Sub(form)
                ' Each button below reuses the same form; Options always describes the preview of
                ' the latest click.
                Click(AddressOf form.Button2.PerformClick)
                Assert.Equal({"DataTable打印预览窗口"}, captions)
                Assert.Equal({"以普通表格打印产品表", TableKind.Common}, {Options.Title, Options.Kind})
                Click(AddressOf form.Button3.PerformClick)
                Assert.Equal({"分栏打印（2栏打印产品表）", TableKind.Columns, 2}, {Options.Title, Options.Kind, Options.Columns})
                Click(AddressOf form.Button4.PerformClick)
                Assert.Equal({"横向跨页打印供应商表", TableKind.Pages, 2}, {Options.Title, Options.Kind, Options.FixedCols})
                Assert.Contains("供应商ID", Texts(0))
                Click(AddressOf form.Button5.PerformClick)
                Assert.Equal({"工资条形式打印产品表", TableKind.Payslip, False}, {Options.Title, Options.Kind, Options.PrintZero})
                Assert.Equal({"表格页眉内容（左边）", "表格页脚内容（左边）"}, {Options.HeaderTexts(0), Options.FooterTexts(0)}) ' of Button3 and Button4
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsChosenOnTheScreenStayOnTheSharedComponent()
        Test(Of test.Form4)(
            Sub(form)
                Click(AddressOf form.Button1.PerformClick, Choose("PrintType", DGVprint.mytype.SingleColumnrowSplit))
                Assert.Equal(TableKind.Payslip, Options.Kind)
                ' The second click passes no change, yet the payslip kind chosen before is still
                ' in force.
                Click(AddressOf form.Button1.PerformClick)
                Assert.Equal(TableKind.Payslip, Options.Kind)
            End Sub)
    End Sub

    <Fact>
    Public Sub Form15FooterOnEveryPageWithTheDesignersMarginsForButton2()
        Test(Of test.Form15)(
            Sub(form)
                Click(AddressOf form.Button2.PerformClick)
                Assert.Equal({"DataGridView打印预览窗口"}, captions)
                ' The margins are in hundredths of an inch, so 100/2.54 is 10 mm: 100 tenths of a
                ' millimetre.
                Assert.Equal(100 / 2.54F, doc.Pages(0).MarginBottom, 2)
                Click(AddressOf form.Button1.PerformClick)
                Assert.Equal({"打印设置", "DataGridView打印预览窗口"}, captions)
                Assert.Equal({"水印打印测试", "邮政编码"}, {doc.WaterMarkText, Options.SumColumns})
                Assert.All(Enumerable.Range(0, doc.Pages.Count), Sub(p) Assert.Contains("表格页脚内容（右边）", Texts(p)))
                Click(AddressOf form.Button2.PerformClick)
                Dim page = doc.Pages(0)
                ' Multiplying by 2.54 turns hundredths of an inch into tenths of a millimetre.
                ' After Button1, Button2 previews with 1-inch margins (100 hundredths, 254 tenths)
                ' on three sides and 10 mm at the bottom.
                Assert.Equal({254, 254, 254, 100}, {page.MarginLeft, page.MarginRight, page.MarginTop, page.MarginBottom}.Select(Function(m) CInt(Math.Round(m * 2.54))))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form17PrintsTheGridUnderItsHeaderTree()
        Test(Of test.Form17)(
            Sub(form)
                Click(AddressOf form.Button2.PerformClick)
                Assert.Equal({"打印设置", "DataGridView打印预览窗口"}, captions)
                ' Same checks reference identity: the options hold the grid's own header tree, not
                ' a copy.
                Assert.Same(form.d1.ColHeaderTreeView, Options.HeaderTree)
                Assert.Equal({"以普通表格打印多表头组件", "水印打印测试"}, {Texts(0)(0), doc.WaterMarkText})
                Assert.Contains("联系人信息", Texts(0))
                Assert.Equal({"页眉内容（左边）", "页眉内容（中间）"}, LastTexts(0, 3).Take(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub Form5ExportsBothTablesToExcelWithTheirHeaderTrees()
        Test(Of test.Form5)(
            Sub(form)
                ' A fresh temporary name per run; the "N" format writes the GUID as 32 hex digits
                ' without hyphens.
                Dim written = Path.Combine(Path.GetTempPath(), "dgvprint-" & Guid.NewGuid().ToString("N") & ".xlsx")
                For Each item In {form.将第一个表导出成Excel文件ToolStripMenuItem, form.将第二个表导出成Excel文件ToolStripMenuItem}
                    ' The timer types this path into the save dialog, so each export writes to the
                    ' same file, which is read and deleted before the next menu item runs.
                    Click(AddressOf item.PerformClick, saveAs:=written)
                    Using book As New ClosedXML.Excel.XLWorkbook(written)
                        Dim sheet = book.Worksheet(1)
                        Assert.Equal("多表头导出测试", sheet.Cell("A1").GetString())
                        ' Reads the first twelve cells of row 2, the first header row under the
                        ' title in A1.
                        Dim header = Enumerable.Range(1, 12).Select(Function(c) sheet.Cell(2, c).GetString()).ToList()
                        Assert.Contains(If(item Is form.将第一个表导出成Excel文件ToolStripMenuItem, "日期信息", "供应商信"), header)
                    End Using
                    File.Delete(written)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintpapersizePrintsOnTheCustomPaperInMillimetres()
        Test(Of test.printpapersize)(
            Sub(form)
                Click(AddressOf form.Button2.PerformClick)
                Assert.Equal({"打印设置", "DataGridView打印预览窗口"}, captions)
                ' Width and height are compared as text, so they must print exactly as these whole
                ' numbers.
                Assert.Equal({"我的自定义纸张", "827", "512"}, {doc.Pages(0).PaperName, CStr(doc.Pages(0).Width), CStr(doc.Pages(0).Height)})
                Assert.Equal({"水印打印测试", "邮政编码"}, {doc.WaterMarkText, Options.SumColumns})
                form.TextBox1.Text = "150"
                form.RadioButton2.Checked = True
                Click(AddressOf form.Button2.PerformClick)
                ' Assuming the page size is in hundredths of an inch like the margins, 150 mm
                ' becomes 150/0.254, about 590.6, rounded to 591. Landscape then gives the 512
                ' side as the width.
                Assert.Equal({512, 591}, {CInt(doc.Pages(0).Width), CInt(doc.Pages(0).Height)})
                Assert.True(doc.Pages.All(Function(p) p.PaperName = "我的自定义纸张" AndAlso p.Landscape))
                form.TextBox1.Text = ""
                Click(AddressOf form.Button2.PerformClick) ' read as 0, as the other two print buttons read it
                ' An empty size still leads through the settings screen to a preview, with no
                ' error window.
                Assert.Equal({"打印设置", "DataGridView打印预览窗口"}, captions)
            End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTestPreviewsEachGridWithItsScheme()
        Test(Of test.SimpleReportTest)(
            Sub(form)
                Click(AddressOf form.Button1.PerformClick)
                Assert.Equal({"SimpleReport打印预览（第一个打印方案）"}, captions)
                Assert.Equal({"供应商明细表", "按供应商ID排列", "序号"}, Texts(0).Take(3))
                Assert.True(doc.Pages(0).Landscape)
                Assert.Equal({"SimpleReport报表", "第一个打印方案", "第1页 共" & doc.Pages.Count & "页"}, LastTexts(0, 3))
                Click(AddressOf form.Button2.PerformClick)
                Assert.Equal({"SimpleReport打印预览（第二个打印方案）"}, captions)
                Assert.Equal({"表格2（258行）", "SimpleReport"}, {Texts(0)(0), doc.WaterMarkText})
                ' Checked boxes are counted over every page of the preview, not just the first.
                Assert.Equal(3, doc.Pages.SelectMany(Function(p) p.Items).Count(Function(i) i.Kind = ItemKind.CheckBox AndAlso i.Checked))
                Assert.Contains("第257行 第1列", Texts(doc.Pages.Count - 1)) ' the 258th row is the grid's new-row line
                ' 200/2.54 hundredths of an inch is 20 mm.
                Assert.Equal(200 / 2.54F, doc.Pages(0).MarginTop, 2)
            End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTestThirdSchemeHasItsOwnComplexHeader()
        Test(Of test.SimpleReportTest)(
            Sub(form)
                Click(AddressOf form.Button3.PerformClick)
                Assert.Equal({"SimpleReport打印预览（第三个打印方案）"}, captions)
                Assert.Equal({"供应商通讯录（自定义复杂表头）", "供应商", "联系人", "联系资料", "编号"}, Texts(0).Take(5))
                Assert.Equal({"通讯地址", "通讯方式", "地址"}, Texts(0).SkipWhile(Function(t) t <> "通讯地址").Take(3))
                Assert.Contains("佳佳乐食品", Texts(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub TemplateChangedInTheSettingsScreenIsSavedAndOnlyThen()
        Test(Of test.SimpleReportTest)(
            Sub(form)
                Dim saved = Path.Combine(ProgramFolder, "自已管理模板.pp")
                File.Delete(saved)
                Click(AddressOf form.Button4.PerformClick)
                Assert.Equal({"打印预览"}, captions)
                ' Previewing without editing must not write the template file.
                Assert.False(File.Exists(saved))
                ' The title is changed from the preview's edit button, so the windows run preview,
                ' settings, preview.
                Click(AddressOf form.Button4.PerformClick, Choose("MainTitle", "自己管理的模板"), editInPreview:=True)
                Assert.Equal({"打印预览", "打印设置", "打印预览"}, captions)
                Assert.Equal("自己管理的模板", Texts(0)(0))
                Assert.Contains("<MainTitle>自己管理的模板</MainTitle>", File.ReadAllText(saved))
                ' Stamps the file with a fixed past time; if the next unedited preview rewrote the
                ' file, its write time would no longer match.
                File.SetLastWriteTime(saved, New Date(2000, 1, 1))
                Click(AddressOf form.Button4.PerformClick)
                Assert.Equal("自己管理的模板", Texts(0)(0))
                Assert.Equal(New Date(2000, 1, 1), File.GetLastWriteTime(saved))
                File.Delete(saved)
            End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTest2PrintsStraightToThePrinter()
        Test(Of test.SimpleReportTest2)(
            Sub(form)
                Click(AddressOf form.Button1.PerformClick)
                ' Only the print dialog appears; no preview is shown before printing.
                Assert.Equal(1, captions.Count) ' the print dialog
                ' In pdfinfo's output the width comes first, so 841 x 595 is a landscape page and
                ' 595 x 841 a portrait one. The (.|\n)* lets the match run across lines, which .
                ' alone does not match.
                Assert.Matches("Page size: +841 x 595(.|\n)*佳佳乐食品", Printed("供应商明细表"))
                Click(AddressOf form.Button2.PerformClick)
                ' The second scheme prints without even a print dialog.
                Assert.Empty(captions)
                Assert.Matches("Page size: +595 x 841(.|\n)*第257行", Printed("表格2（258行）"))
                Click(AddressOf form.Button3.PerformClick)
                Assert.Equal(1, captions.Count)
                Assert.Matches("Page size: +841 x 595(.|\n)*通讯地址", Printed("供应商通讯录"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTest4ShowsTheReportInItsOwnPreviewAndAddsItsPagesToTheDocument()
        Test(Of test.SimpleReportTest4)(
            Sub(form)
                Click(AddressOf form.Button1.PerformClick)
                Assert.Equal({"SimpleReport打印预览（第六个打印方案）"}, captions)
                Assert.Equal("产品订购量一览", Texts(0)(0))
                Assert.Contains("合计", Texts(doc.Pages.Count - 1))
                ' From here the checks read the form's own embedded document instead of the last
                ' preview.
                doc = form.p
                form.Button3.PerformClick()
                ' MarginLeft times 2.54 is in tenths of a millimetre, so 150 means 15 mm.
                Assert.True(doc.Pages.All(Function(p) p.PaperName = "B5" AndAlso Math.Round(p.MarginLeft * 2.54) = 150))
                Assert.Equal({"SimpleReport第六个打印方案（B5纸，页边距15毫米）", "ixvitix", "第1页 共" & doc.Pages.Count & "页"}, LastTexts(0, 3))
                form.Button2.PerformClick()
                ' After Button2 the report pages follow earlier pages of the document, so the
                ' first B5 page is not at index 0, and an A4 page ends it.
                Dim report = doc.Pages.FindIndex(Function(p) p.PaperName = "B5")
                Assert.True(report > 0)
                Assert.Equal("A4", doc.Pages.Last().PaperName)
                ' The page number of the report's first page is counted over the whole combined
                ' document: index report is page report + 1.
                Assert.Equal({"SimpleReport第六个打印方案（B5纸，页边距15毫米）", "ixvitix", "第" & (report + 1) & "页 共" & doc.Pages.Count & "页"}, LastTexts(report, 3))
            End Sub)
    End Sub

End Class
