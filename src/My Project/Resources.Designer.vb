Namespace My.Resources

    '''<summary>
    '''  Zdroje projektu (My Project\Resources.resx).
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Gold_MyMemory.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property kopie_pink() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kopie_pink"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
