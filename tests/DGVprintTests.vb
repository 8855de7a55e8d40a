Imports System.IO
Imports VBprinter

''' <summary>DGVprint and SimpleReport through the forms that use them: the windows they open, the
''' pages of their previews, the options they hand the table layout, the PDFs and files they write.</summary>
Public Class DGVprintTests

    Private ReadOnly captions As New List(Of String)
    ''' <summary>The document of the last preview window.</summary>
    Private doc As VB2008Print

    Private ReadOnly Property Options As TableOptions
        Get
            Return CType(doc.Tag, TableOptions)
        End Get
    End Property

    ''' <summary>
    ''' Clicks while a timer answers the window on top as a user: the settings screen gets change
    ''' (when given) and OK, a print dialog OK, and a preview window is kept in doc, has its
    ''' 修改打印参数 clicked once when editInPreview, and is closed. Records every caption.
    ''' </summary>
    Private Sub Click(ByVal act As Action, Optional ByVal change As Action(Of Object) = Nothing, Optional ByVal editInPreview As Boolean = False, Optional ByVal saveAs As String = "")
        captions.Clear()
        Using answer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                        If f Is Nothing OrElse f.Tag Is answer Then Return
                                        f.Tag = answer
                                        captions.Add(f.Text)
                                        Dim names = f.Controls.OfType(Of ComboBox)().Where(Function(b) b.DropDownStyle <> ComboBoxStyle.DropDownList).ToList()
                                        If saveAs <> "" AndAlso names.Count = 1 Then names(0).Text = saveAs
                                        Dim settings = f.Controls.OfType(Of PropertyGrid)().FirstOrDefault()
                                        If settings IsNot Nothing AndAlso change IsNot Nothing Then change(settings.SelectedObject)
                                        If f.AcceptButton IsNot Nothing Then
                                            CType(f.AcceptButton, Button).PerformClick()
                                            Return
                                        End If
                                        doc = f.Controls.OfType(Of VB2008Print)().First()
                                        Dim edit = f.Controls.OfType(Of ToolStrip)().SelectMany(Function(b) b.Items.Cast(Of ToolStripItem)()).FirstOrDefault(Function(i) i.Text = "修改打印参数")
                                        If editInPreview Then
                                            editInPreview = False
                                            f.Tag = Nothing
                                            f.BeginInvoke(New Action(Sub() edit.PerformClick()))
                                        Else
                                            f.BeginInvoke(New Action(AddressOf f.Close))
                                        End If
                                    End Sub
            answer.Start()
            act()
        End Using
    End Sub

    Private Shared Sub SetSetting(ByVal settings As Object, ByVal name As String, ByVal value As Object)
        ComponentModel.TypeDescriptor.GetProperties(settings)(name).SetValue(settings, value)
    End Sub

    ''' <summary>The texts on a page of doc, in drawing order.</summary>
    Private Function Texts(ByVal page As Integer) As List(Of String)
        Return doc.Pages(page).Items.Where(Function(i) i.Kind = ItemKind.Text).Select(Function(i) i.Text).ToList()
    End Function

    Private Shared Function Open(Of T As Form)() As T
        ProgramFolder()
        Return CType(Ui.OpenThroughStartForm(GetType(T).Name), T)
    End Function

    ''' <summary>The folder of the program as the test runner runs it: a shadow copy, without the
    ''' scheme files of the build output, so they are copied beside it.</summary>
    Private Shared Function ProgramFolder() As String
        Dim folder = Path.GetDirectoryName(GetType(test.Form1).Assembly.Location)
        For Each scheme In Directory.GetFiles(Path.GetDirectoryName(New Uri(GetType(test.Form1).Assembly.CodeBase).LocalPath), "*.yp")
            File.Copy(scheme, Path.Combine(folder, Path.GetFileName(scheme)), True)
        Next
        Return folder
    End Function

    <Fact>
    Public Sub Form3SettingsScreenThenPreviewInTheStyleTheUserPicked()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form3)()
                   Click(AddressOf form.Button1.PerformClick, Sub(s) SetSetting(s, "PrintType", DGVprint.mytype.Columns))
                   Assert.Equal({"打印设置", "DataGrid打印预览窗口"}, captions)
                   Assert.Equal(TableKind.Columns, Options.Kind)
                   Assert.Equal("客户明细表（用户自定义打印）", Options.Title)
                   Assert.Equal("表格小标题", Options.SubTitle)
                   Assert.Equal({"页脚内容（左边）", "第1页 共" & doc.Pages.Count & "页", "页脚内容（右边）"}, Texts(0))
                   form.Close()
               End Sub)
    End Sub

    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Private Shared Function Pdfs() As String()
        Return If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf"), New String() {})
    End Function

    ''' <summary>Waits (up to a minute) for a PDF that was not there before to be written; returns
    ''' what pdfinfo says of it and its text, and removes it.</summary>
    Private Shared Function Printed(ByVal before As String()) As String
        Dim size As Long = -1
        For i = 1 To 120
            Threading.Thread.Sleep(500)
            Dim found = Pdfs().Except(before).FirstOrDefault()
            If found Is Nothing Then Continue For
            Dim now = New FileInfo(found).Length
            If now > 0 AndAlso now = size Then
                Dim text = Tool("pdfinfo", found) & Tool("pdftotext", found & """ ""-")
                File.Delete(found)
                Return text
            End If
            size = now
        Next
        Throw New TimeoutException("no PDF printed")
    End Function

    Private Shared Function Tool(ByVal name As String, ByVal file As String) As String
        Using p = Process.Start(New ProcessStartInfo(name, """" & file & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    <Fact>
    Public Sub Form3OrdinaryTableKeepsWhatEarlierClicksSet()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form3)()
                   Click(AddressOf form.Button1.PerformClick)
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Equal({"DataGrid打印预览窗口"}, captions)
                   Assert.Equal(TableKind.Common, Options.Kind)
                   Assert.Equal("客户明细表（以普通表格打印）", Options.Title)
                   Assert.Equal("表格小标题", Options.SubTitle) ' from Button1, as the form's comment says
                   Assert.Equal({"页眉内容（左边）", "页眉内容（中间）", "页脚内容（左边）"}, Texts(0).Take(3))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form3TwoColumnsPerPage()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form3)()
                   Click(AddressOf form.Button3.PerformClick)
                   Assert.Equal({"DataGrid打印预览窗口"}, captions)
                   Assert.Equal({TableKind.Columns, 2, 50.0F, True}, {Options.Kind, Options.Columns, Options.ColumnSpace, Options.LastPageAcross})
                   Assert.Equal({"表格页眉内容（左边）", "表格页眉内容（中边）", "表格页眉内容（右边）"}, Options.HeaderTexts)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form3AcrossPagesWithTwoFixedColumns()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form3)()
                   Click(AddressOf form.Button4.PerformClick)
                   Assert.Equal({TableKind.Pages, 2}, {Options.Kind, Options.FixedCols})
                   Assert.Equal({"表格页脚内容（左边）", "表格脚眉内容（中边）", "表格页脚内容（右边）"}, Options.FooterTexts)
                   Assert.Equal("客户明细表（横向跨页打印）", Options.Title)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form3PayslipsWithoutZerosAndUnzoomed()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form3)()
                   Click(AddressOf form.Button5.PerformClick)
                   Assert.Equal({TableKind.Payslip, 50.0F, False, False}, {Options.Kind, Options.LineSpace, Options.PrintZero, Options.ZoomToPaperWidth})
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form4SettingsScreenThenPreviewOfTheCustomerTable()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form4)()
                   Click(AddressOf form.Button1.PerformClick)
                   Assert.Equal({"打印设置", "DataTable打印预览窗口"}, captions)
                   Assert.Equal({"打印客户表", "表格小标题"}, {Options.Title, Options.SubTitle})
                   Assert.Equal({"页脚内容（左边）", "共" & doc.Pages.Count & "页 第1页", "页脚内容（右边）"}, Texts(0))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form4StylesOfTheProductAndSupplierTables()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form4)()
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Equal({"DataTable打印预览窗口"}, captions)
                   Assert.Equal({"以普通表格打印产品表", TableKind.Common}, {Options.Title, Options.Kind})
                   Click(AddressOf form.Button3.PerformClick)
                   Assert.Equal({"分栏打印（2栏打印产品表）", TableKind.Columns, 2}, {Options.Title, Options.Kind, Options.Columns})
                   Click(AddressOf form.Button4.PerformClick)
                   Assert.Equal({"横向跨页打印供应商表", TableKind.Pages, 2}, {Options.Title, Options.Kind, Options.FixedCols})
                   Click(AddressOf form.Button5.PerformClick)
                   Assert.Equal({"工资条形式打印产品表", TableKind.Payslip, 2, False}, {Options.Title, Options.Kind, Options.FixedCols, Options.PrintZero})
                   Assert.Equal({"表格页眉内容（左边）", "表格页脚内容（左边）"}, {Options.HeaderTexts(0), Options.FooterTexts(0)}) ' set by Button3 and Button4
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsChosenOnTheScreenStayOnTheSharedComponent()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form4)()
                   Click(AddressOf form.Button1.PerformClick, Sub(s) SetSetting(s, "PrintType", DGVprint.mytype.SingleColumnrowSplit))
                   Assert.Equal(TableKind.Payslip, Options.Kind)
                   Click(AddressOf form.Button1.PerformClick)
                   Assert.Equal(TableKind.Payslip, Options.Kind)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form15FooterOnEveryPageWithTheMarginsOfButton1KeptForButton2()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form15)()
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Equal({"DataGridView打印预览窗口"}, captions)
                   Assert.Equal(100 / 2.54F, doc.Pages(0).MarginBottom, 2)
                   Click(AddressOf form.Button1.PerformClick)
                   Assert.Equal({"打印设置", "DataGridView打印预览窗口"}, captions)
                   Assert.True(doc.IsDrawTableFooterEveryPage)
                   Assert.Equal({"水印打印测试", "邮政编码", "表格小标题"}, {doc.WaterMarkText, Options.SumColumns, Options.SubTitle})
                   Assert.Equal({"表格页脚内容（左边）", "", "表格页脚内容（右边）"}, Options.FooterTexts)
                   Click(AddressOf form.Button2.PerformClick)
                   With doc.Pages(0)
                       Assert.Equal({150, 140, 150, 150}, {.MarginLeft, .MarginRight, .MarginTop, .MarginBottom}.Select(Function(m) CInt(Math.Round(m * 2.54))))
                   End With
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form17PrintsTheGridUnderItsHeaderTree()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form17)()
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Equal({"打印设置", "DataGridView打印预览窗口"}, captions)
                   Assert.Same(form.d1.ColHeaderTreeView, Options.HeaderTree)
                   Assert.Equal({"以普通表格打印多表头组件", "水印打印测试"}, {Options.Title, doc.WaterMarkText})
                   Assert.Equal({"页眉内容（左边）", "页眉内容（中间）"}, Texts(0).Take(2))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form5ExportsBothTablesToExcelWithTheirHeaderTrees()
        Ui.Run(Sub()
                   Dim form = Open(Of test.Form5)()
                   Dim written = Path.Combine(Path.GetTempPath(), "dgvprint-" & Guid.NewGuid().ToString("N") & ".xlsx")
                   For Each item In {form.将第一个表导出成Excel文件ToolStripMenuItem, form.将第二个表导出成Excel文件ToolStripMenuItem}
                       Click(AddressOf item.PerformClick, saveAs:=written)
                       Using book As New ClosedXML.Excel.XLWorkbook(written)
                           Dim sheet = book.Worksheet(1)
                           Assert.Equal("多表头导出测试", sheet.Cell("A1").GetString())
                           Dim header = Enumerable.Range(1, 12).Select(Function(c) sheet.Cell(2, c).GetString()).ToList()
                           Assert.Contains(If(item Is form.将第一个表导出成Excel文件ToolStripMenuItem, "日期信息", "供应商信"), header)
                       End Using
                       File.Delete(written)
                   Next
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintpapersizePrintsOnTheCustomPaperInMillimetres()
        Ui.Run(Sub()
                   Dim form = Open(Of test.printpapersize)()
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Equal({"打印设置", "DataGridView打印预览窗口"}, captions)
                   Assert.Equal({"我的自定义纸张", "827", "512"}, {doc.Pages(0).PaperName, CStr(doc.Pages(0).Width), CStr(doc.Pages(0).Height)})
                   Assert.Equal({"水印打印测试", "邮政编码"}, {doc.WaterMarkText, Options.SumColumns})
                   form.TextBox1.Text = "150"
                   form.RadioButton2.Checked = True
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Equal({512, 591}, {CInt(doc.Pages(0).Width), CInt(doc.Pages(0).Height)})
                   Assert.True(doc.Pages.All(Function(p) p.PaperName = "我的自定义纸张" AndAlso p.Landscape))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTestPreviewsEachGridWithItsScheme()
        Ui.Run(Sub()
                   Dim form = Open(Of test.SimpleReportTest)()
                   Click(AddressOf form.Button1.PerformClick)
                   Assert.Equal({"SimpleReport打印预览（第一个打印方案）"}, captions)
                   Assert.Equal({"供应商明细表", "按供应商ID排列"}, {Options.Title, Options.SubTitle})
                   Assert.True(Options.AddRowNumbers AndAlso doc.Pages(0).Landscape)
                   Assert.Equal({"SimpleReport报表", "第一个打印方案", "第1页 共" & doc.Pages.Count & "页"}, Texts(0))
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Equal({"SimpleReport打印预览（第二个打印方案）"}, captions)
                   Assert.Equal({"表格2（258行）", "SimpleReport"}, {Options.Title, doc.WaterMarkText})
                   Assert.Equal(200 / 2.54F, doc.Pages(0).MarginTop, 2)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTestThirdSchemeHasItsOwnComplexHeader()
        Ui.Run(Sub()
                   Dim form = Open(Of test.SimpleReportTest)()
                   Click(AddressOf form.Button3.PerformClick)
                   Assert.Equal({"SimpleReport打印预览（第三个打印方案）"}, captions)
                   Dim tree = Options.HeaderTree
                   Assert.Equal({"供应商", "联系人", "联系资料"}, tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                   Assert.Equal({"通讯地址", "通讯方式"}, tree.Nodes(2).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                   Assert.Equal(form.D1.ColumnCount, tree.Nodes.Cast(Of TreeNode)().Sum(Function(n) Leaves(n)))
                   form.Close()
               End Sub)
    End Sub

    Private Shared Function Leaves(ByVal node As TreeNode) As Integer
        Return If(node.Nodes.Count = 0, 1, node.Nodes.Cast(Of TreeNode)().Sum(Function(n) Leaves(n)))
    End Function

    <Fact>
    Public Sub TemplateChangedInTheSettingsScreenIsSavedAndOnlyThen()
        Ui.Run(Sub()
                   Dim form = Open(Of test.SimpleReportTest)()
                   Dim saved = Path.Combine(ProgramFolder(), "自已管理模板.pp")
                   File.Delete(saved)
                   Click(AddressOf form.Button4.PerformClick)
                   Assert.Equal({"打印预览"}, captions)
                   Assert.False(File.Exists(saved))
                   Click(AddressOf form.Button4.PerformClick, Sub(s) SetSetting(s, "MainTitle", "自己管理的模板"), editInPreview:=True)
                   Assert.Equal({"打印预览", "打印设置", "打印预览"}, captions)
                   Assert.Equal("自己管理的模板", Options.Title)
                   Assert.Contains("<MainTitle>自己管理的模板</MainTitle>", File.ReadAllText(saved))
                   File.SetLastWriteTime(saved, New Date(2000, 1, 1))
                   Click(AddressOf form.Button4.PerformClick)
                   Assert.Equal("自己管理的模板", Options.Title)
                   Assert.Equal(New Date(2000, 1, 1), File.GetLastWriteTime(saved))
                   File.Delete(saved)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTest2PrintsStraightToThePrinter()
        Ui.Run(Sub()
                   Dim form = Open(Of test.SimpleReportTest2)()
                   Dim before = Pdfs()
                   Click(AddressOf form.Button1.PerformClick)
                   Assert.Equal(1, captions.Count) ' the print dialog
                   Assert.Matches("Pages: +[1-9]", Printed(before))
                   Click(AddressOf form.Button2.PerformClick)
                   Assert.Empty(captions)
                   Assert.Matches("Pages: +[1-9]", Printed(before))
                   Click(AddressOf form.Button3.PerformClick)
                   Assert.Equal(1, captions.Count)
                   Assert.Matches("Pages: +[1-9]", Printed(before))
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SimpleReportTest4ShowsTheReportInItsOwnPreviewAndAddsItsPagesToTheDocument()
        Ui.Run(Sub()
                   Dim form = Open(Of test.SimpleReportTest4)()
                   Click(AddressOf form.Button1.PerformClick)
                   Assert.Equal({"SimpleReport打印预览（第六个打印方案）"}, captions)
                   Assert.Equal({"产品订购量一览", "订购量"}, {Options.Title, Options.SumColumns})
                   doc = form.p
                   form.Button3.PerformClick()
                   Assert.True(doc.Pages.All(Function(p) p.PaperName = "B5" AndAlso Math.Round(p.MarginLeft * 2.54) = 150))
                   Assert.Equal("SimpleReport第六个打印方案（B5纸，页边距15毫米）", Texts(0)(0))
                   Assert.Equal({"ixvitix", "第1页 共" & doc.Pages.Count & "页"}, Texts(0).Skip(Texts(0).Count - 2))
                   form.Button2.PerformClick()
                   Dim report = doc.Pages.FindIndex(Function(p) p.PaperName = "B5")
                   Assert.True(report > 0)
                   Assert.Equal("A4", doc.Pages.Last().PaperName)
                   Assert.Contains("SimpleReport第六个打印方案（B5纸，页边距15毫米）", Texts(report))
                   Assert.Contains("第" & (report + 1) & "页 共" & doc.Pages.Count & "页", Texts(report))
                   form.Close()
               End Sub)
    End Sub

End Class
