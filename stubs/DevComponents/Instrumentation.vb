' Stands in for the DevComponents DotNetBar/Instrumentation UI library (paid, served by no registry here):
' the gauge and knob controls, painted plainly.
Namespace DevComponents.Instrumentation

    ' A gauge: circular scales (an arc with a needle per pointer), linear scales (a bar with a marker per
    ' pointer) and numeric indicators (their value as text), all repainted when a shown value changes.
    Public Class GaugeControl
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            CircularScales = New GaugeCircularScaleCollection(Me)
            LinearScales = New GaugeLinearScaleCollection(Me)
            GaugeItems = New GaugeItemCollection(Me)
        End Sub

        Public ReadOnly Property CircularScales As GaugeCircularScaleCollection
        Public ReadOnly Property LinearScales As GaugeLinearScaleCollection
        Public ReadOnly Property GaugeItems As GaugeItemCollection

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim area = ClientRectangle
            area.Inflate(-4, -4)
            ' Numeric indicators take rows at the bottom, or the whole area when there is no scale.
            Dim rowHeight = Font.Height + 10
            If CircularScales.Count + LinearScales.Count = 0 AndAlso GaugeItems.Count > 0 Then rowHeight = area.Height \ GaugeItems.Count
            Dim rows As New Rectangle(area.X, area.Bottom - rowHeight * GaugeItems.Count, area.Width, rowHeight * GaugeItems.Count)
            area.Height = Math.Max(0, rows.Y - area.Y)
            For Each s In CircularScales
                PaintCircular(g, s, area)
            Next
            For Each s In LinearScales
                PaintLinear(g, s, area)
            Next
            For i = 0 To GaugeItems.Count - 1
                Dim indicator = TryCast(GaugeItems(i), NumericIndicator)
                If indicator IsNot Nothing Then PaintIndicator(g, indicator, New Rectangle(rows.X, rows.Y + i * rowHeight, rows.Width, rowHeight))
            Next
            MyBase.OnPaint(e)
        End Sub

        ' Where a value lies on a scale, from 0 (MinValue) to 1 (MaxValue), clamped.
        Friend Shared Function Fraction(value As Double, min As Double, max As Double) As Double
            If max <= min Then Return 0
            Return Math.Max(0, Math.Min(1, (value - min) / (max - min)))
        End Function

        ' The arc runs clockwise 270 degrees, from bottom left (MinValue) to bottom right (MaxValue).
        Friend Shared Function PointAt(center As PointF, radius As Single, fraction As Double) As PointF
            Dim angle = (135 + 270 * fraction) * Math.PI / 180
            Return New PointF(center.X + radius * CSng(Math.Cos(angle)), center.Y + radius * CSng(Math.Sin(angle)))
        End Function

        Private Sub PaintCircular(g As Graphics, scale As GaugeScale, area As Rectangle)
            Dim radius = Math.Min(area.Width, area.Height) / 2.0F - 2
            If radius < 10 Then Return
            Dim center As New PointF(area.X + area.Width / 2.0F, area.Y + area.Height / 2.0F + radius * 0.15F)
            g.DrawArc(Pens.DimGray, center.X - radius, center.Y - radius, radius * 2, radius * 2, 135, 270)
            PaintTicks(g, scale, scale.MinorTickMarks.Interval, center, radius, 4)
            PaintTicks(g, scale, scale.MajorTickMarks.Interval, center, radius, 9)
            Dim format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Using brush As New SolidBrush(ForeColor)
                g.DrawString(scale.MinValue.ToString("G4"), Font, brush, PointAt(center, radius * 0.7F, 0), format)
                g.DrawString(scale.MaxValue.ToString("G4"), Font, brush, PointAt(center, radius * 0.7F, 1), format)
            End Using
            For Each pointer In scale.Pointers
                If pointer.Visible Then
                    Using pen As New Pen(pointer.Color, 3)
                        g.DrawLine(pen, center, PointAt(center, radius - 6, Fraction(pointer.Value, scale.MinValue, scale.MaxValue)))
                    End Using
                End If
            Next
            g.FillEllipse(Brushes.DimGray, center.X - 5, center.Y - 5, 10, 10)
        End Sub

        Private Shared Sub PaintTicks(g As Graphics, scale As GaugeScale, interval As Double, center As PointF, radius As Single, length As Single)
            If interval <= 0 OrElse scale.MaxValue <= scale.MinValue OrElse (scale.MaxValue - scale.MinValue) / interval > 500 Then Return
            Dim value = scale.MinValue
            While value <= scale.MaxValue + interval / 1000
                Dim f = Fraction(value, scale.MinValue, scale.MaxValue)
                g.DrawLine(Pens.DimGray, PointAt(center, radius, f), PointAt(center, radius - length, f))
                value += interval
            End While
        End Sub

        ' A bar along the longer side of the area (MinValue at the left or bottom), min/max labels at
        ' its ends and a triangle marker per visible pointer.
        Private Sub PaintLinear(g As Graphics, scale As GaugeScale, area As Rectangle)
            Dim vertical = area.Height > area.Width
            Dim labelSize = g.MeasureString(scale.MaxValue.ToString("G4") & "00", Font)
            Dim bar As RectangleF
            If vertical Then
                bar = New RectangleF(area.X + area.Width / 2.0F - 4, area.Y + labelSize.Height / 2, 8, area.Height - labelSize.Height)
            Else
                bar = New RectangleF(area.X + labelSize.Width / 2, area.Y + area.Height / 2.0F - 4, area.Width - labelSize.Width, 8)
            End If
            If bar.Width <= 0 OrElse bar.Height <= 0 Then Return
            g.FillRectangle(Brushes.WhiteSmoke, bar)
            g.DrawRectangle(Pens.DimGray, bar.X, bar.Y, bar.Width, bar.Height)
            Using brush As New SolidBrush(ForeColor)
                If vertical Then
                    Dim format As New StringFormat With {.LineAlignment = StringAlignment.Center}
                    g.DrawString(scale.MaxValue.ToString("G4"), Font, brush, bar.Right + 4, bar.Top, format)
                    g.DrawString(scale.MinValue.ToString("G4"), Font, brush, bar.Right + 4, bar.Bottom, format)
                Else
                    Dim format As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(scale.MinValue.ToString("G4"), Font, brush, bar.Left, bar.Bottom + 2, format)
                    g.DrawString(scale.MaxValue.ToString("G4"), Font, brush, bar.Right, bar.Bottom + 2, format)
                End If
            End Using
            For Each pointer In scale.Pointers
                If pointer.Visible Then
                    Dim f = CSng(Fraction(pointer.Value, scale.MinValue, scale.MaxValue))
                    Dim marker As PointF()
                    If vertical Then
                        Dim y = bar.Bottom - f * bar.Height
                        marker = {New PointF(bar.Right, y), New PointF(bar.X - 8, y - 6), New PointF(bar.X - 8, y + 6)}
                    Else
                        Dim x = bar.Left + f * bar.Width
                        marker = {New PointF(x, bar.Bottom), New PointF(x - 6, bar.Y - 8), New PointF(x + 6, bar.Y - 8)}
                    End If
                    Using brush As New SolidBrush(pointer.Color)
                        g.FillPolygon(brush, marker)
                    End Using
                End If
            Next
        End Sub

        Private Sub PaintIndicator(g As Graphics, indicator As NumericIndicator, row As Rectangle)
            row.Inflate(-2, -2)
            If row.Width <= 0 OrElse row.Height <= 0 Then Return
            g.FillRectangle(Brushes.Black, row)
            Using digits As New Font(Font.FontFamily, Math.Max(6, row.Height * 0.6F), FontStyle.Bold, GraphicsUnit.Pixel)
                TextRenderer.DrawText(g, indicator.Value.ToString("F" & Math.Max(0, indicator.NumberOfDecimals)), digits, row, Color.Lime,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End Using
        End Sub
    End Class

    ' What a gauge holds. Parent is the GaugeControl or the scale that holds this; a change repaints the gauge.
    Public Class GaugeItem
        Friend Parent As Object

        Public Property Name As String

        Friend Sub Changed()
            If TypeOf Parent Is Control Then
                DirectCast(Parent, Control).Invalidate()
            ElseIf TypeOf Parent Is GaugeItem Then
                DirectCast(Parent, GaugeItem).Changed()
            End If
        End Sub
    End Class

    ' Items by index and by Name; adding one makes the owner its Parent.
    Public Class GaugeCollection(Of T As GaugeItem)
        Inherits Collection(Of T)

        Private ReadOnly owner As Object

        Friend Sub New(owner As Object)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each i In Me
                    If i.Name = name Then Return i
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            item.Parent = owner
            item.Changed()
        End Sub
    End Class

    Public Class GaugeCircularScaleCollection
        Inherits GaugeCollection(Of GaugeCircularScale)
        Friend Sub New(owner As Object)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class GaugeLinearScaleCollection
        Inherits GaugeCollection(Of GaugeLinearScale)
        Friend Sub New(owner As Object)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class GaugePointerCollection
        Inherits GaugeCollection(Of GaugePointer)
        Friend Sub New(owner As Object)
            MyBase.New(owner)
        End Sub
    End Class

    Public Class GaugeItemCollection
        Inherits GaugeCollection(Of GaugeItem)
        Friend Sub New(owner As Object)
            MyBase.New(owner)
        End Sub
    End Class

    ' The range, tick marks and pointers that circular and linear scales share.
    Public Class GaugeScale
        Inherits GaugeItem

        Private _minValue As Double = 0
        Private _maxValue As Double = 100

        Public Sub New()
            MajorTickMarks = New GaugeTickMark(Me, 10)
            MinorTickMarks = New GaugeTickMark(Me, 2)
            Pointers = New GaugePointerCollection(Me)
        End Sub

        Public ReadOnly Property MajorTickMarks As GaugeTickMark
        Public ReadOnly Property MinorTickMarks As GaugeTickMark
        Public ReadOnly Property Pointers As GaugePointerCollection

        Public Property MinValue As Double
            Get
                Return _minValue
            End Get
            Set(value As Double)
                _minValue = value
                Changed()
            End Set
        End Property

        Public Property MaxValue As Double
            Get
                Return _maxValue
            End Get
            Set(value As Double)
                _maxValue = value
                Changed()
            End Set
        End Property
    End Class

    Public Class GaugeCircularScale
        Inherits GaugeScale
    End Class

    Public Class GaugeLinearScale
        Inherits GaugeScale
    End Class

    Public Class GaugeTickMark
        Private ReadOnly scale As GaugeScale
        Private _interval As Double

        Friend Sub New(scale As GaugeScale, interval As Double)
            Me.scale = scale
            _interval = interval
        End Sub

        Public Property Interval As Double
            Get
                Return _interval
            End Get
            Set(value As Double)
                _interval = value
                scale.Changed()
            End Set
        End Property
    End Class

    Public Class GaugePointer
        Inherits GaugeItem

        Private _value As Double
        Private _visible As Boolean = True
        Private _color As Color = Color.Black

        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(value As Double)
                _value = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                Changed()
            End Set
        End Property
    End Class

    ' Shows Value with NumberOfDecimals decimals. MinValue, MaxValue and NumberOfDigits are kept as set.
    Public Class NumericIndicator
        Inherits GaugeItem

        Private _value As Double
        Private _numberOfDecimals As Integer = 2

        Public Property MinValue As Double
        Public Property MaxValue As Double = 100
        Public Property NumberOfDigits As Integer = 5

        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(value As Double)
                _value = value
                Changed()
            End Set
        End Property

        Public Property NumberOfDecimals As Integer
            Get
                Return _numberOfDecimals
            End Get
            Set(value As Integer)
                _numberOfDecimals = value
                Changed()
            End Set
        End Property
    End Class

    ' A knob: a dial with a mark at Value on the same 270-degree sweep as a circular scale, and Value as text.
    Public Class KnobControl
        Inherits Control

        Private _value As Decimal
        Private _minValue As Decimal = 0
        Private _maxValue As Decimal = 100

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' Value changes here only when code sets it: this stub takes no mouse or keyboard input
        ''' and raises no change event, unlike the DotNetBar knob, which the user turns to set the
        ''' value.
        ''' </summary>
        Public Property Value As Decimal
            Get
                Return _value
            End Get
            Set(value As Decimal)
                _value = value
                Invalidate()
            End Set
        End Property

        Public Property MinValue As Decimal
            Get
                Return _minValue
            End Get
            Set(value As Decimal)
                _minValue = value
                Invalidate()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return _maxValue
            End Get
            Set(value As Decimal)
                _maxValue = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim textHeight = Font.Height + 2
            Dim radius = Math.Min(Width, Height - textHeight) / 2.0F - 3
            If radius > 4 Then
                Dim center As New PointF(Width / 2.0F, radius + 3)
                g.FillEllipse(Brushes.Gainsboro, center.X - radius, center.Y - radius, radius * 2, radius * 2)
                g.DrawEllipse(Pens.DimGray, center.X - radius, center.Y - radius, radius * 2, radius * 2)
                Dim f = GaugeControl.Fraction(_value, _minValue, _maxValue)
                Using pen As New Pen(Color.Black, 3)
                    g.DrawLine(pen, GaugeControl.PointAt(center, radius * 0.3F, f), GaugeControl.PointAt(center, radius - 2, f))
                End Using
            End If
            TextRenderer.DrawText(g, _value.ToString(), Font, New Rectangle(0, Height - textHeight, Width, textHeight), ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
