/*
 * Shared static settings for the procedura_guidata wizard form: file paths beside the executable,
 * section and key names for configuration parameters, enums for button states and screens, and
 * application codes mostly made of single bits. The fields are static, so every instance of the
 * form sees the same values.
 */
using System.IO;

using System.Windows.Forms;
using System.Drawing.Drawing2D;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : Form
    {
        //Work Item area
        #region Work Item declarations

        private static int splashRefresh = 100;
        private static Easy_MyAlarm2.SplashScreen splash = null;

        //Variabile di supporto
        public static string xmlParams = Path.Combine(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), Path.Combine("default", "parametriMYALARM2.xml"));
        /// <summary>
        /// Both paths resolve under a "default" folder in the executable's directory, so an
        /// executable in C:\App gives C:\App\default\moduli.txt.
        /// </summary>
        public static string modules = Path.Combine(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), Path.Combine("default", "moduli.txt"));

        //CHIAVI PARAMETRI GENERALI
        public static string sezGenerale = "GENERAL";
        public static string sezHelp = "HELP-";

        //CHIAVI PARAMETRI CONFIGURAZIONE
        public static string sezMain = "CONFIGURATION";
        public static string keyWkDir = "WORKING DIR";
        public static string keyLang = "LANGUAGE";
        public static string keyStart = "FIRSTSTART";
        public static string keyUpdate = "UPDATE";
        public static string keyUpdateName = "UPDATE-NAME";


        //ENUMERATORI PRIVATI LOCALI
        public enum Pulsanti
        {
            AVANTINO = 0,
            AVANTISI,
            /// <summary>
            /// The explicit 0 restarts numbering, so AVANTINO and INDIETRONO are both 0 and
            /// AVANTISI and INDIETROSI are both 1; comparing by value cannot tell the two pairs
            /// apart.
            /// </summary>
            INDIETRONO = 0,
            INDIETROSI
        }

        /// <summary>
        /// Screens are numbered in declaration order from INTRO = 0 to APP_GPS = 38, so reordering
        /// members changes their values.
        /// </summary>
        public enum Schermata
        {
            INTRO = 0,
            CONNESSIONE_MYALARM2,
            RICERCA_ZDEVICE,
            RICERCA_MAN,
            APPLICAZIONI_MYALARM2,
            FWUPDATE,
            MENU_CFG,
            LEGGI_CFG,
            CFG_CARICATA,
            CFG_SIM,
            CFG_EMAIL,
            FTP,
            CONTATTI_TEL,
            CONTATTI_EMAIL,
            DIG_IN_PESI,
            LOGGER,
            LOG_TIMER,
            DATA_ORA,
            CFG_COMPLETATA,
            TEST_CFG,
            AN_IN_1_CFG,
            AN_IN_2_CFG,
            DIG_IN_AL,
            CONTATORI_AL,
            TOTALIZZ_AL,
            DELTA_AL,
            BLACKOUT_AL,
            CONTROLLO_PERDITE,
            CONTA_ORE,
            FAST_COMMAND,
            RING_ACK,
            TIMERS,
            CALDAIA,
            RUBRICA_ESTESA,
            CTRL_PISCINA,
            CTRL_PISCINA2,
            CORR_STR_MEDIA,
            BARCHE,
            APP_GPS,

            /// <summary>
            /// -1 lies outside the 0..38 screen range.
            /// </summary>
            NO = -1
        }


        enum codici_app
        {
            DEBUG = 61898,
            /// <summary>
            /// (1 &lt;&lt; 16) - 1 is 65535, all sixteen low bits set, so it contains every
            /// single-bit code from DATALOGGER (1) to POOL (16384).
            /// </summary>
            AVANZATA = ((1 << 16) - 1),
            DATALOGGER = 1,
            DATALOGGER_ADV = 2,
            ALLARMIINGRESSI = 4,
            BLACKOUT = 8,
            PANNELLI = 16,
            CONTROLLO_PERDITE = 32,
            CONTA_ORE = 64,
            CANCELLI = 128,
            VENDING_MACHINE = 256,
            IMBARCAZIONI = 512,
            ANTIFURTO = 1024,
            CALDAIE = 2048,
            APP_TIMER = 4096,
            GPS = 8192,
            POOL = 16384
        }
        #endregion
    }
}
