' Stand-in for the outside print library VBprinter: its chart component Chartlet, written from
' the calls the program makes on it.
Public Class Chartlet

    Public Enum AppearanceStyles
        Column = 0
        Pie = 1
        Line = 2
    End Enum

    Public Enum ChartDimensions
        Dimensions2D = 0
        Dimensions3D = 1
    End Enum

    Public Class TextPart
        Public Property Text As String = ""
    End Class

    Public Class LabelPart
        Public Property UnitText As String = ""
    End Class

    Public Property AppearanceStyle As AppearanceStyles
    Public Property Dimension As ChartDimensions
    Public Property Colorful As Boolean
    Public ReadOnly Property ChartTitle As New TextPart
    Public ReadOnly Property YLabels As New LabelPart

    Public Sub BindChartData(ByVal dgv As DataGridView)
    End Sub

    Public Sub Render(ByVal graphics As Graphics, ByVal rect As Rectangle)
    End Sub

End Class
