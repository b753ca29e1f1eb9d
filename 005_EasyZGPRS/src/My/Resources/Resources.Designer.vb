Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Easy_Z_GPRS.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return ResourceManager.GetString("Aggiornamento", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property annulla_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("annulla_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property annulla_trasp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("annulla_trasp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_conf_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_conf_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_conf_trasp_k() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_conf_trasp_k", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_conf_trasp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_conf_trasp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_da_file() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_da_file", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_da_file_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_da_file_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property apri_da_s311() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("apri_da_s311", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Attenzione() As String
            Get
                Return ResourceManager.GetString("Attenzione", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property attivatoScript() As String
            Get
                Return ResourceManager.GetString("attivatoScript", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property avanti3_trasp_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("avanti3_trasp_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property avvertimentoSWk120RTD() As String
            Get
                Return ResourceManager.GetString("avvertimentoSWk120RTD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property bloccatoScript() As String
            Get
                Return ResourceManager.GetString("bloccatoScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property caricaFiles() As String
            Get
                Return ResourceManager.GetString("caricaFiles", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property caricarePyo() As String
            Get
                Return ResourceManager.GetString("caricarePyo", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property checkInternetApp() As String
            Get
                Return ResourceManager.GetString("checkInternetApp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property checkVersione() As String
            Get
                Return ResourceManager.GetString("checkVersione", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property collegamento_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("collegamento_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property collegamento_trasp_k_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("collegamento_trasp_k_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CollegamentoZGPRSprg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CollegamentoZGPRSprg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Connessione_LP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Connessione_LP", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ConnessoZGPRS() As String
            Get
                Return ResourceManager.GetString("ConnessoZGPRS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property delAllScript() As String
            Get
                Return ResourceManager.GetString("delAllScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property delScript() As String
            Get
                Return ResourceManager.GetString("delScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property downloadScript() As String
            Get
                Return ResourceManager.GetString("downloadScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadFile() As String
            Get
                Return ResourceManager.GetString("ErrLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadFileDef() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileDef", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrLoadFileNotValid() As String
            Get
                Return ResourceManager.GetString("ErrLoadFileNotValid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errore() As String
            Get
                Return ResourceManager.GetString("Errore", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErroreIni() As String
            Get
                Return ResourceManager.GetString("ErroreIni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrSaveFile() As String
            Get
                Return ResourceManager.GetString("ErrSaveFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrSaveIni() As String
            Get
                Return ResourceManager.GetString("ErrSaveIni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FileSalvato() As String
            Get
                Return ResourceManager.GetString("FileSalvato", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property fileSelect() As String
            Get
                Return ResourceManager.GetString("fileSelect", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FinePrg() As String
            Get
                Return ResourceManager.GetString("FinePrg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HelpFile() As String
            Get
                Return ResourceManager.GetString("HelpFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icona_big_easylp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icona_big_easylp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property imgZGPRSmodulo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("imgZGPRSmodulo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property indietro3_trasp_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("indietro3_trasp_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_k_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_k_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_k_trasp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_k_trasp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_s311() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_s311", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_s311_multipli() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_s311_multipli", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_s3111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_s3111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_s31111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_s31111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_testina_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_testina_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_testina_trasp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_testina_trasp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property invia_a_testina_trasp2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_a_testina_trasp2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property k120rtd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("k120rtd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property loadCfgErr() As String
            Get
                Return ResourceManager.GetString("loadCfgErr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property loadCfgOk() As String
            Get
                Return ResourceManager.GetString("loadCfgOk", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loop_programmer_sfondo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loop_programmer_sfondo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Messaggio() As String
            Get
                Return ResourceManager.GetString("Messaggio", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modifica() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property modifica_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property msgAppUpdateOK() As String
            Get
                Return ResourceManager.GetString("msgAppUpdateOK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property msgNoXML() As String
            Get
                Return ResourceManager.GetString("msgNoXML", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property new_conf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new_conf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property new_conf_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("new_conf_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property nonAttivatoScript() As String
            Get
                Return ResourceManager.GetString("nonAttivatoScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonBloccatoScript() As String
            Get
                Return ResourceManager.GetString("nonBloccatoScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonCaricaFiles() As String
            Get
                Return ResourceManager.GetString("nonCaricaFiles", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NonConnessoZGPRS() As String
            Get
                Return ResourceManager.GetString("NonConnessoZGPRS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonDelAllScript() As String
            Get
                Return ResourceManager.GetString("nonDelAllScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonDelScript() As String
            Get
                Return ResourceManager.GetString("nonDelScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nonDownloadScript() As String
            Get
                Return ResourceManager.GetString("nonDownloadScript", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property NonTrovatoZGPRS() As String
            Get
                Return ResourceManager.GetString("NonTrovatoZGPRS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return ResourceManager.GetString("nuovaVersione", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nuovo_logo_Dratefen_little() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nuovo_logo_Dratefen_little", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property offline() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("offline", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property offline_trasp_K_T() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("offline_trasp_K_T", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property offline_trasp_testina() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("offline_trasp_testina", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ok_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ok_trasp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok_trasp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property prgTelitCMUX() As String
            Get
                Return ResourceManager.GetString("prgTelitCMUX", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property prova_conf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prova_conf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property prova_conf_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("prova_conf_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rcvErr() As String
            Get
                Return ResourceManager.GetString("rcvErr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rcvOk() As String
            Get
                Return ResourceManager.GetString("rcvOk", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report_pdf_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_pdf_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property report_trasp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_trasp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property resetZGPRS() As String
            Get
                Return ResourceManager.GetString("resetZGPRS", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ricerca() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ricerca", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ricerca_auto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ricerca_auto", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ricerca_auto_trasp_ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ricerca_auto_trasp_ok", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rpAbilitatoOFF() As String
            Get
                Return ResourceManager.GetString("rpAbilitatoOFF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpAbilitatoON() As String
            Get
                Return ResourceManager.GetString("rpAbilitatoON", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpAdmNum() As String
            Get
                Return ResourceManager.GetString("rpAdmNum", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpAdmPW() As String
            Get
                Return ResourceManager.GetString("rpAdmPW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpAllarme1() As String
            Get
                Return ResourceManager.GetString("rpAllarme1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpAllarme2() As String
            Get
                Return ResourceManager.GetString("rpAllarme2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpAllarmiEst() As String
            Get
                Return ResourceManager.GetString("rpAllarmiEst", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpAperturaUscita() As String
            Get
                Return ResourceManager.GetString("rpAperturaUscita", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpCampioniOra() As String
            Get
                Return ResourceManager.GetString("rpCampioniOra", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpCentroServizi() As String
            Get
                Return ResourceManager.GetString("rpCentroServizi", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpChiusuraUscita() As String
            Get
                Return ResourceManager.GetString("rpChiusuraUscita", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpComandabileSms() As String
            Get
                Return ResourceManager.GetString("rpComandabileSms", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpConfAllarmi() As String
            Get
                Return ResourceManager.GetString("rpConfAllarmi", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpConfB() As String
            Get
                Return ResourceManager.GetString("rpConfB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpConfContatori() As String
            Get
                Return ResourceManager.GetString("rpConfContatori", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpConfLogging() As String
            Get
                Return ResourceManager.GetString("rpConfLogging", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpConfUscite() As String
            Get
                Return ResourceManager.GetString("rpConfUscite", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpContatore1() As String
            Get
                Return ResourceManager.GetString("rpContatore1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpContatore2() As String
            Get
                Return ResourceManager.GetString("rpContatore2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpContatore3() As String
            Get
                Return ResourceManager.GetString("rpContatore3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpContatore4() As String
            Get
                Return ResourceManager.GetString("rpContatore4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpContatore5() As String
            Get
                Return ResourceManager.GetString("rpContatore5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpData() As String
            Get
                Return ResourceManager.GetString("rpData", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpGMT() As String
            Get
                Return ResourceManager.GetString("rpGMT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpGprsApn() As String
            Get
                Return ResourceManager.GetString("rpGprsApn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpGprsIp() As String
            Get
                Return ResourceManager.GetString("rpGprsIp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpImpoOrologio() As String
            Get
                Return ResourceManager.GetString("rpImpoOrologio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpImpostUtenti() As String
            Get
                Return ResourceManager.GetString("rpImpostUtenti", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInfoCmuxBaud() As String
            Get
                Return ResourceManager.GetString("rpInfoCmuxBaud", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInfoCmuxEn() As String
            Get
                Return ResourceManager.GetString("rpInfoCmuxEn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInfoDelay() As String
            Get
                Return ResourceManager.GetString("rpInfoDelay", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInfoMode() As String
            Get
                Return ResourceManager.GetString("rpInfoMode", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInfoPyoProt() As String
            Get
                Return ResourceManager.GetString("rpInfoPyoProt", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInibizione() As String
            Get
                Return ResourceManager.GetString("rpInibizione", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInversioneLogica() As String
            Get
                Return ResourceManager.GetString("rpInversioneLogica", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInvioFTP() As String
            Get
                Return ResourceManager.GetString("rpInvioFTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInvioRientro() As String
            Get
                Return ResourceManager.GetString("rpInvioRientro", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpInvioSms() As String
            Get
                Return ResourceManager.GetString("rpInvioSms", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpLogfileFTP() As String
            Get
                Return ResourceManager.GetString("rpLogfileFTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpModalitaB() As String
            Get
                Return ResourceManager.GetString("rpModalitaB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpModemList() As String
            Get
                Return ResourceManager.GetString("rpModemList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpNomefileB() As String
            Get
                Return ResourceManager.GetString("rpNomefileB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpNTPList() As String
            Get
                Return ResourceManager.GetString("rpNTPList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpNumContatore() As String
            Get
                Return ResourceManager.GetString("rpNumContatore", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpNumeroAllarme() As String
            Get
                Return ResourceManager.GetString("rpNumeroAllarme", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpNumeroUscita() As String
            Get
                Return ResourceManager.GetString("rpNumeroUscita", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpOrarioInvioFTP() As String
            Get
                Return ResourceManager.GetString("rpOrarioInvioFTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpPIN() As String
            Get
                Return ResourceManager.GetString("rpPIN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpPortaFTP() As String
            Get
                Return ResourceManager.GetString("rpPortaFTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpPwFTP() As String
            Get
                Return ResourceManager.GetString("rpPwFTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpPyoStart() As String
            Get
                Return ResourceManager.GetString("rpPyoStart", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpPythonList() As String
            Get
                Return ResourceManager.GetString("rpPythonList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpRitardoApertura() As String
            Get
                Return ResourceManager.GetString("rpRitardoApertura", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpRitardoAttiva() As String
            Get
                Return ResourceManager.GetString("rpRitardoAttiva", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpRitardoB() As String
            Get
                Return ResourceManager.GetString("rpRitardoB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpRitardoChiusura() As String
            Get
                Return ResourceManager.GetString("rpRitardoChiusura", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpServerFTP() As String
            Get
                Return ResourceManager.GetString("rpServerFTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSincroPrimoSmsOFF() As String
            Get
                Return ResourceManager.GetString("rpSincroPrimoSmsOFF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSincroPrimoSmsON() As String
            Get
                Return ResourceManager.GetString("rpSincroPrimoSmsON", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSmsAvvioOFF() As String
            Get
                Return ResourceManager.GetString("rpSmsAvvioOFF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSmsAvvioON() As String
            Get
                Return ResourceManager.GetString("rpSmsAvvioON", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMTPpsw() As String
            Get
                Return ResourceManager.GetString("rpSMTPpsw", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMTPsender() As String
            Get
                Return ResourceManager.GetString("rpSMTPsender", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMTPserver() As String
            Get
                Return ResourceManager.GetString("rpSMTPserver", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSMTPuser() As String
            Get
                Return ResourceManager.GetString("rpSMTPuser", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpStatoAllarme() As String
            Get
                Return ResourceManager.GetString("rpStatoAllarme", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpStatoLogging() As String
            Get
                Return ResourceManager.GetString("rpStatoLogging", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpStatoNormale() As String
            Get
                Return ResourceManager.GetString("rpStatoNormale", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpStpPyoProtDisable() As String
            Get
                Return ResourceManager.GetString("rpStpPyoProtDisable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpStpPyoProtEnable() As String
            Get
                Return ResourceManager.GetString("rpStpPyoProtEnable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSyncAvvioOFF() As String
            Get
                Return ResourceManager.GetString("rpSyncAvvioOFF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSyncAvvioON() As String
            Get
                Return ResourceManager.GetString("rpSyncAvvioON", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpSyncNTP() As String
            Get
                Return ResourceManager.GetString("rpSyncNTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpTitoloZGPRS() As String
            Get
                Return ResourceManager.GetString("rpTitoloZGPRS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpUscita1() As String
            Get
                Return ResourceManager.GetString("rpUscita1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpUscita2() As String
            Get
                Return ResourceManager.GetString("rpUscita2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpUsciteEst() As String
            Get
                Return ResourceManager.GetString("rpUsciteEst", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpUserList() As String
            Get
                Return ResourceManager.GetString("rpUserList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpUtenteFTP() As String
            Get
                Return ResourceManager.GetString("rpUtenteFTP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property rpValoreIniziale() As String
            Get
                Return ResourceManager.GetString("rpValoreIniziale", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property salva_su_file() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salva_su_file", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property salva_su_file_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salva_su_file_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property SelLoadFile() As String
            Get
                Return ResourceManager.GetString("SelLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelLoadFilePython() As String
            Get
                Return ResourceManager.GetString("SelLoadFilePython", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property selLoadIni() As String
            Get
                Return ResourceManager.GetString("selLoadIni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelPDFSaveFile() As String
            Get
                Return ResourceManager.GetString("SelPDFSaveFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelSaveFile() As String
            Get
                Return ResourceManager.GetString("SelSaveFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property selSaveIni() As String
            Get
                Return ResourceManager.GetString("selSaveIni", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property sendErr() As String
            Get
                Return ResourceManager.GetString("sendErr", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property sendErrZGPRS() As String
            Get
                Return ResourceManager.GetString("sendErrZGPRS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property sendOk() As String
            Get
                Return ResourceManager.GetString("sendOk", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Setstart() As String
            Get
                Return ResourceManager.GetString("Setstart", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_new_dratefen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_new_dratefen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_pulsanti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_pulsanti", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sfondo_dratefen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sfondo_dratefen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property soloIniFile() As String
            Get
                Return ResourceManager.GetString("soloIniFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StConnessoZGPRS() As String
            Get
                Return ResourceManager.GetString("StConnessoZGPRS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StNonConnesso() As String
            Get
                Return ResourceManager.GetString("StNonConnesso", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property StOffline() As String
            Get
                Return ResourceManager.GetString("StOffline", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property stop_trasp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("stop_trasp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SWoff() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SWoff", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SWon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SWon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property t120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("t120", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property t121() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("t121", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property torna_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("torna_menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Cerca un&apos;altra risorsa localizzata di tipo System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property total() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("total", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property UtenteAggiunto() As String
            Get
                Return ResourceManager.GetString("UtenteAggiunto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property utenteAvanzato() As String
            Get
                Return ResourceManager.GetString("utenteAvanzato", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UtenteEliminato() As String
            Get
                Return ResourceManager.GetString("UtenteEliminato", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property UtentiEliminati() As String
            Get
                Return ResourceManager.GetString("UtentiEliminati", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return ResourceManager.GetString("versioneAggiornata", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WarnConfigurazioneUscite() As String
            Get
                Return ResourceManager.GetString("WarnConfigurazioneUscite", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
