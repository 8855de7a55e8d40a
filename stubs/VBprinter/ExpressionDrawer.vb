' Stand-in for the outside print library VBprinter: its ExpressionDrawer component, which the
' program only places on Form22 and never uses; its settings are kept and nothing is drawn.
Public Class ExpressionDrawer
    Inherits Component

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Property DisplayText As Boolean
    Public Property DivisionsX As Integer
    Public Property DivisionsY As Integer
    Public Property ExpressionTextFont As Font
    Public Property ForwardX As Double
    Public Property ForwardY As Double
    Public Property GraphMode As GraphMode
    Public Property Grids As Boolean
    Public Property PenWidth As Integer
    Public Property PolarSensitivity As Integer
    Public Property PrintStepX As Integer
    Public Property PrintStepY As Integer
    Public Property ScaleFont As Font
    Public Property ScaleX As Double
    Public Property ScaleY As Double

End Class
