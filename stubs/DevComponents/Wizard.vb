' Stands in for the DevComponents DotNetBar/Instrumentation UI library (paid, served by no registry here):
' the wizard, its pages and their style settings, as plain Windows Forms controls.
Namespace DevComponents.DotNetBar

    ' Shows one page at a time above a footer with the buttons buttonBack, buttonNext, buttonFinish and
    ' buttonCancel. Back and Next page; Finish (on the last page) and Cancel raise their events.
    Public Class Wizard
        Inherits Control

        Private ReadOnly buttonBack As New Button With {.Name = "buttonBack", .Text = "< Back"}
        Private ReadOnly buttonNext As New Button With {.Name = "buttonNext", .Text = "Next >"}
        Private ReadOnly buttonFinish As New Button With {.Name = "buttonFinish", .Text = "Finish"}
        Private ReadOnly buttonCancel As New Button With {.Name = "buttonCancel", .Text = "Cancel"}
        Private pageIndex As Integer = -1
        Private _footerHeight As Integer = 37
        Private _headerHeight As Integer = 49

        Public Event FinishButtonClick As CancelEventHandler
        Public Event CancelButtonClick As CancelEventHandler

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            WizardPages = New WizardPageCollection(Me)
            Controls.AddRange(New Control() {buttonBack, buttonNext, buttonFinish, buttonCancel})
            AddHandler buttonBack.Click, Sub() ShowPage(pageIndex - 1)
            AddHandler buttonNext.Click, Sub() ShowPage(pageIndex + 1)
            AddHandler buttonFinish.Click, Sub() RaiseEvent FinishButtonClick(Me, New CancelEventArgs())
            AddHandler buttonCancel.Click, Sub() RaiseEvent CancelButtonClick(Me, New CancelEventArgs())
        End Sub

        Public ReadOnly Property WizardPages As WizardPageCollection
        Public ReadOnly Property FooterStyle As New WizardStyle With {.BackColor = SystemColors.Control}
        Public ReadOnly Property HeaderStyle As New WizardStyle With {.BackColor = Color.White}
        Public Property LicenseKey As String
        Public Property HeaderCaptionFont As Font
        ''' <summary>
        ''' The header fonts, indents and image size are only stored, since this stub draws no
        ''' caption, description or image in the header, whereas the DotNetBar wizard shows the
        ''' current page's title and description there.
        ''' </summary>
        Public Property HeaderDescriptionFont As Font
        Public Property HeaderDescriptionIndent As Integer
        Public Property HeaderTitleIndent As Integer
        Public Property HeaderImageSize As Size
        ''' <summary>
        ''' This stub has no Help button, so these two settings are only stored and change nothing
        ''' on screen, unlike the DotNetBar wizard, which has one.
        ''' </summary>
        Public Property HelpButtonTabIndex As Integer
        Public Property HelpButtonWidth As Integer

        Public Property FooterHeight As Integer
            Get
                Return _footerHeight
            End Get
            Set(value As Integer)
                _footerHeight = value
                PerformLayout()
            End Set
        End Property

        ' The space above interior pages.
        Public Property HeaderHeight As Integer
            Get
                Return _headerHeight
            End Get
            Set(value As Integer)
                _headerHeight = value
                PerformLayout()
            End Set
        End Property

        Public Property CancelButtonText As String
            Get
                Return buttonCancel.Text
            End Get
            Set(value As String)
                buttonCancel.Text = value
            End Set
        End Property

        Public Property BackButtonWidth As Integer
            Get
                Return buttonBack.Width
            End Get
            Set(value As Integer)
                buttonBack.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property NextButtonWidth As Integer
            Get
                Return buttonNext.Width
            End Get
            Set(value As Integer)
                buttonNext.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property FinishButtonWidth As Integer
            Get
                Return buttonFinish.Width
            End Get
            Set(value As Integer)
                buttonFinish.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property CancelButtonWidth As Integer
            Get
                Return buttonCancel.Width
            End Get
            Set(value As Integer)
                buttonCancel.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property BackButtonTabIndex As Integer
            Get
                Return buttonBack.TabIndex
            End Get
            Set(value As Integer)
                buttonBack.TabIndex = value
            End Set
        End Property

        Public Property FinishButtonTabIndex As Integer
            Get
                Return buttonFinish.TabIndex
            End Get
            Set(value As Integer)
                buttonFinish.TabIndex = value
            End Set
        End Property

        Public Property CancelButtonTabIndex As Integer
            Get
                Return buttonCancel.TabIndex
            End Get
            Set(value As Integer)
                buttonCancel.TabIndex = value
            End Set
        End Property

        ' Shows the page at index (if there is one), hides the others and raises its AfterPageDisplayed.
        Friend Sub ShowPage(index As Integer)
            If index < 0 OrElse index >= WizardPages.Count Then Return
            pageIndex = index
            For i = 0 To WizardPages.Count - 1
                WizardPages(i).Visible = (i = index)
            Next
            UpdateButtons()
            PerformLayout()
            Invalidate()
            WizardPages(index).OnAfterPageDisplayed()
        End Sub

        Friend Sub PageAdded(page As WizardPage)
            Controls.Add(page)
            If pageIndex < 0 Then
                ShowPage(0)
            Else
                page.Visible = False
                UpdateButtons()
            End If
        End Sub

        Private Sub UpdateButtons()
            buttonBack.Enabled = pageIndex > 0
            buttonNext.Enabled = pageIndex < WizardPages.Count - 1
            buttonFinish.Enabled = pageIndex = WizardPages.Count - 1
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim footerTop = ClientSize.Height - _footerHeight
            For Each page In WizardPages
                Dim top = If(page.InteriorPage, _headerHeight, 0)
                page.SetBounds(0, top, ClientSize.Width, Math.Max(0, footerTop - top))
            Next
            Dim x = ClientSize.Width - 8
            For Each b In {buttonCancel, buttonFinish, buttonNext, buttonBack}
                x -= b.Width
                b.SetBounds(x, footerTop + (_footerHeight - 23) \ 2, b.Width, 23)
                x -= 6
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim footerTop = ClientSize.Height - _footerHeight
            Using brush As New SolidBrush(FooterStyle.BackColor)
                e.Graphics.FillRectangle(brush, 0, footerTop, ClientSize.Width, _footerHeight)
            End Using
            ControlPaint.DrawBorder3D(e.Graphics, 0, footerTop, ClientSize.Width, 2, Border3DStyle.Etched, Border3DSide.Top)
            If pageIndex >= 0 AndAlso WizardPages(pageIndex).InteriorPage Then
                Using brush As New SolidBrush(HeaderStyle.BackColor)
                    e.Graphics.FillRectangle(brush, 0, 0, ClientSize.Width, _headerHeight)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class WizardPageCollection
        Inherits Collection(Of WizardPage)

        Private ReadOnly owner As Wizard

        Friend Sub New(owner As Wizard)
            Me.owner = owner
        End Sub

        Public Sub AddRange(pages As WizardPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As WizardPage)
            MyBase.InsertItem(index, item)
            owner.PageAdded(item)
        End Sub
    End Class

    ' A wizard page: a panel painted with Style.BackColor and Style.BackgroundImage (top left).
    Public Class WizardPage
        Inherits Panel

        Public Event AfterPageDisplayed As EventHandler

        ' Interior pages sit below the wizard's header; the others fill the space above the footer.
        Public Property InteriorPage As Boolean = True
        Public Property AntiAlias As Boolean
        Public ReadOnly Property Style As New WizardStyle
        Public ReadOnly Property StyleMouseDown As New WizardStyle
        Public ReadOnly Property StyleMouseOver As New WizardStyle

        Friend Sub OnAfterPageDisplayed()
            RaiseEvent AfterPageDisplayed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If Not Style.BackColor.IsEmpty Then
                Using brush As New SolidBrush(Style.BackColor)
                    e.Graphics.FillRectangle(brush, ClientRectangle)
                End Using
            End If
            If Style.BackgroundImage IsNot Nothing Then e.Graphics.DrawImage(Style.BackgroundImage, 0, 0, Style.BackgroundImage.Width, Style.BackgroundImage.Height)
        End Sub
    End Class

    ' Style settings of the wizard's header and footer and of its pages. The wizard paints BackColor and
    ' BackgroundImage; the rest are kept as set.
    Public Class WizardStyle
        Public Property BackColor As Color
        Public Property BackColorGradientAngle As Integer
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eStyleBackgroundImage
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderColor As Color
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopColor As Color
        Public Property BorderTopWidth As Integer
        Public Property CornerType As eCornerType
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    Public Enum eStyleBorderType
        Etched
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eStyleTextAlignment
        Center
    End Enum

    Public Enum eColorSchemePart
        PanelText
    End Enum

    Public Enum eStyleBackgroundImage
        TopLeft
    End Enum

End Namespace
