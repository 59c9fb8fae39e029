Partial Public Class D4015
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Label15 is Public, unlike its neighbours, so code in other assemblies can reach it, and
    ''' renaming or removing it can break that code.
    ''' </summary>
    Public WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' This tab item and panel are Private, so only code inside D4015 can reach them.
    ''' </summary>
    Private WithEvents superTabItem5 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents superTabControlPanel17 As DevComponents.DotNetBar.SuperTabControlPanel
    Private WithEvents superTabItem7 As DevComponents.DotNetBar.SuperTabItem
    Private WithEvents superTabControlPanel29 As DevComponents.DotNetBar.SuperTabControlPanel
End Class
