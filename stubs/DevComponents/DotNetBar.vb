' Stands in for the DevComponents DotNetBar/Instrumentation UI library (paid, served by no registry here):
' the tab control, panels, label and tooltip, as plain Windows Forms controls.
Namespace DevComponents.DotNetBar

    ' Tabs with a header strip (one header per visible tab); the selected tab's AttachedControl fills the rest.
    Public Class SuperTabControl
        Inherits Control

        Private Const StripHeight As Integer = 24
        Private _selectedTabIndex As Integer

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            Tabs = New SuperTabItemCollection(Me)
        End Sub

        Public ReadOnly Property Tabs As SuperTabItemCollection

        Public Property SelectedTabIndex As Integer
            Get
                Return _selectedTabIndex
            End Get
            Set(value As Integer)
                _selectedTabIndex = value
                TabsChanged()
            End Set
        End Property

        ' Docked panels fill the area below the header strip.
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, StripHeight, ClientSize.Width, Math.Max(0, ClientSize.Height - StripHeight))
            End Get
        End Property

        ' Keeps the selection on a visible tab (the first visible one otherwise) and shows only its control.
        ' An index past the last tab waits for the tabs still to be added.
        Friend Sub TabsChanged()
            If _selectedTabIndex < 0 OrElse (_selectedTabIndex < Tabs.Count AndAlso Not Tabs(_selectedTabIndex).Visible) Then
                _selectedTabIndex = -1
                For i = 0 To Tabs.Count - 1
                    If Tabs(i).Visible Then
                        _selectedTabIndex = i
                        Exit For
                    End If
                Next
            End If
            For i = 0 To Tabs.Count - 1
                Dim attached = Tabs(i).AttachedControl
                If attached IsNot Nothing Then
                    attached.Dock = DockStyle.Fill
                    attached.Visible = (i = _selectedTabIndex)
                End If
            Next
            Invalidate()
        End Sub

        Private Function Headers() As List(Of KeyValuePair(Of Integer, Rectangle))
            Dim result As New List(Of KeyValuePair(Of Integer, Rectangle))
            Dim x = 2
            For i = 0 To Tabs.Count - 1
                If Tabs(i).Visible Then
                    Dim width = TextRenderer.MeasureText(If(Tabs(i).Text, ""), Font).Width + 16
                    result.Add(New KeyValuePair(Of Integer, Rectangle)(i, New Rectangle(x, 2, width, StripHeight - 2)))
                    x += width + 1
                End If
            Next
            Return result
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            For Each header In Headers()
                If header.Value.Contains(e.Location) Then SelectedTabIndex = header.Key
            Next
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            For Each header In Headers()
                Dim r = header.Value
                g.FillRectangle(If(header.Key = _selectedTabIndex, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width, r.Height)
                TextRenderer.DrawText(g, Tabs(header.Key).Text, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Next
            g.DrawLine(SystemPens.ControlDark, 0, StripHeight - 1, Width, StripHeight - 1)
            MyBase.OnPaint(e)
        End Sub
    End Class

    ' Base of SuperTabItem, so Tabs.AddRange takes a BaseItem() array as well as a SuperTabItem() one.
    Public Class BaseItem
    End Class

    Public Class SuperTabItem
        Inherits BaseItem

        Friend Owner As SuperTabControl
        Private _text As String
        Private _visible As Boolean = True
        Private _attachedControl As Control

        Public Property Name As String

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Owner?.TabsChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Owner?.TabsChanged()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return _attachedControl
            End Get
            Set(value As Control)
                _attachedControl = value
                Owner?.TabsChanged()
            End Set
        End Property
    End Class

    Public Class SuperTabItemCollection
        Inherits Collection(Of SuperTabItem)

        Private ReadOnly owner As SuperTabControl

        Friend Sub New(owner As SuperTabControl)
            Me.owner = owner
        End Sub

        ''' <summary>
        ''' Each item is cast to SuperTabItem, so in this stub any other BaseItem passed here throws
        ''' InvalidCastException, whereas the library's tab strip also holds other kinds of items.
        ''' </summary>
        Public Sub AddRange(items As BaseItem())
            For Each i In items
                Add(DirectCast(i, SuperTabItem))
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SuperTabItem)
            MyBase.InsertItem(index, item)
            item.Owner = owner
            owner.TabsChanged()
        End Sub
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel

        Public Property TabItem As SuperTabItem
    End Class

    ' A panel that shows its Text centred.
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
    End Class

    ' Shows each control's tooltip (header and body text) through an ordinary ToolTip.
    Public Class SuperTooltip
        Inherits Component

        Private ReadOnly tip As New ToolTip()

        ''' <summary>
        ''' LicenseKey is only stored in this stub and nothing reads it, whereas the library checks
        ''' its license with it.
        ''' </summary>
        Public Property LicenseKey As String
        Public Property DefaultTooltipSettings As SuperTooltipInfo

        Public Sub SetSuperTooltip(control As Control, info As SuperTooltipInfo)
            tip.SetToolTip(control, If(info Is Nothing, Nothing, info.Text))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class SuperTooltipInfo
        Friend ReadOnly Text As String

        ' The footer, images and colour are not shown.
        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Text = If(String.IsNullOrEmpty(headerText), bodyText, headerText & Environment.NewLine & bodyText)
        End Sub
    End Class

    Public Enum eTooltipColor
        Lemon
    End Enum

End Namespace
