Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'pBar1
        '
        Me.pBar1.AccessibleDescription = Nothing
        Me.pBar1.AccessibleName = Nothing
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBar1.BackgroundImage = Nothing
        Me.pBar1.Font = Nothing
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.AccessibleDescription = Nothing
        Me.Btn_InviaCfg.AccessibleName = Nothing
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Btn_InviaCfg.BackgroundImage = Nothing
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_InviaCfg.Font = Nothing
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Me.Label46.AccessibleDescription = Nothing
        Me.Label46.AccessibleName = Nothing
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'Label94
        '
        Me.Label94.AccessibleDescription = Nothing
        Me.Label94.AccessibleName = Nothing
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        '
        'ButtonTornaMenuCfg
        '
        Me.ButtonTornaMenuCfg.AccessibleDescription = Nothing
        Me.ButtonTornaMenuCfg.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        Me.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTornaMenuCfg.Font = Nothing
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.AccessibleDescription = Nothing
        Me.Label44.AccessibleName = Nothing
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        Me.Label42.AccessibleDescription = Nothing
        Me.Label42.AccessibleName = Nothing
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.AccessibleDescription = Nothing
        Me.btnSaveCfgFile.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSaveCfgFile.BackgroundImage = Nothing
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Font = Nothing
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'TabPage27
        '
        Me.TabPage27.AccessibleDescription = Nothing
        Me.TabPage27.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.BackColor = System.Drawing.Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label10)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.Font = Nothing
        Me.TabPage27.ForeColor = System.Drawing.Color.Black
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label125
        '
        Me.Label125.AccessibleDescription = Nothing
        Me.Label125.AccessibleName = Nothing
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'btnTestCfg
        '
        Me.btnTestCfg.AccessibleDescription = Nothing
        Me.btnTestCfg.AccessibleName = Nothing
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTestCfg.BackgroundImage = Nothing
        Me.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCfg.Font = Nothing
        Me.btnTestCfg.Image = My.Resources.Resources.prova_conf_trasp
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        '
        'btnModCfg
        '
        Me.btnModCfg.AccessibleDescription = Nothing
        Me.btnModCfg.AccessibleName = Nothing
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnModCfg.BackgroundImage = Nothing
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Font = Nothing
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.AccessibleDescription = Nothing
        Me.btnNuovaCfg.AccessibleName = Nothing
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.BackgroundImage = Nothing
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Font = Nothing
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'TabPage28
        '
        Me.TabPage28.AccessibleDescription = Nothing
        Me.TabPage28.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.BackColor = System.Drawing.Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.Font = Nothing
        Me.TabPage28.ForeColor = System.Drawing.Color.Black
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AccessibleDescription = Nothing
        Me.Label100.AccessibleName = Nothing
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = Nothing
        Me.Label35.AccessibleName = Nothing
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        Me.Label34.AccessibleDescription = Nothing
        Me.Label34.AccessibleName = Nothing
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        Me.pBar2.AccessibleDescription = Nothing
        Me.pBar2.AccessibleName = Nothing
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBar2.BackgroundImage = Nothing
        Me.pBar2.Font = Nothing
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadStrum
        '
        Me.btnLoadStrum.AccessibleDescription = Nothing
        Me.btnLoadStrum.AccessibleName = Nothing
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadStrum.BackgroundImage = Nothing
        Me.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadStrum.Font = Nothing
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        Me.btnLoadFile.AccessibleDescription = Nothing
        Me.btnLoadFile.AccessibleName = Nothing
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.BackgroundImage = Nothing
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Font = Nothing
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        Me.TabPage29.AccessibleDescription = Nothing
        Me.TabPage29.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.BackColor = System.Drawing.Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.Font = Nothing
        Me.TabPage29.ForeColor = System.Drawing.Color.Black
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AccessibleDescription = Nothing
        Me.Label101.AccessibleName = Nothing
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'Label37
        '
        Me.Label37.AccessibleDescription = Nothing
        Me.Label37.AccessibleName = Nothing
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'pBar3
        '
        Me.pBar3.AccessibleDescription = Nothing
        Me.pBar3.AccessibleName = Nothing
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBar3.BackgroundImage = Nothing
        Me.pBar3.Font = Nothing
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendStrum
        '
        Me.btnSendStrum.AccessibleDescription = Nothing
        Me.btnSendStrum.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSendStrum.BackgroundImage = Nothing
        Me.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendStrum.Font = Nothing
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.AccessibleDescription = Nothing
        Me.btnChangeCfg.AccessibleName = Nothing
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnChangeCfg.BackgroundImage = Nothing
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Font = Nothing
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage33
        '
        Me.TabPage33.AccessibleDescription = Nothing
        Me.TabPage33.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.BackColor = System.Drawing.Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.Label126)
        Me.TabPage33.Controls.Add(Me.picLedErroreRangeDOWN)
        Me.TabPage33.Controls.Add(Me.PictureBoxErroreNTC)
        Me.TabPage33.Controls.Add(Me.Label4)
        Me.TabPage33.Controls.Add(Me.Label86)
        Me.TabPage33.Controls.Add(Me.PictureBoxAllarme2)
        Me.TabPage33.Controls.Add(Me.PictureBoxErroreEeeprom)
        Me.TabPage33.Controls.Add(Me.Label2)
        Me.TabPage33.Controls.Add(Me.Label62)
        Me.TabPage33.Controls.Add(Me.PictureBoxAllarme1)
        Me.TabPage33.Controls.Add(Me.Label16)
        Me.TabPage33.Controls.Add(Me.gbTestConf1)
        Me.TabPage33.Controls.Add(Me.PictureBoxErroreBurn)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.Label93)
        Me.TabPage33.Controls.Add(Me.picLedErroreRangeUP)
        Me.TabPage33.Font = Nothing
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'Label126
        '
        Me.Label126.AccessibleDescription = Nothing
        Me.Label126.AccessibleName = Nothing
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Name = "Label126"
        '
        'picLedErroreRangeDOWN
        '
        Me.picLedErroreRangeDOWN.AccessibleDescription = Nothing
        Me.picLedErroreRangeDOWN.AccessibleName = Nothing
        resources.ApplyResources(Me.picLedErroreRangeDOWN, "picLedErroreRangeDOWN")
        Me.picLedErroreRangeDOWN.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreRangeDOWN.Font = Nothing
        Me.picLedErroreRangeDOWN.ImageLocation = Nothing
        Me.picLedErroreRangeDOWN.Name = "picLedErroreRangeDOWN"
        Me.picLedErroreRangeDOWN.TabStop = False
        '
        'PictureBoxErroreNTC
        '
        Me.PictureBoxErroreNTC.AccessibleDescription = Nothing
        Me.PictureBoxErroreNTC.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxErroreNTC, "PictureBoxErroreNTC")
        Me.PictureBoxErroreNTC.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxErroreNTC.Font = Nothing
        Me.PictureBoxErroreNTC.ImageLocation = Nothing
        Me.PictureBoxErroreNTC.Name = "PictureBoxErroreNTC"
        Me.PictureBoxErroreNTC.TabStop = False
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'Label86
        '
        Me.Label86.AccessibleDescription = Nothing
        Me.Label86.AccessibleName = Nothing
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        '
        'PictureBoxAllarme2
        '
        Me.PictureBoxAllarme2.AccessibleDescription = Nothing
        Me.PictureBoxAllarme2.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxAllarme2, "PictureBoxAllarme2")
        Me.PictureBoxAllarme2.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxAllarme2.Font = Nothing
        Me.PictureBoxAllarme2.ImageLocation = Nothing
        Me.PictureBoxAllarme2.Name = "PictureBoxAllarme2"
        Me.PictureBoxAllarme2.TabStop = False
        '
        'PictureBoxErroreEeeprom
        '
        Me.PictureBoxErroreEeeprom.AccessibleDescription = Nothing
        Me.PictureBoxErroreEeeprom.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxErroreEeeprom, "PictureBoxErroreEeeprom")
        Me.PictureBoxErroreEeeprom.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxErroreEeeprom.Font = Nothing
        Me.PictureBoxErroreEeeprom.ImageLocation = Nothing
        Me.PictureBoxErroreEeeprom.Name = "PictureBoxErroreEeeprom"
        Me.PictureBoxErroreEeeprom.TabStop = False
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'Label62
        '
        Me.Label62.AccessibleDescription = Nothing
        Me.Label62.AccessibleName = Nothing
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'PictureBoxAllarme1
        '
        Me.PictureBoxAllarme1.AccessibleDescription = Nothing
        Me.PictureBoxAllarme1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxAllarme1, "PictureBoxAllarme1")
        Me.PictureBoxAllarme1.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxAllarme1.Font = Nothing
        Me.PictureBoxAllarme1.ImageLocation = Nothing
        Me.PictureBoxAllarme1.Name = "PictureBoxAllarme1"
        Me.PictureBoxAllarme1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'gbTestConf1
        '
        Me.gbTestConf1.AccessibleDescription = Nothing
        Me.gbTestConf1.AccessibleName = Nothing
        resources.ApplyResources(Me.gbTestConf1, "gbTestConf1")
        Me.gbTestConf1.BackgroundImage = Nothing
        Me.gbTestConf1.Controls.Add(Me.tbMisuraScalata4)
        Me.gbTestConf1.Controls.Add(Me.Label_MisuraScalata4)
        Me.gbTestConf1.Controls.Add(Me.tbMisuraScalata3)
        Me.gbTestConf1.Controls.Add(Me.Label_MisuraScalata3)
        Me.gbTestConf1.Controls.Add(Me.tbMisuraScalata2)
        Me.gbTestConf1.Controls.Add(Me.Label_MisuraScalata2)
        Me.gbTestConf1.Controls.Add(Me.tbMisuraScalata1)
        Me.gbTestConf1.Controls.Add(Me.Label3)
        Me.gbTestConf1.Controls.Add(Me.tbTipoIngresso)
        Me.gbTestConf1.Controls.Add(Me.Label_MisuraScalata1)
        Me.gbTestConf1.Font = Nothing
        Me.gbTestConf1.ForeColor = System.Drawing.Color.White
        Me.gbTestConf1.Name = "gbTestConf1"
        Me.gbTestConf1.TabStop = False
        '
        'tbMisuraScalata4
        '
        Me.tbMisuraScalata4.AccessibleDescription = Nothing
        Me.tbMisuraScalata4.AccessibleName = Nothing
        resources.ApplyResources(Me.tbMisuraScalata4, "tbMisuraScalata4")
        Me.tbMisuraScalata4.BackgroundImage = Nothing
        Me.tbMisuraScalata4.Name = "tbMisuraScalata4"
        Me.tbMisuraScalata4.ReadOnly = True
        '
        'Label_MisuraScalata4
        '
        Me.Label_MisuraScalata4.AccessibleDescription = Nothing
        Me.Label_MisuraScalata4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_MisuraScalata4, "Label_MisuraScalata4")
        Me.Label_MisuraScalata4.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata4.Name = "Label_MisuraScalata4"
        '
        'tbMisuraScalata3
        '
        Me.tbMisuraScalata3.AccessibleDescription = Nothing
        Me.tbMisuraScalata3.AccessibleName = Nothing
        resources.ApplyResources(Me.tbMisuraScalata3, "tbMisuraScalata3")
        Me.tbMisuraScalata3.BackgroundImage = Nothing
        Me.tbMisuraScalata3.Name = "tbMisuraScalata3"
        Me.tbMisuraScalata3.ReadOnly = True
        '
        'Label_MisuraScalata3
        '
        Me.Label_MisuraScalata3.AccessibleDescription = Nothing
        Me.Label_MisuraScalata3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_MisuraScalata3, "Label_MisuraScalata3")
        Me.Label_MisuraScalata3.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata3.Name = "Label_MisuraScalata3"
        '
        'tbMisuraScalata2
        '
        Me.tbMisuraScalata2.AccessibleDescription = Nothing
        Me.tbMisuraScalata2.AccessibleName = Nothing
        resources.ApplyResources(Me.tbMisuraScalata2, "tbMisuraScalata2")
        Me.tbMisuraScalata2.BackgroundImage = Nothing
        Me.tbMisuraScalata2.Name = "tbMisuraScalata2"
        Me.tbMisuraScalata2.ReadOnly = True
        '
        'Label_MisuraScalata2
        '
        Me.Label_MisuraScalata2.AccessibleDescription = Nothing
        Me.Label_MisuraScalata2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_MisuraScalata2, "Label_MisuraScalata2")
        Me.Label_MisuraScalata2.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata2.Name = "Label_MisuraScalata2"
        '
        'tbMisuraScalata1
        '
        Me.tbMisuraScalata1.AccessibleDescription = Nothing
        Me.tbMisuraScalata1.AccessibleName = Nothing
        resources.ApplyResources(Me.tbMisuraScalata1, "tbMisuraScalata1")
        Me.tbMisuraScalata1.BackgroundImage = Nothing
        Me.tbMisuraScalata1.Name = "tbMisuraScalata1"
        Me.tbMisuraScalata1.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'tbTipoIngresso
        '
        Me.tbTipoIngresso.AccessibleDescription = Nothing
        Me.tbTipoIngresso.AccessibleName = Nothing
        resources.ApplyResources(Me.tbTipoIngresso, "tbTipoIngresso")
        Me.tbTipoIngresso.BackgroundImage = Nothing
        Me.tbTipoIngresso.Name = "tbTipoIngresso"
        Me.tbTipoIngresso.ReadOnly = True
        '
        'Label_MisuraScalata1
        '
        Me.Label_MisuraScalata1.AccessibleDescription = Nothing
        Me.Label_MisuraScalata1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_MisuraScalata1, "Label_MisuraScalata1")
        Me.Label_MisuraScalata1.ForeColor = System.Drawing.Color.White
        Me.Label_MisuraScalata1.Name = "Label_MisuraScalata1"
        '
        'PictureBoxErroreBurn
        '
        Me.PictureBoxErroreBurn.AccessibleDescription = Nothing
        Me.PictureBoxErroreBurn.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxErroreBurn, "PictureBoxErroreBurn")
        Me.PictureBoxErroreBurn.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxErroreBurn.Font = Nothing
        Me.PictureBoxErroreBurn.ImageLocation = Nothing
        Me.PictureBoxErroreBurn.Name = "PictureBoxErroreBurn"
        Me.PictureBoxErroreBurn.TabStop = False
        '
        'pBarReading
        '
        Me.pBarReading.AccessibleDescription = Nothing
        Me.pBarReading.AccessibleName = Nothing
        resources.ApplyResources(Me.pBarReading, "pBarReading")
        Me.pBarReading.BackgroundImage = Nothing
        Me.pBarReading.Font = Nothing
        Me.pBarReading.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Value = 50
        '
        'Label113
        '
        Me.Label113.AccessibleDescription = Nothing
        Me.Label113.AccessibleName = Nothing
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        '
        'Label93
        '
        Me.Label93.AccessibleDescription = Nothing
        Me.Label93.AccessibleName = Nothing
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Name = "Label93"
        '
        'picLedErroreRangeUP
        '
        Me.picLedErroreRangeUP.AccessibleDescription = Nothing
        Me.picLedErroreRangeUP.AccessibleName = Nothing
        resources.ApplyResources(Me.picLedErroreRangeUP, "picLedErroreRangeUP")
        Me.picLedErroreRangeUP.BackgroundImage = My.Resources.Resources.led_spento
        Me.picLedErroreRangeUP.Font = Nothing
        Me.picLedErroreRangeUP.ImageLocation = Nothing
        Me.picLedErroreRangeUP.Name = "picLedErroreRangeUP"
        Me.picLedErroreRangeUP.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.AccessibleDescription = Nothing
        Me.TabPage7.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage7.Font = Nothing
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.AccessibleDescription = Nothing
        Me.TabPage5.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage5.Controls.Add(Me.ComboBoxAlarmType2)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.GroupBoxUscita2)
        Me.TabPage5.Controls.Add(Me.Label85)
        Me.TabPage5.Font = Nothing
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ComboBoxAlarmType2
        '
        Me.ComboBoxAlarmType2.AccessibleDescription = Nothing
        Me.ComboBoxAlarmType2.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxAlarmType2, "ComboBoxAlarmType2")
        Me.ComboBoxAlarmType2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmType2.BackgroundImage = Nothing
        Me.ComboBoxAlarmType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAlarmType2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmType2.FormattingEnabled = True
        Me.ComboBoxAlarmType2.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmType2.Items"), resources.GetString("ComboBoxAlarmType2.Items1"), resources.GetString("ComboBoxAlarmType2.Items2"), resources.GetString("ComboBoxAlarmType2.Items3")})
        Me.ComboBoxAlarmType2.Name = "ComboBoxAlarmType2"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'GroupBoxUscita2
        '
        Me.GroupBoxUscita2.AccessibleDescription = Nothing
        Me.GroupBoxUscita2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxUscita2, "GroupBoxUscita2")
        Me.GroupBoxUscita2.BackgroundImage = Nothing
        Me.GroupBoxUscita2.Controls.Add(Me.Label116)
        Me.GroupBoxUscita2.Controls.Add(Me.NumericUpDownDelayRecovery2)
        Me.GroupBoxUscita2.Controls.Add(Me.Label118)
        Me.GroupBoxUscita2.Controls.Add(Me.Label119)
        Me.GroupBoxUscita2.Controls.Add(Me.NumericUpDownDelayShoot2)
        Me.GroupBoxUscita2.Controls.Add(Me.Label120)
        Me.GroupBoxUscita2.Controls.Add(Me.LabelValoreSogliaLow2)
        Me.GroupBoxUscita2.Controls.Add(Me.LabelValoreSogliaHigh2)
        Me.GroupBoxUscita2.Controls.Add(Me.LabelValoreIsteresi2)
        Me.GroupBoxUscita2.Controls.Add(Me.NumericUpDownSogliaLow2)
        Me.GroupBoxUscita2.Controls.Add(Me.NumericUpDownSogliaHigh2)
        Me.GroupBoxUscita2.Controls.Add(Me.NumericUpDownIsteresi2)
        Me.GroupBoxUscita2.Controls.Add(Me.ComboBoxOutType2)
        Me.GroupBoxUscita2.Controls.Add(Me.LabelSogliaLow2)
        Me.GroupBoxUscita2.Controls.Add(Me.Label63)
        Me.GroupBoxUscita2.Controls.Add(Me.LabelSogliaHigh2)
        Me.GroupBoxUscita2.Controls.Add(Me.Label69)
        Me.GroupBoxUscita2.Controls.Add(Me.Label77)
        Me.GroupBoxUscita2.Controls.Add(Me.Label79)
        Me.GroupBoxUscita2.Controls.Add(Me.Label83)
        Me.GroupBoxUscita2.Controls.Add(Me.LabelIsteresi2)
        Me.GroupBoxUscita2.Font = Nothing
        Me.GroupBoxUscita2.ForeColor = System.Drawing.Color.White
        Me.GroupBoxUscita2.Name = "GroupBoxUscita2"
        Me.GroupBoxUscita2.TabStop = False
        '
        'Label116
        '
        Me.Label116.AccessibleDescription = Nothing
        Me.Label116.AccessibleName = Nothing
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        '
        'NumericUpDownDelayRecovery2
        '
        Me.NumericUpDownDelayRecovery2.AccessibleDescription = Nothing
        Me.NumericUpDownDelayRecovery2.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownDelayRecovery2, "NumericUpDownDelayRecovery2")
        Me.NumericUpDownDelayRecovery2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownDelayRecovery2.Name = "NumericUpDownDelayRecovery2"
        '
        'Label118
        '
        Me.Label118.AccessibleDescription = Nothing
        Me.Label118.AccessibleName = Nothing
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        '
        'Label119
        '
        Me.Label119.AccessibleDescription = Nothing
        Me.Label119.AccessibleName = Nothing
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        '
        'NumericUpDownDelayShoot2
        '
        Me.NumericUpDownDelayShoot2.AccessibleDescription = Nothing
        Me.NumericUpDownDelayShoot2.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownDelayShoot2, "NumericUpDownDelayShoot2")
        Me.NumericUpDownDelayShoot2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownDelayShoot2.Name = "NumericUpDownDelayShoot2"
        '
        'Label120
        '
        Me.Label120.AccessibleDescription = Nothing
        Me.Label120.AccessibleName = Nothing
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.Color.White
        Me.Label120.Name = "Label120"
        '
        'LabelValoreSogliaLow2
        '
        Me.LabelValoreSogliaLow2.AccessibleDescription = Nothing
        Me.LabelValoreSogliaLow2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreSogliaLow2, "LabelValoreSogliaLow2")
        Me.LabelValoreSogliaLow2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreSogliaLow2.Name = "LabelValoreSogliaLow2"
        '
        'LabelValoreSogliaHigh2
        '
        Me.LabelValoreSogliaHigh2.AccessibleDescription = Nothing
        Me.LabelValoreSogliaHigh2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreSogliaHigh2, "LabelValoreSogliaHigh2")
        Me.LabelValoreSogliaHigh2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreSogliaHigh2.Name = "LabelValoreSogliaHigh2"
        '
        'LabelValoreIsteresi2
        '
        Me.LabelValoreIsteresi2.AccessibleDescription = Nothing
        Me.LabelValoreIsteresi2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreIsteresi2, "LabelValoreIsteresi2")
        Me.LabelValoreIsteresi2.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIsteresi2.Name = "LabelValoreIsteresi2"
        '
        'NumericUpDownSogliaLow2
        '
        Me.NumericUpDownSogliaLow2.AccessibleDescription = Nothing
        Me.NumericUpDownSogliaLow2.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownSogliaLow2, "NumericUpDownSogliaLow2")
        Me.NumericUpDownSogliaLow2.DecimalPlaces = 3
        Me.NumericUpDownSogliaLow2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownSogliaLow2.Name = "NumericUpDownSogliaLow2"
        '
        'NumericUpDownSogliaHigh2
        '
        Me.NumericUpDownSogliaHigh2.AccessibleDescription = Nothing
        Me.NumericUpDownSogliaHigh2.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownSogliaHigh2, "NumericUpDownSogliaHigh2")
        Me.NumericUpDownSogliaHigh2.DecimalPlaces = 3
        Me.NumericUpDownSogliaHigh2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownSogliaHigh2.Name = "NumericUpDownSogliaHigh2"
        '
        'NumericUpDownIsteresi2
        '
        Me.NumericUpDownIsteresi2.AccessibleDescription = Nothing
        Me.NumericUpDownIsteresi2.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownIsteresi2, "NumericUpDownIsteresi2")
        Me.NumericUpDownIsteresi2.DecimalPlaces = 3
        Me.NumericUpDownIsteresi2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownIsteresi2.Name = "NumericUpDownIsteresi2"
        '
        'ComboBoxOutType2
        '
        Me.ComboBoxOutType2.AccessibleDescription = Nothing
        Me.ComboBoxOutType2.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxOutType2, "ComboBoxOutType2")
        Me.ComboBoxOutType2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOutType2.BackgroundImage = Nothing
        Me.ComboBoxOutType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOutType2.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOutType2.FormattingEnabled = True
        Me.ComboBoxOutType2.Items.AddRange(New Object() {resources.GetString("ComboBoxOutType2.Items"), resources.GetString("ComboBoxOutType2.Items1")})
        Me.ComboBoxOutType2.Name = "ComboBoxOutType2"
        '
        'LabelSogliaLow2
        '
        Me.LabelSogliaLow2.AccessibleDescription = Nothing
        Me.LabelSogliaLow2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelSogliaLow2, "LabelSogliaLow2")
        Me.LabelSogliaLow2.ForeColor = System.Drawing.Color.White
        Me.LabelSogliaLow2.Name = "LabelSogliaLow2"
        '
        'Label63
        '
        Me.Label63.AccessibleDescription = Nothing
        Me.Label63.AccessibleName = Nothing
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Font = Nothing
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'LabelSogliaHigh2
        '
        Me.LabelSogliaHigh2.AccessibleDescription = Nothing
        Me.LabelSogliaHigh2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelSogliaHigh2, "LabelSogliaHigh2")
        Me.LabelSogliaHigh2.ForeColor = System.Drawing.Color.White
        Me.LabelSogliaHigh2.Name = "LabelSogliaHigh2"
        '
        'Label69
        '
        Me.Label69.AccessibleDescription = Nothing
        Me.Label69.AccessibleName = Nothing
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        '
        'Label77
        '
        Me.Label77.AccessibleDescription = Nothing
        Me.Label77.AccessibleName = Nothing
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        '
        'Label79
        '
        Me.Label79.AccessibleDescription = Nothing
        Me.Label79.AccessibleName = Nothing
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Font = Nothing
        Me.Label79.Name = "Label79"
        '
        'Label83
        '
        Me.Label83.AccessibleDescription = Nothing
        Me.Label83.AccessibleName = Nothing
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
        '
        'LabelIsteresi2
        '
        Me.LabelIsteresi2.AccessibleDescription = Nothing
        Me.LabelIsteresi2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelIsteresi2, "LabelIsteresi2")
        Me.LabelIsteresi2.ForeColor = System.Drawing.Color.White
        Me.LabelIsteresi2.Name = "LabelIsteresi2"
        '
        'Label85
        '
        Me.Label85.AccessibleDescription = Nothing
        Me.Label85.AccessibleName = Nothing
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'TabPage6
        '
        Me.TabPage6.AccessibleDescription = Nothing
        Me.TabPage6.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage6.Font = Nothing
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.AccessibleDescription = Nothing
        Me.TabPage8.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage8.Font = Nothing
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.AccessibleDescription = Nothing
        Me.TabPage9.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage9.Font = Nothing
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.AccessibleDescription = Nothing
        Me.TabPage10.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage10.Controls.Add(Me.Label179)
        Me.TabPage10.Font = Nothing
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.AccessibleDescription = Nothing
        Me.Label179.AccessibleName = Nothing
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Name = "Label179"
        '
        'TabPage11
        '
        Me.TabPage11.AccessibleDescription = Nothing
        Me.TabPage11.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage11.Font = Nothing
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.AccessibleDescription = Nothing
        Me.TabPage12.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage12.Font = Nothing
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TabPage24
        '
        Me.TabPage24.AccessibleDescription = Nothing
        Me.TabPage24.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage24, "TabPage24")
        Me.TabPage24.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage24.Font = Nothing
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        Me.TabPage13.AccessibleDescription = Nothing
        Me.TabPage13.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.BackColor = System.Drawing.Color.LightCyan
        Me.TabPage13.BackgroundImage = Nothing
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
        Me.TabPage13.Font = Nothing
        Me.TabPage13.Name = "TabPage13"
        '
        'TextBox5
        '
        Me.TextBox5.AccessibleDescription = Nothing
        Me.TextBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.BackgroundImage = Nothing
        Me.TextBox5.Font = Nothing
        Me.TextBox5.Name = "TextBox5"
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        '
        'TextBox6
        '
        Me.TextBox6.AccessibleDescription = Nothing
        Me.TextBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.BackgroundImage = Nothing
        Me.TextBox6.Font = Nothing
        Me.TextBox6.Name = "TextBox6"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = Nothing
        Me.Button4.AccessibleName = Nothing
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.BackgroundImage = Nothing
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.AccessibleDescription = Nothing
        Me.Button5.AccessibleName = Nothing
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.BackgroundImage = Nothing
        Me.Button5.Font = Nothing
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.AccessibleDescription = Nothing
        Me.TextBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.BackgroundImage = Nothing
        Me.TextBox7.Font = Nothing
        Me.TextBox7.Name = "TextBox7"
        '
        'Button6
        '
        Me.Button6.AccessibleDescription = Nothing
        Me.Button6.AccessibleName = Nothing
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.BackgroundImage = Nothing
        Me.Button6.Font = Nothing
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.AccessibleDescription = Nothing
        Me.Button7.AccessibleName = Nothing
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.BackgroundImage = Nothing
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.AccessibleDescription = Nothing
        Me.NumericUpDown5.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Font = Nothing
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'ComboBox13
        '
        Me.ComboBox13.AccessibleDescription = Nothing
        Me.ComboBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.BackgroundImage = Nothing
        Me.ComboBox13.Font = Nothing
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        Me.ComboBox13.Name = "ComboBox13"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'ComboBox14
        '
        Me.ComboBox14.AccessibleDescription = Nothing
        Me.ComboBox14.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.BackgroundImage = Nothing
        Me.ComboBox14.Font = Nothing
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1"), resources.GetString("ComboBox14.Items2"), resources.GetString("ComboBox14.Items3"), resources.GetString("ComboBox14.Items4"), resources.GetString("ComboBox14.Items5"), resources.GetString("ComboBox14.Items6"), resources.GetString("ComboBox14.Items7"), resources.GetString("ComboBox14.Items8")})
        Me.ComboBox14.Name = "ComboBox14"
        '
        'ComboBox15
        '
        Me.ComboBox15.AccessibleDescription = Nothing
        Me.ComboBox15.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.BackgroundImage = Nothing
        Me.ComboBox15.Font = Nothing
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Name = "ComboBox15"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'TabPage14
        '
        Me.TabPage14.AccessibleDescription = Nothing
        Me.TabPage14.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.BackgroundImage = Nothing
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.ComboBox16)
        Me.TabPage14.Controls.Add(Me.Label25)
        Me.TabPage14.Font = Nothing
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'ComboBox16
        '
        Me.ComboBox16.AccessibleDescription = Nothing
        Me.ComboBox16.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.BackgroundImage = Nothing
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9"), resources.GetString("ComboBox16.Items10"), resources.GetString("ComboBox16.Items11"), resources.GetString("ComboBox16.Items12"), resources.GetString("ComboBox16.Items13")})
        Me.ComboBox16.Name = "ComboBox16"
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'TabPage15
        '
        Me.TabPage15.AccessibleDescription = Nothing
        Me.TabPage15.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.BackgroundImage = Nothing
        Me.TabPage15.Controls.Add(Me.GroupBox17)
        Me.TabPage15.Controls.Add(Me.GroupBox18)
        Me.TabPage15.Controls.Add(Me.Label28)
        Me.TabPage15.Font = Nothing
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.AccessibleDescription = Nothing
        Me.GroupBox17.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.BackgroundImage = Nothing
        Me.GroupBox17.Controls.Add(Me.RichTextBox38)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox17.Controls.Add(Me.PictureBox5)
        Me.GroupBox17.Font = Nothing
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'RichTextBox38
        '
        Me.RichTextBox38.AccessibleDescription = Nothing
        Me.RichTextBox38.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox38, "RichTextBox38")
        Me.RichTextBox38.BackgroundImage = Nothing
        Me.RichTextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox38.Name = "RichTextBox38"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.AccessibleDescription = Nothing
        Me.NumericUpDown6.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.AccessibleDescription = Nothing
        Me.NumericUpDown7.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        '
        'PictureBox5
        '
        Me.PictureBox5.AccessibleDescription = Nothing
        Me.PictureBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.BackgroundImage = Nothing
        Me.PictureBox5.Font = Nothing
        Me.PictureBox5.ImageLocation = Nothing
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'GroupBox18
        '
        Me.GroupBox18.AccessibleDescription = Nothing
        Me.GroupBox18.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.BackgroundImage = Nothing
        Me.GroupBox18.Controls.Add(Me.RichTextBox39)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox18.Controls.Add(Me.Label27)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox18.Controls.Add(Me.PictureBox6)
        Me.GroupBox18.Font = Nothing
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'RichTextBox39
        '
        Me.RichTextBox39.AccessibleDescription = Nothing
        Me.RichTextBox39.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox39, "RichTextBox39")
        Me.RichTextBox39.BackgroundImage = Nothing
        Me.RichTextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox39.Name = "RichTextBox39"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.AccessibleDescription = Nothing
        Me.NumericUpDown8.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown8.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.AccessibleDescription = Nothing
        Me.NumericUpDown9.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'PictureBox6
        '
        Me.PictureBox6.AccessibleDescription = Nothing
        Me.PictureBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.BackgroundImage = Nothing
        Me.PictureBox6.Font = Nothing
        Me.PictureBox6.ImageLocation = Nothing
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'TabPage16
        '
        Me.TabPage16.AccessibleDescription = Nothing
        Me.TabPage16.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.BackgroundImage = Nothing
        Me.TabPage16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage16.Controls.Add(Me.Label29)
        Me.TabPage16.Controls.Add(Me.GroupBox19)
        Me.TabPage16.Controls.Add(Me.Label30)
        Me.TabPage16.Font = Nothing
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'GroupBox19
        '
        Me.GroupBox19.AccessibleDescription = Nothing
        Me.GroupBox19.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.BackgroundImage = Nothing
        Me.GroupBox19.Controls.Add(Me.TextBox8)
        Me.GroupBox19.Controls.Add(Me.PictureBox7)
        Me.GroupBox19.Controls.Add(Me.RichTextBox40)
    End Sub

End Class
