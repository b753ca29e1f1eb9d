namespace Easy_MyAlarm2
{
    partial class procedura_guidata
    {
        /// <summary>
        /// Soglia maximum {1410065407, 2, 0, 0} is 2×4294967296 + 1410065407 = 9999999999.
        /// </summary>
        private void InitializeComponentPart15()
        {
            this.groupBox15.Controls.Add(this.textBoxLeak2Intervallo);
            this.groupBox15.Controls.Add(this.numericUpDownLeak2Soglia);
            this.groupBox15.Controls.Add(this.label521);
            this.groupBox15.Controls.Add(this.label525);
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            resources.ApplyResources(this.groupBox15, "groupBox15");
            this.groupBox15.ForeColor = System.Drawing.Color.White;
            this.groupBox15.Name = "groupBox15";
            this.groupBox15.TabStop = false;
            //
            // label1032
            //
            resources.ApplyResources(this.label1032, "label1032");
            this.label1032.ForeColor = System.Drawing.Color.White;
            this.label1032.Name = "label1032";
            //
            // label98
            //
            resources.ApplyResources(this.label98, "label98");
            this.label98.ForeColor = System.Drawing.Color.White;
            this.label98.Name = "label98";
            //
            // textBoxLeak2Intervallo
            //
            this.textBoxLeak2Intervallo.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxLeak2Intervallo, "textBoxLeak2Intervallo");
            this.textBoxLeak2Intervallo.Name = "textBoxLeak2Intervallo";
            this.textBoxLeak2Intervallo.ReadOnly = true;
            //
            // numericUpDownLeak2Soglia
            //
            this.numericUpDownLeak2Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak2Soglia, "numericUpDownLeak2Soglia");
            this.numericUpDownLeak2Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak2Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownLeak2Soglia.Name = "numericUpDownLeak2Soglia";
            //
            // label521
            //
            resources.ApplyResources(this.label521, "label521");
            this.label521.ForeColor = System.Drawing.Color.White;
            this.label521.Name = "label521";
            //
            // label525
            //
            resources.ApplyResources(this.label525, "label525");
            this.label525.ForeColor = System.Drawing.Color.White;
            this.label525.Name = "label525";
            //
            // ButtonLeak2Destinatari
            //
            this.ButtonLeak2Destinatari.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonLeak2Destinatari, "ButtonLeak2Destinatari");
            this.ButtonLeak2Destinatari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonLeak2Destinatari.ForeColor = System.Drawing.Color.Black;
            this.ButtonLeak2Destinatari.Name = "ButtonLeak2Destinatari";
            this.ButtonLeak2Destinatari.UseVisualStyleBackColor = false;
            this.ButtonLeak2Destinatari.Click += new System.EventHandler(this.ButtonLeak2Destinatari_Click);
            //
            // label531
            //
            resources.ApplyResources(this.label531, "label531");
            this.label531.ForeColor = System.Drawing.Color.White;
            this.label531.Name = "label531";
            //
            // checkBoxLeak2InviaMail
            //
            resources.ApplyResources(this.checkBoxLeak2InviaMail, "checkBoxLeak2InviaMail");
            this.checkBoxLeak2InviaMail.Name = "checkBoxLeak2InviaMail";
            this.checkBoxLeak2InviaMail.UseVisualStyleBackColor = true;
            //
            // label534
            //
            resources.ApplyResources(this.label534, "label534");
            this.label534.ForeColor = System.Drawing.Color.White;
            this.label534.Name = "label534";
            //
            // label535
            //
            resources.ApplyResources(this.label535, "label535");
            this.label535.ForeColor = System.Drawing.Color.White;
            this.label535.Name = "label535";
            //
            // label536
            //
            resources.ApplyResources(this.label536, "label536");
            this.label536.ForeColor = System.Drawing.Color.White;
            this.label536.Name = "label536";
            //
            // checkBoxLeak2EseguiComando
            //
            resources.ApplyResources(this.checkBoxLeak2EseguiComando, "checkBoxLeak2EseguiComando");
            this.checkBoxLeak2EseguiComando.Name = "checkBoxLeak2EseguiComando";
            this.checkBoxLeak2EseguiComando.UseVisualStyleBackColor = true;
            this.checkBoxLeak2EseguiComando.CheckedChanged += new System.EventHandler(this.checkBoxLeak2EseguiComando_CheckedChanged);
            //
            // checkBoxLeak2InviaSms
            //
            resources.ApplyResources(this.checkBoxLeak2InviaSms, "checkBoxLeak2InviaSms");
            this.checkBoxLeak2InviaSms.Name = "checkBoxLeak2InviaSms";
            this.checkBoxLeak2InviaSms.UseVisualStyleBackColor = true;
            //
            // label537
            //
            resources.ApplyResources(this.label537, "label537");
            this.label537.ForeColor = System.Drawing.Color.White;
            this.label537.Name = "label537";
            //
            // textBoxLeak2Testo
            //
            resources.ApplyResources(this.textBoxLeak2Testo, "textBoxLeak2Testo");
            this.textBoxLeak2Testo.Name = "textBoxLeak2Testo";
            //
            // label538
            //
            resources.ApplyResources(this.label538, "label538");
            this.label538.ForeColor = System.Drawing.Color.White;
            this.label538.Name = "label538";
            //
            // comboBoxLeak2Enable
            //
            this.comboBoxLeak2Enable.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak2Enable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak2Enable, "comboBoxLeak2Enable");
            this.comboBoxLeak2Enable.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak2Enable.FormattingEnabled = true;
            this.comboBoxLeak2Enable.Items.AddRange(new object[] {
            resources.GetString("comboBoxLeak2Enable.Items"),
            resources.GetString("comboBoxLeak2Enable.Items1")});
            this.comboBoxLeak2Enable.Name = "comboBoxLeak2Enable";
            this.comboBoxLeak2Enable.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak2Enable_SelectedIndexChanged);
            //
            // tabPage43
            //
            this.tabPage43.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage43.Controls.Add(this.groupBoxLeak3);
            this.tabPage43.Controls.Add(this.label565);
            this.tabPage43.Controls.Add(this.comboBoxLeak3Enable);
            resources.ApplyResources(this.tabPage43, "tabPage43");
            this.tabPage43.Name = "tabPage43";
            //
            // groupBoxLeak3
            //
            this.groupBoxLeak3.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak3.Controls.Add(this.label529);
            this.groupBoxLeak3.Controls.Add(this.comboBoxLeak3Inib);
            this.groupBoxLeak3.Controls.Add(this.label530);
            this.groupBoxLeak3.Controls.Add(this.numericUpDownLeak3Inib);
            this.groupBoxLeak3.Controls.Add(this.label1003);
            this.groupBoxLeak3.Controls.Add(this.groupBoxLeak3Azioni);
            this.groupBoxLeak3.Controls.Add(this.groupBox19);
            this.groupBoxLeak3.Controls.Add(this.ButtonLeak3Destinatari);
            this.groupBoxLeak3.Controls.Add(this.label551);
            this.groupBoxLeak3.Controls.Add(this.checkBoxLeak3InviaMail);
            this.groupBoxLeak3.Controls.Add(this.label554);
            this.groupBoxLeak3.Controls.Add(this.label561);
            this.groupBoxLeak3.Controls.Add(this.label562);
            this.groupBoxLeak3.Controls.Add(this.checkBoxLeak3EseguiComando);
            this.groupBoxLeak3.Controls.Add(this.checkBoxLeak3InviaSms);
            this.groupBoxLeak3.Controls.Add(this.label563);
            this.groupBoxLeak3.Controls.Add(this.textBoxLeak3Testo);
            resources.ApplyResources(this.groupBoxLeak3, "groupBoxLeak3");
            this.groupBoxLeak3.ForeColor = System.Drawing.Color.White;
            this.groupBoxLeak3.Name = "groupBoxLeak3";
            this.groupBoxLeak3.TabStop = false;
            //
            // label529
            //
            resources.ApplyResources(this.label529, "label529");
            this.label529.ForeColor = System.Drawing.Color.White;
            this.label529.Name = "label529";
            //
            // comboBoxLeak3Inib
            //
            this.comboBoxLeak3Inib.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak3Inib.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak3Inib, "comboBoxLeak3Inib");
            this.comboBoxLeak3Inib.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak3Inib.FormattingEnabled = true;
            this.comboBoxLeak3Inib.Items.AddRange(new object[] {
            resources.GetString("comboBoxLeak3Inib.Items"),
            resources.GetString("comboBoxLeak3Inib.Items1")});
            this.comboBoxLeak3Inib.Name = "comboBoxLeak3Inib";
            this.comboBoxLeak3Inib.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak3Inib_SelectedIndexChanged);
            //
            // label530
            //
            resources.ApplyResources(this.label530, "label530");
            this.label530.ForeColor = System.Drawing.Color.White;
            this.label530.Name = "label530";
            //
            // numericUpDownLeak3Inib
            //
            this.numericUpDownLeak3Inib.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak3Inib, "numericUpDownLeak3Inib");
            this.numericUpDownLeak3Inib.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak3Inib.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak3Inib.Name = "numericUpDownLeak3Inib";
            //
            // label1003
            //
            resources.ApplyResources(this.label1003, "label1003");
            this.label1003.ForeColor = System.Drawing.Color.White;
            this.label1003.Name = "label1003";
            //
            // groupBoxLeak3Azioni
            //
            this.groupBoxLeak3Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak3Azioni.Controls.Add(this.label532);
            this.groupBoxLeak3Azioni.Controls.Add(this.label533);
            this.groupBoxLeak3Azioni.Controls.Add(this.label823);
            this.groupBoxLeak3Azioni.Controls.Add(this.label824);
            this.groupBoxLeak3Azioni.Controls.Add(this.label825);
            this.groupBoxLeak3Azioni.Controls.Add(this.label826);
            this.groupBoxLeak3Azioni.Controls.Add(this.numericUpDownLeak3TempoComando3);
            this.groupBoxLeak3Azioni.Controls.Add(this.comboBoxLeak3Comando3);
            this.groupBoxLeak3Azioni.Controls.Add(this.numericUpDownLeak3TempoComando2);
            this.groupBoxLeak3Azioni.Controls.Add(this.comboBoxLeak3Comando2);
            this.groupBoxLeak3Azioni.Controls.Add(this.numericUpDownLeak3TempoComando);
            this.groupBoxLeak3Azioni.Controls.Add(this.comboBoxLeak3Comando);
            this.groupBoxLeak3Azioni.Controls.Add(this.label828);
            this.groupBoxLeak3Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxLeak3Azioni, "groupBoxLeak3Azioni");
            this.groupBoxLeak3Azioni.Name = "groupBoxLeak3Azioni";
            this.groupBoxLeak3Azioni.TabStop = false;
            //
            // label532
            //
            resources.ApplyResources(this.label532, "label532");
            this.label532.ForeColor = System.Drawing.Color.White;
            this.label532.Name = "label532";
            //
            // label533
            //
            resources.ApplyResources(this.label533, "label533");
            this.label533.ForeColor = System.Drawing.Color.White;
            this.label533.Name = "label533";
            //
            // label823
            //
            resources.ApplyResources(this.label823, "label823");
            this.label823.ForeColor = System.Drawing.Color.White;
            this.label823.Name = "label823";
            //
            // label824
            //
            resources.ApplyResources(this.label824, "label824");
            this.label824.ForeColor = System.Drawing.Color.White;
            this.label824.Name = "label824";
            //
            // label825
            //
            resources.ApplyResources(this.label825, "label825");
            this.label825.ForeColor = System.Drawing.Color.White;
            this.label825.Name = "label825";
            //
            // label826
            //
            resources.ApplyResources(this.label826, "label826");
            this.label826.ForeColor = System.Drawing.Color.White;
            this.label826.Name = "label826";
            //
            // numericUpDownLeak3TempoComando3
            //
            this.numericUpDownLeak3TempoComando3.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak3TempoComando3, "numericUpDownLeak3TempoComando3");
            this.numericUpDownLeak3TempoComando3.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak3TempoComando3.Name = "numericUpDownLeak3TempoComando3";
            //
            // comboBoxLeak3Comando3
            //
            this.comboBoxLeak3Comando3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak3Comando3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak3Comando3, "comboBoxLeak3Comando3");
            this.comboBoxLeak3Comando3.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak3Comando3.FormattingEnabled = true;
            this.comboBoxLeak3Comando3.Name = "comboBoxLeak3Comando3";
            this.comboBoxLeak3Comando3.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak3Comando3_SelectedIndexChanged);
            //
            // numericUpDownLeak3TempoComando2
            //
            this.numericUpDownLeak3TempoComando2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak3TempoComando2, "numericUpDownLeak3TempoComando2");
            this.numericUpDownLeak3TempoComando2.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak3TempoComando2.Name = "numericUpDownLeak3TempoComando2";
            this.numericUpDownLeak3TempoComando2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxLeak3Comando2
            //
            this.comboBoxLeak3Comando2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak3Comando2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak3Comando2, "comboBoxLeak3Comando2");
            this.comboBoxLeak3Comando2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak3Comando2.FormattingEnabled = true;
            this.comboBoxLeak3Comando2.Name = "comboBoxLeak3Comando2";
            this.comboBoxLeak3Comando2.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak3Comando2_SelectedIndexChanged);
            //
            // numericUpDownLeak3TempoComando
            //
            this.numericUpDownLeak3TempoComando.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak3TempoComando, "numericUpDownLeak3TempoComando");
            this.numericUpDownLeak3TempoComando.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak3TempoComando.Name = "numericUpDownLeak3TempoComando";
            this.numericUpDownLeak3TempoComando.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxLeak3Comando
            //
            this.comboBoxLeak3Comando.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak3Comando.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak3Comando, "comboBoxLeak3Comando");
            this.comboBoxLeak3Comando.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak3Comando.FormattingEnabled = true;
            this.comboBoxLeak3Comando.Name = "comboBoxLeak3Comando";
            this.comboBoxLeak3Comando.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak3Comando_SelectedIndexChanged);
            //
            // label828
            //
            resources.ApplyResources(this.label828, "label828");
            this.label828.ForeColor = System.Drawing.Color.White;
            this.label828.Name = "label828";
            //
            // groupBox19
            //
            this.groupBox19.BackColor = System.Drawing.Color.Transparent;
            this.groupBox19.Controls.Add(this.label1033);
            this.groupBox19.Controls.Add(this.label103);
            this.groupBox19.Controls.Add(this.textBoxLeak3Intervallo);
            this.groupBox19.Controls.Add(this.numericUpDownLeak3Soglia);
            this.groupBox19.Controls.Add(this.label522);
            this.groupBox19.Controls.Add(this.label523);
            resources.ApplyResources(this.groupBox19, "groupBox19");
            this.groupBox19.ForeColor = System.Drawing.Color.White;
            this.groupBox19.Name = "groupBox19";
            this.groupBox19.TabStop = false;
            //
            // label1033
            //
            resources.ApplyResources(this.label1033, "label1033");
            this.label1033.ForeColor = System.Drawing.Color.White;
            this.label1033.Name = "label1033";
            //
            // label103
            //
            resources.ApplyResources(this.label103, "label103");
            this.label103.ForeColor = System.Drawing.Color.White;
            this.label103.Name = "label103";
            //
            // textBoxLeak3Intervallo
            //
            this.textBoxLeak3Intervallo.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxLeak3Intervallo, "textBoxLeak3Intervallo");
            this.textBoxLeak3Intervallo.Name = "textBoxLeak3Intervallo";
            this.textBoxLeak3Intervallo.ReadOnly = true;
            //
            // numericUpDownLeak3Soglia
            //
            this.numericUpDownLeak3Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak3Soglia, "numericUpDownLeak3Soglia");
            this.numericUpDownLeak3Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak3Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownLeak3Soglia.Name = "numericUpDownLeak3Soglia";
            //
            // label522
            //
            resources.ApplyResources(this.label522, "label522");
            this.label522.ForeColor = System.Drawing.Color.White;
            this.label522.Name = "label522";
            //
            // label523
            //
            resources.ApplyResources(this.label523, "label523");
            this.label523.ForeColor = System.Drawing.Color.White;
            this.label523.Name = "label523";
            //
            // ButtonLeak3Destinatari
            //
            this.ButtonLeak3Destinatari.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonLeak3Destinatari, "ButtonLeak3Destinatari");
            this.ButtonLeak3Destinatari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonLeak3Destinatari.ForeColor = System.Drawing.Color.Black;
            this.ButtonLeak3Destinatari.Name = "ButtonLeak3Destinatari";
            this.ButtonLeak3Destinatari.UseVisualStyleBackColor = false;
            this.ButtonLeak3Destinatari.Click += new System.EventHandler(this.ButtonLeak3Destinatari_Click);
            //
            // label551
            //
            resources.ApplyResources(this.label551, "label551");
            this.label551.ForeColor = System.Drawing.Color.White;
            this.label551.Name = "label551";
            //
            // checkBoxLeak3InviaMail
            //
            resources.ApplyResources(this.checkBoxLeak3InviaMail, "checkBoxLeak3InviaMail");
            this.checkBoxLeak3InviaMail.Name = "checkBoxLeak3InviaMail";
            this.checkBoxLeak3InviaMail.UseVisualStyleBackColor = true;
            //
            // label554
            //
            resources.ApplyResources(this.label554, "label554");
            this.label554.ForeColor = System.Drawing.Color.White;
            this.label554.Name = "label554";
            //
            // label561
            //
            resources.ApplyResources(this.label561, "label561");
            this.label561.ForeColor = System.Drawing.Color.White;
            this.label561.Name = "label561";
            //
            // label562
            //
            resources.ApplyResources(this.label562, "label562");
            this.label562.ForeColor = System.Drawing.Color.White;
            this.label562.Name = "label562";
            //
            // checkBoxLeak3EseguiComando
            //
            resources.ApplyResources(this.checkBoxLeak3EseguiComando, "checkBoxLeak3EseguiComando");
            this.checkBoxLeak3EseguiComando.Name = "checkBoxLeak3EseguiComando";
            this.checkBoxLeak3EseguiComando.UseVisualStyleBackColor = true;
            this.checkBoxLeak3EseguiComando.CheckedChanged += new System.EventHandler(this.checkBoxLeak3EseguiComando_CheckedChanged);
            //
            // checkBoxLeak3InviaSms
            //
            resources.ApplyResources(this.checkBoxLeak3InviaSms, "checkBoxLeak3InviaSms");
            this.checkBoxLeak3InviaSms.Name = "checkBoxLeak3InviaSms";
            this.checkBoxLeak3InviaSms.UseVisualStyleBackColor = true;
            //
            // label563
            //
            resources.ApplyResources(this.label563, "label563");
            this.label563.ForeColor = System.Drawing.Color.White;
            this.label563.Name = "label563";
            //
            // textBoxLeak3Testo
            //
            resources.ApplyResources(this.textBoxLeak3Testo, "textBoxLeak3Testo");
            this.textBoxLeak3Testo.Name = "textBoxLeak3Testo";
            //
            // label565
            //
            resources.ApplyResources(this.label565, "label565");
            this.label565.ForeColor = System.Drawing.Color.White;
            this.label565.Name = "label565";
            //
            // comboBoxLeak3Enable
            //
            this.comboBoxLeak3Enable.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak3Enable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak3Enable, "comboBoxLeak3Enable");
            this.comboBoxLeak3Enable.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak3Enable.FormattingEnabled = true;
            this.comboBoxLeak3Enable.Items.AddRange(new object[] {
            resources.GetString("comboBoxLeak3Enable.Items"),
            resources.GetString("comboBoxLeak3Enable.Items1")});
            this.comboBoxLeak3Enable.Name = "comboBoxLeak3Enable";
            this.comboBoxLeak3Enable.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak3Enable_SelectedIndexChanged);
            //
            // tabPage42
            //
            this.tabPage42.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage42.Controls.Add(this.groupBoxLeak4);
            this.tabPage42.Controls.Add(this.label572);
            this.tabPage42.Controls.Add(this.comboBoxLeak4Enable);
            resources.ApplyResources(this.tabPage42, "tabPage42");
            this.tabPage42.Name = "tabPage42";
            //
            // groupBoxLeak4
            //
            this.groupBoxLeak4.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak4.Controls.Add(this.label545);
            this.groupBoxLeak4.Controls.Add(this.comboBoxLeak4Inib);
            this.groupBoxLeak4.Controls.Add(this.label546);
            this.groupBoxLeak4.Controls.Add(this.numericUpDownLeak4Inib);
            this.groupBoxLeak4.Controls.Add(this.label549);
            this.groupBoxLeak4.Controls.Add(this.groupBoxLeak4Azioni);
            this.groupBoxLeak4.Controls.Add(this.groupBox14);
            this.groupBoxLeak4.Controls.Add(this.ButtonLeak4Destinatari);
            this.groupBoxLeak4.Controls.Add(this.label564);
            this.groupBoxLeak4.Controls.Add(this.checkBoxLeak4InviaMail);
            this.groupBoxLeak4.Controls.Add(this.label568);
            this.groupBoxLeak4.Controls.Add(this.label569);
            this.groupBoxLeak4.Controls.Add(this.label570);
            this.groupBoxLeak4.Controls.Add(this.checkBoxLeak4EseguiComando);
            this.groupBoxLeak4.Controls.Add(this.checkBoxLeak4InviaSms);
            this.groupBoxLeak4.Controls.Add(this.label571);
            this.groupBoxLeak4.Controls.Add(this.textBoxLeak4Testo);
            resources.ApplyResources(this.groupBoxLeak4, "groupBoxLeak4");
            this.groupBoxLeak4.ForeColor = System.Drawing.Color.White;
            this.groupBoxLeak4.Name = "groupBoxLeak4";
            this.groupBoxLeak4.TabStop = false;
            //
            // label545
            //
            resources.ApplyResources(this.label545, "label545");
            this.label545.ForeColor = System.Drawing.Color.White;
            this.label545.Name = "label545";
            //
            // comboBoxLeak4Inib
            //
            this.comboBoxLeak4Inib.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Inib.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Inib, "comboBoxLeak4Inib");
            this.comboBoxLeak4Inib.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Inib.FormattingEnabled = true;
            this.comboBoxLeak4Inib.Items.AddRange(new object[] {
            resources.GetString("comboBoxLeak4Inib.Items"),
            resources.GetString("comboBoxLeak4Inib.Items1")});
            this.comboBoxLeak4Inib.Name = "comboBoxLeak4Inib";
            this.comboBoxLeak4Inib.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Inib_SelectedIndexChanged);
            //
            // label546
            //
            resources.ApplyResources(this.label546, "label546");
            this.label546.ForeColor = System.Drawing.Color.White;
            this.label546.Name = "label546";
            //
            // numericUpDownLeak4Inib
            //
            this.numericUpDownLeak4Inib.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4Inib, "numericUpDownLeak4Inib");
            this.numericUpDownLeak4Inib.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak4Inib.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak4Inib.Name = "numericUpDownLeak4Inib";
            //
            // label549
            //
            resources.ApplyResources(this.label549, "label549");
            this.label549.ForeColor = System.Drawing.Color.White;
            this.label549.Name = "label549";
            //
            // groupBoxLeak4Azioni
            //
            this.groupBoxLeak4Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak4Azioni.Controls.Add(this.label552);
            this.groupBoxLeak4Azioni.Controls.Add(this.label553);
            this.groupBoxLeak4Azioni.Controls.Add(this.label830);
            this.groupBoxLeak4Azioni.Controls.Add(this.label833);
            this.groupBoxLeak4Azioni.Controls.Add(this.label834);
            this.groupBoxLeak4Azioni.Controls.Add(this.label835);
            this.groupBoxLeak4Azioni.Controls.Add(this.numericUpDownLeak4TempoComando3);
            this.groupBoxLeak4Azioni.Controls.Add(this.comboBoxLeak4Comando3);
            this.groupBoxLeak4Azioni.Controls.Add(this.numericUpDownLeak4TempoComando2);
            this.groupBoxLeak4Azioni.Controls.Add(this.comboBoxLeak4Comando2);
            this.groupBoxLeak4Azioni.Controls.Add(this.numericUpDownLeak4TempoComando);
            this.groupBoxLeak4Azioni.Controls.Add(this.comboBoxLeak4Comando);
            this.groupBoxLeak4Azioni.Controls.Add(this.label836);
            this.groupBoxLeak4Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxLeak4Azioni, "groupBoxLeak4Azioni");
            this.groupBoxLeak4Azioni.Name = "groupBoxLeak4Azioni";
            this.groupBoxLeak4Azioni.TabStop = false;
            //
            // label552
            //
            resources.ApplyResources(this.label552, "label552");
            this.label552.ForeColor = System.Drawing.Color.White;
            this.label552.Name = "label552";
            //
            // label553
            //
            resources.ApplyResources(this.label553, "label553");
            this.label553.ForeColor = System.Drawing.Color.White;
            this.label553.Name = "label553";
            //
            // label830
            //
            resources.ApplyResources(this.label830, "label830");
            this.label830.ForeColor = System.Drawing.Color.White;
            this.label830.Name = "label830";
            //
            // label833
            //
            resources.ApplyResources(this.label833, "label833");
            this.label833.ForeColor = System.Drawing.Color.White;
            this.label833.Name = "label833";
            //
            // label834
            //
            resources.ApplyResources(this.label834, "label834");
            this.label834.ForeColor = System.Drawing.Color.White;
            this.label834.Name = "label834";
            //
            // label835
            //
            resources.ApplyResources(this.label835, "label835");
            this.label835.ForeColor = System.Drawing.Color.White;
            this.label835.Name = "label835";
            //
            // numericUpDownLeak4TempoComando3
            //
            this.numericUpDownLeak4TempoComando3.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4TempoComando3, "numericUpDownLeak4TempoComando3");
            this.numericUpDownLeak4TempoComando3.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak4TempoComando3.Name = "numericUpDownLeak4TempoComando3";
            //
            // comboBoxLeak4Comando3
            //
            this.comboBoxLeak4Comando3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Comando3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Comando3, "comboBoxLeak4Comando3");
            this.comboBoxLeak4Comando3.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Comando3.FormattingEnabled = true;
            this.comboBoxLeak4Comando3.Name = "comboBoxLeak4Comando3";
            this.comboBoxLeak4Comando3.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Comando3_SelectedIndexChanged);
            //
            // numericUpDownLeak4TempoComando2
            //
            this.numericUpDownLeak4TempoComando2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4TempoComando2, "numericUpDownLeak4TempoComando2");
            this.numericUpDownLeak4TempoComando2.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak4TempoComando2.Name = "numericUpDownLeak4TempoComando2";
            this.numericUpDownLeak4TempoComando2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxLeak4Comando2
            //
            this.comboBoxLeak4Comando2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Comando2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Comando2, "comboBoxLeak4Comando2");
            this.comboBoxLeak4Comando2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Comando2.FormattingEnabled = true;
            this.comboBoxLeak4Comando2.Name = "comboBoxLeak4Comando2";
            this.comboBoxLeak4Comando2.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Comando2_SelectedIndexChanged);
            //
            // numericUpDownLeak4TempoComando
            //
            this.numericUpDownLeak4TempoComando.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4TempoComando, "numericUpDownLeak4TempoComando");
            this.numericUpDownLeak4TempoComando.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak4TempoComando.Name = "numericUpDownLeak4TempoComando";
            this.numericUpDownLeak4TempoComando.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxLeak4Comando
            //
            this.comboBoxLeak4Comando.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Comando.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Comando, "comboBoxLeak4Comando");
            this.comboBoxLeak4Comando.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Comando.FormattingEnabled = true;
            this.comboBoxLeak4Comando.Name = "comboBoxLeak4Comando";
            this.comboBoxLeak4Comando.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Comando_SelectedIndexChanged);
            //
            // label836
            //
            resources.ApplyResources(this.label836, "label836");
            this.label836.ForeColor = System.Drawing.Color.White;
            this.label836.Name = "label836";
            //
            // groupBox14
            //
            this.groupBox14.BackColor = System.Drawing.Color.Transparent;
            this.groupBox14.Controls.Add(this.label1034);
            this.groupBox14.Controls.Add(this.label394);
            this.groupBox14.Controls.Add(this.textBoxLeak4Intervallo);
            this.groupBox14.Controls.Add(this.numericUpDownLeak4Soglia);
            this.groupBox14.Controls.Add(this.label540);
            this.groupBox14.Controls.Add(this.label541);
            resources.ApplyResources(this.groupBox14, "groupBox14");
            this.groupBox14.ForeColor = System.Drawing.Color.White;
            this.groupBox14.Name = "groupBox14";
            this.groupBox14.TabStop = false;
            //
            // label1034
            //
            resources.ApplyResources(this.label1034, "label1034");
            this.label1034.ForeColor = System.Drawing.Color.White;
            this.label1034.Name = "label1034";
            //
            // label394
            //
            resources.ApplyResources(this.label394, "label394");
            this.label394.ForeColor = System.Drawing.Color.White;
            this.label394.Name = "label394";
            //
            // textBoxLeak4Intervallo
            //
            this.textBoxLeak4Intervallo.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxLeak4Intervallo, "textBoxLeak4Intervallo");
            this.textBoxLeak4Intervallo.Name = "textBoxLeak4Intervallo";
            this.textBoxLeak4Intervallo.ReadOnly = true;
            //
            // numericUpDownLeak4Soglia
            //
            this.numericUpDownLeak4Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4Soglia, "numericUpDownLeak4Soglia");
            this.numericUpDownLeak4Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak4Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownLeak4Soglia.Name = "numericUpDownLeak4Soglia";
            //
            // label540
            //
            resources.ApplyResources(this.label540, "label540");
            this.label540.ForeColor = System.Drawing.Color.White;
            this.label540.Name = "label540";
            //
            // label541
            //
            resources.ApplyResources(this.label541, "label541");
            this.label541.ForeColor = System.Drawing.Color.White;
            this.label541.Name = "label541";
            //
            // ButtonLeak4Destinatari
            //
            this.ButtonLeak4Destinatari.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonLeak4Destinatari, "ButtonLeak4Destinatari");
            this.ButtonLeak4Destinatari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonLeak4Destinatari.ForeColor = System.Drawing.Color.Black;
            this.ButtonLeak4Destinatari.Name = "ButtonLeak4Destinatari";
            this.ButtonLeak4Destinatari.UseVisualStyleBackColor = false;
            this.ButtonLeak4Destinatari.Click += new System.EventHandler(this.ButtonLeak4Destinatari_Click);
            //
            // label564
            //
            resources.ApplyResources(this.label564, "label564");
            this.label564.ForeColor = System.Drawing.Color.White;
            this.label564.Name = "label564";
            //
            // checkBoxLeak4InviaMail
            //
            resources.ApplyResources(this.checkBoxLeak4InviaMail, "checkBoxLeak4InviaMail");
            this.checkBoxLeak4InviaMail.Name = "checkBoxLeak4InviaMail";
            this.checkBoxLeak4InviaMail.UseVisualStyleBackColor = true;
            //
            // label568
            //
            resources.ApplyResources(this.label568, "label568");
            this.label568.ForeColor = System.Drawing.Color.White;
            this.label568.Name = "label568";
            //
            // label569
            //
            resources.ApplyResources(this.label569, "label569");
            this.label569.ForeColor = System.Drawing.Color.White;
            this.label569.Name = "label569";
            //
            // label570
            //
            resources.ApplyResources(this.label570, "label570");
            this.label570.ForeColor = System.Drawing.Color.White;
            this.label570.Name = "label570";
            //
            // checkBoxLeak4EseguiComando
            //
            resources.ApplyResources(this.checkBoxLeak4EseguiComando, "checkBoxLeak4EseguiComando");
            this.checkBoxLeak4EseguiComando.Name = "checkBoxLeak4EseguiComando";
            this.checkBoxLeak4EseguiComando.UseVisualStyleBackColor = true;
            this.checkBoxLeak4EseguiComando.CheckedChanged += new System.EventHandler(this.checkBoxLeak4EseguiComando_CheckedChanged);
            //
            // checkBoxLeak4InviaSms
            //
            resources.ApplyResources(this.checkBoxLeak4InviaSms, "checkBoxLeak4InviaSms");
            this.checkBoxLeak4InviaSms.Name = "checkBoxLeak4InviaSms";
            this.checkBoxLeak4InviaSms.UseVisualStyleBackColor = true;
            //
            // label571
            //
            resources.ApplyResources(this.label571, "label571");
            this.label571.ForeColor = System.Drawing.Color.White;
            this.label571.Name = "label571";
            //
            // textBoxLeak4Testo
            //
            resources.ApplyResources(this.textBoxLeak4Testo, "textBoxLeak4Testo");
            this.textBoxLeak4Testo.Name = "textBoxLeak4Testo";
            //
            // label572
            //
            resources.ApplyResources(this.label572, "label572");
            this.label572.ForeColor = System.Drawing.Color.White;
            this.label572.Name = "label572";
            //
            // comboBoxLeak4Enable
            //
            this.comboBoxLeak4Enable.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Enable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Enable, "comboBoxLeak4Enable");
            this.comboBoxLeak4Enable.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Enable.FormattingEnabled = true;
            this.comboBoxLeak4Enable.Items.AddRange(new object[] {
            resources.GetString("comboBoxLeak4Enable.Items"),
            resources.GetString("comboBoxLeak4Enable.Items1")});
            this.comboBoxLeak4Enable.Name = "comboBoxLeak4Enable";
            this.comboBoxLeak4Enable.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Enable_SelectedIndexChanged);
            //
            // label580
            //
            resources.ApplyResources(this.label580, "label580");
            this.label580.ForeColor = System.Drawing.Color.White;
            this.label580.Name = "label580";
            //
            // tabPage40
            //
            this.tabPage40.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage40.Controls.Add(this.tabControl7);
            this.tabPage40.Controls.Add(this.label4);
            resources.ApplyResources(this.tabPage40, "tabPage40");
            this.tabPage40.Name = "tabPage40";
            //
            // tabControl7
            //
            this.tabControl7.Controls.Add(this.tabPage46);
            this.tabControl7.Controls.Add(this.tabPage49);
            this.tabControl7.Controls.Add(this.tabPage47);
            this.tabControl7.Controls.Add(this.tabPage48);
            resources.ApplyResources(this.tabControl7, "tabControl7");
            this.tabControl7.Name = "tabControl7";
            this.tabControl7.SelectedIndex = 0;
            //
            // tabPage46
            //
            this.tabPage46.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage46.Controls.Add(this.groupBoxHours1Allarme);
            this.tabPage46.Controls.Add(this.label527);
            this.tabPage46.Controls.Add(this.comboBoxHours1EnableAl);
            resources.ApplyResources(this.tabPage46, "tabPage46");
            this.tabPage46.Name = "tabPage46";
            //
            // groupBoxHours1Allarme
            //
            this.groupBoxHours1Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours1Allarme.Controls.Add(this.groupBoxHours1Azioni);
            this.groupBoxHours1Allarme.Controls.Add(this.label656);
            this.groupBoxHours1Allarme.Controls.Add(this.checkBoxResetHours1);
            this.groupBoxHours1Allarme.Controls.Add(this.label539);
            this.groupBoxHours1Allarme.Controls.Add(this.comboBoxHours1LogicaAl);
            this.groupBoxHours1Allarme.Controls.Add(this.label528);
            this.groupBoxHours1Allarme.Controls.Add(this.numericUpDownHours1Soglia);
            this.groupBoxHours1Allarme.Controls.Add(this.label34);
            this.groupBoxHours1Allarme.Controls.Add(this.numericUpDownHours1InibAl);
            this.groupBoxHours1Allarme.Controls.Add(this.label37);
            this.groupBoxHours1Allarme.Controls.Add(this.ButtonHours1DestinatariAl);
            this.groupBoxHours1Allarme.Controls.Add(this.label340);
            this.groupBoxHours1Allarme.Controls.Add(this.checkBoxHours1InviaMailAl);
            this.groupBoxHours1Allarme.Controls.Add(this.label463);
            this.groupBoxHours1Allarme.Controls.Add(this.label519);
            this.groupBoxHours1Allarme.Controls.Add(this.label520);
            this.groupBoxHours1Allarme.Controls.Add(this.checkBoxHours1EseguiComandoAl);
            this.groupBoxHours1Allarme.Controls.Add(this.checkBoxHours1InviaSmsAl);
            this.groupBoxHours1Allarme.Controls.Add(this.label524);
            this.groupBoxHours1Allarme.Controls.Add(this.textBoxHours1TestoAl);
            this.groupBoxHours1Allarme.Controls.Add(this.label526);
            resources.ApplyResources(this.groupBoxHours1Allarme, "groupBoxHours1Allarme");
            this.groupBoxHours1Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxHours1Allarme.Name = "groupBoxHours1Allarme";
            this.groupBoxHours1Allarme.TabStop = false;
            //
            // groupBoxHours1Azioni
            //
            this.groupBoxHours1Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours1Azioni.Controls.Add(this.label566);
            this.groupBoxHours1Azioni.Controls.Add(this.label567);
            this.groupBoxHours1Azioni.Controls.Add(this.label837);
            this.groupBoxHours1Azioni.Controls.Add(this.label838);
            this.groupBoxHours1Azioni.Controls.Add(this.label839);
            this.groupBoxHours1Azioni.Controls.Add(this.label840);
            this.groupBoxHours1Azioni.Controls.Add(this.numericUpDownHours1TempoComando3Al);
            this.groupBoxHours1Azioni.Controls.Add(this.comboBoxHours1Comando3Al);
            this.groupBoxHours1Azioni.Controls.Add(this.numericUpDownHours1TempoComando2Al);
            this.groupBoxHours1Azioni.Controls.Add(this.comboBoxHours1Comando2Al);
            this.groupBoxHours1Azioni.Controls.Add(this.numericUpDownHours1TempoComandoAl);
            this.groupBoxHours1Azioni.Controls.Add(this.comboBoxHours1ComandoAl);
            this.groupBoxHours1Azioni.Controls.Add(this.label841);
            this.groupBoxHours1Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxHours1Azioni, "groupBoxHours1Azioni");
            this.groupBoxHours1Azioni.Name = "groupBoxHours1Azioni";
            this.groupBoxHours1Azioni.TabStop = false;
            //
            // label566
            //
            resources.ApplyResources(this.label566, "label566");
            this.label566.ForeColor = System.Drawing.Color.White;
            this.label566.Name = "label566";
            //
            // label567
            //
            resources.ApplyResources(this.label567, "label567");
            this.label567.ForeColor = System.Drawing.Color.White;
            this.label567.Name = "label567";
            //
            // label837
            //
            resources.ApplyResources(this.label837, "label837");
            this.label837.ForeColor = System.Drawing.Color.White;
            this.label837.Name = "label837";
            //
            // label838
            //
            resources.ApplyResources(this.label838, "label838");
            this.label838.ForeColor = System.Drawing.Color.White;
            this.label838.Name = "label838";
            //
            // label839
            //
            resources.ApplyResources(this.label839, "label839");
            this.label839.ForeColor = System.Drawing.Color.White;
            this.label839.Name = "label839";
            //
            // label840
            //
            resources.ApplyResources(this.label840, "label840");
            this.label840.ForeColor = System.Drawing.Color.White;
            this.label840.Name = "label840";
            //
            // numericUpDownHours1TempoComando3Al
            //
            this.numericUpDownHours1TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1TempoComando3Al, "numericUpDownHours1TempoComando3Al");
            this.numericUpDownHours1TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours1TempoComando3Al.Name = "numericUpDownHours1TempoComando3Al";
            //
            // comboBoxHours1Comando3Al
            //
            this.comboBoxHours1Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1Comando3Al, "comboBoxHours1Comando3Al");
            this.comboBoxHours1Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1Comando3Al.FormattingEnabled = true;
            this.comboBoxHours1Comando3Al.Name = "comboBoxHours1Comando3Al";
            this.comboBoxHours1Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours1Comando3Al_SelectedIndexChanged);
            //
            // numericUpDownHours1TempoComando2Al
            //
            this.numericUpDownHours1TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1TempoComando2Al, "numericUpDownHours1TempoComando2Al");
            this.numericUpDownHours1TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours1TempoComando2Al.Name = "numericUpDownHours1TempoComando2Al";
            this.numericUpDownHours1TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxHours1Comando2Al
            //
            this.comboBoxHours1Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1Comando2Al, "comboBoxHours1Comando2Al");
            this.comboBoxHours1Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1Comando2Al.FormattingEnabled = true;
            this.comboBoxHours1Comando2Al.Name = "comboBoxHours1Comando2Al";
            this.comboBoxHours1Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours1Comando2Al_SelectedIndexChanged);
            //
            // numericUpDownHours1TempoComandoAl
            //
            this.numericUpDownHours1TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1TempoComandoAl, "numericUpDownHours1TempoComandoAl");
            this.numericUpDownHours1TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours1TempoComandoAl.Name = "numericUpDownHours1TempoComandoAl";
            this.numericUpDownHours1TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxHours1ComandoAl
            //
            this.comboBoxHours1ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1ComandoAl, "comboBoxHours1ComandoAl");
            this.comboBoxHours1ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1ComandoAl.FormattingEnabled = true;
            this.comboBoxHours1ComandoAl.Name = "comboBoxHours1ComandoAl";
            this.comboBoxHours1ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours1ComandoAl_SelectedIndexChanged);
            //
            // label841
            //
            resources.ApplyResources(this.label841, "label841");
            this.label841.ForeColor = System.Drawing.Color.White;
            this.label841.Name = "label841";
            //
            // label656
            //
            resources.ApplyResources(this.label656, "label656");
            this.label656.ForeColor = System.Drawing.Color.White;
            this.label656.Name = "label656";
            //
            // checkBoxResetHours1
            //
            resources.ApplyResources(this.checkBoxResetHours1, "checkBoxResetHours1");
            this.checkBoxResetHours1.Name = "checkBoxResetHours1";
            this.checkBoxResetHours1.UseVisualStyleBackColor = true;
            //
            // label539
            //
            resources.ApplyResources(this.label539, "label539");
            this.label539.ForeColor = System.Drawing.Color.White;
            this.label539.Name = "label539";
            //
            // comboBoxHours1LogicaAl
            //
            this.comboBoxHours1LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1LogicaAl, "comboBoxHours1LogicaAl");
            this.comboBoxHours1LogicaAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1LogicaAl.FormattingEnabled = true;
            this.comboBoxHours1LogicaAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxHours1LogicaAl.Items"),
            resources.GetString("comboBoxHours1LogicaAl.Items1")});
            this.comboBoxHours1LogicaAl.Name = "comboBoxHours1LogicaAl";
            //
            // label528
            //
            resources.ApplyResources(this.label528, "label528");
            this.label528.ForeColor = System.Drawing.Color.White;
            this.label528.Name = "label528";
            //
            // numericUpDownHours1Soglia
            //
            this.numericUpDownHours1Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1Soglia, "numericUpDownHours1Soglia");
            this.numericUpDownHours1Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours1Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownHours1Soglia.Name = "numericUpDownHours1Soglia";
            this.numericUpDownHours1Soglia.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            //
            // label34
            //
            resources.ApplyResources(this.label34, "label34");
            this.label34.ForeColor = System.Drawing.Color.White;
            this.label34.Name = "label34";
            //
            // numericUpDownHours1InibAl
            //
            this.numericUpDownHours1InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1InibAl, "numericUpDownHours1InibAl");
            this.numericUpDownHours1InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours1InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours1InibAl.Name = "numericUpDownHours1InibAl";
            //
            // label37
            //
            resources.ApplyResources(this.label37, "label37");
            this.label37.ForeColor = System.Drawing.Color.White;
            this.label37.Name = "label37";
            //
            // ButtonHours1DestinatariAl
            //
            this.ButtonHours1DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonHours1DestinatariAl, "ButtonHours1DestinatariAl");
            this.ButtonHours1DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonHours1DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonHours1DestinatariAl.Name = "ButtonHours1DestinatariAl";
            this.ButtonHours1DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonHours1DestinatariAl.Click += new System.EventHandler(this.ButtonHours1DestinatariAl_Click);
            //
            // label340
            //
            resources.ApplyResources(this.label340, "label340");
            this.label340.ForeColor = System.Drawing.Color.White;
            this.label340.Name = "label340";
            //
            // checkBoxHours1InviaMailAl
            //
            resources.ApplyResources(this.checkBoxHours1InviaMailAl, "checkBoxHours1InviaMailAl");
            this.checkBoxHours1InviaMailAl.Name = "checkBoxHours1InviaMailAl";
            this.checkBoxHours1InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label463
            //
            resources.ApplyResources(this.label463, "label463");
            this.label463.ForeColor = System.Drawing.Color.White;
            this.label463.Name = "label463";
            //
            // label519
            //
            resources.ApplyResources(this.label519, "label519");
            this.label519.ForeColor = System.Drawing.Color.White;
            this.label519.Name = "label519";
            //
            // label520
            //
            resources.ApplyResources(this.label520, "label520");
            this.label520.ForeColor = System.Drawing.Color.White;
            this.label520.Name = "label520";
            //
            // checkBoxHours1EseguiComandoAl
            //
            resources.ApplyResources(this.checkBoxHours1EseguiComandoAl, "checkBoxHours1EseguiComandoAl");
            this.checkBoxHours1EseguiComandoAl.Name = "checkBoxHours1EseguiComandoAl";
            this.checkBoxHours1EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxHours1EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours1EseguiComandoAl_CheckedChanged);
            //
            // checkBoxHours1InviaSmsAl
            //
            resources.ApplyResources(this.checkBoxHours1InviaSmsAl, "checkBoxHours1InviaSmsAl");
            this.checkBoxHours1InviaSmsAl.Name = "checkBoxHours1InviaSmsAl";
            this.checkBoxHours1InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label524
            //
            resources.ApplyResources(this.label524, "label524");
            this.label524.ForeColor = System.Drawing.Color.White;
            this.label524.Name = "label524";
            //
            // textBoxHours1TestoAl
            //
            resources.ApplyResources(this.textBoxHours1TestoAl, "textBoxHours1TestoAl");
            this.textBoxHours1TestoAl.Name = "textBoxHours1TestoAl";
            //
            // label526
            //
            resources.ApplyResources(this.label526, "label526");
            this.label526.ForeColor = System.Drawing.Color.White;
            this.label526.Name = "label526";
            //
            // label527
            //
            resources.ApplyResources(this.label527, "label527");
            this.label527.ForeColor = System.Drawing.Color.White;
            this.label527.Name = "label527";
            //
            // comboBoxHours1EnableAl
            //
            this.comboBoxHours1EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1EnableAl, "comboBoxHours1EnableAl");
            this.comboBoxHours1EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1EnableAl.FormattingEnabled = true;
            this.comboBoxHours1EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxHours1EnableAl.Items"),
            resources.GetString("comboBoxHours1EnableAl.Items1")});
            this.comboBoxHours1EnableAl.Name = "comboBoxHours1EnableAl";
            this.comboBoxHours1EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours1EnableAl_SelectedIndexChanged);
            //
            // tabPage49
            //
            this.tabPage49.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage49.Controls.Add(this.groupBoxHours2Allarme);
            this.tabPage49.Controls.Add(this.label633);
            this.tabPage49.Controls.Add(this.comboBoxHours2EnableAl);
            resources.ApplyResources(this.tabPage49, "tabPage49");
            this.tabPage49.Name = "tabPage49";
            //
            // groupBoxHours2Allarme
            //
            this.groupBoxHours2Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours2Allarme.Controls.Add(this.groupBoxHours2Azioni);
            this.groupBoxHours2Allarme.Controls.Add(this.label655);
            this.groupBoxHours2Allarme.Controls.Add(this.checkBoxResetHours2);
            this.groupBoxHours2Allarme.Controls.Add(this.label621);
            this.groupBoxHours2Allarme.Controls.Add(this.comboBoxHours2LogicaAl);
            this.groupBoxHours2Allarme.Controls.Add(this.label622);
            this.groupBoxHours2Allarme.Controls.Add(this.numericUpDownHours2Soglia);
            this.groupBoxHours2Allarme.Controls.Add(this.label623);
            this.groupBoxHours2Allarme.Controls.Add(this.numericUpDownHours2InibAl);
            this.groupBoxHours2Allarme.Controls.Add(this.label624);
            this.groupBoxHours2Allarme.Controls.Add(this.ButtonHours2DestinatariAl);
            this.groupBoxHours2Allarme.Controls.Add(this.label625);
            this.groupBoxHours2Allarme.Controls.Add(this.checkBoxHours2InviaMailAl);
            this.groupBoxHours2Allarme.Controls.Add(this.label628);
            this.groupBoxHours2Allarme.Controls.Add(this.label629);
            this.groupBoxHours2Allarme.Controls.Add(this.label630);
            this.groupBoxHours2Allarme.Controls.Add(this.checkBoxHours2EseguiComandoAl);
            this.groupBoxHours2Allarme.Controls.Add(this.checkBoxHours2InviaSmsAl);
            this.groupBoxHours2Allarme.Controls.Add(this.label631);
            this.groupBoxHours2Allarme.Controls.Add(this.textBoxHours2TestoAl);
            this.groupBoxHours2Allarme.Controls.Add(this.label632);
            resources.ApplyResources(this.groupBoxHours2Allarme, "groupBoxHours2Allarme");
            this.groupBoxHours2Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxHours2Allarme.Name = "groupBoxHours2Allarme";
            this.groupBoxHours2Allarme.TabStop = false;
            //
            // groupBoxHours2Azioni
            //
            this.groupBoxHours2Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours2Azioni.Controls.Add(this.label345);
            this.groupBoxHours2Azioni.Controls.Add(this.label462);
            this.groupBoxHours2Azioni.Controls.Add(this.label842);
            this.groupBoxHours2Azioni.Controls.Add(this.label843);
            this.groupBoxHours2Azioni.Controls.Add(this.label844);
            this.groupBoxHours2Azioni.Controls.Add(this.label845);
            this.groupBoxHours2Azioni.Controls.Add(this.numericUpDownHours2TempoComando3Al);
            this.groupBoxHours2Azioni.Controls.Add(this.comboBoxHours2Comando3Al);
            this.groupBoxHours2Azioni.Controls.Add(this.numericUpDownHours2TempoComando2Al);
            this.groupBoxHours2Azioni.Controls.Add(this.comboBoxHours2Comando2Al);
            this.groupBoxHours2Azioni.Controls.Add(this.numericUpDownHours2TempoComandoAl);
            this.groupBoxHours2Azioni.Controls.Add(this.comboBoxHours2ComandoAl);
            this.groupBoxHours2Azioni.Controls.Add(this.label846);
            this.groupBoxHours2Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxHours2Azioni, "groupBoxHours2Azioni");
            this.groupBoxHours2Azioni.Name = "groupBoxHours2Azioni";
            this.groupBoxHours2Azioni.TabStop = false;
            //
            // label345
            //
            resources.ApplyResources(this.label345, "label345");
            this.label345.ForeColor = System.Drawing.Color.White;
            this.label345.Name = "label345";
            //
            // label462
            //
            resources.ApplyResources(this.label462, "label462");
            this.label462.ForeColor = System.Drawing.Color.White;
            this.label462.Name = "label462";
            //
            // label842
            //
            resources.ApplyResources(this.label842, "label842");
            this.label842.ForeColor = System.Drawing.Color.White;
            this.label842.Name = "label842";
            //
            // label843
            //
            resources.ApplyResources(this.label843, "label843");
            this.label843.ForeColor = System.Drawing.Color.White;
            this.label843.Name = "label843";
            //
            // label844
            //
            resources.ApplyResources(this.label844, "label844");
            this.label844.ForeColor = System.Drawing.Color.White;
            this.label844.Name = "label844";
            //
            // label845
            //
            resources.ApplyResources(this.label845, "label845");
            this.label845.ForeColor = System.Drawing.Color.White;
            this.label845.Name = "label845";
            //
            // numericUpDownHours2TempoComando3Al
            //
            this.numericUpDownHours2TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2TempoComando3Al, "numericUpDownHours2TempoComando3Al");
            this.numericUpDownHours2TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours2TempoComando3Al.Name = "numericUpDownHours2TempoComando3Al";
            //
            // comboBoxHours2Comando3Al
            //
            this.comboBoxHours2Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2Comando3Al, "comboBoxHours2Comando3Al");
            this.comboBoxHours2Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2Comando3Al.FormattingEnabled = true;
            this.comboBoxHours2Comando3Al.Name = "comboBoxHours2Comando3Al";
            this.comboBoxHours2Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours2Comando3Al_SelectedIndexChanged);
            //
            // numericUpDownHours2TempoComando2Al
            //
            this.numericUpDownHours2TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2TempoComando2Al, "numericUpDownHours2TempoComando2Al");
            this.numericUpDownHours2TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours2TempoComando2Al.Name = "numericUpDownHours2TempoComando2Al";
            this.numericUpDownHours2TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxHours2Comando2Al
            //
            this.comboBoxHours2Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2Comando2Al, "comboBoxHours2Comando2Al");
            this.comboBoxHours2Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2Comando2Al.FormattingEnabled = true;
            this.comboBoxHours2Comando2Al.Name = "comboBoxHours2Comando2Al";
            this.comboBoxHours2Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours2Comando2Al_SelectedIndexChanged);
            //
            // numericUpDownHours2TempoComandoAl
            //
            this.numericUpDownHours2TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2TempoComandoAl, "numericUpDownHours2TempoComandoAl");
            this.numericUpDownHours2TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours2TempoComandoAl.Name = "numericUpDownHours2TempoComandoAl";
            this.numericUpDownHours2TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxHours2ComandoAl
            //
            this.comboBoxHours2ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2ComandoAl, "comboBoxHours2ComandoAl");
            this.comboBoxHours2ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2ComandoAl.FormattingEnabled = true;
            this.comboBoxHours2ComandoAl.Name = "comboBoxHours2ComandoAl";
            this.comboBoxHours2ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours2ComandoAl_SelectedIndexChanged);
            //
            // label846
            //
            resources.ApplyResources(this.label846, "label846");
            this.label846.ForeColor = System.Drawing.Color.White;
            this.label846.Name = "label846";
            //
            // label655
            //
            resources.ApplyResources(this.label655, "label655");
            this.label655.ForeColor = System.Drawing.Color.White;
            this.label655.Name = "label655";
        }
    }
}
