Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.RichTextBox25 = New System.Windows.Forms.RichTextBox()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.ButtonHome = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TabControl1 = New EasyZCSG.DratefenTabControl()
        Me.TabPage35 = New EasyZCSG.DratefenTabPage()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label_versione = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.TabPage30 = New EasyZCSG.DratefenTabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnOffline = New System.Windows.Forms.Button()
        Me.btnRicercaAut = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage31 = New EasyZCSG.DratefenTabPage()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.btnStopRicAut = New System.Windows.Forms.Button()
        Me.pBarRicercaAut = New System.Windows.Forms.ProgressBar()
        Me.TabPage2 = New EasyZCSG.DratefenTabPage()
        Me.DratefenGroupBoxCellFullScale = New EasyZCSG.DratefenGroupBox()
        Me.TextBoxUnitCellFullScale = New System.Windows.Forms.TextBox()
        Me.CellFullScale = New System.Windows.Forms.NumericUpDown()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox11 = New EasyZCSG.DratefenGroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ComboBoxMeasureUnit = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMode = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox10 = New EasyZCSG.DratefenGroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SenseRatio = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBoxKnownWeight = New EasyZCSG.DratefenGroupBox()
        Me.TextBoxKnonWeight = New System.Windows.Forms.TextBox()
        Me.KnownWeight = New System.Windows.Forms.NumericUpDown()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage3 = New EasyZCSG.DratefenTabPage()
        Me.DratefenGroupBox12 = New EasyZCSG.DratefenGroupBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.SampleNr = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxHysteresis = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ComboBoxADCSpeed = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TabPage4 = New EasyZCSG.DratefenTabPage()
        Me.GroupBoxNCNO = New EasyZCSG.DratefenGroupBox()
        Me.ComboBoxNoNcOut = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBoxThreshold = New EasyZCSG.DratefenGroupBox()
        Me.Threshold = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxThreshold = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.GroupBoxDigOutConf = New EasyZCSG.DratefenGroupBox()
        Me.ComboBoxOutMode = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxInOutSelect = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage26 = New EasyZCSG.DratefenTabPage()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Picture1_SW1 = New System.Windows.Forms.PictureBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.ButtonTornaMenuCfg = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.TabPage27 = New EasyZCSG.DratefenTabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnTestCfg = New System.Windows.Forms.Button()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.TabPage28 = New EasyZCSG.DratefenTabPage()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.btnLoadStrum = New System.Windows.Forms.Button()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.TabPage29 = New EasyZCSG.DratefenTabPage()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pBar3 = New System.Windows.Forms.ProgressBar()
        Me.btnSendStrum = New System.Windows.Forms.Button()
        Me.btnChangeCfg = New System.Windows.Forms.Button()
        Me.TabPage33 = New EasyZCSG.DratefenTabPage()
        Me.PictureBoxStable = New System.Windows.Forms.PictureBox()
        Me.PictureBoxNegative = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOverweight = New System.Windows.Forms.PictureBox()
        Me.PictureBoxThreshold = New System.Windows.Forms.PictureBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TextBoxFuncMode = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonCellCalibration = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBoxContatori = New EasyZCSG.DratefenGroupBox()
        Me.TextBoxInteger = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.TextBoxNETWeight = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBoxADCVAL = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.ButtonGetTareRAM = New System.Windows.Forms.Button()
        Me.pBarReading = New System.Windows.Forms.ProgressBar()
        Me.TabPage1 = New EasyZCSG.DratefenTabPage()
        Me.cmbModbusCom = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.cmbModbusParity = New System.Windows.Forms.ComboBox()
        Me.cmbModbusBaud = New System.Windows.Forms.ComboBox()
        Me.numModbusAddr = New System.Windows.Forms.NumericUpDown()
        Me.TabPage7 = New EasyZCSG.DratefenTabPage()
        Me.DratefenGroupBox15 = New EasyZCSG.DratefenGroupBox()
        Me.CANAddr = New System.Windows.Forms.NumericUpDown()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.ComboBoxCANBaud = New System.Windows.Forms.ComboBox()
        Me.DratefenGroupBox14 = New EasyZCSG.DratefenGroupBox()
        Me.TextBoxDPeso = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.DTime = New System.Windows.Forms.NumericUpDown()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DWeight = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox13 = New EasyZCSG.DratefenGroupBox()
        Me.TextBox0 = New System.Windows.Forms.TextBox()
        Me.TextBox30000 = New System.Windows.Forms.TextBox()
        Me.MinShortWeight = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.MaxShortWeight = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TabPage5 = New EasyZCSG.DratefenTabPage()
        Me.DratefenGroupBox9 = New EasyZCSG.DratefenGroupBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.ButtonGetTareFLASHUNKNOWN = New System.Windows.Forms.Button()
        Me.ProgressBarWithout = New System.Windows.Forms.ProgressBar()
        Me.DratefenGroupBox8 = New EasyZCSG.DratefenGroupBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TextBoxNetWithout = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TextBoxADCVALWithout = New System.Windows.Forms.TextBox()
        Me.LabelTitolo2 = New System.Windows.Forms.Label()
        Me.LabelTitolo = New System.Windows.Forms.Label()
        Me.DratefenGroupBox5 = New EasyZCSG.DratefenGroupBox()
        Me.DratefenGroupBox17 = New EasyZCSG.DratefenGroupBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.ButtonEndCalWithout = New System.Windows.Forms.Button()
        Me.TabPage6 = New EasyZCSG.DratefenTabPage()
        Me.ProgressBarWith = New System.Windows.Forms.ProgressBar()
        Me.DratefenGroupBox7 = New EasyZCSG.DratefenGroupBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TextBoxNETWEIGHTwith = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TextBoxADCVALWith = New System.Windows.Forms.TextBox()
        Me.DratefenGroupBox1 = New EasyZCSG.DratefenGroupBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.NumericUpDownKnownWeight = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ButtonSetKnown = New System.Windows.Forms.Button()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox6 = New EasyZCSG.DratefenGroupBox()
        Me.DratefenGroupBox2 = New EasyZCSG.DratefenGroupBox()
        Me.ButtonGetTareKnown = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox3 = New EasyZCSG.DratefenGroupBox()
        Me.ButtonGetKnown = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox4 = New EasyZCSG.DratefenGroupBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.ButtonEndCalWith = New System.Windows.Forms.Button()
        Me.TabPage8 = New EasyZCSG.DratefenTabPage()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.ButtonSendConfigurationAndCell = New System.Windows.Forms.Button()
        Me.TabPage13 = New EasyZCSG.DratefenTabPage()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage14 = New EasyZCSG.DratefenTabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage15 = New EasyZCSG.DratefenTabPage()
        Me.GroupBox17 = New EasyZCSG.DratefenGroupBox()
        Me.RichTextBox38 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBox18 = New EasyZCSG.DratefenGroupBox()
        Me.RichTextBox39 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage16 = New EasyZCSG.DratefenTabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New EasyZCSG.DratefenGroupBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox40 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox41 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage17 = New EasyZCSG.DratefenTabPage()
        Me.RichTextBox42 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox43 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox44 = New System.Windows.Forms.RichTextBox()
        Me.TrackBar1 = New EasyZCSG.DratefenTrackBar()
        Me.RichTextBox45 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabPage18 = New EasyZCSG.DratefenTabPage()
        Me.GroupBox20 = New EasyZCSG.DratefenGroupBox()
        Me.RichTextBox46 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.GroupBox21 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox47 = New System.Windows.Forms.RichTextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox48 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox49 = New System.Windows.Forms.RichTextBox()
        Me.TabPage19 = New EasyZCSG.DratefenTabPage()
        Me.GroupBox22 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox50 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox51 = New System.Windows.Forms.RichTextBox()
        Me.TabPage20 = New EasyZCSG.DratefenTabPage()
        Me.GroupBox23 = New EasyZCSG.DratefenGroupBox()
        Me.RichTextBox52 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox53 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox54 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox24 = New EasyZCSG.DratefenGroupBox()
        Me.RichTextBox55 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox56 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox57 = New System.Windows.Forms.RichTextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TrackBar2 = New EasyZCSG.DratefenTrackBar()
        Me.TabPage21 = New EasyZCSG.DratefenTabPage()
        Me.GroupBox25 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox58 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox26 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox59 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox60 = New System.Windows.Forms.RichTextBox()
        Me.TabPage22 = New EasyZCSG.DratefenTabPage()
        Me.RichTextBox61 = New System.Windows.Forms.RichTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.GroupBox27 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox62 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox63 = New System.Windows.Forms.RichTextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.RichTextBox64 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox28 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox65 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox66 = New System.Windows.Forms.RichTextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.RichTextBox67 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox68 = New System.Windows.Forms.RichTextBox()
        Me.TabPage23 = New EasyZCSG.DratefenTabPage()
        Me.GroupBox29 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox69 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox30 = New EasyZCSG.DratefenGroupBox()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox70 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox31 = New EasyZCSG.DratefenGroupBox()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox71 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox32 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox72 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox33 = New EasyZCSG.DratefenGroupBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox73 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox74 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage31.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.DratefenGroupBoxCellFullScale.SuspendLayout()
        CType(Me.CellFullScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBox11.SuspendLayout()
        Me.DratefenGroupBox10.SuspendLayout()
        CType(Me.SenseRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxKnownWeight.SuspendLayout()
        CType(Me.KnownWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.DratefenGroupBox12.SuspendLayout()
        CType(Me.SampleNr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBoxNCNO.SuspendLayout()
        Me.GroupBoxThreshold.SuspendLayout()
        CType(Me.Threshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDigOutConf.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        CType(Me.Picture1_SW1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        CType(Me.PictureBoxStable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxNegative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOverweight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxContatori.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.DratefenGroupBox15.SuspendLayout()
        CType(Me.CANAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBox14.SuspendLayout()
        CType(Me.DTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBox13.SuspendLayout()
        CType(Me.MinShortWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxShortWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.DratefenGroupBox9.SuspendLayout()
        Me.DratefenGroupBox8.SuspendLayout()
        Me.DratefenGroupBox5.SuspendLayout()
        Me.DratefenGroupBox17.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.DratefenGroupBox7.SuspendLayout()
        Me.DratefenGroupBox1.SuspendLayout()
        CType(Me.NumericUpDownKnownWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBox6.SuspendLayout()
        Me.DratefenGroupBox2.SuspendLayout()
        Me.DratefenGroupBox3.SuspendLayout()
        Me.DratefenGroupBox4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox25
        '
        Me.RichTextBox25.AccessibleDescription = Nothing
        Me.RichTextBox25.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox25, "RichTextBox25")
        Me.RichTextBox25.BackgroundImage = Nothing
        Me.RichTextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox25.Name = "RichTextBox25"
        '
        'btnIndietro
        '
        Me.btnIndietro.AccessibleDescription = Nothing
        Me.btnIndietro.AccessibleName = Nothing
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnIndietro.BackgroundImage = Nothing
        Me.btnIndietro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIndietro.Image = My.Resources.Resources.indietro3_trasp_ok
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.UseVisualStyleBackColor = False
        '
        'btnAvanti
        '
        Me.btnAvanti.AccessibleDescription = Nothing
        Me.btnAvanti.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAvanti.BackgroundImage = Nothing
        Me.btnAvanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAvanti.Image = My.Resources.Resources.avanti3_trasp_ok
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.UseVisualStyleBackColor = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 50
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AccessibleDescription = Nothing
        Me.MenuStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackColor = System.Drawing.Color.SkyBlue
        Me.MenuStrip1.BackgroundImage = Nothing
        Me.MenuStrip1.Font = Nothing
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.LinguaToolStripMenuItem1, Me.InformazioniToolStripMenuItem1})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.AccessibleDescription = Nothing
        Me.FileToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.FileToolStripMenuItem1, "FileToolStripMenuItem1")
        Me.FileToolStripMenuItem1.BackgroundImage = Nothing
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.AccessibleDescription = Nothing
        Me.ExitToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        Me.ExitToolStripMenuItem.BackgroundImage = Nothing
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'LinguaToolStripMenuItem1
        '
        Me.LinguaToolStripMenuItem1.AccessibleDescription = Nothing
        Me.LinguaToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.LinguaToolStripMenuItem1, "LinguaToolStripMenuItem1")
        Me.LinguaToolStripMenuItem1.BackgroundImage = Nothing
        Me.LinguaToolStripMenuItem1.Name = "LinguaToolStripMenuItem1"
        Me.LinguaToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        'InformazioniToolStripMenuItem1
        '
        Me.InformazioniToolStripMenuItem1.AccessibleDescription = Nothing
        Me.InformazioniToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.InformazioniToolStripMenuItem1, "InformazioniToolStripMenuItem1")
        Me.InformazioniToolStripMenuItem1.BackgroundImage = Nothing
        Me.InformazioniToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.ControllaAggiornamentoToolStripMenuItem1})
        Me.InformazioniToolStripMenuItem1.Name = "InformazioniToolStripMenuItem1"
        Me.InformazioniToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.AccessibleDescription = Nothing
        Me.HelpToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.HelpToolStripMenuItem1, "HelpToolStripMenuItem1")
        Me.HelpToolStripMenuItem1.BackgroundImage = Nothing
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        'ControllaAggiornamentoToolStripMenuItem1
        '
        Me.ControllaAggiornamentoToolStripMenuItem1.AccessibleDescription = Nothing
        Me.ControllaAggiornamentoToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem1, "ControllaAggiornamentoToolStripMenuItem1")
        Me.ControllaAggiornamentoToolStripMenuItem1.BackgroundImage = Nothing
        Me.ControllaAggiornamentoToolStripMenuItem1.Name = "ControllaAggiornamentoToolStripMenuItem1"
        Me.ControllaAggiornamentoToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.AccessibleDescription = Nothing
        Me.FileToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        Me.FileToolStripMenuItem.BackgroundImage = Nothing
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.AccessibleDescription = Nothing
        Me.EsciToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.EsciToolStripMenuItem, "EsciToolStripMenuItem")
        Me.EsciToolStripMenuItem.BackgroundImage = Nothing
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'LinguaToolStripMenuItem
        '
        Me.LinguaToolStripMenuItem.AccessibleDescription = Nothing
        Me.LinguaToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.LinguaToolStripMenuItem, "LinguaToolStripMenuItem")
        Me.LinguaToolStripMenuItem.BackgroundImage = Nothing
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        Me.LinguaToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.AccessibleDescription = Nothing
        Me.InformazioniToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.InformazioniToolStripMenuItem, "InformazioniToolStripMenuItem")
        Me.InformazioniToolStripMenuItem.BackgroundImage = Nothing
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.ControllaAggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.AccessibleDescription = Nothing
        Me.HelpToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        Me.HelpToolStripMenuItem.BackgroundImage = Nothing
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ControllaAggiornamentoToolStripMenuItem
        '
        Me.ControllaAggiornamentoToolStripMenuItem.AccessibleDescription = Nothing
        Me.ControllaAggiornamentoToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem, "ControllaAggiornamentoToolStripMenuItem")
        Me.ControllaAggiornamentoToolStripMenuItem.BackgroundImage = Nothing
        Me.ControllaAggiornamentoToolStripMenuItem.Name = "ControllaAggiornamentoToolStripMenuItem"
        Me.ControllaAggiornamentoToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'Label38
        '
        Me.Label38.AccessibleDescription = Nothing
        Me.Label38.AccessibleName = Nothing
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        Me.Label39.AccessibleDescription = Nothing
        Me.Label39.AccessibleName = Nothing
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Name = "Label39"
        '
        'btnHelp
        '
        Me.btnHelp.AccessibleDescription = Nothing
        Me.btnHelp.AccessibleName = Nothing
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnHelp.BackgroundImage = Nothing
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Image = My.Resources.Resources.help_trasp
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'txtStato
        '
        Me.txtStato.AccessibleDescription = Nothing
        Me.txtStato.AccessibleName = Nothing
        resources.ApplyResources(Me.txtStato, "txtStato")
        Me.txtStato.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtStato.BackgroundImage = Nothing
        Me.txtStato.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStato.Name = "txtStato"
        Me.txtStato.ReadOnly = True
        '
        'ButtonHome
        '
        Me.ButtonHome.AccessibleDescription = Nothing
        Me.ButtonHome.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonHome, "ButtonHome")
        Me.ButtonHome.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonHome.BackgroundImage = Nothing
        Me.ButtonHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonHome.Image = My.Resources.Resources.home
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.UseVisualStyleBackColor = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 3000
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.AccessibleDescription = Nothing
        Me.NumericUpDown16.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown16.DecimalPlaces = 5
        Me.NumericUpDown16.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label49
        '
        Me.Label49.AccessibleDescription = Nothing
        Me.Label49.AccessibleName = Nothing
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Name = "Label49"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.AccessibleDescription = Nothing
        Me.NumericUpDown17.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown17.DecimalPlaces = 5
        Me.NumericUpDown17.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label50
        '
        Me.Label50.AccessibleDescription = Nothing
        Me.Label50.AccessibleName = Nothing
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Name = "Label50"
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.AccessibleDescription = Nothing
        Me.NumericUpDown18.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown18.DecimalPlaces = 5
        Me.NumericUpDown18.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label51
        '
        Me.Label51.AccessibleDescription = Nothing
        Me.Label51.AccessibleName = Nothing
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Name = "Label51"
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.AccessibleDescription = Nothing
        Me.NumericUpDown19.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown19.DecimalPlaces = 5
        Me.NumericUpDown19.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label52
        '
        Me.Label52.AccessibleDescription = Nothing
        Me.Label52.AccessibleName = Nothing
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.TabPage35)
        Me.TabControl1.Controls.Add(Me.TabPage30)
        Me.TabControl1.Controls.Add(Me.TabPage31)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage26)
        Me.TabControl1.Controls.Add(Me.TabPage27)
        Me.TabControl1.Controls.Add(Me.TabPage28)
        Me.TabControl1.Controls.Add(Me.TabPage29)
        Me.TabControl1.Controls.Add(Me.TabPage33)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage35
        '
        Me.TabPage35.AccessibleDescription = Nothing
        Me.TabPage35.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage35.Controls.Add(Me.Label45)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_versione)
        Me.TabPage35.Controls.Add(Me.Label123)
        Me.TabPage35.Font = Nothing
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AccessibleDescription = Nothing
        Me.Label45.AccessibleName = Nothing
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Name = "Label45"
        '
        'Label124
        '
        Me.Label124.AccessibleDescription = Nothing
        Me.Label124.AccessibleName = Nothing
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Name = "Label124"
        '
        'Label_versione
        '
        Me.Label_versione.AccessibleDescription = Nothing
        Me.Label_versione.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_versione, "Label_versione")
        Me.Label_versione.ForeColor = System.Drawing.Color.Red
        Me.Label_versione.Name = "Label_versione"
        '
        'Label123
        '
        Me.Label123.AccessibleDescription = Nothing
        Me.Label123.AccessibleName = Nothing
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Name = "Label123"
        '
        'TabPage30
        '
        Me.TabPage30.AccessibleDescription = Nothing
        Me.TabPage30.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.BackColor = System.Drawing.Color.Transparent
        Me.TabPage30.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage30.Controls.Add(Me.Label1)
        Me.TabPage30.Controls.Add(Me.Label85)
        Me.TabPage30.Controls.Add(Me.Label60)
        Me.TabPage30.Controls.Add(Me.Label137)
        Me.TabPage30.Controls.Add(Me.Label136)
        Me.TabPage30.Controls.Add(Me.Label104)
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.Label102)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.PictureBox3)
        Me.TabPage30.Font = Nothing
        Me.TabPage30.ForeColor = System.Drawing.Color.Black
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'Label85
        '
        Me.Label85.AccessibleDescription = Nothing
        Me.Label85.AccessibleName = Nothing
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'Label60
        '
        Me.Label60.AccessibleDescription = Nothing
        Me.Label60.AccessibleName = Nothing
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        '
        'Label137
        '
        Me.Label137.AccessibleDescription = Nothing
        Me.Label137.AccessibleName = Nothing
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Name = "Label137"
        '
        'Label136
        '
        Me.Label136.AccessibleDescription = Nothing
        Me.Label136.AccessibleName = Nothing
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Name = "Label136"
        '
        'Label104
        '
        Me.Label104.AccessibleDescription = Nothing
        Me.Label104.AccessibleName = Nothing
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        '
        'Label103
        '
        Me.Label103.AccessibleDescription = Nothing
        Me.Label103.AccessibleName = Nothing
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        '
        'Label102
        '
        Me.Label102.AccessibleDescription = Nothing
        Me.Label102.AccessibleName = Nothing
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Name = "Label102"
        '
        'Label33
        '
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        '
        'btnOffline
        '
        Me.btnOffline.AccessibleDescription = Nothing
        Me.btnOffline.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOffline.BackgroundImage = My.Resources.Resources.offline_trasp_Z
        Me.btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOffline.Font = Nothing
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        '
        'btnRicercaAut
        '
        Me.btnRicercaAut.AccessibleDescription = Nothing
        Me.btnRicercaAut.AccessibleName = Nothing
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaAut.BackgroundImage = Nothing
        Me.btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaAut.Font = Nothing
        Me.btnRicercaAut.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = Nothing
        Me.PictureBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.collegamento_jack_ZC_SG
        Me.PictureBox3.Font = Nothing
        Me.PictureBox3.ImageLocation = Nothing
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'TabPage31
        '
        Me.TabPage31.AccessibleDescription = Nothing
        Me.TabPage31.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.BackColor = System.Drawing.Color.Transparent
        Me.TabPage31.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.Font = Nothing
        Me.TabPage31.ForeColor = System.Drawing.Color.Black
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.AccessibleDescription = Nothing
        Me.Label107.AccessibleName = Nothing
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Name = "Label107"
        '
        'Label106
        '
        Me.Label106.AccessibleDescription = Nothing
        Me.Label106.AccessibleName = Nothing
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        '
        'btnStopRicAut
        '
        Me.btnStopRicAut.AccessibleDescription = Nothing
        Me.btnStopRicAut.AccessibleName = Nothing
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopRicAut.BackgroundImage = Nothing
        Me.btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopRicAut.Font = Nothing
        Me.btnStopRicAut.Image = My.Resources.Resources.stop_trasp
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        '
        'pBarRicercaAut
        '
        Me.pBarRicercaAut.AccessibleDescription = Nothing
        Me.pBarRicercaAut.AccessibleName = Nothing
        resources.ApplyResources(Me.pBarRicercaAut, "pBarRicercaAut")
        Me.pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBarRicercaAut.BackgroundImage = Nothing
        Me.pBarRicercaAut.Font = Nothing
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Value = 50
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = Nothing
        Me.TabPage2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.Controls.Add(Me.DratefenGroupBoxCellFullScale)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBox11)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBoxKnownWeight)
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Font = Nothing
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DratefenGroupBoxCellFullScale
        '
        Me.DratefenGroupBoxCellFullScale.AccessibleDescription = Nothing
        Me.DratefenGroupBoxCellFullScale.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBoxCellFullScale, "DratefenGroupBoxCellFullScale")
        Me.DratefenGroupBoxCellFullScale.BackgroundImage = Nothing
        Me.DratefenGroupBoxCellFullScale.Controls.Add(Me.TextBoxUnitCellFullScale)
        Me.DratefenGroupBoxCellFullScale.Controls.Add(Me.CellFullScale)
        Me.DratefenGroupBoxCellFullScale.Controls.Add(Me.Label53)
        Me.DratefenGroupBoxCellFullScale.Font = Nothing
        Me.DratefenGroupBoxCellFullScale.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBoxCellFullScale.Name = "DratefenGroupBoxCellFullScale"
        Me.DratefenGroupBoxCellFullScale.TabStop = False
        '
        'TextBoxUnitCellFullScale
        '
        Me.TextBoxUnitCellFullScale.AccessibleDescription = Nothing
        Me.TextBoxUnitCellFullScale.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxUnitCellFullScale, "TextBoxUnitCellFullScale")
        Me.TextBoxUnitCellFullScale.BackgroundImage = Nothing
        Me.TextBoxUnitCellFullScale.Name = "TextBoxUnitCellFullScale"
        '
        'CellFullScale
        '
        Me.CellFullScale.AccessibleDescription = Nothing
        Me.CellFullScale.AccessibleName = Nothing
        resources.ApplyResources(Me.CellFullScale, "CellFullScale")
        Me.CellFullScale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CellFullScale.DecimalPlaces = 2
        Me.CellFullScale.ForeColor = System.Drawing.Color.Black
        Me.CellFullScale.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.CellFullScale.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CellFullScale.Name = "CellFullScale"
        Me.CellFullScale.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label53
        '
        Me.Label53.AccessibleDescription = Nothing
        Me.Label53.AccessibleName = Nothing
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        '
        'DratefenGroupBox11
        '
        Me.DratefenGroupBox11.AccessibleDescription = Nothing
        Me.DratefenGroupBox11.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox11, "DratefenGroupBox11")
        Me.DratefenGroupBox11.BackgroundImage = Nothing
        Me.DratefenGroupBox11.Controls.Add(Me.Label65)
        Me.DratefenGroupBox11.Controls.Add(Me.ComboBoxMeasureUnit)
        Me.DratefenGroupBox11.Controls.Add(Me.ComboBoxMode)
        Me.DratefenGroupBox11.Controls.Add(Me.Label8)
        Me.DratefenGroupBox11.Font = Nothing
        Me.DratefenGroupBox11.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox11.Name = "DratefenGroupBox11"
        Me.DratefenGroupBox11.TabStop = False
        '
        'Label65
        '
        Me.Label65.AccessibleDescription = Nothing
        Me.Label65.AccessibleName = Nothing
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'ComboBoxMeasureUnit
        '
        Me.ComboBoxMeasureUnit.AccessibleDescription = Nothing
        Me.ComboBoxMeasureUnit.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxMeasureUnit, "ComboBoxMeasureUnit")
        Me.ComboBoxMeasureUnit.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxMeasureUnit.BackgroundImage = Nothing
        Me.ComboBoxMeasureUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMeasureUnit.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxMeasureUnit.FormattingEnabled = True
        Me.ComboBoxMeasureUnit.Items.AddRange(New Object() {resources.GetString("ComboBoxMeasureUnit.Items"), resources.GetString("ComboBoxMeasureUnit.Items1"), resources.GetString("ComboBoxMeasureUnit.Items2"), resources.GetString("ComboBoxMeasureUnit.Items3"), resources.GetString("ComboBoxMeasureUnit.Items4"), resources.GetString("ComboBoxMeasureUnit.Items5"), resources.GetString("ComboBoxMeasureUnit.Items6")})
        Me.ComboBoxMeasureUnit.Name = "ComboBoxMeasureUnit"
        '
        'ComboBoxMode
        '
        Me.ComboBoxMode.AccessibleDescription = Nothing
        Me.ComboBoxMode.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxMode, "ComboBoxMode")
        Me.ComboBoxMode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxMode.BackgroundImage = Nothing
        Me.ComboBoxMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxMode.FormattingEnabled = True
        Me.ComboBoxMode.Items.AddRange(New Object() {resources.GetString("ComboBoxMode.Items"), resources.GetString("ComboBoxMode.Items1")})
        Me.ComboBoxMode.Name = "ComboBoxMode"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'DratefenGroupBox10
        '
        Me.DratefenGroupBox10.AccessibleDescription = Nothing
        Me.DratefenGroupBox10.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox10, "DratefenGroupBox10")
        Me.DratefenGroupBox10.BackgroundImage = Nothing
        Me.DratefenGroupBox10.Controls.Add(Me.Label14)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents RichTextBox25 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents ButtonHome As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As EasyZCSG.DratefenTabControl
    Friend WithEvents TabPage35 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label_versione As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents TabPage30 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOffline As System.Windows.Forms.Button
    Friend WithEvents btnRicercaAut As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage31 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents btnStopRicAut As System.Windows.Forms.Button
    Friend WithEvents pBarRicercaAut As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage2 As EasyZCSG.DratefenTabPage
    Friend WithEvents DratefenGroupBoxCellFullScale As EasyZCSG.DratefenGroupBox
    Friend WithEvents TextBoxUnitCellFullScale As System.Windows.Forms.TextBox
    Friend WithEvents CellFullScale As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox11 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMeasureUnit As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox10 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents SenseRatio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxKnownWeight As EasyZCSG.DratefenGroupBox
    Friend WithEvents TextBoxKnonWeight As System.Windows.Forms.TextBox
    Friend WithEvents KnownWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As EasyZCSG.DratefenTabPage
    Friend WithEvents DratefenGroupBox12 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents SampleNr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHysteresis As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxADCSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As EasyZCSG.DratefenTabPage
    Friend WithEvents GroupBoxNCNO As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBoxNoNcOut As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxThreshold As EasyZCSG.DratefenGroupBox
    Friend WithEvents Threshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBoxThreshold As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxDigOutConf As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBoxOutMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxInOutSelect As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TabPage26 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Picture1_SW1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents ButtonTornaMenuCfg As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents btnSaveCfgFile As System.Windows.Forms.Button
    Friend WithEvents TabPage27 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnTestCfg As System.Windows.Forms.Button
    Friend WithEvents btnModCfg As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage28 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnLoadStrum As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents TabPage29 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSendStrum As System.Windows.Forms.Button
    Friend WithEvents btnChangeCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage33 As EasyZCSG.DratefenTabPage
    Friend WithEvents PictureBoxStable As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxNegative As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOverweight As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxThreshold As System.Windows.Forms.PictureBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFuncMode As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonCellCalibration As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxContatori As EasyZCSG.DratefenGroupBox
    Friend WithEvents TextBoxInteger As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNETWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TextBoxADCVAL As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents ButtonGetTareRAM As System.Windows.Forms.Button
    Friend WithEvents pBarReading As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage1 As EasyZCSG.DratefenTabPage
    Friend WithEvents cmbModbusCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents cmbModbusParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusBaud As System.Windows.Forms.ComboBox
    Friend WithEvents numModbusAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage7 As EasyZCSG.DratefenTabPage
    Friend WithEvents DratefenGroupBox15 As EasyZCSG.DratefenGroupBox
    Friend WithEvents CANAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCANBaud As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenGroupBox14 As EasyZCSG.DratefenGroupBox
    Friend WithEvents TextBoxDPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents DTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents DWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox13 As EasyZCSG.DratefenGroupBox
    Friend WithEvents TextBox0 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30000 As System.Windows.Forms.TextBox
    Friend WithEvents MinShortWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents MaxShortWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As EasyZCSG.DratefenTabPage
    Friend WithEvents DratefenGroupBox9 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents ButtonGetTareFLASHUNKNOWN As System.Windows.Forms.Button
    Friend WithEvents ProgressBarWithout As System.Windows.Forms.ProgressBar
    Friend WithEvents DratefenGroupBox8 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNetWithout As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TextBoxADCVALWithout As System.Windows.Forms.TextBox
    Friend WithEvents LabelTitolo2 As System.Windows.Forms.Label
    Friend WithEvents LabelTitolo As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox5 As EasyZCSG.DratefenGroupBox
    Friend WithEvents DratefenGroupBox17 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents ButtonEndCalWithout As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As EasyZCSG.DratefenTabPage
    Friend WithEvents ProgressBarWith As System.Windows.Forms.ProgressBar
    Friend WithEvents DratefenGroupBox7 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNETWEIGHTwith As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TextBoxADCVALWith As System.Windows.Forms.TextBox
    Friend WithEvents DratefenGroupBox1 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownKnownWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents ButtonSetKnown As System.Windows.Forms.Button
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox6 As EasyZCSG.DratefenGroupBox
    Friend WithEvents DratefenGroupBox2 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ButtonGetTareKnown As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox3 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ButtonGetKnown As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox4 As EasyZCSG.DratefenGroupBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents ButtonEndCalWith As System.Windows.Forms.Button
    Friend WithEvents TabPage8 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents ButtonSendConfigurationAndCell As System.Windows.Forms.Button
    Friend WithEvents TabPage13 As EasyZCSG.DratefenTabPage
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TabPage14 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TabPage15 As EasyZCSG.DratefenTabPage
    Friend WithEvents GroupBox17 As EasyZCSG.DratefenGroupBox
    Friend WithEvents RichTextBox38 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox18 As EasyZCSG.DratefenGroupBox
    Friend WithEvents RichTextBox39 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TabPage16 As EasyZCSG.DratefenTabPage
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As EasyZCSG.DratefenGroupBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox40 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox41 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TabPage17 As EasyZCSG.DratefenTabPage
    Friend WithEvents RichTextBox42 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox43 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox44 As System.Windows.Forms.RichTextBox
    Friend WithEvents TrackBar1 As EasyZCSG.DratefenTrackBar
    Friend WithEvents RichTextBox45 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TabPage18 As EasyZCSG.DratefenTabPage
    Friend WithEvents GroupBox20 As EasyZCSG.DratefenGroupBox
    Friend WithEvents RichTextBox46 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox21 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox47 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox48 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox49 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage19 As EasyZCSG.DratefenTabPage
    Friend WithEvents GroupBox22 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox50 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox51 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage20 As EasyZCSG.DratefenTabPage
    Friend WithEvents GroupBox23 As EasyZCSG.DratefenGroupBox
    Friend WithEvents RichTextBox52 As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox53 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox54 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox24 As EasyZCSG.DratefenGroupBox
    Friend WithEvents RichTextBox55 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox56 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox57 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar2 As EasyZCSG.DratefenTrackBar
    Friend WithEvents TabPage21 As EasyZCSG.DratefenTabPage
    Friend WithEvents GroupBox25 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox58 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox26 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox59 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox60 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage22 As EasyZCSG.DratefenTabPage
    Friend WithEvents RichTextBox61 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox27 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox62 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox63 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox64 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox28 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox65 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox66 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox67 As System.Windows.Forms.RichTextBox
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox68 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage23 As EasyZCSG.DratefenTabPage
    Friend WithEvents GroupBox29 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox69 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox30 As EasyZCSG.DratefenGroupBox
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox70 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox31 As EasyZCSG.DratefenGroupBox
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RichTextBox71 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox32 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox72 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox33 As EasyZCSG.DratefenGroupBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox73 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox74 As System.Windows.Forms.RichTextBox
End Class
