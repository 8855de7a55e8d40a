' Stand-in for the outside print library VBprinter: the table printing members of VB2008Print.
Partial Public Class VB2008Print

    Public Function ConvertListViewToDGV(ByVal listView As ListView) As DataGridView
    End Function

    Public Sub DrawDGVHeader(ByVal dgv As DataGridView, ByVal zoomToPaperWidth As Boolean, Optional ByVal printBackColor As Boolean = True, Optional ByVal border As String = "1111", Optional ByVal num As Single = 6)
    End Sub

    Public Sub DrawDGVRow(ByVal dgv As DataGridView, ByVal rowIndex As Integer, ByVal zoomToPaperWidth As Boolean, Optional ByVal printBackColor As Boolean = True, Optional ByVal border As String = "1111", Optional ByVal num As Single = 6)
    End Sub

    Public Sub PrintDGVFa(ByVal dgv As DataGridView, ByVal schemeFile As String, ByVal flag As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGVEx(ByVal title As String, ByVal titleFont As Font, ByVal gap As Single, ByVal dgv1 As DataGridView, ByVal settings1 As DGVprint, ByVal width1 As Single, ByVal dgv2 As DataGridView, ByVal settings2 As DGVprint, ByVal width2 As Single)
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
    End Sub

    Public Sub PrintDGV(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal sumFont As Font, ByVal sumForeColor As Color, ByVal sumBackColor As Color, ByVal sumColumns As String, ByVal addRowNo As Boolean, ByVal restartRowNoPerGroup As Boolean, ByVal groupColumn As String, ByVal sortDirection As ListSortDirection, ByVal sortColumn As String, ByVal newPagePerGroup As Boolean, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal zoomToPaperWidth As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment, ByVal sumAlign As StringAlignment)
    End Sub

    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal colWidth As Single, ByVal colSpace As Single, ByVal border As String, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal lastPageMode As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal colWidth As Single, ByVal colSpace As Single, ByVal border As String, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal lastPageMode As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal colWidth As Single, ByVal colSpace As Single, ByVal border As String, ByVal num As Single, ByVal flag18 As Boolean, ByVal lastPageMode As Boolean, ByVal flag20 As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
    End Sub

    Public Sub PrintDGVColS(ByVal dgv As DataGridView, ByVal columns As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal sumFont As Font, ByVal sumForeColor As Color, ByVal sumBackColor As Color, ByVal sumColumns As String, ByVal addRowNo As Boolean, ByVal restartRowNoPerGroup As Boolean, ByVal groupColumn As String, ByVal sortDirection As ListSortDirection, ByVal sortColumn As String, ByVal newPagePerGroup As Boolean, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal colSpace As Single, ByVal border As String, ByVal num As Single, ByVal flag27 As Boolean, ByVal flag28 As Boolean, ByVal flag29 As Boolean, ByVal flag30 As Boolean, ByVal flag31 As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment, ByVal sumAlign As StringAlignment)
    End Sub

    Public Sub PrintDGVFixedWidth(ByVal dgv As DataGridView, ByVal width As Single, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGVFixedWidth(ByVal dgv As DataGridView, ByVal width As Single, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
    End Sub

    Public Sub PrintDGVgzt(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal num As Single, ByVal flagC As Boolean, ByVal gap As Single, ByVal printZero As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGVgzt(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal num As Single, ByVal flagC As Boolean, ByVal gap As Single, ByVal printZero As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal zoomToPaperWidth As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGVgzt(ByVal dgv As DataGridView, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal sumFont As Font, ByVal sumForeColor As Color, ByVal sumBackColor As Color, ByVal sumColumns As String, ByVal addRowNo As Boolean, ByVal restartRowNoPerGroup As Boolean, ByVal groupColumn As String, ByVal sortDirection As ListSortDirection, ByVal sortColumn As String, ByVal newPagePerGroup As Boolean, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal flagA As Boolean, ByVal flagB As Boolean, ByVal num As Single, ByVal flagC As Boolean, ByVal gap As Single, ByVal printZero As Boolean, ByVal printBackColor As Boolean, ByVal zoomToPaperWidth As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal headerTree As TreeView, ByVal sumAlign As StringAlignment)
    End Sub

    Public Sub PrintDGVPages(ByVal dgv As DataGridView, ByVal fixedCols As Integer, ByVal title As String, ByVal titleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal zoomEachPage As Boolean, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal flagZ As Boolean, ByVal headerTree As TreeView)
    End Sub

    Public Sub PrintDGVPages(ByVal dgv As DataGridView, ByVal fixedCols As Integer, ByVal title As String, ByVal titleFont As Font, ByVal subTitle As String, ByVal subTitleFont As Font, ByVal titleAlign As StringAlignment, ByVal border As String, ByVal zoomEachPage As Boolean, ByVal thFont As Font, ByVal thLeft As String, ByVal thMiddle As String, ByVal thRight As String, ByVal tfFont As Font, ByVal tfLeft As String, ByVal tfMiddle As String, ByVal tfRight As String, ByVal num As Single, ByVal titleEveryPage As Boolean, ByVal printBackColor As Boolean, ByVal titleStyle As Integer, ByVal subTitleStyle As Integer, ByVal flagZ As Boolean, ByVal headerTree As TreeView, ByVal thLeftAlign As StringAlignment, ByVal thMiddleAlign As StringAlignment, ByVal thRightAlign As StringAlignment, ByVal tfLeftAlign As StringAlignment, ByVal tfMiddleAlign As StringAlignment, ByVal tfRightAlign As StringAlignment)
    End Sub

End Class
