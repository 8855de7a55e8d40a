Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Serialization

' Stand-in for the outside print library VBprinter: its report component EasyReport, written
' from the calls the program makes on it. A report template (.mb file) is this replacement's own
' XML (ReportTemplate below); EasyReport lays it out with the data source's rows and the report
' variables into a VB2008Print document, which it previews, prints, or hands over as text.

''' <summary>
''' A report template as kept in a .mb file: the page, computed columns, and bands of fields.
''' Every position and size is in millimetres; a band's fields are placed from the band's
''' top-left corner, inside the printable area.
''' </summary>
<XmlRoot("Report")>
Public Class ReportTemplate
    <XmlAttribute, DefaultValue("")> Public Title As String = ""
    Public Page As New ReportPage
    <XmlElement("Computed")> Public Computed As New List(Of ComputedColumn)
    <XmlElement("Band")> Public Bands As New List(Of ReportBand)

    Private Shared ReadOnly Serializer As New XmlSerializer(GetType(ReportTemplate))

    Friend Function ToText() As String
        Dim names As New XmlSerializerNamespaces()
        names.Add("", "")
        Using text As New StringWriter(), writer = XmlWriter.Create(text, New XmlWriterSettings With {.OmitXmlDeclaration = True, .Indent = True})
            Serializer.Serialize(writer, Me, names)
            writer.Flush()
            Return text.ToString()
        End Using
    End Function

    Friend Shared Function Parse(ByVal text As String) As ReportTemplate
        Using reader As New StringReader(text)
            Return CType(Serializer.Deserialize(reader), ReportTemplate)
        End Using
    End Function
End Class

''' <summary>The paper (a PaperKind name, or Width and Height of its own), margins and detail columns per page.</summary>
Public Class ReportPage
    <XmlAttribute, DefaultValue("A4")> Public Paper As String = "A4"
    <XmlAttribute, DefaultValue(0.0F)> Public Width As Single
    <XmlAttribute, DefaultValue(0.0F)> Public Height As Single
    <XmlAttribute, DefaultValue(False)> Public Landscape As Boolean
    <XmlAttribute, DefaultValue(20.0F)> Public Left As Single = 20
    <XmlAttribute, DefaultValue(15.0F)> Public Top As Single = 15
    <XmlAttribute, DefaultValue(15.0F)> Public Right As Single = 15
    <XmlAttribute, DefaultValue(15.0F)> Public Bottom As Single = 15
    ''' <summary>Detail rows run down this many columns side by side, ColumnGap apart.</summary>
    <XmlAttribute, DefaultValue(1)> Public Columns As Integer = 1
    <XmlAttribute, DefaultValue(5.0F)> Public ColumnGap As Single = 5
End Class

''' <summary>A column added to the data, computed from a DataColumn expression such as [数量]*[单价].</summary>
Public Class ComputedColumn
    <XmlAttribute> Public Name As String = ""
    <XmlAttribute> Public Expression As String = ""
End Class

Public Enum BandKind
    ''' <summary>Once, at the top of the first page.</summary>
    Title
    ''' <summary>At the top of every page.</summary>
    PageHeader
    ''' <summary>Above the detail rows on every page and in every column.</summary>
    TableHeader
    ''' <summary>Before each group of rows with the same GroupBy column value; NewPage starts each group on a new page.</summary>
    GroupHeader
    ''' <summary>Once for each row of the data.</summary>
    Detail
    ''' <summary>After each group.</summary>
    GroupFooter
    ''' <summary>Once, after the last row.</summary>
    Summary
    ''' <summary>At the bottom of every page.</summary>
    PageFooter
    ''' <summary>At fixed places on every page (pre-printed forms).</summary>
    Fixed
End Enum

Public Class ReportBand
    <XmlAttribute> Public Kind As BandKind
    <XmlAttribute, DefaultValue(0.0F)> Public Height As Single
    <XmlAttribute, DefaultValue("")> Public GroupBy As String = ""
    <XmlAttribute, DefaultValue(False)> Public NewPage As Boolean
    <XmlElement("Field")> Public Fields As New List(Of ReportField)
End Class

Public Enum FieldKind
    ''' <summary>Text, where [name] or [name:format] stands for a variable, a column of the row, 页码, 页数 or 行号.</summary>
    Text
    ''' <summary>The value of Column in the row.</summary>
    Data
    ''' <summary>A DataColumn expression: per row in the Detail band (kept as Column when named), else over the group's or report's rows, e.g. Sum([金额]).</summary>
    Formula
    ''' <summary>The picture in Column.</summary>
    Image
    ''' <summary>A check box ticked when Column holds the check box column's true value.</summary>
    CheckBox
    ''' <summary>A line from (X, Y) to (X + Width, Y + Height).</summary>
    Line
End Enum

''' <summary>
''' One field of a band. Width and Height 0 reach to the band's right and bottom. Border gives the
''' lines round the field (left, top, right, bottom: 0 none, 1 thin, 2 thick). Cells above 0 sets
''' the text one character a box in that many boxes, ending in the last (amounts on cheques).
''' Format is a .NET format, or 大写 (amounts and dates in capital numerals), or 分 (an amount in fen).
''' </summary>
Public Class ReportField
    <XmlAttribute, DefaultValue(FieldKind.Text)> Public Kind As FieldKind
    <XmlAttribute, DefaultValue(0.0F)> Public X As Single
    <XmlAttribute, DefaultValue(0.0F)> Public Y As Single
    <XmlAttribute, DefaultValue(0.0F)> Public Width As Single
    <XmlAttribute, DefaultValue(0.0F)> Public Height As Single
    <XmlAttribute, DefaultValue("")> Public Text As String = ""
    <XmlAttribute, DefaultValue("")> Public Column As String = ""
    <XmlAttribute, DefaultValue("")> Public Expression As String = ""
    <XmlAttribute, DefaultValue("")> Public Format As String = ""
    <XmlAttribute, DefaultValue("宋体")> Public Font As String = "宋体"
    <XmlAttribute, DefaultValue(10.0F)> Public Size As Single = 10
    <XmlAttribute, DefaultValue(False)> Public Bold As Boolean
    <XmlAttribute, DefaultValue("")> Public Color As String = ""
    <XmlAttribute, DefaultValue(HorizontalAlignment.Left)> Public Align As HorizontalAlignment
    <XmlAttribute, DefaultValue("")> Public Border As String = ""
    <XmlAttribute, DefaultValue(0)> Public Cells As Integer
End Class

Public Class EasyReport
    Implements IDisposable

    Public Property IsShowProgess As Boolean = True
    Public Property IsUseAPIprintDialog As Boolean

    Private grid As DataGridView
    Private reportFile As String = ""
    Friend ReadOnly Vars As New Dictionary(Of String, Object)

    Public Sub SetReportDataSource(ByVal dgv As DataGridView)
        grid = dgv
    End Sub

    Public Sub SetReportVar(ByVal name As String, ByVal value As Object)
        Vars(name) = value
    End Sub

    Public Sub SetReportFile(ByVal reportFile As String)
        Me.reportFile = If(reportFile, "")
    End Sub

    ''' <summary>The template's text: the file's, or a new, empty report when there is no such file.</summary>
    Private Function TemplateText() As String
        If reportFile <> "" AndAlso File.Exists(reportFile) Then Return File.ReadAllText(reportFile)
        Return New ReportTemplate().ToText()
    End Function

    ''' <summary>The file's name without folder and extension (the callers join folders with "\").</summary>
    Private Function ReportName() As String
        Dim name = reportFile.Split("\"c, "/"c).Last()
        Return If(name = "", "新报表", Path.GetFileNameWithoutExtension(name))
    End Function

    ''' <summary>The two-argument shape previews, as its caller's caption (打印预览报表) says.</summary>
    Public Sub PrintReport(ByVal overlayPrint As Boolean, ByVal flag As Boolean)
        Output(overlayPrint, False, False, Nothing, "")
    End Sub

    ''' <summary>
    ''' Previews the report, or prints it at once when noPreview (after the printer dialog when
    ''' showPrinterDialog); overlayPrint (套打) prints only the filled-in fields, for pre-printed forms.
    ''' </summary>
    Public Sub PrintReport(ByVal overlayPrint As Boolean, ByVal noPreview As Boolean, ByVal showPrinterDialog As Boolean, ByVal flag As Boolean)
        Output(overlayPrint, noPreview, showPrinterDialog, Nothing, "")
    End Sub

    ''' <summary>As above, with margins in millimetres in place of the template's; a text given titles the preview.</summary>
    Public Sub PrintReport(ByVal overlayPrint As Boolean, ByVal noPreview As Boolean, ByVal showPrinterDialog As Boolean, ByVal flag As Boolean, ByVal text As String, ByVal marginLeft As Integer, ByVal marginTop As Integer, ByVal marginRight As Integer, ByVal marginBottom As Integer)
        Output(overlayPrint, noPreview, showPrinterDialog, {CSng(marginLeft), CSng(marginTop), CSng(marginRight), CSng(marginBottom)}, text)
    End Sub

    Private Sub Output(ByVal overlay As Boolean, ByVal noPreview As Boolean, ByVal showDialog As Boolean, ByVal margins As Single(), ByVal title As String)
        Using p As New VB2008Print With {.IsUseAPIprintDialog = IsUseAPIprintDialog, .IsImmediatePrintNotPreview = noPreview, .IsImmediatePrintNotPreviewShowPrintDialog = showDialog, .DocumentName = ReportName()}
            Render(ReportTemplate.Parse(TemplateText()), p, overlay, margins, IsShowProgess)
            p.EndDoc(If(String.IsNullOrEmpty(title), ReportName() & " - 报表预览", title))
        End Using
    End Sub

    ''' <summary>Opens the designer on the report's template.</summary>
    Public Sub EditReport()
        Using designer As New ReportDesigner(Me, TemplateText(), reportFile)
            designer.ShowDialog()
        End Using
    End Sub

    ''' <summary>Makes a template of the columns the user picks and opens it in the designer.</summary>
    Public Sub CreateReportWizard()
        Dim columns = GridColumns()
        Dim text As String
        Using wizard As New ReportWizard(columns.Select(Function(c) c.HeaderText))
            If wizard.ShowDialog() <> DialogResult.OK Then Return
            text = MakeTemplate(wizard.TitleBox.Text, wizard.ColumnList.CheckedIndices.Cast(Of Integer)().Select(Function(i) columns(i)).ToList()).ToText()
        End Using
        Using designer As New ReportDesigner(Me, text, reportFile)
            designer.ShowDialog()
        End Using
    End Sub

    ''' <summary>The finished report in the document's text form (DocumentData), for VB2008Print.OpenReportByString.</summary>
    Public Function GetReportString(Optional ByVal flag As Boolean = False) As String
        Using p As New VB2008Print
            Render(ReportTemplate.Parse(TemplateText()), p, False, Nothing, IsShowProgess)
            Return p.GetDocumentString()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        grid = Nothing
        Vars.Clear()
    End Sub

    Private Function GridColumns() As List(Of DataGridViewColumn)
        If grid Is Nothing Then Return New List(Of DataGridViewColumn)
        Return grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
    End Function

    Private Shared Function ColumnName(ByVal column As DataGridViewColumn) As String
        Return If(column.Name <> "", column.Name, If(column.DataPropertyName <> "", column.DataPropertyName, column.HeaderText))
    End Function

    ''' <summary>
    ''' The grid's rows as shown, one DataTable column per visible column, named as the grid column
    ''' and typed as its values are (so that formulas can sum them); the column's data property name
    ''' and header text name it too. The new row counts when it holds values.
    ''' </summary>
    Friend Function MakeTable() As DataTable
        Dim table As New DataTable()
        Dim columns = GridColumns()
        Dim rows = If(grid Is Nothing, {}, grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow OrElse r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) ValueOf(c) IsNot Nothing)))
        Dim values = rows.Select(Function(r) columns.Select(Function(c) CellValue(c, ValueOf(r.Cells(c.Index)))).ToArray()).ToList()
        For i = 0 To columns.Count - 1
            Dim types = values.Select(Function(v) v(i)).Where(Function(v) Not IsDBNull(v)).Select(Function(v) v.GetType()).Distinct().ToList()
            Dim plain = types.Count = 1 AndAlso (types(0).IsPrimitive OrElse types(0) Is GetType(Decimal) OrElse types(0) Is GetType(String) OrElse types(0) Is GetType(Date))
            table.Columns.Add(ColumnName(columns(i)), If(plain, types(0), GetType(Object)))
        Next
        For Each v In values
            table.Rows.Add(v)
        Next
        For Each c In columns
            For Each other In {c.DataPropertyName, c.HeaderText}.Where(Function(n) n <> "" AndAlso Not table.Columns.Contains(n))
                table.Columns.Add(other, table.Columns(ColumnName(c)).DataType, "[" & ColumnName(c) & "]")
            Next
        Next
        Return table
    End Function

    ''' <summary>The cell's value; the new row's defaults (an image column's empty picture) count as none.</summary>
    Private Shared Function ValueOf(ByVal cell As DataGridViewCell) As Object
        Return If(cell.OwningRow.IsNewRow AndAlso Equals(cell.Value, cell.DefaultNewRowValue), Nothing, cell.Value)
    End Function

    Private Shared Function CellValue(ByVal column As DataGridViewColumn, ByVal value As Object) As Object
        Dim box = TryCast(column, DataGridViewCheckBoxColumn)
        If box IsNot Nothing Then Return Equals(value, True) OrElse (value IsNot Nothing AndAlso Equals(value, box.TrueValue))
        Return If(value, DBNull.Value)
    End Function

    ''' <summary>The wizard's template: a title, a table of the chosen columns, and the variables with page numbers in the page footer.</summary>
    Friend Function MakeTemplate(ByVal title As String, ByVal columns As List(Of DataGridViewColumn)) As ReportTemplate
        Dim template As New ReportTemplate With {.Title = title}
        Dim width = 175.0F, total = Math.Max(1, columns.Sum(Function(c) c.Width))
        Dim titleBand As New ReportBand With {.Kind = BandKind.Title, .Height = 16}
        titleBand.Fields.Add(New ReportField With {.Height = 12, .Text = title, .Font = "黑体", .Size = 18, .Bold = True, .Align = HorizontalAlignment.Center})
        Dim header As New ReportBand With {.Kind = BandKind.TableHeader, .Height = 8}
        Dim detail As New ReportBand With {.Kind = BandKind.Detail, .Height = If(columns.Any(Function(c) TypeOf c Is DataGridViewImageColumn), 12, 7)}
        Dim x = 0.0F
        For Each c In columns
            Dim w = CSng(Math.Round(c.Width / total * width, 1))
            Dim kind = If(TypeOf c Is DataGridViewImageColumn, FieldKind.Image, If(TypeOf c Is DataGridViewCheckBoxColumn, FieldKind.CheckBox, FieldKind.Data))
            Dim numeric = c.ValueType IsNot Nothing AndAlso (c.ValueType.IsPrimitive OrElse c.ValueType Is GetType(Decimal))
            header.Fields.Add(New ReportField With {.X = x, .Width = w, .Text = c.HeaderText, .Bold = True, .Align = HorizontalAlignment.Center, .Border = "1111"})
            detail.Fields.Add(New ReportField With {.Kind = kind, .X = x, .Width = w, .Column = ColumnName(c), .Align = If(numeric, HorizontalAlignment.Right, HorizontalAlignment.Left), .Border = "1111"})
            x += w
        Next
        Dim footer As New ReportBand With {.Kind = BandKind.PageFooter, .Height = 8}
        footer.Fields.Add(New ReportField With {.Y = 2, .Width = 120, .Text = String.Join("　", Vars.Keys.Select(Function(k) k & "：[" & k & "]")), .Size = 9})
        footer.Fields.Add(New ReportField With {.X = 120, .Y = 2, .Text = "第[页码]页 共[页数]页", .Size = 9, .Align = HorizontalAlignment.Right})
        template.Bands.AddRange({titleBand, header, detail, footer})
        Return template
    End Function

    ''' <summary>Lays the template out into p's document (NewDoc and the pages; the caller ends it).</summary>
    Friend Sub Render(ByVal template As ReportTemplate, ByVal p As VB2008Print, ByVal overlay As Boolean, ByVal margins As Single(), ByVal showProgress As Boolean)
        Dim progress = If(showProgress AndAlso grid IsNot Nothing, New ReportProgress(), Nothing)
        Try
            Call New ReportRun(Me, template, p, overlay).Run(margins, progress)
        Finally
            If progress IsNot Nothing Then progress.Dispose()
        End Try
    End Sub

    ''' <summary>An amount in capital numerals, as written on cheques: 壹佰叁拾伍万贰仟零贰拾叁元柒角捌分.</summary>
    Friend Shared Function AmountInWords(ByVal amount As Decimal) As String
        Const digits = "零壹贰叁肆伍陆柒捌玖", units = "分角元拾佰仟万拾佰仟亿拾佰仟万"
        Dim fen = CLng(Math.Round(Math.Abs(amount) * 100)).ToString()
        If fen = "0" Then Return "零元整"
        Dim text = ""
        For i = 0 To fen.Length - 1
            text &= digits(Val(fen(i))) & units(fen.Length - 1 - i)
        Next
        text = Regex.Replace(text, "零[拾佰仟角]", "零")
        text = Regex.Replace(text, "零+", "零")
        text = Regex.Replace(text, "零([亿万元])", "$1").Replace("亿万", "亿")
        text = Regex.Replace(text, "零分$", "")
        Return If(text.EndsWith("元") OrElse text.EndsWith("角"), text & "整", text)
    End Function

    ''' <summary>A date in capital numerals, as written on cheques: 零 before months 1, 2 and 10 and days 1 to 10, 20 and 30.</summary>
    Friend Shared Function DateInWords(ByVal day As Date) As String
        Const digits = "零壹贰叁肆伍陆柒捌玖"
        Dim number = Function(n As Integer, zero As Boolean) If(zero, "零", "") & If(n >= 10, digits(n \ 10) & "拾", "") & If(n Mod 10 > 0, CStr(digits(n Mod 10)), "")
        Return String.Concat(day.Year.ToString().Select(Function(c) digits(Val(c)))) & "年" & number(day.Month, day.Month <= 2 OrElse day.Month = 10) & "月" & number(day.Day, day.Day <= 10 OrElse day.Day Mod 10 = 0) & "日"
    End Function

    Friend Shared Function FormatValue(ByVal value As Object, ByVal format As String) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        If format = "大写" Then Return If(TypeOf value Is Date, DateInWords(CDate(value)), AmountInWords(CDec(value)))
        If format = "分" Then Return CLng(Math.Round(CDec(value) * 100)).ToString()
        If format <> "" AndAlso TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(format, Nothing)
        Return value.ToString()
    End Function

    ''' <summary>One layout of a template: the data it reads and where the next band goes (in millimetres).</summary>
    Private Class ReportRun
        Private ReadOnly report As EasyReport
        Private ReadOnly template As ReportTemplate
        Private ReadOnly p As VB2008Print
        Private ReadOnly overlay As Boolean
        Private ReadOnly data As DataTable
        Private ReadOnly fonts As New Dictionary(Of String, Font)
        ''' <summary>The columns that hold the Detail band's formula fields, row by row.</summary>
        Private ReadOnly rowFormulas As New Dictionary(Of ReportField, String)
        Private groups As List(Of String)
        Private printWidth, columnWidth, bodyTop, bodyBottom, columnTop, y, lowest As Single
        Private column, rowNumber As Integer
        Private headerDue As Boolean

        Public Sub New(ByVal report As EasyReport, ByVal template As ReportTemplate, ByVal p As VB2008Print, ByVal overlay As Boolean)
            Me.report = report
            Me.template = template
            Me.p = p
            Me.overlay = overlay
            data = report.MakeTable()
            For Each c In template.Computed
                AddComputed(c.Name, c.Expression)
            Next
            For Each f In Bands(BandKind.Detail).SelectMany(Function(b) b.Fields).Where(Function(x) x.Kind = FieldKind.Formula)
                rowFormulas(f) = AddComputed(If(f.Column <> "", f.Column, "__f" & rowFormulas.Count), f.Expression)
            Next
        End Sub

        ''' <summary>Adds an expression column, typed as its values are so that it can be summed.</summary>
        Private Function AddComputed(ByVal name As String, ByVal expression As String) As String
            Dim probe = data.Columns.Add(name, GetType(Object), expression)
            Dim sample = data.Rows.Cast(Of DataRow)().Select(Function(r) r(probe)).FirstOrDefault(Function(v) Not IsDBNull(v))
            If sample IsNot Nothing Then
                data.Columns.Remove(probe)
                data.Columns.Add(name, sample.GetType(), expression)
            End If
            Return name
        End Function

        Private Function Bands(ByVal kind As BandKind) As IEnumerable(Of ReportBand)
            Return template.Bands.Where(Function(b) b.Kind = kind)
        End Function

        Private Function BandOf(ByVal kind As BandKind, Optional ByVal groupBy As String = Nothing) As ReportBand
            Return Bands(kind).FirstOrDefault(Function(b) groupBy Is Nothing OrElse b.GroupBy = groupBy)
        End Function

        Public Sub Run(ByVal margins As Single(), ByVal progress As ReportProgress)
            SetPaper(margins)
            p.NewDoc()
            p.NewPage()
            printWidth = p.PaperPrintWidth / 10
            Dim columns = Math.Max(1, template.Page.Columns)
            columnWidth = (printWidth - template.Page.ColumnGap * (columns - 1)) / columns
            bodyTop = If(BandOf(BandKind.PageHeader)?.Height, 0)
            bodyBottom = p.PaperPrintHeight / 10 - If(BandOf(BandKind.PageFooter)?.Height, 0)
            StartPage()
            Dim rows = SortedRows()
            If progress IsNot Nothing Then progress.Start(rows.Count)
            PutWide(BandOf(BandKind.Title), rows.FirstOrDefault(), "")
            Dim starts(groups.Count - 1) As Integer
            For i = 0 To rows.Count - 1
                Dim level = If(i = 0, 0, FirstChange(rows(i - 1), rows(i)))
                If i > 0 Then CloseGroups(level, rows, starts, i - 1)
                OpenGroups(level, rows, starts, i)
                rowNumber = i + 1
                PutInColumn(BandOf(BandKind.Detail), rows(i), "__seq = " & i)
                If progress IsNot Nothing Then progress.Advance(i + 1)
            Next
            If rows.Count > 0 Then CloseGroups(0, rows, starts, rows.Count - 1)
            PutWide(BandOf(BandKind.Summary), rows.LastOrDefault(), "")
            For page = 1 To p.Pages.Count
                p.SetCurrentPage(page)
                Place(BandOf(BandKind.PageHeader), 0, 0, printWidth, Nothing, "")
                Place(BandOf(BandKind.PageFooter), 0, bodyBottom, printWidth, Nothing, "")
                For Each fixedBand In Bands(BandKind.Fixed)
                    Place(fixedBand, 0, 0, printWidth, Nothing, "")
                Next
            Next
            For Each font In fonts.Values
                font.Dispose()
            Next
        End Sub

        ''' <summary>The paper of the template (or of the margins given, in millimetres), set on p in tenths of a millimetre.</summary>
        Private Sub SetPaper(ByVal margins As Single())
            Dim page = template.Page
            p.PageUnits = VB2008Print.PageExportUnit.Millimeter
            If page.Width > 0 AndAlso page.Height > 0 Then
                p.PaperSize = New PaperSize("自定义", CInt(page.Width / 0.254), CInt(page.Height / 0.254))
            Else
                p.PaperSize = Nothing
                p.PaperKind = CType([Enum].Parse(GetType(PaperKind), page.Paper, True), PaperKind)
            End If
            p.PaperLandscape = page.Landscape
            Dim m = If(margins, {page.Left, page.Top, page.Right, page.Bottom})
            p.PaperMargins = New Margins(CInt(m(0) * 10), CInt(m(2) * 10), CInt(m(1) * 10), CInt(m(3) * 10))
        End Sub

        ''' <summary>The rows, each group's rows together (groups in the order they first appear), numbered in __seq.</summary>
        Private Function SortedRows() As List(Of DataRow)
            groups = template.Bands.Where(Function(b) (b.Kind = BandKind.GroupHeader OrElse b.Kind = BandKind.GroupFooter) AndAlso data.Columns.Contains(b.GroupBy)).Select(Function(b) b.GroupBy).Distinct().ToList()
            Dim rows = data.Rows.Cast(Of DataRow)().ToList()
            Dim ordered As IOrderedEnumerable(Of DataRow) = rows.OrderBy(Function(r) 0)
            For Each g In groups
                Dim keys = rows.Select(Function(r) r(g).ToString()).Distinct().ToList()
                Dim name = g
                ordered = ordered.ThenBy(Function(r) keys.IndexOf(r(name).ToString()))
            Next
            rows = ordered.ToList()
            data.Columns.Add("__seq", GetType(Integer))
            For i = 0 To rows.Count - 1
                rows(i)("__seq") = i
            Next
            Return rows
        End Function

        ''' <summary>The outermost group level whose key differs between two rows (groups.Count when none does).</summary>
        Private Function FirstChange(ByVal a As DataRow, ByVal b As DataRow) As Integer
            Dim level = 0
            While level < groups.Count AndAlso a(groups(level)).ToString() = b(groups(level)).ToString()
                level += 1
            End While
            Return level
        End Function

        Private Sub OpenGroups(ByVal level As Integer, ByVal rows As List(Of DataRow), ByVal starts As Integer(), ByVal first As Integer)
            For k = level To groups.Count - 1
                starts(k) = first
                Dim last = first
                While last + 1 < rows.Count AndAlso FirstChange(rows(first), rows(last + 1)) > k
                    last += 1
                End While
                Dim header = BandOf(BandKind.GroupHeader, groups(k))
                If header IsNot Nothing AndAlso header.NewPage AndAlso first > 0 Then StartPage(True)
                PutInColumn(header, rows(first), RowRange(first, last), If(BandOf(BandKind.Detail)?.Height, 0))
            Next
        End Sub

        Private Sub CloseGroups(ByVal level As Integer, ByVal rows As List(Of DataRow), ByVal starts As Integer(), ByVal last As Integer)
            For k = groups.Count - 1 To level Step -1
                PutInColumn(BandOf(BandKind.GroupFooter, groups(k)), rows(last), RowRange(starts(k), last))
            Next
        End Sub

        Private Shared Function RowRange(ByVal first As Integer, ByVal last As Integer) As String
            Return String.Format("__seq >= {0} AND __seq <= {1}", first, last)
        End Function

        ''' <summary>Starts the body of a page (a new one when asked): columns begin below the page header.</summary>
        Private Sub StartPage(Optional ByVal newPage As Boolean = False)
            If newPage Then p.NewPage()
            y = bodyTop
            columnTop = y
            lowest = y
            column = 0
            headerDue = True
        End Sub

        ''' <summary>A band across the printable width, below everything on the page so far.</summary>
        Private Sub PutWide(ByVal band As ReportBand, ByVal row As DataRow, ByVal filter As String)
            If band Is Nothing Then Return
            y = Math.Max(y, lowest)
            If y + band.Height > bodyBottom + 0.01 AndAlso y > bodyTop Then StartPage(True)
            Place(band, 0, y, printWidth, row, filter)
            y += band.Height
            column = 0
            columnTop = y
            lowest = y
        End Sub

        ''' <summary>
        ''' A band in the current detail column, the table header first where a column starts; a band
        ''' that does not fit (with keep millimetres after it) goes to the next column or page.
        ''' </summary>
        Private Sub PutInColumn(ByVal band As ReportBand, ByVal row As DataRow, ByVal filter As String, Optional ByVal keep As Single = 0)
            If band Is Nothing Then Return
            Dim header = If(headerDue, BandOf(BandKind.TableHeader), Nothing)
            If y + band.Height + keep + If(header?.Height, 0) > bodyBottom + 0.01 AndAlso y > columnTop Then
                lowest = Math.Max(lowest, y)
                If column < template.Page.Columns - 1 Then
                    column += 1
                    y = columnTop
                Else
                    StartPage(True)
                End If
                header = BandOf(BandKind.TableHeader)
            End If
            Dim x = column * (columnWidth + template.Page.ColumnGap)
            If header IsNot Nothing Then
                Place(header, x, y, columnWidth, row, filter)
                y += header.Height
            End If
            headerDue = False
            Place(band, x, y, columnWidth, row, filter)
            y += band.Height
            lowest = Math.Max(lowest, y)
        End Sub

        Private Sub Place(ByVal band As ReportBand, ByVal x As Single, ByVal top As Single, ByVal width As Single, ByVal row As DataRow, ByVal filter As String)
            If band Is Nothing Then Return
            For Each f In band.Fields
                Dim w = If(f.Width > 0 OrElse f.Kind = FieldKind.Line, f.Width, width - f.X)
                Dim h = If(f.Height > 0 OrElse f.Kind = FieldKind.Line, f.Height, band.Height - f.Y)
                DrawField(f, p.AbsRect((x + f.X) * 10, (top + f.Y) * 10, w * 10, h * 10), row, filter)
            Next
        End Sub

        ''' <summary>
        ''' Draws one field in its box (hundredths of an inch on the page). In overlay mode only the
        ''' filled-in fields are printed, without their borders: values, not the form's own labels and lines.
        ''' </summary>
        Private Sub DrawField(ByVal f As ReportField, ByVal box As RectangleF, ByVal row As DataRow, ByVal filter As String)
            Dim filledIn = f.Kind <> FieldKind.Line AndAlso (f.Kind <> FieldKind.Text OrElse f.Text.Contains("["))
            If overlay AndAlso Not filledIn Then Return
            Dim border = If(overlay, "", f.Border)
            Dim color = If(f.Color = "", Drawing.Color.Black, ColorTranslator.FromHtml(f.Color))
            Select Case f.Kind
                Case FieldKind.Line
                    p.AddItem(New PageItem With {.Kind = ItemKind.Line, .Points = {box.Location, New PointF(box.Right, box.Bottom)}, .Color = color.ToArgb(), .PenWidth = 1})
                Case FieldKind.Image
                    Dim picture = TryCast(ValueOf(row, f.Column), Image)
                    If picture IsNot Nothing Then p.PutImage(picture, RectangleF.Inflate(box, -4, -4), True, StringAlignment.Center, StringAlignment.Center)
                Case FieldKind.CheckBox
                    Dim side = Math.Min(Math.Min(box.Width, box.Height) * 0.7F, 16)
                    p.AddItem(New PageItem With {.Kind = ItemKind.CheckBox, .Checked = Equals(ValueOf(row, f.Column), True),
                        .Bounds = New RectangleF(box.X + (box.Width - side) / 2, box.Y + (box.Height - side) / 2, side, side)})
                Case Else
                    Dim text = FieldText(f, row, filter)
                    If f.Cells > 0 Then
                        Dim cellWidth = box.Width / f.Cells
                        For i = 0 To f.Cells - 1
                            Dim cell As New RectangleF(box.X + i * cellWidth, box.Y, cellWidth, box.Height)
                            Dim c = i - (f.Cells - text.Length)
                            If c >= 0 Then p.AddItem(p.TextItem(text(c), cell, FontOf(f), color, StringAlignment.Center, StringAlignment.Center))
                            If border <> "" Then p.AddBorder(cell, border, Drawing.Color.Black)
                        Next
                        Return
                    End If
                    Dim inner = RectangleF.Inflate(box, -4, 0)
                    p.AddItem(p.TextItem(text, inner, FontOf(f), color, {StringAlignment.Near, StringAlignment.Far, StringAlignment.Center}(f.Align), StringAlignment.Center))
            End Select
            If border <> "" Then p.AddBorder(box, border, Drawing.Color.Black)
        End Sub

        Private Function FieldText(ByVal f As ReportField, ByVal row As DataRow, ByVal filter As String) As String
            Select Case f.Kind
                Case FieldKind.Data
                    Return FormatValue(ValueOf(row, f.Column), f.Format)
                Case FieldKind.Formula
                    If rowFormulas.ContainsKey(f) AndAlso row IsNot Nothing Then Return FormatValue(row(rowFormulas(f)), f.Format)
                    Return FormatValue(data.Compute(f.Expression, filter), f.Format)
                Case Else
                    Return Regex.Replace(f.Text, "\[([^\[\]:]+)(?::([^\[\]]*))?\]", Function(m) Substitute(m, row))
            End Select
        End Function

        ''' <summary>[name] or [name:format] in a text: a variable, a column of the row, 页码, 页数 or 行号; else left as written.</summary>
        Private Function Substitute(ByVal m As Match, ByVal row As DataRow) As String
            Dim name = m.Groups(1).Value
            Dim value As Object
            If report.Vars.ContainsKey(name) Then
                value = report.Vars(name)
            ElseIf row IsNot Nothing AndAlso data.Columns.Contains(name) Then
                value = row(name)
            ElseIf name = "页码" Then
                value = p.GetCurrentPage
            ElseIf name = "页数" Then
                value = p.Pages.Count
            ElseIf name = "行号" Then
                value = rowNumber
            Else
                Return m.Value
            End If
            Return FormatValue(value, m.Groups(2).Value)
        End Function

        Private Function ValueOf(ByVal row As DataRow, ByVal name As String) As Object
            Return If(row IsNot Nothing AndAlso data.Columns.Contains(name), row(name), Nothing)
        End Function

        Private Function FontOf(ByVal f As ReportField) As Font
            Dim key = f.Font & "|" & f.Size & "|" & f.Bold
            If Not fonts.ContainsKey(key) Then fonts(key) = New Font(f.Font, f.Size, If(f.Bold, FontStyle.Bold, FontStyle.Regular))
            Return fonts(key)
        End Function
    End Class

End Class

Partial Public Class VB2008Print

    ''' <summary>Shows a report in its text form (EasyReport.GetReportString) in this control, with this control's header and footer on each page.</summary>
    Public Sub OpenReportByString(ByVal reportString As String, Optional ByVal flag As Boolean = False)
        Pages = DocumentData.FromText(reportString).Pages
        builtByEvent = False
        SetCurrentPage(1)
        FinishDocument()
        ShowPages()
    End Sub

    ''' <summary>Adds the pages of a report in its text form after the current page; its last page becomes the current one.</summary>
    Public Sub AddReportByString(ByVal reportString As String)
        For Each page In DocumentData.FromText(reportString).Pages
            AddPage(page)
        Next
    End Sub

End Class
