' Stands in for the DevComponents DotNetBar/Instrumentation UI library (paid, served by no registry here):
' the on/off switch, as a plain Windows Forms control.
Namespace DevComponents.DotNetBar.Controls

    ' A click toggles Value; ValueChanged is raised whenever Value changes.
    Public Class SwitchButton
        Inherits Control

        Private _value As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                If value = _value Then Return
                _value = value
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Value = Not Value
            MyBase.OnClick(e)
        End Sub

        ' ON: green with the thumb at the right; OFF: grey with the thumb at the left.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            g.FillRectangle(If(_value, Brushes.LimeGreen, Brushes.LightGray), r)
            g.DrawRectangle(Pens.DimGray, r)
            Dim thumbWidth = Width \ 3
            Dim thumb As New Rectangle(If(_value, Width - 1 - thumbWidth, 0), 0, thumbWidth, Height - 1)
            g.FillRectangle(SystemBrushes.Control, thumb)
            g.DrawRectangle(Pens.DimGray, thumb)
            Dim textArea As New Rectangle(If(_value, 0, thumbWidth), 0, Width - thumbWidth, Height)
            TextRenderer.DrawText(g, If(_value, "ON", "OFF"), Font, textArea, If(_value, Color.White, Color.Black),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            MyBase.OnPaint(e)
        End Sub
    End Class

End Namespace
