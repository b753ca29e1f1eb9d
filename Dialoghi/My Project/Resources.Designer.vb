Namespace My.Resources

    '''<summary>
    '''  Le risorse lette da frmVisualizzaMessaggio e frmSelezioneLinguaggio.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Easy_Z_GPRS.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property annulla_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("annulla_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property annulla_trasp1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("annulla_trasp1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Errore() As String
            Get
                Return ResourceManager.GetString("Errore")
            End Get
        End Property

        Friend ReadOnly Property loop_programmer_sfondo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loop_programmer_sfondo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Messaggio() As String
            Get
                Return ResourceManager.GetString("Messaggio")
            End Get
        End Property

        Friend ReadOnly Property nuovo_logo_Dratefen_little() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("nuovo_logo_Dratefen_little"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok_trasp1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ok_trasp1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sfondo_pulsanti() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sfondo_pulsanti"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
