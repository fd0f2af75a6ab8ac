Namespace My.Resources

    ''' <summary>
    ''' The project's strongly typed resources (My Project\Resources.resx).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Ultimate_Windows_Tweaker_5.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property question() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("question"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
