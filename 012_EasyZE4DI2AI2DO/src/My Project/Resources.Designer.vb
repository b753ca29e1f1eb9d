Namespace My.Resources

    '''<summary>
    '''  Testi e immagini della procedura guidata (Easy_ZE_4DI2AI2DO.Resources).
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Easy_ZE_4DI2AI2DO.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return ResourceManager.GetString("Aggiornamento")
            End Get
        End Property

        Friend ReadOnly Property apri_conf_trasp_z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_conf_trasp_z"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_file_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property apri_da_z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("apri_da_z_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avanti3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("avanti3_trasp_ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart")
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return ResourceManager.GetString("ErrLoadFile")
            End Get
        End Property

        Friend ReadOnly Property ErrLoadFileDef() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileDef")
            End Get
        End Property

        Friend ReadOnly Property ErrSaveFile() As String
            Get
                Return ResourceManager.GetString("ErrSaveFile")
            End Get
        End Property

        Friend ReadOnly Property FinePrg() As String
            Get
                Return ResourceManager.GetString("FinePrg")
            End Get
        End Property

        Friend ReadOnly Property HelpFile() As String
            Get
                Return ResourceManager.GetString("HelpFile")
            End Get
        End Property

        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("home"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property indietro3_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("indietro3_trasp_ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_a_Z_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("invia_a_Z_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modifica_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("modifica_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_conf_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NonTrovatoZ() As String
            Get
                Return ResourceManager.GetString("NonTrovatoZ")
            End Get
        End Property

        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return ResourceManager.GetString("nuovaVersione")
            End Get
        End Property

        Friend ReadOnly Property offline_trasp_Z() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("offline_trasp_Z"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property prova_conf_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("prova_conf_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReadErr() As String
            Get
                Return ResourceManager.GetString("ReadErr")
            End Get
        End Property

        Friend ReadOnly Property ReadOk() As String
            Get
                Return ResourceManager.GetString("ReadOk")
            End Get
        End Property

        Friend ReadOnly Property ricerca_auto_trasp_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ricerca_auto_trasp_ok"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salva_su_file_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("salva_su_file_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SelLoadFile() As String
            Get
                Return ResourceManager.GetString("SelLoadFile")
            End Get
        End Property

        Friend ReadOnly Property SelSaveFile() As String
            Get
                Return ResourceManager.GetString("SelSaveFile")
            End Get
        End Property

        Friend ReadOnly Property SendErr() As String
            Get
                Return ResourceManager.GetString("SendErr")
            End Get
        End Property

        Friend ReadOnly Property SendOk() As String
            Get
                Return ResourceManager.GetString("SendOk")
            End Get
        End Property

        Friend ReadOnly Property Sfondo_Easy_New2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sfondo_Easy_New2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property StConnessoZ4DI2AI2DO() As String
            Get
                Return ResourceManager.GetString("StConnessoZ4DI2AI2DO")
            End Get
        End Property

        Friend ReadOnly Property StConnessoZE2AI() As String
            Get
                Return ResourceManager.GetString("StConnessoZE2AI")
            End Get
        End Property

        Friend ReadOnly Property StConnessoZE4DI2AI2DO() As String
            Get
                Return ResourceManager.GetString("StConnessoZE4DI2AI2DO")
            End Get
        End Property

        Friend ReadOnly Property StNonConnesso() As String
            Get
                Return ResourceManager.GetString("StNonConnesso")
            End Get
        End Property

        Friend ReadOnly Property stop_trasp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_trasp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property torna_menu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("torna_menu"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UpdateFail() As String
            Get
                Return ResourceManager.GetString("UpdateFail")
            End Get
        End Property

        Friend ReadOnly Property UpdateOk() As String
            Get
                Return ResourceManager.GetString("UpdateOk")
            End Get
        End Property

        Friend ReadOnly Property UpdateWarn() As String
            Get
                Return ResourceManager.GetString("UpdateWarn")
            End Get
        End Property

        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return ResourceManager.GetString("versioneAggiornata")
            End Get
        End Property

        Friend ReadOnly Property WorkDir() As String
            Get
                Return ResourceManager.GetString("WorkDir")
            End Get
        End Property

    End Module

End Namespace
