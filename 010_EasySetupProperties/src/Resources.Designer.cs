namespace EasySetup.Properties {
    using System.Reflection;
    
    
    /// <summary>
    ///   Classe di risorse fortemente tipizzata per la ricerca di stringhe localizzate e così via.
    /// </summary>
    // Questa classe č stata generata automaticamente dalla classe StronglyTypedResourceBuilder
    // tramite uno strumento quale ResGen o Visual Studio.
    // Per aggiungere o rimuovere un membro, modificare il file con estensione ResX ed eseguire nuovamente ResGen
    // con l'opzione /str oppure ricompilare il progetto VS.
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    internal class Resources {
        private static global::System.Resources.ResourceManager resourceMan;
        private static global::System.Globalization.CultureInfo resourceCulture;
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resources() {
        }
        /// <summary>
        ///   Restituisce l'istanza di ResourceManager nella cache utilizzata da questa classe.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("EasySetup.Properties.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }
        
        /// <summary>
        ///   Esegue l'override della proprietà CurrentUICulture del thread corrente per tutte le
        ///   ricerche di risorse eseguite tramite questa classe di risorse fortemente tipizzata.
        /// </summary>
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        
        internal static string APP_VERSION {
            get {
                return ResourceManager.GetString("APP_VERSION", resourceCulture);
            }
        }

        /// <summary>
        ///   Cerca una risorsa di tipo System.Drawing.Bitmap localizzata.
        /// </summary>
        internal static System.Drawing.Bitmap btnStart_Image {
            get {
                object obj = ResourceManager.GetObject("btnStart_Image", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static string CONN_CONNECTION {
            get {
                return ResourceManager.GetString("CONN_CONNECTION", resourceCulture);
            }
        }
        
        internal static string CONN_DISCONNECTED {
            get {
                return ResourceManager.GetString("CONN_DISCONNECTED", resourceCulture);
            }
        }
        
        internal static string CONN_ERROR_GENERAL {
            get {
                return ResourceManager.GetString("CONN_ERROR_GENERAL", resourceCulture);
            }
        }
        
        internal static string CONN_ERROR_NOT_FOUND {
            get {
                return ResourceManager.GetString("CONN_ERROR_NOT_FOUND", resourceCulture);
            }
        }
        
        internal static string CONN_ERROR_NOT_FOUND_STATUS {
            get {
                return ResourceManager.GetString("CONN_ERROR_NOT_FOUND_STATUS", resourceCulture);
            }
        }
        
        internal static string CONN_NOT_FOUND {
            get {
                return ResourceManager.GetString("CONN_NOT_FOUND", resourceCulture);
            }
        }
        
        internal static string CONN_OK {
            get {
                return ResourceManager.GetString("CONN_OK", resourceCulture);
            }
        }
        
        internal static string CONN_STATUS {
            get {
                return ResourceManager.GetString("CONN_STATUS", resourceCulture);
            }
        }
        
        internal static string EasySetup {
            get {
                return ResourceManager.GetString("EasySetup", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Cerca una risorsa di tipo System.Drawing.Bitmap localizzata.
        /// </summary>
        internal static System.Drawing.Bitmap EasySetupAPP {
            get {
                object obj = ResourceManager.GetObject("EasySetupAPP", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static string ERROR_UPDATE_CANCEL {
            get {
                return ResourceManager.GetString("ERROR_UPDATE_CANCEL", resourceCulture);
            }
        }
        
        internal static string ERROR_UPDATE_COMPLETE {
            get {
                return ResourceManager.GetString("ERROR_UPDATE_COMPLETE", resourceCulture);
            }
        }
        
        internal static string ERROR_UPDATE_GENERAL {
            get {
                return ResourceManager.GetString("ERROR_UPDATE_GENERAL", resourceCulture);
            }
        }
        
        internal static string ERROR_UPDATE_INCOMPATIBLE {
            get {
                return ResourceManager.GetString("ERROR_UPDATE_INCOMPATIBLE", resourceCulture);
            }
        }
        
        internal static string ERROR_UPDATE_NO_CONNECTION {
            get {
                return ResourceManager.GetString("ERROR_UPDATE_NO_CONNECTION", resourceCulture);
            }
        }
        
        internal static string ERROR_UPDATE_SKIP {
            get {
                return ResourceManager.GetString("ERROR_UPDATE_SKIP", resourceCulture);
            }
        }
        
        internal static string ERROR_WEB_UPDATER_CHECK {
            get {
                return ResourceManager.GetString("ERROR_WEB_UPDATER_CHECK", resourceCulture);
            }
        }
        
        internal static string ERROR_WEB_UPDATER_UNZIP {
            get {
                return ResourceManager.GetString("ERROR_WEB_UPDATER_UNZIP", resourceCulture);
            }
        }
        
        internal static string ERROR_WEB_UPDATER_UNZIP_DONE {
            get {
                return ResourceManager.GetString("ERROR_WEB_UPDATER_UNZIP_DONE", resourceCulture);
            }
        }
        
        internal static string Errore {
            get {
                return ResourceManager.GetString("Errore", resourceCulture);
            }
        }
        
        internal static string ERRRO_INIT_EXE {
            get {
                return ResourceManager.GetString("ERRRO_INIT_EXE", resourceCulture);
            }
        }
        
        internal static string FTP_CANCEL {
            get {
                return ResourceManager.GetString("FTP_CANCEL", resourceCulture);
            }
        }
        
        internal static string FTP_CLOSE {
            get {
                return ResourceManager.GetString("FTP_CLOSE", resourceCulture);
            }
        }
        
        internal static string FTP_CONNECTION {
            get {
                return ResourceManager.GetString("FTP_CONNECTION", resourceCulture);
            }
        }
        
        internal static string FTP_DONE {
            get {
                return ResourceManager.GetString("FTP_DONE", resourceCulture);
            }
        }
        
        internal static string FTP_DOWNLOADING {
            get {
                return ResourceManager.GetString("FTP_DOWNLOADING", resourceCulture);
            }
        }
        
        internal static string FTP_ERROR {
            get {
                return ResourceManager.GetString("FTP_ERROR", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Cerca una risorsa di tipo System.Drawing.Bitmap localizzata.
        /// </summary>
        internal static System.Drawing.Bitmap GooglePlay {
            get {
                object obj = ResourceManager.GetObject("GooglePlay", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static string LATEST_VERSION {
            get {
                return ResourceManager.GetString("LATEST_VERSION", resourceCulture);
            }
        }
        
        internal static string LINGUA {
            get {
                return ResourceManager.GetString("LINGUA", resourceCulture);
            }
        }
        
        internal static string MAIN_BOOT {
            get {
                return ResourceManager.GetString("MAIN_BOOT", resourceCulture);
            }
        }
        
        internal static string MAIN_BOOT_ERROR {
            get {
                return ResourceManager.GetString("MAIN_BOOT_ERROR", resourceCulture);
            }
        }
        
        internal static string MAIN_NOT_CONNECTED {
            get {
                return ResourceManager.GetString("MAIN_NOT_CONNECTED", resourceCulture);
            }
        }
        
        internal static string MAIN_PROJECT_FILENAME {
            get {
                return ResourceManager.GetString("MAIN_PROJECT_FILENAME", resourceCulture);
            }
        }
        
        internal static string MAIN_PROJECT_FILENAME_FILTER {
            get {
                return ResourceManager.GetString("MAIN_PROJECT_FILENAME_FILTER", resourceCulture);
            }
        }
        
        internal static string MESSAGE_MODEL_CONNECTION {
            get {
                return ResourceManager.GetString("MESSAGE_MODEL_CONNECTION", resourceCulture);
            }
        }
        
        internal static string MESSAGE_MODEL_DONE {
            get {
                return ResourceManager.GetString("MESSAGE_MODEL_DONE", resourceCulture);
            }
        }
        
        internal static string MESSAGE_MODEL_READING_REGISTERS {
            get {
                return ResourceManager.GetString("MESSAGE_MODEL_READING_REGISTERS", resourceCulture);
            }
        }
        
        internal static string MESSAGE_MODEL_SENDING_REGISTERS {
            get {
                return ResourceManager.GetString("MESSAGE_MODEL_SENDING_REGISTERS", resourceCulture);
            }
        }
        
        internal static string MESSAGE_UPDATE_ASK_UPDATE {
            get {
                return ResourceManager.GetString("MESSAGE_UPDATE_ASK_UPDATE", resourceCulture);
            }
        }
        
        internal static string MESSAGE_UPDATE_DONE {
            get {
                return ResourceManager.GetString("MESSAGE_UPDATE_DONE", resourceCulture);
            }
        }
        
        internal static string MESSAGE_UPDATE_REBOOT {
            get {
                return ResourceManager.GetString("MESSAGE_UPDATE_REBOOT", resourceCulture);
            }
        }
        
        internal static string MESSAGE_UPDATE_RESET_DEVICE {
            get {
                return ResourceManager.GetString("MESSAGE_UPDATE_RESET_DEVICE", resourceCulture);
            }
        }
        
        internal static string MESSAGE_UPDATE_RUNNING {
            get {
                return ResourceManager.GetString("MESSAGE_UPDATE_RUNNING", resourceCulture);
            }
        }
        
        internal static string MESSAGE_UPDATE_SENDING {
            get {
                return ResourceManager.GetString("MESSAGE_UPDATE_SENDING", resourceCulture);
            }
        }
        
        internal static string MESSAGE_WEB_UPDATER_CANCEL {
            get {
                return ResourceManager.GetString("MESSAGE_WEB_UPDATER_CANCEL", resourceCulture);
            }
        }
        
        internal static string MESSAGE_WEB_UPDATER_CHECK {
            get {
                return ResourceManager.GetString("MESSAGE_WEB_UPDATER_CHECK", resourceCulture);
            }
        }
        
        internal static string MESSAGE_WEB_UPDATER_CHECK_DONE {
            get {
                return ResourceManager.GetString("MESSAGE_WEB_UPDATER_CHECK_DONE", resourceCulture);
            }
        }
        
        internal static string MESSAGE_WEB_UPDATER_CHECK_VERSION {
            get {
                return ResourceManager.GetString("MESSAGE_WEB_UPDATER_CHECK_VERSION", resourceCulture);
            }
        }
        
        internal static string MESSAGE_WEB_UPDATER_UNZIP {
            get {
                return ResourceManager.GetString("MESSAGE_WEB_UPDATER_UNZIP", resourceCulture);
            }
        }
        
        internal static string MESSAGE_WEB_UPDATER_UNZIP_DONE {
            get {
                return ResourceManager.GetString("MESSAGE_WEB_UPDATER_UNZIP_DONE", resourceCulture);
            }
        }
        
        internal static string Messaggio {
            get {
                return ResourceManager.GetString("Messaggio", resourceCulture);
            }
        }
        
        internal static string MSG_COMPLETED {
            get {
                return ResourceManager.GetString("MSG_COMPLETED", resourceCulture);
            }
        }
        
        internal static string MSG_NO_ID_REGISTERS {
            get {
                return ResourceManager.GetString("MSG_NO_ID_REGISTERS", resourceCulture);
            }
        }
        
        internal static string MSG_UNOKNOWN_ID {
            get {
                return ResourceManager.GetString("MSG_UNOKNOWN_ID", resourceCulture);
            }
        }
        
        /// <summary>
        ///   Cerca una risorsa di tipo System.Drawing.Bitmap localizzata.
        /// </summary>
        internal static System.Drawing.Bitmap qrcodeEasySetupAPP {
            get {
                object obj = ResourceManager.GetObject("qrcodeEasySetupAPP", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        /// <summary>
        ///   Cerca una risorsa di tipo System.Drawing.Bitmap localizzata.
        /// </summary>
        internal static System.Drawing.Bitmap dratefen_logo_sd {
            get {
                object obj = ResourceManager.GetObject("dratefen_logo_sd", resourceCulture);
                return ((System.Drawing.Bitmap)(obj));
            }
        }
        
        internal static string StatusConnected {
            get {
                return ResourceManager.GetString("StatusConnected", resourceCulture);
            }
        }
        
        internal static string statusNotConnected {
            get {
                return ResourceManager.GetString("statusNotConnected", resourceCulture);
            }
        }
        
        internal static string StringaRicercaNonValida {
            get {
                return ResourceManager.GetString("StringaRicercaNonValida", resourceCulture);
            }
        }
        
        internal static string UPDATE_CONFIRM {
            get {
                return ResourceManager.GetString("UPDATE_CONFIRM", resourceCulture);
            }
        }
        
        internal static string WEB_UPDATE_ERROR {
            get {
                return ResourceManager.GetString("WEB_UPDATE_ERROR", resourceCulture);
            }
        }
    }
}
