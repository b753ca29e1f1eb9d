/*
 * Holds the wizard form's shared constants: file paths resolved beside the running executable,
 * settings section and key names, and enums for button states, wizard screens and application
 * codes. Being static or type-level, they serve any part of the partial class without an instance.
 */
using System.Windows.Forms;

namespace Easy_AlriVan
{
public partial class procedura_guidata : System.Windows.Forms.Form
    {
        #region "Variabili locali"
        // Costanti e enumeratori
        public static string xmlParams = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath),System.IO.Path.Combine("default",@"parametriZGPRS2.xml"));
        /// <summary>
        /// Like xmlParams, built from the executable's folder plus the default subfolder, so it
        /// doesn't depend on the current working directory.
        /// </summary>
        public static string modules = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath),System.IO.Path.Combine("default","moduli.txt"));
        public static string sezGenerale = "GENERAL";
        public static string sezHelp = "HELP-";
        public static string sezMain = "CONFIGURATION";
        public static string keyWkDir = "WORKING DIR";
        public static string keyLang = "LANGUAGE";
        public static string keyStart = "FIRSTSTART";
        public static string keyUpdate = "UPDATE";
        public static string keyUpdateName = "UPDATE-NAME";
        /// <summary>
        /// The values overlap (AVANTINO and INDIETRONO are both 0, AVANTISI and INDIETROSI both 1),
        /// so a value alone can't tell forward from back.
        /// </summary>
        public enum Pulsanti 
            { AVANTINO = 0, AVANTISI = 1, 
              INDIETRONO = 0, INDIETROSI = 1 } ;
        public enum Schermata 
            { INTRO, SCELTA_DISPOSITIVO, 
		      CONNESSIONE_ZGPRS2, CONNESSIONE_MYALARM2, RICERCA_ZDEVICE,
              APPLICAZIONI_ZGPRS2, APPLICAZIONI_MYALARM2,
              FWUPDATE, MENU_CFG, LEGGI_CFG, CFG_CARICATA, CFG_SIM,
              CFG_EMAIL, FTP, CONTATTI_TEL, CONTATTI_EMAIL,
              DIG_IN_PESI, LOGGER, LOG_TIMER,
              DATA_ORA, CFG_COMPLETATA, TEST_CFG, AN_IN_1_CFG, AN_IN_2_CFG,
              DIG_IN_AL, CONTATORI_AL, TOTALIZZ_AL, DELTA_AL, BLACKOUT_AL,
              CONTROLLO_PERDITE, CONTA_ORE, CFG_485, READ_UART,
              FAST_COMMAND, RING_ACK, TIMERS, CALDAIA, RUBRICA_ESTESA, CTRL_PISCINA, CTRL_PISCINA2, DELTA_ALARM2, BARCHE,
              /// <summary>
              /// NO is -1, outside the implicit run from INTRO = 0, so it never equals a real
              /// screen.
              /// </summary>
              CFG_ETHERNET, APP_GPS, NO = -1 } ;
        private struct applicazione
            {
            public int codice;
            public string name;
            public int [] path;
            } ;
        private enum codici_app
            {
            /// <summary>
            /// Besides DEBUG and AVANZATA, each code is a distinct single bit, so codes combine
            /// with | and test with &amp;; AVANZATA = 0xffff sets all of them.
            /// </summary>
            DEBUG = 0xf1ca, AVANZATA = 0xffff, DATALOGGER = 0x1, DATALOGGER_ADV = 0x2, ALLARMIINGRESSI = 0x4, BLACKOUT = 0x8,
            PANNELLI = 0x10, CONTROLLO_PERDITE = 0x20, CONTA_ORE = 0x40,
            CANCELLI = 0x80, VENDING_MACHINE = 0x100, IMBARCAZIONI = 0x200, ANTIFURTO = 0x400, CALDAIE = 0x800, APP_TIMER = 0x1000,
            GPS = 0x2000, POOL = 0x4000
            } ;
	#endregion
	}
}
