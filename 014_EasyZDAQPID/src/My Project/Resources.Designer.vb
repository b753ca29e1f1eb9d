Namespace My.Resources

    '''<summary>
    '''  Le due immagini degli interruttori (acceso, spento).
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("EasyZDAQPID.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property dip_generic_off() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_off"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dip_generic_on() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dip_generic_on"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
