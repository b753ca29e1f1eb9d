Partial Class procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(procedura_guidata))
        Me.comboNormale2.Items.AddRange(New Object() {resources.GetString("comboNormale2.Items"), resources.GetString("comboNormale2.Items1")})
        Me.comboNormale2.Name = "comboNormale2"
        Me.comboNormale1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboNormale1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboNormale1, "comboNormale1")
        Me.comboNormale1.ForeColor = System.Drawing.Color.Black
        Me.comboNormale1.FormattingEnabled = True
        Me.comboNormale1.Items.AddRange(New Object() {resources.GetString("comboNormale1.Items"), resources.GetString("comboNormale1.Items1")})
        Me.comboNormale1.Name = "comboNormale1"
        resources.ApplyResources(Me.Label276, "Label276")
        Me.Label276.ForeColor = System.Drawing.Color.White
        Me.Label276.Name = "Label276"
        resources.ApplyResources(Me.Label274, "Label274")
        Me.Label274.ForeColor = System.Drawing.Color.White
        Me.Label274.Name = "Label274"
        resources.ApplyResources(Me.Label272, "Label272")
        Me.Label272.ForeColor = System.Drawing.Color.White
        Me.Label272.Name = "Label272"
        Me.txtLabelConf2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelConf2, "txtLabelConf2")
        Me.txtLabelConf2.ForeColor = System.Drawing.Color.Black
        Me.txtLabelConf2.Name = "txtLabelConf2"
        Me.txtLabelConf1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelConf1, "txtLabelConf1")
        Me.txtLabelConf1.ForeColor = System.Drawing.Color.Black
        Me.txtLabelConf1.Name = "txtLabelConf1"
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Name = "Label150"
        Me.txtLabelOff2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOff2, "txtLabelOff2")
        Me.txtLabelOff2.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOff2.Name = "txtLabelOff2"
        Me.txtLabelOn2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOn2, "txtLabelOn2")
        Me.txtLabelOn2.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOn2.Name = "txtLabelOn2"
        resources.ApplyResources(Me.checkRitorno2, "checkRitorno2")
        Me.checkRitorno2.Name = "checkRitorno2"
        Me.checkRitorno2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkAbilitato2, "checkAbilitato2")
        Me.checkAbilitato2.Name = "checkAbilitato2"
        Me.checkAbilitato2.UseVisualStyleBackColor = True
        Me.txtLabelOff1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOff1, "txtLabelOff1")
        Me.txtLabelOff1.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOff1.Name = "txtLabelOff1"
        Me.txtLabelOn1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOn1, "txtLabelOn1")
        Me.txtLabelOn1.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOn1.Name = "txtLabelOn1"
        resources.ApplyResources(Me.checkRitorno1, "checkRitorno1")
        Me.checkRitorno1.Name = "checkRitorno1"
        Me.checkRitorno1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkAbilitato1, "checkAbilitato1")
        Me.checkAbilitato1.Name = "checkAbilitato1"
        Me.checkAbilitato1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Name = "Label140"
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Name = "Label132"
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Name = "Label134"
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Name = "Label135"
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Name = "Label136"
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Name = "Label137"
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Name = "Label131"
        Me.PictureBox20.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox20, "PictureBox20")
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabStop = False
        Me.TabPage19.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage19.Controls.Add(Me.numRitardoApertura1)
        Me.TabPage19.Controls.Add(Me.numRitardoApertura2)
        Me.TabPage19.Controls.Add(Me.numRitardoChiusura1)
        Me.TabPage19.Controls.Add(Me.numRitardoChiusura2)
        Me.TabPage19.Controls.Add(Me.Label151)
        Me.TabPage19.Controls.Add(Me.Label149)
        Me.TabPage19.Controls.Add(Me.Label147)
        Me.TabPage19.Controls.Add(Me.Label146)
        Me.TabPage19.Controls.Add(Me.Label269)
        Me.TabPage19.Controls.Add(Me.Label145)
        Me.TabPage19.Controls.Add(Me.Label144)
        Me.TabPage19.Controls.Add(Me.Label268)
        Me.TabPage19.Controls.Add(Me.txtConfOut2)
        Me.TabPage19.Controls.Add(Me.txtConfOut1)
        Me.TabPage19.Controls.Add(Me.checkInversa2)
        Me.TabPage19.Controls.Add(Me.checkInversa1)
        Me.TabPage19.Controls.Add(Me.checkComandabileSms2)
        Me.TabPage19.Controls.Add(Me.checkComandabileSms1)
        Me.TabPage19.Controls.Add(Me.Label148)
        Me.TabPage19.Controls.Add(Me.checkAperto2)
        Me.TabPage19.Controls.Add(Me.checkAperto1)
        Me.TabPage19.Controls.Add(Me.checkChiuso2)
        Me.TabPage19.Controls.Add(Me.checkChiuso1)
        Me.TabPage19.Controls.Add(Me.Label142)
        Me.TabPage19.Controls.Add(Me.Label143)
        Me.TabPage19.Controls.Add(Me.Label141)
        Me.TabPage19.Controls.Add(Me.PictureBox21)
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        Me.numRitardoApertura1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardoApertura1, "numRitardoApertura1")
        Me.numRitardoApertura1.ForeColor = System.Drawing.Color.Black
        Me.numRitardoApertura1.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardoApertura1.Name = "numRitardoApertura1"
        Me.numRitardoApertura2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardoApertura2, "numRitardoApertura2")
        Me.numRitardoApertura2.ForeColor = System.Drawing.Color.Black
        Me.numRitardoApertura2.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardoApertura2.Name = "numRitardoApertura2"
        Me.numRitardoChiusura1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardoChiusura1, "numRitardoChiusura1")
        Me.numRitardoChiusura1.ForeColor = System.Drawing.Color.Black
        Me.numRitardoChiusura1.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardoChiusura1.Name = "numRitardoChiusura1"
        Me.numRitardoChiusura2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardoChiusura2, "numRitardoChiusura2")
        Me.numRitardoChiusura2.ForeColor = System.Drawing.Color.Black
        Me.numRitardoChiusura2.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardoChiusura2.Name = "numRitardoChiusura2"
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Name = "Label151"
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Name = "Label149"
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Name = "Label147"
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Name = "Label146"
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.ForeColor = System.Drawing.Color.White
        Me.Label269.Name = "Label269"
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.Color.White
        Me.Label145.Name = "Label145"
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Name = "Label144"
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.ForeColor = System.Drawing.Color.White
        Me.Label268.Name = "Label268"
        Me.txtConfOut2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtConfOut2, "txtConfOut2")
        Me.txtConfOut2.ForeColor = System.Drawing.Color.Black
        Me.txtConfOut2.Name = "txtConfOut2"
        Me.txtConfOut1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtConfOut1, "txtConfOut1")
        Me.txtConfOut1.ForeColor = System.Drawing.Color.Black
        Me.txtConfOut1.Name = "txtConfOut1"
        resources.ApplyResources(Me.checkInversa2, "checkInversa2")
        Me.checkInversa2.Name = "checkInversa2"
        Me.checkInversa2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkInversa1, "checkInversa1")
        Me.checkInversa1.Name = "checkInversa1"
        Me.checkInversa1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkComandabileSms2, "checkComandabileSms2")
        Me.checkComandabileSms2.Name = "checkComandabileSms2"
        Me.checkComandabileSms2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkComandabileSms1, "checkComandabileSms1")
        Me.checkComandabileSms1.Name = "checkComandabileSms1"
        Me.checkComandabileSms1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        resources.ApplyResources(Me.checkAperto2, "checkAperto2")
        Me.checkAperto2.Name = "checkAperto2"
        Me.checkAperto2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkAperto1, "checkAperto1")
        Me.checkAperto1.Name = "checkAperto1"
        Me.checkAperto1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkChiuso2, "checkChiuso2")
        Me.checkChiuso2.Name = "checkChiuso2"
        Me.checkChiuso2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkChiuso1, "checkChiuso1")
        Me.checkChiuso1.Name = "checkChiuso1"
        Me.checkChiuso1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Name = "Label142"
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Name = "Label143"
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Name = "Label141"
        Me.PictureBox21.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox21, "PictureBox21")
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.TabStop = False
        Me.TabPage20.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage20.Controls.Add(Me.comboNormaleEst)
        Me.TabPage20.Controls.Add(Me.Label180)
        Me.TabPage20.Controls.Add(Me.Label182)
        Me.TabPage20.Controls.Add(Me.Label184)
        Me.TabPage20.Controls.Add(Me.Label185)
        Me.TabPage20.Controls.Add(Me.Label279)
        Me.TabPage20.Controls.Add(Me.Label280)
        Me.TabPage20.Controls.Add(Me.Label186)
        Me.TabPage20.Controls.Add(Me.Label277)
        Me.TabPage20.Controls.Add(Me.Label278)
        Me.TabPage20.Controls.Add(Me.comboAlarmNum)
        Me.TabPage20.Controls.Add(Me.txtLabelConfAlarmEst)
        Me.TabPage20.Controls.Add(Me.txtLabelOffEst)
        Me.TabPage20.Controls.Add(Me.txtLabelOnEst)
        Me.TabPage20.Controls.Add(Me.checkRitornoEst)
        Me.TabPage20.Controls.Add(Me.checkAbilitatoEst)
        Me.TabPage20.Controls.Add(Me.Label181)
        Me.TabPage20.Controls.Add(Me.Label189)
        Me.TabPage20.Controls.Add(Me.Label152)
        Me.TabPage20.Controls.Add(Me.PictureBox22)
        Me.TabPage20.Controls.Add(Me.GroupBox_Setup_Allarme)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.comboNormaleEst.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboNormaleEst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboNormaleEst, "comboNormaleEst")
        Me.comboNormaleEst.ForeColor = System.Drawing.Color.Black
        Me.comboNormaleEst.FormattingEnabled = True
        Me.comboNormaleEst.Items.AddRange(New Object() {resources.GetString("comboNormaleEst.Items"), resources.GetString("comboNormaleEst.Items1")})
        Me.comboNormaleEst.Name = "comboNormaleEst"
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Name = "Label180"
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.Name = "Label182"
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.ForeColor = System.Drawing.Color.White
        Me.Label184.Name = "Label184"
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.ForeColor = System.Drawing.Color.White
        Me.Label185.Name = "Label185"
        resources.ApplyResources(Me.Label279, "Label279")
        Me.Label279.ForeColor = System.Drawing.Color.White
        Me.Label279.Name = "Label279"
        resources.ApplyResources(Me.Label280, "Label280")
        Me.Label280.ForeColor = System.Drawing.Color.White
        Me.Label280.Name = "Label280"
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.ForeColor = System.Drawing.Color.White
        Me.Label186.Name = "Label186"
        resources.ApplyResources(Me.Label277, "Label277")
        Me.Label277.ForeColor = System.Drawing.Color.White
        Me.Label277.Name = "Label277"
        resources.ApplyResources(Me.Label278, "Label278")
        Me.Label278.ForeColor = System.Drawing.Color.White
        Me.Label278.Name = "Label278"
        Me.comboAlarmNum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboAlarmNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboAlarmNum, "comboAlarmNum")
        Me.comboAlarmNum.ForeColor = System.Drawing.Color.Black
        Me.comboAlarmNum.FormattingEnabled = True
        Me.comboAlarmNum.Items.AddRange(New Object() {resources.GetString("comboAlarmNum.Items"), resources.GetString("comboAlarmNum.Items1"), resources.GetString("comboAlarmNum.Items2"), resources.GetString("comboAlarmNum.Items3"), resources.GetString("comboAlarmNum.Items4"), resources.GetString("comboAlarmNum.Items5"), resources.GetString("comboAlarmNum.Items6"), resources.GetString("comboAlarmNum.Items7"), resources.GetString("comboAlarmNum.Items8"), resources.GetString("comboAlarmNum.Items9"), resources.GetString("comboAlarmNum.Items10"), resources.GetString("comboAlarmNum.Items11"), resources.GetString("comboAlarmNum.Items12"), resources.GetString("comboAlarmNum.Items13"), resources.GetString("comboAlarmNum.Items14"), resources.GetString("comboAlarmNum.Items15")})
        Me.comboAlarmNum.Name = "comboAlarmNum"
        Me.txtLabelConfAlarmEst.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelConfAlarmEst, "txtLabelConfAlarmEst")
        Me.txtLabelConfAlarmEst.ForeColor = System.Drawing.Color.Black
        Me.txtLabelConfAlarmEst.Name = "txtLabelConfAlarmEst"
        Me.txtLabelOffEst.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOffEst, "txtLabelOffEst")
        Me.txtLabelOffEst.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOffEst.Name = "txtLabelOffEst"
        Me.txtLabelOnEst.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOnEst, "txtLabelOnEst")
        Me.txtLabelOnEst.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOnEst.Name = "txtLabelOnEst"
        resources.ApplyResources(Me.checkRitornoEst, "checkRitornoEst")
        Me.checkRitornoEst.Name = "checkRitornoEst"
        Me.checkRitornoEst.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkAbilitatoEst, "checkAbilitatoEst")
        Me.checkAbilitatoEst.Name = "checkAbilitatoEst"
        Me.checkAbilitatoEst.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.Name = "Label181"
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.ForeColor = System.Drawing.Color.White
        Me.Label189.Name = "Label189"
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Name = "Label152"
        Me.PictureBox22.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox22, "PictureBox22")
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabStop = False
        Me.GroupBox_Setup_Allarme.Controls.Add(Me.numInibizioneEst)
        Me.GroupBox_Setup_Allarme.Controls.Add(Me.numRitardoEst)
        Me.GroupBox_Setup_Allarme.Controls.Add(Me.Label190)
        Me.GroupBox_Setup_Allarme.ForeColor = System.Drawing.Color.Snow
        resources.ApplyResources(Me.GroupBox_Setup_Allarme, "GroupBox_Setup_Allarme")
        Me.GroupBox_Setup_Allarme.Name = "GroupBox_Setup_Allarme"
        Me.GroupBox_Setup_Allarme.TabStop = False
        Me.numInibizioneEst.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numInibizioneEst, "numInibizioneEst")
        Me.numInibizioneEst.ForeColor = System.Drawing.Color.Black
        Me.numInibizioneEst.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numInibizioneEst.Name = "numInibizioneEst"
        Me.numRitardoEst.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardoEst, "numRitardoEst")
        Me.numRitardoEst.ForeColor = System.Drawing.Color.Black
        Me.numRitardoEst.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardoEst.Name = "numRitardoEst"
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.ForeColor = System.Drawing.Color.White
        Me.Label190.Name = "Label190"
        Me.TabPage21.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage21.Controls.Add(Me.Label159)
        Me.TabPage21.Controls.Add(Me.Label160)
        Me.TabPage21.Controls.Add(Me.Label161)
        Me.TabPage21.Controls.Add(Me.Label163)
        Me.TabPage21.Controls.Add(Me.Label164)
        Me.TabPage21.Controls.Add(Me.Label173)
        Me.TabPage21.Controls.Add(Me.Label174)
        Me.TabPage21.Controls.Add(Me.Label179)
        Me.TabPage21.Controls.Add(Me.comboOutNum)
        Me.TabPage21.Controls.Add(Me.txtLabelOut)
        Me.TabPage21.Controls.Add(Me.checkInversaOut)
        Me.TabPage21.Controls.Add(Me.checkSmsOut)
        Me.TabPage21.Controls.Add(Me.checkApertoOut)
        Me.TabPage21.Controls.Add(Me.checkChiusoOut)
        Me.TabPage21.Controls.Add(Me.Label175)
        Me.TabPage21.Controls.Add(Me.PictureBox23)
        Me.TabPage21.Controls.Add(Me.GroupBox_Setup_Uscite)
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.Color.White
        Me.Label161.Name = "Label161"
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Name = "Label163"
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.ForeColor = System.Drawing.Color.White
        Me.Label164.Name = "Label164"
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.ForeColor = System.Drawing.Color.White
        Me.Label173.Name = "Label173"
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.ForeColor = System.Drawing.Color.White
        Me.Label174.Name = "Label174"
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Name = "Label179"
        Me.comboOutNum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboOutNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboOutNum, "comboOutNum")
        Me.comboOutNum.ForeColor = System.Drawing.Color.Black
        Me.comboOutNum.FormattingEnabled = True
        Me.comboOutNum.Items.AddRange(New Object() {resources.GetString("comboOutNum.Items"), resources.GetString("comboOutNum.Items1"), resources.GetString("comboOutNum.Items2"), resources.GetString("comboOutNum.Items3"), resources.GetString("comboOutNum.Items4"), resources.GetString("comboOutNum.Items5"), resources.GetString("comboOutNum.Items6"), resources.GetString("comboOutNum.Items7")})
        Me.comboOutNum.Name = "comboOutNum"
        Me.txtLabelOut.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOut, "txtLabelOut")
        Me.txtLabelOut.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOut.Name = "txtLabelOut"
        resources.ApplyResources(Me.checkInversaOut, "checkInversaOut")
        Me.checkInversaOut.Name = "checkInversaOut"
        Me.checkInversaOut.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkSmsOut, "checkSmsOut")
        Me.checkSmsOut.Name = "checkSmsOut"
        Me.checkSmsOut.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkApertoOut, "checkApertoOut")
        Me.checkApertoOut.Name = "checkApertoOut"
        Me.checkApertoOut.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkChiusoOut, "checkChiusoOut")
        Me.checkChiusoOut.Name = "checkChiusoOut"
        Me.checkChiusoOut.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.ForeColor = System.Drawing.Color.White
        Me.Label175.Name = "Label175"
        Me.PictureBox23.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox23, "PictureBox23")
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.TabStop = False
        Me.GroupBox_Setup_Uscite.Controls.Add(Me.numRitardoAperturaOut)
        Me.GroupBox_Setup_Uscite.Controls.Add(Me.numRitardoChiusuraOut)
        Me.GroupBox_Setup_Uscite.ForeColor = System.Drawing.Color.Snow
        resources.ApplyResources(Me.GroupBox_Setup_Uscite, "GroupBox_Setup_Uscite")
        Me.GroupBox_Setup_Uscite.Name = "GroupBox_Setup_Uscite"
        Me.GroupBox_Setup_Uscite.TabStop = False
        Me.numRitardoAperturaOut.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardoAperturaOut, "numRitardoAperturaOut")
        Me.numRitardoAperturaOut.ForeColor = System.Drawing.Color.Black
        Me.numRitardoAperturaOut.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardoAperturaOut.Name = "numRitardoAperturaOut"
        Me.numRitardoChiusuraOut.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numRitardoChiusuraOut, "numRitardoChiusuraOut")
        Me.numRitardoChiusuraOut.ForeColor = System.Drawing.Color.Black
        Me.numRitardoChiusuraOut.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numRitardoChiusuraOut.Name = "numRitardoChiusuraOut"
        Me.TabPage22.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage22.Controls.Add(Me.labelMinF)
        Me.TabPage22.Controls.Add(Me.labelOraF)
        Me.TabPage22.Controls.Add(Me.numMinutiF)
        Me.TabPage22.Controls.Add(Me.numOraF)
        Me.TabPage22.Controls.Add(Me.numFtpPorta)
        Me.TabPage22.Controls.Add(Me.txtPercorsoFile)
        Me.TabPage22.Controls.Add(Me.Label264)
        Me.TabPage22.Controls.Add(Me.txtFtpPassword)
        Me.TabPage22.Controls.Add(Me.txtFtpUtente)
        Me.TabPage22.Controls.Add(Me.txtMailOggetto)
        Me.TabPage22.Controls.Add(Me.Label245)
        Me.TabPage22.Controls.Add(Me.txtLabelCampionamento)
        Me.TabPage22.Controls.Add(Me.Label244)
        Me.TabPage22.Controls.Add(Me.txtLabelOrario)
        Me.TabPage22.Controls.Add(Me.Label243)
        Me.TabPage22.Controls.Add(Me.Label249)
        Me.TabPage22.Controls.Add(Me.Label248)
        Me.TabPage22.Controls.Add(Me.Label247)
        Me.TabPage22.Controls.Add(Me.Label246)
        Me.TabPage22.Controls.Add(Me.txtFtpServer)
        Me.TabPage22.Controls.Add(Me.comboOrarioInvio)
        Me.TabPage22.Controls.Add(Me.Label242)
        Me.TabPage22.Controls.Add(Me.comboCampionamento)
        Me.TabPage22.Controls.Add(Me.checkAbilitaFtp)
        Me.TabPage22.Controls.Add(Me.Label192)
        Me.TabPage22.Controls.Add(Me.Label241)
        Me.TabPage22.Controls.Add(Me.Label191)
        Me.TabPage22.Controls.Add(Me.PictureBox24)
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.labelMinF, "labelMinF")
        Me.labelMinF.ForeColor = System.Drawing.Color.White
        Me.labelMinF.Name = "labelMinF"
        resources.ApplyResources(Me.labelOraF, "labelOraF")
        Me.labelOraF.ForeColor = System.Drawing.Color.White
        Me.labelOraF.Name = "labelOraF"
        Me.numMinutiF.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numMinutiF, "numMinutiF")
        Me.numMinutiF.ForeColor = System.Drawing.Color.Black
        Me.numMinutiF.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numMinutiF.Name = "numMinutiF"
        Me.numOraF.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numOraF, "numOraF")
        Me.numOraF.ForeColor = System.Drawing.Color.Black
        Me.numOraF.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.numOraF.Name = "numOraF"
        Me.numFtpPorta.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numFtpPorta, "numFtpPorta")
        Me.numFtpPorta.ForeColor = System.Drawing.Color.Black
        Me.numFtpPorta.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numFtpPorta.Name = "numFtpPorta"
        Me.numFtpPorta.Value = New Decimal(New Integer() {21, 0, 0, 0})
        Me.txtPercorsoFile.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtPercorsoFile, "txtPercorsoFile")
        Me.txtPercorsoFile.ForeColor = System.Drawing.Color.Black
        Me.txtPercorsoFile.Name = "txtPercorsoFile"
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.ForeColor = System.Drawing.Color.White
        Me.Label264.Name = "Label264"
        Me.txtFtpPassword.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFtpPassword, "txtFtpPassword")
        Me.txtFtpPassword.ForeColor = System.Drawing.Color.Black
        Me.txtFtpPassword.Name = "txtFtpPassword"
        Me.txtFtpUtente.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFtpUtente, "txtFtpUtente")
        Me.txtFtpUtente.ForeColor = System.Drawing.Color.Black
        Me.txtFtpUtente.Name = "txtFtpUtente"
        Me.txtMailOggetto.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtMailOggetto, "txtMailOggetto")
        Me.txtMailOggetto.ForeColor = System.Drawing.Color.Black
        Me.txtMailOggetto.Name = "txtMailOggetto"
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.ForeColor = System.Drawing.Color.White
        Me.Label245.Name = "Label245"
        Me.txtLabelCampionamento.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelCampionamento, "txtLabelCampionamento")
        Me.txtLabelCampionamento.ForeColor = System.Drawing.Color.Black
        Me.txtLabelCampionamento.Name = "txtLabelCampionamento"
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.ForeColor = System.Drawing.Color.White
        Me.Label244.Name = "Label244"
        Me.txtLabelOrario.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtLabelOrario, "txtLabelOrario")
        Me.txtLabelOrario.ForeColor = System.Drawing.Color.Black
        Me.txtLabelOrario.Name = "txtLabelOrario"
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.ForeColor = System.Drawing.Color.White
        Me.Label243.Name = "Label243"
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.ForeColor = System.Drawing.Color.White
        Me.Label249.Name = "Label249"
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.ForeColor = System.Drawing.Color.White
        Me.Label248.Name = "Label248"
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.ForeColor = System.Drawing.Color.White
        Me.Label247.Name = "Label247"
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.ForeColor = System.Drawing.Color.White
        Me.Label246.Name = "Label246"
        Me.txtFtpServer.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFtpServer, "txtFtpServer")
        Me.txtFtpServer.ForeColor = System.Drawing.Color.Black
        Me.txtFtpServer.Name = "txtFtpServer"
        Me.comboOrarioInvio.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboOrarioInvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboOrarioInvio, "comboOrarioInvio")
        Me.comboOrarioInvio.ForeColor = System.Drawing.Color.Black
        Me.comboOrarioInvio.FormattingEnabled = True
        Me.comboOrarioInvio.Items.AddRange(New Object() {resources.GetString("comboOrarioInvio.Items"), resources.GetString("comboOrarioInvio.Items1"), resources.GetString("comboOrarioInvio.Items2"), resources.GetString("comboOrarioInvio.Items3"), resources.GetString("comboOrarioInvio.Items4"), resources.GetString("comboOrarioInvio.Items5"), resources.GetString("comboOrarioInvio.Items6"), resources.GetString("comboOrarioInvio.Items7")})
        Me.comboOrarioInvio.Name = "comboOrarioInvio"
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.ForeColor = System.Drawing.Color.White
        Me.Label242.Name = "Label242"
        Me.comboCampionamento.BackColor = System.Drawing.Color.LightSkyBlue
        Me.comboCampionamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.comboCampionamento, "comboCampionamento")
        Me.comboCampionamento.ForeColor = System.Drawing.Color.Black
        Me.comboCampionamento.FormattingEnabled = True
        Me.comboCampionamento.Items.AddRange(New Object() {resources.GetString("comboCampionamento.Items"), resources.GetString("comboCampionamento.Items1"), resources.GetString("comboCampionamento.Items2"), resources.GetString("comboCampionamento.Items3"), resources.GetString("comboCampionamento.Items4"), resources.GetString("comboCampionamento.Items5")})
        Me.comboCampionamento.Name = "comboCampionamento"
        resources.ApplyResources(Me.checkAbilitaFtp, "checkAbilitaFtp")
        Me.checkAbilitaFtp.Name = "checkAbilitaFtp"
        Me.checkAbilitaFtp.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.ForeColor = System.Drawing.Color.White
        Me.Label192.Name = "Label192"
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.ForeColor = System.Drawing.Color.White
        Me.Label241.Name = "Label241"
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.ForeColor = System.Drawing.Color.White
        Me.Label191.Name = "Label191"
        Me.PictureBox24.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox24, "PictureBox24")
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.TabStop = False
        Me.TabPage23.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage23.Controls.Add(Me.numContatore2)
        Me.TabPage23.Controls.Add(Me.numContatore1)
        Me.TabPage23.Controls.Add(Me.numContatore3)
        Me.TabPage23.Controls.Add(Me.numContatore4)
        Me.TabPage23.Controls.Add(Me.numContatore5)
        Me.TabPage23.Controls.Add(Me.Label263)
        Me.TabPage23.Controls.Add(Me.Label262)
        Me.TabPage23.Controls.Add(Me.Label261)
        Me.TabPage23.Controls.Add(Me.Label260)
        Me.TabPage23.Controls.Add(Me.Label259)
        Me.TabPage23.Controls.Add(Me.Label258)
        Me.TabPage23.Controls.Add(Me.Label257)
        Me.TabPage23.Controls.Add(Me.checkCounter5)
        Me.TabPage23.Controls.Add(Me.checkCounter4)
        Me.TabPage23.Controls.Add(Me.checkCounter1)
        Me.TabPage23.Controls.Add(Me.checkCounter2)
        Me.TabPage23.Controls.Add(Me.checkCounter3)
        Me.TabPage23.Controls.Add(Me.checkSmsGiornaliero)
        Me.TabPage23.Controls.Add(Me.Label256)
        Me.TabPage23.Controls.Add(Me.Label251)
        Me.TabPage23.Controls.Add(Me.Label252)
        Me.TabPage23.Controls.Add(Me.Label253)
        Me.TabPage23.Controls.Add(Me.Label254)
        Me.TabPage23.Controls.Add(Me.Label255)
        Me.TabPage23.Controls.Add(Me.Label250)
        Me.TabPage23.Controls.Add(Me.PictureBox25)
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        Me.numContatore2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numContatore2, "numContatore2")
        Me.numContatore2.ForeColor = System.Drawing.Color.Black
        Me.numContatore2.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numContatore2.Name = "numContatore2"
        Me.numContatore1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numContatore1, "numContatore1")
        Me.numContatore1.ForeColor = System.Drawing.Color.Black
        Me.numContatore1.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numContatore1.Name = "numContatore1"
        Me.numContatore3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numContatore3, "numContatore3")
        Me.numContatore3.ForeColor = System.Drawing.Color.Black
        Me.numContatore3.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numContatore3.Name = "numContatore3"
        Me.numContatore4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numContatore4, "numContatore4")
        Me.numContatore4.ForeColor = System.Drawing.Color.Black
        Me.numContatore4.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numContatore4.Name = "numContatore4"
        Me.numContatore5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numContatore5, "numContatore5")
        Me.numContatore5.ForeColor = System.Drawing.Color.Black
        Me.numContatore5.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numContatore5.Name = "numContatore5"
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.ForeColor = System.Drawing.Color.White
        Me.Label263.Name = "Label263"
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.ForeColor = System.Drawing.Color.White
        Me.Label262.Name = "Label262"
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.ForeColor = System.Drawing.Color.White
        Me.Label261.Name = "Label261"
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.ForeColor = System.Drawing.Color.White
        Me.Label260.Name = "Label260"
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.ForeColor = System.Drawing.Color.White
        Me.Label259.Name = "Label259"
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.ForeColor = System.Drawing.Color.White
        Me.Label258.Name = "Label258"
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.ForeColor = System.Drawing.Color.White
        Me.Label257.Name = "Label257"
        resources.ApplyResources(Me.checkCounter5, "checkCounter5")
        Me.checkCounter5.Name = "checkCounter5"
        Me.checkCounter5.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkCounter4, "checkCounter4")
        Me.checkCounter4.Name = "checkCounter4"
        Me.checkCounter4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkCounter1, "checkCounter1")
        Me.checkCounter1.Name = "checkCounter1"
        Me.checkCounter1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkCounter2, "checkCounter2")
        Me.checkCounter2.Name = "checkCounter2"
        Me.checkCounter2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkCounter3, "checkCounter3")
        Me.checkCounter3.Name = "checkCounter3"
        Me.checkCounter3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.checkSmsGiornaliero, "checkSmsGiornaliero")
        Me.checkSmsGiornaliero.Name = "checkSmsGiornaliero"
        Me.checkSmsGiornaliero.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.ForeColor = System.Drawing.Color.White
        Me.Label256.Name = "Label256"
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.ForeColor = System.Drawing.Color.White
        Me.Label251.Name = "Label251"
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.ForeColor = System.Drawing.Color.White
        Me.Label252.Name = "Label252"
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.ForeColor = System.Drawing.Color.White
        Me.Label253.Name = "Label253"
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.ForeColor = System.Drawing.Color.White
        Me.Label254.Name = "Label254"
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.ForeColor = System.Drawing.Color.White
        Me.Label255.Name = "Label255"
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.ForeColor = System.Drawing.Color.White
        Me.Label250.Name = "Label250"
        Me.PictureBox25.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox25, "PictureBox25")
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.TabStop = False
        Me.TabPage24.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage24.Controls.Add(Me.Label275)
        Me.TabPage24.Controls.Add(Me.numFTPport)
        Me.TabPage24.Controls.Add(Me.Label282)
        Me.TabPage24.Controls.Add(Me.Label283)
        Me.TabPage24.Controls.Add(Me.Label284)
        Me.TabPage24.Controls.Add(Me.PictureBox26)
        Me.TabPage24.Controls.Add(Me.Label188)
        Me.TabPage24.Controls.Add(Me.GroupBox2)
        Me.TabPage24.Controls.Add(Me.GroupBox3)
        resources.ApplyResources(Me.TabPage24, "TabPage24")
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label275, "Label275")
        Me.Label275.ForeColor = System.Drawing.Color.White
        Me.Label275.Name = "Label275"
        Me.numFTPport.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.numFTPport, "numFTPport")
        Me.numFTPport.ForeColor = System.Drawing.Color.Black
        Me.numFTPport.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numFTPport.Name = "numFTPport"
        Me.numFTPport.Value = New Decimal(New Integer() {21, 0, 0, 0})
        resources.ApplyResources(Me.Label282, "Label282")
        Me.Label282.ForeColor = System.Drawing.Color.White
        Me.Label282.Name = "Label282"
        resources.ApplyResources(Me.Label283, "Label283")
        Me.Label283.ForeColor = System.Drawing.Color.White
        Me.Label283.Name = "Label283"
        resources.ApplyResources(Me.Label284, "Label284")
        Me.Label284.ForeColor = System.Drawing.Color.White
        Me.Label284.Name = "Label284"
        Me.PictureBox26.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox26, "PictureBox26")
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabStop = False
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.ForeColor = System.Drawing.Color.White
        Me.Label188.Name = "Label188"
        Me.GroupBox2.Controls.Add(Me.txtFTPuserB)
        Me.GroupBox2.Controls.Add(Me.txtFTPserverB)
        Me.GroupBox2.Controls.Add(Me.txtFTPpswB)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Snow
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.txtFTPuserB.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFTPuserB, "txtFTPuserB")
        Me.txtFTPuserB.ForeColor = System.Drawing.Color.Black
        Me.txtFTPuserB.Name = "txtFTPuserB"
        Me.txtFTPserverB.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFTPserverB, "txtFTPserverB")
        Me.txtFTPserverB.ForeColor = System.Drawing.Color.Black
        Me.txtFTPserverB.Name = "txtFTPserverB"
        Me.txtFTPpswB.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFTPpswB, "txtFTPpswB")
        Me.txtFTPpswB.ForeColor = System.Drawing.Color.Black
        Me.txtFTPpswB.Name = "txtFTPpswB"
        Me.GroupBox3.Controls.Add(Me.cmbModeB)
        Me.GroupBox3.Controls.Add(Me.Label285)
        Me.GroupBox3.Controls.Add(Me.numTsB)
        Me.GroupBox3.Controls.Add(Me.Label288)
        Me.GroupBox3.Controls.Add(Me.Label286)
        Me.GroupBox3.Controls.Add(Me.Label287)
        Me.GroupBox3.Controls.Add(Me.txtFTPfileB)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Snow
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.cmbModeB.BackColor = System.Drawing.Color.White
        Me.cmbModeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModeB, "cmbModeB")
        Me.cmbModeB.ForeColor = System.Drawing.Color.Black
        Me.cmbModeB.FormattingEnabled = True
        Me.cmbModeB.Items.AddRange(New Object() {resources.GetString("cmbModeB.Items"), resources.GetString("cmbModeB.Items1")})
        Me.cmbModeB.Name = "cmbModeB"
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.ForeColor = System.Drawing.Color.White
        Me.Label285.Name = "Label285"
        Me.numTsB.BackColor = System.Drawing.Color.White
        Me.numTsB.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.numTsB, "numTsB")
        Me.numTsB.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.numTsB.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numTsB.Name = "numTsB"
        Me.numTsB.Value = New Decimal(New Integer() {600, 0, 0, 0})
        resources.ApplyResources(Me.Label288, "Label288")
        Me.Label288.ForeColor = System.Drawing.Color.White
        Me.Label288.Name = "Label288"
        resources.ApplyResources(Me.Label286, "Label286")
        Me.Label286.ForeColor = System.Drawing.Color.White
        Me.Label286.Name = "Label286"
        resources.ApplyResources(Me.Label287, "Label287")
        Me.Label287.ForeColor = System.Drawing.Color.White
        Me.Label287.Name = "Label287"
        Me.txtFTPfileB.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtFTPfileB, "txtFTPfileB")
        Me.txtFTPfileB.ForeColor = System.Drawing.Color.Black
        Me.txtFTPfileB.Name = "txtFTPfileB"
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "procedura_guidata"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDelayStartPython, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        CType(Me.numInib2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRitardo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRitardo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        CType(Me.numRitardoApertura1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRitardoApertura2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRitardoChiusura1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRitardoChiusura2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Setup_Allarme.ResumeLayout(False)
        Me.GroupBox_Setup_Allarme.PerformLayout()
        CType(Me.numInibizioneEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRitardoEst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Setup_Uscite.ResumeLayout(False)
        CType(Me.numRitardoAperturaOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRitardoChiusuraOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        CType(Me.numMinutiF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOraF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numFtpPorta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        CType(Me.numContatore2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContatore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContatore3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContatore4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContatore5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        CType(Me.numFTPport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numTsB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
