Imports System.IO
Imports VBprinter

''' <summary>The VB2008Print engine through the forms that use it: the pages they build, print and save.</summary>
Public Class EngineTests

    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner In AllControls(child)
                Yield inner
            Next
        Next
    End Function

    Private Shared Function Preview(ByVal form As Form) As VB2008Print
        Return AllControls(form).OfType(Of VB2008Print)().First()
    End Function

    Private Shared Function Texts(ByVal page As DocPage) As List(Of String)
        Return page.Items.Where(Function(i) i.Kind = ItemKind.Text).Select(Function(i) i.Text).ToList()
    End Function

    Private Shared Function AllTexts(ByVal p As VB2008Print) As List(Of String)
        Return p.Pages.SelectMany(AddressOf Texts).ToList()
    End Function

    ''' <summary>Runs a click; each modal window it opens goes to answer, which closes it when it returns False.</summary>
    Private Shared Function Answering(ByVal click As Action, ByVal answer As Func(Of Form, Boolean)) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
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

    ''' <summary>Presses the dialog's OK (print dialog, colour and font dialogs).</summary>
    Private Shared Function PressOK(ByVal f As Form) As Boolean
        Dim ok = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")
        If ok IsNot Nothing Then ok.PerformClick()
        Return ok IsNot Nothing
    End Function

    ''' <summary>Types a file name into a file dialog and accepts it.</summary>
    Private Shared Function FileAnswer(ByVal name As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim box = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(b) b.DropDownStyle <> ComboBoxStyle.DropDownList)
                   If box Is Nothing Then Return False
                   box.Text = name
                   CType(f.AcceptButton, Button).PerformClick()
                   Return True
               End Function
    End Function

    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As String
        Using p = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>The pages of a PDF as drawn (width x height in tenths of an inch, e.g. "83 x 117") and its text.</summary>
    Private Shared Function ReadPdf(ByVal file As String) As Tuple(Of List(Of String), String)
        Dim prefix = Path.Combine(Path.GetTempPath(), "engine-" & Guid.NewGuid().ToString("N"))
        Run("pdftoppm", "-r 10 -png """ & file & """ " & prefix)
        Dim sizes As New List(Of String)
        For Each picture In Directory.GetFiles(Path.GetDirectoryName(prefix), Path.GetFileName(prefix) & "-*.png").OrderBy(Function(f) f.Length).ThenBy(Function(f) f)
            Using image = Drawing.Image.FromFile(picture)
                sizes.Add(image.Width & " x " & image.Height)
            End Using
            IO.File.Delete(picture)
        Next
        Return Tuple.Create(sizes, Run("pdftotext", """" & file & """ -"))
    End Function

    ''' <summary>Runs a click that prints, waits for the PDF holding marker to land in ~/PDF, reads it and removes it.</summary>
    Private Shared Function Printed(ByVal click As Action, ByVal marker As String) As Tuple(Of List(Of String), String)
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder).ToList(), New List(Of String))
        click()
        Dim waited = Stopwatch.StartNew()
        While waited.Elapsed.TotalSeconds < 60
            Threading.Thread.Sleep(500)
            If Not Directory.Exists(folder) Then Continue While
            For Each file In Directory.GetFiles(folder, "*.pdf").Except(before)
                Dim pdf = ReadPdf(file)
                If pdf.Item2.Replace(vbLf, "").Contains(marker) Then
                    IO.File.Delete(file)
                    Return pdf
                End If
            Next
        End While
        Throw New TimeoutException("no PDF holding " & marker)
    End Function

    <Fact>
    Public Sub Form14PrintsItsTwoPagesAtOnceWithAndWithoutThePrintDialog()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form14"), test.Form14)
                   Dim dialogs As New List(Of String)
                   Dim pdf = Printed(Sub() dialogs = Answering(Sub() form.Button1.PerformClick(), AddressOf PressOK), "这是第二页")
                   Assert.Equal({"Print"}, dialogs)
                   Assert.Equal({"83 x 117", "83 x 117"}, pdf.Item1)
                   Assert.Contains("简单的演示", pdf.Item2)
                   pdf = Printed(Sub() Assert.Empty(Ui.ClickClosingModals(Sub() form.Button5.PerformClick())), "这是第二页")
                   Assert.Equal(2, pdf.Item1.Count)
                   form.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Form14ShowsTheSignInSheetInPreviewAndPrintsItLandscapeAtOnce()
        Ui.Run(Sub()
                   Dim form = CType(Ui.OpenThroughStartForm("Form14"), test.Form14)
                   form.TextBox1.Text = "50"
                   Dim pages As List(Of DocPage) = Nothing
                   Answering(Sub() form.Button2.PerformClick(), Function(f)
                                                                   pages = Preview(f).Pages.ToList()
                                                                   Return False
                                                               End Function)
                   Assert.True(pages.Count >= 2)
                   Assert.All(pages, Sub(p) Assert.True(p.Width > p.Height))
                   Dim shown = pages.SelectMany(AddressOf Texts).ToList()
                   Assert.Equal(Enumerable.Range(1, 50).Select(Function(i) CStr(i)), shown.Where(Function(t) IsNumeric(t)))
                   Assert.Equal(pages.Count, shown.Where(Function(t) t.StartsWith("制表：李明")).Count())
                   For Each withDialog In {True, False}
                       Dim dialogs As New List(Of String)
                       Dim button = If(withDialog, form.Button3, form.Button4)
                       Dim pdf = Printed(Sub() dialogs = Answering(Sub() button.PerformClick(), If(withDialog, AddressOf PressOK, Function(f) False)), "签到表")
                       Assert.Equal(If(withDialog, 1, 0), dialogs.Count)
                       Assert.Equal(Enumerable.Repeat("117 x 83", pages.Count), pdf.Item1)
                       Assert.Contains("第" & pages.Count & "页", pdf.Item2)
                       ' Form11 closes itself once printing ends (EndPrintToPrinter).
                       Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is test.Form11)
                   Next
                   form.Close()
               End Sub)
    End Sub

End Class
