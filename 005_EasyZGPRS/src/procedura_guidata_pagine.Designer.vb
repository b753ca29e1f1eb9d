Partial Class procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(procedura_guidata))
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.btnTestCfg)
        Me.TabPage6.Controls.Add(Me.btnModCfg)
        Me.TabPage6.Controls.Add(Me.btnNuovaCfg)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'btnUpdateConf
        '
        Me.btnUpdateConf.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnUpdateConf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdateConf.Image = My.Resources.Resources.modifica_trasp
        resources.ApplyResources(Me.btnUpdateConf, "btnUpdateConf")
        Me.btnUpdateConf.Name = "btnUpdateConf"
        Me.btnUpdateConf.UseVisualStyleBackColor = False
        '
        'Label292
        '
        resources.ApplyResources(Me.Label292, "Label292")
        Me.Label292.ForeColor = System.Drawing.Color.White
        Me.Label292.Name = "Label292"
        '
        'btnAdvConf
        '
        Me.btnAdvConf.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAdvConf.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnAdvConf, "btnAdvConf")
        Me.btnAdvConf.Name = "btnAdvConf"
        Me.btnAdvConf.UseVisualStyleBackColor = False
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Name = "Label51"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'btnTestCfg
        '
        Me.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCfg.Image = My.Resources.Resources.prova_conf_trasp
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        '
        'btnModCfg
        '
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'TabPage7
        '
        Me.TabPage7.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage7.Controls.Add(Me.PictureBox7)
        Me.TabPage7.Controls.Add(Me.Label100)
        Me.TabPage7.Controls.Add(Me.Label35)
        Me.TabPage7.Controls.Add(Me.Label34)
        Me.TabPage7.Controls.Add(Me.pBar2)
        Me.TabPage7.Controls.Add(Me.btnLoadS311A)
        Me.TabPage7.Controls.Add(Me.btnLoadFile)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadS311A
        '
        Me.btnLoadS311A.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadS311A.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnLoadS311A, "btnLoadS311A")
        Me.btnLoadS311A.Name = "btnLoadS311A"
        Me.btnLoadS311A.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage8
        '
        Me.TabPage8.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage8.Controls.Add(Me.Label281)
        Me.TabPage8.Controls.Add(Me.btnChangeAdvCfg)
        Me.TabPage8.Controls.Add(Me.PictureBox8)
        Me.TabPage8.Controls.Add(Me.Label41)
        Me.TabPage8.Controls.Add(Me.btnReport1)
        Me.TabPage8.Controls.Add(Me.Label101)
        Me.TabPage8.Controls.Add(Me.Label37)
        Me.TabPage8.Controls.Add(Me.Label5)
        Me.TabPage8.Controls.Add(Me.pBar3)
        Me.TabPage8.Controls.Add(Me.btnSendS311A)
        Me.TabPage8.Controls.Add(Me.btnChangeCfg)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label281
        '
        resources.ApplyResources(Me.Label281, "Label281")
        Me.Label281.ForeColor = System.Drawing.Color.White
        Me.Label281.Name = "Label281"
        '
        'btnChangeAdvCfg
        '
        Me.btnChangeAdvCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnChangeAdvCfg.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnChangeAdvCfg, "btnChangeAdvCfg")
        Me.btnChangeAdvCfg.Name = "btnChangeAdvCfg"
        Me.btnChangeAdvCfg.UseVisualStyleBackColor = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Name = "Label41"
        '
        'btnReport1
        '
        Me.btnReport1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnReport1, "btnReport1")
        Me.btnReport1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReport1.Image = My.Resources.Resources.report_trasp1
        Me.btnReport1.Name = "btnReport1"
        Me.btnReport1.UseVisualStyleBackColor = False
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'pBar3
        '
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendS311A
        '
        Me.btnSendS311A.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendS311A, "btnSendS311A")
        Me.btnSendS311A.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendS311A.Name = "btnSendS311A"
        Me.btnSendS311A.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage9
        '
        Me.TabPage9.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage9.Controls.Add(Me.Label297)
        Me.TabPage9.Controls.Add(Me.Label296)
        Me.TabPage9.Controls.Add(Me.Label295)
        Me.TabPage9.Controls.Add(Me.Btn_InviaCfgRidotta)
        Me.TabPage9.Controls.Add(Me.PictureBox10)
        Me.TabPage9.Controls.Add(Me.Label153)
        Me.TabPage9.Controls.Add(Me.btnTornaMenuCfg)
        Me.TabPage9.Controls.Add(Me.Label45)
        Me.TabPage9.Controls.Add(Me.btnReport2)
        Me.TabPage9.Controls.Add(Me.Label44)
        Me.TabPage9.Controls.Add(Me.Label43)
        Me.TabPage9.Controls.Add(Me.Label42)
        Me.TabPage9.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage9.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage9.Controls.Add(Me.btnReadFiles)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label297
        '
        resources.ApplyResources(Me.Label297, "Label297")
        Me.Label297.ForeColor = System.Drawing.Color.White
        Me.Label297.Name = "Label297"
        '
        'Label296
        '
        resources.ApplyResources(Me.Label296, "Label296")
        Me.Label296.ForeColor = System.Drawing.Color.White
        Me.Label296.Name = "Label296"
        '
        'Label295
        '
        resources.ApplyResources(Me.Label295, "Label295")
        Me.Label295.ForeColor = System.Drawing.Color.White
        Me.Label295.Name = "Label295"
        '
        'Btn_InviaCfgRidotta
        '
        Me.Btn_InviaCfgRidotta.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Btn_InviaCfgRidotta.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Btn_InviaCfgRidotta, "Btn_InviaCfgRidotta")
        Me.Btn_InviaCfgRidotta.Name = "Btn_InviaCfgRidotta"
        Me.Btn_InviaCfgRidotta.UseVisualStyleBackColor = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Name = "Label153"
        '
        'btnTornaMenuCfg
        '
        Me.btnTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTornaMenuCfg.Image = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.btnTornaMenuCfg, "btnTornaMenuCfg")
        Me.btnTornaMenuCfg.Name = "btnTornaMenuCfg"
        Me.btnTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Name = "Label45"
        '
        'btnReport2
        '
        Me.btnReport2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnReport2, "btnReport2")
        Me.btnReport2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReport2.Image = My.Resources.Resources.report_trasp1
        Me.btnReport2.Name = "btnReport2"
        Me.btnReport2.UseVisualStyleBackColor = False
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'btnReadFiles
        '
        Me.btnReadFiles.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnReadFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReadFiles.Image = My.Resources.Resources.invia_a_testina_trasp
        resources.ApplyResources(Me.btnReadFiles, "btnReadFiles")
        Me.btnReadFiles.Name = "btnReadFiles"
        Me.btnReadFiles.UseVisualStyleBackColor = False
        '
        'TabPage11
        '
        Me.TabPage11.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage11.Controls.Add(Me.PictureBox11)
        Me.TabPage11.Controls.Add(Me.Label19)
        Me.TabPage11.Controls.Add(Me.Label18)
        Me.TabPage11.Controls.Add(Me.numDelayStartPython)
        Me.TabPage11.Controls.Add(Me.Label17)
        Me.TabPage11.Controls.Add(Me.cmbStartPython)
        Me.TabPage11.Controls.Add(Me.Label16)
        Me.TabPage11.Controls.Add(Me.Label15)
        Me.TabPage11.Controls.Add(Me.cmbAsc0Baud)
        Me.TabPage11.Controls.Add(Me.Label14)
        Me.TabPage11.Controls.Add(Me.cmbCMux)
        Me.TabPage11.Controls.Add(Me.Label12)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Name = "Label18"
        '
        'numDelayStartPython
        '
        resources.ApplyResources(Me.numDelayStartPython, "numDelayStartPython")
        Me.numDelayStartPython.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numDelayStartPython.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numDelayStartPython.Name = "numDelayStartPython"
        Me.numDelayStartPython.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Name = "Label17"
        '
        'cmbStartPython
        '
        Me.cmbStartPython.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbStartPython.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStartPython.DropDownWidth = 614
        resources.ApplyResources(Me.cmbStartPython, "cmbStartPython")
        Me.cmbStartPython.ForeColor = System.Drawing.Color.Black
        Me.cmbStartPython.FormattingEnabled = True
        Me.cmbStartPython.Items.AddRange(New Object() {resources.GetString("cmbStartPython.Items"), resources.GetString("cmbStartPython.Items1"), resources.GetString("cmbStartPython.Items2")})
        Me.cmbStartPython.Name = "cmbStartPython"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'cmbAsc0Baud
        '
        Me.cmbAsc0Baud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbAsc0Baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAsc0Baud, "cmbAsc0Baud")
        Me.cmbAsc0Baud.ForeColor = System.Drawing.Color.Black
        Me.cmbAsc0Baud.FormattingEnabled = True
        Me.cmbAsc0Baud.Items.AddRange(New Object() {resources.GetString("cmbAsc0Baud.Items"), resources.GetString("cmbAsc0Baud.Items1"), resources.GetString("cmbAsc0Baud.Items2"), resources.GetString("cmbAsc0Baud.Items3"), resources.GetString("cmbAsc0Baud.Items4"), resources.GetString("cmbAsc0Baud.Items5"), resources.GetString("cmbAsc0Baud.Items6"), resources.GetString("cmbAsc0Baud.Items7"), resources.GetString("cmbAsc0Baud.Items8")})
        Me.cmbAsc0Baud.Name = "cmbAsc0Baud"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'cmbCMux
        '
        Me.cmbCMux.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbCMux.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCMux, "cmbCMux")
        Me.cmbCMux.ForeColor = System.Drawing.Color.Black
        Me.cmbCMux.FormattingEnabled = True
        Me.cmbCMux.Items.AddRange(New Object() {resources.GetString("cmbCMux.Items"), resources.GetString("cmbCMux.Items1")})
        Me.cmbCMux.Name = "cmbCMux"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'TabPage12
        '
        Me.TabPage12.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage12.Controls.Add(Me.chkPythonProtezione)
        Me.TabPage12.Controls.Add(Me.Label27)
        Me.TabPage12.Controls.Add(Me.btnPythonSetStart)
        Me.TabPage12.Controls.Add(Me.PictureBox12)
        Me.TabPage12.Controls.Add(Me.Label25)
        Me.TabPage12.Controls.Add(Me.btnPythonDelAll)
        Me.TabPage12.Controls.Add(Me.Label24)
        Me.TabPage12.Controls.Add(Me.btnPythonDel)
        Me.TabPage12.Controls.Add(Me.Label23)
        Me.TabPage12.Controls.Add(Me.btnPythonAdd)
        Me.TabPage12.Controls.Add(Me.tvPythonFiles)
        Me.TabPage12.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'chkPythonProtezione
        '
        resources.ApplyResources(Me.chkPythonProtezione, "chkPythonProtezione")
        Me.chkPythonProtezione.ForeColor = System.Drawing.Color.White
        Me.chkPythonProtezione.Name = "chkPythonProtezione"
        Me.chkPythonProtezione.UseVisualStyleBackColor = True
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Name = "Label27"
        '
        'btnPythonSetStart
        '
        Me.btnPythonSetStart.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnPythonSetStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPythonSetStart.Image = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.btnPythonSetStart, "btnPythonSetStart")
        Me.btnPythonSetStart.Name = "btnPythonSetStart"
        Me.btnPythonSetStart.UseVisualStyleBackColor = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Name = "Label25"
        '
        'btnPythonDelAll
        '
        Me.btnPythonDelAll.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnPythonDelAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPythonDelAll.Image = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.btnPythonDelAll, "btnPythonDelAll")
        Me.btnPythonDelAll.Name = "btnPythonDelAll"
        Me.btnPythonDelAll.UseVisualStyleBackColor = False
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Name = "Label24"
        '
        'btnPythonDel
        '
        Me.btnPythonDel.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnPythonDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPythonDel.Image = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.btnPythonDel, "btnPythonDel")
        Me.btnPythonDel.Name = "btnPythonDel"
        Me.btnPythonDel.UseVisualStyleBackColor = False
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Name = "Label23"
        '
        'btnPythonAdd
        '
        Me.btnPythonAdd.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnPythonAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPythonAdd.Image = My.Resources.Resources.invia_a_testina_trasp
        resources.ApplyResources(Me.btnPythonAdd, "btnPythonAdd")
        Me.btnPythonAdd.Name = "btnPythonAdd"
        Me.btnPythonAdd.UseVisualStyleBackColor = False
        '
        'tvPythonFiles
        '
        Me.tvPythonFiles.BackColor = System.Drawing.Color.LightSkyBlue
        Me.tvPythonFiles.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.tvPythonFiles, "tvPythonFiles")
        Me.tvPythonFiles.ForeColor = System.Drawing.Color.White
        Me.tvPythonFiles.LineColor = System.Drawing.Color.White
        Me.tvPythonFiles.Name = "tvPythonFiles"
        Me.tvPythonFiles.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("/")})
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Name = "Label20"
        '
        'TabPage13
        '
        Me.TabPage13.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage13.Controls.Add(Me.Label94)
        Me.TabPage13.Controls.Add(Me.chkFwbPIN)
        Me.TabPage13.Controls.Add(Me.Label92)
        Me.TabPage13.Controls.Add(Me.txtFwbSMTPpsw)
        Me.TabPage13.Controls.Add(Me.Label93)
        Me.TabPage13.Controls.Add(Me.txtFwbSMTPuser)
        Me.TabPage13.Controls.Add(Me.Label90)
        Me.TabPage13.Controls.Add(Me.txtFwbSMTPsender)
        Me.TabPage13.Controls.Add(Me.Label91)
        Me.TabPage13.Controls.Add(Me.txtFwbSMTPserver)
        Me.TabPage13.Controls.Add(Me.Label88)
        Me.TabPage13.Controls.Add(Me.txtFwbGPRSIP)
        Me.TabPage13.Controls.Add(Me.Label89)
        Me.TabPage13.Controls.Add(Me.txtFwbGPRSAPN)
        Me.TabPage13.Controls.Add(Me.Label47)
        Me.TabPage13.Controls.Add(Me.txtFwbCS)
        Me.TabPage13.Controls.Add(Me.Label40)
        Me.TabPage13.Controls.Add(Me.txtFwbPIN)
        Me.TabPage13.Controls.Add(Me.cmbFwbOperatore)
        Me.TabPage13.Controls.Add(Me.Label31)
        Me.TabPage13.Controls.Add(Me.PictureBox14)
        Me.TabPage13.Controls.Add(Me.Label87)
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        '
        'chkFwbPIN
        '
        resources.ApplyResources(Me.chkFwbPIN, "chkFwbPIN")
        Me.chkFwbPIN.Name = "chkFwbPIN"
        Me.chkFwbPIN.UseVisualStyleBackColor = True
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        '
        'txtFwbSMTPpsw
        '
        Me.txtFwbSMTPpsw.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbSMTPpsw, "txtFwbSMTPpsw")
        Me.txtFwbSMTPpsw.ForeColor = System.Drawing.Color.Black
        Me.txtFwbSMTPpsw.Name = "txtFwbSMTPpsw"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Name = "Label93"
        '
        'txtFwbSMTPuser
        '
        Me.txtFwbSMTPuser.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbSMTPuser, "txtFwbSMTPuser")
        Me.txtFwbSMTPuser.ForeColor = System.Drawing.Color.Black
        Me.txtFwbSMTPuser.Name = "txtFwbSMTPuser"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Name = "Label90"
        '
        'txtFwbSMTPsender
        '
        Me.txtFwbSMTPsender.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbSMTPsender, "txtFwbSMTPsender")
        Me.txtFwbSMTPsender.ForeColor = System.Drawing.Color.Black
        Me.txtFwbSMTPsender.Name = "txtFwbSMTPsender"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        '
        'txtFwbSMTPserver
        '
        Me.txtFwbSMTPserver.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbSMTPserver, "txtFwbSMTPserver")
        Me.txtFwbSMTPserver.ForeColor = System.Drawing.Color.Black
        Me.txtFwbSMTPserver.Name = "txtFwbSMTPserver"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        '
        'txtFwbGPRSIP
        '
        Me.txtFwbGPRSIP.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbGPRSIP, "txtFwbGPRSIP")
        Me.txtFwbGPRSIP.ForeColor = System.Drawing.Color.Black
        Me.txtFwbGPRSIP.Name = "txtFwbGPRSIP"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        '
        'txtFwbGPRSAPN
        '
        Me.txtFwbGPRSAPN.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbGPRSAPN, "txtFwbGPRSAPN")
        Me.txtFwbGPRSAPN.ForeColor = System.Drawing.Color.Black
        Me.txtFwbGPRSAPN.Name = "txtFwbGPRSAPN"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        '
        'txtFwbCS
        '
        Me.txtFwbCS.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbCS, "txtFwbCS")
        Me.txtFwbCS.ForeColor = System.Drawing.Color.Black
        Me.txtFwbCS.Name = "txtFwbCS"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        '
        'txtFwbPIN
        '
        Me.txtFwbPIN.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFwbPIN, "txtFwbPIN")
        Me.txtFwbPIN.ForeColor = System.Drawing.Color.Black
        Me.txtFwbPIN.Name = "txtFwbPIN"
        '
        'cmbFwbOperatore
        '
        Me.cmbFwbOperatore.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbFwbOperatore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFwbOperatore, "cmbFwbOperatore")
        Me.cmbFwbOperatore.ForeColor = System.Drawing.Color.Black
        Me.cmbFwbOperatore.FormattingEnabled = True
        Me.cmbFwbOperatore.Items.AddRange(New Object() {resources.GetString("cmbFwbOperatore.Items"), resources.GetString("cmbFwbOperatore.Items1"), resources.GetString("cmbFwbOperatore.Items2"), resources.GetString("cmbFwbOperatore.Items3"), resources.GetString("cmbFwbOperatore.Items4")})
        Me.cmbFwbOperatore.Name = "cmbFwbOperatore"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Name = "Label31"
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Name = "Label87"
        '
        'TabPage10
        '
        Me.TabPage10.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage10.Controls.Add(Me.btnDelUser)
        Me.TabPage10.Controls.Add(Me.Label290)
        Me.TabPage10.Controls.Add(Me.comboUserList)
        Me.TabPage10.Controls.Add(Me.Label289)
        Me.TabPage10.Controls.Add(Me.Label266)
        Me.TabPage10.Controls.Add(Me.Label265)
        Me.TabPage10.Controls.Add(Me.Label109)
        Me.TabPage10.Controls.Add(Me.userList)
        Me.TabPage10.Controls.Add(Me.btnRmvAll)
        Me.TabPage10.Controls.Add(Me.Label99)
        Me.TabPage10.Controls.Add(Me.btnAddUser)
        Me.TabPage10.Controls.Add(Me.txtUserNum)
        Me.TabPage10.Controls.Add(Me.txtAdmNum)
        Me.TabPage10.Controls.Add(Me.txtAdmPw)
        Me.TabPage10.Controls.Add(Me.Label98)
        Me.TabPage10.Controls.Add(Me.Label97)
        Me.TabPage10.Controls.Add(Me.Label96)
        Me.TabPage10.Controls.Add(Me.Label95)
        Me.TabPage10.Controls.Add(Me.PictureBox15)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'btnDelUser
        '
        Me.btnDelUser.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnDelUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelUser.Image = My.Resources.Resources.annulla_trasp
        resources.ApplyResources(Me.btnDelUser, "btnDelUser")
        Me.btnDelUser.Name = "btnDelUser"
        Me.btnDelUser.UseVisualStyleBackColor = False
        '
        'Label290
        '
        resources.ApplyResources(Me.Label290, "Label290")
        Me.Label290.ForeColor = System.Drawing.Color.White
        Me.Label290.Name = "Label290"
        '
        'comboUserList
        '
        Me.comboUserList.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboUserList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboUserList, "comboUserList")
        Me.comboUserList.ForeColor = System.Drawing.Color.Black
        Me.comboUserList.FormattingEnabled = True
        Me.comboUserList.Name = "comboUserList"
        '
        'Label289
        '
        resources.ApplyResources(Me.Label289, "Label289")
        Me.Label289.ForeColor = System.Drawing.Color.White
        Me.Label289.Name = "Label289"
        '
        'Label266
        '
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.ForeColor = System.Drawing.Color.White
        Me.Label266.Name = "Label266"
        '
        'Label265
        '
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.ForeColor = System.Drawing.Color.White
        Me.Label265.Name = "Label265"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        '
        'userList
        '
        resources.ApplyResources(Me.userList, "userList")
        Me.userList.Name = "userList"
        Me.userList.ReadOnly = True
        '
        'btnRmvAll
        '
        Me.btnRmvAll.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRmvAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRmvAll.Image = My.Resources.Resources.annulla_trasp
        resources.ApplyResources(Me.btnRmvAll, "btnRmvAll")
        Me.btnRmvAll.Name = "btnRmvAll"
        Me.btnRmvAll.UseVisualStyleBackColor = False
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        '
        'btnAddUser
        '
        Me.btnAddUser.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAddUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddUser.Image = My.Resources.Resources.prova_conf_trasp
        resources.ApplyResources(Me.btnAddUser, "btnAddUser")
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.UseVisualStyleBackColor = False
        '
        'txtUserNum
        '
        Me.txtUserNum.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtUserNum, "txtUserNum")
        Me.txtUserNum.ForeColor = System.Drawing.Color.Black
        Me.txtUserNum.Name = "txtUserNum"
        '
        'txtAdmNum
        '
        Me.txtAdmNum.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtAdmNum, "txtAdmNum")
        Me.txtAdmNum.ForeColor = System.Drawing.Color.Black
        Me.txtAdmNum.Name = "txtAdmNum"
        '
        'txtAdmPw
        '
        Me.txtAdmPw.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtAdmPw, "txtAdmPw")
        Me.txtAdmPw.ForeColor = System.Drawing.Color.Black
        Me.txtAdmPw.Name = "txtAdmPw"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Name = "Label97"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Name = "Label96"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Name = "Label95"
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'TabPage14
        '
        Me.TabPage14.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage14.Controls.Add(Me.PictureBox16)
        Me.TabPage14.Controls.Add(Me.Label106)
        Me.TabPage14.Controls.Add(Me.btnStopFwb)
        Me.TabPage14.Controls.Add(Me.pBar1)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        '
        'btnStopFwb
        '
        Me.btnStopFwb.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopFwb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopFwb.Image = My.Resources.Resources.stop_trasp
        resources.ApplyResources(Me.btnStopFwb, "btnStopFwb")
        Me.btnStopFwb.Name = "btnStopFwb"
        Me.btnStopFwb.UseVisualStyleBackColor = False
        '
        'pBar1
        '
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        '
        'TabPage15
        '
        Me.TabPage15.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage15.Controls.Add(Me.btnCreaIni)
        Me.TabPage15.Controls.Add(Me.textEditor)
        Me.TabPage15.Controls.Add(Me.salvaIni)
        Me.TabPage15.Controls.Add(Me.Label108)
        Me.TabPage15.Controls.Add(Me.txtNameIni)
        Me.TabPage15.Controls.Add(Me.caricaIni)
        Me.TabPage15.Controls.Add(Me.Label107)
        Me.TabPage15.Controls.Add(Me.PictureBox17)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'btnCreaIni
        '
        Me.btnCreaIni.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnCreaIni.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnCreaIni, "btnCreaIni")
        Me.btnCreaIni.ForeColor = System.Drawing.Color.Black
        Me.btnCreaIni.Name = "btnCreaIni"
        Me.btnCreaIni.UseVisualStyleBackColor = False
        '
        'textEditor
        '
        Me.textEditor.AcceptsReturn = True
        resources.ApplyResources(Me.textEditor, "textEditor")
        Me.textEditor.Name = "textEditor"
        '
        'salvaIni
        '
        Me.salvaIni.BackColor = System.Drawing.Color.LightSkyBlue
        Me.salvaIni.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.salvaIni, "salvaIni")
        Me.salvaIni.Name = "salvaIni"
        Me.salvaIni.UseVisualStyleBackColor = False
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        '
        'txtNameIni
        '
        Me.txtNameIni.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtNameIni, "txtNameIni")
        Me.txtNameIni.ForeColor = System.Drawing.Color.Black
        Me.txtNameIni.Name = "txtNameIni"
        Me.txtNameIni.ReadOnly = True
        '
        'caricaIni
        '
        Me.caricaIni.BackColor = System.Drawing.Color.LightSkyBlue
        Me.caricaIni.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.caricaIni, "caricaIni")
        Me.caricaIni.ForeColor = System.Drawing.Color.Black
        Me.caricaIni.Name = "caricaIni"
        Me.caricaIni.UseVisualStyleBackColor = False
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Name = "Label107"
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        '
        'TabPage16
        '
        Me.TabPage16.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage16.Controls.Add(Me.Label294)
        Me.TabPage16.Controls.Add(Me.Label271)
        Me.TabPage16.Controls.Add(Me.Label270)
        Me.TabPage16.Controls.Add(Me.Label110)
        Me.TabPage16.Controls.Add(Me.Label267)
        Me.TabPage16.Controls.Add(Me.txtlabel10)
        Me.TabPage16.Controls.Add(Me.Label120)
        Me.TabPage16.Controls.Add(Me.txtlabel9)
        Me.TabPage16.Controls.Add(Me.Label111)
        Me.TabPage16.Controls.Add(Me.txtlabel8)
        Me.TabPage16.Controls.Add(Me.Label112)
        Me.TabPage16.Controls.Add(Me.txtlabel7)
        Me.TabPage16.Controls.Add(Me.Label113)
        Me.TabPage16.Controls.Add(Me.txtlabel6)
        Me.TabPage16.Controls.Add(Me.Label114)
        Me.TabPage16.Controls.Add(Me.txtlabel5)
        Me.TabPage16.Controls.Add(Me.Label115)
        Me.TabPage16.Controls.Add(Me.txtlabel4)
        Me.TabPage16.Controls.Add(Me.Label116)
        Me.TabPage16.Controls.Add(Me.txtlabel3)
        Me.TabPage16.Controls.Add(Me.Label117)
        Me.TabPage16.Controls.Add(Me.txtlabel2)
        Me.TabPage16.Controls.Add(Me.Label118)
        Me.TabPage16.Controls.Add(Me.txtlabel1)
        Me.TabPage16.Controls.Add(Me.PictureBox18)
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Label294
        '
        Me.Label294.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label294, "Label294")
        Me.Label294.Name = "Label294"
        '
        'Label271
        '
        resources.ApplyResources(Me.Label271, "Label271")
        Me.Label271.ForeColor = System.Drawing.Color.White
        Me.Label271.Name = "Label271"
        '
        'Label270
        '
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.ForeColor = System.Drawing.Color.White
        Me.Label270.Name = "Label270"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        '
        'Label267
        '
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.ForeColor = System.Drawing.Color.White
        Me.Label267.Name = "Label267"
        '
        'txtlabel10
        '
        Me.txtlabel10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel10, "txtlabel10")
        Me.txtlabel10.ForeColor = System.Drawing.Color.Black
        Me.txtlabel10.Name = "txtlabel10"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.Color.White
        Me.Label120.Name = "Label120"
        '
        'txtlabel9
        '
        Me.txtlabel9.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel9, "txtlabel9")
        Me.txtlabel9.ForeColor = System.Drawing.Color.Black
        Me.txtlabel9.Name = "txtlabel9"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        '
        'txtlabel8
        '
        Me.txtlabel8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel8, "txtlabel8")
        Me.txtlabel8.ForeColor = System.Drawing.Color.Black
        Me.txtlabel8.Name = "txtlabel8"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        '
        'txtlabel7
        '
        Me.txtlabel7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel7, "txtlabel7")
        Me.txtlabel7.ForeColor = System.Drawing.Color.Black
        Me.txtlabel7.Name = "txtlabel7"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        '
        'txtlabel6
        '
        Me.txtlabel6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel6, "txtlabel6")
        Me.txtlabel6.ForeColor = System.Drawing.Color.Black
        Me.txtlabel6.Name = "txtlabel6"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        '
        'txtlabel5
        '
        Me.txtlabel5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel5, "txtlabel5")
        Me.txtlabel5.ForeColor = System.Drawing.Color.Black
        Me.txtlabel5.Name = "txtlabel5"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Name = "Label115"
        '
        'txtlabel4
        '
        Me.txtlabel4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel4, "txtlabel4")
        Me.txtlabel4.ForeColor = System.Drawing.Color.Black
        Me.txtlabel4.Name = "txtlabel4"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        '
        'txtlabel3
        '
        Me.txtlabel3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel3, "txtlabel3")
        Me.txtlabel3.ForeColor = System.Drawing.Color.Black
        Me.txtlabel3.Name = "txtlabel3"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Name = "Label117"
        '
        'txtlabel2
        '
        Me.txtlabel2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel2, "txtlabel2")
        Me.txtlabel2.ForeColor = System.Drawing.Color.Black
        Me.txtlabel2.Name = "txtlabel2"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        '
        'txtlabel1
        '
        Me.txtlabel1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtlabel1, "txtlabel1")
        Me.txtlabel1.ForeColor = System.Drawing.Color.Black
        Me.txtlabel1.Name = "txtlabel1"
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        '
        'TabPage17
        '
        Me.TabPage17.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage17.Controls.Add(Me.Label293)
        Me.TabPage17.Controls.Add(Me.checkSyncBoot)
        Me.TabPage17.Controls.Add(Me.LabelStartSync)
        Me.TabPage17.Controls.Add(Me.comboGMT)
        Me.TabPage17.Controls.Add(Me.comboGiorniSync)
        Me.TabPage17.Controls.Add(Me.Label119)
        Me.TabPage17.Controls.Add(Me.comboLegale)
        Me.TabPage17.Controls.Add(Me.comboUscitaN)
        Me.TabPage17.Controls.Add(Me.LabelZC)
        Me.TabPage17.Controls.Add(Me.checkAbilitaZC)
        Me.TabPage17.Controls.Add(Me.comboAzione)
        Me.TabPage17.Controls.Add(Me.LabelAzione)
        Me.TabPage17.Controls.Add(Me.ntpServer)
        Me.TabPage17.Controls.Add(Me.Label130)
        Me.TabPage17.Controls.Add(Me.Label129)
        Me.TabPage17.Controls.Add(Me.checkSms)
        Me.TabPage17.Controls.Add(Me.Label128)
        Me.TabPage17.Controls.Add(Me.Label127)
        Me.TabPage17.Controls.Add(Me.checkSync)
        Me.TabPage17.Controls.Add(Me.Label126)
        Me.TabPage17.Controls.Add(Me.Label122)
        Me.TabPage17.Controls.Add(Me.Label121)
        Me.TabPage17.Controls.Add(Me.PictureBox19)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'Label293
        '
        resources.ApplyResources(Me.Label293, "Label293")
        Me.Label293.ForeColor = System.Drawing.Color.White
        Me.Label293.Name = "Label293"
        '
        'checkSyncBoot
        '
        resources.ApplyResources(Me.checkSyncBoot, "checkSyncBoot")
        Me.checkSyncBoot.Name = "checkSyncBoot"
        Me.checkSyncBoot.UseVisualStyleBackColor = True
        '
        'LabelStartSync
        '
        resources.ApplyResources(Me.LabelStartSync, "LabelStartSync")
        Me.LabelStartSync.ForeColor = System.Drawing.Color.White
        Me.LabelStartSync.Name = "LabelStartSync"
        '
        'comboGMT
        '
        Me.comboGMT.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboGMT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboGMT, "comboGMT")
        Me.comboGMT.ForeColor = System.Drawing.Color.Black
        Me.comboGMT.FormattingEnabled = True
        Me.comboGMT.Items.AddRange(New Object() {resources.GetString("comboGMT.Items"), resources.GetString("comboGMT.Items1"), resources.GetString("comboGMT.Items2"), resources.GetString("comboGMT.Items3"), resources.GetString("comboGMT.Items4"), resources.GetString("comboGMT.Items5"), resources.GetString("comboGMT.Items6"), resources.GetString("comboGMT.Items7"), resources.GetString("comboGMT.Items8"), resources.GetString("comboGMT.Items9"), resources.GetString("comboGMT.Items10"), resources.GetString("comboGMT.Items11"), resources.GetString("comboGMT.Items12"), resources.GetString("comboGMT.Items13"), resources.GetString("comboGMT.Items14"), resources.GetString("comboGMT.Items15"), resources.GetString("comboGMT.Items16"), resources.GetString("comboGMT.Items17"), resources.GetString("comboGMT.Items18")})
        Me.comboGMT.Name = "comboGMT"
        '
        'comboGiorniSync
        '
        Me.comboGiorniSync.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboGiorniSync.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboGiorniSync, "comboGiorniSync")
        Me.comboGiorniSync.ForeColor = System.Drawing.Color.Black
        Me.comboGiorniSync.FormattingEnabled = True
        Me.comboGiorniSync.Items.AddRange(New Object() {resources.GetString("comboGiorniSync.Items"), resources.GetString("comboGiorniSync.Items1"), resources.GetString("comboGiorniSync.Items2"), resources.GetString("comboGiorniSync.Items3"), resources.GetString("comboGiorniSync.Items4"), resources.GetString("comboGiorniSync.Items5"), resources.GetString("comboGiorniSync.Items6"), resources.GetString("comboGiorniSync.Items7")})
        Me.comboGiorniSync.Name = "comboGiorniSync"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        '
        'comboLegale
        '
        Me.comboLegale.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboLegale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboLegale, "comboLegale")
        Me.comboLegale.ForeColor = System.Drawing.Color.Black
        Me.comboLegale.FormattingEnabled = True
        Me.comboLegale.Items.AddRange(New Object() {resources.GetString("comboLegale.Items"), resources.GetString("comboLegale.Items1")})
        Me.comboLegale.Name = "comboLegale"
        '
        'comboUscitaN
        '
        Me.comboUscitaN.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboUscitaN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboUscitaN, "comboUscitaN")
        Me.comboUscitaN.ForeColor = System.Drawing.Color.Black
        Me.comboUscitaN.FormattingEnabled = True
        Me.comboUscitaN.Items.AddRange(New Object() {resources.GetString("comboUscitaN.Items"), resources.GetString("comboUscitaN.Items1")})
        Me.comboUscitaN.Name = "comboUscitaN"
        '
        'LabelZC
        '
        resources.ApplyResources(Me.LabelZC, "LabelZC")
        Me.LabelZC.ForeColor = System.Drawing.Color.White
        Me.LabelZC.Name = "LabelZC"
        '
        'checkAbilitaZC
        '
        resources.ApplyResources(Me.checkAbilitaZC, "checkAbilitaZC")
        Me.checkAbilitaZC.Name = "checkAbilitaZC"
        Me.checkAbilitaZC.UseVisualStyleBackColor = True
        '
        'comboAzione
        '
        Me.comboAzione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboAzione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboAzione, "comboAzione")
        Me.comboAzione.ForeColor = System.Drawing.Color.Black
        Me.comboAzione.FormattingEnabled = True
        Me.comboAzione.Items.AddRange(New Object() {resources.GetString("comboAzione.Items"), resources.GetString("comboAzione.Items1"), resources.GetString("comboAzione.Items2"), resources.GetString("comboAzione.Items3"), resources.GetString("comboAzione.Items4"), resources.GetString("comboAzione.Items5"), resources.GetString("comboAzione.Items6"), resources.GetString("comboAzione.Items7")})
        Me.comboAzione.Name = "comboAzione"
        '
        'LabelAzione
        '
        resources.ApplyResources(Me.LabelAzione, "LabelAzione")
        Me.LabelAzione.ForeColor = System.Drawing.Color.White
        Me.LabelAzione.Name = "LabelAzione"
        '
        'ntpServer
        '
        resources.ApplyResources(Me.ntpServer, "ntpServer")
        Me.ntpServer.Name = "ntpServer"
        '
        'Label130
        '
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Name = "Label130"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.Color.White
        Me.Label129.Name = "Label129"
        '
        'checkSms
        '
        resources.ApplyResources(Me.checkSms, "checkSms")
        Me.checkSms.Name = "checkSms"
        Me.checkSms.UseVisualStyleBackColor = True
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.Color.White
        Me.Label128.Name = "Label128"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Name = "Label127"
        '
        'checkSync
        '
        resources.ApplyResources(Me.checkSync, "checkSync")
        Me.checkSync.Name = "checkSync"
        Me.checkSync.UseVisualStyleBackColor = True
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Name = "Label126"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.Color.White
        Me.Label122.Name = "Label122"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Name = "Label121"
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        '
        'TabPage18
        '
        Me.TabPage18.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage18.Controls.Add(Me.Label273)
        Me.TabPage18.Controls.Add(Me.numInib2)
        Me.TabPage18.Controls.Add(Me.numInib1)
        Me.TabPage18.Controls.Add(Me.numRitardo1)
        Me.TabPage18.Controls.Add(Me.numRitardo2)
        Me.TabPage18.Controls.Add(Me.comboNormale2)
        Me.TabPage18.Controls.Add(Me.comboNormale1)
        Me.TabPage18.Controls.Add(Me.Label276)
        Me.TabPage18.Controls.Add(Me.Label274)
        Me.TabPage18.Controls.Add(Me.Label272)
        Me.TabPage18.Controls.Add(Me.txtLabelConf2)
        Me.TabPage18.Controls.Add(Me.txtLabelConf1)
        Me.TabPage18.Controls.Add(Me.Label150)
        Me.TabPage18.Controls.Add(Me.txtLabelOff2)
        Me.TabPage18.Controls.Add(Me.txtLabelOn2)
        Me.TabPage18.Controls.Add(Me.checkRitorno2)
        Me.TabPage18.Controls.Add(Me.checkAbilitato2)
        Me.TabPage18.Controls.Add(Me.txtLabelOff1)
        Me.TabPage18.Controls.Add(Me.txtLabelOn1)
        Me.TabPage18.Controls.Add(Me.checkRitorno1)
        Me.TabPage18.Controls.Add(Me.checkAbilitato1)
        Me.TabPage18.Controls.Add(Me.Label140)
        Me.TabPage18.Controls.Add(Me.Label139)
        Me.TabPage18.Controls.Add(Me.Label138)
        Me.TabPage18.Controls.Add(Me.Label132)
        Me.TabPage18.Controls.Add(Me.Label133)
        Me.TabPage18.Controls.Add(Me.Label134)
        Me.TabPage18.Controls.Add(Me.Label135)
        Me.TabPage18.Controls.Add(Me.Label136)
        Me.TabPage18.Controls.Add(Me.Label137)
        Me.TabPage18.Controls.Add(Me.Label131)
        Me.TabPage18.Controls.Add(Me.PictureBox20)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Label273
        '
        resources.ApplyResources(Me.Label273, "Label273")
        Me.Label273.ForeColor = System.Drawing.Color.White
        Me.Label273.Name = "Label273"
        '
        'numInib2
        '
        Me.numInib2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numInib2, "numInib2")
        Me.numInib2.ForeColor = System.Drawing.Color.Black
        Me.numInib2.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numInib2.Name = "numInib2"
        '
        'numInib1
        '
        Me.numInib1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numInib1, "numInib1")
        Me.numInib1.ForeColor = System.Drawing.Color.Black
        Me.numInib1.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numInib1.Name = "numInib1"
        '
        'numRitardo1
        '
        Me.numRitardo1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardo1, "numRitardo1")
        Me.numRitardo1.ForeColor = System.Drawing.Color.Black
        Me.numRitardo1.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardo1.Name = "numRitardo1"
        '
        'numRitardo2
        '
        Me.numRitardo2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardo2, "numRitardo2")
        Me.numRitardo2.ForeColor = System.Drawing.Color.Black
        Me.numRitardo2.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardo2.Name = "numRitardo2"
        '
        'comboNormale2
        '
        Me.comboNormale2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboNormale2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboNormale2, "comboNormale2")
        Me.comboNormale2.ForeColor = System.Drawing.Color.Black
        Me.comboNormale2.FormattingEnabled = True
    End Sub

End Class
