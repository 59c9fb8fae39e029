' Stands in for System.Windows.Forms.DataVisualization charting: series and their data points (Mono's throws NotImplementedException).
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        StepLine
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Sub New(name As String)
            Me.Name = name
            Points = New DataPointCollection(Me)
        End Sub

        ''' <summary>
        ''' Left unset this is Line, the first value here; in the real Series the default chart type
        ''' is Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property BorderWidth As Integer = 1
        Public Property YAxisType As AxisType
        Public ReadOnly Property Points As DataPointCollection
    End Class

    Public Class DataPointCollection
        Private ReadOnly series As Series
        Private ReadOnly list As New List(Of DataPoint)

        Friend Sub New(series As Series)
            Me.series = series
        End Sub

        Public Function AddXY(x As Double, y As Double) As Integer
            list.Add(New DataPoint(x, y))
            If series.Owner IsNot Nothing Then series.Owner.Invalidate()
            Return list.Count - 1
        End Function

        Public Sub Clear()
            list.Clear()
            If series.Owner IsNot Nothing Then series.Owner.Invalidate()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As DataPoint
            Get
                Return list(index)
            End Get
        End Property
    End Class

    Public Class DataPoint
        Friend Sub New(x As Double, y As Double)
            XValue = x
            YValues = {y}
        End Sub

        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

End Namespace
