/*
 * Sets up a wizard form: the constructor reads the settings file and culture while a splash screen
 * runs on its own thread, and the Load handler moves every tab page into an array, shows only the
 * first one and builds grids, lists and combo boxes through clsConfiguration before closing the
 * splash. Each application is an entry of listaApps holding a numeric code, a name and an int
 * table handed to easyTabList. initApps must run before any button handler, since choose_App
 * searches that table. Every application button stores its code in the shared code field and calls
 * choose_App, which on a match sets myApp, my_path, default_conf and registri and otherwise
 * reports an error; the handler then calls goMenu or goHome.
 */
using System;
using System.IO;
using System.Collections.Generic;
using System.Drawing;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using System.Globalization;
using System.IO.Ports;
using System.Net.NetworkInformation;
using Controlli;

using tabNavigator;



namespace Easy_MyAlarm2
{
	public partial class procedura_guidata : Form
	{
        private int cfg_fw_myalarm2 = 2476;
        private int min_fw_bl_myalarm2 = 2470;

        /// <summary>
        /// Copied into MACHINE_ID near the end of the Load handler.
        /// </summary>
        private int MACHINE_ID_MYALARM2 = 19712;

        private int endDay_cal = 1440;

        private System.IO.Ports.SerialPort sPort = new System.IO.Ports.SerialPort();
        /// <summary>
        /// Serial wrapper whose port FormClosed closes if it is still open; it is created with the
        /// form, so it is never null there.
        /// </summary>
        private clsSeriale mCom = new clsSeriale();
        private clsModbus mRtu = new clsModbus();

        private labels keys = new labels();

        private string wkdir = "";

        /// <summary>
        /// Value type, so assigning an element of listaApps to myApp copies codice and name, while
        /// path still refers to the same array; a default instance has codice 0 and null name and
        /// path.
        /// </summary>
        private struct applicazione
        {
            public int codice;  //codice applicazione
            public string name; //nome applicazione (se serve un nome diverso dai bottoni)
            public int[] path; //lista delle pagine relative alla configurazione
        }


        /// <summary>
        /// Passed to conf.initializeTimers in Load: 8 periodic and 2 calendar timers.
        /// </summary>
        int numTimerPeriodici = 8;
        int numTimerCalendari = 2;

        int timer_ring_index = 8;
        int timer_poolPompa_index = 1;
        int timer_poolLuci_index = 8;

        //comandi di simulazione

        const int SIM_CLEAR = 0x40;
        const int SIM_GET = 0x41;
        const int SIM_SET = 0x42;

        private Dictionary<int, string> codiciInternazionali = new Dictionary<int, string>();
        private Dictionary<int, string> statoInternazionali = new Dictionary<int, string>();

        //Offset

        int MSG_DigIn2 = 2;
        int MSG_DigIn3 = 4;
        int MSG_DigIn4 = 6;

        /// <summary>
        /// The offsets are all even and step by 2, up to 62 for MSG_Cont4; the Hours group reuses
        /// 2, 4 and 6 exactly as the DigIn group does.
        /// </summary>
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
        /// <summary>
        /// MSG_CorrStr_myalm2 and MSG_AlbaTramonto_myalm2 share offset 36, so code using either
        /// name reaches the same offset.
        /// </summary>
        int MSG_CorrStr_myalm2 = 36;
        int MSG_AlbaTramonto_myalm2 = 36;
        int MSG_Piscina = 38;


        int MSG_Delta1 = 40;
        int MSG_Delta2 = 42;
        int MSG_Delta3 = 44;
        int MSG_Delta4 = 46;

        /// <summary>
        /// The Leak offsets repeat the Delta values 40 to 46 one for one.
        /// </summary>
        int MSG_Leak1 = 40;
        int MSG_Leak2 = 42;
        int MSG_Leak3 = 44;
        int MSG_Leak4 = 46;

        int MSG_Tot1 = 48;
        int MSG_Cont1 = 50;

        int MSG_Tot2 = 52;
        int MSG_Cont2 = 54;

        int MSG_Tot3 = 56;
        int MSG_Cont3 = 58;

        int MSG_Tot4 = 60;
        int MSG_Cont4 = 62;


        //Code delle condition
        int GROUP_RING = 0x01;
        /// <summary>
        /// The RTC pair is 0x3F and 0x40, and the four LOG_CTRL conditions run consecutively from
        /// 0x44 to 0x47.
        /// </summary>
        int ID_CONDITION_RTC_DAWN_MYALM2 = 0x3F;
        int ID_CONDITION_RTC_DUSK_MYALM2 = 0X40;
        int ID_CONDITION_LOG_CTRL1_MYALM2 = 0X44;
        int ID_CONDITION_LOG_CTRL2_MYALM2 = 0X45;
        int ID_CONDITION_LOG_CTRL3_MYALM2 = 0X46;
        int ID_CONDITION_LOG_CTRL4_MYALM2 = 0X47;

		
		/// <summary>
		/// Table handed to easyTabList in Load before any application is chosen. After the first
		/// two rows it is written as rows of three closed by a lone -1. From the row 10,9,10 on,
		/// each row's middle value repeats the previous row's last value, so the rows chain 9, 10,
		/// 11, 12, 13, 14, 22, 23, 24, 26, 20, 21, 16, 25, 15, 17, 18. Rows led by -1 stand outside
		/// that chain.
		/// </summary>
		private int[] main_path = {-1,0,1,
									1,3,
									-1,1,4,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									11,10,11,
									12,11,12,
									13,12,13,
									14,13,14,
									22,14,22,
									23,22,23,
									24,23,24,
									26,24,26,
									20,26,20,
									21,20,21,
									16,21,16,
									25,16,25,
									15,25,15,
									17,15,17,
									18,17,18,
									-1,6,19,
									-1	};
		
		/// <summary>
		/// Same layout, but the second row is -1,1,1 where main_path has -1,1,4; this chain is the
		/// longest and, after 24, runs 28, 20, 21, 16, 15, 25, 27, 32, 36, 34, 35, 31, 26, 29, 30,
		/// 33, 17, 18.
		/// </summary>
		private int[] path_advanced_myalarm2 = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									11,10,11,
									12,11,12,
									13,12,13,
									14,13,14,
									22,14,22,
									23,22,23,
									24,23,24,
									28,24,28,
									20,28,20,
									21,20,21,
									16,21,16,
                                    15,16,15,
                                    25,15,25,
                                    27,25,27,
                                    32,27,32,
                                    36,32,36,
                                    34,36,34,
                                    35,34,35,
                                    31,35,31,
                                    26,31,26,
                                    29,26,29,
                                    30,29,30,
									33,30,33,
									17,33,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Every non-empty application table starts with the same rows up to -1,6,9 and 10,9,10,
        /// and ends with the rows leading to 17 and 18 plus -1,6,19 and a final -1; only the middle
        /// chain differs. Here it runs 11, 12, 13, 14, 22, 20, 21, 16, 15, 31, 26, 29, 30.
        /// </summary>
        private int[] path_datalogger_myalarm2 = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									11,10,11,
									12,11,12,
									13,12,13,
									14,13,14,
									22,14,22,
									20,22,20,
									21,20,21,
									16,21,16,
                                    15,16,15,
                                    31,15,31,
                                    26,31,26,
                                    29,26,29,
                                    30,29,30,
									17,30,17,
									18,17,18,
									-1,6,19,
									-1	};

        /// <summary>
        /// Chain after 10: 12, 13, 14, 22, 23, 24, 20, 21, 31, 26, 29, 30; it skips 11, as every
        /// table below does.
        /// </summary>
        private int[] path_inputAlarms_myalarm2 = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									12,10,12,
									13,12,13,
									14,13,14,
									22,14,22,
									23,22,23,
									24,23,24,
									20,24,20,
									21,20,21,
									31,21,31,
									26,31,26,
									29,26,29,
									30,29,30,
									17,30,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Shortest non-empty chain: 10, 12, 13, 26, 29, 30, then 17 and 18.
        /// </summary>
        private int[] path_blackout_myalarm2 = {-1,0,1, 1,3,    //start
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									12,10,12,
									13,12,13,
									26,13,26,
									29,26,29,
									30,29,30,
									17,30,17,
									18,17,18,
									-1,6,19,
									-1	};

        /// <summary>
        /// Chain after 13: 14, 23, 24, 16, 25, 20, 21, 36, 26, 29, 30, 31, then 17; here 31 comes
        /// after 30 instead of before 26.
        /// </summary>
        private int[] path_pannelli_myalarm2 = {-1,0,1, 1,3,    //start
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									12,10,12,
									13,12,13,
									14,13,14,
									23,14,23,
									24,23,24,
									16,24,16,
									25,16,25,
									20,25,20,
									21,20,21,
									36,21,36,
									26,36,26,
									29,26,29,
									30,29,30,
									31,30,31,
									17,31,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Chain after 13: 16, 27, 31, 26, 29, 30, then 17 and 18.
        /// </summary>
        private int[] path_controlloPerdite_myalarm2 = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									12,10,12,
									13,12,13,
									16,13,16,
									27,16,27,
									31,27,31,
									26,31,26,
									29,26,29,
									30,29,30,
									17,30,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Chain after 13: 28, 31, 26, 29, 30, then 17 and 18.
        /// </summary>
        private int[] path_contaOre_myalarm2 = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									12,10,12,
									13,12,13,
									28,13,28,
									31,28,31,
									26,31,26,
									29,26,29,
									30,29,30,
									17,30,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Chain after 13: 31, 26, 29, 30, then 17 and 18.
        /// </summary>
        private int[] path_timer_myalarm2 = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									12,10,12,
									13,12,13,
									31,13,31,
									26,31,26,
									29,26,29,
									30,29,30,
									17,30,17,
									18,17,18,
									-1,6,19,
									-1	};

        /// <summary>
        /// Chain after 13: 32, 31, 26, 29, 30, then 17 and 18.
        /// </summary>
        private int[] path_caldaie = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
									12,10,12,
									13,12,13,
									32,13,32,
									31,32,31,
									26,31,26,
									29,26,29,
									30,29,30,
									17,30,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Chain after 13: 22, 31, 29, 30, 26; here 26 comes after 30, just before 17.
        /// </summary>
        private int[] path_antiFurto = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,

                                    -1,4,6,
									-1,6,7,
									-1,7,8,
									-1,6,9,
									10,9,10,
                                    12,10,12,
									13,12,13,
									22,13,22,

                                    31,22,31,
									29,31,29,
									30,29,30,
									26,30,26,

									17,26,17,
									18,17,18,
									-1,6,19,
									-1};




        /// <summary>
        /// Chain after 13: 29, 30, 33, 31, 26, then 17 and 18.
        /// </summary>
        private int[] path_cancelli = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
                                    -1,6,7,
                                    -1,7,8,
                                    -1,6,9,
                                    10,9,10,
                                    12,10,12,
                                    13,12,13,
									29,13,29,
									30,29,30,
                                    33,30,33,

                                    31,33,31,
									26,31,26,
									17,26,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Chain after 13: 37, 31, 29, 30, 26, then 17 and 18.
        /// </summary>
        private int[] path_imbarcazioni = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
                                    -1,6,7,
                                    -1,7,8,
                                    -1,6,9,
                                    10,9,10,
                                    12,10,12,
                                    13,12,13,
									37,13,37,

									31,37,31,
									29,31,29,
                                    30,29,30,
                                    26,30,26,
									17,26,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Chain after 13: 34, 35, 31, 29, 30, 26, then 17 and 18.
        /// </summary>
        private int[] path_pool = {-1,0,1, 1,3,
									-1,1,1,
									-1,0,5,
									-1,4,6,
                                    -1,6,7,
                                    -1,7,8,
                                    -1,6,9,
                                    10,9,10,
                                    12,10,12,
                                    13,12,13,
									34,13,34,
                                    35,34,35,
									31,35,31,
                                    29,31,29,
                                    30,29,30,
                                    26,30,26,
									17,26,17,
									18,17,18,
									-1,6,19,
									-1};

        /// <summary>
        /// Empty tables: the entries registered with these in initApps carry no rows, so choose_App
        /// hands easyTabList an empty array for them.
        /// </summary>
        private int[] path_vending = {};
        private int[] path_gps = {};


        /// <summary>
        /// Holds 32 slots, although initApps fills only indexes 0 to 14; the rest keep the struct
        /// defaults.
        /// </summary>
        applicazione[] listaApps = new applicazione[32];
        /// <summary>
        /// Copy of the chosen entry; it holds the struct defaults until choose_App finds a match.
        /// </summary>
        applicazione myApp = new applicazione();


        /// <summary>
        /// Starts the splash thread first, so the splash can show while settings load and
        /// InitializeComponent runs.
        /// </summary>
        public procedura_guidata()
        {

            Thread t = new Thread(StartSplash);
            t.Start();


            // Settings file path: Documents\Dratefen\Easy_MyAlarm2\Easy_MyAlarm2.ini.
            inifile = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal);
            inifile = System.IO.Path.Combine(inifile, "Dratefen");
            inifile = System.IO.Path.Combine(inifile, "Easy_MyAlarm2");
            inifile = System.IO.Path.Combine(inifile, "Easy_MyAlarm2.ini");

            // Empty string when the key is missing from the settings file.
            wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "");

            try
            {
                // A missing key yields "en". The culture is set before InitializeComponent, so the
                // localized resources it loads follow this UI culture.
                cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en");
                Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult);
                Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult);
            }
            catch (Exception)
            {
                // CreateSpecificCulture throws for a culture name it does not recognize; cult is
                // then reset to "en", so the later uses of cult (help, XML lists, default file
                // names) receive a valid name.
                cult = "en";
                Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult);
                Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult);
            }


            InitializeComponent();


            // User painting with optimized double buffering, all done in WM_PAINT, reduces flicker
            // on redraw.
            SetStyle(
                ControlStyles.UserPaint |
                ControlStyles.AllPaintingInWmPaint|

                ControlStyles.EnableNotifyMessage |
                ControlStyles.OptimizedDoubleBuffer, true);
                 
            // Applies the new style bits to the window that InitializeComponent has already
            // created.
            UpdateStyles();

        }

        #region * * * * * * * * SPLASH * * * * * *
        /// <summary>
        /// Runs on the worker thread started by the constructor. Application.Run gives the splash
        /// its own message loop, so it keeps painting while the UI thread is busy. The form is kept
        /// in the static splash field that CloseSplash reads.
        /// </summary>
        public static void StartSplash()
        {
            splash = new SplashScreen(splashRefresh);
            Application.Run(splash);

        }

        // close splashscreen when the initialization ends
        private void CloseSplash()
        {
            // Returns early when splash is null, for example after an earlier close.
            if (splash == null) return;
            try
            {
                // Invoke runs KillMe on the splash's own thread, which owns its window; clearing
                // the field makes a second call return early.
                splash.Invoke(new EventHandler(splash.KillMe));
                splash.Dispose();
                splash = null;
            }
            catch (System.Exception)
            {
                // If Invoke throws, the splash is still disposed and the field cleared.
                splash.Dispose();
                splash = null;
            }
        }
        #endregion




		void procedura_guidata_Load(object sender, EventArgs e)
		{
            Version v = Assembly.GetExecutingAssembly().GetName().Version; ;
            // Minor and Build are joined with no separator: version 2.1.7 shows "VER 2.17".
            Label_version.Text = string.Format("VER {0}.{1}{2}", v.Major, v.Minor, v.Build); 

            txtStato.Text = Properties.Resources.StNonConnesso;


            // Parameter XML in the default folder beside the executable; it is passed below to
            // buildLogVarList, buildCommandList and buildActionList together with the culture.
            xmlParams = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), Path.Combine("default", "parametriMYALARM2.xml"));

            // Must run before any button handler, since choose_App searches listaApps.
            initApps();


            my_path = new easyTabList(main_path);

            int j = 0;

            // Moves every page out of Tab into tabs in designer order. Taking index 0 each time
            // works because the remaining pages shift down after RemoveAt, so tabs[n] is the n-th
            // original page.
            tabs = new TabPage[Tab.TabCount];

            while (Tab.TabCount > 0)
            {
                tabs[j] = Tab.TabPages[0];
                Tab.TabPages.RemoveAt(0);
                ++j;
            }


            // Only page 0 is shown; stato is the index into tabs of the visible page and is also
            // passed to showHelp. Back is disabled on the first page.
            stato = 0;
            Tab.TabPages.Add(tabs[stato]);
            Tab.TabPages[0].Text = "";
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = true;
            ButtonHome.Enabled = true;

            // conf takes the form, so it is created after InitializeComponent and before the grid
            // builders below that use it.
            conf = new clsConfiguration(this);


            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);

            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);


            conf.initializeTimers(numTimerPeriodici, numTimerCalendari);

            conf.buildDataGridViewTimer(ref dataGridViewTimers);


            international_country_Riempi();
            international_code_Riempi();

            PopolaComboBoxNazioneNumero();

            // Log variables, commands and actions all come from xmlParams in the current culture;
            // each list is built just before the controls that show it are filled.
            conf.buildLogVarList(dataGridViewLogVariabili, xmlParams, cult);

            conf.buildCommandList(xmlParams, cult);
            fillComboComandi();

            conf.buildActionList(xmlParams, cult);
            fillActions();

            MACHINE_ID = MACHINE_ID_MYALARM2;

            my_path = new easyTabList(main_path);

            // Caps every alarm text box at 103 characters.
            this.setLengthSms(103);




            // The splash closes only after all of the setup above has finished.
            CloseSplash();
		}



        #region * * * * EVENTI * * * *


        void procedura_guidata_FormClosed(object sender, FormClosedEventArgs e)
        {
            try
            {
                // Any exception from checking or closing the port is swallowed, so shutdown
                // continues.
                if (mCom.Serial_isOpen()) mCom.Serial_Close();
            }
            catch (Exception)
            {

            }
        }


        void procedura_guidata_FormClosing(object sender, FormClosingEventArgs e)
        {
            // Cancelling the event keeps the form open when the user declines the confirmation.
            if (!EasyUtil.visualizzaConfermaMsg(Properties.Resources.ConfermaChiusura, this))
            {
                e.Cancel = true;
                return;
            }

        }


        #endregion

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

            textBoxDigIn1TestoAl.MaxLength = len;
            textBoxDigIn2TestoAl.MaxLength = len;
            textBoxDigIn3TestoAl.MaxLength = len;
            textBoxDigIn4TestoAl.MaxLength = len;

            textBoxCont1TestoAl.MaxLength = len;
            textBoxCont2TestoAl.MaxLength = len;
            textBoxCont3TestoAl.MaxLength = len;
            textBoxCont4TestoAl.MaxLength = len;
            textBoxTot1TestoAl.MaxLength = len;
            textBoxTot2TestoAl.MaxLength = len;
            textBoxTot3TestoAl.MaxLength = len;
            textBoxTot4TestoAl.MaxLength = len;
            textBoxDelta1TestoAl.MaxLength = len;
            textBoxDelta2TestoAl.MaxLength = len;
            textBoxDelta3TestoAl.MaxLength = len;
            textBoxDelta4TestoAl.MaxLength = len;

            textBoxBlackoutTestoAl.MaxLength = len;
            textBoxRientroBlackoutTestoAl.MaxLength = len;

            textBoxLeak1Testo.MaxLength = len;
            textBoxLeak2Testo.MaxLength = len;
            textBoxLeak3Testo.MaxLength = len;
            textBoxLeak4Testo.MaxLength = len;

            textBoxHours1TestoAl.MaxLength = len;
            textBoxHours2TestoAl.MaxLength = len;
            textBoxHours3TestoAl.MaxLength = len;
            textBoxHours4TestoAl.MaxLength = len;

            textBoxCorrStrTesto.MaxLength = len;
        }

		
		public void EasySetupInit()
		{
            // Leaves the menu strip with only the File item.
            MenuStrip.Items.Clear();
            MenuStrip.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.FileToolStripMenuItem1});
		}

        #region * * * * * menu * * * * * 

        void LinguaToolStripMenuItem1_Click(object sender, EventArgs e)
        {
            cambiaLingua(true);
        }

        private void cambiaLingua(bool b)
        {
            // The picker opens on the current culture.
            frmSelezioneLinguaggio frm = new frmSelezioneLinguaggio(cult);

            if (frm.ShowDialog() == DialogResult.OK)
            {
                // The choice is only written to the settings file. The running thread keeps its
                // culture because the constructor applies the language once; b decides whether the
                // restart notice is shown.
                clsINI.INI_SCRIVI(inifile, keys.sezGenerale, keys.keyLang, frm.cult);
                if (b)
                {
                    EasyUtil.visualizzaMsg(Properties.Resources.avvertimentoRestart, this);
                }
                frm.Close();
            }
        }

        void infoToolStripMenuItem_Click(object sender, EventArgs e)
        {
            EasyUtil.showInfo();
        }

        void ExitToolStripMenuItem_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        void controllaAggiornamentoToolStripMenuItem_Click(object sender, EventArgs e)
        {
            EasyUtil.checkVersione(inifile, this);
        }
        void helpToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // Passes stato, the index of the visible page, along with the culture and the settings
            // path.
            EasyUtil.showHelp(cult, stato, this, inifile);
        }


        #endregion


        /// <summary>
        /// Linear search over all 32 slots, where the first matching codice wins. On a match it
        /// sets myApp, rebuilds my_path from that entry's table, points default_conf at a file in
        /// the default folder and reloads registri. With no match it shows fatalError and returns
        /// false, and leaves those fields unchanged.
        /// </summary>
        private bool choose_App(int code)
        {
            for (int i = 0; i < listaApps.Length; ++i)
            {

                // A code of 0 would match slot 15, the first slot left at the defaults.
                if (listaApps[i].codice == code)
                {
                    myApp = listaApps[i];
                    my_path = new easyTabList(myApp.path);
                    default_conf = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default");
                    // The name is default.<name>_<culture> with no extension; with culture "en" it
                    // ends in _en.
                    default_conf = Path.Combine(default_conf, "default." + myApp.name + "_" + cult);

                    string defaultControlli = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default");
                    string defaultRegModbus = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default");

                    defaultControlli = Path.Combine(defaultControlli, "controlli_myalarm2.csv");
                    defaultRegModbus = Path.Combine(defaultRegModbus, "reg_modbus_myalarm2.csv");

                    // Rebuilt on every successful choice from the same two CSV files.
                    registri = new modRegList(defaultControlli, defaultRegModbus);

                    return true;
                }
            }
            EasyUtil.visualizzaMsgErrore(Properties.Resources.fatalError, this, null);
            return false;
        }

        /// <summary>
        /// Recreates listaApps, so each call drops earlier entries. Each single-purpose code is bit
        /// 16 (0x10000) plus one distinct low bit, while 0x1FFFF sets all sixteen low bits.
        /// </summary>
        public void initApps()
        {
            listaApps = new applicazione[32];
            
            addApps(0, 0x1FFFF, "advanced_myAlarm2", path_advanced_myalarm2);
            addApps(1, 0x10001, "datalogger_myAlarm2", path_datalogger_myalarm2);
            addApps(2, 0x10004, "inputAlarms_myAlarm2", path_inputAlarms_myalarm2);
            addApps(3, 0x10008, "blackout_myAlarm2", path_blackout_myalarm2);
            addApps(4, 0x10010, "solar_myAlarm2", path_pannelli_myalarm2);
            addApps(5, 0x10020, "leak_myAlarm2", path_controlloPerdite_myalarm2);
            addApps(6, 0x10040, "hourCount_myAlarm2", path_contaOre_myalarm2);
            addApps(7, 0x10100, "vending_myAlarm2", path_vending);
            addApps(8, 0x10400, "antitheft_myAlarm2", path_antiFurto);
            addApps(9, 0x10080, "gates_myAlarm2", path_cancelli);
            addApps(10, 0x10200, "boat_myAlarm2", path_imbarcazioni);
            addApps(11, 0x10800, "boiler_myAlarm2", path_caldaie);
            addApps(12, 0x11000, "timer_myAlarm2", path_timer_myalarm2);
            addApps(13, 0x12000, "gps_myAlarm2", path_gps);
            addApps(14, 0x14000, "pool_myAlarm2", path_pool);
            
        }


        /// <summary>
        /// Overwrites the slot at index. An index of 32 or more throws IndexOutOfRangeException,
        /// and if two slots hold the same code, choose_App picks the lower index.
        /// </summary>
        public void addApps(int index, int code, String str, int[] path)
        {
            applicazione a;
            a.codice = code;
            a.name = str;
            a.path = path;
            listaApps[index] = a;

        }

        #region * * * * * * BUTTON MYALARM * * * * * *

        private void ButtonCancelli_myalarm2_Click(object sender, EventArgs e)
        {
            // code is a shared field set before choose_App runs; every button handler below
            // follows this pattern and differs only in the value.
            code = 0x10080;

            if (choose_App(code))
            {
                // goMenu on a match; goHome after choose_App's error message otherwise.
                goMenu();
            }
            else
            {
                goHome();
            }
        }

        private void ButtonSolare_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10010;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonBlackout_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10008;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }

        private void ButtonDatalogger_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10001;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonAntifurto_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10400;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }

        }
        private void ButtonIngressoAnalogico_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10004;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonVending_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10100;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonTimer_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x11000;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonControlloBarche_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10200;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonAvanzata_myalarm2_Click(object sender, EventArgs e)
        {
            // 0x1FFFF selects the entry in slot 0.
            code = 0x1FFFF;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonLeak_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10020;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonContaore_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10040;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonCaldaie_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x10800;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonGPS_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x12000;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonPool_myalarm2_Click(object sender, EventArgs e)
        {
            code = 0x14000;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        #endregion




        /// <summary>
        /// These handlers pass the codes 8, 4, 1, 16, 2, 32, 64, 65535, 4096 and 61898 to the same
        /// choose_App search over the codes registered by initApps; a code with no matching entry
        /// ends in the error message and goHome.
        /// </summary>
        private void ButtonBlackout_zgprs2_Click(object sender, EventArgs e)
        {
            code = 8;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }

        private void ButtonIngressi_zgprs2_Click(object sender, EventArgs e)
        {
            code = 4;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }

        }


        private void ButtonDatalogger_zgprs2_Click(object sender, EventArgs e)
        {
            code = 1;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }

        private void ButtonSolare_zgprs2_Click(object sender, EventArgs e)
        {
            code = 16;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }
        private void ButtonDataloggerAdv_zgprs2_Click(object sender, EventArgs e)
        {
            code = 2;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }

        private void ButtonPerdite_zgprs2_Click(object sender, EventArgs e)
        {
            code = 32;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }

        private void ButtonContaore_zgprs2_Click(object sender, EventArgs e)
        {
            code = 64;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }

        private void ButtonAvanzata_zgprs2_Click(object sender, EventArgs e)
        {
            code = 65535;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }    
        }

        private void ButtonTimer_zgprs2_Click(object sender, EventArgs e)
        {
            code = 4096;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
                goHome();
            }
        }


        private void ButtonDebug_zgprs2_Click(object sender, EventArgs e)
        {
            code = 61898;
            if (choose_App(code))
            {
                goMenu();
            }
            else
            {
				goHome();
			}
        }

        /// <summary>
        /// Shows a success dialog (type 1) or an error dialog (type 0) with errMessage appended,
        /// and returns the load result.
        /// </summary>
        private bool readConf(string filename)
        {
            if (readConfigurazioneXml(filename))
            {
                FormVisualizzaMessaggio frm = new FormVisualizzaMessaggio(1, Properties.Resources.okLoad, this.Location, this.Size);
                frm.ShowDialog();
                return true;
            }
            else
            {
                FormVisualizzaMessaggio frm = new FormVisualizzaMessaggio(0, Properties.Resources.errLoad + Environment.NewLine + errMessage, this.Location, this.Size);
                frm.ShowDialog();
                return false;
            }
        }

        /// <summary>
        /// Silent on success; only a failed load is reported, with errDefLoad followed by
        /// errMessage.
        /// </summary>
        private void readDefault(string filename)
        {
            if (!this.readConfigurazioneXml(filename))
            {
                FormVisualizzaMessaggio frm = new FormVisualizzaMessaggio(0, Properties.Resources.errDefLoad + Environment.NewLine + errMessage, this.Location, this.Size);
                frm.ShowDialog();
            }
        }
	}
}
