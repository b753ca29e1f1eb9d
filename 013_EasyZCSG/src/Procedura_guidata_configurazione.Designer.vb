Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.DratefenGroupBox10.Controls.Add(Me.SenseRatio)
        Me.DratefenGroupBox10.Controls.Add(Me.Label48)
        Me.DratefenGroupBox10.Font = Nothing
        Me.DratefenGroupBox10.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox10.Name = "DratefenGroupBox10"
        Me.DratefenGroupBox10.TabStop = False
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'SenseRatio
        '
        Me.SenseRatio.AccessibleDescription = Nothing
        Me.SenseRatio.AccessibleName = Nothing
        resources.ApplyResources(Me.SenseRatio, "SenseRatio")
        Me.SenseRatio.BackColor = System.Drawing.Color.LightSkyBlue
        Me.SenseRatio.DecimalPlaces = 5
        Me.SenseRatio.ForeColor = System.Drawing.Color.Black
        Me.SenseRatio.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.SenseRatio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SenseRatio.Name = "SenseRatio"
        Me.SenseRatio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label48
        '
        Me.Label48.AccessibleDescription = Nothing
        Me.Label48.AccessibleName = Nothing
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'GroupBoxKnownWeight
        '
        Me.GroupBoxKnownWeight.AccessibleDescription = Nothing
        Me.GroupBoxKnownWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxKnownWeight, "GroupBoxKnownWeight")
        Me.GroupBoxKnownWeight.BackgroundImage = Nothing
        Me.GroupBoxKnownWeight.Controls.Add(Me.TextBoxKnonWeight)
        Me.GroupBoxKnownWeight.Controls.Add(Me.KnownWeight)
        Me.GroupBoxKnownWeight.Controls.Add(Me.Label55)
        Me.GroupBoxKnownWeight.Font = Nothing
        Me.GroupBoxKnownWeight.ForeColor = System.Drawing.Color.White
        Me.GroupBoxKnownWeight.Name = "GroupBoxKnownWeight"
        Me.GroupBoxKnownWeight.TabStop = False
        '
        'TextBoxKnonWeight
        '
        Me.TextBoxKnonWeight.AccessibleDescription = Nothing
        Me.TextBoxKnonWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxKnonWeight, "TextBoxKnonWeight")
        Me.TextBoxKnonWeight.BackgroundImage = Nothing
        Me.TextBoxKnonWeight.Name = "TextBoxKnonWeight"
        '
        'KnownWeight
        '
        Me.KnownWeight.AccessibleDescription = Nothing
        Me.KnownWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.KnownWeight, "KnownWeight")
        Me.KnownWeight.BackColor = System.Drawing.Color.LightSkyBlue
        Me.KnownWeight.DecimalPlaces = 2
        Me.KnownWeight.ForeColor = System.Drawing.Color.Black
        Me.KnownWeight.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.KnownWeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.KnownWeight.Name = "KnownWeight"
        Me.KnownWeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label55
        '
        Me.Label55.AccessibleDescription = Nothing
        Me.Label55.AccessibleName = Nothing
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        '
        'Label64
        '
        Me.Label64.AccessibleDescription = Nothing
        Me.Label64.AccessibleName = Nothing
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleDescription = Nothing
        Me.TabPage3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.DratefenGroupBox12)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.ComboBoxADCSpeed)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Font = Nothing
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox12
        '
        Me.DratefenGroupBox12.AccessibleDescription = Nothing
        Me.DratefenGroupBox12.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox12, "DratefenGroupBox12")
        Me.DratefenGroupBox12.BackgroundImage = Nothing
        Me.DratefenGroupBox12.Controls.Add(Me.Label97)
        Me.DratefenGroupBox12.Controls.Add(Me.Label89)
        Me.DratefenGroupBox12.Controls.Add(Me.Label88)
        Me.DratefenGroupBox12.Controls.Add(Me.SampleNr)
        Me.DratefenGroupBox12.Controls.Add(Me.Label9)
        Me.DratefenGroupBox12.Controls.Add(Me.ComboBoxHysteresis)
        Me.DratefenGroupBox12.Controls.Add(Me.Label59)
        Me.DratefenGroupBox12.Font = Nothing
        Me.DratefenGroupBox12.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox12.Name = "DratefenGroupBox12"
        Me.DratefenGroupBox12.TabStop = False
        '
        'Label97
        '
        Me.Label97.AccessibleDescription = Nothing
        Me.Label97.AccessibleName = Nothing
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Font = Nothing
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Name = "Label97"
        '
        'Label89
        '
        Me.Label89.AccessibleDescription = Nothing
        Me.Label89.AccessibleName = Nothing
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        '
        'Label88
        '
        Me.Label88.AccessibleDescription = Nothing
        Me.Label88.AccessibleName = Nothing
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        '
        'SampleNr
        '
        Me.SampleNr.AccessibleDescription = Nothing
        Me.SampleNr.AccessibleName = Nothing
        resources.ApplyResources(Me.SampleNr, "SampleNr")
        Me.SampleNr.BackColor = System.Drawing.Color.LightSkyBlue
        Me.SampleNr.ForeColor = System.Drawing.Color.Black
        Me.SampleNr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SampleNr.Name = "SampleNr"
        Me.SampleNr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'ComboBoxHysteresis
        '
        Me.ComboBoxHysteresis.AccessibleDescription = Nothing
        Me.ComboBoxHysteresis.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxHysteresis, "ComboBoxHysteresis")
        Me.ComboBoxHysteresis.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxHysteresis.BackgroundImage = Nothing
        Me.ComboBoxHysteresis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHysteresis.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxHysteresis.FormattingEnabled = True
        Me.ComboBoxHysteresis.Items.AddRange(New Object() {resources.GetString("ComboBoxHysteresis.Items"), resources.GetString("ComboBoxHysteresis.Items1")})
        Me.ComboBoxHysteresis.Name = "ComboBoxHysteresis"
        '
        'Label59
        '
        Me.Label59.AccessibleDescription = Nothing
        Me.Label59.AccessibleName = Nothing
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        '
        'Label67
        '
        Me.Label67.AccessibleDescription = Nothing
        Me.Label67.AccessibleName = Nothing
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'Label58
        '
        Me.Label58.AccessibleDescription = Nothing
        Me.Label58.AccessibleName = Nothing
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        '
        'ComboBoxADCSpeed
        '
        Me.ComboBoxADCSpeed.AccessibleDescription = Nothing
        Me.ComboBoxADCSpeed.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxADCSpeed, "ComboBoxADCSpeed")
        Me.ComboBoxADCSpeed.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxADCSpeed.BackgroundImage = Nothing
        Me.ComboBoxADCSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxADCSpeed.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxADCSpeed.FormattingEnabled = True
        Me.ComboBoxADCSpeed.Items.AddRange(New Object() {resources.GetString("ComboBoxADCSpeed.Items"), resources.GetString("ComboBoxADCSpeed.Items1"), resources.GetString("ComboBoxADCSpeed.Items2"), resources.GetString("ComboBoxADCSpeed.Items3"), resources.GetString("ComboBoxADCSpeed.Items4"), resources.GetString("ComboBoxADCSpeed.Items5"), resources.GetString("ComboBoxADCSpeed.Items6"), resources.GetString("ComboBoxADCSpeed.Items7")})
        Me.ComboBoxADCSpeed.Name = "ComboBoxADCSpeed"
        '
        'Label57
        '
        Me.Label57.AccessibleDescription = Nothing
        Me.Label57.AccessibleName = Nothing
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'TabPage4
        '
        Me.TabPage4.AccessibleDescription = Nothing
        Me.TabPage4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.GroupBoxNCNO)
        Me.TabPage4.Controls.Add(Me.GroupBoxThreshold)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.GroupBoxDigOutConf)
        Me.TabPage4.Controls.Add(Me.ComboBoxInOutSelect)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Font = Nothing
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBoxNCNO
        '
        Me.GroupBoxNCNO.AccessibleDescription = Nothing
        Me.GroupBoxNCNO.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxNCNO, "GroupBoxNCNO")
        Me.GroupBoxNCNO.BackgroundImage = Nothing
        Me.GroupBoxNCNO.Controls.Add(Me.ComboBoxNoNcOut)
        Me.GroupBoxNCNO.Controls.Add(Me.Label11)
        Me.GroupBoxNCNO.Font = Nothing
        Me.GroupBoxNCNO.ForeColor = System.Drawing.Color.White
        Me.GroupBoxNCNO.Name = "GroupBoxNCNO"
        Me.GroupBoxNCNO.TabStop = False
        '
        'ComboBoxNoNcOut
        '
        Me.ComboBoxNoNcOut.AccessibleDescription = Nothing
        Me.ComboBoxNoNcOut.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxNoNcOut, "ComboBoxNoNcOut")
        Me.ComboBoxNoNcOut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNoNcOut.BackgroundImage = Nothing
        Me.ComboBoxNoNcOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNoNcOut.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNoNcOut.FormattingEnabled = True
        Me.ComboBoxNoNcOut.Items.AddRange(New Object() {resources.GetString("ComboBoxNoNcOut.Items"), resources.GetString("ComboBoxNoNcOut.Items1")})
        Me.ComboBoxNoNcOut.Name = "ComboBoxNoNcOut"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        '
        'GroupBoxThreshold
        '
        Me.GroupBoxThreshold.AccessibleDescription = Nothing
        Me.GroupBoxThreshold.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxThreshold, "GroupBoxThreshold")
        Me.GroupBoxThreshold.BackgroundImage = Nothing
        Me.GroupBoxThreshold.Controls.Add(Me.Threshold)
        Me.GroupBoxThreshold.Controls.Add(Me.Label47)
        Me.GroupBoxThreshold.Controls.Add(Me.TextBoxThreshold)
        Me.GroupBoxThreshold.Font = Nothing
        Me.GroupBoxThreshold.ForeColor = System.Drawing.Color.White
        Me.GroupBoxThreshold.Name = "GroupBoxThreshold"
        Me.GroupBoxThreshold.TabStop = False
        '
        'Threshold
        '
        Me.Threshold.AccessibleDescription = Nothing
        Me.Threshold.AccessibleName = Nothing
        resources.ApplyResources(Me.Threshold, "Threshold")
        Me.Threshold.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Threshold.DecimalPlaces = 2
        Me.Threshold.ForeColor = System.Drawing.Color.Black
        Me.Threshold.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.Threshold.Name = "Threshold"
        Me.Threshold.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        '
        'TextBoxThreshold
        '
        Me.TextBoxThreshold.AccessibleDescription = Nothing
        Me.TextBoxThreshold.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxThreshold, "TextBoxThreshold")
        Me.TextBoxThreshold.BackgroundImage = Nothing
        Me.TextBoxThreshold.Name = "TextBoxThreshold"
        '
        'Label62
        '
        Me.Label62.AccessibleDescription = Nothing
        Me.Label62.AccessibleName = Nothing
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'GroupBoxDigOutConf
        '
        Me.GroupBoxDigOutConf.AccessibleDescription = Nothing
        Me.GroupBoxDigOutConf.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxDigOutConf, "GroupBoxDigOutConf")
        Me.GroupBoxDigOutConf.BackgroundImage = Nothing
        Me.GroupBoxDigOutConf.Controls.Add(Me.ComboBoxOutMode)
        Me.GroupBoxDigOutConf.Controls.Add(Me.Label15)
        Me.GroupBoxDigOutConf.Font = Nothing
        Me.GroupBoxDigOutConf.ForeColor = System.Drawing.Color.White
        Me.GroupBoxDigOutConf.Name = "GroupBoxDigOutConf"
        Me.GroupBoxDigOutConf.TabStop = False
        '
        'ComboBoxOutMode
        '
        Me.ComboBoxOutMode.AccessibleDescription = Nothing
        Me.ComboBoxOutMode.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxOutMode, "ComboBoxOutMode")
        Me.ComboBoxOutMode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOutMode.BackgroundImage = Nothing
        Me.ComboBoxOutMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOutMode.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOutMode.FormattingEnabled = True
        Me.ComboBoxOutMode.Items.AddRange(New Object() {resources.GetString("ComboBoxOutMode.Items"), resources.GetString("ComboBoxOutMode.Items1"), resources.GetString("ComboBoxOutMode.Items2")})
        Me.ComboBoxOutMode.Name = "ComboBoxOutMode"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'ComboBoxInOutSelect
        '
        Me.ComboBoxInOutSelect.AccessibleDescription = Nothing
        Me.ComboBoxInOutSelect.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxInOutSelect, "ComboBoxInOutSelect")
        Me.ComboBoxInOutSelect.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxInOutSelect.BackgroundImage = Nothing
        Me.ComboBoxInOutSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInOutSelect.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxInOutSelect.FormattingEnabled = True
        Me.ComboBoxInOutSelect.Items.AddRange(New Object() {resources.GetString("ComboBoxInOutSelect.Items"), resources.GetString("ComboBoxInOutSelect.Items1")})
        Me.ComboBoxInOutSelect.Name = "ComboBoxInOutSelect"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'TabPage26
        '
        Me.TabPage26.AccessibleDescription = Nothing
        Me.TabPage26.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.Label95)
        Me.TabPage26.Controls.Add(Me.Picture1_SW1)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.Font = Nothing
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AccessibleDescription = Nothing
        Me.Label95.AccessibleName = Nothing
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Name = "Label95"
        '
        'Picture1_SW1
        '
        Me.Picture1_SW1.AccessibleDescription = Nothing
        Me.Picture1_SW1.AccessibleName = Nothing
        resources.ApplyResources(Me.Picture1_SW1, "Picture1_SW1")
        Me.Picture1_SW1.BackgroundImage = My.Resources.Resources.dip_switch_10_0000000000_new
        Me.Picture1_SW1.Font = Nothing
        Me.Picture1_SW1.ImageLocation = Nothing
        Me.Picture1_SW1.Name = "Picture1_SW1"
        Me.Picture1_SW1.TabStop = False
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
        Me.TabPage27.Controls.Add(Me.Label3)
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
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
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
        Me.TabPage33.Controls.Add(Me.PictureBoxStable)
        Me.TabPage33.Controls.Add(Me.PictureBoxNegative)
        Me.TabPage33.Controls.Add(Me.PictureBoxOverweight)
        Me.TabPage33.Controls.Add(Me.PictureBoxThreshold)
        Me.TabPage33.Controls.Add(Me.Label84)
        Me.TabPage33.Controls.Add(Me.Label83)
        Me.TabPage33.Controls.Add(Me.Label82)
        Me.TabPage33.Controls.Add(Me.Label81)
        Me.TabPage33.Controls.Add(Me.TextBoxFuncMode)
        Me.TabPage33.Controls.Add(Me.Label75)
        Me.TabPage33.Controls.Add(Me.Label2)
        Me.TabPage33.Controls.Add(Me.ButtonCellCalibration)
        Me.TabPage33.Controls.Add(Me.Label4)
        Me.TabPage33.Controls.Add(Me.GroupBoxContatori)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.Label151)
        Me.TabPage33.Controls.Add(Me.ButtonGetTareRAM)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Font = Nothing
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'PictureBoxStable
        '
        Me.PictureBoxStable.AccessibleDescription = Nothing
        Me.PictureBoxStable.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxStable, "PictureBoxStable")
        Me.PictureBoxStable.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxStable.Font = Nothing
        Me.PictureBoxStable.ImageLocation = Nothing
        Me.PictureBoxStable.Name = "PictureBoxStable"
        Me.PictureBoxStable.TabStop = False
        '
        'PictureBoxNegative
        '
        Me.PictureBoxNegative.AccessibleDescription = Nothing
        Me.PictureBoxNegative.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxNegative, "PictureBoxNegative")
        Me.PictureBoxNegative.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxNegative.Font = Nothing
        Me.PictureBoxNegative.ImageLocation = Nothing
        Me.PictureBoxNegative.Name = "PictureBoxNegative"
        Me.PictureBoxNegative.TabStop = False
        '
        'PictureBoxOverweight
        '
        Me.PictureBoxOverweight.AccessibleDescription = Nothing
        Me.PictureBoxOverweight.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxOverweight, "PictureBoxOverweight")
        Me.PictureBoxOverweight.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxOverweight.Font = Nothing
        Me.PictureBoxOverweight.ImageLocation = Nothing
        Me.PictureBoxOverweight.Name = "PictureBoxOverweight"
        Me.PictureBoxOverweight.TabStop = False
        '
        'PictureBoxThreshold
        '
        Me.PictureBoxThreshold.AccessibleDescription = Nothing
        Me.PictureBoxThreshold.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBoxThreshold, "PictureBoxThreshold")
        Me.PictureBoxThreshold.BackgroundImage = My.Resources.Resources.led_spento
        Me.PictureBoxThreshold.Font = Nothing
        Me.PictureBoxThreshold.ImageLocation = Nothing
        Me.PictureBoxThreshold.Name = "PictureBoxThreshold"
        Me.PictureBoxThreshold.TabStop = False
        '
        'Label84
        '
        Me.Label84.AccessibleDescription = Nothing
        Me.Label84.AccessibleName = Nothing
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Name = "Label84"
        '
        'Label83
        '
        Me.Label83.AccessibleDescription = Nothing
        Me.Label83.AccessibleName = Nothing
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
        '
        'Label82
        '
        Me.Label82.AccessibleDescription = Nothing
        Me.Label82.AccessibleName = Nothing
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        '
        'Label81
        '
        Me.Label81.AccessibleDescription = Nothing
        Me.Label81.AccessibleName = Nothing
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Name = "Label81"
        '
        'TextBoxFuncMode
        '
        Me.TextBoxFuncMode.AccessibleDescription = Nothing
        Me.TextBoxFuncMode.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxFuncMode, "TextBoxFuncMode")
        Me.TextBoxFuncMode.BackgroundImage = Nothing
        Me.TextBoxFuncMode.Name = "TextBoxFuncMode"
        '
        'Label75
        '
        Me.Label75.AccessibleDescription = Nothing
        Me.Label75.AccessibleName = Nothing
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'ButtonCellCalibration
        '
        Me.ButtonCellCalibration.AccessibleDescription = Nothing
        Me.ButtonCellCalibration.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonCellCalibration, "ButtonCellCalibration")
        Me.ButtonCellCalibration.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonCellCalibration.BackgroundImage = My.Resources.Resources.Cell_Calibration
        Me.ButtonCellCalibration.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCellCalibration.Font = Nothing
        Me.ButtonCellCalibration.Name = "ButtonCellCalibration"
        Me.ButtonCellCalibration.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'GroupBoxContatori
        '
        Me.GroupBoxContatori.AccessibleDescription = Nothing
        Me.GroupBoxContatori.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxContatori, "GroupBoxContatori")
        Me.GroupBoxContatori.BackgroundImage = Nothing
        Me.GroupBoxContatori.Controls.Add(Me.TextBoxInteger)
        Me.GroupBoxContatori.Controls.Add(Me.Label80)
        Me.GroupBoxContatori.Controls.Add(Me.Label144)
        Me.GroupBoxContatori.Controls.Add(Me.TextBoxNETWeight)
        Me.GroupBoxContatori.Controls.Add(Me.Label61)
        Me.GroupBoxContatori.Controls.Add(Me.TextBoxADCVAL)
        Me.GroupBoxContatori.Font = Nothing
        Me.GroupBoxContatori.ForeColor = System.Drawing.Color.White
        Me.GroupBoxContatori.Name = "GroupBoxContatori"
        Me.GroupBoxContatori.TabStop = False
        '
        'TextBoxInteger
        '
        Me.TextBoxInteger.AccessibleDescription = Nothing
        Me.TextBoxInteger.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxInteger, "TextBoxInteger")
        Me.TextBoxInteger.BackgroundImage = Nothing
        Me.TextBoxInteger.Name = "TextBoxInteger"
        '
        'Label80
        '
        Me.Label80.AccessibleDescription = Nothing
        Me.Label80.AccessibleName = Nothing
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Name = "Label80"
        '
        'Label144
        '
        Me.Label144.AccessibleDescription = Nothing
        Me.Label144.AccessibleName = Nothing
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Name = "Label144"
        '
        'TextBoxNETWeight
        '
        Me.TextBoxNETWeight.AccessibleDescription = Nothing
        Me.TextBoxNETWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxNETWeight, "TextBoxNETWeight")
        Me.TextBoxNETWeight.BackgroundImage = Nothing
        Me.TextBoxNETWeight.Name = "TextBoxNETWeight"
        '
        'Label61
        '
        Me.Label61.AccessibleDescription = Nothing
        Me.Label61.AccessibleName = Nothing
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'TextBoxADCVAL
        '
        Me.TextBoxADCVAL.AccessibleDescription = Nothing
        Me.TextBoxADCVAL.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxADCVAL, "TextBoxADCVAL")
        Me.TextBoxADCVAL.BackgroundImage = Nothing
        Me.TextBoxADCVAL.Name = "TextBoxADCVAL"
        '
        'Label113
        '
        Me.Label113.AccessibleDescription = Nothing
        Me.Label113.AccessibleName = Nothing
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        '
        'Label151
        '
        Me.Label151.AccessibleDescription = Nothing
        Me.Label151.AccessibleName = Nothing
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Name = "Label151"
        '
        'ButtonGetTareRAM
        '
        Me.ButtonGetTareRAM.AccessibleDescription = Nothing
        Me.ButtonGetTareRAM.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonGetTareRAM, "ButtonGetTareRAM")
        Me.ButtonGetTareRAM.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonGetTareRAM.BackgroundImage = My.Resources.Resources.tare
        Me.ButtonGetTareRAM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGetTareRAM.Font = Nothing
        Me.ButtonGetTareRAM.Name = "ButtonGetTareRAM"
        Me.ButtonGetTareRAM.UseVisualStyleBackColor = False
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
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage1.Controls.Add(Me.cmbModbusCom)
        Me.TabPage1.Controls.Add(Me.Label112)
        Me.TabPage1.Controls.Add(Me.Label111)
        Me.TabPage1.Controls.Add(Me.Label110)
        Me.TabPage1.Controls.Add(Me.Label109)
        Me.TabPage1.Controls.Add(Me.cmbModbusParity)
        Me.TabPage1.Controls.Add(Me.cmbModbusBaud)
        Me.TabPage1.Controls.Add(Me.numModbusAddr)
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmbModbusCom
        '
        Me.cmbModbusCom.AccessibleDescription = Nothing
        Me.cmbModbusCom.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbModbusCom, "cmbModbusCom")
        Me.cmbModbusCom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusCom.BackgroundImage = Nothing
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusCom.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Name = "cmbModbusCom"
        '
        'Label112
        '
        Me.Label112.AccessibleDescription = Nothing
        Me.Label112.AccessibleName = Nothing
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        '
        'Label111
        '
        Me.Label111.AccessibleDescription = Nothing
        Me.Label111.AccessibleName = Nothing
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        '
        'Label110
        '
        Me.Label110.AccessibleDescription = Nothing
        Me.Label110.AccessibleName = Nothing
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        '
        'Label109
        '
        Me.Label109.AccessibleDescription = Nothing
        Me.Label109.AccessibleName = Nothing
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        '
        'cmbModbusParity
        '
        Me.cmbModbusParity.AccessibleDescription = Nothing
        Me.cmbModbusParity.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbModbusParity, "cmbModbusParity")
        Me.cmbModbusParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusParity.BackgroundImage = Nothing
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusParity.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {resources.GetString("cmbModbusParity.Items"), resources.GetString("cmbModbusParity.Items1"), resources.GetString("cmbModbusParity.Items2")})
        Me.cmbModbusParity.Name = "cmbModbusParity"
        '
        'cmbModbusBaud
        '
        Me.cmbModbusBaud.AccessibleDescription = Nothing
        Me.cmbModbusBaud.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbModbusBaud, "cmbModbusBaud")
        Me.cmbModbusBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusBaud.BackgroundImage = Nothing
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {resources.GetString("cmbModbusBaud.Items"), resources.GetString("cmbModbusBaud.Items1"), resources.GetString("cmbModbusBaud.Items2"), resources.GetString("cmbModbusBaud.Items3"), resources.GetString("cmbModbusBaud.Items4"), resources.GetString("cmbModbusBaud.Items5"), resources.GetString("cmbModbusBaud.Items6")})
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        '
        'numModbusAddr
        '
        Me.numModbusAddr.AccessibleDescription = Nothing
        Me.numModbusAddr.AccessibleName = Nothing
        resources.ApplyResources(Me.numModbusAddr, "numModbusAddr")
        Me.numModbusAddr.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numModbusAddr.ForeColor = System.Drawing.Color.Black
        Me.numModbusAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddr.Name = "numModbusAddr"
        Me.numModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage7
        '
        Me.TabPage7.AccessibleDescription = Nothing
        Me.TabPage7.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage7.Controls.Add(Me.DratefenGroupBox15)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBox14)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBox13)
        Me.TabPage7.Controls.Add(Me.Label63)
        Me.TabPage7.Controls.Add(Me.Label133)
        Me.TabPage7.Controls.Add(Me.Label66)
        Me.TabPage7.Font = Nothing
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox15
        '
        Me.DratefenGroupBox15.AccessibleDescription = Nothing
        Me.DratefenGroupBox15.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox15, "DratefenGroupBox15")
        Me.DratefenGroupBox15.BackgroundImage = Nothing
        Me.DratefenGroupBox15.Controls.Add(Me.CANAddr)
        Me.DratefenGroupBox15.Controls.Add(Me.Label139)
        Me.DratefenGroupBox15.Controls.Add(Me.Label138)
        Me.DratefenGroupBox15.Controls.Add(Me.ComboBoxCANBaud)
        Me.DratefenGroupBox15.Font = Nothing
        Me.DratefenGroupBox15.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox15.Name = "DratefenGroupBox15"
        Me.DratefenGroupBox15.TabStop = False
        '
        'CANAddr
        '
        Me.CANAddr.AccessibleDescription = Nothing
        Me.CANAddr.AccessibleName = Nothing
        resources.ApplyResources(Me.CANAddr, "CANAddr")
        Me.CANAddr.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CANAddr.ForeColor = System.Drawing.Color.Black
        Me.CANAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.CANAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CANAddr.Name = "CANAddr"
        Me.CANAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label139
        '
        Me.Label139.AccessibleDescription = Nothing
        Me.Label139.AccessibleName = Nothing
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        '
        'Label138
        '
        Me.Label138.AccessibleDescription = Nothing
        Me.Label138.AccessibleName = Nothing
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        '
        'ComboBoxCANBaud
        '
        Me.ComboBoxCANBaud.AccessibleDescription = Nothing
        Me.ComboBoxCANBaud.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxCANBaud, "ComboBoxCANBaud")
        Me.ComboBoxCANBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxCANBaud.BackgroundImage = Nothing
        Me.ComboBoxCANBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCANBaud.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxCANBaud.FormattingEnabled = True
        Me.ComboBoxCANBaud.Items.AddRange(New Object() {resources.GetString("ComboBoxCANBaud.Items"), resources.GetString("ComboBoxCANBaud.Items1"), resources.GetString("ComboBoxCANBaud.Items2"), resources.GetString("ComboBoxCANBaud.Items3"), resources.GetString("ComboBoxCANBaud.Items4"), resources.GetString("ComboBoxCANBaud.Items5"), resources.GetString("ComboBoxCANBaud.Items6")})
        Me.ComboBoxCANBaud.Name = "ComboBoxCANBaud"
        '
        'DratefenGroupBox14
        '
        Me.DratefenGroupBox14.AccessibleDescription = Nothing
        Me.DratefenGroupBox14.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox14, "DratefenGroupBox14")
        Me.DratefenGroupBox14.BackgroundImage = Nothing
        Me.DratefenGroupBox14.Controls.Add(Me.TextBoxDPeso)
        Me.DratefenGroupBox14.Controls.Add(Me.Label56)
        Me.DratefenGroupBox14.Controls.Add(Me.DTime)
        Me.DratefenGroupBox14.Controls.Add(Me.Label54)
        Me.DratefenGroupBox14.Controls.Add(Me.DWeight)
        Me.DratefenGroupBox14.Controls.Add(Me.Label46)
        Me.DratefenGroupBox14.Font = Nothing
        Me.DratefenGroupBox14.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox14.Name = "DratefenGroupBox14"
        Me.DratefenGroupBox14.TabStop = False
        '
        'TextBoxDPeso
        '
        Me.TextBoxDPeso.AccessibleDescription = Nothing
        Me.TextBoxDPeso.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxDPeso, "TextBoxDPeso")
        Me.TextBoxDPeso.BackgroundImage = Nothing
        Me.TextBoxDPeso.Name = "TextBoxDPeso"
        '
        'Label56
        '
        Me.Label56.AccessibleDescription = Nothing
        Me.Label56.AccessibleName = Nothing
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'DTime
        '
        Me.DTime.AccessibleDescription = Nothing
        Me.DTime.AccessibleName = Nothing
        resources.ApplyResources(Me.DTime, "DTime")
        Me.DTime.BackColor = System.Drawing.Color.LightSkyBlue
        Me.DTime.ForeColor = System.Drawing.Color.Black
        Me.DTime.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DTime.Name = "DTime"
        Me.DTime.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label54
        '
        Me.Label54.AccessibleDescription = Nothing
        Me.Label54.AccessibleName = Nothing
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'DWeight
        '
        Me.DWeight.AccessibleDescription = Nothing
        Me.DWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.DWeight, "DWeight")
        Me.DWeight.BackColor = System.Drawing.Color.LightSkyBlue
        Me.DWeight.DecimalPlaces = 2
        Me.DWeight.ForeColor = System.Drawing.Color.Black
        Me.DWeight.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.DWeight.Name = "DWeight"
        Me.DWeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label46
        '
        Me.Label46.AccessibleDescription = Nothing
        Me.Label46.AccessibleName = Nothing
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'DratefenGroupBox13
        '
        Me.DratefenGroupBox13.AccessibleDescription = Nothing
        Me.DratefenGroupBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox13, "DratefenGroupBox13")
        Me.DratefenGroupBox13.BackgroundImage = Nothing
        Me.DratefenGroupBox13.Controls.Add(Me.TextBox0)
        Me.DratefenGroupBox13.Controls.Add(Me.TextBox30000)
        Me.DratefenGroupBox13.Controls.Add(Me.MinShortWeight)
        Me.DratefenGroupBox13.Controls.Add(Me.Label41)
        Me.DratefenGroupBox13.Controls.Add(Me.MaxShortWeight)
        Me.DratefenGroupBox13.Controls.Add(Me.Label40)
        Me.DratefenGroupBox13.Font = Nothing
        Me.DratefenGroupBox13.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox13.Name = "DratefenGroupBox13"
        Me.DratefenGroupBox13.TabStop = False
        '
        'TextBox0
        '
        Me.TextBox0.AccessibleDescription = Nothing
        Me.TextBox0.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox0, "TextBox0")
        Me.TextBox0.BackgroundImage = Nothing
        Me.TextBox0.Name = "TextBox0"
        '
        'TextBox30000
        '
        Me.TextBox30000.AccessibleDescription = Nothing
        Me.TextBox30000.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox30000, "TextBox30000")
        Me.TextBox30000.BackgroundImage = Nothing
        Me.TextBox30000.Name = "TextBox30000"
        '
        'MinShortWeight
        '
        Me.MinShortWeight.AccessibleDescription = Nothing
        Me.MinShortWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.MinShortWeight, "MinShortWeight")
        Me.MinShortWeight.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MinShortWeight.DecimalPlaces = 2
        Me.MinShortWeight.ForeColor = System.Drawing.Color.Black
        Me.MinShortWeight.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.MinShortWeight.Name = "MinShortWeight"
        Me.MinShortWeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.AccessibleDescription = Nothing
        Me.Label41.AccessibleName = Nothing
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.White
    End Sub

End Class
