' Stands in for System.Windows.Forms.DataVisualization charting: chart areas and their axes (Mono's throws NotImplementedException).
Namespace System.Windows.Forms.DataVisualization.Charting

    ' The named parts of a chart (chart areas, series), found in their collections by index or name.
    Public MustInherit Class ChartNamedElement
        Friend Owner As Chart
        Public Property Name As String
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Private ReadOnly owner As Chart
        Private ReadOnly list As New List(Of T)

        Friend Sub New(owner As Chart)
            Me.owner = owner
        End Sub

        Public Sub Add(item As T)
            ' Names are not checked here, so duplicates are accepted and the name indexer returns
            ' the first match; the real collection throws ArgumentException on a duplicate name.
            item.Owner = owner
            list.Add(item)
            owner.Invalidate()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As T
            Get
                Dim found = list.Find(Function(i) i.Name = name)
                If found Is Nothing Then Throw New ArgumentException("Nothing named " & name)
                Return found
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Public Sub Clear()
            list.Clear()
            owner.Invalidate()
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)

        Friend Sub New(owner As Chart)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public Sub New(name As String)
            Me.Name = name
            AxisX = New Axis(Me, 0)
            AxisY = New Axis(Me, 1)
            AxisY2 = New Axis(Me, 2)
        End Sub

        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
        Public ReadOnly Property AxisY2 As Axis
    End Class

    Public Class Axis
        Friend ReadOnly Area As ChartArea
        Friend ReadOnly Kind As Integer ' 0 = X, 1 = Y, 2 = Y2
        Friend Lo, Hi, StepSize As Double ' the range and label step last measured

        Friend Sub New(area As ChartArea, kind As Integer)
            Me.Area = area
            Me.Kind = kind
        End Sub

        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property Title As String

        ' Works out the range (from the data where Minimum or Maximum is NaN) and the label step.
        Friend Sub Measure()
            Dim dataLo = Double.PositiveInfinity, dataHi = Double.NegativeInfinity
            Dim chart = Area.Owner
            If chart IsNot Nothing Then
                ' Every series in the chart feeds this range; the real axis counts only the series
                ' assigned to its own area.
                For i = 0 To chart.Series.Count - 1
                    Dim s = chart.Series(i)
                    If Kind = 0 OrElse (s.YAxisType = AxisType.Secondary) = (Kind = 2) Then
                        For j = 0 To s.Points.Count - 1
                            Dim v = If(Kind = 0, s.Points(j).XValue, s.Points(j).YValues(0))
                            dataLo = Math.Min(dataLo, v)
                            dataHi = Math.Max(dataHi, v)
                        Next
                    End If
                Next
            End If
            If dataLo > dataHi Then dataLo = 0 : dataHi = 1
            Lo = If(Double.IsNaN(Minimum), dataLo, Minimum)
            Hi = If(Double.IsNaN(Maximum), dataHi, Maximum)
            ' Flat data gets a range of one around it, so its line stands clear of the axes
            If Hi <= Lo Then
                If Double.IsNaN(Maximum) AndAlso Double.IsNaN(Minimum) Then
                    Lo -= 0.5 : Hi = Lo + 1
                ElseIf Double.IsNaN(Maximum) Then
                    Hi = Lo + 1
                Else
                    Lo = Hi - 1
                End If
            End If
            If Interval > 0 Then
                StepSize = Interval
            Else
                Dim raw = (Hi - Lo) / 5
                Dim mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
                Dim f = raw / mag
                StepSize = If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * mag
            End If
            If Double.IsNaN(Minimum) Then Lo = Math.Floor(Lo / StepSize + 0.000000001) * StepSize
            If Double.IsNaN(Maximum) Then Hi = Math.Ceiling(Hi / StepSize - 0.000000001) * StepSize
        End Sub

        Friend Function ToPixel(value As Double, plot As Rectangle) As Single
            Dim f = (value - Lo) / (Hi - Lo)
            Return CSng(If(Kind = 0, plot.Left + f * plot.Width, plot.Bottom - f * plot.Height))
        End Function

        Public Function PixelPositionToValue(position As Double) As Double
            Measure()
            Dim plot = Chart.PlotRectangle(Area.Owner.ClientRectangle)
            Dim f = If(Kind = 0, (position - plot.Left) / plot.Width, (plot.Bottom - position) / plot.Height)
            Return Lo + f * (Hi - Lo)
        End Function
    End Class

End Namespace
