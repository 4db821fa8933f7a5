Namespace My.Resources

    '''<summary>
    '''  The images of Resources.resx, looked up by name.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("PRMN000100.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property CorpLogo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CorpLogo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GrayStrip31() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GrayStrip31"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
