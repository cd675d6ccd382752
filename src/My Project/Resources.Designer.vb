Namespace My.Resources

    ''' <summary>
    ''' The program's own resources, read from My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Raven_2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>The picture shown where a car, track or variant has no preview.</summary>
        Friend ReadOnly Property raven_no_preview() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("raven_no_preview"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
