Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.btnIndietro = New Button()
        Me.btnAvanti = New Button()
        Me.TimerRA = New Timer(components)
        Me.MenuStrip1 = New MenuStrip()
        Me.FileToolStripMenuItem1 = New ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New ToolStripMenuItem()
        Me.FileToolStripMenuItem = New ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New ToolStripMenuItem()
        Me.Label38 = New Label()
        Me.Label39 = New Label()
        Me.txtStato = New TextBox()
        Me.ButtonHome = New Button()
        Me.NumericUpDown16 = New NumericUpDown()
        Me.Label49 = New Label()
        Me.NumericUpDown17 = New NumericUpDown()
        Me.Label50 = New Label()
        Me.NumericUpDown18 = New NumericUpDown()
        Me.Label51 = New Label()
        Me.NumericUpDown19 = New NumericUpDown()
        Me.Label52 = New Label()
        Me.Label14 = New Label()
        Me.NumericUpDown23 = New NumericUpDown()
        Me.ComboBox1 = New ComboBox()
        Me.Label41 = New Label()
        Me.Label43 = New Label()
        Me.ComboBox2 = New ComboBox()
        Me.Label55 = New Label()
        Me.Label57 = New Label()
        Me.Label58 = New Label()
        Me.TextBox18 = New TextBox()
        Me.NumericUpDown24 = New NumericUpDown()
        Me.Label60 = New Label()
        Me.Label87 = New Label()
        Me.TextBox19 = New TextBox()
        Me.NumericUpDown25 = New NumericUpDown()
        Me.Label130 = New Label()
        Me.TextBox20 = New TextBox()
        Me.NumericUpDown26 = New NumericUpDown()
        Me.TextBox21 = New TextBox()
        Me.Label131 = New Label()
        Me.NumericUpDown27 = New NumericUpDown()
        Me.Label147 = New Label()
        Me.Label149 = New Label()
        Me.NumericUpDown28 = New NumericUpDown()
        Me.ComboBox3 = New ComboBox()
        Me.Label150 = New Label()
        Me.Label200 = New Label()
        Me.ComboBox4 = New ComboBox()
        Me.Label201 = New Label()
        Me.Label202 = New Label()
        Me.Label203 = New Label()
        Me.TextBox22 = New TextBox()
        Me.NumericUpDown29 = New NumericUpDown()
        Me.Label204 = New Label()
        Me.Label205 = New Label()
        Me.TextBox23 = New TextBox()
        Me.NumericUpDown30 = New NumericUpDown()
        Me.Label206 = New Label()
        Me.TextBox24 = New TextBox()
        Me.NumericUpDown31 = New NumericUpDown()
        Me.TextBox25 = New TextBox()
        Me.Label207 = New Label()
        Me.NumericUpDown32 = New NumericUpDown()
        Me.Label208 = New Label()
        Me.ComboBox5 = New ComboBox()
        Me.Label68 = New Label()
        Me.Label81 = New Label()
        Me.Label92 = New Label()
        Me.Label98 = New Label()
        Me.NumericUpDown1 = New NumericUpDown()
        Me.Label108 = New Label()
        Me.NumericUpDown2 = New NumericUpDown()
        Me.TextBox1 = New TextBox()
        Me.NumericUpDown3 = New NumericUpDown()
        Me.TextBox2 = New TextBox()
        Me.Label114 = New Label()
        Me.NumericUpDown4 = New NumericUpDown()
        Me.Label117 = New Label()
        Me.NumericUpDown22 = New NumericUpDown()
        Me.NumericUpDown33 = New NumericUpDown()
        Me.NumericUpDown34 = New NumericUpDown()
        Me.cmbFunzionamento = New ComboBox()
        Me.ComboBoxTipoMSSL = New ComboBox()
        Me.lblModoFunzionamento = New Label()
        Me.NumericUpDown35 = New NumericUpDown()
        Me.Label89 = New Label()
        Me.Label133 = New Label()
        Me.ComboBox6 = New ComboBox()
        Me.Label134 = New Label()
        Me.Label135 = New Label()
        Me.Label137 = New Label()
        Me.Label138 = New Label()
        Me.TimerDwn = New Timer(components)
        Me.TimerTest = New Timer(components)
        Me.Tab = New DratefenTabControl()
        Me.TabPage35 = New DratefenTabPage()
        Me.Label40 = New Label()
        Me.Label99 = New Label()
        Me.btnStartTest = New Button()
        Me.btnStartConfigurazione = New Button()
        Me.Label45 = New Label()
        Me.Label124 = New Label()
        Me.Label_version = New Label()
        Me.TabPage30 = New DratefenTabPage()
        Me.Label71 = New Label()
        Me.btnUpdateFirmware = New Button()
        Me.Label103 = New Label()
        Me.Label193 = New Label()
        Me.Label104 = New Label()
        Me.Label102 = New Label()
        Me.Label33 = New Label()
        Me.Label13 = New Label()
        Me.btnOffline = New Button()
        Me.btnRicercaAut = New Button()
        Me.TabPage31 = New DratefenTabPage()
        Me.Label107 = New Label()
        Me.Label106 = New Label()
        Me.btnStopRicAut = New Button()
        Me.pBarRicercaAut = New ProgressBar()
        Me.TabPage2 = New DratefenTabPage()
        Me.TabPage3 = New DratefenTabPage()
        Me.cmbTCPmode1 = New ComboBox()
        Me.TabPage4 = New DratefenTabPage()
        Me.DratefenGroupBox3 = New DratefenGroupBox()
        Me.num485addr2 = New NumericUpDown()
        Me.Label16 = New Label()
        Me.Label79 = New Label()
        Me.cmb485stopBits2 = New ComboBox()
        Me.Label80 = New Label()
        Me.cmb485parity2 = New ComboBox()
        Me.Label82 = New Label()
        Me.cmb485baud2 = New ComboBox()
        Me.num485tmo2 = New NumericUpDown()
        Me.Label83 = New Label()
        Me.gb4851 = New DratefenGroupBox()
        Me.num485addr1 = New NumericUpDown()
        Me.Label69 = New Label()
        Me.Label11 = New Label()
        Me.cmb485stopBits1 = New ComboBox()
        Me.Label3 = New Label()
        Me.cmb485parity1 = New ComboBox()
        Me.Label2 = New Label()
        Me.cmb485baud1 = New ComboBox()
        Me.num485tmo1 = New NumericUpDown()
        Me.Label10 = New Label()
        Me.Label4 = New Label()
        Me.TabPage26 = New DratefenTabPage()
        Me.pBar1 = New ProgressBar()
        Me.Btn_InviaCfg = New Button()
        Me.Label46 = New Label()
        Me.Label94 = New Label()
        Me.ButtonTornaMenuCfg = New Button()
        Me.Label44 = New Label()
        Me.Label42 = New Label()
        Me.btnSaveCfgFile = New Button()
        Me.TabPage27 = New DratefenTabPage()
        Me.Label125 = New Label()
        Me.Label36 = New Label()
        Me.Label6 = New Label()
        Me.btnModCfg = New Button()
        Me.btnNuovaCfg = New Button()
        Me.btnTestCfg = New Button()
        Me.TabPage28 = New DratefenTabPage()
        Me.Label100 = New Label()
        Me.Label35 = New Label()
        Me.Label34 = New Label()
        Me.pBar2 = New ProgressBar()
        Me.btnLoadStrum = New Button()
        Me.btnLoadFile = New Button()
        Me.TabPage29 = New DratefenTabPage()
        Me.Label37 = New Label()
        Me.Label101 = New Label()
        Me.Label5 = New Label()
        Me.pBar3 = New ProgressBar()
        Me.btnSendStrum = New Button()
        Me.btnChangeCfg = New Button()
        Me.TabPage33 = New DratefenTabPage()
        Me.btnTestOut2 = New Button()
        Me.btnTestOut1 = New Button()
        Me.txtFlagOutFail = New TextBox()
        Me.lblTestOut1 = New Label()
        Me.txtFlagAin2UnderScale = New TextBox()
        Me.Label160 = New Label()
        Me.txtFlagAin2OverScale = New TextBox()
        Me.Label161 = New Label()
        Me.txtFlagAin1UnderScale = New TextBox()
        Me.Label159 = New Label()
        Me.txtFlagAin1OverScale = New TextBox()
        Me.Label158 = New Label()
        Me.lblTestOut3 = New Label()
        Me.lblTestOut2 = New Label()
        Me.btnTestCnt4 = New Button()
        Me.numTestCnt4 = New NumericUpDown()
        Me.btnTestTot4 = New Button()
        Me.lblTestIn7 = New Label()
        Me.numTestTot4 = New NumericUpDown()
        Me.txtTestDin4 = New TextBox()
        Me.txtTestCnt4 = New TextBox()
        Me.txtTestTot4 = New TextBox()
        Me.btnTestCnt3 = New Button()
        Me.numTestCnt3 = New NumericUpDown()
        Me.btnTestTot3 = New Button()
        Me.lblTestIn6 = New Label()
        Me.numTestTot3 = New NumericUpDown()
        Me.txtTestDin3 = New TextBox()
        Me.txtTestCnt3 = New TextBox()
        Me.txtTestTot3 = New TextBox()
        Me.btnTestCnt2 = New Button()
        Me.numTestCnt2 = New NumericUpDown()
        Me.btnTestTot2 = New Button()
        Me.lblTestIn5 = New Label()
        Me.numTestTot2 = New NumericUpDown()
        Me.txtTestDin2 = New TextBox()
        Me.txtTestCnt2 = New TextBox()
        Me.txtTestTot2 = New TextBox()
        Me.btnTestCnt1 = New Button()
        Me.numTestCnt1 = New NumericUpDown()
        Me.btnTestTot1 = New Button()
        Me.lblTestIn4 = New Label()
        Me.numTestTot1 = New NumericUpDown()
        Me.lblTestIn1 = New Label()
        Me.lblTestIn3 = New Label()
        Me.txtTestOut1 = New TextBox()
        Me.txtTestOut2 = New TextBox()
        Me.txtTestDin1 = New TextBox()
        Me.txtTestCnt1 = New TextBox()
        Me.txtTestTot1 = New TextBox()
        Me.txtTestAnaEng2 = New TextBox()
        Me.txtTestAnaEng1 = New TextBox()
        Me.txtTestAna2 = New TextBox()
        Me.txtTestAna1 = New TextBox()
        Me.lblTestIn2 = New Label()
        Me.Label144 = New Label()
        Me.Label146 = New Label()
        Me.Label126 = New Label()
        Me.lblTestAin2 = New Label()
        Me.Label119 = New Label()
        Me.lblTestAin1 = New Label()
        Me.Label113 = New Label()
        Me.pBarTest = New ProgressBar()
        Me.TabPage6 = New DratefenTabPage()
        Me.stopUpdate = New Button()
        Me.barUpdate = New ProgressBar()
        Me.lblFwCode = New Label()
        Me.txtFwCode = New TextBox()
        Me.Label326 = New Label()
        Me.Label325 = New Label()
        Me.txtFWVersion = New TextBox()
        Me.Label324 = New Label()
        Me.Label323 = New Label()
        Me.btnSendUpdateFw = New Button()
        Me.btnSelectFWUpdate = New Button()
        Me.DratefenTabPage1 = New DratefenTabPage()
        Me.gbAna2 = New DratefenGroupBox()
        Me.cmbAna2Tipo = New ComboBox()
        Me.numAna2scalaEngFine = New NumericUpDown()
        Me.Label109 = New Label()
        Me.Label111 = New Label()
        Me.numAna2scalaFine = New NumericUpDown()
        Me.numAna2scalaEngInizio = New NumericUpDown()
        Me.Label115 = New Label()
        Me.Label116 = New Label()
        Me.numAna2scalaInizio = New NumericUpDown()
        Me.lblAna2ScalaFine = New Label()
        Me.lblAna2ScalaInizio = New Label()
        Me.Label120 = New Label()
        Me.gbAna1 = New DratefenGroupBox()
        Me.cmbAna1Tipo = New ComboBox()
        Me.numAna1scalaEngFine = New NumericUpDown()
        Me.Label93 = New Label()
        Me.Label110 = New Label()
        Me.numAna1scalaFine = New NumericUpDown()
        Me.numAna1scalaEngInizio = New NumericUpDown()
        Me.Label112 = New Label()
        Me.Label95 = New Label()
        Me.numAna1scalaInizio = New NumericUpDown()
        Me.lblAna1ScalaFine = New Label()
        Me.lblAna1ScalaInizio = New Label()
        Me.Label105 = New Label()
        Me.numAnaTc = New NumericUpDown()
        Me.Label88 = New Label()
        Me.Label86 = New Label()
        Me.DratefenTabPage2 = New DratefenTabPage()
        Me.cmbDigTipo = New ComboBox()
        Me.gbDig4 = New DratefenGroupBox()
        Me.numDig4filter = New NumericUpDown()
        Me.Label123 = New Label()
        Me.gbDig3 = New DratefenGroupBox()
        Me.numDig3filter = New NumericUpDown()
        Me.Label121 = New Label()
        Me.Label97 = New Label()
        Me.gbDig2 = New DratefenGroupBox()
        Me.numDig2filter = New NumericUpDown()
        Me.Label118 = New Label()
        Me.gbDig1 = New DratefenGroupBox()
        Me.numDig1filter = New NumericUpDown()
        Me.Label96 = New Label()
        Me.Label139 = New Label()
        Me.DratefenTabPage3 = New DratefenTabPage()
        Me.cmbOut2Fail = New ComboBox()
        Me.Label132 = New Label()
        Me.cmbOut1Fail = New ComboBox()
        Me.Label129 = New Label()
        Me.cmbOutFail = New ComboBox()
        Me.numOutFail = New NumericUpDown()
        Me.Label127 = New Label()
        Me.Label59 = New Label()
        Me.Label128 = New Label()
        Me.DratefenTabPage4 = New DratefenTabPage()
        Me.Label85 = New Label()
        Me.btnSelZ4DI2AI2DO = New Button()
        Me.btnSelZE4DI2AI2DO = New Button()
        Me.btnSelZE2AI = New Button()
        Me.Label66 = New Label()
        Me.TabPage13 = New DratefenTabPage()
        Me.TextBox5 = New TextBox()
        Me.Label17 = New Label()
        Me.TextBox6 = New TextBox()
        Me.Label18 = New Label()
        Me.Label19 = New Label()
        Me.Button3 = New Button()
        Me.Button4 = New Button()
        Me.Button5 = New Button()
        Me.TextBox7 = New TextBox()
        Me.Button6 = New Button()
        Me.Button7 = New Button()
        Me.NumericUpDown5 = New NumericUpDown()
        Me.Label20 = New Label()
        Me.Label21 = New Label()
        Me.ComboBox13 = New ComboBox()
        Me.Label22 = New Label()
        Me.ComboBox14 = New ComboBox()
        Me.ComboBox15 = New ComboBox()
        Me.Label23 = New Label()
        Me.TabPage14 = New DratefenTabPage()
        Me.Label24 = New Label()
        Me.ComboBox16 = New ComboBox()
        Me.Label25 = New Label()
        Me.TabPage15 = New DratefenTabPage()
        Me.GroupBox17 = New DratefenGroupBox()
        Me.RichTextBox38 = New RichTextBox()
        Me.NumericUpDown6 = New NumericUpDown()
        Me.Label26 = New Label()
        Me.NumericUpDown7 = New NumericUpDown()
        Me.PictureBox5 = New PictureBox()
        Me.GroupBox18 = New DratefenGroupBox()
        Me.RichTextBox39 = New RichTextBox()
        Me.NumericUpDown8 = New NumericUpDown()
        Me.Label27 = New Label()
        Me.NumericUpDown9 = New NumericUpDown()
        Me.PictureBox6 = New PictureBox()
        Me.Label28 = New Label()
        Me.TabPage16 = New DratefenTabPage()
        Me.Label29 = New Label()
        Me.GroupBox19 = New DratefenGroupBox()
        Me.TextBox8 = New TextBox()
        Me.PictureBox7 = New PictureBox()
        Me.RichTextBox40 = New RichTextBox()
        Me.RichTextBox41 = New RichTextBox()
        Me.NumericUpDown10 = New NumericUpDown()
        Me.Label30 = New Label()
        Me.TabPage17 = New DratefenTabPage()
        Me.RichTextBox42 = New RichTextBox()
        Me.RichTextBox43 = New RichTextBox()
        Me.RichTextBox44 = New RichTextBox()
        Me.TrackBar1 = New DratefenTrackBar()
        Me.RichTextBox45 = New RichTextBox()
        Me.ComboBox17 = New ComboBox()
        Me.Label31 = New Label()
        Me.TabPage18 = New DratefenTabPage()
        Me.GroupBox20 = New DratefenGroupBox()
        Me.RichTextBox46 = New RichTextBox()
        Me.ComboBox18 = New ComboBox()
        Me.GroupBox21 = New DratefenGroupBox()
        Me.ComboBox19 = New ComboBox()
        Me.RichTextBox47 = New RichTextBox()
        Me.TextBox9 = New TextBox()
        Me.PictureBox8 = New PictureBox()
        Me.RichTextBox48 = New RichTextBox()
        Me.RichTextBox49 = New RichTextBox()
        Me.TabPage19 = New DratefenTabPage()
        Me.GroupBox22 = New DratefenGroupBox()
        Me.ComboBox20 = New ComboBox()
        Me.RichTextBox50 = New RichTextBox()
        Me.RichTextBox51 = New RichTextBox()
        Me.TabPage20 = New DratefenTabPage()
        Me.GroupBox23 = New DratefenGroupBox()
        Me.RichTextBox52 = New RichTextBox()
        Me.ComboBox21 = New ComboBox()
        Me.RichTextBox53 = New RichTextBox()
        Me.RichTextBox54 = New RichTextBox()
        Me.GroupBox24 = New DratefenGroupBox()
        Me.RichTextBox55 = New RichTextBox()
        Me.RichTextBox56 = New RichTextBox()
        Me.RichTextBox57 = New RichTextBox()
        Me.TextBox10 = New TextBox()
        Me.TrackBar2 = New DratefenTrackBar()
        Me.TabPage21 = New DratefenTabPage()
        Me.GroupBox25 = New DratefenGroupBox()
        Me.ComboBox22 = New ComboBox()
        Me.RichTextBox58 = New RichTextBox()
        Me.GroupBox26 = New DratefenGroupBox()
        Me.ComboBox23 = New ComboBox()
        Me.RichTextBox59 = New RichTextBox()
        Me.RichTextBox60 = New RichTextBox()
        Me.TabPage22 = New DratefenTabPage()
        Me.RichTextBox61 = New RichTextBox()
        Me.Label32 = New Label()
        Me.TextBox11 = New TextBox()
        Me.GroupBox27 = New DratefenGroupBox()
        Me.ComboBox24 = New ComboBox()
        Me.RichTextBox62 = New RichTextBox()
        Me.RichTextBox63 = New RichTextBox()
        Me.TextBox12 = New TextBox()
        Me.RichTextBox64 = New RichTextBox()
        Me.NumericUpDown11 = New NumericUpDown()
        Me.GroupBox28 = New DratefenGroupBox()
        Me.ComboBox25 = New ComboBox()
        Me.RichTextBox65 = New RichTextBox()
        Me.RichTextBox66 = New RichTextBox()
        Me.TextBox13 = New TextBox()
        Me.RichTextBox67 = New RichTextBox()
        Me.NumericUpDown12 = New NumericUpDown()
        Me.RichTextBox68 = New RichTextBox()
        Me.TabPage23 = New DratefenTabPage()
        Me.GroupBox29 = New DratefenGroupBox()
        Me.ComboBox26 = New ComboBox()
        Me.RichTextBox69 = New RichTextBox()
        Me.GroupBox30 = New DratefenGroupBox()
        Me.NumericUpDown13 = New NumericUpDown()
        Me.RichTextBox70 = New RichTextBox()
        Me.GroupBox31 = New DratefenGroupBox()
        Me.NumericUpDown14 = New NumericUpDown()
        Me.RichTextBox71 = New RichTextBox()
        Me.GroupBox32 = New DratefenGroupBox()
        Me.ComboBox27 = New ComboBox()
        Me.RichTextBox72 = New RichTextBox()
        Me.GroupBox33 = New DratefenGroupBox()
        Me.ComboBox28 = New ComboBox()
        Me.RichTextBox73 = New RichTextBox()
        Me.RichTextBox74 = New RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.NumericUpDown16, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown33, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown34, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown35, ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.DratefenGroupBox3.SuspendLayout()
        CType(Me.num485addr2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num485tmo2, ComponentModel.ISupportInitialize).BeginInit()
        Me.gb4851.SuspendLayout()
        CType(Me.num485addr1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num485tmo1, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage26.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        CType(Me.numTestCnt4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestCnt3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestCnt2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestCnt1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTestTot1, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.DratefenTabPage1.SuspendLayout()
        Me.gbAna2.SuspendLayout()
        CType(Me.numAna2scalaEngFine, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna2scalaFine, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna2scalaEngInizio, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna2scalaInizio, ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAna1.SuspendLayout()
        CType(Me.numAna1scalaEngFine, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna1scalaFine, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna1scalaEngInizio, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAna1scalaInizio, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAnaTc, ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenTabPage2.SuspendLayout()
        Me.gbDig4.SuspendLayout()
        CType(Me.numDig4filter, ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDig3.SuspendLayout()
        CType(Me.numDig3filter, ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDig2.SuspendLayout()
        CType(Me.numDig2filter, ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDig1.SuspendLayout()
        CType(Me.numDig1filter, ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenTabPage3.SuspendLayout()
        CType(Me.numOutFail, ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenTabPage4.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        CType(Me.NumericUpDown5, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.NumericUpDown6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        CType(Me.NumericUpDown8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.PictureBox7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.TrackBar1, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.PictureBox8, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.TrackBar2, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.NumericUpDown11, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.NumericUpDown12, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        CType(Me.NumericUpDown13, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        CType(Me.NumericUpDown14, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnIndietro
        '
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.BackColor = Color.LightSkyBlue
        Me.btnIndietro.Cursor = Cursors.Hand
        Me.btnIndietro.Image = My.Resources.Resources.indietro3_trasp_ok
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.UseVisualStyleBackColor = False
        '
        'btnAvanti
        '
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.BackColor = Color.LightSkyBlue
        Me.btnAvanti.Cursor = Cursors.Hand
        Me.btnAvanti.Image = My.Resources.Resources.avanti3_trasp_ok
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.UseVisualStyleBackColor = False
        '
        'TimerRA
        '
        Me.TimerRA.Interval = 50
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackColor = Color.SkyBlue
        Me.MenuStrip1.ImageScalingSize = New Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.FileToolStripMenuItem1, Me.LinguaToolStripMenuItem, Me.InformazioniToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        resources.ApplyResources(Me.FileToolStripMenuItem1, "FileToolStripMenuItem1")
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New ToolStripItem() {Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        '
        'ExitToolStripMenuItem
        '
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'FileToolStripMenuItem
        '
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        '
        'EsciToolStripMenuItem
        '
        resources.ApplyResources(Me.EsciToolStripMenuItem, "EsciToolStripMenuItem")
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        '
        'LinguaToolStripMenuItem
        '
        resources.ApplyResources(Me.LinguaToolStripMenuItem, "LinguaToolStripMenuItem")
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        '
        'InformazioniToolStripMenuItem
        '
        resources.ApplyResources(Me.InformazioniToolStripMenuItem, "InformazioniToolStripMenuItem")
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.HelpToolStripMenuItem, Me.ControllaAggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        '
        'HelpToolStripMenuItem
        '
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        '
        'ControllaAggiornamentoToolStripMenuItem
        '
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem, "ControllaAggiornamentoToolStripMenuItem")
        Me.ControllaAggiornamentoToolStripMenuItem.Name = "ControllaAggiornamentoToolStripMenuItem"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = Color.Transparent
        Me.Label38.ForeColor = Color.Black
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = Color.Transparent
        Me.Label39.ForeColor = Color.Black
        Me.Label39.Name = "Label39"
        '
        'txtStato
        '
        resources.ApplyResources(Me.txtStato, "txtStato")
        Me.txtStato.BackColor = Color.LightSkyBlue
        Me.txtStato.BorderStyle = BorderStyle.None
        Me.txtStato.Name = "txtStato"
        Me.txtStato.ReadOnly = True
        '
        'ButtonHome
        '
        resources.ApplyResources(Me.ButtonHome, "ButtonHome")
        Me.ButtonHome.BackColor = Color.LightSkyBlue
        Me.ButtonHome.Cursor = Cursors.Hand
        Me.ButtonHome.Image = My.Resources.Resources.home
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.UseVisualStyleBackColor = False
        '
        'NumericUpDown16
        '
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.BackColor = Color.LightSkyBlue
        Me.NumericUpDown16.DecimalPlaces = 5
        Me.NumericUpDown16.ForeColor = Color.Black
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = Color.White
        Me.Label49.Name = "Label49"
        '
        'NumericUpDown17
        '
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.BackColor = Color.LightSkyBlue
        Me.NumericUpDown17.DecimalPlaces = 5
        Me.NumericUpDown17.ForeColor = Color.Black
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = Color.White
        Me.Label50.Name = "Label50"
        '
        'NumericUpDown18
        '
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.BackColor = Color.LightSkyBlue
        Me.NumericUpDown18.DecimalPlaces = 5
        Me.NumericUpDown18.ForeColor = Color.Black
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = Color.White
        Me.Label51.Name = "Label51"
        '
        'NumericUpDown19
        '
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.BackColor = Color.LightSkyBlue
        Me.NumericUpDown19.DecimalPlaces = 5
        Me.NumericUpDown19.ForeColor = Color.Black
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = Color.White
        Me.Label52.Name = "Label52"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = Color.White
        Me.Label14.Name = "Label14"
        '
        'NumericUpDown23
        '
        resources.ApplyResources(Me.NumericUpDown23, "NumericUpDown23")
        Me.NumericUpDown23.BackColor = Color.LightSkyBlue
        Me.NumericUpDown23.ForeColor = Color.Black
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown23.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox1
        '
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackColor = Color.LightSkyBlue
        Me.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox1.ForeColor = Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = Color.White
        Me.Label41.Name = "Label41"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = Color.White
        Me.Label43.Name = "Label43"
        '
        'ComboBox2
        '
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.BackColor = Color.LightSkyBlue
        Me.ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox2.ForeColor = Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1"), resources.GetString("ComboBox2.Items2"), resources.GetString("ComboBox2.Items3")})
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = Color.White
        Me.Label55.Name = "Label55"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = Color.White
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = Color.White
        Me.Label58.Name = "Label58"
        '
        'TextBox18
        '
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        '
        'NumericUpDown24
        '
        resources.ApplyResources(Me.NumericUpDown24, "NumericUpDown24")
        Me.NumericUpDown24.BackColor = Color.LightSkyBlue
        Me.NumericUpDown24.ForeColor = Color.Black
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown24.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = Color.White
        Me.Label60.Name = "Label60"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = Color.White
        Me.Label87.Name = "Label87"
        '
        'TextBox19
        '
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        '
        'NumericUpDown25
        '
        resources.ApplyResources(Me.NumericUpDown25, "NumericUpDown25")
        Me.NumericUpDown25.BackColor = Color.LightSkyBlue
        Me.NumericUpDown25.ForeColor = Color.Black
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown25.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = Color.White
        Me.Label130.Name = "Label130"
        '
        'TextBox20
        '
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        '
        'NumericUpDown26
        '
        resources.ApplyResources(Me.NumericUpDown26, "NumericUpDown26")
        Me.NumericUpDown26.BackColor = Color.LightSkyBlue
        Me.NumericUpDown26.ForeColor = Color.Black
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'TextBox21
        '
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        '
        'Label131
        '
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = Color.White
        Me.Label131.Name = "Label131"
        '
        'NumericUpDown27
        '
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.BackColor = Color.LightSkyBlue
        Me.NumericUpDown27.ForeColor = Color.Black
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = Color.White
        Me.Label147.Name = "Label147"
        '
        'Label149
        '
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.ForeColor = Color.White
        Me.Label149.Name = "Label149"
        '
        'NumericUpDown28
        '
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.BackColor = Color.LightSkyBlue
        Me.NumericUpDown28.ForeColor = Color.Black
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox3
        '
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.BackColor = Color.LightSkyBlue
        Me.ComboBox3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox3.ForeColor = Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1")})
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = Color.White
        Me.Label150.Name = "Label150"
        '
        'Label200
        '
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.ForeColor = Color.White
        Me.Label200.Name = "Label200"
        '
        'ComboBox4
        '
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.BackColor = Color.LightSkyBlue
        Me.ComboBox4.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox4.ForeColor = Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1"), resources.GetString("ComboBox4.Items2"), resources.GetString("ComboBox4.Items3")})
        Me.ComboBox4.Name = "ComboBox4"
        '
        'Label201
        '
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.ForeColor = Color.White
        Me.Label201.Name = "Label201"
        '
        'Label202
        '
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.ForeColor = Color.White
        Me.Label202.Name = "Label202"
        '
        'Label203
        '
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.ForeColor = Color.White
        Me.Label203.Name = "Label203"
        '
        'TextBox22
        '
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        '
        'NumericUpDown29
        '
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.BackColor = Color.LightSkyBlue
        Me.NumericUpDown29.ForeColor = Color.Black
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label204
        '
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.ForeColor = Color.White
        Me.Label204.Name = "Label204"
        '
        'Label205
        '
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = Color.White
        Me.Label205.Name = "Label205"
        '
        'TextBox23
        '
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        '
        'NumericUpDown30
        '
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.BackColor = Color.LightSkyBlue
        Me.NumericUpDown30.ForeColor = Color.Black
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = Color.White
        Me.Label206.Name = "Label206"
        '
        'TextBox24
        '
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        '
        'NumericUpDown31
        '
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.BackColor = Color.LightSkyBlue
        Me.NumericUpDown31.ForeColor = Color.Black
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'TextBox25
        '
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        '
        'Label207
        '
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = Color.White
        Me.Label207.Name = "Label207"
        '
        'NumericUpDown32
        '
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.BackColor = Color.LightSkyBlue
        Me.NumericUpDown32.ForeColor = Color.Black
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'Label208
        '
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.ForeColor = Color.White
        Me.Label208.Name = "Label208"
        '
        'ComboBox5
        '
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.BackColor = Color.LightSkyBlue
        Me.ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox5.ForeColor = Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3")})
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = Color.White
        Me.Label68.Name = "Label68"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = Color.White
        Me.Label81.Name = "Label81"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = Color.White
        Me.Label92.Name = "Label92"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = Color.White
        Me.Label98.Name = "Label98"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.BackColor = Color.LightSkyBlue
        Me.NumericUpDown1.ForeColor = Color.Black
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = Color.White
        Me.Label108.Name = "Label108"
        '
        'NumericUpDown2
        '
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.BackColor = Color.LightSkyBlue
        Me.NumericUpDown2.ForeColor = Color.Black
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.BackColor = Color.LightSkyBlue
        Me.NumericUpDown3.ForeColor = Color.Black
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = Color.White
        Me.Label114.Name = "Label114"
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.BackColor = Color.LightSkyBlue
        Me.NumericUpDown4.ForeColor = Color.Black
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = Color.White
        Me.Label117.Name = "Label117"
        '
        'NumericUpDown22
        '
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.BackColor = Color.LightSkyBlue
        Me.NumericUpDown22.ForeColor = Color.Black
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown33
        '
        resources.ApplyResources(Me.NumericUpDown33, "NumericUpDown33")
        Me.NumericUpDown33.BackColor = Color.LightSkyBlue
        Me.NumericUpDown33.ForeColor = Color.Black
        Me.NumericUpDown33.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown34
        '
        resources.ApplyResources(Me.NumericUpDown34, "NumericUpDown34")
        Me.NumericUpDown34.BackColor = Color.LightSkyBlue
        Me.NumericUpDown34.ForeColor = Color.Black
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbFunzionamento
        '
        resources.ApplyResources(Me.cmbFunzionamento, "cmbFunzionamento")
        Me.cmbFunzionamento.BackColor = Color.LightSkyBlue
        Me.cmbFunzionamento.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbFunzionamento.ForeColor = Color.Black
        Me.cmbFunzionamento.FormattingEnabled = True
        Me.cmbFunzionamento.Items.AddRange(New Object() {resources.GetString("cmbFunzionamento.Items"), resources.GetString("cmbFunzionamento.Items1")})
        Me.cmbFunzionamento.Name = "cmbFunzionamento"
        '
        'ComboBoxTipoMSSL
        '
        resources.ApplyResources(Me.ComboBoxTipoMSSL, "ComboBoxTipoMSSL")
        Me.ComboBoxTipoMSSL.BackColor = Color.LightSkyBlue
        Me.ComboBoxTipoMSSL.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBoxTipoMSSL.ForeColor = Color.Black
        Me.ComboBoxTipoMSSL.FormattingEnabled = True
        Me.ComboBoxTipoMSSL.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoMSSL.Items"), resources.GetString("ComboBoxTipoMSSL.Items1")})
        Me.ComboBoxTipoMSSL.Name = "ComboBoxTipoMSSL"
        '
        'lblModoFunzionamento
        '
        resources.ApplyResources(Me.lblModoFunzionamento, "lblModoFunzionamento")
        Me.lblModoFunzionamento.ForeColor = Color.White
        Me.lblModoFunzionamento.Name = "lblModoFunzionamento"
        '
        'NumericUpDown35
        '
        resources.ApplyResources(Me.NumericUpDown35, "NumericUpDown35")
        Me.NumericUpDown35.BackColor = Color.LightSkyBlue
        Me.NumericUpDown35.ForeColor = Color.Black
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = Color.White
        Me.Label89.Name = "Label89"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = Color.White
        Me.Label133.Name = "Label133"
        '
        'ComboBox6
        '
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.BackColor = Color.LightSkyBlue
        Me.ComboBox6.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox6.ForeColor = Color.Black
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {resources.GetString("ComboBox6.Items"), resources.GetString("ComboBox6.Items1")})
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label134
        '
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = Color.White
        Me.Label134.Name = "Label134"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = Color.White
        Me.Label135.Name = "Label135"
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = Color.White
        Me.Label137.Name = "Label137"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = Color.White
        Me.Label138.Name = "Label138"
        '
        'TimerDwn
        '
        Me.TimerDwn.Interval = 10
        '
        'TimerTest
        '
        Me.TimerTest.Interval = 1000
        '
        'Tab
        '
        resources.ApplyResources(Me.Tab, "Tab")
        Me.Tab.Controls.Add(Me.TabPage35)
        Me.Tab.Controls.Add(Me.TabPage30)
        Me.Tab.Controls.Add(Me.TabPage31)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.Controls.Add(Me.TabPage26)
        Me.Tab.Controls.Add(Me.TabPage27)
        Me.Tab.Controls.Add(Me.TabPage28)
        Me.Tab.Controls.Add(Me.TabPage29)
        Me.Tab.Controls.Add(Me.TabPage33)
        Me.Tab.Controls.Add(Me.TabPage6)
        Me.Tab.Controls.Add(Me.DratefenTabPage1)
        Me.Tab.Controls.Add(Me.DratefenTabPage2)
        Me.Tab.Controls.Add(Me.DratefenTabPage3)
        Me.Tab.Controls.Add(Me.DratefenTabPage4)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        '
        'TabPage35
        '
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.BackColor = Color.Transparent
        Me.TabPage35.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage35.Controls.Add(Me.Label40)
        Me.TabPage35.Controls.Add(Me.Label99)
        Me.TabPage35.Controls.Add(Me.btnStartTest)
        Me.TabPage35.Controls.Add(Me.btnStartConfigurazione)
        Me.TabPage35.Controls.Add(Me.Label45)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_version)
        Me.TabPage35.Name = "TabPage35"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = Color.Transparent
        Me.Label40.ForeColor = Color.White
        Me.Label40.Name = "Label40"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.BackColor = Color.Transparent
        Me.Label99.ForeColor = Color.White
        Me.Label99.Name = "Label99"
        '
        'btnStartTest
        '
        resources.ApplyResources(Me.btnStartTest, "btnStartTest")
        Me.btnStartTest.BackColor = Color.LightSkyBlue
        Me.btnStartTest.BackgroundImage = My.Resources.Resources.prova_conf_trasp
        Me.btnStartTest.Cursor = Cursors.Hand
        Me.btnStartTest.Name = "btnStartTest"
        Me.btnStartTest.UseVisualStyleBackColor = False
        '
        'btnStartConfigurazione
        '
        resources.ApplyResources(Me.btnStartConfigurazione, "btnStartConfigurazione")
        Me.btnStartConfigurazione.BackColor = Color.LightSkyBlue
        Me.btnStartConfigurazione.Cursor = Cursors.Hand
        Me.btnStartConfigurazione.Image = My.Resources.Resources.modifica_trasp
        Me.btnStartConfigurazione.Name = "btnStartConfigurazione"
        Me.btnStartConfigurazione.UseVisualStyleBackColor = False
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = Color.Red
        Me.Label45.Name = "Label45"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = Color.White
        Me.Label124.Name = "Label124"
        '
        'Label_version
        '
        resources.ApplyResources(Me.Label_version, "Label_version")
        Me.Label_version.ForeColor = Color.Red
        Me.Label_version.Name = "Label_version"
        '
        'TabPage30
        '
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.BackColor = Color.Transparent
        Me.TabPage30.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage30.Controls.Add(Me.Label71)
        Me.TabPage30.Controls.Add(Me.btnUpdateFirmware)
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.Label193)
        Me.TabPage30.Controls.Add(Me.Label104)
        Me.TabPage30.Controls.Add(Me.Label102)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.ForeColor = Color.Black
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.BackColor = Color.Transparent
        Me.Label71.ForeColor = Color.White
        Me.Label71.Name = "Label71"
        '
        'btnUpdateFirmware
        '
        resources.ApplyResources(Me.btnUpdateFirmware, "btnUpdateFirmware")
        Me.btnUpdateFirmware.BackColor = Color.LightSkyBlue
        Me.btnUpdateFirmware.Cursor = Cursors.Hand
        Me.btnUpdateFirmware.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnUpdateFirmware.Name = "btnUpdateFirmware"
        Me.btnUpdateFirmware.UseVisualStyleBackColor = False
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = Color.White
        Me.Label103.Name = "Label103"
        '
        'Label193
        '
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.ForeColor = Color.White
        Me.Label193.Name = "Label193"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = Color.White
        Me.Label104.Name = "Label104"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = Color.White
        Me.Label102.Name = "Label102"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = Color.Transparent
        Me.Label33.ForeColor = Color.White
        Me.Label33.Name = "Label33"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = Color.Transparent
        Me.Label13.ForeColor = Color.White
        Me.Label13.Name = "Label13"
        '
        'btnOffline
        '
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.BackColor = Color.LightSkyBlue
        Me.btnOffline.BackgroundImage = My.Resources.Resources.offline_trasp_Z
        Me.btnOffline.Cursor = Cursors.Hand
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        '
        'btnRicercaAut
        '
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.BackColor = Color.LightSkyBlue
        Me.btnRicercaAut.Cursor = Cursors.Hand
        Me.btnRicercaAut.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        '
        'TabPage31
        '
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.BackColor = Color.Transparent
        Me.TabPage31.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.ForeColor = Color.Black
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = Color.White
        Me.Label107.Name = "Label107"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = Color.White
        Me.Label106.Name = "Label106"
        '
        'btnStopRicAut
        '
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.BackColor = Color.LightSkyBlue
        Me.btnStopRicAut.Cursor = Cursors.Hand
        Me.btnStopRicAut.Image = My.Resources.Resources.stop_trasp
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        '
        'pBarRicercaAut
        '
        resources.ApplyResources(Me.pBarRicercaAut, "pBarRicercaAut")
        Me.pBarRicercaAut.BackColor = Color.LightSkyBlue
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Value = 50
        '
        'TabPage2
        '
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackColor = Color.Transparent
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.ForeColor = Color.Black
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackColor = Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.cmbTCPmode1)
        Me.TabPage3.ForeColor = Color.White
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cmbTCPmode1
        '
        resources.ApplyResources(Me.cmbTCPmode1, "cmbTCPmode1")
        Me.cmbTCPmode1.Name = "cmbTCPmode1"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.DratefenGroupBox3)
        Me.TabPage4.Controls.Add(Me.gb4851)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.ForeColor = Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox3
        '
        resources.ApplyResources(Me.DratefenGroupBox3, "DratefenGroupBox3")
        Me.DratefenGroupBox3.Controls.Add(Me.num485addr2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label16)
        Me.DratefenGroupBox3.Controls.Add(Me.Label79)
        Me.DratefenGroupBox3.Controls.Add(Me.cmb485stopBits2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label80)
        Me.DratefenGroupBox3.Controls.Add(Me.cmb485parity2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label82)
        Me.DratefenGroupBox3.Controls.Add(Me.cmb485baud2)
        Me.DratefenGroupBox3.Controls.Add(Me.num485tmo2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label83)
        Me.DratefenGroupBox3.ForeColor = Color.White
        Me.DratefenGroupBox3.Name = "DratefenGroupBox3"
        Me.DratefenGroupBox3.TabStop = False
        '
        'num485addr2
        '
        resources.ApplyResources(Me.num485addr2, "num485addr2")
        Me.num485addr2.BackColor = Color.LightSkyBlue
        Me.num485addr2.ForeColor = Color.Black
        Me.num485addr2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num485addr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num485addr2.Name = "num485addr2"
        Me.num485addr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = Color.White
        Me.Label16.Name = "Label16"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = Color.White
        Me.Label79.Name = "Label79"
        '
        'cmb485stopBits2
        '
        resources.ApplyResources(Me.cmb485stopBits2, "cmb485stopBits2")
        Me.cmb485stopBits2.BackColor = Color.LightSkyBlue
        Me.cmb485stopBits2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb485stopBits2.ForeColor = Color.Black
        Me.cmb485stopBits2.FormattingEnabled = True
        Me.cmb485stopBits2.Items.AddRange(New Object() {resources.GetString("cmb485stopBits2.Items"), resources.GetString("cmb485stopBits2.Items1")})
        Me.cmb485stopBits2.Name = "cmb485stopBits2"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = Color.White
        Me.Label80.Name = "Label80"
        '
        'cmb485parity2
        '
        resources.ApplyResources(Me.cmb485parity2, "cmb485parity2")
        Me.cmb485parity2.BackColor = Color.LightSkyBlue
        Me.cmb485parity2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb485parity2.ForeColor = Color.Black
        Me.cmb485parity2.FormattingEnabled = True
        Me.cmb485parity2.Items.AddRange(New Object() {resources.GetString("cmb485parity2.Items"), resources.GetString("cmb485parity2.Items1"), resources.GetString("cmb485parity2.Items2")})
        Me.cmb485parity2.Name = "cmb485parity2"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = Color.White
        Me.Label82.Name = "Label82"
        '
        'cmb485baud2
        '
        resources.ApplyResources(Me.cmb485baud2, "cmb485baud2")
        Me.cmb485baud2.BackColor = Color.LightSkyBlue
        Me.cmb485baud2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb485baud2.ForeColor = Color.Black
        Me.cmb485baud2.FormattingEnabled = True
        Me.cmb485baud2.Items.AddRange(New Object() {resources.GetString("cmb485baud2.Items"), resources.GetString("cmb485baud2.Items1"), resources.GetString("cmb485baud2.Items2"), resources.GetString("cmb485baud2.Items3"), resources.GetString("cmb485baud2.Items4"), resources.GetString("cmb485baud2.Items5"), resources.GetString("cmb485baud2.Items6"), resources.GetString("cmb485baud2.Items7")})
        Me.cmb485baud2.Name = "cmb485baud2"
        '
        'num485tmo2
        '
        resources.ApplyResources(Me.num485tmo2, "num485tmo2")
        Me.num485tmo2.BackColor = Color.LightSkyBlue
        Me.num485tmo2.ForeColor = Color.Black
        Me.num485tmo2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.num485tmo2.Name = "num485tmo2"
        Me.num485tmo2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = Color.White
        Me.Label83.Name = "Label83"
        '
        'gb4851
        '
        resources.ApplyResources(Me.gb4851, "gb4851")
        Me.gb4851.Controls.Add(Me.num485addr1)
        Me.gb4851.Controls.Add(Me.Label69)
        Me.gb4851.Controls.Add(Me.Label11)
        Me.gb4851.Controls.Add(Me.cmb485stopBits1)
        Me.gb4851.Controls.Add(Me.Label3)
        Me.gb4851.Controls.Add(Me.cmb485parity1)
        Me.gb4851.Controls.Add(Me.Label2)
        Me.gb4851.Controls.Add(Me.cmb485baud1)
        Me.gb4851.Controls.Add(Me.num485tmo1)
        Me.gb4851.Controls.Add(Me.Label10)
        Me.gb4851.ForeColor = Color.White
        Me.gb4851.Name = "gb4851"
        Me.gb4851.TabStop = False
        '
        'num485addr1
        '
        resources.ApplyResources(Me.num485addr1, "num485addr1")
        Me.num485addr1.BackColor = Color.LightSkyBlue
        Me.num485addr1.ForeColor = Color.Black
        Me.num485addr1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num485addr1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num485addr1.Name = "num485addr1"
        Me.num485addr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = Color.White
        Me.Label69.Name = "Label69"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = Color.White
        Me.Label11.Name = "Label11"
        '
        'cmb485stopBits1
        '
        resources.ApplyResources(Me.cmb485stopBits1, "cmb485stopBits1")
        Me.cmb485stopBits1.BackColor = Color.LightSkyBlue
        Me.cmb485stopBits1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb485stopBits1.ForeColor = Color.Black
        Me.cmb485stopBits1.FormattingEnabled = True
        Me.cmb485stopBits1.Items.AddRange(New Object() {resources.GetString("cmb485stopBits1.Items"), resources.GetString("cmb485stopBits1.Items1")})
        Me.cmb485stopBits1.Name = "cmb485stopBits1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = Color.White
        Me.Label3.Name = "Label3"
        '
        'cmb485parity1
        '
        resources.ApplyResources(Me.cmb485parity1, "cmb485parity1")
        Me.cmb485parity1.BackColor = Color.LightSkyBlue
        Me.cmb485parity1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb485parity1.ForeColor = Color.Black
        Me.cmb485parity1.FormattingEnabled = True
        Me.cmb485parity1.Items.AddRange(New Object() {resources.GetString("cmb485parity1.Items"), resources.GetString("cmb485parity1.Items1"), resources.GetString("cmb485parity1.Items2")})
        Me.cmb485parity1.Name = "cmb485parity1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = Color.White
        Me.Label2.Name = "Label2"
        '
        'cmb485baud1
        '
        resources.ApplyResources(Me.cmb485baud1, "cmb485baud1")
        Me.cmb485baud1.BackColor = Color.LightSkyBlue
        Me.cmb485baud1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb485baud1.ForeColor = Color.Black
        Me.cmb485baud1.FormattingEnabled = True
        Me.cmb485baud1.Items.AddRange(New Object() {resources.GetString("cmb485baud1.Items"), resources.GetString("cmb485baud1.Items1"), resources.GetString("cmb485baud1.Items2"), resources.GetString("cmb485baud1.Items3"), resources.GetString("cmb485baud1.Items4"), resources.GetString("cmb485baud1.Items5"), resources.GetString("cmb485baud1.Items6"), resources.GetString("cmb485baud1.Items7")})
        Me.cmb485baud1.Name = "cmb485baud1"
        '
        'num485tmo1
        '
        resources.ApplyResources(Me.num485tmo1, "num485tmo1")
        Me.num485tmo1.BackColor = Color.LightSkyBlue
        Me.num485tmo1.ForeColor = Color.Black
        Me.num485tmo1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.num485tmo1.Name = "num485tmo1"
        Me.num485tmo1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = Color.White
        Me.Label10.Name = "Label10"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = Color.White
        Me.Label4.Name = "Label4"
        '
        'TabPage26
        '
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.BackColor = Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.ForeColor = Color.Black
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'pBar1
        '
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.BackColor = Color.LightSkyBlue
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        '
        'Btn_InviaCfg
        '
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.BackColor = Color.LightSkyBlue
        Me.Btn_InviaCfg.Cursor = Cursors.Hand
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = Color.White
        Me.Label46.Name = "Label46"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = Color.White
        Me.Label94.Name = "Label94"
        '
        'ButtonTornaMenuCfg
        '
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.BackColor = Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        Me.ButtonTornaMenuCfg.Cursor = Cursors.Hand
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = Color.White
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = Color.White
        Me.Label42.Name = "Label42"
        '
        'btnSaveCfgFile
        '
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.BackColor = Color.LightSkyBlue
        Me.btnSaveCfgFile.Cursor = Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'TabPage27
        '
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.BackColor = Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.ForeColor = Color.Black
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = Color.White
        Me.Label36.Name = "Label36"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = Color.White
        Me.Label6.Name = "Label6"
        '
        'btnModCfg
        '
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.BackColor = Color.LightSkyBlue
        Me.btnModCfg.Cursor = Cursors.Hand
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.BackColor = Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'btnTestCfg
        '
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.BackColor = Color.LightSkyBlue
        Me.btnTestCfg.Cursor = Cursors.Hand
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        '
        'TabPage28
        '
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.BackColor = Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.ForeColor = Color.Black
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.BackColor = Color.LightSkyBlue
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadStrum
        '
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.BackColor = Color.LightSkyBlue
        Me.btnLoadStrum.Cursor = Cursors.Hand
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.BackColor = Color.LightSkyBlue
        Me.btnLoadFile.Cursor = Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.BackColor = Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.ForeColor = Color.Black
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = Color.White
        Me.Label37.Name = "Label37"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = Color.White
        Me.Label101.Name = "Label101"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = Color.White
        Me.Label5.Name = "Label5"
        '
        'pBar3
        '
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.BackColor = Color.LightSkyBlue
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendStrum
        '
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.BackColor = Color.LightSkyBlue
        Me.btnSendStrum.Cursor = Cursors.Hand
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.BackColor = Color.LightSkyBlue
        Me.btnChangeCfg.Cursor = Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage33
        '
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.BackColor = Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.btnTestOut2)
        Me.TabPage33.Controls.Add(Me.btnTestOut1)
        Me.TabPage33.Controls.Add(Me.txtFlagOutFail)
        Me.TabPage33.Controls.Add(Me.lblTestOut1)
        Me.TabPage33.Controls.Add(Me.txtFlagAin2UnderScale)
        Me.TabPage33.Controls.Add(Me.Label160)
        Me.TabPage33.Controls.Add(Me.txtFlagAin2OverScale)
        Me.TabPage33.Controls.Add(Me.Label161)
        Me.TabPage33.Controls.Add(Me.txtFlagAin1UnderScale)
        Me.TabPage33.Controls.Add(Me.Label159)
        Me.TabPage33.Controls.Add(Me.txtFlagAin1OverScale)
        Me.TabPage33.Controls.Add(Me.Label158)
        Me.TabPage33.Controls.Add(Me.lblTestOut3)
        Me.TabPage33.Controls.Add(Me.lblTestOut2)
        Me.TabPage33.Controls.Add(Me.btnTestCnt4)
        Me.TabPage33.Controls.Add(Me.numTestCnt4)
        Me.TabPage33.Controls.Add(Me.btnTestTot4)
        Me.TabPage33.Controls.Add(Me.lblTestIn7)
        Me.TabPage33.Controls.Add(Me.numTestTot4)
        Me.TabPage33.Controls.Add(Me.txtTestDin4)
        Me.TabPage33.Controls.Add(Me.txtTestCnt4)
        Me.TabPage33.Controls.Add(Me.txtTestTot4)
        Me.TabPage33.Controls.Add(Me.btnTestCnt3)
        Me.TabPage33.Controls.Add(Me.numTestCnt3)
        Me.TabPage33.Controls.Add(Me.btnTestTot3)
        Me.TabPage33.Controls.Add(Me.lblTestIn6)
        Me.TabPage33.Controls.Add(Me.numTestTot3)
        Me.TabPage33.Controls.Add(Me.txtTestDin3)
        Me.TabPage33.Controls.Add(Me.txtTestCnt3)
        Me.TabPage33.Controls.Add(Me.txtTestTot3)
        Me.TabPage33.Controls.Add(Me.btnTestCnt2)
        Me.TabPage33.Controls.Add(Me.numTestCnt2)
        Me.TabPage33.Controls.Add(Me.btnTestTot2)
        Me.TabPage33.Controls.Add(Me.lblTestIn5)
        Me.TabPage33.Controls.Add(Me.numTestTot2)
        Me.TabPage33.Controls.Add(Me.txtTestDin2)
        Me.TabPage33.Controls.Add(Me.txtTestCnt2)
        Me.TabPage33.Controls.Add(Me.txtTestTot2)
        Me.TabPage33.Controls.Add(Me.btnTestCnt1)
        Me.TabPage33.Controls.Add(Me.numTestCnt1)
        Me.TabPage33.Controls.Add(Me.btnTestTot1)
        Me.TabPage33.Controls.Add(Me.lblTestIn4)
        Me.TabPage33.Controls.Add(Me.numTestTot1)
        Me.TabPage33.Controls.Add(Me.lblTestIn1)
        Me.TabPage33.Controls.Add(Me.lblTestIn3)
        Me.TabPage33.Controls.Add(Me.txtTestOut1)
        Me.TabPage33.Controls.Add(Me.txtTestOut2)
        Me.TabPage33.Controls.Add(Me.txtTestDin1)
        Me.TabPage33.Controls.Add(Me.txtTestCnt1)
        Me.TabPage33.Controls.Add(Me.txtTestTot1)
        Me.TabPage33.Controls.Add(Me.txtTestAnaEng2)
        Me.TabPage33.Controls.Add(Me.txtTestAnaEng1)
        Me.TabPage33.Controls.Add(Me.txtTestAna2)
        Me.TabPage33.Controls.Add(Me.txtTestAna1)
        Me.TabPage33.Controls.Add(Me.lblTestIn2)
        Me.TabPage33.Controls.Add(Me.Label144)
        Me.TabPage33.Controls.Add(Me.Label146)
        Me.TabPage33.Controls.Add(Me.Label126)
        Me.TabPage33.Controls.Add(Me.lblTestAin2)
        Me.TabPage33.Controls.Add(Me.Label119)
        Me.TabPage33.Controls.Add(Me.lblTestAin1)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.pBarTest)
        Me.TabPage33.ForeColor = Color.Black
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'btnTestOut2
        '
        resources.ApplyResources(Me.btnTestOut2, "btnTestOut2")
        Me.btnTestOut2.BackColor = Color.LightSkyBlue
        Me.btnTestOut2.Cursor = Cursors.Hand
        Me.btnTestOut2.Name = "btnTestOut2"
        Me.btnTestOut2.UseVisualStyleBackColor = False
        '
        'btnTestOut1
        '
        resources.ApplyResources(Me.btnTestOut1, "btnTestOut1")
        Me.btnTestOut1.BackColor = Color.LightSkyBlue
        Me.btnTestOut1.Cursor = Cursors.Hand
        Me.btnTestOut1.Name = "btnTestOut1"
        Me.btnTestOut1.UseVisualStyleBackColor = False
        '
        'txtFlagOutFail
        '
        resources.ApplyResources(Me.txtFlagOutFail, "txtFlagOutFail")
        Me.txtFlagOutFail.BackColor = Color.Lime
        Me.txtFlagOutFail.Name = "txtFlagOutFail"
        Me.txtFlagOutFail.ReadOnly = True
        '
        'lblTestOut1
        '
        resources.ApplyResources(Me.lblTestOut1, "lblTestOut1")
        Me.lblTestOut1.ForeColor = Color.White
        Me.lblTestOut1.Name = "lblTestOut1"
        '
        'txtFlagAin2UnderScale
        '
        resources.ApplyResources(Me.txtFlagAin2UnderScale, "txtFlagAin2UnderScale")
        Me.txtFlagAin2UnderScale.BackColor = Color.Lime
        Me.txtFlagAin2UnderScale.Name = "txtFlagAin2UnderScale"
        Me.txtFlagAin2UnderScale.ReadOnly = True
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = Color.White
        Me.Label160.Name = "Label160"
        '
        'txtFlagAin2OverScale
        '
        resources.ApplyResources(Me.txtFlagAin2OverScale, "txtFlagAin2OverScale")
        Me.txtFlagAin2OverScale.BackColor = Color.Lime
        Me.txtFlagAin2OverScale.Name = "txtFlagAin2OverScale"
        Me.txtFlagAin2OverScale.ReadOnly = True
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = Color.White
        Me.Label161.Name = "Label161"
        '
        'txtFlagAin1UnderScale
        '
        resources.ApplyResources(Me.txtFlagAin1UnderScale, "txtFlagAin1UnderScale")
        Me.txtFlagAin1UnderScale.BackColor = Color.Lime
        Me.txtFlagAin1UnderScale.Name = "txtFlagAin1UnderScale"
        Me.txtFlagAin1UnderScale.ReadOnly = True
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = Color.White
        Me.Label159.Name = "Label159"
        '
        'txtFlagAin1OverScale
        '
        resources.ApplyResources(Me.txtFlagAin1OverScale, "txtFlagAin1OverScale")
        Me.txtFlagAin1OverScale.BackColor = Color.Lime
        Me.txtFlagAin1OverScale.Name = "txtFlagAin1OverScale"
        Me.txtFlagAin1OverScale.ReadOnly = True
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = Color.White
        Me.Label158.Name = "Label158"
        '
        'lblTestOut3
        '
        resources.ApplyResources(Me.lblTestOut3, "lblTestOut3")
        Me.lblTestOut3.ForeColor = Color.White
        Me.lblTestOut3.Name = "lblTestOut3"
        '
        'lblTestOut2
        '
        resources.ApplyResources(Me.lblTestOut2, "lblTestOut2")
        Me.lblTestOut2.ForeColor = Color.White
        Me.lblTestOut2.Name = "lblTestOut2"
        '
        'btnTestCnt4
        '
        resources.ApplyResources(Me.btnTestCnt4, "btnTestCnt4")
        Me.btnTestCnt4.BackColor = Color.LightSkyBlue
        Me.btnTestCnt4.Cursor = Cursors.Hand
        Me.btnTestCnt4.Name = "btnTestCnt4"
        Me.btnTestCnt4.UseVisualStyleBackColor = False
        '
        'numTestCnt4
        '
        resources.ApplyResources(Me.numTestCnt4, "numTestCnt4")
        Me.numTestCnt4.BackColor = Color.LightSkyBlue
        Me.numTestCnt4.ForeColor = Color.Black
        Me.numTestCnt4.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt4.Name = "numTestCnt4"
        '
        'btnTestTot4
        '
        resources.ApplyResources(Me.btnTestTot4, "btnTestTot4")
        Me.btnTestTot4.BackColor = Color.LightSkyBlue
        Me.btnTestTot4.Cursor = Cursors.Hand
        Me.btnTestTot4.Name = "btnTestTot4"
        Me.btnTestTot4.UseVisualStyleBackColor = False
        '
        'lblTestIn7
        '
        resources.ApplyResources(Me.lblTestIn7, "lblTestIn7")
        Me.lblTestIn7.ForeColor = Color.White
        Me.lblTestIn7.Name = "lblTestIn7"
        '
        'numTestTot4
        '
        resources.ApplyResources(Me.numTestTot4, "numTestTot4")
        Me.numTestTot4.BackColor = Color.LightSkyBlue
        Me.numTestTot4.ForeColor = Color.Black
        Me.numTestTot4.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot4.Name = "numTestTot4"
        '
        'txtTestDin4
        '
        resources.ApplyResources(Me.txtTestDin4, "txtTestDin4")
        Me.txtTestDin4.BackColor = Color.Lime
        Me.txtTestDin4.Name = "txtTestDin4"
        Me.txtTestDin4.ReadOnly = True
        '
        'txtTestCnt4
        '
        resources.ApplyResources(Me.txtTestCnt4, "txtTestCnt4")
        Me.txtTestCnt4.Name = "txtTestCnt4"
        Me.txtTestCnt4.ReadOnly = True
        '
        'txtTestTot4
        '
        resources.ApplyResources(Me.txtTestTot4, "txtTestTot4")
        Me.txtTestTot4.Name = "txtTestTot4"
        Me.txtTestTot4.ReadOnly = True
        '
        'btnTestCnt3
        '
        resources.ApplyResources(Me.btnTestCnt3, "btnTestCnt3")
        Me.btnTestCnt3.BackColor = Color.LightSkyBlue
        Me.btnTestCnt3.Cursor = Cursors.Hand
        Me.btnTestCnt3.Name = "btnTestCnt3"
        Me.btnTestCnt3.UseVisualStyleBackColor = False
        '
        'numTestCnt3
        '
        resources.ApplyResources(Me.numTestCnt3, "numTestCnt3")
        Me.numTestCnt3.BackColor = Color.LightSkyBlue
        Me.numTestCnt3.ForeColor = Color.Black
        Me.numTestCnt3.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt3.Name = "numTestCnt3"
        '
        'btnTestTot3
        '
        resources.ApplyResources(Me.btnTestTot3, "btnTestTot3")
        Me.btnTestTot3.BackColor = Color.LightSkyBlue
        Me.btnTestTot3.Cursor = Cursors.Hand
        Me.btnTestTot3.Name = "btnTestTot3"
        Me.btnTestTot3.UseVisualStyleBackColor = False
        '
        'lblTestIn6
        '
        resources.ApplyResources(Me.lblTestIn6, "lblTestIn6")
        Me.lblTestIn6.ForeColor = Color.White
        Me.lblTestIn6.Name = "lblTestIn6"
        '
        'numTestTot3
        '
        resources.ApplyResources(Me.numTestTot3, "numTestTot3")
        Me.numTestTot3.BackColor = Color.LightSkyBlue
        Me.numTestTot3.ForeColor = Color.Black
        Me.numTestTot3.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot3.Name = "numTestTot3"
        '
        'txtTestDin3
        '
        resources.ApplyResources(Me.txtTestDin3, "txtTestDin3")
        Me.txtTestDin3.BackColor = Color.Lime
        Me.txtTestDin3.Name = "txtTestDin3"
        Me.txtTestDin3.ReadOnly = True
        '
        'txtTestCnt3
        '
        resources.ApplyResources(Me.txtTestCnt3, "txtTestCnt3")
        Me.txtTestCnt3.Name = "txtTestCnt3"
        Me.txtTestCnt3.ReadOnly = True
        '
        'txtTestTot3
        '
        resources.ApplyResources(Me.txtTestTot3, "txtTestTot3")
        Me.txtTestTot3.Name = "txtTestTot3"
        Me.txtTestTot3.ReadOnly = True
        '
        'btnTestCnt2
        '
        resources.ApplyResources(Me.btnTestCnt2, "btnTestCnt2")
        Me.btnTestCnt2.BackColor = Color.LightSkyBlue
        Me.btnTestCnt2.Cursor = Cursors.Hand
        Me.btnTestCnt2.Name = "btnTestCnt2"
        Me.btnTestCnt2.UseVisualStyleBackColor = False
        '
        'numTestCnt2
        '
        resources.ApplyResources(Me.numTestCnt2, "numTestCnt2")
        Me.numTestCnt2.BackColor = Color.LightSkyBlue
        Me.numTestCnt2.ForeColor = Color.Black
        Me.numTestCnt2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt2.Name = "numTestCnt2"
        '
        'btnTestTot2
        '
        resources.ApplyResources(Me.btnTestTot2, "btnTestTot2")
        Me.btnTestTot2.BackColor = Color.LightSkyBlue
        Me.btnTestTot2.Cursor = Cursors.Hand
        Me.btnTestTot2.Name = "btnTestTot2"
        Me.btnTestTot2.UseVisualStyleBackColor = False
        '
        'lblTestIn5
        '
        resources.ApplyResources(Me.lblTestIn5, "lblTestIn5")
        Me.lblTestIn5.ForeColor = Color.White
        Me.lblTestIn5.Name = "lblTestIn5"
        '
        'numTestTot2
        '
        resources.ApplyResources(Me.numTestTot2, "numTestTot2")
        Me.numTestTot2.BackColor = Color.LightSkyBlue
        Me.numTestTot2.ForeColor = Color.Black
        Me.numTestTot2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot2.Name = "numTestTot2"
        '
        'txtTestDin2
        '
        resources.ApplyResources(Me.txtTestDin2, "txtTestDin2")
        Me.txtTestDin2.BackColor = Color.Lime
        Me.txtTestDin2.Name = "txtTestDin2"
        Me.txtTestDin2.ReadOnly = True
        '
        'txtTestCnt2
        '
        resources.ApplyResources(Me.txtTestCnt2, "txtTestCnt2")
        Me.txtTestCnt2.Name = "txtTestCnt2"
        Me.txtTestCnt2.ReadOnly = True
        '
        'txtTestTot2
        '
        resources.ApplyResources(Me.txtTestTot2, "txtTestTot2")
        Me.txtTestTot2.Name = "txtTestTot2"
        Me.txtTestTot2.ReadOnly = True
        '
        'btnTestCnt1
        '
        resources.ApplyResources(Me.btnTestCnt1, "btnTestCnt1")
        Me.btnTestCnt1.BackColor = Color.LightSkyBlue
        Me.btnTestCnt1.Cursor = Cursors.Hand
        Me.btnTestCnt1.Name = "btnTestCnt1"
        Me.btnTestCnt1.UseVisualStyleBackColor = False
        '
        'numTestCnt1
        '
        resources.ApplyResources(Me.numTestCnt1, "numTestCnt1")
        Me.numTestCnt1.BackColor = Color.LightSkyBlue
        Me.numTestCnt1.ForeColor = Color.Black
        Me.numTestCnt1.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt1.Name = "numTestCnt1"
        '
        'btnTestTot1
        '
        resources.ApplyResources(Me.btnTestTot1, "btnTestTot1")
        Me.btnTestTot1.BackColor = Color.LightSkyBlue
        Me.btnTestTot1.Cursor = Cursors.Hand
        Me.btnTestTot1.Name = "btnTestTot1"
        Me.btnTestTot1.UseVisualStyleBackColor = False
        '
        'lblTestIn4
        '
        resources.ApplyResources(Me.lblTestIn4, "lblTestIn4")
        Me.lblTestIn4.ForeColor = Color.White
        Me.lblTestIn4.Name = "lblTestIn4"
        '
        'numTestTot1
        '
        resources.ApplyResources(Me.numTestTot1, "numTestTot1")
        Me.numTestTot1.BackColor = Color.LightSkyBlue
        Me.numTestTot1.ForeColor = Color.Black
        Me.numTestTot1.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot1.Name = "numTestTot1"
        '
        'lblTestIn1
        '
        resources.ApplyResources(Me.lblTestIn1, "lblTestIn1")
        Me.lblTestIn1.ForeColor = Color.White
        Me.lblTestIn1.Name = "lblTestIn1"
        '
        'lblTestIn3
        '
        resources.ApplyResources(Me.lblTestIn3, "lblTestIn3")
        Me.lblTestIn3.ForeColor = Color.White
        Me.lblTestIn3.Name = "lblTestIn3"
        '
        'txtTestOut1
        '
        resources.ApplyResources(Me.txtTestOut1, "txtTestOut1")
        Me.txtTestOut1.BackColor = Color.Lime
        Me.txtTestOut1.Name = "txtTestOut1"
        Me.txtTestOut1.ReadOnly = True
        '
        'txtTestOut2
        '
        resources.ApplyResources(Me.txtTestOut2, "txtTestOut2")
        Me.txtTestOut2.BackColor = Color.Lime
        Me.txtTestOut2.Name = "txtTestOut2"
        Me.txtTestOut2.ReadOnly = True
        '
        'txtTestDin1
        '
        resources.ApplyResources(Me.txtTestDin1, "txtTestDin1")
        Me.txtTestDin1.BackColor = Color.Lime
        Me.txtTestDin1.Name = "txtTestDin1"
        Me.txtTestDin1.ReadOnly = True
        '
        'txtTestCnt1
        '
        resources.ApplyResources(Me.txtTestCnt1, "txtTestCnt1")
        Me.txtTestCnt1.Name = "txtTestCnt1"
        Me.txtTestCnt1.ReadOnly = True
        '
        'txtTestTot1
        '
        resources.ApplyResources(Me.txtTestTot1, "txtTestTot1")
        Me.txtTestTot1.Name = "txtTestTot1"
        Me.txtTestTot1.ReadOnly = True
        '
        'txtTestAnaEng2
        '
        resources.ApplyResources(Me.txtTestAnaEng2, "txtTestAnaEng2")
        Me.txtTestAnaEng2.Name = "txtTestAnaEng2"
        Me.txtTestAnaEng2.ReadOnly = True
        '
        'txtTestAnaEng1
        '
        resources.ApplyResources(Me.txtTestAnaEng1, "txtTestAnaEng1")
        Me.txtTestAnaEng1.Name = "txtTestAnaEng1"
        Me.txtTestAnaEng1.ReadOnly = True
        '
        'txtTestAna2
        '
        resources.ApplyResources(Me.txtTestAna2, "txtTestAna2")
        Me.txtTestAna2.Name = "txtTestAna2"
        Me.txtTestAna2.ReadOnly = True
        '
        'txtTestAna1
        '
        resources.ApplyResources(Me.txtTestAna1, "txtTestAna1")
        Me.txtTestAna1.Name = "txtTestAna1"
        Me.txtTestAna1.ReadOnly = True
        '
        'lblTestIn2
        '
        resources.ApplyResources(Me.lblTestIn2, "lblTestIn2")
        Me.lblTestIn2.ForeColor = Color.White
        Me.lblTestIn2.Name = "lblTestIn2"
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = Color.White
        Me.Label144.Name = "Label144"
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = Color.White
        Me.Label146.Name = "Label146"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = Color.White
        Me.Label126.Name = "Label126"
        '
        'lblTestAin2
        '
        resources.ApplyResources(Me.lblTestAin2, "lblTestAin2")
        Me.lblTestAin2.ForeColor = Color.White
        Me.lblTestAin2.Name = "lblTestAin2"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = Color.White
        Me.Label119.Name = "Label119"
        '
        'lblTestAin1
        '
        resources.ApplyResources(Me.lblTestAin1, "lblTestAin1")
        Me.lblTestAin1.ForeColor = Color.White
        Me.lblTestAin1.Name = "lblTestAin1"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = Color.White
        Me.Label113.Name = "Label113"
        '
        'pBarTest
        '
        resources.ApplyResources(Me.pBarTest, "pBarTest")
        Me.pBarTest.ForeColor = SystemColors.HotTrack
        Me.pBarTest.Name = "pBarTest"
        Me.pBarTest.Value = 50
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage6.Controls.Add(Me.stopUpdate)
        Me.TabPage6.Controls.Add(Me.barUpdate)
        Me.TabPage6.Controls.Add(Me.lblFwCode)
        Me.TabPage6.Controls.Add(Me.txtFwCode)
        Me.TabPage6.Controls.Add(Me.Label326)
        Me.TabPage6.Controls.Add(Me.Label325)
        Me.TabPage6.Controls.Add(Me.txtFWVersion)
        Me.TabPage6.Controls.Add(Me.Label324)
        Me.TabPage6.Controls.Add(Me.Label323)
        Me.TabPage6.Controls.Add(Me.btnSendUpdateFw)
        Me.TabPage6.Controls.Add(Me.btnSelectFWUpdate)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'stopUpdate
        '
        resources.ApplyResources(Me.stopUpdate, "stopUpdate")
        Me.stopUpdate.BackColor = Color.LightSkyBlue
        Me.stopUpdate.Cursor = Cursors.Hand
        Me.stopUpdate.Name = "stopUpdate"
        Me.stopUpdate.UseVisualStyleBackColor = False
        '
        'barUpdate
        '
        resources.ApplyResources(Me.barUpdate, "barUpdate")
        Me.barUpdate.BackColor = Color.LightSkyBlue
        Me.barUpdate.Name = "barUpdate"
        '
        'lblFwCode
        '
        resources.ApplyResources(Me.lblFwCode, "lblFwCode")
        Me.lblFwCode.ForeColor = Color.White
        Me.lblFwCode.Name = "lblFwCode"
        '
        'txtFwCode
        '
        resources.ApplyResources(Me.txtFwCode, "txtFwCode")
        Me.txtFwCode.Name = "txtFwCode"
        Me.txtFwCode.ReadOnly = True
        '
        'Label326
        '
        resources.ApplyResources(Me.Label326, "Label326")
        Me.Label326.ForeColor = Color.White
        Me.Label326.Name = "Label326"
        '
        'Label325
        '
        resources.ApplyResources(Me.Label325, "Label325")
        Me.Label325.ForeColor = Color.White
        Me.Label325.Name = "Label325"
        '
        'txtFWVersion
        '
        resources.ApplyResources(Me.txtFWVersion, "txtFWVersion")
        Me.txtFWVersion.Name = "txtFWVersion"
        Me.txtFWVersion.ReadOnly = True
        '
        'Label324
        '
        resources.ApplyResources(Me.Label324, "Label324")
        Me.Label324.ForeColor = Color.White
        Me.Label324.Name = "Label324"
        '
        'Label323
        '
        resources.ApplyResources(Me.Label323, "Label323")
        Me.Label323.ForeColor = Color.White
        Me.Label323.Name = "Label323"
        '
        'btnSendUpdateFw
        '
        resources.ApplyResources(Me.btnSendUpdateFw, "btnSendUpdateFw")
        Me.btnSendUpdateFw.BackColor = Color.LightSkyBlue
        Me.btnSendUpdateFw.Cursor = Cursors.Hand
        Me.btnSendUpdateFw.Name = "btnSendUpdateFw"
        Me.btnSendUpdateFw.UseVisualStyleBackColor = False
        '
        'btnSelectFWUpdate
        '
        resources.ApplyResources(Me.btnSelectFWUpdate, "btnSelectFWUpdate")
        Me.btnSelectFWUpdate.BackColor = Color.LightSkyBlue
        Me.btnSelectFWUpdate.Cursor = Cursors.Hand
        Me.btnSelectFWUpdate.Name = "btnSelectFWUpdate"
        Me.btnSelectFWUpdate.UseVisualStyleBackColor = False
        '
        'DratefenTabPage1
        '
        resources.ApplyResources(Me.DratefenTabPage1, "DratefenTabPage1")
        Me.DratefenTabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage1.Controls.Add(Me.gbAna2)
        Me.DratefenTabPage1.Controls.Add(Me.gbAna1)
        Me.DratefenTabPage1.Controls.Add(Me.numAnaTc)
        Me.DratefenTabPage1.Controls.Add(Me.Label88)
        Me.DratefenTabPage1.Controls.Add(Me.Label86)
        Me.DratefenTabPage1.Name = "DratefenTabPage1"
        Me.DratefenTabPage1.UseVisualStyleBackColor = True
        '
        'gbAna2
        '
        resources.ApplyResources(Me.gbAna2, "gbAna2")
        Me.gbAna2.Controls.Add(Me.cmbAna2Tipo)
        Me.gbAna2.Controls.Add(Me.numAna2scalaEngFine)
        Me.gbAna2.Controls.Add(Me.Label109)
        Me.gbAna2.Controls.Add(Me.Label111)
        Me.gbAna2.Controls.Add(Me.numAna2scalaFine)
        Me.gbAna2.Controls.Add(Me.numAna2scalaEngInizio)
        Me.gbAna2.Controls.Add(Me.Label115)
        Me.gbAna2.Controls.Add(Me.Label116)
        Me.gbAna2.Controls.Add(Me.numAna2scalaInizio)
        Me.gbAna2.Controls.Add(Me.lblAna2ScalaFine)
        Me.gbAna2.Controls.Add(Me.lblAna2ScalaInizio)
        Me.gbAna2.Controls.Add(Me.Label120)
        Me.gbAna2.ForeColor = Color.White
        Me.gbAna2.Name = "gbAna2"
        Me.gbAna2.TabStop = False
        '
        'cmbAna2Tipo
        '
        resources.ApplyResources(Me.cmbAna2Tipo, "cmbAna2Tipo")
        Me.cmbAna2Tipo.BackColor = Color.LightSkyBlue
        Me.cmbAna2Tipo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbAna2Tipo.ForeColor = Color.Black
        Me.cmbAna2Tipo.FormattingEnabled = True
        Me.cmbAna2Tipo.Items.AddRange(New Object() {resources.GetString("cmbAna2Tipo.Items"), resources.GetString("cmbAna2Tipo.Items1")})
        Me.cmbAna2Tipo.Name = "cmbAna2Tipo"
        '
        'numAna2scalaEngFine
        '
        resources.ApplyResources(Me.numAna2scalaEngFine, "numAna2scalaEngFine")
        Me.numAna2scalaEngFine.BackColor = Color.LightSkyBlue
        Me.numAna2scalaEngFine.ForeColor = Color.Black
        Me.numAna2scalaEngFine.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna2scalaEngFine.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna2scalaEngFine.Name = "numAna2scalaEngFine"
        Me.numAna2scalaEngFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = Color.White
        Me.Label109.Name = "Label109"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = Color.White
        Me.Label111.Name = "Label111"
        '
        'numAna2scalaFine
        '
        resources.ApplyResources(Me.numAna2scalaFine, "numAna2scalaFine")
        Me.numAna2scalaFine.BackColor = Color.LightSkyBlue
        Me.numAna2scalaFine.ForeColor = Color.Black
        Me.numAna2scalaFine.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna2scalaFine.Name = "numAna2scalaFine"
        Me.numAna2scalaFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numAna2scalaEngInizio
        '
        resources.ApplyResources(Me.numAna2scalaEngInizio, "numAna2scalaEngInizio")
        Me.numAna2scalaEngInizio.BackColor = Color.LightSkyBlue
        Me.numAna2scalaEngInizio.ForeColor = Color.Black
        Me.numAna2scalaEngInizio.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna2scalaEngInizio.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna2scalaEngInizio.Name = "numAna2scalaEngInizio"
        Me.numAna2scalaEngInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = Color.White
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = Color.White
        Me.Label116.Name = "Label116"
        '
        'numAna2scalaInizio
        '
        resources.ApplyResources(Me.numAna2scalaInizio, "numAna2scalaInizio")
        Me.numAna2scalaInizio.BackColor = Color.LightSkyBlue
        Me.numAna2scalaInizio.ForeColor = Color.Black
        Me.numAna2scalaInizio.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna2scalaInizio.Name = "numAna2scalaInizio"
        Me.numAna2scalaInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblAna2ScalaFine
        '
        resources.ApplyResources(Me.lblAna2ScalaFine, "lblAna2ScalaFine")
        Me.lblAna2ScalaFine.ForeColor = Color.White
        Me.lblAna2ScalaFine.Name = "lblAna2ScalaFine"
        '
        'lblAna2ScalaInizio
        '
        resources.ApplyResources(Me.lblAna2ScalaInizio, "lblAna2ScalaInizio")
        Me.lblAna2ScalaInizio.ForeColor = Color.White
        Me.lblAna2ScalaInizio.Name = "lblAna2ScalaInizio"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = Color.White
        Me.Label120.Name = "Label120"
        '
        'gbAna1
        '
        resources.ApplyResources(Me.gbAna1, "gbAna1")
        Me.gbAna1.Controls.Add(Me.cmbAna1Tipo)
        Me.gbAna1.Controls.Add(Me.numAna1scalaEngFine)
        Me.gbAna1.Controls.Add(Me.Label93)
        Me.gbAna1.Controls.Add(Me.Label110)
        Me.gbAna1.Controls.Add(Me.numAna1scalaFine)
        Me.gbAna1.Controls.Add(Me.numAna1scalaEngInizio)
        Me.gbAna1.Controls.Add(Me.Label112)
        Me.gbAna1.Controls.Add(Me.Label95)
        Me.gbAna1.Controls.Add(Me.numAna1scalaInizio)
        Me.gbAna1.Controls.Add(Me.lblAna1ScalaFine)
        Me.gbAna1.Controls.Add(Me.lblAna1ScalaInizio)
        Me.gbAna1.Controls.Add(Me.Label105)
        Me.gbAna1.ForeColor = Color.White
        Me.gbAna1.Name = "gbAna1"
        Me.gbAna1.TabStop = False
        '
        'cmbAna1Tipo
        '
        resources.ApplyResources(Me.cmbAna1Tipo, "cmbAna1Tipo")
        Me.cmbAna1Tipo.BackColor = Color.LightSkyBlue
        Me.cmbAna1Tipo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbAna1Tipo.ForeColor = Color.Black
        Me.cmbAna1Tipo.FormattingEnabled = True
        Me.cmbAna1Tipo.Items.AddRange(New Object() {resources.GetString("cmbAna1Tipo.Items"), resources.GetString("cmbAna1Tipo.Items1")})
        Me.cmbAna1Tipo.Name = "cmbAna1Tipo"
        '
        'numAna1scalaEngFine
        '
        resources.ApplyResources(Me.numAna1scalaEngFine, "numAna1scalaEngFine")
        Me.numAna1scalaEngFine.BackColor = Color.LightSkyBlue
        Me.numAna1scalaEngFine.ForeColor = Color.Black
        Me.numAna1scalaEngFine.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna1scalaEngFine.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna1scalaEngFine.Name = "numAna1scalaEngFine"
        Me.numAna1scalaEngFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = Color.White
        Me.Label93.Name = "Label93"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = Color.White
        Me.Label110.Name = "Label110"
        '
        'numAna1scalaFine
        '
        resources.ApplyResources(Me.numAna1scalaFine, "numAna1scalaFine")
        Me.numAna1scalaFine.BackColor = Color.LightSkyBlue
        Me.numAna1scalaFine.ForeColor = Color.Black
        Me.numAna1scalaFine.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna1scalaFine.Name = "numAna1scalaFine"
        Me.numAna1scalaFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numAna1scalaEngInizio
        '
        resources.ApplyResources(Me.numAna1scalaEngInizio, "numAna1scalaEngInizio")
        Me.numAna1scalaEngInizio.BackColor = Color.LightSkyBlue
        Me.numAna1scalaEngInizio.ForeColor = Color.Black
        Me.numAna1scalaEngInizio.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna1scalaEngInizio.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna1scalaEngInizio.Name = "numAna1scalaEngInizio"
        Me.numAna1scalaEngInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = Color.White
        Me.Label112.Name = "Label112"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = Color.White
        Me.Label95.Name = "Label95"
        '
        'numAna1scalaInizio
        '
        resources.ApplyResources(Me.numAna1scalaInizio, "numAna1scalaInizio")
        Me.numAna1scalaInizio.BackColor = Color.LightSkyBlue
        Me.numAna1scalaInizio.ForeColor = Color.Black
        Me.numAna1scalaInizio.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna1scalaInizio.Name = "numAna1scalaInizio"
        Me.numAna1scalaInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblAna1ScalaFine
        '
        resources.ApplyResources(Me.lblAna1ScalaFine, "lblAna1ScalaFine")
        Me.lblAna1ScalaFine.ForeColor = Color.White
        Me.lblAna1ScalaFine.Name = "lblAna1ScalaFine"
        '
        'lblAna1ScalaInizio
        '
        resources.ApplyResources(Me.lblAna1ScalaInizio, "lblAna1ScalaInizio")
        Me.lblAna1ScalaInizio.ForeColor = Color.White
        Me.lblAna1ScalaInizio.Name = "lblAna1ScalaInizio"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = Color.White
        Me.Label105.Name = "Label105"
        '
        'numAnaTc
        '
        resources.ApplyResources(Me.numAnaTc, "numAnaTc")
        Me.numAnaTc.BackColor = Color.LightSkyBlue
        Me.numAnaTc.ForeColor = Color.Black
        Me.numAnaTc.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numAnaTc.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numAnaTc.Name = "numAnaTc"
        Me.numAnaTc.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = Color.White
        Me.Label88.Name = "Label88"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = Color.White
        Me.Label86.Name = "Label86"
        '
        'DratefenTabPage2
        '
        resources.ApplyResources(Me.DratefenTabPage2, "DratefenTabPage2")
        Me.DratefenTabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage2.Controls.Add(Me.cmbDigTipo)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig4)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig3)
        Me.DratefenTabPage2.Controls.Add(Me.Label97)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig2)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig1)
        Me.DratefenTabPage2.Controls.Add(Me.Label139)
        Me.DratefenTabPage2.Name = "DratefenTabPage2"
        Me.DratefenTabPage2.UseVisualStyleBackColor = True
        '
        'cmbDigTipo
        '
        resources.ApplyResources(Me.cmbDigTipo, "cmbDigTipo")
        Me.cmbDigTipo.BackColor = Color.LightSkyBlue
        Me.cmbDigTipo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbDigTipo.ForeColor = Color.Black
        Me.cmbDigTipo.FormattingEnabled = True
        Me.cmbDigTipo.Items.AddRange(New Object() {resources.GetString("cmbDigTipo.Items"), resources.GetString("cmbDigTipo.Items1")})
        Me.cmbDigTipo.Name = "cmbDigTipo"
        '
        'gbDig4
        '
        resources.ApplyResources(Me.gbDig4, "gbDig4")
        Me.gbDig4.Controls.Add(Me.numDig4filter)
        Me.gbDig4.Controls.Add(Me.Label123)
        Me.gbDig4.ForeColor = Color.White
        Me.gbDig4.Name = "gbDig4"
        Me.gbDig4.TabStop = False
        '
        'numDig4filter
        '
        resources.ApplyResources(Me.numDig4filter, "numDig4filter")
        Me.numDig4filter.BackColor = Color.LightSkyBlue
        Me.numDig4filter.ForeColor = Color.Black
        Me.numDig4filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig4filter.Name = "numDig4filter"
        Me.numDig4filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = Color.White
        Me.Label123.Name = "Label123"
        '
        'gbDig3
        '
        resources.ApplyResources(Me.gbDig3, "gbDig3")
        Me.gbDig3.Controls.Add(Me.numDig3filter)
        Me.gbDig3.Controls.Add(Me.Label121)
        Me.gbDig3.ForeColor = Color.White
        Me.gbDig3.Name = "gbDig3"
        Me.gbDig3.TabStop = False
        '
        'numDig3filter
        '
        resources.ApplyResources(Me.numDig3filter, "numDig3filter")
        Me.numDig3filter.BackColor = Color.LightSkyBlue
        Me.numDig3filter.ForeColor = Color.Black
        Me.numDig3filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig3filter.Name = "numDig3filter"
        Me.numDig3filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = Color.White
        Me.Label121.Name = "Label121"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = Color.White
        Me.Label97.Name = "Label97"
        '
        'gbDig2
        '
        resources.ApplyResources(Me.gbDig2, "gbDig2")
        Me.gbDig2.Controls.Add(Me.numDig2filter)
        Me.gbDig2.Controls.Add(Me.Label118)
        Me.gbDig2.ForeColor = Color.White
        Me.gbDig2.Name = "gbDig2"
        Me.gbDig2.TabStop = False
        '
        'numDig2filter
        '
        resources.ApplyResources(Me.numDig2filter, "numDig2filter")
        Me.numDig2filter.BackColor = Color.LightSkyBlue
        Me.numDig2filter.ForeColor = Color.Black
        Me.numDig2filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig2filter.Name = "numDig2filter"
        Me.numDig2filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = Color.White
        Me.Label118.Name = "Label118"
        '
        'gbDig1
        '
        resources.ApplyResources(Me.gbDig1, "gbDig1")
        Me.gbDig1.Controls.Add(Me.numDig1filter)
        Me.gbDig1.Controls.Add(Me.Label96)
        Me.gbDig1.ForeColor = Color.White
        Me.gbDig1.Name = "gbDig1"
        Me.gbDig1.TabStop = False
        '
        'numDig1filter
        '
        resources.ApplyResources(Me.numDig1filter, "numDig1filter")
        Me.numDig1filter.BackColor = Color.LightSkyBlue
        Me.numDig1filter.ForeColor = Color.Black
        Me.numDig1filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig1filter.Name = "numDig1filter"
        Me.numDig1filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = Color.White
        Me.Label96.Name = "Label96"
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = Color.White
        Me.Label139.Name = "Label139"
        '
        'DratefenTabPage3
        '
        resources.ApplyResources(Me.DratefenTabPage3, "DratefenTabPage3")
        Me.DratefenTabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage3.Controls.Add(Me.cmbOut2Fail)
        Me.DratefenTabPage3.Controls.Add(Me.Label132)
        Me.DratefenTabPage3.Controls.Add(Me.cmbOut1Fail)
        Me.DratefenTabPage3.Controls.Add(Me.Label129)
        Me.DratefenTabPage3.Controls.Add(Me.cmbOutFail)
        Me.DratefenTabPage3.Controls.Add(Me.numOutFail)
        Me.DratefenTabPage3.Controls.Add(Me.Label127)
        Me.DratefenTabPage3.Controls.Add(Me.Label59)
        Me.DratefenTabPage3.Controls.Add(Me.Label128)
        Me.DratefenTabPage3.Name = "DratefenTabPage3"
        Me.DratefenTabPage3.UseVisualStyleBackColor = True
        '
        'cmbOut2Fail
        '
        resources.ApplyResources(Me.cmbOut2Fail, "cmbOut2Fail")
        Me.cmbOut2Fail.BackColor = Color.LightSkyBlue
        Me.cmbOut2Fail.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbOut2Fail.ForeColor = Color.Black
        Me.cmbOut2Fail.FormattingEnabled = True
        Me.cmbOut2Fail.Items.AddRange(New Object() {resources.GetString("cmbOut2Fail.Items"), resources.GetString("cmbOut2Fail.Items1")})
        Me.cmbOut2Fail.Name = "cmbOut2Fail"
        '
        'Label132
        '
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = Color.White
        Me.Label132.Name = "Label132"
        '
        'cmbOut1Fail
        '
        resources.ApplyResources(Me.cmbOut1Fail, "cmbOut1Fail")
        Me.cmbOut1Fail.BackColor = Color.LightSkyBlue
        Me.cmbOut1Fail.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbOut1Fail.ForeColor = Color.Black
        Me.cmbOut1Fail.FormattingEnabled = True
        Me.cmbOut1Fail.Items.AddRange(New Object() {resources.GetString("cmbOut1Fail.Items"), resources.GetString("cmbOut1Fail.Items1")})
        Me.cmbOut1Fail.Name = "cmbOut1Fail"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = Color.White
        Me.Label129.Name = "Label129"
        '
        'cmbOutFail
        '
        resources.ApplyResources(Me.cmbOutFail, "cmbOutFail")
        Me.cmbOutFail.BackColor = Color.LightSkyBlue
        Me.cmbOutFail.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbOutFail.ForeColor = Color.Black
        Me.cmbOutFail.FormattingEnabled = True
        Me.cmbOutFail.Items.AddRange(New Object() {resources.GetString("cmbOutFail.Items"), resources.GetString("cmbOutFail.Items1")})
        Me.cmbOutFail.Name = "cmbOutFail"
        '
        'numOutFail
        '
        resources.ApplyResources(Me.numOutFail, "numOutFail")
        Me.numOutFail.BackColor = Color.LightSkyBlue
        Me.numOutFail.ForeColor = Color.Black
        Me.numOutFail.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numOutFail.Name = "numOutFail"
        Me.numOutFail.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = Color.White
        Me.Label127.Name = "Label127"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = Color.White
        Me.Label59.Name = "Label59"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = Color.White
        Me.Label128.Name = "Label128"
        '
        'DratefenTabPage4
        '
        resources.ApplyResources(Me.DratefenTabPage4, "DratefenTabPage4")
        Me.DratefenTabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage4.Controls.Add(Me.Label85)
        Me.DratefenTabPage4.Controls.Add(Me.btnSelZ4DI2AI2DO)
        Me.DratefenTabPage4.Controls.Add(Me.Label66)
        Me.DratefenTabPage4.Controls.Add(Me.btnSelZE4DI2AI2DO)
        Me.DratefenTabPage4.Controls.Add(Me.btnSelZE2AI)
        Me.DratefenTabPage4.Name = "DratefenTabPage4"
        Me.DratefenTabPage4.UseVisualStyleBackColor = True
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = Color.White
        Me.Label85.Name = "Label85"
        '
        'btnSelZ4DI2AI2DO
        '
        resources.ApplyResources(Me.btnSelZ4DI2AI2DO, "btnSelZ4DI2AI2DO")
        Me.btnSelZ4DI2AI2DO.BackColor = Color.LightSkyBlue
        Me.btnSelZ4DI2AI2DO.Cursor = Cursors.Hand
        Me.btnSelZ4DI2AI2DO.Image = My.Resources.Resources.torna_menu
        Me.btnSelZ4DI2AI2DO.Name = "btnSelZ4DI2AI2DO"
        Me.btnSelZ4DI2AI2DO.UseVisualStyleBackColor = False
        '
        'btnSelZE4DI2AI2DO
        '
        resources.ApplyResources(Me.btnSelZE4DI2AI2DO, "btnSelZE4DI2AI2DO")
        Me.btnSelZE4DI2AI2DO.BackColor = Color.LightSkyBlue
        Me.btnSelZE4DI2AI2DO.Cursor = Cursors.Hand
        Me.btnSelZE4DI2AI2DO.Name = "btnSelZE4DI2AI2DO"
        Me.btnSelZE4DI2AI2DO.UseVisualStyleBackColor = False
        '
        'btnSelZE2AI
        '
        resources.ApplyResources(Me.btnSelZE2AI, "btnSelZE2AI")
        Me.btnSelZE2AI.BackColor = Color.LightSkyBlue
        Me.btnSelZE2AI.Cursor = Cursors.Hand
        Me.btnSelZE2AI.Name = "btnSelZE2AI"
        Me.btnSelZE2AI.UseVisualStyleBackColor = False
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = Color.White
        Me.Label66.Name = "Label66"
        '
        'TabPage13
        '
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.BackColor = Color.LightCyan
        Me.TabPage13.Controls.Add(Me.TextBox5)
        Me.TabPage13.Controls.Add(Me.Label17)
        Me.TabPage13.Controls.Add(Me.TextBox6)
        Me.TabPage13.Controls.Add(Me.Label18)
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.Button3)
        Me.TabPage13.Controls.Add(Me.Button4)
        Me.TabPage13.Controls.Add(Me.Button5)
        Me.TabPage13.Controls.Add(Me.TextBox7)
        Me.TabPage13.Controls.Add(Me.Button6)
        Me.TabPage13.Controls.Add(Me.Button7)
        Me.TabPage13.Controls.Add(Me.NumericUpDown5)
        Me.TabPage13.Controls.Add(Me.Label20)
        Me.TabPage13.Controls.Add(Me.Label21)
        Me.TabPage13.Controls.Add(Me.ComboBox13)
        Me.TabPage13.Controls.Add(Me.Label22)
        Me.TabPage13.Controls.Add(Me.ComboBox14)
        Me.TabPage13.Controls.Add(Me.ComboBox15)
        Me.TabPage13.Controls.Add(Me.Label23)
        Me.TabPage13.Name = "TabPage13"
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'TextBox6
        '
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'ComboBox13
        '
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        Me.ComboBox13.Name = "ComboBox13"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'ComboBox14
        '
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1"), resources.GetString("ComboBox14.Items2"), resources.GetString("ComboBox14.Items3"), resources.GetString("ComboBox14.Items4"), resources.GetString("ComboBox14.Items5"), resources.GetString("ComboBox14.Items6"), resources.GetString("ComboBox14.Items7"), resources.GetString("ComboBox14.Items8")})
        Me.ComboBox14.Name = "ComboBox14"
        '
        'ComboBox15
        '
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Name = "ComboBox15"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'TabPage14
        '
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.ComboBox16)
        Me.TabPage14.Controls.Add(Me.Label25)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'ComboBox16
        '
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9"), resources.GetString("ComboBox16.Items10"), resources.GetString("ComboBox16.Items11"), resources.GetString("ComboBox16.Items12"), resources.GetString("ComboBox16.Items13")})
        Me.ComboBox16.Name = "ComboBox16"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'TabPage15
        '
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Controls.Add(Me.GroupBox17)
        Me.TabPage15.Controls.Add(Me.GroupBox18)
        Me.TabPage15.Controls.Add(Me.Label28)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Controls.Add(Me.RichTextBox38)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox17.Controls.Add(Me.PictureBox5)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'RichTextBox38
        '
        resources.ApplyResources(Me.RichTextBox38, "RichTextBox38")
        Me.RichTextBox38.BorderStyle = BorderStyle.None
        Me.RichTextBox38.Name = "RichTextBox38"
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.BackColor = Color.Black
        Me.NumericUpDown6.BorderStyle = BorderStyle.None
        Me.NumericUpDown6.ForeColor = Color.Red
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'NumericUpDown7
        '
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'GroupBox18
        '
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Controls.Add(Me.RichTextBox39)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox18.Controls.Add(Me.Label27)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox18.Controls.Add(Me.PictureBox6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'RichTextBox39
        '
        resources.ApplyResources(Me.RichTextBox39, "RichTextBox39")
        Me.RichTextBox39.BorderStyle = BorderStyle.None
        Me.RichTextBox39.Name = "RichTextBox39"
        '
        'NumericUpDown8
        '
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.BackColor = Color.Black
        Me.NumericUpDown8.BorderStyle = BorderStyle.None
        Me.NumericUpDown8.ForeColor = Color.Red
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'TabPage16
        '
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.BorderStyle = BorderStyle.FixedSingle
        Me.TabPage16.Controls.Add(Me.Label29)
        Me.TabPage16.Controls.Add(Me.GroupBox19)
        Me.TabPage16.Controls.Add(Me.Label30)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'GroupBox19
        '
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Controls.Add(Me.TextBox8)
        Me.GroupBox19.Controls.Add(Me.PictureBox7)
        Me.GroupBox19.Controls.Add(Me.RichTextBox40)
        Me.GroupBox19.Controls.Add(Me.RichTextBox41)
        Me.GroupBox19.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'TextBox8
        '
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.BackColor = SystemColors.WindowFrame
        Me.TextBox8.BorderStyle = BorderStyle.None
        Me.TextBox8.ForeColor = Color.Red
        Me.TextBox8.Name = "TextBox8"
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'RichTextBox40
        '
        resources.ApplyResources(Me.RichTextBox40, "RichTextBox40")
        Me.RichTextBox40.BorderStyle = BorderStyle.None
        Me.RichTextBox40.Name = "RichTextBox40"
        '
        'RichTextBox41
        '
        resources.ApplyResources(Me.RichTextBox41, "RichTextBox41")
        Me.RichTextBox41.BorderStyle = BorderStyle.None
        Me.RichTextBox41.Name = "RichTextBox41"
        '
        'NumericUpDown10
        '
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'TabPage17
        '
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Controls.Add(Me.RichTextBox42)
        Me.TabPage17.Controls.Add(Me.RichTextBox43)
        Me.TabPage17.Controls.Add(Me.RichTextBox44)
        Me.TabPage17.Controls.Add(Me.TrackBar1)
        Me.TabPage17.Controls.Add(Me.RichTextBox45)
        Me.TabPage17.Controls.Add(Me.ComboBox17)
        Me.TabPage17.Controls.Add(Me.Label31)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'RichTextBox42
        '
        resources.ApplyResources(Me.RichTextBox42, "RichTextBox42")
        Me.RichTextBox42.BorderStyle = BorderStyle.None
        Me.RichTextBox42.Name = "RichTextBox42"
        '
        'RichTextBox43
        '
        resources.ApplyResources(Me.RichTextBox43, "RichTextBox43")
        Me.RichTextBox43.BorderStyle = BorderStyle.None
        Me.RichTextBox43.Name = "RichTextBox43"
        '
        'RichTextBox44
        '
        resources.ApplyResources(Me.RichTextBox44, "RichTextBox44")
        Me.RichTextBox44.BorderStyle = BorderStyle.None
        Me.RichTextBox44.Name = "RichTextBox44"
        '
        'TrackBar1
        '
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.BackColor = Color.Red
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Value = 10
        '
        'RichTextBox45
        '
        resources.ApplyResources(Me.RichTextBox45, "RichTextBox45")
        Me.RichTextBox45.BorderStyle = BorderStyle.None
        Me.RichTextBox45.Name = "RichTextBox45"
        '
        'ComboBox17
        '
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        Me.ComboBox17.Name = "ComboBox17"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'TabPage18
        '
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Controls.Add(Me.GroupBox20)
        Me.TabPage18.Controls.Add(Me.GroupBox21)
        Me.TabPage18.Controls.Add(Me.RichTextBox49)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Controls.Add(Me.RichTextBox46)
        Me.GroupBox20.Controls.Add(Me.ComboBox18)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'RichTextBox46
        '
        resources.ApplyResources(Me.RichTextBox46, "RichTextBox46")
        Me.RichTextBox46.BorderStyle = BorderStyle.None
        Me.RichTextBox46.Name = "RichTextBox46"
        '
        'ComboBox18
        '
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1")})
        Me.ComboBox18.Name = "ComboBox18"
        '
        'GroupBox21
        '
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Controls.Add(Me.ComboBox19)
        Me.GroupBox21.Controls.Add(Me.RichTextBox47)
        Me.GroupBox21.Controls.Add(Me.TextBox9)
        Me.GroupBox21.Controls.Add(Me.PictureBox8)
        Me.GroupBox21.Controls.Add(Me.RichTextBox48)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'ComboBox19
        '
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1")})
        Me.ComboBox19.Name = "ComboBox19"
        '
        'RichTextBox47
        '
        resources.ApplyResources(Me.RichTextBox47, "RichTextBox47")
        Me.RichTextBox47.BorderStyle = BorderStyle.None
        Me.RichTextBox47.Name = "RichTextBox47"
        '
        'TextBox9
        '
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.BackColor = SystemColors.WindowFrame
        Me.TextBox9.BorderStyle = BorderStyle.None
        Me.TextBox9.ForeColor = Color.Red
        Me.TextBox9.Name = "TextBox9"
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'RichTextBox48
        '
        resources.ApplyResources(Me.RichTextBox48, "RichTextBox48")
        Me.RichTextBox48.BorderStyle = BorderStyle.None
        Me.RichTextBox48.Name = "RichTextBox48"
        '
        'RichTextBox49
        '
        resources.ApplyResources(Me.RichTextBox49, "RichTextBox49")
        Me.RichTextBox49.BorderStyle = BorderStyle.None
        Me.RichTextBox49.Name = "RichTextBox49"
        '
        'TabPage19
        '
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Controls.Add(Me.GroupBox22)
        Me.TabPage19.Controls.Add(Me.RichTextBox51)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Controls.Add(Me.ComboBox20)
        Me.GroupBox22.Controls.Add(Me.RichTextBox50)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'ComboBox20
        '
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1")})
        Me.ComboBox20.Name = "ComboBox20"
        '
        'RichTextBox50
        '
        resources.ApplyResources(Me.RichTextBox50, "RichTextBox50")
        Me.RichTextBox50.BorderStyle = BorderStyle.None
        Me.RichTextBox50.Name = "RichTextBox50"
        '
        'RichTextBox51
        '
        resources.ApplyResources(Me.RichTextBox51, "RichTextBox51")
        Me.RichTextBox51.BorderStyle = BorderStyle.None
        Me.RichTextBox51.Name = "RichTextBox51"
        '
        'TabPage20
        '
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Controls.Add(Me.GroupBox23)
        Me.TabPage20.Controls.Add(Me.RichTextBox54)
        Me.TabPage20.Controls.Add(Me.GroupBox24)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Controls.Add(Me.RichTextBox52)
        Me.GroupBox23.Controls.Add(Me.ComboBox21)
        Me.GroupBox23.Controls.Add(Me.RichTextBox53)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'RichTextBox52
        '
        resources.ApplyResources(Me.RichTextBox52, "RichTextBox52")
        Me.RichTextBox52.BorderStyle = BorderStyle.None
        Me.RichTextBox52.Name = "RichTextBox52"
        '
        'ComboBox21
        '
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1")})
        Me.ComboBox21.Name = "ComboBox21"
        '
        'RichTextBox53
        '
        resources.ApplyResources(Me.RichTextBox53, "RichTextBox53")
        Me.RichTextBox53.BorderStyle = BorderStyle.None
        Me.RichTextBox53.Name = "RichTextBox53"
        '
        'RichTextBox54
        '
        resources.ApplyResources(Me.RichTextBox54, "RichTextBox54")
        Me.RichTextBox54.BorderStyle = BorderStyle.None
        Me.RichTextBox54.Name = "RichTextBox54"
        '
        'GroupBox24
        '
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Controls.Add(Me.RichTextBox55)
        Me.GroupBox24.Controls.Add(Me.RichTextBox56)
        Me.GroupBox24.Controls.Add(Me.RichTextBox57)
        Me.GroupBox24.Controls.Add(Me.TextBox10)
        Me.GroupBox24.Controls.Add(Me.TrackBar2)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'RichTextBox55
        '
        resources.ApplyResources(Me.RichTextBox55, "RichTextBox55")
        Me.RichTextBox55.BorderStyle = BorderStyle.None
        Me.RichTextBox55.Name = "RichTextBox55"
        '
        'RichTextBox56
        '
        resources.ApplyResources(Me.RichTextBox56, "RichTextBox56")
        Me.RichTextBox56.BorderStyle = BorderStyle.None
        Me.RichTextBox56.Name = "RichTextBox56"
        '
        'RichTextBox57
        '
        resources.ApplyResources(Me.RichTextBox57, "RichTextBox57")
        Me.RichTextBox57.BorderStyle = BorderStyle.None
        Me.RichTextBox57.Name = "RichTextBox57"
        '
        'TextBox10
        '
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.BackColor = SystemColors.WindowFrame
        Me.TextBox10.BorderStyle = BorderStyle.None
        Me.TextBox10.ForeColor = Color.Red
        Me.TextBox10.Name = "TextBox10"
        '
        'TrackBar2
        '
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.BackColor = Color.Red
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Value = 10
        '
        'TabPage21
        '
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Controls.Add(Me.GroupBox25)
        Me.TabPage21.Controls.Add(Me.GroupBox26)
        Me.TabPage21.Controls.Add(Me.RichTextBox60)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Controls.Add(Me.ComboBox22)
        Me.GroupBox25.Controls.Add(Me.RichTextBox58)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'ComboBox22
        '
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1")})
        Me.ComboBox22.Name = "ComboBox22"
        '
        'RichTextBox58
        '
        resources.ApplyResources(Me.RichTextBox58, "RichTextBox58")
        Me.RichTextBox58.BorderStyle = BorderStyle.None
        Me.RichTextBox58.Name = "RichTextBox58"
        '
        'GroupBox26
        '
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Controls.Add(Me.ComboBox23)
        Me.GroupBox26.Controls.Add(Me.RichTextBox59)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'ComboBox23
        '
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1"), resources.GetString("ComboBox23.Items2")})
        Me.ComboBox23.Name = "ComboBox23"
        '
        'RichTextBox59
        '
        resources.ApplyResources(Me.RichTextBox59, "RichTextBox59")
        Me.RichTextBox59.BorderStyle = BorderStyle.None
        Me.RichTextBox59.Name = "RichTextBox59"
        '
        'RichTextBox60
        '
        resources.ApplyResources(Me.RichTextBox60, "RichTextBox60")
        Me.RichTextBox60.BorderStyle = BorderStyle.None
        Me.RichTextBox60.Name = "RichTextBox60"
        '
        'TabPage22
        '
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Controls.Add(Me.RichTextBox61)
        Me.TabPage22.Controls.Add(Me.Label32)
        Me.TabPage22.Controls.Add(Me.TextBox11)
        Me.TabPage22.Controls.Add(Me.GroupBox27)
        Me.TabPage22.Controls.Add(Me.GroupBox28)
        Me.TabPage22.Controls.Add(Me.RichTextBox68)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'RichTextBox61
        '
        resources.ApplyResources(Me.RichTextBox61, "RichTextBox61")
        Me.RichTextBox61.BorderStyle = BorderStyle.None
        Me.RichTextBox61.Name = "RichTextBox61"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'GroupBox27
        '
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Controls.Add(Me.ComboBox24)
        Me.GroupBox27.Controls.Add(Me.RichTextBox62)
        Me.GroupBox27.Controls.Add(Me.RichTextBox63)
        Me.GroupBox27.Controls.Add(Me.TextBox12)
        Me.GroupBox27.Controls.Add(Me.RichTextBox64)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'ComboBox24
        '
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1"), resources.GetString("ComboBox24.Items2"), resources.GetString("ComboBox24.Items3"), resources.GetString("ComboBox24.Items4"), resources.GetString("ComboBox24.Items5"), resources.GetString("ComboBox24.Items6"), resources.GetString("ComboBox24.Items7")})
        Me.ComboBox24.Name = "ComboBox24"
        '
        'RichTextBox62
        '
        resources.ApplyResources(Me.RichTextBox62, "RichTextBox62")
        Me.RichTextBox62.BorderStyle = BorderStyle.None
        Me.RichTextBox62.Name = "RichTextBox62"
        '
        'RichTextBox63
        '
        resources.ApplyResources(Me.RichTextBox63, "RichTextBox63")
        Me.RichTextBox63.BorderStyle = BorderStyle.None
        Me.RichTextBox63.Name = "RichTextBox63"
        '
        'TextBox12
        '
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.BackColor = SystemColors.WindowFrame
        Me.TextBox12.BorderStyle = BorderStyle.None
        Me.TextBox12.ForeColor = Color.Red
        Me.TextBox12.Name = "TextBox12"
        '
        'RichTextBox64
        '
        resources.ApplyResources(Me.RichTextBox64, "RichTextBox64")
        Me.RichTextBox64.BorderStyle = BorderStyle.None
        Me.RichTextBox64.Name = "RichTextBox64"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'GroupBox28
        '
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Controls.Add(Me.ComboBox25)
        Me.GroupBox28.Controls.Add(Me.RichTextBox65)
        Me.GroupBox28.Controls.Add(Me.RichTextBox66)
        Me.GroupBox28.Controls.Add(Me.TextBox13)
        Me.GroupBox28.Controls.Add(Me.RichTextBox67)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'ComboBox25
        '
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {resources.GetString("ComboBox25.Items"), resources.GetString("ComboBox25.Items1"), resources.GetString("ComboBox25.Items2"), resources.GetString("ComboBox25.Items3"), resources.GetString("ComboBox25.Items4"), resources.GetString("ComboBox25.Items5"), resources.GetString("ComboBox25.Items6"), resources.GetString("ComboBox25.Items7"), resources.GetString("ComboBox25.Items8")})
        Me.ComboBox25.Name = "ComboBox25"
        '
        'RichTextBox65
        '
        resources.ApplyResources(Me.RichTextBox65, "RichTextBox65")
        Me.RichTextBox65.BorderStyle = BorderStyle.None
        Me.RichTextBox65.Name = "RichTextBox65"
        '
        'RichTextBox66
        '
        resources.ApplyResources(Me.RichTextBox66, "RichTextBox66")
        Me.RichTextBox66.BorderStyle = BorderStyle.None
        Me.RichTextBox66.Name = "RichTextBox66"
        '
        'TextBox13
        '
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.BackColor = SystemColors.WindowFrame
        Me.TextBox13.BorderStyle = BorderStyle.None
        Me.TextBox13.ForeColor = Color.Red
        Me.TextBox13.Name = "TextBox13"
        '
        'RichTextBox67
        '
        resources.ApplyResources(Me.RichTextBox67, "RichTextBox67")
        Me.RichTextBox67.BorderStyle = BorderStyle.None
        Me.RichTextBox67.Name = "RichTextBox67"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'RichTextBox68
        '
        resources.ApplyResources(Me.RichTextBox68, "RichTextBox68")
        Me.RichTextBox68.BorderStyle = BorderStyle.None
        Me.RichTextBox68.Name = "RichTextBox68"
        '
        'TabPage23
        '
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Controls.Add(Me.GroupBox29)
        Me.TabPage23.Controls.Add(Me.GroupBox30)
        Me.TabPage23.Controls.Add(Me.GroupBox31)
        Me.TabPage23.Controls.Add(Me.GroupBox32)
        Me.TabPage23.Controls.Add(Me.GroupBox33)
        Me.TabPage23.Controls.Add(Me.RichTextBox74)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Controls.Add(Me.ComboBox26)
        Me.GroupBox29.Controls.Add(Me.RichTextBox69)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'ComboBox26
        '
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {resources.GetString("ComboBox26.Items"), resources.GetString("ComboBox26.Items1")})
        Me.ComboBox26.Name = "ComboBox26"
        '
        'RichTextBox69
        '
        resources.ApplyResources(Me.RichTextBox69, "RichTextBox69")
        Me.RichTextBox69.BorderStyle = BorderStyle.None
        Me.RichTextBox69.Name = "RichTextBox69"
        '
        'GroupBox30
        '
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox30.Controls.Add(Me.RichTextBox70)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'NumericUpDown13
        '
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.BackColor = Color.Black
        Me.NumericUpDown13.BorderStyle = BorderStyle.None
        Me.NumericUpDown13.ForeColor = Color.Red
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        '
        'RichTextBox70
        '
        resources.ApplyResources(Me.RichTextBox70, "RichTextBox70")
        Me.RichTextBox70.BorderStyle = BorderStyle.None
        Me.RichTextBox70.Name = "RichTextBox70"
        '
        'GroupBox31
        '
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox31.Controls.Add(Me.RichTextBox71)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'NumericUpDown14
        '
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.BackColor = Color.Black
        Me.NumericUpDown14.BorderStyle = BorderStyle.None
        Me.NumericUpDown14.ForeColor = Color.Red
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'RichTextBox71
        '
        resources.ApplyResources(Me.RichTextBox71, "RichTextBox71")
        Me.RichTextBox71.BorderStyle = BorderStyle.None
        Me.RichTextBox71.Name = "RichTextBox71"
        '
        'GroupBox32
        '
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Controls.Add(Me.ComboBox27)
        Me.GroupBox32.Controls.Add(Me.RichTextBox72)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'ComboBox27
        '
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {resources.GetString("ComboBox27.Items"), resources.GetString("ComboBox27.Items1"), resources.GetString("ComboBox27.Items2"), resources.GetString("ComboBox27.Items3")})
        Me.ComboBox27.Name = "ComboBox27"
        '
        'RichTextBox72
        '
        resources.ApplyResources(Me.RichTextBox72, "RichTextBox72")
        Me.RichTextBox72.BorderStyle = BorderStyle.None
        Me.RichTextBox72.Name = "RichTextBox72"
        '
        'GroupBox33
        '
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Controls.Add(Me.ComboBox28)
        Me.GroupBox33.Controls.Add(Me.RichTextBox73)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'ComboBox28
        '
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {resources.GetString("ComboBox28.Items"), resources.GetString("ComboBox28.Items1")})
        Me.ComboBox28.Name = "ComboBox28"
        '
        'RichTextBox73
        '
        resources.ApplyResources(Me.RichTextBox73, "RichTextBox73")
        Me.RichTextBox73.BorderStyle = BorderStyle.None
        Me.RichTextBox73.Name = "RichTextBox73"
        '
        'RichTextBox74
        '
        resources.ApplyResources(Me.RichTextBox74, "RichTextBox74")
        Me.RichTextBox74.BorderStyle = BorderStyle.None
        Me.RichTextBox74.Name = "RichTextBox74"
        '
        'Procedura_guidata
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.LightSkyBlue
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.Tab)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.ForeColor = Color.Black
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.NumericUpDown16, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown33, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown34, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown35, ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.DratefenGroupBox3.ResumeLayout(False)
        Me.DratefenGroupBox3.PerformLayout()
        CType(Me.num485addr2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num485tmo2, ComponentModel.ISupportInitialize).EndInit()
        Me.gb4851.ResumeLayout(False)
        Me.gb4851.PerformLayout()
        CType(Me.num485addr1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num485tmo1, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        CType(Me.numTestCnt4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestTot4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestCnt3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestTot3, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestCnt2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestTot2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestCnt1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTestTot1, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.DratefenTabPage1.ResumeLayout(False)
        Me.DratefenTabPage1.PerformLayout()
        Me.gbAna2.ResumeLayout(False)
        Me.gbAna2.PerformLayout()
        CType(Me.numAna2scalaEngFine, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAna2scalaFine, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAna2scalaEngInizio, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAna2scalaInizio, ComponentModel.ISupportInitialize).EndInit()
        Me.gbAna1.ResumeLayout(False)
        Me.gbAna1.PerformLayout()
        CType(Me.numAna1scalaEngFine, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAna1scalaFine, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAna1scalaEngInizio, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAna1scalaInizio, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAnaTc, ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenTabPage2.ResumeLayout(False)
        Me.DratefenTabPage2.PerformLayout()
        Me.gbDig4.ResumeLayout(False)
        Me.gbDig4.PerformLayout()
        CType(Me.numDig4filter, ComponentModel.ISupportInitialize).EndInit()
        Me.gbDig3.ResumeLayout(False)
        Me.gbDig3.PerformLayout()
        CType(Me.numDig3filter, ComponentModel.ISupportInitialize).EndInit()
        Me.gbDig2.ResumeLayout(False)
        Me.gbDig2.PerformLayout()
        CType(Me.numDig2filter, ComponentModel.ISupportInitialize).EndInit()
        Me.gbDig1.ResumeLayout(False)
        Me.gbDig1.PerformLayout()
        CType(Me.numDig1filter, ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenTabPage3.ResumeLayout(False)
        Me.DratefenTabPage3.PerformLayout()
        CType(Me.numOutFail, ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenTabPage4.ResumeLayout(False)
        Me.DratefenTabPage4.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.NumericUpDown5, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.NumericUpDown6, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.NumericUpDown8, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PictureBox7, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.TrackBar1, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.PictureBox8, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.TrackBar2, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.NumericUpDown11, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.NumericUpDown12, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        CType(Me.NumericUpDown13, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        CType(Me.NumericUpDown14, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
