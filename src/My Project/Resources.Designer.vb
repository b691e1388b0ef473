Namespace My.Resources

    'Strongly-typed access to the images of Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FakeDesktop.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bande() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bande"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CloseSession() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CloseSession"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StopCPU() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("StopCPU"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
