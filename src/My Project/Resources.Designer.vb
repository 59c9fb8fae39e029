Namespace My.Resources

    ''' <summary>
    ''' The project's resources (My Project\Resources.resx).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("TellaLix.DemoBoards.DC2039A.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Linear_Logo_Only_Transparent_Small() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Linear_Logo_Only_Transparent_Small"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
