Namespace My.Resources

    'Module de ressources fortement typé, qui lit les images de Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        'Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AdaptStudysLycee2007.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property bug_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bug_48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flecheBas() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flecheBas"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flecheHaut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flecheHaut"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
