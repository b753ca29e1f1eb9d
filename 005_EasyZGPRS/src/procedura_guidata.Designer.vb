Partial Class procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(procedura_guidata))
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.btnAvanti = New System.Windows.Forms.Button
        Me.btnIndietro = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StrumentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtenteAvanzatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpT121ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerificaAggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnHome = New System.Windows.Forms.Button
        Me.txtStato = New System.Windows.Forms.TextBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label70 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label83 = New System.Windows.Forms.Label
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label158 = New System.Windows.Forms.Label
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label169 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.Label178 = New System.Windows.Forms.Label
        Me.ComboBox24 = New System.Windows.Forms.ComboBox
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.ComboBox25 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label199 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label200 = New System.Windows.Forms.Label
        Me.Label201 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label202 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label204 = New System.Windows.Forms.Label
        Me.Label205 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label206 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label207 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label208 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button9 = New System.Windows.Forms.Button
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label209 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label211 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.Label213 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label217 = New System.Windows.Forms.Label
        Me.Label218 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label220 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.Label222 = New System.Windows.Forms.Label
        Me.ComboBox26 = New System.Windows.Forms.ComboBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label223 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label224 = New System.Windows.Forms.Label
        Me.Label225 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label226 = New System.Windows.Forms.Label
        Me.Label227 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label230 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label231 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label232 = New System.Windows.Forms.Label
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Button10 = New System.Windows.Forms.Button
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label234 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label235 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label236 = New System.Windows.Forms.Label
        Me.Label237 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ImpostaScriptDiAvvioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EsciToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LinguaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminaleToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.InformazioniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpT121ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VerificaAggiornamentoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.EsciToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LinguaToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TerminaleToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.InformazioniToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.VerificaAggiornamentoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New DratefenTabPage
        Me.Label26 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.TabPage2 = New DratefenTabPage
        Me.pbRicMan = New System.Windows.Forms.ProgressBar
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New DratefenGroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbCom485baud = New System.Windows.Forms.ComboBox
        Me.cmbCom485 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage3 = New DratefenTabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnRicercaMan = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnOffline = New System.Windows.Forms.Button
        Me.btnRicercaAut = New System.Windows.Forms.Button
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New DratefenTabPage
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnStopRicAut = New System.Windows.Forms.Button
        Me.pbRicAut = New System.Windows.Forms.ProgressBar
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage5 = New DratefenTabPage
        Me.Label291 = New System.Windows.Forms.Label
        Me.btnFwbDratefen = New System.Windows.Forms.Button
        Me.btnFwbF = New System.Windows.Forms.Button
        Me.btnFwbCustom = New System.Windows.Forms.Button
        Me.btnFwbB2 = New System.Windows.Forms.Button
        Me.btnFwbA2 = New System.Windows.Forms.Button
        Me.btnFwbC = New System.Windows.Forms.Button
        Me.btnFwbB1 = New System.Windows.Forms.Button
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnFwbA1 = New System.Windows.Forms.Button
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage6 = New DratefenTabPage
        Me.btnUpdateConf = New System.Windows.Forms.Button
        Me.Label292 = New System.Windows.Forms.Label
        Me.btnAdvConf = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnTestCfg = New System.Windows.Forms.Button
        Me.btnModCfg = New System.Windows.Forms.Button
        Me.btnNuovaCfg = New System.Windows.Forms.Button
        Me.TabPage7 = New DratefenTabPage
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.pBar2 = New System.Windows.Forms.ProgressBar
        Me.btnLoadS311A = New System.Windows.Forms.Button
        Me.btnLoadFile = New System.Windows.Forms.Button
        Me.TabPage8 = New DratefenTabPage
        Me.Label281 = New System.Windows.Forms.Label
        Me.btnChangeAdvCfg = New System.Windows.Forms.Button
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.btnReport1 = New System.Windows.Forms.Button
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.pBar3 = New System.Windows.Forms.ProgressBar
        Me.btnSendS311A = New System.Windows.Forms.Button
        Me.btnChangeCfg = New System.Windows.Forms.Button
        Me.TabPage9 = New DratefenTabPage
        Me.Label297 = New System.Windows.Forms.Label
        Me.Label296 = New System.Windows.Forms.Label
        Me.Label295 = New System.Windows.Forms.Label
        Me.Btn_InviaCfgRidotta = New System.Windows.Forms.Button
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.btnTornaMenuCfg = New System.Windows.Forms.Button
        Me.Label45 = New System.Windows.Forms.Label
        Me.btnReport2 = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.btnSaveCfgFile = New System.Windows.Forms.Button
        Me.Btn_InviaCfg = New System.Windows.Forms.Button
        Me.btnReadFiles = New System.Windows.Forms.Button
        Me.TabPage11 = New DratefenTabPage
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.numDelayStartPython = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbStartPython = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmbAsc0Baud = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbCMux = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage12 = New DratefenTabPage
        Me.chkPythonProtezione = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.btnPythonSetStart = New System.Windows.Forms.Button
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.btnPythonDelAll = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnPythonDel = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.btnPythonAdd = New System.Windows.Forms.Button
        Me.tvPythonFiles = New System.Windows.Forms.TreeView
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPage13 = New DratefenTabPage
        Me.Label94 = New System.Windows.Forms.Label
        Me.chkFwbPIN = New System.Windows.Forms.CheckBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txtFwbSMTPpsw = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtFwbSMTPuser = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtFwbSMTPsender = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.txtFwbSMTPserver = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.txtFwbGPRSIP = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.txtFwbGPRSAPN = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtFwbCS = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtFwbPIN = New System.Windows.Forms.TextBox
        Me.cmbFwbOperatore = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.TabPage10 = New DratefenTabPage
        Me.btnDelUser = New System.Windows.Forms.Button
        Me.Label290 = New System.Windows.Forms.Label
        Me.comboUserList = New System.Windows.Forms.ComboBox
        Me.Label289 = New System.Windows.Forms.Label
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.userList = New System.Windows.Forms.TextBox
        Me.btnRmvAll = New System.Windows.Forms.Button
        Me.Label99 = New System.Windows.Forms.Label
        Me.btnAddUser = New System.Windows.Forms.Button
        Me.txtUserNum = New System.Windows.Forms.TextBox
        Me.txtAdmNum = New System.Windows.Forms.TextBox
        Me.txtAdmPw = New System.Windows.Forms.TextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.TabPage14 = New DratefenTabPage
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.btnStopFwb = New System.Windows.Forms.Button
        Me.pBar1 = New System.Windows.Forms.ProgressBar
        Me.TabPage15 = New DratefenTabPage
        Me.btnCreaIni = New System.Windows.Forms.Button
        Me.textEditor = New System.Windows.Forms.TextBox
        Me.salvaIni = New System.Windows.Forms.Button
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtNameIni = New System.Windows.Forms.TextBox
        Me.caricaIni = New System.Windows.Forms.Button
        Me.Label107 = New System.Windows.Forms.Label
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.TabPage16 = New DratefenTabPage
        Me.Label294 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label267 = New System.Windows.Forms.Label
        Me.txtlabel10 = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.txtlabel9 = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtlabel8 = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.txtlabel7 = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.txtlabel6 = New System.Windows.Forms.TextBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.txtlabel5 = New System.Windows.Forms.TextBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.txtlabel4 = New System.Windows.Forms.TextBox
        Me.Label116 = New System.Windows.Forms.Label
        Me.txtlabel3 = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.txtlabel2 = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.txtlabel1 = New System.Windows.Forms.TextBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.TabPage17 = New DratefenTabPage
        Me.Label293 = New System.Windows.Forms.Label
        Me.checkSyncBoot = New System.Windows.Forms.CheckBox
        Me.LabelStartSync = New System.Windows.Forms.Label
        Me.comboGMT = New System.Windows.Forms.ComboBox
        Me.comboGiorniSync = New System.Windows.Forms.ComboBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.comboLegale = New System.Windows.Forms.ComboBox
        Me.comboUscitaN = New System.Windows.Forms.ComboBox
        Me.LabelZC = New System.Windows.Forms.Label
        Me.checkAbilitaZC = New System.Windows.Forms.CheckBox
        Me.comboAzione = New System.Windows.Forms.ComboBox
        Me.LabelAzione = New System.Windows.Forms.Label
        Me.ntpServer = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.checkSms = New System.Windows.Forms.CheckBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.checkSync = New System.Windows.Forms.CheckBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.TabPage18 = New DratefenTabPage
        Me.Label273 = New System.Windows.Forms.Label
        Me.numInib2 = New System.Windows.Forms.NumericUpDown
        Me.numInib1 = New System.Windows.Forms.NumericUpDown
        Me.numRitardo1 = New System.Windows.Forms.NumericUpDown
        Me.numRitardo2 = New System.Windows.Forms.NumericUpDown
        Me.comboNormale2 = New System.Windows.Forms.ComboBox
        Me.comboNormale1 = New System.Windows.Forms.ComboBox
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.txtLabelConf2 = New System.Windows.Forms.TextBox
        Me.txtLabelConf1 = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.txtLabelOff2 = New System.Windows.Forms.TextBox
        Me.txtLabelOn2 = New System.Windows.Forms.TextBox
        Me.checkRitorno2 = New System.Windows.Forms.CheckBox
        Me.checkAbilitato2 = New System.Windows.Forms.CheckBox
        Me.txtLabelOff1 = New System.Windows.Forms.TextBox
        Me.txtLabelOn1 = New System.Windows.Forms.TextBox
        Me.checkRitorno1 = New System.Windows.Forms.CheckBox
        Me.checkAbilitato1 = New System.Windows.Forms.CheckBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.TabPage19 = New DratefenTabPage
        Me.numRitardoApertura1 = New System.Windows.Forms.NumericUpDown
        Me.numRitardoApertura2 = New System.Windows.Forms.NumericUpDown
        Me.numRitardoChiusura1 = New System.Windows.Forms.NumericUpDown
        Me.numRitardoChiusura2 = New System.Windows.Forms.NumericUpDown
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.txtConfOut2 = New System.Windows.Forms.TextBox
        Me.txtConfOut1 = New System.Windows.Forms.TextBox
        Me.checkInversa2 = New System.Windows.Forms.CheckBox
        Me.checkInversa1 = New System.Windows.Forms.CheckBox
        Me.checkComandabileSms2 = New System.Windows.Forms.CheckBox
        Me.checkComandabileSms1 = New System.Windows.Forms.CheckBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.checkAperto2 = New System.Windows.Forms.CheckBox
        Me.checkAperto1 = New System.Windows.Forms.CheckBox
        Me.checkChiuso2 = New System.Windows.Forms.CheckBox
        Me.checkChiuso1 = New System.Windows.Forms.CheckBox
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.TabPage20 = New DratefenTabPage
        Me.comboNormaleEst = New System.Windows.Forms.ComboBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.Label278 = New System.Windows.Forms.Label
        Me.comboAlarmNum = New System.Windows.Forms.ComboBox
        Me.txtLabelConfAlarmEst = New System.Windows.Forms.TextBox
        Me.txtLabelOffEst = New System.Windows.Forms.TextBox
        Me.txtLabelOnEst = New System.Windows.Forms.TextBox
        Me.checkRitornoEst = New System.Windows.Forms.CheckBox
        Me.checkAbilitatoEst = New System.Windows.Forms.CheckBox
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.GroupBox_Setup_Allarme = New DratefenGroupBox
        Me.numInibizioneEst = New System.Windows.Forms.NumericUpDown
        Me.numRitardoEst = New System.Windows.Forms.NumericUpDown
        Me.Label190 = New System.Windows.Forms.Label
        Me.TabPage21 = New DratefenTabPage
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.comboOutNum = New System.Windows.Forms.ComboBox
        Me.txtLabelOut = New System.Windows.Forms.TextBox
        Me.checkInversaOut = New System.Windows.Forms.CheckBox
        Me.checkSmsOut = New System.Windows.Forms.CheckBox
        Me.checkApertoOut = New System.Windows.Forms.CheckBox
        Me.checkChiusoOut = New System.Windows.Forms.CheckBox
        Me.Label175 = New System.Windows.Forms.Label
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.GroupBox_Setup_Uscite = New DratefenGroupBox
        Me.numRitardoAperturaOut = New System.Windows.Forms.NumericUpDown
        Me.numRitardoChiusuraOut = New System.Windows.Forms.NumericUpDown
        Me.TabPage22 = New DratefenTabPage
        Me.labelMinF = New System.Windows.Forms.Label
        Me.labelOraF = New System.Windows.Forms.Label
        Me.numMinutiF = New System.Windows.Forms.NumericUpDown
        Me.numOraF = New System.Windows.Forms.NumericUpDown
        Me.numFtpPorta = New System.Windows.Forms.NumericUpDown
        Me.txtPercorsoFile = New System.Windows.Forms.TextBox
        Me.Label264 = New System.Windows.Forms.Label
        Me.txtFtpPassword = New System.Windows.Forms.TextBox
        Me.txtFtpUtente = New System.Windows.Forms.TextBox
        Me.txtMailOggetto = New System.Windows.Forms.TextBox
        Me.Label245 = New System.Windows.Forms.Label
        Me.txtLabelCampionamento = New System.Windows.Forms.TextBox
        Me.Label244 = New System.Windows.Forms.Label
        Me.txtLabelOrario = New System.Windows.Forms.TextBox
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.Label247 = New System.Windows.Forms.Label
        Me.Label246 = New System.Windows.Forms.Label
        Me.txtFtpServer = New System.Windows.Forms.TextBox
        Me.comboOrarioInvio = New System.Windows.Forms.ComboBox
        Me.Label242 = New System.Windows.Forms.Label
        Me.comboCampionamento = New System.Windows.Forms.ComboBox
        Me.checkAbilitaFtp = New System.Windows.Forms.CheckBox
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.TabPage23 = New DratefenTabPage
        Me.numContatore2 = New System.Windows.Forms.NumericUpDown
        Me.numContatore1 = New System.Windows.Forms.NumericUpDown
        Me.numContatore3 = New System.Windows.Forms.NumericUpDown
        Me.numContatore4 = New System.Windows.Forms.NumericUpDown
        Me.numContatore5 = New System.Windows.Forms.NumericUpDown
        Me.Label263 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.checkCounter5 = New System.Windows.Forms.CheckBox
        Me.checkCounter4 = New System.Windows.Forms.CheckBox
        Me.checkCounter1 = New System.Windows.Forms.CheckBox
        Me.checkCounter2 = New System.Windows.Forms.CheckBox
        Me.checkCounter3 = New System.Windows.Forms.CheckBox
        Me.checkSmsGiornaliero = New System.Windows.Forms.CheckBox
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.TabPage24 = New DratefenTabPage
        Me.Label275 = New System.Windows.Forms.Label
        Me.numFTPport = New System.Windows.Forms.NumericUpDown
        Me.Label282 = New System.Windows.Forms.Label
        Me.Label283 = New System.Windows.Forms.Label
        Me.Label284 = New System.Windows.Forms.Label
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.GroupBox2 = New DratefenGroupBox
        Me.txtFTPuserB = New System.Windows.Forms.TextBox
        Me.txtFTPserverB = New System.Windows.Forms.TextBox
        Me.txtFTPpswB = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New DratefenGroupBox
        Me.cmbModeB = New System.Windows.Forms.ComboBox
        Me.Label285 = New System.Windows.Forms.Label
        Me.numTsB = New System.Windows.Forms.NumericUpDown
        Me.Label288 = New System.Windows.Forms.Label
        Me.Label286 = New System.Windows.Forms.Label
        Me.Label287 = New System.Windows.Forms.Label
        Me.txtFTPfileB = New System.Windows.Forms.TextBox
        Me.Panel3.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDelayStartPython, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage15.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage16.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        CType(Me.numInib2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRitardo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRitardo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        CType(Me.numRitardoApertura1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRitardoApertura2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRitardoChiusura1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRitardoChiusura2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Setup_Allarme.SuspendLayout()
        CType(Me.numInibizioneEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRitardoEst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Setup_Uscite.SuspendLayout()
        CType(Me.numRitardoAperturaOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRitardoChiusuraOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage22.SuspendLayout()
        CType(Me.numMinutiF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOraF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numFtpPorta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        CType(Me.numContatore2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContatore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContatore3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContatore4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContatore5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage24.SuspendLayout()
        CType(Me.numFTPport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numTsB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Name = "Label39"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Name = "Label38"
        '
        'btnAvanti
        '
        Me.btnAvanti.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAvanti.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.Image = My.Resources.Resources.avanti3_trasp_ok
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.UseVisualStyleBackColor = False
        '
        'btnIndietro
        '
        Me.btnIndietro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnIndietro.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.Image = My.Resources.Resources.indietro3_trasp_ok
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Timer2
        '
        Me.Timer2.Interval = 300
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        resources.ApplyResources(Me.EsciToolStripMenuItem, "EsciToolStripMenuItem")
        '
        'LinguaToolStripMenuItem
        '
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        resources.ApplyResources(Me.LinguaToolStripMenuItem, "LinguaToolStripMenuItem")
        '
        'StrumentiToolStripMenuItem
        '
        Me.StrumentiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TerminaleToolStripMenuItem})
        Me.StrumentiToolStripMenuItem.Name = "StrumentiToolStripMenuItem"
        resources.ApplyResources(Me.StrumentiToolStripMenuItem, "StrumentiToolStripMenuItem")
        '
        'TerminaleToolStripMenuItem
        '
        Me.TerminaleToolStripMenuItem.Name = "TerminaleToolStripMenuItem"
        resources.ApplyResources(Me.TerminaleToolStripMenuItem, "TerminaleToolStripMenuItem")
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtenteAvanzatoToolStripMenuItem})
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        resources.ApplyResources(Me.ImpostazioniToolStripMenuItem, "ImpostazioniToolStripMenuItem")
        '
        'UtenteAvanzatoToolStripMenuItem
        '
        Me.UtenteAvanzatoToolStripMenuItem.Name = "UtenteAvanzatoToolStripMenuItem"
        resources.ApplyResources(Me.UtenteAvanzatoToolStripMenuItem, "UtenteAvanzatoToolStripMenuItem")
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpT121ToolStripMenuItem, Me.VerificaAggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem, "InformazioniToolStripMenuItem")
        '
        'HelpT121ToolStripMenuItem
        '
        Me.HelpT121ToolStripMenuItem.Name = "HelpT121ToolStripMenuItem"
        resources.ApplyResources(Me.HelpT121ToolStripMenuItem, "HelpT121ToolStripMenuItem")
        '
        'VerificaAggiornamentoToolStripMenuItem
        '
        Me.VerificaAggiornamentoToolStripMenuItem.Name = "VerificaAggiornamentoToolStripMenuItem"
        resources.ApplyResources(Me.VerificaAggiornamentoToolStripMenuItem, "VerificaAggiornamentoToolStripMenuItem")
        '
        'btnHome
        '
        Me.btnHome.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnHome.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnHome, "btnHome")
        Me.btnHome.Image = My.Resources.Resources.home
        Me.btnHome.Name = "btnHome"
        Me.btnHome.UseVisualStyleBackColor = False
        '
        'txtStato
        '
        Me.txtStato.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtStato.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtStato, "txtStato")
        Me.txtStato.Name = "txtStato"
        Me.txtStato.ReadOnly = True
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.Image = My.Resources.Resources.help_trasp
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Name = "Label49"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Name = "TextBox3"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Name = "Label50"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1")})
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1"), resources.GetString("ComboBox3.Items2")})
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1")})
        Me.ComboBox4.Name = "ComboBox4"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3"), resources.GetString("ComboBox5.Items4"), resources.GetString("ComboBox5.Items5"), resources.GetString("ComboBox5.Items6"), resources.GetString("ComboBox5.Items7"), resources.GetString("ComboBox5.Items8"), resources.GetString("ComboBox5.Items9"), resources.GetString("ComboBox5.Items10"), resources.GetString("ComboBox5.Items11"), resources.GetString("ComboBox5.Items12"), resources.GetString("ComboBox5.Items13"), resources.GetString("ComboBox5.Items14"), resources.GetString("ComboBox5.Items15"), resources.GetString("ComboBox5.Items16"), resources.GetString("ComboBox5.Items17"), resources.GetString("ComboBox5.Items18"), resources.GetString("ComboBox5.Items19"), resources.GetString("ComboBox5.Items20"), resources.GetString("ComboBox5.Items21"), resources.GetString("ComboBox5.Items22"), resources.GetString("ComboBox5.Items23"), resources.GetString("ComboBox5.Items24"), resources.GetString("ComboBox5.Items25"), resources.GetString("ComboBox5.Items26"), resources.GetString("ComboBox5.Items27"), resources.GetString("ComboBox5.Items28"), resources.GetString("ComboBox5.Items29"), resources.GetString("ComboBox5.Items30"), resources.GetString("ComboBox5.Items31"), resources.GetString("ComboBox5.Items32"), resources.GetString("ComboBox5.Items33")})
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {resources.GetString("ComboBox6.Items"), resources.GetString("ComboBox6.Items1")})
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.Name = "TextBox6"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.ForeColor = System.Drawing.Color.Black
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {resources.GetString("ComboBox7.Items"), resources.GetString("ComboBox7.Items1")})
        Me.ComboBox7.Name = "ComboBox7"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        '
        'Button3
        '
        Me.Button3.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.ForeColor = System.Drawing.Color.Black
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {resources.GetString("ComboBox8.Items"), resources.GetString("ComboBox8.Items1"), resources.GetString("ComboBox8.Items2")})
        Me.ComboBox8.Name = "ComboBox8"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {resources.GetString("ComboBox9.Items"), resources.GetString("ComboBox9.Items1")})
        Me.ComboBox9.Name = "ComboBox9"
        '
        'ComboBox10
        '
        Me.ComboBox10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.FormattingEnabled = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
