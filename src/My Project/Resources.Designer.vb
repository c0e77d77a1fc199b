Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("jsetup.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property check_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property install_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("install_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property license_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("license_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo_white"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property setting_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("setting_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property uninstall_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("uninstall_48"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
