Imports System.IO
Imports ClosedXML.Excel

''' <summary>ExportDGV through ExportTest and Form17: the files they write, read back.</summary>
Public Class ExportTests

    ''' <summary>
    ''' Joins the temp folder with "export-" and a GUID in "N" format (32 hex digits, no dashes), so
    ''' repeated runs never reuse a name. An empty extension leaves the name bare: the PDF test does
    ''' this and adds ".pdf" itself afterwards, because it expects the export to add the extension
    ''' the dialog's chosen type calls for.
    ''' </summary>
    Private Shared Function NewFile(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), "export-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>Runs an export click: types the file name into the save dialog (and picks the file
    ''' type when typeIndex is given), answers the offer to open the file (Yes when openIt) and
    ''' closes other windows; returns the captions of the windows after the dialog.</summary>
    Private Shared Function Export(ByVal click As Action, ByVal fileName As String, Optional ByVal typeIndex As Integer = -1, Optional ByVal openIt As Boolean = False) As List(Of String)
        ' Collects one "caption:button/button" entry per modal window met after the save dialog,
        ' in the order the timer finds them. Callers compare this list with the prompts they
        ' expect, so the order matters.
        Dim seen As New List(Of String)
        ' A WinForms timer ticks through the UI thread's message loop, and that loop keeps running
        ' while a modal dialog opened by click() is up. This is what lets the handler drive
        ' dialogs that keep the click call from returning. Every 300 ms it acts on whatever modal
        ' windows are open.
        Using answer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        ' ToList takes a snapshot of the modal forms, so that
                                        ' clicking or closing one inside the loop does not change
                                        ' the collection being walked.
                                        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                            ' The exact-type test leaves out ComboBox subclasses.
                                            ' Only plain combo boxes count toward the two that
                                            ' mark the save dialog.
                                            Dim boxes = f.Controls.OfType(Of ComboBox)().Where(Function(b) b.GetType() Is GetType(ComboBox)).ToList()
                                            ' The save dialog is known by its type name plus
                                            ' exactly two plain combo boxes. The DropDownList one
                                            ' holds the file types, and the other takes the typed
                                            ' file name.
                                            If f.GetType().Name = "DialogForm" AndAlso boxes.Count = 2 Then
                                                Dim types = boxes.First(Function(b) b.DropDownStyle = ComboBoxStyle.DropDownList)
                                                ' The default of -1 leaves the dialog's current type
                                                ' alone. For example, typeIndex:=1 in the PDF test
                                                ' picks the list's second entry and typeIndex:=0 in
                                                ' the Form17 test picks the first.
                                                If typeIndex >= 0 Then types.SelectedIndex = typeIndex
                                                boxes.First(Function(b) b IsNot types).Text = fileName
                                                ' Accepting through the form's AcceptButton ends the
                                                ' dialog's modal loop. Continue For keeps the save
                                                ' dialog out of the returned list.
                                                CType(f.AcceptButton, Button).PerformClick()
                                                Continue For
                                            End If
                                            Dim buttons = f.Controls.OfType(Of Button)().Select(Function(b) b.Text).ToList()
                                            ' For example, the offer to open the written file is
                                            ' recorded as "导出:Yes/No", and the later notice as
                                            ' "导出:OK".
                                            seen.Add(f.Text & ":" & String.Join("/", buttons))
                                            Dim yes = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Yes")
                                            ' Yes is pressed only when openIt is set and the
                                            ' window has a Yes button. Any other modal window,
                                            ' such as a message with just OK, is closed, which
                                            ' also returns control to the code that showed it.
                                            If openIt AndAlso yes IsNot Nothing Then yes.PerformClick() Else f.Close()
                                        Next
                                    End Sub
            ' The timer has to start before click(), because click() blocks until every dialog it
            ' opens has been answered.
            answer.Start()
            click()
        End Using
        ' This is read only after click() returns. Disposing the timer at End Using stops further
        ' ticks from touching later windows.
        Return seen
    End Function

    ''' <summary>
    ''' Starts the program directly, without the shell, so its standard output can be redirected.
    ''' The output is read to the end before WaitForExit; otherwise a full output pipe could leave
    ''' both sides waiting. The tests use it with pdftotext and pdfinfo.
    ''' </summary>
    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As String
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(info)
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    Private Shared Function MergedRanges(ByVal sheet As IXLWorksheet) As List(Of String)
        ' Relative addresses such as "A1:L1" let the tests check merges with Assert.Contains,
        ' whatever order ClosedXML lists them in.
        Return sheet.MergedRanges.Select(Function(r) r.RangeAddress.ToStringRelative()).ToList()
    End Function

    <Fact>
    Public Sub FirstTableToExcelKeepsTitleHeaderTreeAndMerges()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ExportTest"), test.ExportTest)
                   ' Button4 merges three data blocks in the grid, as MergedBlocks shows in
                   ' MulHeaderTests. This is where B7:D9, D10:G10 and C12:C14 below come from.
                   form.Button4.PerformClick()
                   form.RadioButton1.Checked = True
                   Dim written = NewFile(".xlsx")
                   ' Exactly one window follows the save dialog: the offer to open the file.
                   ' Export answers it by closing it, since openIt is False.
                   Assert.Equal({"导出:Yes/No"}, Export(Sub() form.Button1.PerformClick(), written))
                   Using book As New XLWorkbook(written)
                       Dim sheet = book.Worksheet(1)
                       Assert.Equal("导出内容标题", sheet.Cell("A1").GetString())
                       ' Row 1 holds the title, row 2 the top header level, and rows 3–4 the lower
                       ' levels. A leaf such as ID号 spans both of those rows (A3:A4).
                       Assert.Equal({"供应商信", "联系人信息", "住址", "联系方式", "ID号", "地址", "主页"}, {"A2", "C2", "E3", "J3", "A3", "E4", "L4"}.Select(Function(a) sheet.Cell(a).GetString()).ToArray())
                       Dim merged = MergedRanges(sheet)
                       ' The list mixes header merges (A1:L1 for the title, A3:A4 for a two-row
                       ' leaf) with the data merges made by Button4. For example, grid block
                       ' columns 1–3, rows 2–4 lands at B7:D9: one column over, and five rows down
                       ' for the title and header rows.
                       For Each range In {"A1:L1", "A2:B2", "C2:L2", "E3:I3", "J3:L3", "A3:A4", "D3:D4", "B7:D9", "D10:G10", "C12:C14"}
                           Assert.Contains(range, merged)
                       Next
                       Assert.Equal("妙生食品", sheet.Cell("B7").GetString())
                       ' The last used row minus the 4 rows above the data (title plus three
                       ' header rows) gives 12 data rows.
                       Assert.Equal(12, sheet.LastRowUsed().RowNumber() - 4)
                   End Using
                   File.Delete(written)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstTableAsChosenInTheDialogToPdfAsWideAsTheTable()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ExportTest"), test.ExportTest)
                   form.CheckBox2.Checked = True
                   Dim written = NewFile("")
                   ' typeIndex:=1 picks the PDF entry of the type list. The bare name from NewFile
                   ' gets its extension from the export.
                   Export(Sub() form.Button1.PerformClick(), written, typeIndex:=1)
                   written &= ".pdf"
                   ' "-layout" keeps the columns roughly in place, and "-" sends the text to
                   ' standard output, which Run captures.
                   Dim text = Run("pdftotext", "-layout """ & written & """ -")
                   For Each expected In {"导出内容标题", "供应商信", "联系人信息", "联系方式", "佳佳乐食品", "国外销售经理"}
                       Assert.Contains(expected, text)
                   Next
                   ' Grid widths are in pixels, and 0.75 turns them into points (72 points per 96
                   ' pixels). The expected page is this width plus 72 points, and 842 points tall.
                   ' For example, columns summing to 800 px give 600 pt and "672 x 842 pts".
                   Dim tableWidth = form.d1.Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width) * 0.75
                   Assert.Matches("Page size:\s+" & (tableWidth + 72) & " x 842 pts", Run("pdfinfo", """" & written & """"))
                   File.Delete(written)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstTableToRtfAndHtmlKeepsHeaderTreeAndMerges()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ExportTest"), test.ExportTest)
                   form.Button4.PerformClick()
                   form.CheckBox1.Checked = False
                   form.RadioButton3.Checked = True
                   Dim rtfFile = NewFile(".rtf")
                   ' With CheckBox1 cleared, no window follows the save dialog. Compare the Excel
                   ' export above, where CheckBox1 was left as the form opens and the open offer
                   ' appeared.
                   Assert.Empty(Export(Sub() form.Button1.PerformClick(), rtfFile))
                   Dim rtf = File.ReadAllText(rtfFile)
                   Assert.StartsWith("{\rtf1", rtf)
                   Assert.Contains("\u20379?\u24212?\u21830?\u20449?", rtf) ' 供应商信
                   ' \clvmgf marks the first cell of a vertically merged RTF cell group, so at
                   ' least one vertical merge survived.
                   Assert.Contains("\clvmgf", rtf)
                   form.RadioButton4.Checked = True
                   Dim htmlFile = NewFile(".html")
                   Export(Sub() form.Button1.PerformClick(), htmlFile)
                   Dim html = File.ReadAllText(htmlFile)
                   Assert.Contains(">导出内容标题</caption>", html)
                   ' The HTML spans mirror the Excel merges. 供应商信 is 2 columns by 1 row (A2:B2),
                   ' ID号 is 1 by 2 (A3:A4), and 妙生食品 is 3 by 3 (B7:D9).
                   Assert.Matches("<th colspan=""2"" rowspan=""1""[^>]*>供应商信</th>", html)
                   Assert.Matches("<th colspan=""1"" rowspan=""2""[^>]*>ID号</th>", html)
                   Assert.Matches("<td colspan=""3"" rowspan=""3""[^>]*>妙生食品</td>", html)
                   File.Delete(rtfFile) : File.Delete(htmlFile)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SecondTableToExcelWithPicturesAndCheckBoxes()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ExportTest"), test.ExportTest)
                   form.RadioButton1.Checked = True
                   Dim written = NewFile(".xlsx")
                   Export(Sub() form.Button3.PerformClick(), written)
                   Using book As New XLWorkbook(written)
                       Dim sheet = book.Worksheet(1)
                       ' For this second grid, row 2 holds the column headers, and data starts in
                       ' row 3.
                       Assert.Equal({"第1列", "第2列", "按钮列", "图片框", "复选框"}, Enumerable.Range(1, 5).Select(Function(c) sheet.Cell(2, c).GetString()).ToArray())
                       ' The check-box column writes "√" for a ticked cell and an empty string for
                       ' an unticked one. The button column writes its cell text.
                       Assert.Equal({"表格2", "第1行 第3列", "√", ""}, {sheet.Cell("A3").GetString(), sheet.Cell("C3").GetString(), sheet.Cell("E3").GetString(), sheet.Cell("E4").GetString()})
                       ' Data row n lands on sheet row n + 2, so the grid's 104th row is A106.
                       Assert.Equal("第104行 第1列", sheet.Cell("A106").GetString()) ' the 105th row is the grid's new-row line
                       ' The two pictures come from the picture-box column's images.
                       Assert.Equal(2, sheet.Pictures.Count)
                   End Using
                   File.Delete(written)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TitleFontPickedInTheFontDialogGoesIntoTheExport()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("ExportTest"), test.ExportTest)
                   ' While Button2's font dialog is modal, the timer selects "20" in the list box
                   ' that offers it and accepts the dialog. The dialog is found only as the open
                   ' modal form.
                   Using pick As New Windows.Forms.Timer With {.Interval = 300}
                       AddHandler pick.Tick, Sub()
                                                 For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                                     f.Controls.OfType(Of ListBox)().First(Function(b) b.Items.Contains("20")).SelectedItem = "20"
                                                     CType(f.AcceptButton, Button).PerformClick()
                                                 Next
                                             End Sub
                       pick.Start()
                       form.Button2.PerformClick()
                   End Using
                   ' The picked font is applied to TextBox1 before anything is exported.
                   Assert.Equal(20, form.TextBox1.Font.SizeInPoints)
                   form.RadioButton1.Checked = True
                   Dim written = NewFile(".xlsx")
                   Export(Sub() form.Button1.PerformClick(), written)
                   Using book As New XLWorkbook(written)
                       ' The title cell A1 carries the size picked in the dialog.
                       Assert.Equal(20, book.Worksheet(1).Cell("A1").Style.Font.FontSize)
                   End Using
                   File.Delete(written)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form17ExportsItsMergedGridAndOffersToOpenIt()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form17"), test.Form17)
                   Dim written = NewFile(".xlsx")
                   ' Yes to opening: nothing here opens .xlsx, so a message says so instead.
                   Assert.Equal({"导出:Yes/No", "导出:OK"}, Export(Sub() form.Button3.PerformClick(), written, typeIndex:=0, openIt:=True))
                   Using book As New XLWorkbook(written)
                       Dim sheet = book.Worksheet(1)
                       Assert.Equal("多表头组件导出Excel测试", sheet.Cell("A1").GetString())
                       Assert.Equal({"客户ID", "联系人信息", "地址信息", "地区"}, {"A2", "C2", "E3", "G4"}.Select(Function(a) sheet.Cell(a).GetString()).ToArray())
                       Dim merged = MergedRanges(sheet)
                       ' Each grid block moves down 5 rows for the title and three header rows,
                       ' and right 1 for Excel's 1-based columns. For example, block (column 3,
                       ' row 8, 6 wide, 8 tall) becomes D13:I20, and (5, 4, 3, 3) becomes F9:H11.
                       For Each range In {"A2:A4", "C2:G2", "E3:G3", "F9:H11", "D7:D10", "D13:I20"}
                           Assert.Contains(range, merged)
                       Next
                       ' d1(3, 8) is column 3, row 8, the top-left cell of the large block. The
                       ' merged Excel cell D13 shows that value.
                       Assert.Equal(form.d1(3, 8).Value, sheet.Cell("D13").GetString())
                   End Using
                   File.Delete(written)
                   form.Close()
               End Sub)
    End Sub
End Class
