namespace Easy_AlriVan.Properties
{
    /// <summary>Risorse del programma (Properties/Resources.resx): testi e immagini.</summary>
    internal class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("Easy_AlriVan.Properties.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static global::System.Globalization.CultureInfo Culture { get; set; }

        internal static string AckNessuno { get { return ResourceManager.GetString("AckNessuno", Culture); } }
        internal static string AckRing { get { return ResourceManager.GetString("AckRing", Culture); } }
        internal static string AckSms { get { return ResourceManager.GetString("AckSms", Culture); } }
        internal static string AggiornaEasy { get { return ResourceManager.GetString("AggiornaEasy", Culture); } }
        internal static string Aggiornamento { get { return ResourceManager.GetString("Aggiornamento", Culture); } }
        internal static string Celsius { get { return ResourceManager.GetString("Celsius", Culture); } }
        internal static string ConfermaChiusura { get { return ResourceManager.GetString("ConfermaChiusura", Culture); } }
        internal static string ConfermaInvio { get { return ResourceManager.GetString("ConfermaInvio", Culture); } }
        internal static string Contatore { get { return ResourceManager.GetString("Contatore", Culture); } }
        internal static string Contatto { get { return ResourceManager.GetString("Contatto", Culture); } }
        internal static string Domenica { get { return ResourceManager.GetString("Domenica", Culture); } }
        internal static string ErrReadModbus { get { return ResourceManager.GetString("ErrReadModbus", Culture); } }
        internal static string ErrReadRubrica { get { return ResourceManager.GetString("ErrReadRubrica", Culture); } }
        internal static string ErrReadTimer { get { return ResourceManager.GetString("ErrReadTimer", Culture); } }
        internal static string ErrSaveModbus { get { return ResourceManager.GetString("ErrSaveModbus", Culture); } }
        internal static string ErrSaveRubrica { get { return ResourceManager.GetString("ErrSaveRubrica", Culture); } }
        internal static string ErrSaveTimer { get { return ResourceManager.GetString("ErrSaveTimer", Culture); } }
        internal static string ErrTimerProtetto { get { return ResourceManager.GetString("ErrTimerProtetto", Culture); } }
        internal static string Fahrenheit { get { return ResourceManager.GetString("Fahrenheit", Culture); } }
        internal static string FwTroppoVecchio { get { return ResourceManager.GetString("FwTroppoVecchio", Culture); } }
        internal static string FwTroppoVecchioBL { get { return ResourceManager.GetString("FwTroppoVecchioBL", Culture); } }
        internal static string Giovedi { get { return ResourceManager.GetString("Giovedi", Culture); } }
        internal static string Gruppo { get { return ResourceManager.GetString("Gruppo", Culture); } }
        internal static string HelpFile { get { return ResourceManager.GetString("HelpFile", Culture); } }
        internal static string IndirizzoMailMyalarm2 { get { return ResourceManager.GetString("IndirizzoMailMyalarm2", Culture); } }
        internal static string IndirizzoMailZgprs2 { get { return ResourceManager.GetString("IndirizzoMailZgprs2", Culture); } }
        internal static string LoadFile { get { return ResourceManager.GetString("LoadFile", Culture); } }
        internal static string LogModeAsincrona { get { return ResourceManager.GetString("LogModeAsincrona", Culture); } }
        internal static string LogModeSincrona { get { return ResourceManager.GetString("LogModeSincrona", Culture); } }
        internal static string Lunedi { get { return ResourceManager.GetString("Lunedi", Culture); } }
        internal static string Martedi { get { return ResourceManager.GetString("Martedi", Culture); } }
        internal static string Mercoledi { get { return ResourceManager.GetString("Mercoledi", Culture); } }
        internal static string NoSpazioLog { get { return ResourceManager.GetString("NoSpazioLog", Culture); } }
        internal static string NonTrovatoZ { get { return ResourceManager.GetString("NonTrovatoZ", Culture); } }
        internal static string OrariCoincidenti { get { return ResourceManager.GetString("OrariCoincidenti", Culture); } }
        internal static string OrariIncompatibili { get { return ResourceManager.GetString("OrariIncompatibili", Culture); } }
        internal static string ReadErr { get { return ResourceManager.GetString("ReadErr", Culture); } }
        internal static string ReadFromDeviceMyalarm2 { get { return ResourceManager.GetString("ReadFromDeviceMyalarm2", Culture); } }
        internal static string ReadFromDeviceZgprs2 { get { return ResourceManager.GetString("ReadFromDeviceZgprs2", Culture); } }
        internal static string ReadOK { get { return ResourceManager.GetString("ReadOK", Culture); } }
        internal static string RubricaExportFail { get { return ResourceManager.GetString("RubricaExportFail", Culture); } }
        internal static string RubricaExportSuccess { get { return ResourceManager.GetString("RubricaExportSuccess", Culture); } }
        internal static string Sabato { get { return ResourceManager.GetString("Sabato", Culture); } }
        internal static string SaveFile { get { return ResourceManager.GetString("SaveFile", Culture); } }
        internal static string SelExportFile { get { return ResourceManager.GetString("SelExportFile", Culture); } }
        internal static string SelImportFile { get { return ResourceManager.GetString("SelImportFile", Culture); } }
        internal static string SendDeviceMailMyalarm2 { get { return ResourceManager.GetString("SendDeviceMailMyalarm2", Culture); } }
        internal static string SendDeviceMailZgprs2 { get { return ResourceManager.GetString("SendDeviceMailZgprs2", Culture); } }
        internal static string SendDeviceMyalarm2 { get { return ResourceManager.GetString("SendDeviceMyalarm2", Culture); } }
        internal static string SendDeviceZgprs2 { get { return ResourceManager.GetString("SendDeviceZgprs2", Culture); } }
        internal static string SendErr { get { return ResourceManager.GetString("SendErr", Culture); } }
        internal static string SendOk { get { return ResourceManager.GetString("SendOk", Culture); } }
        internal static string SimAssente { get { return ResourceManager.GetString("SimAssente", Culture); } }
        internal static string SimDeleteConf { get { return ResourceManager.GetString("SimDeleteConf", Culture); } }
        internal static string SimError { get { return ResourceManager.GetString("SimError", Culture); } }
        internal static string SimPiena { get { return ResourceManager.GetString("SimPiena", Culture); } }
        internal static string SimReadOK { get { return ResourceManager.GetString("SimReadOK", Culture); } }
        internal static string SimUpdateOK { get { return ResourceManager.GetString("SimUpdateOK", Culture); } }
        internal static string StConnessoMyAl { get { return ResourceManager.GetString("StConnessoMyAl", Culture); } }
        internal static string StConnessoZgprs { get { return ResourceManager.GetString("StConnessoZgprs", Culture); } }
        internal static string StNonConnesso { get { return ResourceManager.GetString("StNonConnesso", Culture); } }
        internal static string Temperatura { get { return ResourceManager.GetString("Temperatura", Culture); } }
        internal static string Totalizzatore { get { return ResourceManager.GetString("Totalizzatore", Culture); } }
        internal static string TrovatoMyal { get { return ResourceManager.GetString("TrovatoMyal", Culture); } }
        internal static string TrovatoZ { get { return ResourceManager.GetString("TrovatoZ", Culture); } }
        internal static string UpdateFail { get { return ResourceManager.GetString("UpdateFail", Culture); } }
        internal static string UpdateOkMyAlm2 { get { return ResourceManager.GetString("UpdateOkMyAlm2", Culture); } }
        internal static string UpdateOkZgprs2 { get { return ResourceManager.GetString("UpdateOkZgprs2", Culture); } }
        internal static string UpdateWarn { get { return ResourceManager.GetString("UpdateWarn", Culture); } }
        internal static string Venerdi { get { return ResourceManager.GetString("Venerdi", Culture); } }
        internal static string WrongFile { get { return ResourceManager.GetString("WrongFile", Culture); } }
        internal static string attendere { get { return ResourceManager.GetString("attendere", Culture); } }
        internal static string azioneOFF { get { return ResourceManager.GetString("azioneOFF", Culture); } }
        internal static string azioneON { get { return ResourceManager.GetString("azioneON", Culture); } }
        internal static string delFlashOk { get { return ResourceManager.GetString("delFlashOk", Culture); } }
        internal static string digitale1 { get { return ResourceManager.GetString("digitale1", Culture); } }
        internal static string digitale2 { get { return ResourceManager.GetString("digitale2", Culture); } }
        internal static string errDefLoad { get { return ResourceManager.GetString("errDefLoad", Culture); } }
        internal static string errLoad { get { return ResourceManager.GetString("errLoad", Culture); } }
        internal static string errReadVarLog { get { return ResourceManager.GetString("errReadVarLog", Culture); } }
        internal static string errSave { get { return ResourceManager.GetString("errSave", Culture); } }
        internal static string errSaveVarLog { get { return ResourceManager.GetString("errSaveVarLog", Culture); } }
        internal static string fatalError { get { return ResourceManager.GetString("fatalError", Culture); } }
        internal static string fileVersNonCompatibile { get { return ResourceManager.GetString("fileVersNonCompatibile", Culture); } }
        internal static string limiteAzioni { get { return ResourceManager.GetString("limiteAzioni", Culture); } }
        internal static string nuovaVersione { get { return ResourceManager.GetString("nuovaVersione", Culture); } }
        internal static string okLoad { get { return ResourceManager.GetString("okLoad", Culture); } }
        internal static string okSave { get { return ResourceManager.GetString("okSave", Culture); } }
        internal static string tempoCampionamentoErr { get { return ResourceManager.GetString("tempoCampionamentoErr", Culture); } }
        internal static string tempoCampionamentoErr2 { get { return ResourceManager.GetString("tempoCampionamentoErr2", Culture); } }
        internal static string tempoCampionamentoErr3 { get { return ResourceManager.GetString("tempoCampionamentoErr3", Culture); } }
        internal static string testErr { get { return ResourceManager.GetString("testErr", Culture); } }
        internal static string timerCalendario { get { return ResourceManager.GetString("timerCalendario", Culture); } }
        internal static string timerPeriodico { get { return ResourceManager.GetString("timerPeriodico", Culture); } }
        internal static string timerStr { get { return ResourceManager.GetString("timerStr", Culture); } }
        internal static string versioneAggiornata { get { return ResourceManager.GetString("versioneAggiornata", Culture); } }
        internal static global::System.Drawing.Bitmap MyALARM2_small_ { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("MyALARM2_small_", Culture); } }
        internal static global::System.Drawing.Bitmap annulla { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("annulla", Culture); } }
        internal static global::System.Drawing.Bitmap apri_conf_trasp_z { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("apri_conf_trasp_z", Culture); } }
        internal static global::System.Drawing.Bitmap apri_da_z_trasp { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("apri_da_z_trasp", Culture); } }
        internal static global::System.Drawing.Bitmap blackout { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("blackout", Culture); } }
        internal static global::System.Drawing.Bitmap caldaia { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("caldaia", Culture); } }
        internal static global::System.Drawing.Bitmap caldaia_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("caldaia_soon", Culture); } }
        internal static global::System.Drawing.Bitmap cancello { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("cancello", Culture); } }
        internal static global::System.Drawing.Bitmap cancello_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("cancello_soon", Culture); } }
        internal static global::System.Drawing.Bitmap clean { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("clean", Culture); } }
        internal static global::System.Drawing.Bitmap connessione_MyALARM2 { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("connessione_MyALARM2", Culture); } }
        internal static global::System.Drawing.Bitmap connessione_ZGPRS2 { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("connessione_ZGPRS2", Culture); } }
        internal static global::System.Drawing.Bitmap contaore { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("contaore", Culture); } }
        internal static global::System.Drawing.Bitmap contaore_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("contaore_soon", Culture); } }
        internal static global::System.Drawing.Bitmap controllo_perdite { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("controllo_perdite", Culture); } }
        internal static global::System.Drawing.Bitmap furto { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("furto", Culture); } }
        internal static global::System.Drawing.Bitmap furto_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("furto_soon", Culture); } }
        internal static global::System.Drawing.Bitmap gps { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("gps", Culture); } }
        internal static global::System.Drawing.Bitmap gps_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("gps_soon", Culture); } }
        internal static global::System.Drawing.Bitmap ico_add { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_add", Culture); } }
        internal static global::System.Drawing.Bitmap ico_check { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_check", Culture); } }
        internal static global::System.Drawing.Bitmap ico_del { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_del", Culture); } }
        internal static global::System.Drawing.Bitmap ico_edit { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_edit", Culture); } }
        internal static global::System.Drawing.Bitmap ico_export { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_export", Culture); } }
        internal static global::System.Drawing.Bitmap ico_import { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_import", Culture); } }
        internal static global::System.Drawing.Bitmap ico_minus { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_minus", Culture); } }
        internal static global::System.Drawing.Bitmap ico_rubrica { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ico_rubrica", Culture); } }
        internal static global::System.Drawing.Bitmap ingresso_analogico { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ingresso_analogico", Culture); } }
        internal static global::System.Drawing.Bitmap invia_a_Z_mail_trasp { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("invia_a_Z_mail_trasp", Culture); } }
        internal static global::System.Drawing.Bitmap invia_a_Z_trasp { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("invia_a_Z_trasp", Culture); } }
        internal static global::System.Drawing.Bitmap led_acceso { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("led_acceso", Culture); } }
        internal static global::System.Drawing.Bitmap led_spento { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("led_spento", Culture); } }
        internal static global::System.Drawing.Bitmap libera { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("libera", Culture); } }
        internal static global::System.Drawing.Bitmap logger { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("logger", Culture); } }
        internal static global::System.Drawing.Bitmap logger_adv { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("logger_adv", Culture); } }
        internal static global::System.Drawing.Bitmap logo_dratefen { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("logo_dratefen", Culture); } }
        internal static global::System.Drawing.Bitmap nuova_conf { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("nuova_conf", Culture); } }
        internal static global::System.Drawing.Bitmap nuovo_logo_Dratefen_little { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("nuovo_logo_Dratefen_little", Culture); } }
        internal static global::System.Drawing.Bitmap offline_Z { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("offline_Z", Culture); } }
        internal static global::System.Drawing.Bitmap offline_trasp_MyALARM2 { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("offline_trasp_MyALARM2", Culture); } }
        internal static global::System.Drawing.Bitmap ok { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("ok", Culture); } }
        internal static global::System.Drawing.Bitmap pannello { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("pannello", Culture); } }
        internal static global::System.Drawing.Bitmap pool { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("pool", Culture); } }
        internal static global::System.Drawing.Bitmap pool_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("pool_soon", Culture); } }
        internal static global::System.Drawing.Bitmap prova_conf_trasp { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("prova_conf_trasp", Culture); } }
        internal static global::System.Drawing.Bitmap timer { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("timer", Culture); } }
        internal static global::System.Drawing.Bitmap vmachine { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("vmachine", Culture); } }
        internal static global::System.Drawing.Bitmap vmachine_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("vmachine_soon", Culture); } }
        internal static global::System.Drawing.Bitmap yacht { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("yacht", Culture); } }
        internal static global::System.Drawing.Bitmap yacht_soon { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("yacht_soon", Culture); } }
        internal static global::System.Drawing.Bitmap z_gprs2 { get { return (global::System.Drawing.Bitmap)ResourceManager.GetObject("z_gprs2", Culture); } }
    }
}
