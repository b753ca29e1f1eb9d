namespace Easy_AlriVan
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        void InitializeComponentPart7()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            this.groupBox23.Name = "groupBox23";
            this.groupBox23.TabStop = false;
            this.NumBoxAnIn1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumBoxAnIn1.DecimalPlaces = 3;
            resources.ApplyResources(this.NumBoxAnIn1, "NumBoxAnIn1");
            this.NumBoxAnIn1.ForeColor = System.Drawing.Color.Black;
            this.NumBoxAnIn1.Maximum = new decimal(new int[] {
    32767,
    0,
    0,
    0});
            this.NumBoxAnIn1.Minimum = new decimal(new int[] {
    32767,
    0,
    0,
    -2147483648});
            this.NumBoxAnIn1.Name = "NumBoxAnIn1";
            this.NumBoxAnIn1.ReadOnly = true;
            this.NumBoxAnIn1Tecnica.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumBoxAnIn1Tecnica.DecimalPlaces = 3;
            resources.ApplyResources(this.NumBoxAnIn1Tecnica, "NumBoxAnIn1Tecnica");
            this.NumBoxAnIn1Tecnica.ForeColor = System.Drawing.Color.Black;
            this.NumBoxAnIn1Tecnica.Maximum = new decimal(new int[] {
    32767,
    0,
    0,
    0});
            this.NumBoxAnIn1Tecnica.Minimum = new decimal(new int[] {
    32767,
    0,
    0,
    -2147483648});
            this.NumBoxAnIn1Tecnica.Name = "NumBoxAnIn1Tecnica";
            this.NumBoxAnIn1Tecnica.ReadOnly = true;
            resources.ApplyResources(this.label22, "label22");
            this.label22.ForeColor = System.Drawing.Color.White;
            this.label22.Name = "label22";
            resources.ApplyResources(this.label25, "label25");
            this.label25.ForeColor = System.Drawing.Color.White;
            this.label25.Name = "label25";
            resources.ApplyResources(this.labelAnIn1Misura, "labelAnIn1Misura");
            this.labelAnIn1Misura.ForeColor = System.Drawing.Color.White;
            this.labelAnIn1Misura.Name = "labelAnIn1Misura";
            this.DratefenGroupBox49.Controls.Add(this.label662);
            this.DratefenGroupBox49.Controls.Add(this.TextBoxGPSCoord);
            this.DratefenGroupBox49.Controls.Add(this.label660);
            this.DratefenGroupBox49.Controls.Add(this.label661);
            this.DratefenGroupBox49.Controls.Add(this.ProgressBarGPSSignal);
            this.DratefenGroupBox49.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.DratefenGroupBox49, "DratefenGroupBox49");
            this.DratefenGroupBox49.Name = "DratefenGroupBox49";
            this.DratefenGroupBox49.TabStop = false;
            resources.ApplyResources(this.label662, "label662");
            this.label662.ForeColor = System.Drawing.Color.White;
            this.label662.Name = "label662";
            resources.ApplyResources(this.TextBoxGPSCoord, "TextBoxGPSCoord");
            this.TextBoxGPSCoord.Name = "TextBoxGPSCoord";
            this.TextBoxGPSCoord.ReadOnly = true;
            resources.ApplyResources(this.label660, "label660");
            this.label660.ForeColor = System.Drawing.Color.White;
            this.label660.Name = "label660";
            resources.ApplyResources(this.label661, "label661");
            this.label661.ForeColor = System.Drawing.Color.White;
            this.label661.Name = "label661";
            this.ProgressBarGPSSignal.ForeColor = System.Drawing.SystemColors.HotTrack;
            resources.ApplyResources(this.ProgressBarGPSSignal, "ProgressBarGPSSignal");
            this.ProgressBarGPSSignal.Maximum = 7;
            this.ProgressBarGPSSignal.Name = "ProgressBarGPSSignal";
            this.ProgressBarGPSSignal.Value = 7;
            this.DratefenGroupBox48.BackColor = System.Drawing.Color.Transparent;
            this.DratefenGroupBox48.Controls.Add(this.label422);
            this.DratefenGroupBox48.Controls.Add(this.label659);
            this.DratefenGroupBox48.Controls.Add(this.ProgressBarBattery);
            this.DratefenGroupBox48.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.DratefenGroupBox48, "DratefenGroupBox48");
            this.DratefenGroupBox48.Name = "DratefenGroupBox48";
            this.DratefenGroupBox48.TabStop = false;
            resources.ApplyResources(this.label422, "label422");
            this.label422.ForeColor = System.Drawing.Color.White;
            this.label422.Name = "label422";
            resources.ApplyResources(this.label659, "label659");
            this.label659.ForeColor = System.Drawing.Color.White;
            this.label659.Name = "label659";
            this.ProgressBarBattery.ForeColor = System.Drawing.SystemColors.HotTrack;
            resources.ApplyResources(this.ProgressBarBattery, "ProgressBarBattery");
            this.ProgressBarBattery.Maximum = 7;
            this.ProgressBarBattery.Name = "ProgressBarBattery";
            this.ProgressBarBattery.Value = 7;
            resources.ApplyResources(this.label26, "label26");
            this.label26.ForeColor = System.Drawing.Color.White;
            this.label26.Name = "label26";
            this.groupBoxTemperaturaTest.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTemperaturaTest.Controls.Add(this.textBoxTemperaturaTest);
            this.groupBoxTemperaturaTest.Controls.Add(this.labelTempUnitTest);
            resources.ApplyResources(this.groupBoxTemperaturaTest, "groupBoxTemperaturaTest");
            this.groupBoxTemperaturaTest.ForeColor = System.Drawing.Color.White;
            this.groupBoxTemperaturaTest.Name = "groupBoxTemperaturaTest";
            this.groupBoxTemperaturaTest.TabStop = false;
            resources.ApplyResources(this.textBoxTemperaturaTest, "textBoxTemperaturaTest");
            this.textBoxTemperaturaTest.Name = "textBoxTemperaturaTest";
            this.textBoxTemperaturaTest.ReadOnly = true;
            resources.ApplyResources(this.labelTempUnitTest, "labelTempUnitTest");
            this.labelTempUnitTest.ForeColor = System.Drawing.Color.White;
            this.labelTempUnitTest.Name = "labelTempUnitTest";
            this.buttonCleanLog.BackColor = System.Drawing.Color.LightSkyBlue;
            this.buttonCleanLog.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.buttonCleanLog, "buttonCleanLog");
            this.buttonCleanLog.Image = global::Easy_AlriVan.Properties.Resources.clean;
            this.buttonCleanLog.Name = "buttonCleanLog";
            this.buttonCleanLog.UseVisualStyleBackColor = false;
            this.buttonCleanLog.Click += new System.EventHandler(this.buttonCleanLog_Click);
            this.groupBox21.BackColor = System.Drawing.Color.Transparent;
            this.groupBox21.Controls.Add(this.txtboxHours4S);
            this.groupBox21.Controls.Add(this.txtboxHours3S);
            this.groupBox21.Controls.Add(this.txtboxHours2S);
            this.groupBox21.Controls.Add(this.txtboxHours4M);
            this.groupBox21.Controls.Add(this.txtboxHours3M);
            this.groupBox21.Controls.Add(this.txtboxHours2M);
            this.groupBox21.Controls.Add(this.txtboxHours4H);
            this.groupBox21.Controls.Add(this.txtboxHours3H);
            this.groupBox21.Controls.Add(this.txtboxHours2H);
            this.groupBox21.Controls.Add(this.txtboxHours4G);
            this.groupBox21.Controls.Add(this.txtboxHours3G);
            this.groupBox21.Controls.Add(this.txtboxHours2G);
            this.groupBox21.Controls.Add(this.label654);
            this.groupBox21.Controls.Add(this.label653);
            this.groupBox21.Controls.Add(this.label652);
            this.groupBox21.Controls.Add(this.label643);
            this.groupBox21.Controls.Add(this.txtboxHours1H);
            this.groupBox21.Controls.Add(this.txtboxHours1M);
            this.groupBox21.Controls.Add(this.txtboxHours1S);
            this.groupBox21.Controls.Add(this.txtboxHours1G);
            this.groupBox21.Controls.Add(this.label516);
            this.groupBox21.Controls.Add(this.label639);
            this.groupBox21.Controls.Add(this.label640);
            this.groupBox21.Controls.Add(this.label641);
            resources.ApplyResources(this.groupBox21, "groupBox21");
            this.groupBox21.ForeColor = System.Drawing.Color.White;
            this.groupBox21.Name = "groupBox21";
            this.groupBox21.TabStop = false;
            resources.ApplyResources(this.txtboxHours4S, "txtboxHours4S");
            this.txtboxHours4S.Name = "txtboxHours4S";
            this.txtboxHours4S.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours3S, "txtboxHours3S");
            this.txtboxHours3S.Name = "txtboxHours3S";
            this.txtboxHours3S.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours2S, "txtboxHours2S");
            this.txtboxHours2S.Name = "txtboxHours2S";
            this.txtboxHours2S.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours4M, "txtboxHours4M");
            this.txtboxHours4M.Name = "txtboxHours4M";
            this.txtboxHours4M.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours3M, "txtboxHours3M");
            this.txtboxHours3M.Name = "txtboxHours3M";
            this.txtboxHours3M.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours2M, "txtboxHours2M");
            this.txtboxHours2M.Name = "txtboxHours2M";
            this.txtboxHours2M.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours4H, "txtboxHours4H");
            this.txtboxHours4H.Name = "txtboxHours4H";
            this.txtboxHours4H.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours3H, "txtboxHours3H");
            this.txtboxHours3H.Name = "txtboxHours3H";
            this.txtboxHours3H.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours2H, "txtboxHours2H");
            this.txtboxHours2H.Name = "txtboxHours2H";
            this.txtboxHours2H.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours4G, "txtboxHours4G");
            this.txtboxHours4G.Name = "txtboxHours4G";
            this.txtboxHours4G.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours3G, "txtboxHours3G");
            this.txtboxHours3G.Name = "txtboxHours3G";
            this.txtboxHours3G.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours2G, "txtboxHours2G");
            this.txtboxHours2G.Name = "txtboxHours2G";
            this.txtboxHours2G.ReadOnly = true;
            resources.ApplyResources(this.label654, "label654");
            this.label654.ForeColor = System.Drawing.Color.White;
            this.label654.Name = "label654";
            resources.ApplyResources(this.label653, "label653");
            this.label653.ForeColor = System.Drawing.Color.White;
            this.label653.Name = "label653";
            resources.ApplyResources(this.label652, "label652");
            this.label652.ForeColor = System.Drawing.Color.White;
            this.label652.Name = "label652";
            resources.ApplyResources(this.label643, "label643");
            this.label643.ForeColor = System.Drawing.Color.White;
            this.label643.Name = "label643";
            resources.ApplyResources(this.txtboxHours1H, "txtboxHours1H");
            this.txtboxHours1H.Name = "txtboxHours1H";
            this.txtboxHours1H.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours1M, "txtboxHours1M");
            this.txtboxHours1M.Name = "txtboxHours1M";
            this.txtboxHours1M.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours1S, "txtboxHours1S");
            this.txtboxHours1S.Name = "txtboxHours1S";
            this.txtboxHours1S.ReadOnly = true;
            resources.ApplyResources(this.txtboxHours1G, "txtboxHours1G");
            this.txtboxHours1G.Name = "txtboxHours1G";
            this.txtboxHours1G.ReadOnly = true;
            resources.ApplyResources(this.label516, "label516");
            this.label516.ForeColor = System.Drawing.Color.White;
            this.label516.Name = "label516";
            resources.ApplyResources(this.label639, "label639");
            this.label639.ForeColor = System.Drawing.Color.White;
            this.label639.Name = "label639";
            resources.ApplyResources(this.label640, "label640");
            this.label640.ForeColor = System.Drawing.Color.White;
            this.label640.Name = "label640";
            resources.ApplyResources(this.label641, "label641");
            this.label641.ForeColor = System.Drawing.Color.White;
            this.label641.Name = "label641";
            this.groupBox13.BackColor = System.Drawing.Color.Transparent;
            this.groupBox13.Controls.Add(this.label192);
            this.groupBox13.Controls.Add(this.textBoxGSMValue);
            this.groupBox13.Controls.Add(this.pBarGSM);
            resources.ApplyResources(this.groupBox13, "groupBox13");
            this.groupBox13.ForeColor = System.Drawing.Color.White;
            this.groupBox13.Name = "groupBox13";
            this.groupBox13.TabStop = false;
            resources.ApplyResources(this.label192, "label192");
            this.label192.ForeColor = System.Drawing.Color.White;
            this.label192.Name = "label192";
            resources.ApplyResources(this.textBoxGSMValue, "textBoxGSMValue");
            this.textBoxGSMValue.Name = "textBoxGSMValue";
            this.textBoxGSMValue.ReadOnly = true;
            resources.ApplyResources(this.pBarGSM, "pBarGSM");
            this.pBarGSM.Name = "pBarGSM";
            this.groupBox7.BackColor = System.Drawing.Color.Transparent;
            this.groupBox7.Controls.Add(this.Label87);
            this.groupBox7.Controls.Add(this.Led_IN4);
            this.groupBox7.Controls.Add(this.Label86);
            this.groupBox7.Controls.Add(this.Led_IN3);
            this.groupBox7.Controls.Add(this.label8);
            this.groupBox7.Controls.Add(this.Led_IN2);
            this.groupBox7.Controls.Add(this.Label49);
            this.groupBox7.Controls.Add(this.Led_IN1);
            resources.ApplyResources(this.groupBox7, "groupBox7");
            this.groupBox7.ForeColor = System.Drawing.Color.White;
            this.groupBox7.Name = "groupBox7";
            this.groupBox7.TabStop = false;
            resources.ApplyResources(this.Label87, "Label87");
            this.Label87.ForeColor = System.Drawing.Color.White;
            this.Label87.Name = "Label87";
            this.Led_IN4.BackgroundImage = global::Easy_AlriVan.Properties.Resources.led_spento;
            resources.ApplyResources(this.Led_IN4, "Led_IN4");
            this.Led_IN4.Name = "Led_IN4";
            this.Led_IN4.TabStop = false;
            resources.ApplyResources(this.Label86, "Label86");
            this.Label86.ForeColor = System.Drawing.Color.White;
            this.Label86.Name = "Label86";
            resources.ApplyResources(this.Led_IN3, "Led_IN3");
            this.Led_IN3.Name = "Led_IN3";
            this.Led_IN3.TabStop = false;
            resources.ApplyResources(this.label8, "label8");
            this.label8.ForeColor = System.Drawing.Color.White;
            this.label8.Name = "label8";
            resources.ApplyResources(this.Led_IN2, "Led_IN2");
            this.Led_IN2.Name = "Led_IN2";
            this.Led_IN2.TabStop = false;
            resources.ApplyResources(this.Label49, "Label49");
            this.Label49.ForeColor = System.Drawing.Color.White;
            this.Label49.Name = "Label49";
            resources.ApplyResources(this.Led_IN1, "Led_IN1");
            this.Led_IN1.Name = "Led_IN1";
            this.Led_IN1.TabStop = false;
            this.groupBox8.BackColor = System.Drawing.Color.Transparent;
            this.groupBox8.Controls.Add(this.buttonSetCont4);
            this.groupBox8.Controls.Add(this.buttonSetCont3);
            this.groupBox8.Controls.Add(this.buttonSetCont2);
            this.groupBox8.Controls.Add(this.buttonSetCont1);
            this.groupBox8.Controls.Add(this.label9);
            this.groupBox8.Controls.Add(this.TextBoxCont1);
            this.groupBox8.Controls.Add(this.TextBoxCont2);
            this.groupBox8.Controls.Add(this.TextBoxCont4);
            this.groupBox8.Controls.Add(this.label10);
            this.groupBox8.Controls.Add(this.TextBoxCont3);
            this.groupBox8.Controls.Add(this.label11);
            this.groupBox8.Controls.Add(this.label12);
            resources.ApplyResources(this.groupBox8, "groupBox8");
            this.groupBox8.ForeColor = System.Drawing.Color.White;
            this.groupBox8.Name = "groupBox8";
            this.groupBox8.TabStop = false;
            this.buttonSetCont4.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetCont4, "buttonSetCont4");
            this.buttonSetCont4.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetCont4.ForeColor = System.Drawing.Color.Black;
            this.buttonSetCont4.Name = "buttonSetCont4";
            this.buttonSetCont4.UseVisualStyleBackColor = false;
            this.buttonSetCont4.Click += new System.EventHandler(this.buttonSetCont4_Click);
            this.buttonSetCont3.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetCont3, "buttonSetCont3");
            this.buttonSetCont3.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetCont3.ForeColor = System.Drawing.Color.Black;
            this.buttonSetCont3.Name = "buttonSetCont3";
            this.buttonSetCont3.UseVisualStyleBackColor = false;
            this.buttonSetCont3.Click += new System.EventHandler(this.buttonSetCont3_Click);
            this.buttonSetCont2.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetCont2, "buttonSetCont2");
            this.buttonSetCont2.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetCont2.ForeColor = System.Drawing.Color.Black;
            this.buttonSetCont2.Name = "buttonSetCont2";
            this.buttonSetCont2.UseVisualStyleBackColor = false;
            this.buttonSetCont2.Click += new System.EventHandler(this.buttonSetCont2_Click);
            this.buttonSetCont1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetCont1, "buttonSetCont1");
            this.buttonSetCont1.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetCont1.ForeColor = System.Drawing.Color.Black;
            this.buttonSetCont1.Name = "buttonSetCont1";
            this.buttonSetCont1.UseVisualStyleBackColor = false;
            this.buttonSetCont1.Click += new System.EventHandler(this.buttonSetCont1_Click);
            resources.ApplyResources(this.label9, "label9");
            this.label9.ForeColor = System.Drawing.Color.White;
            this.label9.Name = "label9";
            resources.ApplyResources(this.TextBoxCont1, "TextBoxCont1");
            this.TextBoxCont1.Name = "TextBoxCont1";
            this.TextBoxCont1.ReadOnly = true;
            resources.ApplyResources(this.TextBoxCont2, "TextBoxCont2");
            this.TextBoxCont2.Name = "TextBoxCont2";
            this.TextBoxCont2.ReadOnly = true;
            resources.ApplyResources(this.TextBoxCont4, "TextBoxCont4");
            this.TextBoxCont4.Name = "TextBoxCont4";
            this.TextBoxCont4.ReadOnly = true;
            resources.ApplyResources(this.label10, "label10");
            this.label10.ForeColor = System.Drawing.Color.White;
            this.label10.Name = "label10";
            resources.ApplyResources(this.TextBoxCont3, "TextBoxCont3");
            this.TextBoxCont3.Name = "TextBoxCont3";
            this.TextBoxCont3.ReadOnly = true;
            resources.ApplyResources(this.label11, "label11");
            this.label11.ForeColor = System.Drawing.Color.White;
            this.label11.Name = "label11";
            resources.ApplyResources(this.label12, "label12");
            this.label12.ForeColor = System.Drawing.Color.White;
            this.label12.Name = "label12";
            this.groupBox9.BackColor = System.Drawing.Color.Transparent;
            this.groupBox9.Controls.Add(this.buttonSetTot4);
            this.groupBox9.Controls.Add(this.label16);
            this.groupBox9.Controls.Add(this.label17);
            this.groupBox9.Controls.Add(this.TextBoxTot4);
            this.groupBox9.Controls.Add(this.label18);
            this.groupBox9.Controls.Add(this.buttonSetTot3);
            this.groupBox9.Controls.Add(this.label19);
            this.groupBox9.Controls.Add(this.buttonSetTot2);
            this.groupBox9.Controls.Add(this.buttonSetTot1);
            this.groupBox9.Controls.Add(this.TextBoxTot1);
            this.groupBox9.Controls.Add(this.TextBoxTot2);
            this.groupBox9.Controls.Add(this.TextBoxTot3);
            resources.ApplyResources(this.groupBox9, "groupBox9");
            this.groupBox9.ForeColor = System.Drawing.Color.White;
            this.groupBox9.Name = "groupBox9";
            this.groupBox9.TabStop = false;
            this.buttonSetTot4.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetTot4, "buttonSetTot4");
            this.buttonSetTot4.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetTot4.ForeColor = System.Drawing.Color.Black;
            this.buttonSetTot4.Name = "buttonSetTot4";
            this.buttonSetTot4.UseVisualStyleBackColor = false;
            this.buttonSetTot4.Click += new System.EventHandler(this.buttonSetTot4_Click);
            resources.ApplyResources(this.label16, "label16");
            this.label16.ForeColor = System.Drawing.Color.White;
            this.label16.Name = "label16";
            resources.ApplyResources(this.label17, "label17");
            this.label17.ForeColor = System.Drawing.Color.White;
            this.label17.Name = "label17";
            resources.ApplyResources(this.TextBoxTot4, "TextBoxTot4");
            this.TextBoxTot4.Name = "TextBoxTot4";
            this.TextBoxTot4.ReadOnly = true;
            resources.ApplyResources(this.label18, "label18");
            this.label18.ForeColor = System.Drawing.Color.White;
            this.label18.Name = "label18";
            this.buttonSetTot3.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetTot3, "buttonSetTot3");
            this.buttonSetTot3.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetTot3.ForeColor = System.Drawing.Color.Black;
            this.buttonSetTot3.Name = "buttonSetTot3";
            this.buttonSetTot3.UseVisualStyleBackColor = false;
            this.buttonSetTot3.Click += new System.EventHandler(this.buttonSetTot3_Click);
            resources.ApplyResources(this.label19, "label19");
            this.label19.ForeColor = System.Drawing.Color.White;
            this.label19.Name = "label19";
            this.buttonSetTot2.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetTot2, "buttonSetTot2");
            this.buttonSetTot2.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetTot2.ForeColor = System.Drawing.Color.Black;
            this.buttonSetTot2.Name = "buttonSetTot2";
            this.buttonSetTot2.UseVisualStyleBackColor = false;
            this.buttonSetTot2.Click += new System.EventHandler(this.buttonSetTot2_Click);
            this.buttonSetTot1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetTot1, "buttonSetTot1");
            this.buttonSetTot1.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetTot1.ForeColor = System.Drawing.Color.Black;
            this.buttonSetTot1.Name = "buttonSetTot1";
            this.buttonSetTot1.UseVisualStyleBackColor = false;
            this.buttonSetTot1.Click += new System.EventHandler(this.buttonSetTot1_Click);
            resources.ApplyResources(this.TextBoxTot1, "TextBoxTot1");
            this.TextBoxTot1.Name = "TextBoxTot1";
            this.TextBoxTot1.ReadOnly = true;
            resources.ApplyResources(this.TextBoxTot2, "TextBoxTot2");
            this.TextBoxTot2.Name = "TextBoxTot2";
            this.TextBoxTot2.ReadOnly = true;
            resources.ApplyResources(this.TextBoxTot3, "TextBoxTot3");
            this.TextBoxTot3.Name = "TextBoxTot3";
            this.TextBoxTot3.ReadOnly = true;
            this.groupBox12.BackColor = System.Drawing.Color.Transparent;
            this.groupBox12.Controls.Add(this.label642);
            this.groupBox12.Controls.Add(this.btnSetDataNow);
            this.groupBox12.Controls.Add(this.dateTimeTestSet);
            this.groupBox12.Controls.Add(this.dateTimeRTC);
            this.groupBox12.Controls.Add(this.buttonSetOraTest);
            resources.ApplyResources(this.groupBox12, "groupBox12");
            this.groupBox12.ForeColor = System.Drawing.Color.White;
            this.groupBox12.Name = "groupBox12";
            this.groupBox12.TabStop = false;
            resources.ApplyResources(this.label642, "label642");
            this.label642.ForeColor = System.Drawing.Color.White;
            this.label642.Name = "label642";
            this.btnSetDataNow.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.btnSetDataNow, "btnSetDataNow");
            this.btnSetDataNow.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnSetDataNow.ForeColor = System.Drawing.Color.Black;
            this.btnSetDataNow.Name = "btnSetDataNow";
            this.btnSetDataNow.UseVisualStyleBackColor = false;
            this.btnSetDataNow.Click += new System.EventHandler(this.btnSetDataNow_Click);
            resources.ApplyResources(this.dateTimeTestSet, "dateTimeTestSet");
            this.dateTimeTestSet.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.dateTimeTestSet.Name = "dateTimeTestSet";
            resources.ApplyResources(this.dateTimeRTC, "dateTimeRTC");
            this.dateTimeRTC.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.dateTimeRTC.Name = "dateTimeRTC";
            this.dateTimeRTC.Tag = "";
            this.buttonSetOraTest.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetOraTest, "buttonSetOraTest");
            this.buttonSetOraTest.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetOraTest.ForeColor = System.Drawing.Color.Black;
            this.buttonSetOraTest.Name = "buttonSetOraTest";
            this.buttonSetOraTest.UseVisualStyleBackColor = false;
            this.buttonSetOraTest.Click += new System.EventHandler(this.buttonSetOraTest_Click);
            this.groupBox10.BackColor = System.Drawing.Color.Transparent;
            this.groupBox10.Controls.Add(this.buttonSetOut2);
            this.groupBox10.Controls.Add(this.buttonSetOut1);
            this.groupBox10.Controls.Add(this.label15);
            this.groupBox10.Controls.Add(this.Led_OUT2);
            this.groupBox10.Controls.Add(this.label21);
            this.groupBox10.Controls.Add(this.Led_OUT1);
            resources.ApplyResources(this.groupBox10, "groupBox10");
            this.groupBox10.ForeColor = System.Drawing.Color.White;
            this.groupBox10.Name = "groupBox10";
            this.groupBox10.TabStop = false;
            this.buttonSetOut2.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetOut2, "buttonSetOut2");
            this.buttonSetOut2.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetOut2.ForeColor = System.Drawing.Color.Black;
            this.buttonSetOut2.Name = "buttonSetOut2";
            this.buttonSetOut2.UseVisualStyleBackColor = false;
            this.buttonSetOut2.Click += new System.EventHandler(this.buttonSetOut2_Click);
            this.buttonSetOut1.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonSetOut1, "buttonSetOut1");
            this.buttonSetOut1.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSetOut1.ForeColor = System.Drawing.Color.Black;
            this.buttonSetOut1.Name = "buttonSetOut1";
            this.buttonSetOut1.UseVisualStyleBackColor = false;
            this.buttonSetOut1.Click += new System.EventHandler(this.buttonSetOut1_Click);
            resources.ApplyResources(this.label15, "label15");
            this.label15.ForeColor = System.Drawing.Color.White;
            this.label15.Name = "label15";
            resources.ApplyResources(this.Led_OUT2, "Led_OUT2");
            this.Led_OUT2.Name = "Led_OUT2";
            this.Led_OUT2.TabStop = false;
            resources.ApplyResources(this.label21, "label21");
            this.label21.ForeColor = System.Drawing.Color.White;
            this.label21.Name = "label21";
            resources.ApplyResources(this.Led_OUT1, "Led_OUT1");
            this.Led_OUT1.Name = "Led_OUT1";
            this.Led_OUT1.TabStop = false;
            this.pBarTest.ForeColor = System.Drawing.SystemColors.HotTrack;
            resources.ApplyResources(this.pBarTest, "pBarTest");
            this.pBarTest.Name = "pBarTest";
            this.pBarTest.Value = 50;
            resources.ApplyResources(this.label20, "label20");
            this.label20.ForeColor = System.Drawing.Color.White;
            this.label20.Name = "label20";
            this.tabPage13.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage13.Controls.Add(this.groupBoxDebugView);
            this.tabPage13.Controls.Add(this.pBar1);
            this.tabPage13.Controls.Add(this.Btn_InviaCfg_Mail);
            this.tabPage13.Controls.Add(this.labelSendDeviceMail2);
            this.tabPage13.Controls.Add(this.Btn_InviaCfg);
            this.tabPage13.Controls.Add(this.labelSendDevice2);
            this.tabPage13.Controls.Add(this.label341);
            this.tabPage13.Controls.Add(this.ButtonTornaMenuCfg);
            this.tabPage13.Controls.Add(this.label342);
            this.tabPage13.Controls.Add(this.label344);
            this.tabPage13.Controls.Add(this.btnSaveCfgFile);
            resources.ApplyResources(this.tabPage13, "tabPage13");
            this.tabPage13.Name = "tabPage13";
            this.groupBoxDebugView.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDebugView.Controls.Add(this.txtTime);
            this.groupBoxDebugView.Controls.Add(this.checkSkipResetLog);
            resources.ApplyResources(this.groupBoxDebugView, "groupBoxDebugView");
            this.groupBoxDebugView.ForeColor = System.Drawing.Color.White;
            this.groupBoxDebugView.Name = "groupBoxDebugView";
            this.groupBoxDebugView.TabStop = false;
            resources.ApplyResources(this.txtTime, "txtTime");
            this.txtTime.Name = "txtTime";
            resources.ApplyResources(this.checkSkipResetLog, "checkSkipResetLog");
            this.checkSkipResetLog.ForeColor = System.Drawing.Color.White;
            this.checkSkipResetLog.Name = "checkSkipResetLog";
            this.checkSkipResetLog.UseVisualStyleBackColor = true;
            this.pBar1.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.pBar1, "pBar1");
            this.pBar1.Name = "pBar1";
            this.pBar1.Value = 35;
            this.Btn_InviaCfg_Mail.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.Btn_InviaCfg_Mail, "Btn_InviaCfg_Mail");
            this.Btn_InviaCfg_Mail.Cursor = System.Windows.Forms.Cursors.Hand;
            this.Btn_InviaCfg_Mail.Image = global::Easy_AlriVan.Properties.Resources.invia_a_Z_mail_trasp;
            this.Btn_InviaCfg_Mail.Name = "Btn_InviaCfg_Mail";
            this.Btn_InviaCfg_Mail.UseVisualStyleBackColor = false;
            this.Btn_InviaCfg_Mail.Click += new System.EventHandler(this.Btn_InviaCfg_Mail_Click);
            resources.ApplyResources(this.labelSendDeviceMail2, "labelSendDeviceMail2");
            this.labelSendDeviceMail2.ForeColor = System.Drawing.Color.White;
            this.labelSendDeviceMail2.Name = "labelSendDeviceMail2";
            this.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.Btn_InviaCfg, "Btn_InviaCfg");
            this.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand;
            this.Btn_InviaCfg.Image = global::Easy_AlriVan.Properties.Resources.invia_a_Z_trasp;
            this.Btn_InviaCfg.Name = "Btn_InviaCfg";
            this.Btn_InviaCfg.UseVisualStyleBackColor = false;
            this.Btn_InviaCfg.Click += new System.EventHandler(this.Btn_InviaCfg_Click);
            resources.ApplyResources(this.labelSendDevice2, "labelSendDevice2");
            this.labelSendDevice2.ForeColor = System.Drawing.Color.White;
            this.labelSendDevice2.Name = "labelSendDevice2";
            resources.ApplyResources(this.label341, "label341");
            this.label341.ForeColor = System.Drawing.Color.White;
            this.label341.Name = "label341";
            this.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.ButtonTornaMenuCfg, "ButtonTornaMenuCfg");
            this.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg";
            this.ButtonTornaMenuCfg.UseVisualStyleBackColor = false;
            this.ButtonTornaMenuCfg.Click += new System.EventHandler(this.ButtonTornaMenuCfg_Click);
            resources.ApplyResources(this.label342, "label342");
            this.label342.ForeColor = System.Drawing.Color.White;
            this.label342.Name = "label342";
            resources.ApplyResources(this.label344, "label344");
            this.label344.ForeColor = System.Drawing.Color.White;
            this.label344.Name = "label344";
            this.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.btnSaveCfgFile, "btnSaveCfgFile");
            this.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnSaveCfgFile.Name = "btnSaveCfgFile";
            this.btnSaveCfgFile.UseVisualStyleBackColor = false;
            this.btnSaveCfgFile.Click += new System.EventHandler(this.btnSaveCfgFile_Click);
            this.tabPage12.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage12.Controls.Add(this.groupBoxSincronizzaNTP);
            this.tabPage12.Controls.Add(this.ComboBoxClockSync);
            this.tabPage12.Controls.Add(this.Label484);
            this.tabPage12.Controls.Add(this.Label356);
            this.tabPage12.Controls.Add(this.groupBoxDataOra);
            resources.ApplyResources(this.tabPage12, "tabPage12");
            this.tabPage12.Name = "tabPage12";
            this.groupBoxSincronizzaNTP.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxSincronizzaNTP.Controls.Add(this.ComboBoxClockSyncTime);
            this.groupBoxSincronizzaNTP.Controls.Add(this.Label488);
            resources.ApplyResources(this.groupBoxSincronizzaNTP, "groupBoxSincronizzaNTP");
            this.groupBoxSincronizzaNTP.ForeColor = System.Drawing.Color.White;
            this.groupBoxSincronizzaNTP.Name = "groupBoxSincronizzaNTP";
            this.groupBoxSincronizzaNTP.TabStop = false;
            this.ComboBoxClockSyncTime.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxClockSyncTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxClockSyncTime, "ComboBoxClockSyncTime");
            this.ComboBoxClockSyncTime.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxClockSyncTime.FormattingEnabled = true;
            this.ComboBoxClockSyncTime.Items.AddRange(new object[] {
            resources.GetString("ComboBoxClockSyncTime.Items"),
            resources.GetString("ComboBoxClockSyncTime.Items1"),
            resources.GetString("ComboBoxClockSyncTime.Items2"),
            resources.GetString("ComboBoxClockSyncTime.Items3")});
            this.ComboBoxClockSyncTime.Name = "ComboBoxClockSyncTime";
            resources.ApplyResources(this.Label488, "Label488");
            this.Label488.ForeColor = System.Drawing.Color.White;
            this.Label488.Name = "Label488";
            this.ComboBoxClockSync.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxClockSync.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxClockSync, "ComboBoxClockSync");
            this.ComboBoxClockSync.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxClockSync.FormattingEnabled = true;
            this.ComboBoxClockSync.Items.AddRange(new object[] {
            resources.GetString("ComboBoxClockSync.Items"),
            resources.GetString("ComboBoxClockSync.Items1")});
            this.ComboBoxClockSync.Name = "ComboBoxClockSync";
            this.ComboBoxClockSync.SelectedIndexChanged += new System.EventHandler(this.ComboBoxClockSync_SelectedIndexChanged);
            resources.ApplyResources(this.Label484, "Label484");
            this.Label484.ForeColor = System.Drawing.Color.White;
            this.Label484.Name = "Label484";
            resources.ApplyResources(this.Label356, "Label356");
            this.Label356.ForeColor = System.Drawing.Color.White;
            this.Label356.Name = "Label356";
            this.groupBoxDataOra.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDataOra.Controls.Add(this.ComboBoxGMT);
            this.groupBoxDataOra.Controls.Add(this.Label128);
            this.groupBoxDataOra.Controls.Add(this.ComboBoxOraLegale);
            this.groupBoxDataOra.Controls.Add(this.Label915);
            this.groupBoxDataOra.Controls.Add(this.ButtonAggiornaDataOra);
            this.groupBoxDataOra.Controls.Add(this.NumUpDownSecond);
            this.groupBoxDataOra.Controls.Add(this.Label362);
            this.groupBoxDataOra.Controls.Add(this.NumUpDownMinute);
            this.groupBoxDataOra.Controls.Add(this.NumUpDownHour);
            this.groupBoxDataOra.Controls.Add(this.Label360);
            this.groupBoxDataOra.Controls.Add(this.Label361);
            this.groupBoxDataOra.Controls.Add(this.NumUpDownYear);
            this.groupBoxDataOra.Controls.Add(this.NumUpDownMonth);
            this.groupBoxDataOra.Controls.Add(this.NumUpDownDay);
            this.groupBoxDataOra.Controls.Add(this.Label358);
            this.groupBoxDataOra.Controls.Add(this.Label357);
            this.groupBoxDataOra.Controls.Add(this.Label355);
            resources.ApplyResources(this.groupBoxDataOra, "groupBoxDataOra");
            this.groupBoxDataOra.ForeColor = System.Drawing.Color.White;
            this.groupBoxDataOra.Name = "groupBoxDataOra";
            this.groupBoxDataOra.TabStop = false;
            this.ComboBoxGMT.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxGMT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxGMT, "ComboBoxGMT");
            this.ComboBoxGMT.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxGMT.FormattingEnabled = true;
            this.ComboBoxGMT.Items.AddRange(new object[] {
            resources.GetString("ComboBoxGMT.Items"),
            resources.GetString("ComboBoxGMT.Items1"),
            resources.GetString("ComboBoxGMT.Items2"),
            resources.GetString("ComboBoxGMT.Items3"),
            resources.GetString("ComboBoxGMT.Items4"),
            resources.GetString("ComboBoxGMT.Items5"),
            resources.GetString("ComboBoxGMT.Items6"),
            resources.GetString("ComboBoxGMT.Items7"),
            resources.GetString("ComboBoxGMT.Items8"),
            resources.GetString("ComboBoxGMT.Items9"),
            resources.GetString("ComboBoxGMT.Items10"),
            resources.GetString("ComboBoxGMT.Items11"),
            resources.GetString("ComboBoxGMT.Items12"),
            resources.GetString("ComboBoxGMT.Items13"),
            resources.GetString("ComboBoxGMT.Items14"),
            resources.GetString("ComboBoxGMT.Items15"),
            resources.GetString("ComboBoxGMT.Items16"),
            resources.GetString("ComboBoxGMT.Items17"),
            resources.GetString("ComboBoxGMT.Items18")});
            this.ComboBoxGMT.Name = "ComboBoxGMT";
            resources.ApplyResources(this.Label128, "Label128");
            this.Label128.ForeColor = System.Drawing.Color.White;
            this.Label128.Name = "Label128";
            this.ComboBoxOraLegale.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxOraLegale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxOraLegale, "ComboBoxOraLegale");
            this.ComboBoxOraLegale.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxOraLegale.FormattingEnabled = true;
            this.ComboBoxOraLegale.Items.AddRange(new object[] {
            resources.GetString("ComboBoxOraLegale.Items"),
            resources.GetString("ComboBoxOraLegale.Items1")});
            this.ComboBoxOraLegale.Name = "ComboBoxOraLegale";
            resources.ApplyResources(this.Label915, "Label915");
            this.Label915.ForeColor = System.Drawing.Color.White;
            this.Label915.Name = "Label915";
            this.ButtonAggiornaDataOra.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonAggiornaDataOra, "ButtonAggiornaDataOra");
            this.ButtonAggiornaDataOra.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonAggiornaDataOra.ForeColor = System.Drawing.Color.Black;
            this.ButtonAggiornaDataOra.Name = "ButtonAggiornaDataOra";
            this.ButtonAggiornaDataOra.UseVisualStyleBackColor = false;
            this.ButtonAggiornaDataOra.Click += new System.EventHandler(this.ButtonAggiornaDataOra_Click);
            this.NumUpDownSecond.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownSecond, "NumUpDownSecond");
            this.NumUpDownSecond.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownSecond.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.NumUpDownSecond.Name = "NumUpDownSecond";
            resources.ApplyResources(this.Label362, "Label362");
            this.Label362.ForeColor = System.Drawing.Color.White;
            this.Label362.Name = "Label362";
            this.NumUpDownMinute.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownMinute, "NumUpDownMinute");
            this.NumUpDownMinute.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownMinute.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.NumUpDownMinute.Name = "NumUpDownMinute";
            this.NumUpDownHour.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownHour, "NumUpDownHour");
            this.NumUpDownHour.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownHour.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.NumUpDownHour.Name = "NumUpDownHour";
            this.NumUpDownHour.Value = new decimal(new int[] {
            12,
            0,
            0,
            0});
            resources.ApplyResources(this.Label360, "Label360");
            this.Label360.ForeColor = System.Drawing.Color.White;
            this.Label360.Name = "Label360";
            resources.ApplyResources(this.Label361, "Label361");
            this.Label361.ForeColor = System.Drawing.Color.White;
            this.Label361.Name = "Label361";
            this.NumUpDownYear.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownYear, "NumUpDownYear");
            this.NumUpDownYear.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownYear.Maximum = new decimal(new int[] {
            99,
            0,
            0,
            0});
            this.NumUpDownYear.Name = "NumUpDownYear";
            this.NumUpDownYear.Value = new decimal(new int[] {
            11,
            0,
            0,
            0});
            this.NumUpDownMonth.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownMonth, "NumUpDownMonth");
            this.NumUpDownMonth.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownMonth.Maximum = new decimal(new int[] {
            12,
            0,
            0,
            0});
            this.NumUpDownMonth.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.NumUpDownMonth.Name = "NumUpDownMonth";
            this.NumUpDownMonth.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.NumUpDownDay.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumUpDownDay, "NumUpDownDay");
            this.NumUpDownDay.ForeColor = System.Drawing.Color.Black;
            this.NumUpDownDay.Maximum = new decimal(new int[] {
            31,
            0,
            0,
            0});
            this.NumUpDownDay.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.NumUpDownDay.Name = "NumUpDownDay";
            this.NumUpDownDay.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            resources.ApplyResources(this.Label358, "Label358");
            this.Label358.ForeColor = System.Drawing.Color.White;
            this.Label358.Name = "Label358";
            resources.ApplyResources(this.Label357, "Label357");
            this.Label357.ForeColor = System.Drawing.Color.White;
            this.Label357.Name = "Label357";
            resources.ApplyResources(this.Label355, "Label355");
            this.Label355.ForeColor = System.Drawing.Color.White;
            this.Label355.Name = "Label355";
            this.tabPage11.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage11.Controls.Add(this.groupBox20);
            this.tabPage11.Controls.Add(this.groupBox18);
            this.tabPage11.Controls.Add(this.Label366);
            resources.ApplyResources(this.tabPage11, "tabPage11");
            this.tabPage11.Name = "tabPage11";
            this.groupBox20.BackColor = System.Drawing.Color.Transparent;
            this.groupBox20.Controls.Add(this.label592);
            this.groupBox20.Controls.Add(this.NumericUpDownTempoAcquisizioneLogger);
            this.groupBox20.Controls.Add(this.Label385);
            resources.ApplyResources(this.groupBox20, "groupBox20");
            this.groupBox20.ForeColor = System.Drawing.Color.White;
            this.groupBox20.Name = "groupBox20";
            this.groupBox20.TabStop = false;
            resources.ApplyResources(this.label592, "label592");
            this.label592.ForeColor = System.Drawing.Color.White;
            this.label592.Name = "label592";
            this.NumericUpDownTempoAcquisizioneLogger.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownTempoAcquisizioneLogger, "NumericUpDownTempoAcquisizioneLogger");
            this.NumericUpDownTempoAcquisizioneLogger.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownTempoAcquisizioneLogger.Maximum = new decimal(new int[] {
            99999990,
            0,
            0,
            0});
            this.NumericUpDownTempoAcquisizioneLogger.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.NumericUpDownTempoAcquisizioneLogger.Name = "NumericUpDownTempoAcquisizioneLogger";
            this.NumericUpDownTempoAcquisizioneLogger.Value = new decimal(new int[] {
            10,
            0,
            0,
            0});
            this.NumericUpDownTempoAcquisizioneLogger.ValueChanged += new System.EventHandler(this.NumericUpDownTempoAcquisizioneLogger_ValueChanged);
            this.NumericUpDownTempoAcquisizioneLogger.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
            resources.ApplyResources(this.Label385, "Label385");
            this.Label385.ForeColor = System.Drawing.Color.White;
            this.Label385.Name = "Label385";
            this.groupBox18.BackColor = System.Drawing.Color.Transparent;
            this.groupBox18.Controls.Add(this.GroupBoxTimerMinuti);
            this.groupBox18.Controls.Add(this.groupBoxTimerGiornaliero);
            this.groupBox18.Controls.Add(this.GroupBoxTimerMensile);
            this.groupBox18.Controls.Add(this.GroupBoxTimerSettimanale);
            this.groupBox18.Controls.Add(this.label593);
            this.groupBox18.Controls.Add(this.ComboBoxTipoTimer);
            resources.ApplyResources(this.groupBox18, "groupBox18");
            this.groupBox18.ForeColor = System.Drawing.Color.White;
            this.groupBox18.Name = "groupBox18";
            this.groupBox18.TabStop = false;
            this.GroupBoxTimerMinuti.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimerMinuti.Controls.Add(this.NumericUpDownTimerMinuti);
            this.GroupBoxTimerMinuti.Controls.Add(this.Label390);
            this.GroupBoxTimerMinuti.Controls.Add(this.Label393);
            resources.ApplyResources(this.GroupBoxTimerMinuti, "GroupBoxTimerMinuti");
            this.GroupBoxTimerMinuti.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimerMinuti.Name = "GroupBoxTimerMinuti";
            this.GroupBoxTimerMinuti.TabStop = false;
            this.NumericUpDownTimerMinuti.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownTimerMinuti, "NumericUpDownTimerMinuti");
            this.NumericUpDownTimerMinuti.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownTimerMinuti.Maximum = new decimal(new int[] {
            99999990,
            0,
            0,
            0});
            this.NumericUpDownTimerMinuti.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            0});
            this.NumericUpDownTimerMinuti.Name = "NumericUpDownTimerMinuti";
            this.NumericUpDownTimerMinuti.Value = new decimal(new int[] {
            10,
            0,
            0,
            0});
            this.NumericUpDownTimerMinuti.ValueChanged += new System.EventHandler(this.NumericUpDownTimerMinuti_ValueChanged);
            resources.ApplyResources(this.Label390, "Label390");
            this.Label390.ForeColor = System.Drawing.Color.White;
            this.Label390.Name = "Label390";
            resources.ApplyResources(this.Label393, "Label393");
            this.Label393.ForeColor = System.Drawing.Color.White;
            this.Label393.Name = "Label393";
            this.groupBoxTimerGiornaliero.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTimerGiornaliero.Controls.Add(this.numericUpDownMinutiTimerGiornaliero);
            this.groupBoxTimerGiornaliero.Controls.Add(this.numericUpDownOraTimerGiornaliero);
            this.groupBoxTimerGiornaliero.Controls.Add(this.label867);
            this.groupBoxTimerGiornaliero.Controls.Add(this.label868);
            resources.ApplyResources(this.groupBoxTimerGiornaliero, "groupBoxTimerGiornaliero");
            this.groupBoxTimerGiornaliero.ForeColor = System.Drawing.Color.White;
            this.groupBoxTimerGiornaliero.Name = "groupBoxTimerGiornaliero";
            this.groupBoxTimerGiornaliero.TabStop = false;
            this.numericUpDownMinutiTimerGiornaliero.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownMinutiTimerGiornaliero, "numericUpDownMinutiTimerGiornaliero");
            this.numericUpDownMinutiTimerGiornaliero.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownMinutiTimerGiornaliero.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.numericUpDownMinutiTimerGiornaliero.Name = "numericUpDownMinutiTimerGiornaliero";
            this.numericUpDownMinutiTimerGiornaliero.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
            this.numericUpDownOraTimerGiornaliero.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownOraTimerGiornaliero, "numericUpDownOraTimerGiornaliero");
            this.numericUpDownOraTimerGiornaliero.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOraTimerGiornaliero.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.numericUpDownOraTimerGiornaliero.Name = "numericUpDownOraTimerGiornaliero";
            this.numericUpDownOraTimerGiornaliero.Value = new decimal(new int[] {
            12,
            0,
            0,
            0});
            this.numericUpDownOraTimerGiornaliero.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
            resources.ApplyResources(this.label867, "label867");
            this.label867.ForeColor = System.Drawing.Color.White;
            this.label867.Name = "label867";
            resources.ApplyResources(this.label868, "label868");
            this.label868.ForeColor = System.Drawing.Color.White;
            this.label868.Name = "label868";
            this.GroupBoxTimerMensile.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownMinutiTimerMensile);
            this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownOreTimerMensile);
            this.GroupBoxTimerMensile.Controls.Add(this.Label351);
            this.GroupBoxTimerMensile.Controls.Add(this.Label352);
            this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownGiornoTimerMensile);
            this.GroupBoxTimerMensile.Controls.Add(this.Label391);
            this.GroupBoxTimerMensile.Controls.Add(this.Label392);
            resources.ApplyResources(this.GroupBoxTimerMensile, "GroupBoxTimerMensile");
            this.GroupBoxTimerMensile.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimerMensile.Name = "GroupBoxTimerMensile";
            this.GroupBoxTimerMensile.TabStop = false;
            this.NumericUpDownMinutiTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownMinutiTimerMensile, "NumericUpDownMinutiTimerMensile");
            this.NumericUpDownMinutiTimerMensile.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownMinutiTimerMensile.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.NumericUpDownMinutiTimerMensile.Name = "NumericUpDownMinutiTimerMensile";
            this.NumericUpDownMinutiTimerMensile.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
            this.NumericUpDownOreTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownOreTimerMensile, "NumericUpDownOreTimerMensile");
            this.NumericUpDownOreTimerMensile.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownOreTimerMensile.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.NumericUpDownOreTimerMensile.Name = "NumericUpDownOreTimerMensile";
            this.NumericUpDownOreTimerMensile.Value = new decimal(new int[] {
            12,
            0,
            0,
            0});
            this.NumericUpDownOreTimerMensile.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
            resources.ApplyResources(this.Label351, "Label351");
            this.Label351.ForeColor = System.Drawing.Color.White;
            this.Label351.Name = "Label351";
            resources.ApplyResources(this.Label352, "Label352");
            this.Label352.ForeColor = System.Drawing.Color.White;
            this.Label352.Name = "Label352";
            this.NumericUpDownGiornoTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownGiornoTimerMensile, "NumericUpDownGiornoTimerMensile");
            this.NumericUpDownGiornoTimerMensile.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownGiornoTimerMensile.Maximum = new decimal(new int[] {
            28,
            0,
            0,
            0});
            this.NumericUpDownGiornoTimerMensile.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.NumericUpDownGiornoTimerMensile.Name = "NumericUpDownGiornoTimerMensile";
            this.NumericUpDownGiornoTimerMensile.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            resources.ApplyResources(this.Label391, "Label391");
            this.Label391.ForeColor = System.Drawing.Color.White;
            this.Label391.Name = "Label391";
            resources.ApplyResources(this.Label392, "Label392");
            this.Label392.ForeColor = System.Drawing.Color.White;
            this.Label392.Name = "Label392";
            this.GroupBoxTimerSettimanale.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioVen);
            this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioSab);
            this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioGio);
            this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioDom);
            this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioMer);
            this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioMar);
            this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioLun);
            this.GroupBoxTimerSettimanale.Controls.Add(this.NumericUpDownMinutiTimerSettimanale);
            this.GroupBoxTimerSettimanale.Controls.Add(this.NumericUpDownOreTimerSettimanale);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label387);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label388);
            this.GroupBoxTimerSettimanale.Controls.Add(this.Label350);
            resources.ApplyResources(this.GroupBoxTimerSettimanale, "GroupBoxTimerSettimanale");
            this.GroupBoxTimerSettimanale.ForeColor = System.Drawing.Color.White;
            this.GroupBoxTimerSettimanale.Name = "GroupBoxTimerSettimanale";
            this.GroupBoxTimerSettimanale.TabStop = false;
            resources.ApplyResources(this.checkBoxInvioVen, "checkBoxInvioVen");
            this.checkBoxInvioVen.Name = "checkBoxInvioVen";
            this.checkBoxInvioVen.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.checkBoxInvioSab, "checkBoxInvioSab");
            this.checkBoxInvioSab.Name = "checkBoxInvioSab";
            this.checkBoxInvioSab.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.checkBoxInvioGio, "checkBoxInvioGio");
            this.checkBoxInvioGio.Name = "checkBoxInvioGio";
            this.checkBoxInvioGio.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.checkBoxInvioDom, "checkBoxInvioDom");
            this.checkBoxInvioDom.Name = "checkBoxInvioDom";
            this.checkBoxInvioDom.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.checkBoxInvioMer, "checkBoxInvioMer");
            this.checkBoxInvioMer.Name = "checkBoxInvioMer";
            this.checkBoxInvioMer.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.checkBoxInvioMar, "checkBoxInvioMar");
            this.checkBoxInvioMar.Name = "checkBoxInvioMar";
            this.checkBoxInvioMar.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.checkBoxInvioLun, "checkBoxInvioLun");
            this.checkBoxInvioLun.Name = "checkBoxInvioLun";
            this.checkBoxInvioLun.UseVisualStyleBackColor = true;
            this.NumericUpDownMinutiTimerSettimanale.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownMinutiTimerSettimanale, "NumericUpDownMinutiTimerSettimanale");
            this.NumericUpDownMinutiTimerSettimanale.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownMinutiTimerSettimanale.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.NumericUpDownMinutiTimerSettimanale.Name = "NumericUpDownMinutiTimerSettimanale";
        }
    }
}
