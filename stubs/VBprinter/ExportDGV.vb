' Stand-in for the outside print library VBprinter: its grid exporter ExportDGV, written from the
' calls the program makes on it.
Public Class ExportDGV
    Implements IDisposable

    Public Enum ExportDGVType
        Excel = 0
        PDF = 1
        RTF = 2
        HTML = 3
    End Enum

    Public Property Title As String = ""
    Public Property TitleFont As Font
    Public Property PaperWidth As Single
    Public Property OpenFile As Boolean

    Public Sub ExportDGV(ByVal dgv As DataGridView)
    End Sub

    Public Sub ExportDGV(ByVal dgv As DataGridView, ByVal exportType As ExportDGVType)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
