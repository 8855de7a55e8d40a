' Stand-in for the outside print library VBprinter: its report component EasyReport, written
' from the calls the program makes on it.
Public Class EasyReport
    Implements IDisposable

    Public Property IsShowProgess As Boolean
    Public Property IsUseAPIprintDialog As Boolean

    Public Sub SetReportDataSource(ByVal dgv As DataGridView)
    End Sub

    Public Sub SetReportVar(ByVal name As String, ByVal value As Object)
    End Sub

    Public Sub SetReportFile(ByVal reportFile As String)
    End Sub

    Public Sub PrintReport(ByVal overlayPrint As Boolean, ByVal noPreview As Boolean, Optional ByVal showPrinterDialog As Boolean = False, Optional ByVal p4 As Boolean = True)
    End Sub

    Public Sub PrintReport(ByVal overlayPrint As Boolean, ByVal noPreview As Boolean, ByVal showPrinterDialog As Boolean, ByVal p4 As Boolean, ByVal text As String, ByVal marginLeft As Integer, ByVal marginTop As Integer, ByVal marginRight As Integer, ByVal marginBottom As Integer)
    End Sub

    Public Sub EditReport()
    End Sub

    Public Sub CreateReportWizard()
    End Sub

    Public Function GetReportString(Optional ByVal flag As Boolean = False) As String
        Return ""
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class

Partial Public Class VB2008Print

    ''' <summary>Shows a report in its text form (EasyReport.GetReportString) in this control.</summary>
    Public Sub OpenReportByString(ByVal reportString As String, Optional ByVal flag As Boolean = False)
    End Sub

    ''' <summary>Adds the pages of a report in its text form after the current page.</summary>
    Public Sub AddReportByString(ByVal reportString As String)
    End Sub

End Class
