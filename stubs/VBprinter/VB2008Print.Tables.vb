' Stand-in for the outside print library VBprinter: the table printing members of VB2008Print.
' Each one fills TableOptions from its arguments and prints through PrintTable. The arguments the
' calls share: autoRowHeight (rows grow to their text, else keep the grid's heights), wrapText
' (cell text wraps in its column; False with False prints the grid as shown), minFontSize (points
' a font shrunk by the zoom keeps at least), headerRowEveryPage (the column header on every page,
' else on the first only).
Partial Public Class VB2008Print

    ''' <summary>
    ''' A grid of the list view's columns and items, as shown: when the list shows groups, each
    ''' group's caption comes first as a row across the table, then its items; items in no group
    ''' follow last. The grid is never put on a form.
    ''' </summary>
    Public Function ConvertListViewToDGV(ByVal listView As ListView) As DataGridView
        Dim grid As New MulHeaderDataGridView With {.AllowUserToAddRows = False, .Font = listView.Font}
        grid.DefaultCellStyle.ForeColor = listView.ForeColor
        grid.DefaultCellStyle.BackColor = listView.BackColor
        Dim headers = listView.Columns.Cast(Of ColumnHeader)().OrderBy(Function(c) c.DisplayIndex).ToList()
        For Each h In headers
            Dim column As New DataGridViewTextBoxColumn With {.HeaderText = h.Text, .Width = Math.Max(h.Width, 5)}
            column.DefaultCellStyle.Alignment = If(h.TextAlign = HorizontalAlignment.Center, DataGridViewContentAlignment.MiddleCenter, If(h.TextAlign = HorizontalAlignment.Right, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft))
            grid.Columns.Add(column)
        Next
        If headers.Count = 0 Then Return grid
        Dim grouped = listView.ShowGroups AndAlso listView.Groups.Count > 0
        Dim items = listView.Items.Cast(Of ListViewItem)().ToList()
        If grouped Then
            For Each g As ListViewGroup In listView.Groups
                AddGroupCaption(grid, g.Header, g.HeaderAlignment)
                For Each item In items.Where(Function(i) i.Group Is g)
                    AddListItem(grid, item, headers)
                Next
            Next
            items = items.Where(Function(i) i.Group Is Nothing OrElse Not listView.Groups.Contains(i.Group)).ToList()
            If items.Count > 0 Then AddGroupCaption(grid, "未分组", HorizontalAlignment.Left)
        End If
        For Each item In items
            AddListItem(grid, item, headers)
        Next
        Return grid
    End Function

    ''' <summary>A group's caption: one bold row across the grid.</summary>
    Private Shared Sub AddGroupCaption(ByVal grid As MulHeaderDataGridView, ByVal text As String, ByVal align As HorizontalAlignment)
        Dim r = grid.Rows.Add()
        grid.Rows(r).Cells(0).Value = text
        grid.Rows(r).DefaultCellStyle.Font = New Font(grid.Font, FontStyle.Bold)
        grid.Rows(r).DefaultCellStyle.Alignment = If(align = HorizontalAlignment.Center, DataGridViewContentAlignment.MiddleCenter, If(align = HorizontalAlignment.Right, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft))
        grid.MergeCell(r, r, 0, grid.Columns.Count - 1)
    End Sub

    Private Shared Sub AddListItem(ByVal grid As DataGridView, ByVal item As ListViewItem, ByVal headers As List(Of ColumnHeader))
        Dim r = grid.Rows.Add()
        For c = 0 To headers.Count - 1
            Dim i = headers(c).Index
            If i >= item.SubItems.Count Then Continue For
            Dim part = If(item.UseItemStyleForSubItems OrElse i = 0, Nothing, item.SubItems(i))
            Dim cell = grid.Rows(r).Cells(c)
            cell.Value = item.SubItems(i).Text
            cell.Style.ForeColor = If(part Is Nothing, item.ForeColor, part.ForeColor)
            cell.Style.BackColor = If(part Is Nothing, item.BackColor, part.BackColor)
            cell.Style.Font = If(part Is Nothing, item.Font, part.Font)
        Next
    End Sub

    Public Sub DrawDGVHeader(ByVal dgv As DataGridView, ByVal zoomToPaperWidth As Boolean, Optional ByVal printBackColor As Boolean = True, Optional ByVal border As String = "1111", Optional ByVal minFontSize As Single = 6)
        Dim job As New TableJob(Me, dgv, New TableOptions With {.ZoomToPaperWidth = zoomToPaperWidth, .PrintBackColor = printBackColor, .Border = border, .MinFontSize = minFontSize})
        job.PrintHeaderRow()
    End Sub

    Public Sub DrawDGVRow(ByVal dgv As DataGridView, ByVal rowIndex As Integer, ByVal zoomToPaperWidth As Boolean, Optional ByVal printBackColor As Boolean = True, Optional ByVal border As String = "1111", Optional ByVal minFontSize As Single = 6)
        Dim job As New TableJob(Me, dgv, New TableOptions With {.ZoomToPaperWidth = zoomToPaperWidth, .PrintBackColor = printBackColor, .Border = border, .MinFontSize = minFontSize})
        job.PrintRow(rowIndex)
    End Sub

    ''' <summary>
    ''' Prints the grid as a scheme file (.fa, see TableOptions.FromScheme) says. atPageTop: the
    ''' caller starts the table at the top of a page, so it is placed at the page's corner.
    ''' </summary>
    Public Sub PrintDGVFa(ByVal dgv As DataGridView, ByVal schemeFile As String, ByVal atPageTop As Boolean, ByVal headerTree As TreeView)
        Dim o = TableOptions.FromScheme(schemeFile)
        o.HeaderTree = headerTree
        If atPageTop Then
            Currentx = 0
            Currenty = 0
        End If
        PrintTable(dgv, o)
    End Sub

    ''' <summary>
    ''' Two tables side by side under one title: the first width1 wide at the left, the second
    ''' width2 wide gap further right, each as its DGVprint object says; the position ends below
    ''' the longer one.
    ''' </summary>
    Public Sub PrintDGVEx(ByVal title As String, ByVal titleFont As Font, ByVal gap As Single, ByVal dgv1 As DataGridView, ByVal settings1 As DGVprint, ByVal width1 As Single, ByVal dgv2 As DataGridView, ByVal settings2 As DGVprint, ByVal width2 As Single)
        If Not String.IsNullOrEmpty(title) Then DrawTitle(title, If(titleFont, TextFont), TextColor)
        If Currentx > 0 Then NewRow(LastDrawTextHeight)
        Dim startPage = GetCurrentPage, startY = Currenty
        Dim left = TableOptions.FromSettings(settings1)
        left.Kind = TableKind.FixedWidth
        left.Width = width1
        PrintTable(dgv1, left)
        Dim endPage = GetCurrentPage, endY = Currenty
        SetCurrentPage(startPage)
        Currentx = width1 + gap
        Currenty = startY
        Dim right = TableOptions.FromSettings(settings2)
        right.Kind = TableKind.FixedWidth
        right.Width = width2
        PrintTable(dgv2, right)
        If GetCurrentPage < endPage OrElse (GetCurrentPage = endPage AndAlso Currenty < endY) Then
            SetCurrentPage(endPage)
            Currenty = endY
        End If
        Currentx = 0
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Title = title, .TitleFont = titleFont, .TitleAlign = titleAlign, .HeaderTree = headerTree})
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Title = title, .TitleFont = titleFont, .TitleAlign = titleAlign, .Border = border, .WrapText = wrapText, .AutoRowHeight = autoRowHeight,
            .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .PrintBackColor = printBackColor, .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle,
            .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree})
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
        PrintTable(dgv, New TableOptions With {.Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont, .TitleAlign = titleAlign, .Border = border,
            .WrapText = wrapText, .AutoRowHeight = autoRowHeight, .HeaderFont = thFont, .HeaderTexts = {thLeft, thMiddle, thRight}, .FooterFont = tfFont, .FooterTexts = {tfLeft, tfMiddle, tfRight},
            .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .PrintBackColor = printBackColor, .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle,
            .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree, .HeaderAligns = {thLeftAlign, thMiddleAlign, thRightAlign}, .FooterAligns = {tfLeftAlign, tfMiddleAlign, tfRightAlign}})
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal sumFont As Font, ByVal sumForeColor As Color, ByVal sumBackColor As Color, ByVal sumColumns As String, ByVal addRowNo As Boolean, ByVal restartRowNoPerGroup As Boolean, ByVal groupColumn As String, ByVal sortDirection As ListSortDirection, ByVal sortColumn As String, ByVal newPagePerGroup As Boolean, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal zoomToPaperWidth As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment, ByVal sumAlign As StringAlignment)
        PrintTable(dgv, New TableOptions With {.Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont, .TitleAlign = titleAlign, .Border = border,
            .WrapText = wrapText, .AutoRowHeight = autoRowHeight, .HeaderFont = thFont, .HeaderTexts = {thLeft, thMiddle, thRight}, .FooterFont = tfFont, .FooterTexts = {tfLeft, tfMiddle, tfRight},
            .SumFont = sumFont, .SumForeColor = sumForeColor, .SumBackColor = sumBackColor, .SumColumns = sumColumns, .AddRowNumbers = addRowNo, .RestartNumbersPerGroup = restartRowNoPerGroup,
            .GroupColumn = groupColumn, .SortDirection = sortDirection, .SortColumn = sortColumn, .NewPagePerGroup = newPagePerGroup, .SumAlign = sumAlign,
            .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .PrintBackColor = printBackColor, .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle,
            .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree, .HeaderAligns = {thLeftAlign, thMiddleAlign, thRightAlign}, .FooterAligns = {tfLeftAlign, tfMiddleAlign, tfRightAlign}})
    End Sub

    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal colWidth As Single, ByVal colSpace As Single, ByVal border As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal lastPageAcross As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Columns, .Columns = columns, .Title = title, .TitleFont = titleFont, .ColumnWidth = colWidth, .ColumnSpace = colSpace, .Border = border,
            .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .LastPageAcross = lastPageAcross, .PrintBackColor = printBackColor, .TitleStyle = titleStyle,
            .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree})
    End Sub

    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal colWidth As Single, ByVal colSpace As Single, ByVal border As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal lastPageAcross As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Columns, .Columns = columns, .Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont,
            .HeaderFont = thFont, .HeaderTexts = {thLeft, thMiddle, thRight}, .ColumnWidth = colWidth, .ColumnSpace = colSpace, .Border = border,
            .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .LastPageAcross = lastPageAcross, .PrintBackColor = printBackColor, .TitleStyle = titleStyle,
            .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree})
    End Sub

    ''' <summary>footerEveryPage: the footer line under each page's columns, not only at the end.</summary>
    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal colWidth As Single, ByVal colSpace As Single, ByVal border As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal lastPageAcross As Boolean, ByVal footerEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Columns, .Columns = columns, .Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont,
            .HeaderFont = thFont, .HeaderTexts = {thLeft, thMiddle, thRight}, .FooterFont = tfFont, .FooterTexts = {tfLeft, tfMiddle, tfRight}, .ColumnWidth = colWidth, .ColumnSpace = colSpace,
            .Border = border, .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .LastPageAcross = lastPageAcross, .FooterEveryPage = footerEveryPage,
            .PrintBackColor = printBackColor, .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree,
            .HeaderAligns = {thLeftAlign, thMiddleAlign, thRightAlign}, .FooterAligns = {tfLeftAlign, tfMiddleAlign, tfRightAlign}})
    End Sub

    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal sumFont As Font, ByVal sumForeColor As Color, ByVal sumBackColor As Color, ByVal sumColumns As String, ByVal addRowNo As Boolean, ByVal restartRowNoPerGroup As Boolean, ByVal groupColumn As String, ByVal sortDirection As ListSortDirection, ByVal sortColumn As String, ByVal newPagePerGroup As Boolean, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal colSpace As Single, ByVal border As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal lastPageAcross As Boolean, ByVal footerEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal zoomToPaperWidth As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment, ByVal sumAlign As StringAlignment)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Columns, .Columns = columns, .Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont,
            .HeaderFont = thFont, .HeaderTexts = {thLeft, thMiddle, thRight}, .FooterFont = tfFont, .FooterTexts = {tfLeft, tfMiddle, tfRight},
            .SumFont = sumFont, .SumForeColor = sumForeColor, .SumBackColor = sumBackColor, .SumColumns = sumColumns, .AddRowNumbers = addRowNo, .RestartNumbersPerGroup = restartRowNoPerGroup,
            .GroupColumn = groupColumn, .SortDirection = sortDirection, .SortColumn = sortColumn, .NewPagePerGroup = newPagePerGroup, .SumAlign = sumAlign, .ColumnSpace = colSpace,
            .Border = border, .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .LastPageAcross = lastPageAcross, .FooterEveryPage = footerEveryPage,
            .PrintBackColor = printBackColor, .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree,
            .HeaderAligns = {thLeftAlign, thMiddleAlign, thRightAlign}, .FooterAligns = {tfLeftAlign, tfMiddleAlign, tfRightAlign}})
    End Sub

    Public Sub PrintDGVFixedWidth(ByVal dgv As DataGridView, ByVal width As Single, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.FixedWidth, .Width = width, .Title = title, .TitleFont = titleFont, .TitleAlign = titleAlign, .Border = border,
            .WrapText = wrapText, .AutoRowHeight = autoRowHeight, .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .PrintBackColor = printBackColor,
            .TitleStyle = titleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree})
    End Sub

    Public Sub PrintDGVFixedWidth(ByVal dgv As DataGridView, ByVal width As Single, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.FixedWidth, .Width = width, .Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont,
            .TitleAlign = titleAlign, .Border = border, .WrapText = wrapText, .AutoRowHeight = autoRowHeight, .HeaderFont = thFont, .HeaderTexts = {thLeft, thMiddle, thRight},
            .FooterFont = tfFont, .FooterTexts = {tfLeft, tfMiddle, tfRight}, .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .PrintBackColor = printBackColor,
            .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree,
            .HeaderAligns = {thLeftAlign, thMiddleAlign, thRightAlign}, .FooterAligns = {tfLeftAlign, tfMiddleAlign, tfRightAlign}})
    End Sub

    ''' <summary>The payslip layout. titleEveryPage: the title heads every page; gap: the space between slips; printZero: zero values printed (a multi-level header prints them always).</summary>
    Public Sub PrintDGVgzt(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal minFontSize As Single, ByVal titleEveryPage As Boolean, ByVal gap As Single, ByVal printZero As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Payslip, .Title = title, .TitleFont = titleFont, .TitleAlign = titleAlign, .Border = border, .WrapText = wrapText,
            .AutoRowHeight = autoRowHeight, .MinFontSize = minFontSize, .TitleEveryPage = titleEveryPage, .LineSpace = gap, .PrintZero = printZero, .PrintBackColor = printBackColor,
            .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree})
    End Sub

    Public Sub PrintDGVgzt(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal minFontSize As Single, ByVal titleEveryPage As Boolean, ByVal gap As Single, ByVal printZero As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Payslip, .Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont, .TitleAlign = titleAlign,
            .Border = border, .WrapText = wrapText, .AutoRowHeight = autoRowHeight, .MinFontSize = minFontSize, .TitleEveryPage = titleEveryPage, .LineSpace = gap, .PrintZero = printZero,
            .PrintBackColor = printBackColor, .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree})
    End Sub

    Public Sub PrintDGVgzt(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal sumFont As Font, ByVal sumForeColor As Color, ByVal sumBackColor As Color, ByVal sumColumns As String, ByVal addRowNo As Boolean, ByVal restartRowNoPerGroup As Boolean, ByVal groupColumn As String, ByVal sortDirection As ListSortDirection, ByVal sortColumn As String, ByVal newPagePerGroup As Boolean, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal autoRowHeight As Boolean, ByVal wrapText As Boolean, ByVal minFontSize As Single, ByVal titleEveryPage As Boolean, ByVal gap As Single, ByVal printZero As Boolean, ByVal printBackColor As Boolean, ByVal zoomToPaperWidth As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal headerTree As TreeView, ByVal sumAlign As StringAlignment)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Payslip, .Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont,
            .SumFont = sumFont, .SumForeColor = sumForeColor, .SumBackColor = sumBackColor, .SumColumns = sumColumns, .AddRowNumbers = addRowNo, .RestartNumbersPerGroup = restartRowNoPerGroup,
            .GroupColumn = groupColumn, .SortDirection = sortDirection, .SortColumn = sortColumn, .NewPagePerGroup = newPagePerGroup, .SumAlign = sumAlign, .TitleAlign = titleAlign,
            .Border = border, .WrapText = wrapText, .AutoRowHeight = autoRowHeight, .MinFontSize = minFontSize, .TitleEveryPage = titleEveryPage, .LineSpace = gap, .PrintZero = printZero,
            .PrintBackColor = printBackColor, .TitleStyle = titleStyle, .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomToPaperWidth, .HeaderTree = headerTree})
    End Sub

    ''' <summary>A wide table across pages. zoomEachPage: each page's columns widened to the page; zoomWideColumns: columns too wide for one page shrunk to it.</summary>
    Public Sub PrintDGVPages(ByVal dgv As DataGridView, ByVal fixedCols As Integer, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal zoomEachPage As Boolean, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomWideColumns As Boolean, ByVal headerTree As TreeView)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Pages, .FixedCols = fixedCols, .Title = title, .TitleFont = titleFont, .TitleAlign = titleAlign, .Border = border,
            .ZoomEachPage = zoomEachPage, .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .PrintBackColor = printBackColor, .TitleStyle = titleStyle,
            .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomWideColumns, .HeaderTree = headerTree})
    End Sub

    Public Sub PrintDGVPages(ByVal dgv As DataGridView, ByVal fixedCols As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal zoomEachPage As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal minFontSize As Single, ByVal headerRowEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomWideColumns As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
        PrintTable(dgv, New TableOptions With {.Kind = TableKind.Pages, .FixedCols = fixedCols, .Title = title, .TitleFont = titleFont, .SubTitle = subTitle, .SubTitleFont = subTitleFont,
            .TitleAlign = titleAlign, .Border = border, .ZoomEachPage = zoomEachPage, .HeaderFont = thFont, .HeaderTexts = {thLeft, thMiddle, thRight}, .FooterFont = tfFont,
            .FooterTexts = {tfLeft, tfMiddle, tfRight}, .MinFontSize = minFontSize, .HeaderRowEveryPage = headerRowEveryPage, .PrintBackColor = printBackColor, .TitleStyle = titleStyle,
            .SubTitleStyle = subTitleStyle, .ZoomToPaperWidth = zoomWideColumns, .HeaderTree = headerTree,
            .HeaderAligns = {thLeftAlign, thMiddleAlign, thRightAlign}, .FooterAligns = {tfLeftAlign, tfMiddleAlign, tfRightAlign}})
    End Sub

End Class
