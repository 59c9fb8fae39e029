''' <summary>
''' One scale of the running plot's time axis: the elapsed time it covers, its label step and
''' title, and the factor that turns seconds into its unit. The plot moves to the next scale once
''' the elapsed time passes Span.
''' </summary>
Public Class TickInfo

    ''' <summary>Elapsed time the axis covers, in seconds.</summary>
    Public ReadOnly Span As Double
    ''' <summary>Label step, in the axis unit.</summary>
    Public ReadOnly Interval As Double
    Public ReadOnly Title As String
    ''' <summary>Axis units per second, e.g. 1/60 for minutes.</summary>
    Public ReadOnly Multiplier As Decimal

    Public Sub New(ByVal Span As Double, ByVal Interval As Double, ByVal Title As String, ByVal Multiplier As Decimal)
        Me.Span = Span
        Me.Interval = Interval
        Me.Title = Title
        Me.Multiplier = Multiplier
    End Sub

End Class
