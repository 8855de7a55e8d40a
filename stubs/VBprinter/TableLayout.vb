' Stand-in for the outside print library VBprinter: the one table layout behind every table
' printing member of VB2008Print, and behind DGVprint, SimpleReport and EasyReport.

''' <summary>The layouts a table can be printed in.</summary>
Friend Enum TableKind
    ''' <summary>An ordinary table, running down over as many pages as it needs.</summary>
    Common
    ''' <summary>Several columns of table side by side on each page (Columns, ColumnSpace, LastPageAcross).</summary>
    Columns
    ''' <summary>A wide table across pages, its first FixedCols columns repeated on each.</summary>
    Pages
    ''' <summary>The payslip layout: the header above every row, LineSpace between rows.</summary>
    Payslip
    ''' <summary>An ordinary table of a given Width, for two tables side by side (PrintDGVEx).</summary>
    FixedWidth
End Enum

''' <summary>Everything a table printing call can ask for; what it leaves out keeps these defaults.</summary>
Friend Class TableOptions
    Public Kind As TableKind = TableKind.Common
    Public Title As String = ""
    Public TitleFont As Font
    Public TitleStyle As Integer
    Public TitleAlign As StringAlignment = StringAlignment.Center
    Public SubTitle As String = ""
    Public SubTitleFont As Font
    Public SubTitleStyle As Integer
    Public Border As String = "1111"
    ''' <summary>The table's own header line above it and footer line below it: left, middle, right.</summary>
    Public HeaderFont As Font
    Public HeaderTexts As String() = {"", "", ""}
    Public HeaderAligns As StringAlignment() = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
    Public FooterFont As Font
    Public FooterTexts As String() = {"", "", ""}
    Public FooterAligns As StringAlignment() = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
    Public SumColumns As String = ""
    Public SumFont As Font
    Public SumForeColor As Color = Color.Black
    Public SumBackColor As Color = Color.White
    Public SumAlign As StringAlignment = StringAlignment.Center
    Public AddRowNumbers As Boolean
    Public RestartNumbersPerGroup As Boolean
    Public GroupColumn As String = ""
    Public SortColumn As String = ""
    Public SortDirection As ListSortDirection
    Public NewPagePerGroup As Boolean
    ''' <summary>The column header row on every page, else on the first page only.</summary>
    Public HeaderRowEveryPage As Boolean = True
    Public PrintBackColor As Boolean = True
    Public ZoomToPaperWidth As Boolean = True
    Public HeaderTree As TreeView
    Public Columns As Integer = 2
    Public ColumnSpace As Single
    ''' <summary>Columns layout: True fills the last page across (top first), False down the left column first.</summary>
    Public LastPageAcross As Boolean
    Public FixedCols As Integer
    Public LineSpace As Single
    Public PrintZero As Boolean = True
    Public Width As Single
End Class

Partial Public Class VB2008Print

    ''' <summary>Prints the grid as shown into the document at the current position, as the options say.</summary>
    Friend Sub PrintTable(ByVal source As DataGridView, ByVal options As TableOptions)
    End Sub

End Class
