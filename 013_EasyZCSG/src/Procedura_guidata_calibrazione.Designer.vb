Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.Label41.Name = "Label41"
        Me.MaxShortWeight.AccessibleDescription = Nothing
        Me.MaxShortWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.MaxShortWeight, "MaxShortWeight")
        Me.MaxShortWeight.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MaxShortWeight.DecimalPlaces = 2
        Me.MaxShortWeight.ForeColor = System.Drawing.Color.Black
        Me.MaxShortWeight.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.MaxShortWeight.Name = "MaxShortWeight"
        Me.MaxShortWeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label40.AccessibleDescription = Nothing
        Me.Label40.AccessibleName = Nothing
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        Me.Label63.AccessibleDescription = Nothing
        Me.Label63.AccessibleName = Nothing
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        Me.Label133.AccessibleDescription = Nothing
        Me.Label133.AccessibleName = Nothing
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        Me.Label66.AccessibleDescription = Nothing
        Me.Label66.AccessibleName = Nothing
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        Me.TabPage5.AccessibleDescription = Nothing
        Me.TabPage5.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox9)
        Me.TabPage5.Controls.Add(Me.ProgressBarWithout)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox8)
        Me.TabPage5.Controls.Add(Me.LabelTitolo2)
        Me.TabPage5.Controls.Add(Me.LabelTitolo)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox5)
        Me.TabPage5.Font = Nothing
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.DratefenGroupBox9.AccessibleDescription = Nothing
        Me.DratefenGroupBox9.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox9, "DratefenGroupBox9")
        Me.DratefenGroupBox9.BackgroundImage = Nothing
        Me.DratefenGroupBox9.Controls.Add(Me.Label92)
        Me.DratefenGroupBox9.Controls.Add(Me.ButtonGetTareFLASHUNKNOWN)
        Me.DratefenGroupBox9.Font = Nothing
        Me.DratefenGroupBox9.Name = "DratefenGroupBox9"
        Me.DratefenGroupBox9.TabStop = False
        Me.Label92.AccessibleDescription = Nothing
        Me.Label92.AccessibleName = Nothing
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        Me.ButtonGetTareFLASHUNKNOWN.AccessibleDescription = Nothing
        Me.ButtonGetTareFLASHUNKNOWN.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonGetTareFLASHUNKNOWN, "ButtonGetTareFLASHUNKNOWN")
        Me.ButtonGetTareFLASHUNKNOWN.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonGetTareFLASHUNKNOWN.BackgroundImage = Nothing
        Me.ButtonGetTareFLASHUNKNOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGetTareFLASHUNKNOWN.Font = Nothing
        Me.ButtonGetTareFLASHUNKNOWN.Image = My.Resources.Resources.Cell_Calibration_little
        Me.ButtonGetTareFLASHUNKNOWN.Name = "ButtonGetTareFLASHUNKNOWN"
        Me.ButtonGetTareFLASHUNKNOWN.UseVisualStyleBackColor = False
        Me.ProgressBarWithout.AccessibleDescription = Nothing
        Me.ProgressBarWithout.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBarWithout, "ProgressBarWithout")
        Me.ProgressBarWithout.BackgroundImage = Nothing
        Me.ProgressBarWithout.Font = Nothing
        Me.ProgressBarWithout.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ProgressBarWithout.Name = "ProgressBarWithout"
        Me.ProgressBarWithout.Value = 50
        Me.DratefenGroupBox8.AccessibleDescription = Nothing
        Me.DratefenGroupBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox8, "DratefenGroupBox8")
        Me.DratefenGroupBox8.BackgroundImage = Nothing
        Me.DratefenGroupBox8.Controls.Add(Me.Label78)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxNetWithout)
        Me.DratefenGroupBox8.Controls.Add(Me.Label79)
        Me.DratefenGroupBox8.Controls.Add(Me.TextBoxADCVALWithout)
        Me.DratefenGroupBox8.Font = Nothing
        Me.DratefenGroupBox8.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox8.Name = "DratefenGroupBox8"
        Me.DratefenGroupBox8.TabStop = False
        Me.Label78.AccessibleDescription = Nothing
        Me.Label78.AccessibleName = Nothing
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        Me.TextBoxNetWithout.AccessibleDescription = Nothing
        Me.TextBoxNetWithout.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxNetWithout, "TextBoxNetWithout")
        Me.TextBoxNetWithout.BackgroundImage = Nothing
        Me.TextBoxNetWithout.Name = "TextBoxNetWithout"
        Me.Label79.AccessibleDescription = Nothing
        Me.Label79.AccessibleName = Nothing
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        Me.TextBoxADCVALWithout.AccessibleDescription = Nothing
        Me.TextBoxADCVALWithout.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxADCVALWithout, "TextBoxADCVALWithout")
        Me.TextBoxADCVALWithout.BackgroundImage = Nothing
        Me.TextBoxADCVALWithout.Name = "TextBoxADCVALWithout"
        Me.LabelTitolo2.AccessibleDescription = Nothing
        Me.LabelTitolo2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelTitolo2, "LabelTitolo2")
        Me.LabelTitolo2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitolo2.ForeColor = System.Drawing.Color.White
        Me.LabelTitolo2.Name = "LabelTitolo2"
        Me.LabelTitolo.AccessibleDescription = Nothing
        Me.LabelTitolo.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelTitolo, "LabelTitolo")
        Me.LabelTitolo.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitolo.ForeColor = System.Drawing.Color.White
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.DratefenGroupBox5.AccessibleDescription = Nothing
        Me.DratefenGroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox5, "DratefenGroupBox5")
        Me.DratefenGroupBox5.BackgroundImage = Nothing
        Me.DratefenGroupBox5.Controls.Add(Me.DratefenGroupBox17)
        Me.DratefenGroupBox5.Font = Nothing
        Me.DratefenGroupBox5.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox5.Name = "DratefenGroupBox5"
        Me.DratefenGroupBox5.TabStop = False
        Me.DratefenGroupBox17.AccessibleDescription = Nothing
        Me.DratefenGroupBox17.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox17, "DratefenGroupBox17")
        Me.DratefenGroupBox17.BackgroundImage = Nothing
        Me.DratefenGroupBox17.Controls.Add(Me.Label98)
        Me.DratefenGroupBox17.Controls.Add(Me.ButtonEndCalWithout)
        Me.DratefenGroupBox17.Font = Nothing
        Me.DratefenGroupBox17.Name = "DratefenGroupBox17"
        Me.DratefenGroupBox17.TabStop = False
        Me.Label98.AccessibleDescription = Nothing
        Me.Label98.AccessibleName = Nothing
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        Me.ButtonEndCalWithout.AccessibleDescription = Nothing
        Me.ButtonEndCalWithout.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonEndCalWithout, "ButtonEndCalWithout")
        Me.ButtonEndCalWithout.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonEndCalWithout.BackgroundImage = My.Resources.Resources.ok_trasp
        Me.ButtonEndCalWithout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEndCalWithout.Font = Nothing
        Me.ButtonEndCalWithout.Name = "ButtonEndCalWithout"
        Me.ButtonEndCalWithout.UseVisualStyleBackColor = False
        Me.TabPage6.AccessibleDescription = Nothing
        Me.TabPage6.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage6.Controls.Add(Me.ProgressBarWith)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox7)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox1)
        Me.TabPage6.Controls.Add(Me.Label72)
        Me.TabPage6.Controls.Add(Me.Label73)
        Me.TabPage6.Controls.Add(Me.DratefenGroupBox6)
        Me.TabPage6.Font = Nothing
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.ProgressBarWith.AccessibleDescription = Nothing
        Me.ProgressBarWith.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgressBarWith, "ProgressBarWith")
        Me.ProgressBarWith.BackgroundImage = Nothing
        Me.ProgressBarWith.Font = Nothing
        Me.ProgressBarWith.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ProgressBarWith.Name = "ProgressBarWith"
        Me.ProgressBarWith.Value = 50
        Me.DratefenGroupBox7.AccessibleDescription = Nothing
        Me.DratefenGroupBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox7, "DratefenGroupBox7")
        Me.DratefenGroupBox7.BackgroundImage = Nothing
        Me.DratefenGroupBox7.Controls.Add(Me.Label76)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxNETWEIGHTwith)
        Me.DratefenGroupBox7.Controls.Add(Me.Label77)
        Me.DratefenGroupBox7.Controls.Add(Me.TextBoxADCVALWith)
        Me.DratefenGroupBox7.Font = Nothing
        Me.DratefenGroupBox7.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox7.Name = "DratefenGroupBox7"
        Me.DratefenGroupBox7.TabStop = False
        Me.Label76.AccessibleDescription = Nothing
        Me.Label76.AccessibleName = Nothing
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        Me.TextBoxNETWEIGHTwith.AccessibleDescription = Nothing
        Me.TextBoxNETWEIGHTwith.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxNETWEIGHTwith, "TextBoxNETWEIGHTwith")
        Me.TextBoxNETWEIGHTwith.BackgroundImage = Nothing
        Me.TextBoxNETWEIGHTwith.Name = "TextBoxNETWEIGHTwith"
        Me.Label77.AccessibleDescription = Nothing
        Me.Label77.AccessibleName = Nothing
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        Me.TextBoxADCVALWith.AccessibleDescription = Nothing
        Me.TextBoxADCVALWith.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxADCVALWith, "TextBoxADCVALWith")
        Me.TextBoxADCVALWith.BackgroundImage = Nothing
        Me.TextBoxADCVALWith.Name = "TextBoxADCVALWith"
        Me.DratefenGroupBox1.AccessibleDescription = Nothing
        Me.DratefenGroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox1, "DratefenGroupBox1")
        Me.DratefenGroupBox1.BackgroundImage = Nothing
        Me.DratefenGroupBox1.Controls.Add(Me.Label96)
        Me.DratefenGroupBox1.Controls.Add(Me.Label68)
        Me.DratefenGroupBox1.Controls.Add(Me.NumericUpDownKnownWeight)
        Me.DratefenGroupBox1.Controls.Add(Me.Label69)
        Me.DratefenGroupBox1.Controls.Add(Me.ButtonSetKnown)
        Me.DratefenGroupBox1.Font = Nothing
        Me.DratefenGroupBox1.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox1.Name = "DratefenGroupBox1"
        Me.DratefenGroupBox1.TabStop = False
        Me.Label96.AccessibleDescription = Nothing
        Me.Label96.AccessibleName = Nothing
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Name = "Label96"
        Me.Label68.AccessibleDescription = Nothing
        Me.Label68.AccessibleName = Nothing
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        Me.NumericUpDownKnownWeight.AccessibleDescription = Nothing
        Me.NumericUpDownKnownWeight.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownKnownWeight, "NumericUpDownKnownWeight")
        Me.NumericUpDownKnownWeight.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownKnownWeight.DecimalPlaces = 2
        Me.NumericUpDownKnownWeight.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownKnownWeight.Maximum = New Decimal(New Integer() {0, 1, 0, 0})
        Me.NumericUpDownKnownWeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKnownWeight.Name = "NumericUpDownKnownWeight"
        Me.NumericUpDownKnownWeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label69.AccessibleDescription = Nothing
        Me.Label69.AccessibleName = Nothing
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        Me.ButtonSetKnown.AccessibleDescription = Nothing
        Me.ButtonSetKnown.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonSetKnown, "ButtonSetKnown")
        Me.ButtonSetKnown.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonSetKnown.BackgroundImage = My.Resources.Resources.poids_med1
        Me.ButtonSetKnown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSetKnown.Font = Nothing
        Me.ButtonSetKnown.Name = "ButtonSetKnown"
        Me.ButtonSetKnown.UseVisualStyleBackColor = False
        Me.Label72.AccessibleDescription = Nothing
        Me.Label72.AccessibleName = Nothing
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        Me.Label73.AccessibleDescription = Nothing
        Me.Label73.AccessibleName = Nothing
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        Me.DratefenGroupBox6.AccessibleDescription = Nothing
        Me.DratefenGroupBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox6, "DratefenGroupBox6")
        Me.DratefenGroupBox6.BackgroundImage = Nothing
        Me.DratefenGroupBox6.Controls.Add(Me.DratefenGroupBox2)
        Me.DratefenGroupBox6.Controls.Add(Me.DratefenGroupBox3)
        Me.DratefenGroupBox6.Controls.Add(Me.DratefenGroupBox4)
        Me.DratefenGroupBox6.Font = Nothing
        Me.DratefenGroupBox6.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox6.Name = "DratefenGroupBox6"
        Me.DratefenGroupBox6.TabStop = False
        Me.DratefenGroupBox2.AccessibleDescription = Nothing
        Me.DratefenGroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox2, "DratefenGroupBox2")
        Me.DratefenGroupBox2.BackgroundImage = Nothing
        Me.DratefenGroupBox2.Controls.Add(Me.ButtonGetTareKnown)
        Me.DratefenGroupBox2.Controls.Add(Me.Label70)
        Me.DratefenGroupBox2.Font = Nothing
        Me.DratefenGroupBox2.Name = "DratefenGroupBox2"
        Me.DratefenGroupBox2.TabStop = False
        Me.ButtonGetTareKnown.AccessibleDescription = Nothing
        Me.ButtonGetTareKnown.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonGetTareKnown, "ButtonGetTareKnown")
        Me.ButtonGetTareKnown.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonGetTareKnown.BackgroundImage = My.Resources.Resources.tare
        Me.ButtonGetTareKnown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGetTareKnown.Font = Nothing
        Me.ButtonGetTareKnown.Name = "ButtonGetTareKnown"
        Me.ButtonGetTareKnown.UseVisualStyleBackColor = False
        Me.Label70.AccessibleDescription = Nothing
        Me.Label70.AccessibleName = Nothing
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        Me.DratefenGroupBox3.AccessibleDescription = Nothing
        Me.DratefenGroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox3, "DratefenGroupBox3")
        Me.DratefenGroupBox3.BackgroundImage = Nothing
        Me.DratefenGroupBox3.Controls.Add(Me.ButtonGetKnown)
        Me.DratefenGroupBox3.Controls.Add(Me.Label71)
        Me.DratefenGroupBox3.Font = Nothing
        Me.DratefenGroupBox3.Name = "DratefenGroupBox3"
        Me.DratefenGroupBox3.TabStop = False
        Me.ButtonGetKnown.AccessibleDescription = Nothing
        Me.ButtonGetKnown.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonGetKnown, "ButtonGetKnown")
        Me.ButtonGetKnown.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonGetKnown.BackgroundImage = My.Resources.Resources.full_scale
        Me.ButtonGetKnown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGetKnown.Font = Nothing
        Me.ButtonGetKnown.Name = "ButtonGetKnown"
        Me.ButtonGetKnown.UseVisualStyleBackColor = False
        Me.Label71.AccessibleDescription = Nothing
        Me.Label71.AccessibleName = Nothing
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        Me.DratefenGroupBox4.AccessibleDescription = Nothing
        Me.DratefenGroupBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox4, "DratefenGroupBox4")
        Me.DratefenGroupBox4.BackgroundImage = Nothing
        Me.DratefenGroupBox4.Controls.Add(Me.Label74)
        Me.DratefenGroupBox4.Controls.Add(Me.ButtonEndCalWith)
        Me.DratefenGroupBox4.Font = Nothing
        Me.DratefenGroupBox4.Name = "DratefenGroupBox4"
        Me.DratefenGroupBox4.TabStop = False
        Me.Label74.AccessibleDescription = Nothing
        Me.Label74.AccessibleName = Nothing
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Name = "Label74"
        Me.ButtonEndCalWith.AccessibleDescription = Nothing
        Me.ButtonEndCalWith.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonEndCalWith, "ButtonEndCalWith")
        Me.ButtonEndCalWith.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonEndCalWith.BackgroundImage = My.Resources.Resources.ok_trasp
        Me.ButtonEndCalWith.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEndCalWith.Font = Nothing
        Me.ButtonEndCalWith.Name = "ButtonEndCalWith"
        Me.ButtonEndCalWith.UseVisualStyleBackColor = False
        Me.TabPage8.AccessibleDescription = Nothing
        Me.TabPage8.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage8.Controls.Add(Me.Label87)
        Me.TabPage8.Controls.Add(Me.pBar1)
        Me.TabPage8.Controls.Add(Me.Label86)
        Me.TabPage8.Controls.Add(Me.Label43)
        Me.TabPage8.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage8.Controls.Add(Me.Label93)
        Me.TabPage8.Controls.Add(Me.Label90)
        Me.TabPage8.Controls.Add(Me.Label91)
        Me.TabPage8.Controls.Add(Me.ButtonSendConfigurationAndCell)
        Me.TabPage8.Font = Nothing
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.Label87.AccessibleDescription = Nothing
        Me.Label87.AccessibleName = Nothing
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Name = "Label87"
        Me.pBar1.AccessibleDescription = Nothing
        Me.pBar1.AccessibleName = Nothing
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBar1.BackgroundImage = Nothing
        Me.pBar1.Font = Nothing
        Me.pBar1.ForeColor = System.Drawing.Color.Transparent
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        Me.Label86.AccessibleDescription = Nothing
        Me.Label86.AccessibleName = Nothing
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        Me.Label43.AccessibleDescription = Nothing
        Me.Label43.AccessibleName = Nothing
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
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
        Me.Label93.AccessibleDescription = Nothing
        Me.Label93.AccessibleName = Nothing
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Name = "Label93"
        Me.Label90.AccessibleDescription = Nothing
        Me.Label90.AccessibleName = Nothing
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Name = "Label90"
        Me.Label91.AccessibleDescription = Nothing
        Me.Label91.AccessibleName = Nothing
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        Me.ButtonSendConfigurationAndCell.AccessibleDescription = Nothing
        Me.ButtonSendConfigurationAndCell.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonSendConfigurationAndCell, "ButtonSendConfigurationAndCell")
        Me.ButtonSendConfigurationAndCell.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonSendConfigurationAndCell.BackgroundImage = My.Resources.Resources.Cell_Calibration
        Me.ButtonSendConfigurationAndCell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSendConfigurationAndCell.Font = Nothing
        Me.ButtonSendConfigurationAndCell.Name = "ButtonSendConfigurationAndCell"
        Me.ButtonSendConfigurationAndCell.UseVisualStyleBackColor = False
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
        Me.TextBox5.AccessibleDescription = Nothing
        Me.TextBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.BackgroundImage = Nothing
        Me.TextBox5.Font = Nothing
        Me.TextBox5.Name = "TextBox5"
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        Me.TextBox6.AccessibleDescription = Nothing
        Me.TextBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.BackgroundImage = Nothing
        Me.TextBox6.Font = Nothing
        Me.TextBox6.Name = "TextBox6"
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button4.AccessibleDescription = Nothing
        Me.Button4.AccessibleName = Nothing
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.BackgroundImage = Nothing
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button5.AccessibleDescription = Nothing
        Me.Button5.AccessibleName = Nothing
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.BackgroundImage = Nothing
        Me.Button5.Font = Nothing
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        Me.TextBox7.AccessibleDescription = Nothing
        Me.TextBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.BackgroundImage = Nothing
        Me.TextBox7.Font = Nothing
        Me.TextBox7.Name = "TextBox7"
        Me.Button6.AccessibleDescription = Nothing
        Me.Button6.AccessibleName = Nothing
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.BackgroundImage = Nothing
        Me.Button6.Font = Nothing
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button7.AccessibleDescription = Nothing
        Me.Button7.AccessibleName = Nothing
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.BackgroundImage = Nothing
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        Me.NumericUpDown5.AccessibleDescription = Nothing
        Me.NumericUpDown5.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Font = Nothing
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        Me.ComboBox13.AccessibleDescription = Nothing
        Me.ComboBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.BackgroundImage = Nothing
        Me.ComboBox13.Font = Nothing
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        Me.ComboBox13.Name = "ComboBox13"
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        Me.ComboBox14.AccessibleDescription = Nothing
        Me.ComboBox14.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.BackgroundImage = Nothing
        Me.ComboBox14.Font = Nothing
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1"), resources.GetString("ComboBox14.Items2"), resources.GetString("ComboBox14.Items3"), resources.GetString("ComboBox14.Items4"), resources.GetString("ComboBox14.Items5"), resources.GetString("ComboBox14.Items6"), resources.GetString("ComboBox14.Items7"), resources.GetString("ComboBox14.Items8")})
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox15.AccessibleDescription = Nothing
        Me.ComboBox15.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.BackgroundImage = Nothing
        Me.ComboBox15.Font = Nothing
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Name = "ComboBox15"
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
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
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        Me.ComboBox16.AccessibleDescription = Nothing
        Me.ComboBox16.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.BackgroundImage = Nothing
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9"), resources.GetString("ComboBox16.Items10"), resources.GetString("ComboBox16.Items11"), resources.GetString("ComboBox16.Items12"), resources.GetString("ComboBox16.Items13")})
        Me.ComboBox16.Name = "ComboBox16"
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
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
        Me.RichTextBox38.AccessibleDescription = Nothing
        Me.RichTextBox38.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox38, "RichTextBox38")
        Me.RichTextBox38.BackgroundImage = Nothing
        Me.RichTextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox38.Name = "RichTextBox38"
        Me.NumericUpDown6.AccessibleDescription = Nothing
        Me.NumericUpDown6.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        Me.NumericUpDown7.AccessibleDescription = Nothing
        Me.NumericUpDown7.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.PictureBox5.AccessibleDescription = Nothing
        Me.PictureBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.BackgroundImage = Nothing
        Me.PictureBox5.Font = Nothing
        Me.PictureBox5.ImageLocation = Nothing
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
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
        Me.RichTextBox39.AccessibleDescription = Nothing
        Me.RichTextBox39.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox39, "RichTextBox39")
        Me.RichTextBox39.BackgroundImage = Nothing
        Me.RichTextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox39.Name = "RichTextBox39"
        Me.NumericUpDown8.AccessibleDescription = Nothing
        Me.NumericUpDown8.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown8.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        Me.NumericUpDown9.AccessibleDescription = Nothing
        Me.NumericUpDown9.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.PictureBox6.AccessibleDescription = Nothing
        Me.PictureBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.BackgroundImage = Nothing
        Me.PictureBox6.Font = Nothing
        Me.PictureBox6.ImageLocation = Nothing
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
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
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        Me.GroupBox19.AccessibleDescription = Nothing
        Me.GroupBox19.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.BackgroundImage = Nothing
        Me.GroupBox19.Controls.Add(Me.TextBox8)
        Me.GroupBox19.Controls.Add(Me.PictureBox7)
        Me.GroupBox19.Controls.Add(Me.RichTextBox40)
        Me.GroupBox19.Controls.Add(Me.RichTextBox41)
        Me.GroupBox19.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox19.Font = Nothing
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        Me.TextBox8.AccessibleDescription = Nothing
        Me.TextBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox8.BackgroundImage = Nothing
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.ForeColor = System.Drawing.Color.Red
        Me.TextBox8.Name = "TextBox8"
        Me.PictureBox7.AccessibleDescription = Nothing
        Me.PictureBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.BackgroundImage = Nothing
        Me.PictureBox7.Font = Nothing
        Me.PictureBox7.ImageLocation = Nothing
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        Me.RichTextBox40.AccessibleDescription = Nothing
        Me.RichTextBox40.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox40, "RichTextBox40")
        Me.RichTextBox40.BackgroundImage = Nothing
        Me.RichTextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox40.Name = "RichTextBox40"
        Me.RichTextBox41.AccessibleDescription = Nothing
        Me.RichTextBox41.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox41, "RichTextBox41")
        Me.RichTextBox41.BackgroundImage = Nothing
        Me.RichTextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox41.Name = "RichTextBox41"
        Me.NumericUpDown10.AccessibleDescription = Nothing
        Me.NumericUpDown10.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.TabPage17.AccessibleDescription = Nothing
        Me.TabPage17.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.BackgroundImage = Nothing
        Me.TabPage17.Controls.Add(Me.RichTextBox42)
        Me.TabPage17.Controls.Add(Me.RichTextBox43)
        Me.TabPage17.Controls.Add(Me.RichTextBox44)
        Me.TabPage17.Controls.Add(Me.TrackBar1)
        Me.TabPage17.Controls.Add(Me.RichTextBox45)
        Me.TabPage17.Controls.Add(Me.ComboBox17)
        Me.TabPage17.Controls.Add(Me.Label31)
        Me.TabPage17.Font = Nothing
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        Me.RichTextBox42.AccessibleDescription = Nothing
        Me.RichTextBox42.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox42, "RichTextBox42")
        Me.RichTextBox42.BackgroundImage = Nothing
        Me.RichTextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox42.Name = "RichTextBox42"
        Me.RichTextBox43.AccessibleDescription = Nothing
        Me.RichTextBox43.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox43, "RichTextBox43")
        Me.RichTextBox43.BackgroundImage = Nothing
        Me.RichTextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox43.Name = "RichTextBox43"
        Me.RichTextBox44.AccessibleDescription = Nothing
        Me.RichTextBox44.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox44, "RichTextBox44")
        Me.RichTextBox44.BackgroundImage = Nothing
        Me.RichTextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox44.Name = "RichTextBox44"
        Me.TrackBar1.AccessibleDescription = Nothing
        Me.TrackBar1.AccessibleName = Nothing
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.BackColor = System.Drawing.Color.Red
        Me.TrackBar1.BackgroundImage = Nothing
        Me.TrackBar1.Font = Nothing
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Value = 10
        Me.RichTextBox45.AccessibleDescription = Nothing
        Me.RichTextBox45.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox45, "RichTextBox45")
        Me.RichTextBox45.BackgroundImage = Nothing
        Me.RichTextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox45.Name = "RichTextBox45"
        Me.ComboBox17.AccessibleDescription = Nothing
        Me.ComboBox17.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.BackgroundImage = Nothing
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        Me.ComboBox17.Name = "ComboBox17"
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        Me.TabPage18.AccessibleDescription = Nothing
        Me.TabPage18.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.BackgroundImage = Nothing
        Me.TabPage18.Controls.Add(Me.GroupBox20)
        Me.TabPage18.Controls.Add(Me.GroupBox21)
        Me.TabPage18.Controls.Add(Me.RichTextBox49)
        Me.TabPage18.Font = Nothing
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        Me.GroupBox20.AccessibleDescription = Nothing
        Me.GroupBox20.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.BackgroundImage = Nothing
        Me.GroupBox20.Controls.Add(Me.RichTextBox46)
        Me.GroupBox20.Controls.Add(Me.ComboBox18)
        Me.GroupBox20.Font = Nothing
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        Me.RichTextBox46.AccessibleDescription = Nothing
        Me.RichTextBox46.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox46, "RichTextBox46")
        Me.RichTextBox46.BackgroundImage = Nothing
        Me.RichTextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox46.Name = "RichTextBox46"
        Me.ComboBox18.AccessibleDescription = Nothing
        Me.ComboBox18.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.BackgroundImage = Nothing
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1")})
        Me.ComboBox18.Name = "ComboBox18"
        Me.GroupBox21.AccessibleDescription = Nothing
        Me.GroupBox21.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.BackgroundImage = Nothing
        Me.GroupBox21.Controls.Add(Me.ComboBox19)
        Me.GroupBox21.Controls.Add(Me.RichTextBox47)
        Me.GroupBox21.Controls.Add(Me.TextBox9)
        Me.GroupBox21.Controls.Add(Me.PictureBox8)
        Me.GroupBox21.Controls.Add(Me.RichTextBox48)
        Me.GroupBox21.Font = Nothing
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        Me.ComboBox19.AccessibleDescription = Nothing
        Me.ComboBox19.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.BackgroundImage = Nothing
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1")})
        Me.ComboBox19.Name = "ComboBox19"
        Me.RichTextBox47.AccessibleDescription = Nothing
        Me.RichTextBox47.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox47, "RichTextBox47")
        Me.RichTextBox47.BackgroundImage = Nothing
        Me.RichTextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox47.Name = "RichTextBox47"
        Me.TextBox9.AccessibleDescription = Nothing
        Me.TextBox9.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox9.BackgroundImage = Nothing
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.ForeColor = System.Drawing.Color.Red
        Me.TextBox9.Name = "TextBox9"
        Me.PictureBox8.AccessibleDescription = Nothing
        Me.PictureBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.BackgroundImage = Nothing
        Me.PictureBox8.Font = Nothing
        Me.PictureBox8.ImageLocation = Nothing
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        Me.RichTextBox48.AccessibleDescription = Nothing
        Me.RichTextBox48.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox48, "RichTextBox48")
        Me.RichTextBox48.BackgroundImage = Nothing
        Me.RichTextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox48.Name = "RichTextBox48"
        Me.RichTextBox49.AccessibleDescription = Nothing
        Me.RichTextBox49.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox49, "RichTextBox49")
        Me.RichTextBox49.BackgroundImage = Nothing
        Me.RichTextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox49.Name = "RichTextBox49"
        Me.TabPage19.AccessibleDescription = Nothing
        Me.TabPage19.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.BackgroundImage = Nothing
        Me.TabPage19.Controls.Add(Me.GroupBox22)
        Me.TabPage19.Controls.Add(Me.RichTextBox51)
        Me.TabPage19.Font = Nothing
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        Me.GroupBox22.AccessibleDescription = Nothing
        Me.GroupBox22.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.BackgroundImage = Nothing
        Me.GroupBox22.Controls.Add(Me.ComboBox20)
        Me.GroupBox22.Controls.Add(Me.RichTextBox50)
        Me.GroupBox22.Font = Nothing
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        Me.ComboBox20.AccessibleDescription = Nothing
        Me.ComboBox20.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.BackgroundImage = Nothing
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1")})
        Me.ComboBox20.Name = "ComboBox20"
        Me.RichTextBox50.AccessibleDescription = Nothing
        Me.RichTextBox50.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox50, "RichTextBox50")
        Me.RichTextBox50.BackgroundImage = Nothing
        Me.RichTextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox50.Name = "RichTextBox50"
        Me.RichTextBox51.AccessibleDescription = Nothing
        Me.RichTextBox51.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox51, "RichTextBox51")
        Me.RichTextBox51.BackgroundImage = Nothing
        Me.RichTextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox51.Name = "RichTextBox51"
        Me.TabPage20.AccessibleDescription = Nothing
        Me.TabPage20.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.BackgroundImage = Nothing
        Me.TabPage20.Controls.Add(Me.GroupBox23)
        Me.TabPage20.Controls.Add(Me.RichTextBox54)
        Me.TabPage20.Controls.Add(Me.GroupBox24)
        Me.TabPage20.Font = Nothing
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        Me.GroupBox23.AccessibleDescription = Nothing
        Me.GroupBox23.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.BackgroundImage = Nothing
        Me.GroupBox23.Controls.Add(Me.RichTextBox52)
        Me.GroupBox23.Controls.Add(Me.ComboBox21)
        Me.GroupBox23.Controls.Add(Me.RichTextBox53)
        Me.GroupBox23.Font = Nothing
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        Me.RichTextBox52.AccessibleDescription = Nothing
        Me.RichTextBox52.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox52, "RichTextBox52")
        Me.RichTextBox52.BackgroundImage = Nothing
        Me.RichTextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox52.Name = "RichTextBox52"
        Me.ComboBox21.AccessibleDescription = Nothing
        Me.ComboBox21.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.BackgroundImage = Nothing
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1")})
        Me.ComboBox21.Name = "ComboBox21"
        Me.RichTextBox53.AccessibleDescription = Nothing
    End Sub
End Class
