/*
 * Code-behind for a step-by-step device setup wizard built on Windows Forms. On load it reads
 * language and working folder from an ini file, removes every tab page from the tab control and
 * keeps them in an array, shows only the first one, and builds the shared configuration object
 * whose grids and lists the later pages use. The integer arrays in the navigation region describe
 * the order in which those stored pages are visited, and one of them is handed to the tab
 * navigator. switchDevice picks one of two device families and reloads the parameter-driven lists
 * from that family's XML defaults file. The form closes only after the user confirms, and any
 * serial port left open is then closed.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Reflection;
using System.IO;
using System.IO.Ports;
using System.Globalization;
using System.IO.Compression;
using System.Threading;

using Controlli;
using Easy_AlriVan;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        /// <summary>
        /// Splash window created as a field, so it exists before the constructor body runs; the
        /// constructor shows it and the Load handler hides it once setup is done.
        /// </summary>
        SplashScreen x = new SplashScreen();
        #region constants

        int min_fw_bl_zgprs = 2494; // minimo fw bl necessario per l'operazione
        int cfg_fw_zgprs = 2497; // minimo fw app necessario per l'operazione

        int cfg_fw_myalarm2 = 2474; // minimo fw app necessario per l'operazione
        int min_fw_bl_myalarm2 = 2470; // minimo fw bl necessario per l'operazione

        /// <summary>
        /// Family identifiers; switchDevice copies one of these two into MACHINE_ID whenever the
        /// device family changes.
        /// </summary>
        int MACHINE_ID_ZGPRS2 = 0x4E00;
        int MACHINE_ID_MYALARM2 = 0x4D00;
        #endregion

        #region declarations

        SerialPort sPort = new SerialPort();

        /// <summary>
        /// Serial link wrapper; the FormClosed handler closes it if it is still open.
        /// </summary>
        Controlli.clsSeriale mCom = new clsSeriale();

        Controlli.clsModbus mRtu = new clsModbus();

        labels keys = new labels();

        string wkdir = "";

        /// <summary>
        /// Fixed array of 32 entries; it is not resized here, so code filling it must stay within
        /// indexes 0 to 31.
        /// </summary>
        private applicazione[] listaApps = new applicazione[32];

        applicazione myApp = new applicazione();

        /// <summary>
        /// Passed, with numTimerCalendari, to conf.initializeTimers during Load, before the timer
        /// grid is built.
        /// </summary>
        int numTimerPeriodici = 8;
        int numTimerCalendari = 2;

        #endregion


        #region Modbus constants
        int SIM_CLEAR = 0x40;
        int SIM_GET = 0x41;
        int SIM_SET = 0x42;

        Dictionary<int, string> codiciInternazionali = new Dictionary<int, string>();
        Dictionary<int, string> statoInternazionali = new Dictionary<int, string>();

        #endregion

        #region Myalarm2 constants

        /// <summary>
        /// Message offsets for the second device family. MSG_DigIn2..4 and MSG_Hours2..4 share the
        /// values 2, 4 and 6, so a number alone does not say which of the two sets it came from.
        /// </summary>
        int MSG_DigIn2 = 2;
        int MSG_DigIn3 = 4;
        int MSG_DigIn4 = 6;
        int MSG_Hours2 = 2;
        int MSG_Hours3 = 4;
        int MSG_Hours4 = 6;
        int MSG_AnIn1Min = 8;
        int MSG_AnIn1Low = 10;
        int MSG_AnIn1High = 12;
        int MSG_AnIn1Max = 14;
        int MSG_AnIn2Min = 16;
        int MSG_AnIn2Low = 18;
        int MSG_AnIn2High = 20;
        int MSG_AnIn2Max = 22;
        int MSG_NtcMin = 24;
        int MSG_NtcMax = 30;
        int MSG_PowDown = 32;
        // Delta
        int MSG_Delta1 = 40;
        /// <summary>
        /// MSG_Delta1..4 and MSG_Leak1..4 hold the same values, 40 to 46, so the two groups overlap
        /// in the same way as the digital input and hour groups above.
        /// </summary>
        int MSG_Delta2 = 42;
        int MSG_Delta3 = 44;
        int MSG_Delta4 = 46;
        // Leak
        int MSG_Leak1 = 40;
        int MSG_Leak2 = 42;
        int MSG_Leak3 = 44;
        int MSG_Leak4 = 46;
        // Flussometri (Totalizzatore e contalitri)
        int MSG_Tot1 = 48;
        /// <summary>
        /// Each total/counter pair takes consecutive even slots, starting at 48 with MSG_Tot1 and
        /// ending at 62 with MSG_Cont4.
        /// </summary>
        int MSG_Cont1 = 50;
        int MSG_Tot2 = 52;
        int MSG_Cont2 = 54;
        int MSG_Tot3 = 56;
        int MSG_Cont3 = 58;
        int MSG_Tot4 = 60;
        int MSG_Cont4 = 62;
        #endregion

        #region Navigazione

        /// <summary>
        /// The navigation arrays are written in groups of three numbers. Inside a chain, the middle
        /// value of one group comes back as the first value of the next group, and the third value
        /// becomes the next group's middle, for example 8,11,12 followed by 11,12,13. A -1 starts
        /// or ends a chain. The values match positions in the tabs array that Load fills. This
        /// array adds 29, 30, 31, 32 and 35 to the general configuration chain, and main_path does
        /// not contain them.
        /// </summary>
        int[] path_debug = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       1, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24, 25,     24, 25, 26,    25, 26, 28,      26, 28, 22,     28, 22, 23,   22, 23, 18,     23, 18, 27,    18, 27, 17,     27, 17, 29,     17, 29, 30,    29, 30, 31,    30, 31, 32,
       //32
        31, 32, 35,     32, 35, 19,     35, 19, 20,     19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1
        };


        /// <summary>
        /// This is the only navigation array given to tabNavigator.easyTabList in Load, so it
        /// decides the page order at startup. Its general chain goes 8, 11, 12 … 17, 19, 20 and
        /// then ends.
        /// </summary>
        int[] main_path = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       1, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24, 25,     24, 25, 26,     25, 26, 28,      26, 28, 22,     28, 22, 23,   22, 23, 18,     23, 18, 27,    18, 27, 17,     27, 17, 19,    17, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 };


        /// <summary>
        /// The variant arrays begin with the same first groups as main_path. Apart from
        /// path_vending, the START step in each of them uses 6, 8 where main_path uses 1, 8, and
        /// each then has its own configuration chain, which ends with 19, 20, -1 and is followed by
        /// the 8, 21, -1 group.
        /// </summary>
        int[] path_caldaie = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,      

        //--CONFIGURAZIONE CALDAIE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 36,     15, 36, 28,     36, 28, 33,     28, 33, 34,     33, 34, 19,     34, 19, 20,    19, 20, -1,

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_antiFurto = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,      

        //--CONFIGURAZIONE ANTIFURTO--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 24,     15, 24, 33,     24, 33, 34,     33, 34, 28,     34, 28, 19,     28, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_cancelli = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,      

        //--CONFIGURAZIONE CANCELLI--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 33,     15, 33, 34,    33, 34, 37,    34, 37, 28,    37, 28, 19,     28, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };
        int[] path_imbarcazioni = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,  

        //--CONFIGURAZIONE IMBARCAZIONI--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 41,     15, 41, 33,   41, 33, 34,      33, 34, 28,      34, 28, 19,     28, 19, 20,    19, 20, -1,

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_pool = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        // --START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,  

        //--CONFIGURAZIONE POOL--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 38,     15, 38, 39,    38, 39, 33,     39, 33, 34,    33, 34, 28,     34, 28, 19,     28, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        /// <summary>
        /// Holds only one group, -1, 0, 1, with none of the START or confirmation groups that the
        /// other arrays carry.
        /// </summary>
        int[] path_vending = {-1,      0, 1};

        int[] path_timer= { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        // --START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,  

        //--CONFIGURAZIONE TIMER--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 35,     15, 35, 28,    35, 28, 33,     28, 33, 34,    33, 34, 19,    34, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_gps = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        // --START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1, 

        //--CONFIGURAZIONE GPS--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 43,     15, 43, 33,   43, 33, 34,    33, 34, 28,      34, 28, 19,    28, 19, 20,    19, 20, -1,

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        /// <summary>
        /// The zgprs2 variants use 5, 8 in the START step, where the other variant arrays use 6, 8.
        /// </summary>
        int[] path_advanced_zgprs2 = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1,  

        //--CONFIGURAZIONE AVANZATA--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24, 30,     24, 30, 25,     30, 25, 26,     25, 26, 28,      26, 28, 22,     28, 22, 23,     22, 23, 31,    23, 31, 32,    31, 32, 18,     32, 18, 27,    18, 27, 29,    27, 29, 17,    29, 17, 19,    17, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_datalogger_zgprs2 = {  -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1, 

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24, 22,     24, 22, 23,     22, 23, 18,    23, 18, 17,     18, 17, 28,    17, 28, 19,     28, 19, 20,   19, 20,  -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_datalogger_adv_zgprs2 = {  -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1, 

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24, 22,     24, 22, 23,     22, 23, 31,    23, 31, 32,     31, 32, 18,    32, 18, 17,     18, 17, 28,    17, 28, 19,     28, 19, 20,   19, 20,  -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_inputAlarms_zgprs2 = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1,
          
        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24, 25,     24, 25, 26,     25, 26, 18,    26, 18, 27,     18, 27, 22,    27, 22, 23,     22, 23, 28,    23, 28, 19,     28, 19, 20,   19, 20,  -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        /// <summary>
        /// Shortest configuration chain here: after 14 and 15 it goes straight to 28, then 19 and
        /// 20.
        /// </summary>
        int[] path_blackout_zgprs2 = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1, 

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 28,    15, 28, 19,    28, 19, 20,   19, 20,  -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_pannelli_zgprs2 = {  -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE PANNELLI--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 16,     15, 16, 25,      16, 25, 26,     25, 26, 18,     26, 18, 27,    18, 27, 28,    27, 28, 22,     28, 22, 23,    22, 23, 19,   23, 19, 20,    19, 20, -1,

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_controlloPerdite_zgprs2 = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1,
             
        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 18,     15, 18, 29,    18, 29, 28,    29, 28, 19,   28, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        int[] path_contaOre_zgprs2 = { -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       5, 8, -1,      8, 9, -1,      9, 10, -1, 
      
        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 30,    15, 30, 28,    30, 28, 19,   28, 19, 20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        /// <summary>
        /// Load replaces this reference with path_advanced_myalarm2_vero, which holds the same
        /// values in the same order.
        /// </summary>
        int[] path_advanced_myalarm2 = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE AVANZATA--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24,  25,    24, 25,  26,    25, 26,  30,   26, 30,  22,   30, 22,  23,    22, 23,  18,    23, 18,  17,   18, 17,  27,   17, 27,  29,   27, 29,  36,   29, 36,  35,   36, 35,  28,  35, 28,  33,   28, 33,  34,   33, 34,  37,   34, 37,  19,   37, 19,  20,   19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };


        int[] path_advanced_myalarm2_vero = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE AVANZATA--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24,  25,    24, 25,  26,    25, 26,  30,   26, 30,  22,   30, 22,  23,    22, 23,  18,    23, 18,  17,   18, 17,  27,   17, 27,  29,   27, 29,  36,   29, 36,  35,   36, 35,  28,  35, 28,  33,   28, 33,  34,   33, 34,  37,   34, 37,  19,   37, 19,  20,   19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };
        /// <summary>
        /// Its configuration chain differs from the _vero version. After 28 it visits 22, and
        /// further on it adds 40, 43, 38, 39 and 41.
        /// </summary>
        int[] path_advanced_myalarm2_dimostrativo = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE AVANZATA--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24,  25,    24, 25,  26,    25, 26,  28,   28, 22,  23,   22, 23,  18,   23, 18,  17,    18, 17,  40,   17, 40,  29,   40, 29,  30,   29, 30,  36,   30, 36,  43,   36, 43,  38,  43, 38,  39,   38, 39,  41,   39, 41,  35,   41, 35,  28,  35, 28,  33,   28, 33,  19,   33, 19,  20,   19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };
     

        int[] path_datalogger_myalarm2 = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 13,     12, 13, 14,     13, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24,  22,    24, 22,  23,    22, 23,  18,    23, 18,  17,   18, 17,  28,   17, 28,  33,   28, 33,  34,   33, 34,  19,   34, 19,  20,  19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };

        int[] path_inputAlarms_myalarm2 = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 16,     15, 16, 24,      16, 24,  25,    24, 25,  26,    25, 26,  22,   26, 22,  23,   22, 23,  28,   23, 28,  33,   28, 33,  34,   33, 34,  19,  34, 19,  20,  19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };

        int[] path_blackout_myalarm2 = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 28,     15, 28,  33,    28, 33,  34,    33, 34,  19,    34, 19,  20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        /// <summary>
        /// Load also swaps this reference, for path_pannelli_myalarm2_vero. The plain, _vero and
        /// _dimostrativo panel arrays hold identical values.
        /// </summary>
        int[] path_pannelli_myalarm2 = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE PANNELLI--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 16,     15, 16, 25,     16, 25,  26,     25, 26,  18,     26, 18,  27,    18, 27,  22,    27, 22,  23,   22, 23,  28,    23, 28,  33,    28, 33,  34,    33, 34,  19,   34, 19,  20,    19, 20, -1,

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };

        int[] path_pannelli_myalarm2_vero = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE PANNELLI--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 16,     15, 16, 25,     16, 25,  26,     25, 26,  18,     26, 18,  27,    18, 27,  22,    27, 22,  23,   22, 23,  28,    23, 28,  33,    28, 33,  34,    33, 34,  19,   34, 19,  20,    19, 20, -1,

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };

        int[] path_pannelli_myalarm2_dimostrativo = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE PANNELLI--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 16,     15, 16, 25,     16, 25,  26,     25, 26,  18,     26, 18,  27,    18, 27,  22,    27, 22,  23,   22, 23,  28,    23, 28,  33,    28, 33,  34,    33, 34,  19,   34, 19,  20,    19, 20, -1,

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };

        int[] path_controlloPerdite_myalarm2 = {   -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,

        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 18,     15, 18,  29,    18, 29,  28,    29, 28,  33,    28, 33,  34,    33, 34,  19,    34, 19,  20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 

        };

        int[] path_contaOre_myalarm2 = {  -1,      0, 1, 0, 1, -1,      1, 2, -1,      1, 3, -1,       2, 5, -1,       3, 6, -1,
                                    
        //--START--
        0, 7, -1,       6, 8, -1,      8, 9, -1,      9, 10, -1,

        
        //--CONFIGURAZIONE GENERALE--
        8, 11, 12,      11, 12, 14,     12, 14, 15,     14, 15, 30,     15, 30,  28,    30, 28,  33,    28, 33,  34,    33, 34,  19,    34, 19,  20,    19, 20, -1, 

        //--CONFERMA IMPOSTAZIONI--
        8, 21, -1 
        };

        #endregion

        #region Form Methods

        public procedura_guidata()
        {
            // Shown before InitializeComponent, so the splash stays visible while controls are
            // created and through the whole Load handler.
            x.Show();
            InitializeComponent();
            // Double buffering together with painting everything in WM_PAINT cuts the flicker that
            // comes from pages being added and removed on the tab control; UpdateStyles then
            // applies the new style bits to the form.
            this.SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.EnableNotifyMessage | ControlStyles.OptimizedDoubleBuffer, true);
            this.UpdateStyles();
        }

        // al caricamento, legge le impostazioni dal file ini nella cartella documenti
        // e inizializza la procedura guidata
        private void procedura_guidata_Load(object sender, EventArgs e)
        {
            Version ver = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version;
            
            // Minor and build numbers are joined with no separator. For example, assembly version
            // 1.2.3 shows as "VER 1.23".
            Label_version.Text = string.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build);

            txtStato.Text = Easy_AlriVan.Properties.Resources.StNonConnesso;

            // Builds the ini path Documents\Dratefen\Easy AlriVan\Easy_AlriVan.ini under the
            // user's personal folder. A missing key falls back to the default passed to INI_LEGGI.
            inifile = Environment.GetFolderPath(Environment.SpecialFolder.Personal);
            inifile = Path.Combine(inifile, "Dratefen");
            inifile = Path.Combine(inifile, "Easy AlriVan");
            inifile = Path.Combine(inifile, "Easy_AlriVan.ini");
            // Read outside the try block, so an exception here is not turned into the language
            // fallback below.
            wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "");
            try{
                // CreateSpecificCulture throws on a name it does not recognise. The catch then
                // falls back to "en" for both the formatting culture and the UI culture, so
                // resources load in English instead of stopping the form from loading.
                cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en");
                Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult);
                Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult);
            }catch(Exception){
                cult = "en";
                Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult);
                Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult);
            }
            initApps();

            // The navigator starts on main_path. Variant arrays are only other fields until code
            // hands one of them over.
            my_path = new tabNavigator.easyTabList(main_path);

            /// nasconde i tabs ma li memorizza nei puntatori
            int i = 0;
            // The array is sized before the loop, while TabCount still counts every page. Removing
            // index 0 each time keeps each page at its original designer position, so tabs[n] is
            // the nth page, and the numbers in the navigation arrays refer to those positions.
            tabs = new TabPage[Tab.TabCount];
            while (Tab.TabCount > 0)
            {
                tabs[i] = Tab.TabPages[0];
                Tab.TabPages.RemoveAt(0);
                i++;
            }

            // The wizard starts on stored page 0 and it is the only page on the control. The blank
            // title keeps the tab header from showing a name.
            stato = 0;

            Tab.TabPages.Add(tabs[stato]);
            Tab.TabPages[0].Text = "";

            // Going back is disabled because nothing comes before the first page.
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = true;
            ButtonHome.Enabled = true;

            // Built after InitializeComponent and after the pages have been moved, with the form
            // passed in. switchDevice needs this object, so switchDevice has to run after Load.
            conf = new clsConfiguration(this);

            // The same builder is used twice, for the phone number grid and for the mail grid,
            // each with its own collection from conf.
            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
            // Timers are set up with the two counts before buildDataGridViewTimer receives the
            // grid by ref.
            conf.initializeTimers(numTimerPeriodici, numTimerCalendari);
            conf.buildDataGridViewTimer(ref dataGridViewTimers);
            conf.caricaModuli(modules);

            international_country_Riempi();
            international_code_Riempi();
            PopolaComboBoxNazioneNumero();

            x.Hide();
            // Array assignment copies the reference only, so after these lines each plain field
            // and its _vero field point to the same array object.
            path_advanced_myalarm2 = path_advanced_myalarm2_vero;
            path_pannelli_myalarm2 = path_pannelli_myalarm2_vero;

        }

        // alla pressione del pulsante di chiudi chiude eventuali porte seriali aperte
        private void procedura_guidata_FormClosed(object sender, FormClosedEventArgs e)
        {
            try{
                // Any exception from checking or closing the port is swallowed, so a port error
                // cannot disturb a close that the user has already confirmed.
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
            }
            catch (Exception)
            {
            }
        }

        // alla chiusura del form, chiede conferma
        private void procedura_guidata_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Cancelling here stops the close. FormClosed, and the port cleanup in it, runs only
            // when the user confirms.
            if (!EasyUtil.visualizzaConfermaMsg(Easy_AlriVan.Properties.Resources.ConfermaChiusura, this))
            {
                e.Cancel = true;
            }
            
        }

        // inizializzazione del setup tool per la configurazione del dispositivo
        public void EasySetupInit()
        {
            // Removes every menu item and puts back only FileToolStripMenuItem1, so the menu ends
            // up with exactly that one entry.
            MenuStrip.Items.Clear();
            MenuStrip.Items.AddRange(new ToolStripItem[] {
            FileToolStripMenuItem1});
        }

        #endregion

        #region Helper functions

        // istruzioni per switch del device tra zgprs2 e myalarm2
        private void switchDevice(bool zgprs2)
        {
            // true selects the zgprs2 family and false selects myalarm2. Each branch sets the same
            // group of labels, flags and visibility values, so toggling back and forth leaves no
            // trace of the earlier family.
            if (zgprs2)
            {
                // The parameters file sits in a "default" folder next to the executable. xmlParams
                // is kept in a field because the list builders at the end of this method read it.
                xmlParams = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), Path.Combine("default", "parametriZGPRS2.xml"));

                LabelReadFromDevice.Text = Easy_AlriVan.Properties.Resources.ReadFromDeviceZgprs2;
                LabelSendDevice1.Text = Easy_AlriVan.Properties.Resources.SendDeviceZgprs2;
                labelSendDevice2.Text = Easy_AlriVan.Properties.Resources.SendDeviceZgprs2;
                LabelSendDeviceMail1.Text = Easy_AlriVan.Properties.Resources.SendDeviceMailZgprs2;
                labelSendDeviceMail2.Text = Easy_AlriVan.Properties.Resources.SendDeviceMailZgprs2;
                labelIndirizzoMail1.Text = Easy_AlriVan.Properties.Resources.IndirizzoMailZgprs2;
                labelIndirizzoMail2.Text = Easy_AlriVan.Properties.Resources.IndirizzoMailZgprs2;

                isZgprs = true;

                // MACHINE_ID follows the family together with isZgprs, so code that checks either
                // one sees the same choice.
                MACHINE_ID = MACHINE_ID_ZGPRS2;

                labelRicAut.Visible = true;
                labelLookingRicAut.Visible = true;
                labelRicAutAL.Visible = false;
                labelLookingRicAutAL.Visible = false;

                labelTipoDigIn.Visible = true;
                comboBoxTipoDigIn.Visible = true;

                groupBoxTemperaturaTest.Visible = false;
                // zgprs2 alarm texts are limited to 31 characters. The myalarm2 branch below
                // allows 103.
                setLengthSms(31);

                // Actions and return-from-blackout settings are switched off for zgprs2, together
                // with the blackout return threshold control. The myalarm2 branch switches all
                // three on.
                setActions(false);
                setRientri(false);
                numericUpDownRientroBlackoutSoglia.Enabled = false;

            }
            else
            {
                xmlParams = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), Path.Combine("default", "parametriMYALARM2.xml"));

                LabelReadFromDevice.Text = Easy_AlriVan.Properties.Resources.ReadFromDeviceMyalarm2;
                LabelSendDevice1.Text = Easy_AlriVan.Properties.Resources.SendDeviceMyalarm2;
                labelSendDevice2.Text = Easy_AlriVan.Properties.Resources.SendDeviceMyalarm2;
                LabelSendDeviceMail1.Text = Easy_AlriVan.Properties.Resources.SendDeviceMailMyalarm2;
                labelSendDeviceMail2.Text = Easy_AlriVan.Properties.Resources.SendDeviceMailMyalarm2;
                labelIndirizzoMail1.Text = Easy_AlriVan.Properties.Resources.IndirizzoMailMyalarm2;
                labelIndirizzoMail2.Text = Easy_AlriVan.Properties.Resources.IndirizzoMailMyalarm2;

                isZgprs = false;

                MACHINE_ID = MACHINE_ID_MYALARM2;

                labelRicAut.Visible = false;
                labelLookingRicAut.Visible = false;
                labelRicAutAL.Visible = true;
                labelLookingRicAutAL.Visible = true;

                labelTipoDigIn.Visible = false;
                comboBoxTipoDigIn.Visible = false;

                groupBoxTemperaturaTest.Visible = true;
                setLengthSms(103);

                setActions(true);
                setRientri(true);
                numericUpDownRientroBlackoutSoglia.Enabled = true;
            }

            // The lists are rebuilt from the XML file chosen above and in the current culture.
            // Each list is built on conf before the matching fill method runs: the command list
            // before fillComboComandi and the action list before fillActions.
            conf.buildLogVarList(dataGridViewLogVariabili, xmlParams, cult);
            conf.buildCommandList(xmlParams, cult);
            fillComboComandi();
            conf.buildActionList(xmlParams, cult);
            fillActions();
        }

        /// <summary>
        /// Sets MaxLength on every alarm text box in one call, so all of them get the same limit
        /// for the chosen family. MaxLength limits what the user can type; text assigned from code
        /// is not cut to it. For example, with len 31 typing stops at the 31st character.
        /// </summary>
        private void setLengthSms(int len)
        {
            TextBoxInAn1TestoAlHigh.MaxLength = len;
            TextBoxInAn1TestoAlLow.MaxLength = len;
            TextBoxInAn1TestoAlMax.MaxLength = len;
            TextBoxInAn1TestoAlMin.MaxLength = len;
            TextBoxInAn1TestoAlHigh.MaxLength = len;

            TextBoxInAn2TestoAlLow.MaxLength = len;
            TextBoxInAn2TestoAlMax.MaxLength = len;
            TextBoxInAn2TestoAlMin.MaxLength = len;
            TextBoxInAn2TestoAlHigh.MaxLength = len;

            // testi allarmi IN1 - IN2 - IN3 - IN4
            textBoxDigIn1TestoAl.MaxLength = len;
            textBoxDigIn2TestoAl.MaxLength = len;
            textBoxDigIn3TestoAl.MaxLength = len;
            textBoxDigIn4TestoAl.MaxLength = len;

            // testi allarmi contalitri
            textBoxCont1TestoAl.MaxLength = len;
            textBoxCont2TestoAl.MaxLength = len;
            textBoxCont3TestoAl.MaxLength = len;
            textBoxCont4TestoAl.MaxLength = len;

            // testi allarmi totalizzatori
            textBoxTot1TestoAl.MaxLength = len;
            textBoxTot2TestoAl.MaxLength = len;
            textBoxTot3TestoAl.MaxLength = len;
            textBoxTot4TestoAl.MaxLength = len;

            // testi di allarmi delta
            textBoxDelta1TestoAl.MaxLength = len;
            textBoxDelta2TestoAl.MaxLength = len;
            textBoxDelta3TestoAl.MaxLength = len;
            textBoxDelta4TestoAl.MaxLength = len;

            // testo blackout
            textBoxBlackoutTestoAl.MaxLength = len;

            // testo rientro blackout
            textBoxRientroBlackoutTestoAl.MaxLength = len;

            // testi allarmi rilevatori di perdite
            textBoxLeak1Testo.MaxLength = len;
            textBoxLeak2Testo.MaxLength = len;
            textBoxLeak3Testo.MaxLength = len;
            textBoxLeak4Testo.MaxLength = len;

            // testi allarmi contaore
            textBoxHours1TestoAl.MaxLength = len;
            textBoxHours2TestoAl.MaxLength = len;
            textBoxHours3TestoAl.MaxLength = len;
            textBoxHours4TestoAl.MaxLength = len;
        }


        #endregion

    }
}
