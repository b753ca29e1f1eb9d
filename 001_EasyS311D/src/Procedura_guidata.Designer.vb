Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtUscitaValore As TextBox
    Friend WithEvents btnIndietro As Button
    Friend WithEvents btnAvanti As Button
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Timer3 As Timer
    Friend WithEvents lbl_Hi_E As Label
    Friend WithEvents lbl_Lo_E As Label
    Friend WithEvents numTotDivisore As NumericUpDown
    Friend WithEvents cmbOffline As ComboBox
    Friend WithEvents pBar1 As ProgressBar
    Friend WithEvents pBar2 As ProgressBar
    Friend WithEvents cmbVisAcc As ComboBox
    Friend WithEvents pBar3 As ProgressBar
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Timer4 As Timer
    Friend WithEvents pnlAllarme1 As Panel
    Friend WithEvents pnlMin As Panel
    Friend WithEvents pnlMax As Panel
    Friend WithEvents pnlAllarme2 As Panel
    Friend WithEvents pBarReading As ProgressBar
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtLivelloFiltro As TextBox
    Friend WithEvents btnReset As Button
    Friend WithEvents btnSetTot As Button
    Friend WithEvents txtEng2 As TextBox
    Friend WithEvents txtEng1 As TextBox
    Friend WithEvents btnStopRicAut As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents cmbScaleUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTotUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Anteprima_contrasto As System.Windows.Forms.Label
    Friend WithEvents btnSaveCfgFile As System.Windows.Forms.Button
    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCfg As System.Windows.Forms.Button
    Friend WithEvents btnModCfg As System.Windows.Forms.Button
    Friend WithEvents btnTestCfg As System.Windows.Forms.Button
    Friend WithEvents pBarRicercaAut As System.Windows.Forms.ProgressBar

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'Layout essenziale: i controlli usati dal codice, una pagina per passo (tabs(n) = TabPage(n+1), tabs(23) = TabPage36).
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.gboxUscita1 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox39 = New EasyS311D.DratefenGroupBox()
        Me.TabPage12 = New EasyS311D.DratefenTabPage()
        Me.gBoxAl2_4 = New EasyS311D.DratefenGroupBox()
        Me.gboxAl2_3 = New EasyS311D.DratefenGroupBox()
        Me.gboxAl2_2 = New EasyS311D.DratefenGroupBox()
        Me.gboxAl2_1 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox38 = New EasyS311D.DratefenGroupBox()
        Me.TabPage11 = New EasyS311D.DratefenTabPage()
        Me.gboxAl1_4 = New EasyS311D.DratefenGroupBox()
        Me.gboxAl1_3 = New EasyS311D.DratefenGroupBox()
        Me.gboxAl1_2 = New EasyS311D.DratefenGroupBox()
        Me.gboxAl1_1 = New EasyS311D.DratefenGroupBox()
        Me.gBoxAl1 = New EasyS311D.DratefenGroupBox()
        Me.TabPage10 = New EasyS311D.DratefenTabPage()
        Me.GroupBox11 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox10 = New EasyS311D.DratefenGroupBox()
        Me.TabPage9 = New EasyS311D.DratefenTabPage()
        Me.GroupBox9 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox8 = New EasyS311D.DratefenGroupBox()
        Me.TabPage8 = New EasyS311D.DratefenTabPage()
        Me.GroupBox7 = New EasyS311D.DratefenGroupBox()
        Me.Contrasto = New EasyS311D.DratefenGroupBox()
        Me.Filter_level = New EasyS311D.DratefenTrackBar()
        Me.TabPage7 = New EasyS311D.DratefenTabPage()
        Me.GroupBox6 = New EasyS311D.DratefenGroupBox()
        Me.TabPage6 = New EasyS311D.DratefenTabPage()
        Me.GroupBox5 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox4 = New EasyS311D.DratefenGroupBox()
        Me.TabPage5 = New EasyS311D.DratefenTabPage()
        Me.filter = New EasyS311D.DratefenTrackBar()
        Me.TabPage4 = New EasyS311D.DratefenTabPage()
        Me.GroupBox3 = New EasyS311D.DratefenGroupBox()
        Me.TabPage3 = New EasyS311D.DratefenTabPage()
        Me.GroupBox2 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox1 = New EasyS311D.DratefenGroupBox()
        Me.TabPage2 = New EasyS311D.DratefenTabPage()
        Me.TabPage1 = New EasyS311D.DratefenTabPage()
        Me.TabControl1 = New EasyS311D.DratefenTabControl()
        Me.gBoxUscita = New EasyS311D.DratefenGroupBox()
        Me.GroupBox46 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox48 = New EasyS311D.DratefenGroupBox()
        Me.TabPage34 = New EasyS311D.DratefenTabPage()
        Me.GroupBox49 = New EasyS311D.DratefenGroupBox()
        Me.gboxFiltro = New EasyS311D.DratefenGroupBox()
        Me.TabPage30 = New EasyS311D.DratefenTabPage()
        Me.GroupBox12 = New EasyS311D.DratefenGroupBox()
        Me.GroupBox13 = New EasyS311D.DratefenGroupBox()
        Me.TabPage35 = New EasyS311D.DratefenTabPage()
        Me.TabPage36 = New EasyS311D.DratefenTabPage()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.numInputMedia = New System.Windows.Forms.NumericUpDown()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.DP_HI_E = New System.Windows.Forms.NumericUpDown()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.cmbTotIncDec = New System.Windows.Forms.ComboBox()
        Me.txtExDP_HI_E = New System.Windows.Forms.RichTextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.btnTornaMenuCfg = New System.Windows.Forms.Button()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.btnResetTot = New System.Windows.Forms.Button()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.ButtonRearmTotALARMS = New System.Windows.Forms.Button()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmbModbusCom = New System.Windows.Forms.ComboBox()
        Me.cmbModbusParity = New System.Windows.Forms.ComboBox()
        Me.cmbModbusBaud = New System.Windows.Forms.ComboBox()
        Me.numModbusAddr = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme2isteresi = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme2Soglia = New System.Windows.Forms.NumericUpDown()
        Me.cmbAllarme2action = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme2on = New System.Windows.Forms.ComboBox()
        Me.numAllarme1isteresi = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme1Soglia = New System.Windows.Forms.NumericUpDown()
        Me.cmbAllarme1Action = New System.Windows.Forms.ComboBox()
        Me.cmbAllarmeOn1 = New System.Windows.Forms.ComboBox()
        Me.txtTotPreview = New System.Windows.Forms.TextBox()
        Me.DP_T = New System.Windows.Forms.NumericUpDown()
        Me.txtTotMisPreview = New System.Windows.Forms.TextBox()
        Me.cmbFunz = New System.Windows.Forms.ComboBox()
        Me.txtExDp = New System.Windows.Forms.TextBox()
        Me.DP = New System.Windows.Forms.NumericUpDown()
        Me.Hi_D = New System.Windows.Forms.NumericUpDown()
        Me.Hi_E = New System.Windows.Forms.NumericUpDown()
        Me.Lo_D = New System.Windows.Forms.NumericUpDown()
        Me.Inpt_type = New System.Windows.Forms.ComboBox()
        Me.cmbMBparity = New System.Windows.Forms.ComboBox()
        Me.numMBdelay = New System.Windows.Forms.NumericUpDown()
        Me.cmbMBbaud = New System.Windows.Forms.ComboBox()
        Me.numMBaddr = New System.Windows.Forms.NumericUpDown()
        Me.cmbMBon = New System.Windows.Forms.ComboBox()
        Me.numUscitaMax = New System.Windows.Forms.NumericUpDown()
        Me.numHI_T = New System.Windows.Forms.NumericUpDown()
        Me.numUscitaMin = New System.Windows.Forms.NumericUpDown()
        Me.numLO_T = New System.Windows.Forms.NumericUpDown()
        Me.cmbUscitaTipo = New System.Windows.Forms.ComboBox()
        Me.cmbUscitaOn = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme2rele = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme1Rele = New System.Windows.Forms.ComboBox()
        Me.cmbResetTot = New System.Windows.Forms.ComboBox()
        Me.cmbPasswordOn = New System.Windows.Forms.ComboBox()
        Me.cmbTempRis = New System.Windows.Forms.ComboBox()
        Me.cmbFiltro = New System.Windows.Forms.ComboBox()
        Me.Lo_E = New System.Windows.Forms.NumericUpDown()
        Me.btnLoadS311A = New System.Windows.Forms.Button()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.txtUscitaValore = New System.Windows.Forms.TextBox()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Hi_E = New System.Windows.Forms.Label()
        Me.lbl_Lo_E = New System.Windows.Forms.Label()
        Me.numTotDivisore = New System.Windows.Forms.NumericUpDown()
        Me.cmbOffline = New System.Windows.Forms.ComboBox()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.cmbVisAcc = New System.Windows.Forms.ComboBox()
        Me.pBar3 = New System.Windows.Forms.ProgressBar()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlAllarme1 = New System.Windows.Forms.Panel()
        Me.pnlMin = New System.Windows.Forms.Panel()
        Me.pnlMax = New System.Windows.Forms.Panel()
        Me.pnlAllarme2 = New System.Windows.Forms.Panel()
        Me.pBarReading = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtLivelloFiltro = New System.Windows.Forms.TextBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnSetTot = New System.Windows.Forms.Button()
        Me.txtEng2 = New System.Windows.Forms.TextBox()
        Me.txtEng1 = New System.Windows.Forms.TextBox()
        Me.btnStopRicAut = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnOffline = New System.Windows.Forms.Button()
        Me.btnRicercaMan = New System.Windows.Forms.Button()
        Me.btnRicercaAut = New System.Windows.Forms.Button()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.rtxtTot = New System.Windows.Forms.Label()
        Me.rtxtIst = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label_versione = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.numAddrSendMult = New System.Windows.Forms.NumericUpDown()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnSendMultipleS311A = New System.Windows.Forms.Button()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.pBarMult = New System.Windows.Forms.ProgressBar()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ControllaAggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage13 = New DratefenTabPage()
        Me.TabPage14 = New DratefenTabPage()
        Me.TabPage15 = New DratefenTabPage()
        Me.GroupBox17 = New DratefenGroupBox()
        Me.GroupBox18 = New DratefenGroupBox()
        Me.TabPage16 = New DratefenTabPage()
        Me.GroupBox19 = New DratefenGroupBox()
        Me.TabPage17 = New DratefenTabPage()
        Me.TrackBar1 = New DratefenTrackBar()
        Me.TabPage18 = New DratefenTabPage()
        Me.GroupBox20 = New DratefenGroupBox()
        Me.GroupBox21 = New DratefenGroupBox()
        Me.TabPage19 = New DratefenTabPage()
        Me.GroupBox22 = New DratefenGroupBox()
        Me.TabPage20 = New DratefenTabPage()
        Me.GroupBox23 = New DratefenGroupBox()
        Me.GroupBox24 = New DratefenGroupBox()
        Me.TrackBar2 = New DratefenTrackBar()
        Me.TabPage21 = New DratefenTabPage()
        Me.GroupBox25 = New DratefenGroupBox()
        Me.GroupBox26 = New DratefenGroupBox()
        Me.TabPage22 = New DratefenTabPage()
        Me.GroupBox27 = New DratefenGroupBox()
        Me.GroupBox28 = New DratefenGroupBox()
        Me.TabPage23 = New DratefenTabPage()
        Me.GroupBox29 = New DratefenGroupBox()
        Me.GroupBox30 = New DratefenGroupBox()
        Me.GroupBox31 = New DratefenGroupBox()
        Me.GroupBox32 = New DratefenGroupBox()
        Me.GroupBox33 = New DratefenGroupBox()
        Me.TabPage33 = New DratefenTabPage()
        Me.TabPage32 = New DratefenTabPage()
        Me.GroupBox45 = New DratefenGroupBox()
        Me.TabPage31 = New DratefenTabPage()
        Me.TabPage29 = New DratefenTabPage()
        Me.TabPage28 = New DratefenTabPage()
        Me.TabPage27 = New DratefenTabPage()
        Me.TabPage26 = New DratefenTabPage()
        Me.TabPage25 = New DratefenTabPage()
        Me.gboxModbus = New DratefenGroupBox()
        Me.GroupBox43 = New DratefenGroupBox()
        Me.TabPage24 = New DratefenTabPage()
        Me.gboxUscita3 = New DratefenGroupBox()
        Me.gboxUscita2 = New DratefenGroupBox()
        Me.cmbScaleUnit = New System.Windows.Forms.ComboBox()
        Me.cmbTotUnit = New System.Windows.Forms.ComboBox()
        Me.Anteprima_contrasto = New System.Windows.Forms.Label()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.btnTestCfg = New System.Windows.Forms.Button()
        Me.pBarRicercaAut = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        'Passo 0: nuova configurazione
        Me.Label2.Location = New System.Drawing.Point(15, 15)
        Me.Label2.Size = New System.Drawing.Size(400, 20)
        Me.Label2.Text = "New configuration: press Next"
        'Passo 1: ingresso
        Me.Label3.Location = New System.Drawing.Point(15, 18)
        Me.Label3.Size = New System.Drawing.Size(180, 20)
        Me.Label3.Text = "Input"
        Me.Inpt_type.Location = New System.Drawing.Point(200, 15)
        Me.Inpt_type.Size = New System.Drawing.Size(200, 21)
        Me.Inpt_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Inpt_type.Items.AddRange(New Object() {"Input 1", "Input 2"})
        Me.Label5.Location = New System.Drawing.Point(15, 48)
        Me.Label5.Size = New System.Drawing.Size(180, 20)
        Me.Label5.Text = "Averaging"
        Me.numInputMedia.Location = New System.Drawing.Point(200, 45)
        Me.numInputMedia.Size = New System.Drawing.Size(120, 21)
        Me.numInputMedia.Minimum = 0
        Me.numInputMedia.Maximum = 255
        'Passo 2: scala
        Me.lbl_Hi_E.Location = New System.Drawing.Point(15, 18)
        Me.lbl_Hi_E.Size = New System.Drawing.Size(180, 20)
        Me.lbl_Hi_E.Text = "Input high (Hz)"
        Me.Hi_E.Location = New System.Drawing.Point(200, 15)
        Me.Hi_E.Size = New System.Drawing.Size(120, 21)
        Me.lbl_Lo_E.Location = New System.Drawing.Point(15, 48)
        Me.lbl_Lo_E.Size = New System.Drawing.Size(180, 20)
        Me.lbl_Lo_E.Text = "Input low (Hz)"
        Me.Lo_E.Location = New System.Drawing.Point(200, 45)
        Me.Lo_E.Size = New System.Drawing.Size(120, 21)
        Me.Label6.Location = New System.Drawing.Point(15, 78)
        Me.Label6.Size = New System.Drawing.Size(180, 20)
        Me.Label6.Text = "Input decimal point"
        Me.DP_HI_E.Location = New System.Drawing.Point(200, 75)
        Me.DP_HI_E.Size = New System.Drawing.Size(120, 21)
        Me.Label10.Location = New System.Drawing.Point(15, 108)
        Me.Label10.Size = New System.Drawing.Size(180, 20)
        Me.Label10.Text = "Display high"
        Me.Hi_D.Location = New System.Drawing.Point(200, 105)
        Me.Hi_D.Size = New System.Drawing.Size(120, 21)
        Me.Label13.Location = New System.Drawing.Point(15, 138)
        Me.Label13.Size = New System.Drawing.Size(180, 20)
        Me.Label13.Text = "Display low"
        Me.Lo_D.Location = New System.Drawing.Point(200, 135)
        Me.Lo_D.Size = New System.Drawing.Size(120, 21)
        Me.Label14.Location = New System.Drawing.Point(15, 168)
        Me.Label14.Size = New System.Drawing.Size(180, 20)
        Me.Label14.Text = "Decimal point"
        Me.DP.Location = New System.Drawing.Point(200, 165)
        Me.DP.Size = New System.Drawing.Size(120, 21)
        Me.Label33.Location = New System.Drawing.Point(15, 198)
        Me.Label33.Size = New System.Drawing.Size(180, 20)
        Me.Label33.Text = "Resolution"
        Me.cmbTempRis.Location = New System.Drawing.Point(200, 195)
        Me.cmbTempRis.Size = New System.Drawing.Size(200, 21)
        Me.cmbTempRis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempRis.Items.AddRange(New Object() {"1", "0.1"})
        Me.Label1.Location = New System.Drawing.Point(15, 228)
        Me.Label1.Size = New System.Drawing.Size(180, 20)
        Me.Label1.Text = "Unit"
        Me.cmbScaleUnit.Location = New System.Drawing.Point(200, 225)
        Me.cmbScaleUnit.Size = New System.Drawing.Size(200, 21)
        Me.cmbScaleUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScaleUnit.Items.AddRange(New Object() {})
        'Passo 3: anteprima punto decimale
        Me.Label34.Location = New System.Drawing.Point(15, 18)
        Me.Label34.Size = New System.Drawing.Size(180, 20)
        Me.Label34.Text = "Display example"
        Me.txtExDp.Location = New System.Drawing.Point(200, 15)
        Me.txtExDp.Size = New System.Drawing.Size(200, 21)
        Me.txtExDp.ReadOnly = True
        Me.Label35.Location = New System.Drawing.Point(15, 48)
        Me.Label35.Size = New System.Drawing.Size(180, 20)
        Me.Label35.Text = "Input example"
        Me.txtExDP_HI_E.Location = New System.Drawing.Point(200, 45)
        Me.txtExDP_HI_E.Size = New System.Drawing.Size(200, 24)
        Me.txtExDP_HI_E.ReadOnly = True
        'Passo 4: filtro
        Me.Label36.Location = New System.Drawing.Point(15, 18)
        Me.Label36.Size = New System.Drawing.Size(180, 20)
        Me.Label36.Text = "Filter"
        Me.cmbFiltro.Location = New System.Drawing.Point(200, 15)
        Me.cmbFiltro.Size = New System.Drawing.Size(200, 21)
        Me.cmbFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltro.Items.AddRange(New Object() {"Off", "On"})
        Me.Label37.Location = New System.Drawing.Point(15, 48)
        Me.Label37.Size = New System.Drawing.Size(180, 20)
        Me.Label37.Text = "Filter level"
        Me.filter.Location = New System.Drawing.Point(200, 45)
        Me.filter.Size = New System.Drawing.Size(300, 45)
        Me.filter.Minimum = 0
        Me.filter.Maximum = 20
        'Passo 7: contrasto
        Me.Contrasto.Location = New System.Drawing.Point(15, 15)
        Me.Contrasto.Size = New System.Drawing.Size(400, 80)
        Me.Contrasto.Text = "Contrast"
        Me.Filter_level.Location = New System.Drawing.Point(10, 25)
        Me.Filter_level.Size = New System.Drawing.Size(380, 45)
        Me.Filter_level.Minimum = 0
        Me.Filter_level.Maximum = 22
        Me.Anteprima_contrasto.Location = New System.Drawing.Point(15, 110)
        Me.Anteprima_contrasto.Size = New System.Drawing.Size(200, 30)
        'Passo 8: funzione
        Me.Label38.Location = New System.Drawing.Point(15, 18)
        Me.Label38.Size = New System.Drawing.Size(180, 20)
        Me.Label38.Text = "Function"
        Me.cmbFunz.Location = New System.Drawing.Point(200, 15)
        Me.cmbFunz.Size = New System.Drawing.Size(200, 21)
        Me.cmbFunz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFunz.Items.AddRange(New Object() {"Function 1 (totalizer)", "Function 2", "Function 3 (totalizer)"})
        'Passo 9: totalizzatore
        Me.Label39.Location = New System.Drawing.Point(15, 18)
        Me.Label39.Size = New System.Drawing.Size(180, 20)
        Me.Label39.Text = "Totalizer decimal point"
        Me.DP_T.Location = New System.Drawing.Point(200, 15)
        Me.DP_T.Size = New System.Drawing.Size(120, 21)
        Me.Label40.Location = New System.Drawing.Point(15, 48)
        Me.Label40.Size = New System.Drawing.Size(180, 20)
        Me.Label40.Text = "Display example"
        Me.txtTotMisPreview.Location = New System.Drawing.Point(200, 45)
        Me.txtTotMisPreview.Size = New System.Drawing.Size(200, 21)
        Me.txtTotMisPreview.ReadOnly = True
        Me.Label41.Location = New System.Drawing.Point(15, 78)
        Me.Label41.Size = New System.Drawing.Size(180, 20)
        Me.Label41.Text = "Totalizer example"
        Me.txtTotPreview.Location = New System.Drawing.Point(200, 75)
        Me.txtTotPreview.Size = New System.Drawing.Size(200, 21)
        Me.txtTotPreview.ReadOnly = True
        Me.Label42.Location = New System.Drawing.Point(15, 108)
        Me.Label42.Size = New System.Drawing.Size(180, 20)
        Me.Label42.Text = "Count"
        Me.cmbTotIncDec.Location = New System.Drawing.Point(200, 105)
        Me.cmbTotIncDec.Size = New System.Drawing.Size(200, 21)
        Me.cmbTotIncDec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTotIncDec.Items.AddRange(New Object() {"Up", "Down"})
        Me.Label43.Location = New System.Drawing.Point(15, 138)
        Me.Label43.Size = New System.Drawing.Size(180, 20)
        Me.Label43.Text = "Divider"
        Me.numTotDivisore.Location = New System.Drawing.Point(200, 135)
        Me.numTotDivisore.Size = New System.Drawing.Size(120, 21)
        Me.numTotDivisore.Minimum = 0
        Me.numTotDivisore.Maximum = 65535
        Me.Label44.Location = New System.Drawing.Point(15, 168)
        Me.Label44.Size = New System.Drawing.Size(180, 20)
        Me.Label44.Text = "Reset from keypad"
        Me.cmbResetTot.Location = New System.Drawing.Point(200, 165)
        Me.cmbResetTot.Size = New System.Drawing.Size(200, 21)
        Me.cmbResetTot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResetTot.Items.AddRange(New Object() {"Off", "On"})
        Me.Label45.Location = New System.Drawing.Point(15, 198)
        Me.Label45.Size = New System.Drawing.Size(180, 20)
        Me.Label45.Text = "Show totalizer"
        Me.cmbVisAcc.Location = New System.Drawing.Point(200, 195)
        Me.cmbVisAcc.Size = New System.Drawing.Size(200, 21)
        Me.cmbVisAcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVisAcc.Items.AddRange(New Object() {"No", "Yes"})
        Me.Label70.Location = New System.Drawing.Point(15, 228)
        Me.Label70.Size = New System.Drawing.Size(180, 20)
        Me.Label70.Text = "Unit"
        Me.cmbTotUnit.Location = New System.Drawing.Point(200, 225)
        Me.cmbTotUnit.Size = New System.Drawing.Size(200, 21)
        Me.cmbTotUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTotUnit.Items.AddRange(New Object() {})
        'Passo 10: allarme 1
        Me.Label47.Location = New System.Drawing.Point(15, 18)
        Me.Label47.Size = New System.Drawing.Size(180, 20)
        Me.Label47.Text = "Alarm 1"
        Me.cmbAllarmeOn1.Location = New System.Drawing.Point(200, 15)
        Me.cmbAllarmeOn1.Size = New System.Drawing.Size(200, 21)
        Me.cmbAllarmeOn1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllarmeOn1.Items.AddRange(New Object() {"Off", "On"})
        Me.gboxAl1_1.Location = New System.Drawing.Point(15, 50)
        Me.gboxAl1_1.Size = New System.Drawing.Size(280, 60)
        Me.gboxAl1_1.Text = "Action"
        Me.cmbAllarme1Action.Location = New System.Drawing.Point(10, 25)
        Me.cmbAllarme1Action.Size = New System.Drawing.Size(200, 21)
        Me.cmbAllarme1Action.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllarme1Action.Items.AddRange(New Object() {"Action 1", "Action 2", "Action 3", "Action 4", "Totalizer"})
        Me.gboxAl1_2.Location = New System.Drawing.Point(305, 50)
        Me.gboxAl1_2.Size = New System.Drawing.Size(280, 60)
        Me.gboxAl1_2.Text = "Threshold"
        Me.numAllarme1Soglia.Location = New System.Drawing.Point(10, 25)
        Me.numAllarme1Soglia.Size = New System.Drawing.Size(150, 21)
        Me.gboxAl1_3.Location = New System.Drawing.Point(15, 120)
        Me.gboxAl1_3.Size = New System.Drawing.Size(280, 60)
        Me.gboxAl1_3.Text = "Hysteresis"
        Me.numAllarme1isteresi.Location = New System.Drawing.Point(10, 25)
        Me.numAllarme1isteresi.Size = New System.Drawing.Size(150, 21)
        Me.gboxAl1_4.Location = New System.Drawing.Point(305, 120)
        Me.gboxAl1_4.Size = New System.Drawing.Size(280, 60)
        Me.gboxAl1_4.Text = "Relay"
        Me.cmbAllarme1Rele.Location = New System.Drawing.Point(10, 25)
        Me.cmbAllarme1Rele.Size = New System.Drawing.Size(200, 21)
        Me.cmbAllarme1Rele.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllarme1Rele.Items.AddRange(New Object() {"Relay mode 1", "Relay mode 2"})
        'Passo 11: allarme 2
        Me.Label48.Location = New System.Drawing.Point(15, 18)
        Me.Label48.Size = New System.Drawing.Size(180, 20)
        Me.Label48.Text = "Alarm 2"
        Me.cmbAllarme2on.Location = New System.Drawing.Point(200, 15)
        Me.cmbAllarme2on.Size = New System.Drawing.Size(200, 21)
        Me.cmbAllarme2on.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllarme2on.Items.AddRange(New Object() {"Off", "On"})
        Me.gboxAl2_1.Location = New System.Drawing.Point(15, 50)
        Me.gboxAl2_1.Size = New System.Drawing.Size(280, 60)
        Me.gboxAl2_1.Text = "Action"
        Me.cmbAllarme2action.Location = New System.Drawing.Point(10, 25)
        Me.cmbAllarme2action.Size = New System.Drawing.Size(200, 21)
        Me.cmbAllarme2action.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllarme2action.Items.AddRange(New Object() {"Action 1", "Action 2", "Action 3", "Action 4", "Totalizer"})
        Me.gboxAl2_2.Location = New System.Drawing.Point(305, 50)
        Me.gboxAl2_2.Size = New System.Drawing.Size(280, 60)
        Me.gboxAl2_2.Text = "Threshold"
        Me.numAllarme2Soglia.Location = New System.Drawing.Point(10, 25)
        Me.numAllarme2Soglia.Size = New System.Drawing.Size(150, 21)
        Me.gboxAl2_3.Location = New System.Drawing.Point(15, 120)
        Me.gboxAl2_3.Size = New System.Drawing.Size(280, 60)
        Me.gboxAl2_3.Text = "Hysteresis"
        Me.numAllarme2isteresi.Location = New System.Drawing.Point(10, 25)
        Me.numAllarme2isteresi.Size = New System.Drawing.Size(150, 21)
        Me.gBoxAl2_4.Location = New System.Drawing.Point(305, 120)
        Me.gBoxAl2_4.Size = New System.Drawing.Size(280, 60)
        Me.gBoxAl2_4.Text = "Relay"
        Me.cmbAllarme2rele.Location = New System.Drawing.Point(10, 25)
        Me.cmbAllarme2rele.Size = New System.Drawing.Size(200, 21)
        Me.cmbAllarme2rele.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllarme2rele.Items.AddRange(New Object() {"Relay mode 1", "Relay mode 2"})
        'Passo 12: uscita
        Me.Label49.Location = New System.Drawing.Point(15, 18)
        Me.Label49.Size = New System.Drawing.Size(180, 20)
        Me.Label49.Text = "Output"
        Me.cmbUscitaOn.Location = New System.Drawing.Point(200, 15)
        Me.cmbUscitaOn.Size = New System.Drawing.Size(200, 21)
        Me.cmbUscitaOn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUscitaOn.Items.AddRange(New Object() {"Off", "On"})
        Me.gboxUscita1.Location = New System.Drawing.Point(15, 50)
        Me.gboxUscita1.Size = New System.Drawing.Size(280, 60)
        Me.gboxUscita1.Text = "Output type"
        Me.cmbUscitaTipo.Location = New System.Drawing.Point(10, 25)
        Me.cmbUscitaTipo.Size = New System.Drawing.Size(200, 21)
        Me.cmbUscitaTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUscitaTipo.Items.AddRange(New Object() {"0-10 V", "4-20 mA", "0-20 mA", "Timer"})
        Me.gboxUscita2.Location = New System.Drawing.Point(15, 120)
        Me.gboxUscita2.Size = New System.Drawing.Size(280, 90)
        Me.gboxUscita2.Text = "Output range"
        Me.Label50.Location = New System.Drawing.Point(10, 28)
        Me.Label50.Size = New System.Drawing.Size(105, 20)
        Me.Label50.Text = "Min"
        Me.numUscitaMin.Location = New System.Drawing.Point(120, 25)
        Me.numUscitaMin.Size = New System.Drawing.Size(120, 21)
        Me.Label51.Location = New System.Drawing.Point(10, 58)
        Me.Label51.Size = New System.Drawing.Size(105, 20)
        Me.Label51.Text = "Max"
        Me.numUscitaMax.Location = New System.Drawing.Point(120, 55)
        Me.numUscitaMax.Size = New System.Drawing.Size(120, 21)
        Me.gboxUscita3.Location = New System.Drawing.Point(305, 120)
        Me.gboxUscita3.Size = New System.Drawing.Size(280, 90)
        Me.gboxUscita3.Text = "Retransmission scale"
        Me.Label52.Location = New System.Drawing.Point(10, 28)
        Me.Label52.Size = New System.Drawing.Size(105, 20)
        Me.Label52.Text = "Low"
        Me.numLO_T.Location = New System.Drawing.Point(120, 25)
        Me.numLO_T.Size = New System.Drawing.Size(120, 21)
        Me.Label53.Location = New System.Drawing.Point(10, 58)
        Me.Label53.Size = New System.Drawing.Size(105, 20)
        Me.Label53.Text = "High"
        Me.numHI_T.Location = New System.Drawing.Point(120, 55)
        Me.numHI_T.Size = New System.Drawing.Size(120, 21)
        'Passo 13: password e Modbus dello strumento
        Me.Label54.Location = New System.Drawing.Point(15, 18)
        Me.Label54.Size = New System.Drawing.Size(180, 20)
        Me.Label54.Text = "Menu password"
        Me.cmbPasswordOn.Location = New System.Drawing.Point(200, 15)
        Me.cmbPasswordOn.Size = New System.Drawing.Size(200, 21)
        Me.cmbPasswordOn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPasswordOn.Items.AddRange(New Object() {"On", "Off"})
        Me.Label55.Location = New System.Drawing.Point(15, 48)
        Me.Label55.Size = New System.Drawing.Size(180, 20)
        Me.Label55.Text = "Modbus settings"
        Me.cmbMBon.Location = New System.Drawing.Point(200, 45)
        Me.cmbMBon.Size = New System.Drawing.Size(200, 21)
        Me.cmbMBon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMBon.Items.AddRange(New Object() {"Keep", "Write"})
        Me.Label56.Location = New System.Drawing.Point(15, 78)
        Me.Label56.Size = New System.Drawing.Size(180, 20)
        Me.Label56.Text = "Modbus address"
        Me.numMBaddr.Location = New System.Drawing.Point(200, 75)
        Me.numMBaddr.Size = New System.Drawing.Size(120, 21)
        Me.numMBaddr.Minimum = 1
        Me.numMBaddr.Maximum = 247
        Me.Label57.Location = New System.Drawing.Point(15, 108)
        Me.Label57.Size = New System.Drawing.Size(180, 20)
        Me.Label57.Text = "Baud rate"
        Me.cmbMBbaud.Location = New System.Drawing.Point(200, 105)
        Me.cmbMBbaud.Size = New System.Drawing.Size(200, 21)
        Me.cmbMBbaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMBbaud.Items.AddRange(New Object() {"2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud"})
        Me.Label58.Location = New System.Drawing.Point(15, 138)
        Me.Label58.Size = New System.Drawing.Size(180, 20)
        Me.Label58.Text = "Parity"
        Me.cmbMBparity.Location = New System.Drawing.Point(200, 135)
        Me.cmbMBparity.Size = New System.Drawing.Size(200, 21)
        Me.cmbMBparity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMBparity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.Label59.Location = New System.Drawing.Point(15, 168)
        Me.Label59.Size = New System.Drawing.Size(180, 20)
        Me.Label59.Text = "Reply delay"
        Me.numMBdelay.Location = New System.Drawing.Point(200, 165)
        Me.numMBdelay.Size = New System.Drawing.Size(120, 21)
        Me.numMBdelay.Minimum = 0
        Me.numMBdelay.Maximum = 255
        'Passo 14: salva o invia
        Me.btnSaveCfgFile.Location = New System.Drawing.Point(15, 15)
        Me.btnSaveCfgFile.Size = New System.Drawing.Size(220, 28)
        Me.btnSaveCfgFile.Text = "Save file"
        Me.Btn_InviaCfg.Location = New System.Drawing.Point(15, 50)
        Me.Btn_InviaCfg.Size = New System.Drawing.Size(220, 28)
        Me.Btn_InviaCfg.Text = "Send to module"
        Me.btnTornaMenuCfg.Location = New System.Drawing.Point(15, 85)
        Me.btnTornaMenuCfg.Size = New System.Drawing.Size(220, 28)
        Me.btnTornaMenuCfg.Text = "Menu"
        Me.pBar1.Location = New System.Drawing.Point(15, 125)
        Me.pBar1.Size = New System.Drawing.Size(400, 20)
        Me.pBar1.Visible = False
        'Passo 15: menu configurazione
        Me.btnNuovaCfg.Location = New System.Drawing.Point(15, 15)
        Me.btnNuovaCfg.Size = New System.Drawing.Size(220, 28)
        Me.btnNuovaCfg.Text = "New configuration"
        Me.btnModCfg.Location = New System.Drawing.Point(15, 50)
        Me.btnModCfg.Size = New System.Drawing.Size(220, 28)
        Me.btnModCfg.Text = "Modify configuration"
        Me.btnTestCfg.Location = New System.Drawing.Point(15, 85)
        Me.btnTestCfg.Size = New System.Drawing.Size(220, 28)
        Me.btnTestCfg.Text = "Test"
        'Passo 16: carica configurazione
        Me.btnLoadS311A.Location = New System.Drawing.Point(15, 15)
        Me.btnLoadS311A.Size = New System.Drawing.Size(220, 28)
        Me.btnLoadS311A.Text = "Read from module"
        Me.btnLoadFile.Location = New System.Drawing.Point(15, 50)
        Me.btnLoadFile.Size = New System.Drawing.Size(220, 28)
        Me.btnLoadFile.Text = "Open file"
        Me.pBar2.Location = New System.Drawing.Point(15, 90)
        Me.pBar2.Size = New System.Drawing.Size(400, 20)
        Me.pBar2.Visible = False
        'Passo 17: configurazione caricata
        Me.Label60.Location = New System.Drawing.Point(15, 15)
        Me.Label60.Size = New System.Drawing.Size(400, 20)
        Me.Label60.Text = "Configuration loaded"
        Me.btnSendMultipleS311A.Location = New System.Drawing.Point(15, 45)
        Me.btnSendMultipleS311A.Size = New System.Drawing.Size(220, 28)
        Me.btnSendMultipleS311A.Text = "Send to several modules"
        Me.Label61.Location = New System.Drawing.Point(15, 88)
        Me.Label61.Size = New System.Drawing.Size(180, 20)
        Me.Label61.Text = "Address"
        Me.numAddrSendMult.Location = New System.Drawing.Point(200, 85)
        Me.numAddrSendMult.Size = New System.Drawing.Size(120, 21)
        Me.numAddrSendMult.Minimum = 1
        Me.numAddrSendMult.Maximum = 247
        Me.pBarMult.Location = New System.Drawing.Point(15, 120)
        Me.pBarMult.Size = New System.Drawing.Size(400, 20)
        Me.pBarMult.Visible = False
        Me.Button1.Location = New System.Drawing.Point(15, 150)
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.Text = "OK"
        'Passo 18: connessione
        Me.btnRicercaAut.Location = New System.Drawing.Point(15, 15)
        Me.btnRicercaAut.Size = New System.Drawing.Size(220, 28)
        Me.btnRicercaAut.Text = "Automatic search"
        Me.btnRicercaMan.Location = New System.Drawing.Point(15, 50)
        Me.btnRicercaMan.Size = New System.Drawing.Size(220, 28)
        Me.btnRicercaMan.Text = "Manual connection"
        Me.btnOffline.Location = New System.Drawing.Point(15, 85)
        Me.btnOffline.Size = New System.Drawing.Size(220, 28)
        Me.btnOffline.Text = "Offline"
        'Passo 19: ricerca automatica
        Me.pBarRicercaAut.Location = New System.Drawing.Point(15, 15)
        Me.pBarRicercaAut.Size = New System.Drawing.Size(400, 20)
        Me.btnStopRicAut.Location = New System.Drawing.Point(15, 50)
        Me.btnStopRicAut.Size = New System.Drawing.Size(100, 28)
        Me.btnStopRicAut.Text = "Stop"
        'Passo 20: connessione manuale
        Me.Label62.Location = New System.Drawing.Point(15, 18)
        Me.Label62.Size = New System.Drawing.Size(180, 20)
        Me.Label62.Text = "Port"
        Me.cmbModbusCom.Location = New System.Drawing.Point(200, 15)
        Me.cmbModbusCom.Size = New System.Drawing.Size(200, 21)
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusCom.Items.AddRange(New Object() {})
        Me.Label63.Location = New System.Drawing.Point(15, 48)
        Me.Label63.Size = New System.Drawing.Size(180, 20)
        Me.Label63.Text = "Baud rate"
        Me.cmbModbusBaud.Location = New System.Drawing.Point(200, 45)
        Me.cmbModbusBaud.Size = New System.Drawing.Size(200, 21)
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusBaud.Items.AddRange(New Object() {"2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud"})
        Me.Label64.Location = New System.Drawing.Point(15, 78)
        Me.Label64.Size = New System.Drawing.Size(180, 20)
        Me.Label64.Text = "Parity"
        Me.cmbModbusParity.Location = New System.Drawing.Point(200, 75)
        Me.cmbModbusParity.Size = New System.Drawing.Size(200, 21)
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusParity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.Label65.Location = New System.Drawing.Point(15, 108)
        Me.Label65.Size = New System.Drawing.Size(180, 20)
        Me.Label65.Text = "Address"
        Me.numModbusAddr.Location = New System.Drawing.Point(200, 105)
        Me.numModbusAddr.Size = New System.Drawing.Size(120, 21)
        Me.numModbusAddr.Minimum = 1
        Me.numModbusAddr.Maximum = 247
        'Passo 21: test
        Me.btnReset.Location = New System.Drawing.Point(15, 15)
        Me.btnReset.Size = New System.Drawing.Size(220, 28)
        Me.btnReset.Text = "Reset"
        Me.btnResetTot.Location = New System.Drawing.Point(15, 50)
        Me.btnResetTot.Size = New System.Drawing.Size(220, 28)
        Me.btnResetTot.Text = "Reset totalizer"
        Me.btnSetTot.Location = New System.Drawing.Point(15, 85)
        Me.btnSetTot.Size = New System.Drawing.Size(220, 28)
        Me.btnSetTot.Text = "Set totalizer"
        Me.ButtonRearmTotALARMS.Location = New System.Drawing.Point(15, 120)
        Me.ButtonRearmTotALARMS.Size = New System.Drawing.Size(220, 28)
        Me.ButtonRearmTotALARMS.Text = "Rearm totalizer alarms"
        'Passo 22: fuori linea
        Me.Label66.Location = New System.Drawing.Point(15, 18)
        Me.Label66.Size = New System.Drawing.Size(180, 20)
        Me.Label66.Text = "Model"
        Me.cmbOffline.Location = New System.Drawing.Point(200, 15)
        Me.cmbOffline.Size = New System.Drawing.Size(200, 21)
        Me.cmbOffline.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOffline.Items.AddRange(New Object() {"4 digits", "6 digits", "8 digits", "Model 1"})
        'Passo 23: presentazione
        Me.Label46.Location = New System.Drawing.Point(15, 15)
        Me.Label46.Size = New System.Drawing.Size(300, 20)
        Me.Label46.Text = "Easy S311D"
        Me.Label_versione.Location = New System.Drawing.Point(15, 45)
        Me.Label_versione.Size = New System.Drawing.Size(300, 20)
        'Pagine
        Me.TabControl1.Location = New System.Drawing.Point(12, 30)
        Me.TabControl1.Size = New System.Drawing.Size(616, 340)
        'Finestra
        Me.btnIndietro.Location = New System.Drawing.Point(12, 380)
        Me.btnIndietro.Size = New System.Drawing.Size(90, 28)
        Me.btnIndietro.Text = "Back"
        Me.btnAvanti.Location = New System.Drawing.Point(108, 380)
        Me.btnAvanti.Size = New System.Drawing.Size(90, 28)
        Me.btnAvanti.Text = "Next"
        Me.Button2.Location = New System.Drawing.Point(204, 380)
        Me.Button2.Size = New System.Drawing.Size(90, 28)
        Me.Button2.Text = "Home"
        Me.btnHelp.Location = New System.Drawing.Point(300, 380)
        Me.btnHelp.Size = New System.Drawing.Size(90, 28)
        Me.btnHelp.Text = "Help"
        Me.txtStato.Location = New System.Drawing.Point(396, 383)
        Me.txtStato.Size = New System.Drawing.Size(232, 21)
        Me.txtStato.ReadOnly = True
        Me.Timer2.Interval = 3000
        Me.Timer3.Interval = 50
        Me.Timer4.Interval = 1000
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.HelpToolStripMenuItem})
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LinguaToolStripMenuItem, Me.ControllaAggiornamentoToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem1.Text = "File"
        Me.LinguaToolStripMenuItem.Text = "Language"
        Me.ControllaAggiornamentoToolStripMenuItem.Text = "Check for updates"
        Me.EsciToolStripMenuItem.Text = "Exit"
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.Inpt_type.SelectedIndex = 0
        Me.cmbTempRis.SelectedIndex = 0
        Me.cmbFiltro.SelectedIndex = 0
        Me.cmbFunz.SelectedIndex = 0
        Me.cmbTotIncDec.SelectedIndex = 0
        Me.cmbResetTot.SelectedIndex = 0
        Me.cmbVisAcc.SelectedIndex = 0
        Me.cmbAllarmeOn1.SelectedIndex = 0
        Me.cmbAllarme1Action.SelectedIndex = 0
        Me.cmbAllarme1Rele.SelectedIndex = 0
        Me.cmbAllarme2on.SelectedIndex = 0
        Me.cmbAllarme2action.SelectedIndex = 0
        Me.cmbAllarme2rele.SelectedIndex = 0
        Me.cmbUscitaOn.SelectedIndex = 0
        Me.cmbUscitaTipo.SelectedIndex = 0
        Me.cmbPasswordOn.SelectedIndex = 0
        Me.cmbMBon.SelectedIndex = 0
        Me.cmbMBbaud.SelectedIndex = 0
        Me.cmbMBparity.SelectedIndex = 0
        Me.cmbModbusBaud.SelectedIndex = 0
        Me.cmbModbusParity.SelectedIndex = 0
        Me.cmbOffline.SelectedIndex = 0
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2})
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.Inpt_type, Me.Label5, Me.numInputMedia})
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_Hi_E, Me.Hi_E, Me.lbl_Lo_E, Me.Lo_E, Me.Label6, Me.DP_HI_E, Me.Label10, Me.Hi_D, Me.Label13, Me.Lo_D, Me.Label14, Me.DP, Me.Label33, Me.cmbTempRis, Me.Label1, Me.cmbScaleUnit})
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label34, Me.txtExDp, Me.Label35, Me.txtExDP_HI_E})
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label36, Me.cmbFiltro, Me.Label37, Me.filter})
        Me.TabPage8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Contrasto, Me.Anteprima_contrasto})
        Me.Contrasto.Controls.AddRange(New System.Windows.Forms.Control() {Me.Filter_level})
        Me.TabPage9.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label38, Me.cmbFunz})
        Me.TabPage10.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label39, Me.DP_T, Me.Label40, Me.txtTotMisPreview, Me.Label41, Me.txtTotPreview, Me.Label42, Me.cmbTotIncDec, Me.Label43, Me.numTotDivisore, Me.Label44, Me.cmbResetTot, Me.Label45, Me.cmbVisAcc, Me.Label70, Me.cmbTotUnit})
        Me.TabPage11.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label47, Me.cmbAllarmeOn1, Me.gboxAl1_1, Me.gboxAl1_2, Me.gboxAl1_3, Me.gboxAl1_4})
        Me.gboxAl1_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbAllarme1Action})
        Me.gboxAl1_2.Controls.AddRange(New System.Windows.Forms.Control() {Me.numAllarme1Soglia})
        Me.gboxAl1_3.Controls.AddRange(New System.Windows.Forms.Control() {Me.numAllarme1isteresi})
        Me.gboxAl1_4.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbAllarme1Rele})
        Me.TabPage12.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label48, Me.cmbAllarme2on, Me.gboxAl2_1, Me.gboxAl2_2, Me.gboxAl2_3, Me.gBoxAl2_4})
        Me.gboxAl2_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbAllarme2action})
        Me.gboxAl2_2.Controls.AddRange(New System.Windows.Forms.Control() {Me.numAllarme2Soglia})
        Me.gboxAl2_3.Controls.AddRange(New System.Windows.Forms.Control() {Me.numAllarme2isteresi})
        Me.gBoxAl2_4.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbAllarme2rele})
        Me.TabPage13.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label49, Me.cmbUscitaOn, Me.gboxUscita1, Me.gboxUscita2, Me.gboxUscita3})
        Me.gboxUscita1.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmbUscitaTipo})
        Me.gboxUscita2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label50, Me.numUscitaMin, Me.Label51, Me.numUscitaMax})
        Me.gboxUscita3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label52, Me.numLO_T, Me.Label53, Me.numHI_T})
        Me.TabPage14.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label54, Me.cmbPasswordOn, Me.Label55, Me.cmbMBon, Me.Label56, Me.numMBaddr, Me.Label57, Me.cmbMBbaud, Me.Label58, Me.cmbMBparity, Me.Label59, Me.numMBdelay})
        Me.TabPage15.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSaveCfgFile, Me.Btn_InviaCfg, Me.btnTornaMenuCfg, Me.pBar1})
        Me.TabPage16.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNuovaCfg, Me.btnModCfg, Me.btnTestCfg})
        Me.TabPage17.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnLoadS311A, Me.btnLoadFile, Me.pBar2})
        Me.TabPage18.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label60, Me.btnSendMultipleS311A, Me.Label61, Me.numAddrSendMult, Me.pBarMult, Me.Button1})
        Me.TabPage19.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRicercaAut, Me.btnRicercaMan, Me.btnOffline})
        Me.TabPage20.Controls.AddRange(New System.Windows.Forms.Control() {Me.pBarRicercaAut, Me.btnStopRicAut})
        Me.TabPage21.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label62, Me.cmbModbusCom, Me.Label63, Me.cmbModbusBaud, Me.Label64, Me.cmbModbusParity, Me.Label65, Me.numModbusAddr})
        Me.TabPage22.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnReset, Me.btnResetTot, Me.btnSetTot, Me.ButtonRearmTotALARMS})
        Me.TabPage23.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label66, Me.cmbOffline})
        Me.TabPage36.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label46, Me.Label_versione})
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4, Me.TabPage5, Me.TabPage6, Me.TabPage7, Me.TabPage8, Me.TabPage9, Me.TabPage10, Me.TabPage11, Me.TabPage12, Me.TabPage13, Me.TabPage14, Me.TabPage15, Me.TabPage16, Me.TabPage17, Me.TabPage18, Me.TabPage19, Me.TabPage20, Me.TabPage21, Me.TabPage22, Me.TabPage23, Me.TabPage36})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnIndietro, Me.btnAvanti, Me.Button2, Me.btnHelp, Me.txtStato, Me.TabControl1, Me.MenuStrip1})
        Me.MainMenuStrip = Me.MenuStrip1
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Text = "Easy S311D"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
