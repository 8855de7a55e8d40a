' Stand-in for the outside print library VBprinter: its report component SimpleReport, written
' from the calls the program makes on it.
Public Class SimpleReport

    Public Property IsImmediatePrint As Boolean
    Public Property IsImmediatePrintShowPrintDialog As Boolean

    Public ReadOnly Property IsChanged As Boolean
        Get
        End Get
    End Property

    Public Sub SetReportDataSource(ByVal dgv As DataGridView)
    End Sub

    Public Sub Print(ByVal schemeFile As String, ByVal b2 As Boolean, ByVal b3 As Boolean, ByVal b4 As Boolean)
    End Sub

    Public Function Print2(ByVal template As String, ByVal b2 As Boolean, ByVal b3 As Boolean, ByVal b4 As Boolean) As String
        Return template
    End Function

End Class

Partial Public Class VB2008Print

    ''' <summary>Adds the pages of a SimpleReport printed with a scheme file to the current document.</summary>
    Public Sub PrintSimpleReport(ByVal schemeFile As String, ByVal report As SimpleReport)
    End Sub

End Class
