Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LinguaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As EasyS312A.DratefenTabControl
    Friend WithEvents TabPage1 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage2 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage3 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage4 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage5 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage6 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage7 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage8 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage9 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage10 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage11 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage12 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage13 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage14 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage15 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage16 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage17 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage18 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage19 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage20 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage21 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage22 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage23 As EasyS312A.DratefenTabPage
    Friend WithEvents TabPage24 As EasyS312A.DratefenTabPage
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbl_Lo_E As System.Windows.Forms.Label
    Friend WithEvents lbl_Hi_E As System.Windows.Forms.Label
    Friend WithEvents btnSaveCfgFile As System.Windows.Forms.Button
    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    Friend WithEvents Anteprima_contrasto As System.Windows.Forms.Label
    Friend WithEvents btnModCfg As System.Windows.Forms.Button
    Friend WithEvents btnTestCfg As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCfg As System.Windows.Forms.Button
    Friend WithEvents gboxAl1_1 As EasyS312A.DratefenGroupBox
    Friend WithEvents gboxAl1_2 As EasyS312A.DratefenGroupBox
    Friend WithEvents gboxAl1_3 As EasyS312A.DratefenGroupBox
    Friend WithEvents gboxAl1_4 As EasyS312A.DratefenGroupBox
    Friend WithEvents gboxAl2_1 As EasyS312A.DratefenGroupBox
    Friend WithEvents gboxAl2_2 As EasyS312A.DratefenGroupBox
    Friend WithEvents gboxAl2_3 As EasyS312A.DratefenGroupBox
    Friend WithEvents gboxAl2_4 As EasyS312A.DratefenGroupBox

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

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

    ''' <summary>
    ''' Creates every control first and sets the properties afterwards: selecting Inpt_type,
    ''' cmbAllarme3on and cmbAllarme4on runs handlers that touch other controls. TabPage(n + 1) is
    ''' the page of step n; steps 11-14, 18, 19 and 22 are never shown.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New EasyS312A.DratefenTabControl()
        Me.TabPage1 = New EasyS312A.DratefenTabPage()
        Me.TabPage2 = New EasyS312A.DratefenTabPage()
        Me.TabPage3 = New EasyS312A.DratefenTabPage()
        Me.TabPage4 = New EasyS312A.DratefenTabPage()
        Me.TabPage5 = New EasyS312A.DratefenTabPage()
        Me.TabPage6 = New EasyS312A.DratefenTabPage()
        Me.TabPage7 = New EasyS312A.DratefenTabPage()
        Me.TabPage8 = New EasyS312A.DratefenTabPage()
        Me.TabPage9 = New EasyS312A.DratefenTabPage()
        Me.TabPage10 = New EasyS312A.DratefenTabPage()
        Me.TabPage11 = New EasyS312A.DratefenTabPage()
        Me.TabPage12 = New EasyS312A.DratefenTabPage()
        Me.TabPage13 = New EasyS312A.DratefenTabPage()
        Me.TabPage14 = New EasyS312A.DratefenTabPage()
        Me.TabPage15 = New EasyS312A.DratefenTabPage()
        Me.TabPage16 = New EasyS312A.DratefenTabPage()
        Me.TabPage17 = New EasyS312A.DratefenTabPage()
        Me.TabPage18 = New EasyS312A.DratefenTabPage()
        Me.TabPage19 = New EasyS312A.DratefenTabPage()
        Me.TabPage20 = New EasyS312A.DratefenTabPage()
        Me.TabPage21 = New EasyS312A.DratefenTabPage()
        Me.TabPage22 = New EasyS312A.DratefenTabPage()
        Me.TabPage23 = New EasyS312A.DratefenTabPage()
        Me.TabPage24 = New EasyS312A.DratefenTabPage()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lbl_Lo_E = New System.Windows.Forms.Label()
        Me.lbl_Hi_E = New System.Windows.Forms.Label()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.Anteprima_contrasto = New System.Windows.Forms.Label()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.btnTestCfg = New System.Windows.Forms.Button()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.gboxAl1_1 = New EasyS312A.DratefenGroupBox()
        Me.gboxAl1_2 = New EasyS312A.DratefenGroupBox()
        Me.gboxAl1_3 = New EasyS312A.DratefenGroupBox()
        Me.gboxAl1_4 = New EasyS312A.DratefenGroupBox()
        Me.gboxAl2_1 = New EasyS312A.DratefenGroupBox()
        Me.gboxAl2_2 = New EasyS312A.DratefenGroupBox()
        Me.gboxAl2_3 = New EasyS312A.DratefenGroupBox()
        Me.gboxAl2_4 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl3_1 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl3_2 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl3_3 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl3_4 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl4_1 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl4_2 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl4_3 = New EasyS312A.DratefenGroupBox()
        Me.gBoxAl4_4 = New EasyS312A.DratefenGroupBox()
        Me.gboxUscita1 = New EasyS312A.DratefenGroupBox()
        Me.gboxUscita2 = New EasyS312A.DratefenGroupBox()
        Me.gboxUscita3 = New EasyS312A.DratefenGroupBox()
        Me.Inpt_type = New System.Windows.Forms.ComboBox()
        Me.cmbTempUnit = New System.Windows.Forms.ComboBox()
        Me.cmbTempGuasto = New System.Windows.Forms.ComboBox()
        Me.cmbTempRis = New System.Windows.Forms.ComboBox()
        Me.cmbFiltro = New System.Windows.Forms.ComboBox()
        Me.cmbAllarmeOn1 = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme1Action = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme1Rele = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme2on = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme2action = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme2rele = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme3on = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme3Action = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme3Rele = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme4on = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme4Action = New System.Windows.Forms.ComboBox()
        Me.cmbAllarme4Rele = New System.Windows.Forms.ComboBox()
        Me.cmbUscitaOn = New System.Windows.Forms.ComboBox()
        Me.cmbUscitaTipo = New System.Windows.Forms.ComboBox()
        Me.cmbPasswordOn = New System.Windows.Forms.ComboBox()
        Me.cmbMBon = New System.Windows.Forms.ComboBox()
        Me.cmbMBbaud = New System.Windows.Forms.ComboBox()
        Me.cmbMBparity = New System.Windows.Forms.ComboBox()
        Me.cmbModbusCom = New System.Windows.Forms.ComboBox()
        Me.cmbModbusBaud = New System.Windows.Forms.ComboBox()
        Me.cmbModbusParity = New System.Windows.Forms.ComboBox()
        Me.Lo_E = New System.Windows.Forms.NumericUpDown()
        Me.Hi_E = New System.Windows.Forms.NumericUpDown()
        Me.DP = New System.Windows.Forms.NumericUpDown()
        Me.Lo_D = New System.Windows.Forms.NumericUpDown()
        Me.Hi_D = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme1Soglia = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme1isteresi = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme2Soglia = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme2isteresi = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme3Soglia = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme3isteresi = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme4Soglia = New System.Windows.Forms.NumericUpDown()
        Me.numAllarme4isteresi = New System.Windows.Forms.NumericUpDown()
        Me.numUscitaMin = New System.Windows.Forms.NumericUpDown()
        Me.numUscitaMax = New System.Windows.Forms.NumericUpDown()
        Me.numInizioScalaRitrasmissione = New System.Windows.Forms.NumericUpDown()
        Me.numFineScalaRitrasmissione = New System.Windows.Forms.NumericUpDown()
        Me.numMBaddr = New System.Windows.Forms.NumericUpDown()
        Me.numMBdelay = New System.Windows.Forms.NumericUpDown()
        Me.numModbusAddr = New System.Windows.Forms.NumericUpDown()
        Me.txtUscitaMin = New System.Windows.Forms.TextBox()
        Me.txtUscitaMax = New System.Windows.Forms.TextBox()
        Me.Filter_level = New Controlli.DratefenTrackBar()
        Me.filter = New Controlli.DratefenTrackBar()
        Me.btnTornaMenuCfg = New System.Windows.Forms.Button()
        Me.btnLoadS311A = New System.Windows.Forms.Button()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()

        Me.ClientSize = New System.Drawing.Size(640, 490)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy S312A"
        Me.LinguaToolStripMenuItem.Text = "Language"
        Me.MenuStrip1.Items.Add(Me.LinguaToolStripMenuItem)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Controls.Add(Me.MenuStrip1)
        posiziona(Me.TabControl1, Me, 10, 32, 620, 400)
        For Each pagina As TabPage In New TabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4, Me.TabPage5, Me.TabPage6,
                Me.TabPage7, Me.TabPage8, Me.TabPage9, Me.TabPage10, Me.TabPage11, Me.TabPage12,
                Me.TabPage13, Me.TabPage14, Me.TabPage15, Me.TabPage16, Me.TabPage17, Me.TabPage18,
                Me.TabPage19, Me.TabPage20, Me.TabPage21, Me.TabPage22, Me.TabPage23, Me.TabPage24}
            pagina.Name = "TabPage" & (Me.TabControl1.TabPages.Count + 1)
            Me.TabControl1.TabPages.Add(pagina)
        Next
        posiziona(Me.txtStato, Me, 10, 448, 300, 21)
        Me.txtStato.ReadOnly = True
        posiziona(Me.btnIndietro, Me, 370, 443, 120, 30, "Back")
        posiziona(Me.btnAvanti, Me, 505, 443, 120, 30, "Next")
        Me.Timer2.Interval = 3000
        Me.Timer4.Interval = 1000

        For Each c As ComboBox In New ComboBox() {Me.Inpt_type, Me.cmbTempUnit, Me.cmbTempGuasto, Me.cmbTempRis, Me.cmbFiltro, Me.cmbAllarmeOn1,
                Me.cmbAllarme1Action, Me.cmbAllarme1Rele, Me.cmbAllarme2on, Me.cmbAllarme2action, Me.cmbAllarme2rele, Me.cmbAllarme3on,
                Me.cmbAllarme3Action, Me.cmbAllarme3Rele, Me.cmbAllarme4on, Me.cmbAllarme4Action, Me.cmbAllarme4Rele, Me.cmbUscitaOn,
                Me.cmbUscitaTipo, Me.cmbPasswordOn, Me.cmbMBon, Me.cmbMBbaud, Me.cmbMBparity, Me.cmbModbusCom,
                Me.cmbModbusBaud, Me.cmbModbusParity}
            c.DropDownStyle = ComboBoxStyle.DropDownList
        Next
        Me.txtUscitaMin.ReadOnly = True
        Me.txtUscitaMax.ReadOnly = True
        Me.pBar1.Visible = False
        Me.pBar2.Visible = False
        Me.Filter_level.Maximum = 22
        Me.filter.Maximum = 20
        Me.numMBaddr.Minimum = 1
        Me.numMBaddr.Maximum = 247
        Me.numModbusAddr.Minimum = 1
        Me.numModbusAddr.Maximum = 247
        Me.numMBdelay.Maximum = 255

        ' passo 0: ingresso
        didascalia(Me.TabPage1, "Input type", 15, 18, 200)
        posiziona(Me.Inpt_type, Me.TabPage1, 230, 15, 180, 21)
        didascalia(Me.TabPage1, "Temperature unit", 15, 53, 200)
        posiziona(Me.cmbTempUnit, Me.TabPage1, 230, 50, 180, 21)
        didascalia(Me.TabPage1, "Sensor break", 15, 88, 200)
        posiziona(Me.cmbTempGuasto, Me.TabPage1, 230, 85, 180, 21)
        didascalia(Me.TabPage1, "Resolution", 15, 123, 200)
        posiziona(Me.cmbTempRis, Me.TabPage1, 230, 120, 180, 21)
        ' passo 1: scala dell'ingresso e del display
        didascalia(Me.TabPage2, "Input low", 15, 18, 200)
        posiziona(Me.Lo_E, Me.TabPage2, 230, 15, 120, 21)
        posiziona(Me.lbl_Lo_E, Me.TabPage2, 360, 18, 60, 20, "")
        didascalia(Me.TabPage2, "Input high", 15, 53, 200)
        posiziona(Me.Hi_E, Me.TabPage2, 230, 50, 120, 21)
        posiziona(Me.lbl_Hi_E, Me.TabPage2, 360, 53, 60, 20, "")
        didascalia(Me.TabPage2, "Decimal points", 15, 88, 200)
        posiziona(Me.DP, Me.TabPage2, 230, 85, 120, 21)
        didascalia(Me.TabPage2, "Display low", 15, 123, 200)
        posiziona(Me.Lo_D, Me.TabPage2, 230, 120, 120, 21)
        didascalia(Me.TabPage2, "Display high", 15, 158, 200)
        posiziona(Me.Hi_D, Me.TabPage2, 230, 155, 120, 21)
        ' passo 2: filtro
        didascalia(Me.TabPage3, "Filter", 15, 18, 200)
        posiziona(Me.cmbFiltro, Me.TabPage3, 230, 15, 180, 21)
        didascalia(Me.TabPage3, "Filter level", 15, 53, 200)
        posiziona(Me.filter, Me.TabPage3, 230, 50, 250, 45)
        ' passo 3: allarme 1
        didascalia(Me.TabPage4, "Alarm 1", 15, 18, 200)
        posiziona(Me.cmbAllarmeOn1, Me.TabPage4, 230, 15, 180, 21)
        posiziona(Me.gboxAl1_1, Me.TabPage4, 15, 55, 580, 58, "Action")
        posiziona(Me.cmbAllarme1Action, Me.gboxAl1_1, 215, 24, 180, 21)
        posiziona(Me.gboxAl1_2, Me.TabPage4, 15, 120, 580, 58, "Threshold")
        posiziona(Me.numAllarme1Soglia, Me.gboxAl1_2, 215, 24, 120, 21)
        posiziona(Me.gboxAl1_3, Me.TabPage4, 15, 185, 580, 58, "Hysteresis")
        posiziona(Me.numAllarme1isteresi, Me.gboxAl1_3, 215, 24, 120, 21)
        posiziona(Me.gboxAl1_4, Me.TabPage4, 15, 250, 580, 58, "Relay")
        posiziona(Me.cmbAllarme1Rele, Me.gboxAl1_4, 215, 24, 180, 21)
        ' passo 4: allarme 2
        didascalia(Me.TabPage5, "Alarm 2", 15, 18, 200)
        posiziona(Me.cmbAllarme2on, Me.TabPage5, 230, 15, 180, 21)
        posiziona(Me.gboxAl2_1, Me.TabPage5, 15, 55, 580, 58, "Action")
        posiziona(Me.cmbAllarme2action, Me.gboxAl2_1, 215, 24, 180, 21)
        posiziona(Me.gboxAl2_2, Me.TabPage5, 15, 120, 580, 58, "Threshold")
        posiziona(Me.numAllarme2Soglia, Me.gboxAl2_2, 215, 24, 120, 21)
        posiziona(Me.gboxAl2_3, Me.TabPage5, 15, 185, 580, 58, "Hysteresis")
        posiziona(Me.numAllarme2isteresi, Me.gboxAl2_3, 215, 24, 120, 21)
        posiziona(Me.gboxAl2_4, Me.TabPage5, 15, 250, 580, 58, "Relay")
        posiziona(Me.cmbAllarme2rele, Me.gboxAl2_4, 215, 24, 180, 21)
        ' passo 5: allarme 3
        didascalia(Me.TabPage6, "Alarm 3", 15, 18, 200)
        posiziona(Me.cmbAllarme3on, Me.TabPage6, 230, 15, 180, 21)
        posiziona(Me.gBoxAl3_1, Me.TabPage6, 15, 55, 580, 58, "Action")
        posiziona(Me.cmbAllarme3Action, Me.gBoxAl3_1, 215, 24, 180, 21)
        posiziona(Me.gBoxAl3_2, Me.TabPage6, 15, 120, 580, 58, "Threshold")
        posiziona(Me.numAllarme3Soglia, Me.gBoxAl3_2, 215, 24, 120, 21)
        posiziona(Me.gBoxAl3_3, Me.TabPage6, 15, 185, 580, 58, "Hysteresis")
        posiziona(Me.numAllarme3isteresi, Me.gBoxAl3_3, 215, 24, 120, 21)
        posiziona(Me.gBoxAl3_4, Me.TabPage6, 15, 250, 580, 58, "Relay")
        posiziona(Me.cmbAllarme3Rele, Me.gBoxAl3_4, 215, 24, 180, 21)
        ' passo 6: allarme 4
        didascalia(Me.TabPage7, "Alarm 4", 15, 18, 200)
        posiziona(Me.cmbAllarme4on, Me.TabPage7, 230, 15, 180, 21)
        posiziona(Me.gBoxAl4_1, Me.TabPage7, 15, 55, 580, 58, "Action")
        posiziona(Me.cmbAllarme4Action, Me.gBoxAl4_1, 215, 24, 180, 21)
        posiziona(Me.gBoxAl4_2, Me.TabPage7, 15, 120, 580, 58, "Threshold")
        posiziona(Me.numAllarme4Soglia, Me.gBoxAl4_2, 215, 24, 120, 21)
        posiziona(Me.gBoxAl4_3, Me.TabPage7, 15, 185, 580, 58, "Hysteresis")
        posiziona(Me.numAllarme4isteresi, Me.gBoxAl4_3, 215, 24, 120, 21)
        posiziona(Me.gBoxAl4_4, Me.TabPage7, 15, 250, 580, 58, "Relay")
        posiziona(Me.cmbAllarme4Rele, Me.gBoxAl4_4, 215, 24, 180, 21)
        ' passo 7: uscita
        didascalia(Me.TabPage8, "Output", 15, 18, 200)
        posiziona(Me.cmbUscitaOn, Me.TabPage8, 230, 15, 180, 21)
        posiziona(Me.gboxUscita1, Me.TabPage8, 15, 50, 580, 58, "Output type")
        posiziona(Me.cmbUscitaTipo, Me.gboxUscita1, 215, 24, 180, 21)
        posiziona(Me.gboxUscita2, Me.TabPage8, 15, 115, 580, 90, "Output range")
        didascalia(Me.gboxUscita2, "Low", 10, 27, 200)
        posiziona(Me.numUscitaMin, Me.gboxUscita2, 215, 24, 120, 21)
        posiziona(Me.txtUscitaMin, Me.gboxUscita2, 345, 24, 50, 21)
        didascalia(Me.gboxUscita2, "High", 10, 59, 200)
        posiziona(Me.numUscitaMax, Me.gboxUscita2, 215, 56, 120, 21)
        posiziona(Me.txtUscitaMax, Me.gboxUscita2, 345, 56, 50, 21)
        posiziona(Me.gboxUscita3, Me.TabPage8, 15, 212, 580, 90, "Retransmission scale")
        didascalia(Me.gboxUscita3, "Scale start", 10, 27, 200)
        posiziona(Me.numInizioScalaRitrasmissione, Me.gboxUscita3, 215, 24, 120, 21)
        didascalia(Me.gboxUscita3, "Scale end", 10, 59, 200)
        posiziona(Me.numFineScalaRitrasmissione, Me.gboxUscita3, 215, 56, 120, 21)
        ' passo 8: contrasto e password
        didascalia(Me.TabPage9, "Contrast", 15, 18, 200)
        posiziona(Me.Filter_level, Me.TabPage9, 230, 15, 250, 45)
        didascalia(Me.TabPage9, "Preview", 15, 73, 200)
        posiziona(Me.Anteprima_contrasto, Me.TabPage9, 230, 70, 120, 24, "")
        didascalia(Me.TabPage9, "Menu password", 15, 123, 200)
        posiziona(Me.cmbPasswordOn, Me.TabPage9, 230, 120, 180, 21)
        ' passo 9: impostazioni RS485 del modulo
        didascalia(Me.TabPage10, "RS485 settings", 15, 18, 200)
        posiziona(Me.cmbMBon, Me.TabPage10, 230, 15, 180, 21)
        didascalia(Me.TabPage10, "Address", 15, 53, 200)
        posiziona(Me.numMBaddr, Me.TabPage10, 230, 50, 120, 21)
        didascalia(Me.TabPage10, "Baud rate", 15, 88, 200)
        posiziona(Me.cmbMBbaud, Me.TabPage10, 230, 85, 180, 21)
        didascalia(Me.TabPage10, "Parity", 15, 123, 200)
        posiziona(Me.cmbMBparity, Me.TabPage10, 230, 120, 180, 21)
        didascalia(Me.TabPage10, "Reply delay", 15, 158, 200)
        posiziona(Me.numMBdelay, Me.TabPage10, 230, 155, 120, 21)
        ' passo 10: salva e invia
        posiziona(Me.btnSaveCfgFile, Me.TabPage11, 15, 15, 200, 30, "Save file")
        posiziona(Me.Btn_InviaCfg, Me.TabPage11, 15, 55, 200, 30, "Send to module")
        posiziona(Me.btnTornaMenuCfg, Me.TabPage11, 15, 95, 200, 30, "Menu")
        posiziona(Me.pBar1, Me.TabPage11, 15, 140, 400, 20)
        ' passo 15: menu della configurazione
        posiziona(Me.btnNuovaCfg, Me.TabPage16, 15, 15, 200, 30, "New configuration")
        posiziona(Me.btnModCfg, Me.TabPage16, 15, 55, 200, 30, "Modify configuration")
        posiziona(Me.btnTestCfg, Me.TabPage16, 15, 95, 200, 30, "Test")
        ' passo 16: configurazione da modulo o da file
        posiziona(Me.btnLoadS311A, Me.TabPage17, 15, 15, 200, 30, "Read from module")
        posiziona(Me.btnLoadFile, Me.TabPage17, 15, 55, 200, 30, "Open file")
        posiziona(Me.pBar2, Me.TabPage17, 15, 100, 400, 20)
        ' passi 17 e 21
        didascalia(Me.TabPage18, "Configuration loaded", 15, 18, 300)
        didascalia(Me.TabPage22, "Test", 15, 18, 300)
        ' passo 20: porta seriale
        didascalia(Me.TabPage21, "Port", 15, 18, 200)
        posiziona(Me.cmbModbusCom, Me.TabPage21, 230, 15, 180, 21)
        didascalia(Me.TabPage21, "Baud rate", 15, 53, 200)
        posiziona(Me.cmbModbusBaud, Me.TabPage21, 230, 50, 180, 21)
        didascalia(Me.TabPage21, "Parity", 15, 88, 200)
        posiziona(Me.cmbModbusParity, Me.TabPage21, 230, 85, 180, 21)
        didascalia(Me.TabPage21, "Address", 15, 123, 200)
        posiziona(Me.numModbusAddr, Me.TabPage21, 230, 120, 120, 21)
        ' passo 23: inizio
        didascalia(Me.TabPage24, "Easy S312A", 15, 18, 300)
        posiziona(Me.Label45, Me.TabPage24, 15, 50, 300, 20, "")
        posiziona(Me.Button2, Me.TabPage24, 15, 85, 120, 30, "Enable")

        ' le voci delle liste (indici e testi usati dal codice)
        Me.Inpt_type.Items.AddRange(New Object() {"0-10 V", "0-20 mA", "%", "Temperature sensor"})
        Me.cmbTempUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cmbTempGuasto.Items.AddRange(New Object() {"Upscale", "Downscale"})
        Me.cmbTempRis.Items.AddRange(New Object() {"1", "0.1"})
        Me.cmbFiltro.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAllarmeOn1.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAllarme1Action.Items.AddRange(New Object() {"Action 1", "Action 2", "Action 3", "Action 4"})
        Me.cmbAllarme1Rele.Items.AddRange(New Object() {"Relay mode 1", "Relay mode 2"})
        Me.cmbAllarme2on.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAllarme2action.Items.AddRange(New Object() {"Action 1", "Action 2", "Action 3", "Action 4"})
        Me.cmbAllarme2rele.Items.AddRange(New Object() {"Relay mode 1", "Relay mode 2"})
        Me.cmbAllarme3on.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAllarme3Action.Items.AddRange(New Object() {"Action 1", "Action 2", "Action 3", "Action 4"})
        Me.cmbAllarme3Rele.Items.AddRange(New Object() {"Relay mode 1", "Relay mode 2"})
        Me.cmbAllarme4on.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbAllarme4Action.Items.AddRange(New Object() {"Action 1", "Action 2", "Action 3", "Action 4"})
        Me.cmbAllarme4Rele.Items.AddRange(New Object() {"Relay mode 1", "Relay mode 2"})
        Me.cmbUscitaOn.Items.AddRange(New Object() {"Off", "On"})
        Me.cmbUscitaTipo.Items.AddRange(New Object() {"0-10 V", "4-20 mA", "0-20 mA", "Timer"})
        Me.cmbPasswordOn.Items.AddRange(New Object() {"On", "Off"})
        Me.cmbMBon.Items.AddRange(New Object() {"Keep", "Write"})
        Me.cmbMBbaud.Items.AddRange(New Object() {"2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud"})
        Me.cmbMBparity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cmbModbusBaud.Items.AddRange(New Object() {"2400 baud", "4800 baud", "9600 baud", "19200 baud", "38400 baud", "57600 baud", "115200 baud"})
        Me.cmbModbusParity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        For Each c As ComboBox In New ComboBox() {Me.Inpt_type, Me.cmbTempUnit, Me.cmbTempGuasto, Me.cmbTempRis, Me.cmbFiltro, Me.cmbAllarmeOn1,
                Me.cmbAllarme1Action, Me.cmbAllarme1Rele, Me.cmbAllarme2on, Me.cmbAllarme2action, Me.cmbAllarme2rele, Me.cmbAllarme3on,
                Me.cmbAllarme3Action, Me.cmbAllarme3Rele, Me.cmbAllarme4on, Me.cmbAllarme4Action, Me.cmbAllarme4Rele, Me.cmbUscitaOn,
                Me.cmbUscitaTipo, Me.cmbPasswordOn, Me.cmbMBon, Me.cmbMBbaud, Me.cmbMBparity, Me.cmbModbusBaud,
                Me.cmbModbusParity}
            c.SelectedIndex = 0
        Next

        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub posiziona(ByVal c As Control, ByVal contenitore As Control, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, Optional ByVal testo As String = Nothing)
        c.SetBounds(x, y, w, h)
        If testo IsNot Nothing Then c.Text = testo
        contenitore.Controls.Add(c)
    End Sub

    ''' <summary>
    ''' The caption beside a control; the code never reads it, so it has no field.
    ''' </summary>
    Private Sub didascalia(ByVal contenitore As Control, ByVal testo As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer)
        Dim l As New Label()
        posiziona(l, contenitore, x, y, w, 20, testo)
    End Sub

End Class
