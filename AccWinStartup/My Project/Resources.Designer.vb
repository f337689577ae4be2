Namespace My.Resources
    ''' <summary>The program's images, from My Project\Resources.resx.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("AccWinStartup.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property OkOver() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OkOver"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CancelOver() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CancelOver"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
