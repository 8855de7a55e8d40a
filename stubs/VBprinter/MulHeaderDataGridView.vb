' Stand-in for the outside print library VBprinter: its grid MulHeaderDataGridView (multi-level
' column headers and merged cells), written from the calls the program makes on it.
Public Class MulHeaderDataGridView
    Inherits DataGridView

    Public Property ColHeaderTreeView As TreeView

    Public Sub MergeCell(ByVal firstRow As Integer, ByVal lastRow As Integer, ByVal firstCol As Integer, ByVal lastCol As Integer)
    End Sub

    Public Sub MergeSelectedCell()
    End Sub

    Public Sub CancelMergeSelectedCell()
    End Sub

    Public Sub RefreshMergeSetting()
    End Sub

    Public Sub Copy(Optional ByVal grid As DataGridView = Nothing)
    End Sub

    Public Sub Paste(Optional ByVal grid As DataGridView = Nothing)
    End Sub

End Class
