namespace Easy_AlriVan {
    using System;
    
    
    public partial class procedura_guidata : System.Windows.Forms.Form {
        
        private void InitializeComponentPart15() {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            resources.ApplyResources(this.numericUpDownLeak3Inib, "numericUpDownLeak3Inib");
            this.numericUpDownLeak3Inib.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak3Inib.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownLeak3Inib.Name = "numericUpDownLeak3Inib";
            resources.ApplyResources(this.label550, "label550");
            this.label550.ForeColor = System.Drawing.Color.White;
            this.label550.Name = "label550";
            this.ButtonLeak3Destinatari.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonLeak3Destinatari, "ButtonLeak3Destinatari");
            this.ButtonLeak3Destinatari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonLeak3Destinatari.ForeColor = System.Drawing.Color.Black;
            this.ButtonLeak3Destinatari.Name = "ButtonLeak3Destinatari";
            this.ButtonLeak3Destinatari.UseVisualStyleBackColor = false;
            this.ButtonLeak3Destinatari.Click += new System.EventHandler(this.ButtonLeak3Destinatari_Click);
            resources.ApplyResources(this.label551, "label551");
            this.label551.ForeColor = System.Drawing.Color.White;
            this.label551.Name = "label551";
            resources.ApplyResources(this.checkBoxLeak3InviaMail, "checkBoxLeak3InviaMail");
            this.checkBoxLeak3InviaMail.Name = "checkBoxLeak3InviaMail";
            this.checkBoxLeak3InviaMail.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label554, "label554");
            this.label554.ForeColor = System.Drawing.Color.White;
            this.label554.Name = "label554";
            resources.ApplyResources(this.label561, "label561");
            this.label561.ForeColor = System.Drawing.Color.White;
            this.label561.Name = "label561";
            resources.ApplyResources(this.label562, "label562");
            this.label562.ForeColor = System.Drawing.Color.White;
            this.label562.Name = "label562";
            resources.ApplyResources(this.checkBoxLeak3EseguiComando, "checkBoxLeak3EseguiComando");
            this.checkBoxLeak3EseguiComando.Name = "checkBoxLeak3EseguiComando";
            this.checkBoxLeak3EseguiComando.UseVisualStyleBackColor = true;
            this.checkBoxLeak3EseguiComando.CheckedChanged += new System.EventHandler(this.checkBoxLeak3EseguiComando_CheckedChanged);
            resources.ApplyResources(this.checkBoxLeak3InviaSms, "checkBoxLeak3InviaSms");
            this.checkBoxLeak3InviaSms.Name = "checkBoxLeak3InviaSms";
            this.checkBoxLeak3InviaSms.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label563, "label563");
            this.label563.ForeColor = System.Drawing.Color.White;
            this.label563.Name = "label563";
            resources.ApplyResources(this.textBoxLeak3Testo, "textBoxLeak3Testo");
            this.textBoxLeak3Testo.Name = "textBoxLeak3Testo";
            resources.ApplyResources(this.label565, "label565");
            this.label565.ForeColor = System.Drawing.Color.White;
            this.label565.Name = "label565";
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
            this.tabPage42.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage42.Controls.Add(this.groupBoxLeak4);
            this.tabPage42.Controls.Add(this.label572);
            this.tabPage42.Controls.Add(this.comboBoxLeak4Enable);
            resources.ApplyResources(this.tabPage42, "tabPage42");
            this.tabPage42.Name = "tabPage42";
            this.groupBoxLeak4.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak4.Controls.Add(this.groupBoxLeak4Azioni);
            this.groupBoxLeak4.Controls.Add(this.groupBox14);
            this.groupBoxLeak4.Controls.Add(this.label545);
            this.groupBoxLeak4.Controls.Add(this.numericUpDownLeak4Inib);
            this.groupBoxLeak4.Controls.Add(this.label546);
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
            resources.ApplyResources(this.label552, "label552");
            this.label552.ForeColor = System.Drawing.Color.White;
            this.label552.Name = "label552";
            resources.ApplyResources(this.label553, "label553");
            this.label553.ForeColor = System.Drawing.Color.White;
            this.label553.Name = "label553";
            resources.ApplyResources(this.label830, "label830");
            this.label830.ForeColor = System.Drawing.Color.White;
            this.label830.Name = "label830";
            resources.ApplyResources(this.label833, "label833");
            this.label833.ForeColor = System.Drawing.Color.White;
            this.label833.Name = "label833";
            resources.ApplyResources(this.label834, "label834");
            this.label834.ForeColor = System.Drawing.Color.White;
            this.label834.Name = "label834";
            resources.ApplyResources(this.label835, "label835");
            this.label835.ForeColor = System.Drawing.Color.White;
            this.label835.Name = "label835";
            this.numericUpDownLeak4TempoComando3.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4TempoComando3, "numericUpDownLeak4TempoComando3");
            this.numericUpDownLeak4TempoComando3.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownLeak4TempoComando3.Name = "numericUpDownLeak4TempoComando3";
            this.comboBoxLeak4Comando3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Comando3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Comando3, "comboBoxLeak4Comando3");
            this.comboBoxLeak4Comando3.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Comando3.FormattingEnabled = true;
            this.comboBoxLeak4Comando3.Name = "comboBoxLeak4Comando3";
            this.comboBoxLeak4Comando3.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Comando3_SelectedIndexChanged);
            this.numericUpDownLeak4TempoComando2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4TempoComando2, "numericUpDownLeak4TempoComando2");
            this.numericUpDownLeak4TempoComando2.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownLeak4TempoComando2.Name = "numericUpDownLeak4TempoComando2";
            this.numericUpDownLeak4TempoComando2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            this.comboBoxLeak4Comando2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Comando2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Comando2, "comboBoxLeak4Comando2");
            this.comboBoxLeak4Comando2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Comando2.FormattingEnabled = true;
            this.comboBoxLeak4Comando2.Name = "comboBoxLeak4Comando2";
            this.comboBoxLeak4Comando2.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Comando2_SelectedIndexChanged);
            this.numericUpDownLeak4TempoComando.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4TempoComando, "numericUpDownLeak4TempoComando");
            this.numericUpDownLeak4TempoComando.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownLeak4TempoComando.Name = "numericUpDownLeak4TempoComando";
            this.numericUpDownLeak4TempoComando.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.comboBoxLeak4Comando.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak4Comando.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak4Comando, "comboBoxLeak4Comando");
            this.comboBoxLeak4Comando.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak4Comando.FormattingEnabled = true;
            this.comboBoxLeak4Comando.Name = "comboBoxLeak4Comando";
            this.comboBoxLeak4Comando.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak4Comando_SelectedIndexChanged);
            resources.ApplyResources(this.label836, "label836");
            this.label836.ForeColor = System.Drawing.Color.White;
            this.label836.Name = "label836";
            this.groupBox14.BackColor = System.Drawing.Color.Transparent;
            this.groupBox14.Controls.Add(this.label394);
            this.groupBox14.Controls.Add(this.textBoxLeak4Intervallo);
            this.groupBox14.Controls.Add(this.numericUpDownLeak4Soglia);
            this.groupBox14.Controls.Add(this.label540);
            this.groupBox14.Controls.Add(this.label541);
            resources.ApplyResources(this.groupBox14, "groupBox14");
            this.groupBox14.ForeColor = System.Drawing.Color.White;
            this.groupBox14.Name = "groupBox14";
            this.groupBox14.TabStop = false;
            resources.ApplyResources(this.label394, "label394");
            this.label394.ForeColor = System.Drawing.Color.White;
            this.label394.Name = "label394";
            this.textBoxLeak4Intervallo.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxLeak4Intervallo, "textBoxLeak4Intervallo");
            this.textBoxLeak4Intervallo.Name = "textBoxLeak4Intervallo";
            this.textBoxLeak4Intervallo.ReadOnly = true;
            this.numericUpDownLeak4Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4Soglia, "numericUpDownLeak4Soglia");
            this.numericUpDownLeak4Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak4Soglia.Maximum = new decimal(new int[] {
                        1410065407,
                        2,
                        0,
                        0});
            this.numericUpDownLeak4Soglia.Name = "numericUpDownLeak4Soglia";
            resources.ApplyResources(this.label540, "label540");
            this.label540.ForeColor = System.Drawing.Color.White;
            this.label540.Name = "label540";
            resources.ApplyResources(this.label541, "label541");
            this.label541.ForeColor = System.Drawing.Color.White;
            this.label541.Name = "label541";
            resources.ApplyResources(this.label545, "label545");
            this.label545.ForeColor = System.Drawing.Color.White;
            this.label545.Name = "label545";
            this.numericUpDownLeak4Inib.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak4Inib, "numericUpDownLeak4Inib");
            this.numericUpDownLeak4Inib.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak4Inib.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownLeak4Inib.Name = "numericUpDownLeak4Inib";
            resources.ApplyResources(this.label546, "label546");
            this.label546.ForeColor = System.Drawing.Color.White;
            this.label546.Name = "label546";
            this.ButtonLeak4Destinatari.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonLeak4Destinatari, "ButtonLeak4Destinatari");
            this.ButtonLeak4Destinatari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonLeak4Destinatari.ForeColor = System.Drawing.Color.Black;
            this.ButtonLeak4Destinatari.Name = "ButtonLeak4Destinatari";
            this.ButtonLeak4Destinatari.UseVisualStyleBackColor = false;
            this.ButtonLeak4Destinatari.Click += new System.EventHandler(this.ButtonLeak4Destinatari_Click);
            resources.ApplyResources(this.label564, "label564");
            this.label564.ForeColor = System.Drawing.Color.White;
            this.label564.Name = "label564";
            resources.ApplyResources(this.checkBoxLeak4InviaMail, "checkBoxLeak4InviaMail");
            this.checkBoxLeak4InviaMail.Name = "checkBoxLeak4InviaMail";
            this.checkBoxLeak4InviaMail.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label568, "label568");
            this.label568.ForeColor = System.Drawing.Color.White;
            this.label568.Name = "label568";
            resources.ApplyResources(this.label569, "label569");
            this.label569.ForeColor = System.Drawing.Color.White;
            this.label569.Name = "label569";
            resources.ApplyResources(this.label570, "label570");
            this.label570.ForeColor = System.Drawing.Color.White;
            this.label570.Name = "label570";
            resources.ApplyResources(this.checkBoxLeak4EseguiComando, "checkBoxLeak4EseguiComando");
            this.checkBoxLeak4EseguiComando.Name = "checkBoxLeak4EseguiComando";
            this.checkBoxLeak4EseguiComando.UseVisualStyleBackColor = true;
            this.checkBoxLeak4EseguiComando.CheckedChanged += new System.EventHandler(this.checkBoxLeak4EseguiComando_CheckedChanged);
            resources.ApplyResources(this.checkBoxLeak4InviaSms, "checkBoxLeak4InviaSms");
            this.checkBoxLeak4InviaSms.Name = "checkBoxLeak4InviaSms";
            this.checkBoxLeak4InviaSms.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label571, "label571");
            this.label571.ForeColor = System.Drawing.Color.White;
            this.label571.Name = "label571";
            resources.ApplyResources(this.textBoxLeak4Testo, "textBoxLeak4Testo");
            this.textBoxLeak4Testo.Name = "textBoxLeak4Testo";
            resources.ApplyResources(this.label572, "label572");
            this.label572.ForeColor = System.Drawing.Color.White;
            this.label572.Name = "label572";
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
            resources.ApplyResources(this.label580, "label580");
            this.label580.ForeColor = System.Drawing.Color.White;
            this.label580.Name = "label580";
            this.tabPage40.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage40.Controls.Add(this.tabControl7);
            this.tabPage40.Controls.Add(this.label4);
            resources.ApplyResources(this.tabPage40, "tabPage40");
            this.tabPage40.Name = "tabPage40";
            this.tabControl7.Controls.Add(this.tabPage46);
            this.tabControl7.Controls.Add(this.tabPage49);
            this.tabControl7.Controls.Add(this.tabPage47);
            this.tabControl7.Controls.Add(this.tabPage48);
            resources.ApplyResources(this.tabControl7, "tabControl7");
            this.tabControl7.Name = "tabControl7";
            this.tabControl7.SelectedIndex = 0;
            this.tabPage46.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage46.Controls.Add(this.groupBoxHours1Allarme);
            this.tabPage46.Controls.Add(this.label527);
            this.tabPage46.Controls.Add(this.comboBoxHours1EnableAl);
            resources.ApplyResources(this.tabPage46, "tabPage46");
            this.tabPage46.Name = "tabPage46";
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
            resources.ApplyResources(this.label566, "label566");
            this.label566.ForeColor = System.Drawing.Color.White;
            this.label566.Name = "label566";
            resources.ApplyResources(this.label567, "label567");
            this.label567.ForeColor = System.Drawing.Color.White;
            this.label567.Name = "label567";
            resources.ApplyResources(this.label837, "label837");
            this.label837.ForeColor = System.Drawing.Color.White;
            this.label837.Name = "label837";
            resources.ApplyResources(this.label838, "label838");
            this.label838.ForeColor = System.Drawing.Color.White;
            this.label838.Name = "label838";
            resources.ApplyResources(this.label839, "label839");
            this.label839.ForeColor = System.Drawing.Color.White;
            this.label839.Name = "label839";
            resources.ApplyResources(this.label840, "label840");
            this.label840.ForeColor = System.Drawing.Color.White;
            this.label840.Name = "label840";
            this.numericUpDownHours1TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1TempoComando3Al, "numericUpDownHours1TempoComando3Al");
            this.numericUpDownHours1TempoComando3Al.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours1TempoComando3Al.Name = "numericUpDownHours1TempoComando3Al";
            this.comboBoxHours1Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1Comando3Al, "comboBoxHours1Comando3Al");
            this.comboBoxHours1Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1Comando3Al.FormattingEnabled = true;
            this.comboBoxHours1Comando3Al.Name = "comboBoxHours1Comando3Al";
            this.comboBoxHours1Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours1Comando3Al_SelectedIndexChanged);
            this.numericUpDownHours1TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1TempoComando2Al, "numericUpDownHours1TempoComando2Al");
            this.numericUpDownHours1TempoComando2Al.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours1TempoComando2Al.Name = "numericUpDownHours1TempoComando2Al";
            this.numericUpDownHours1TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            this.comboBoxHours1Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1Comando2Al, "comboBoxHours1Comando2Al");
            this.comboBoxHours1Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1Comando2Al.FormattingEnabled = true;
            this.comboBoxHours1Comando2Al.Name = "comboBoxHours1Comando2Al";
            this.comboBoxHours1Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours1Comando2Al_SelectedIndexChanged);
            this.numericUpDownHours1TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1TempoComandoAl, "numericUpDownHours1TempoComandoAl");
            this.numericUpDownHours1TempoComandoAl.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours1TempoComandoAl.Name = "numericUpDownHours1TempoComandoAl";
            this.numericUpDownHours1TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.comboBoxHours1ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1ComandoAl, "comboBoxHours1ComandoAl");
            this.comboBoxHours1ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1ComandoAl.FormattingEnabled = true;
            this.comboBoxHours1ComandoAl.Name = "comboBoxHours1ComandoAl";
            this.comboBoxHours1ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours1ComandoAl_SelectedIndexChanged);
            resources.ApplyResources(this.label841, "label841");
            this.label841.ForeColor = System.Drawing.Color.White;
            this.label841.Name = "label841";
            resources.ApplyResources(this.label656, "label656");
            this.label656.ForeColor = System.Drawing.Color.White;
            this.label656.Name = "label656";
            resources.ApplyResources(this.checkBoxResetHours1, "checkBoxResetHours1");
            this.checkBoxResetHours1.Name = "checkBoxResetHours1";
            this.checkBoxResetHours1.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label539, "label539");
            this.label539.ForeColor = System.Drawing.Color.White;
            this.label539.Name = "label539";
            this.comboBoxHours1LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours1LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours1LogicaAl, "comboBoxHours1LogicaAl");
            this.comboBoxHours1LogicaAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours1LogicaAl.FormattingEnabled = true;
            this.comboBoxHours1LogicaAl.Items.AddRange(new object[] {
                        resources.GetString("comboBoxHours1LogicaAl.Items"),
                        resources.GetString("comboBoxHours1LogicaAl.Items1")});
            this.comboBoxHours1LogicaAl.Name = "comboBoxHours1LogicaAl";
            resources.ApplyResources(this.label528, "label528");
            this.label528.ForeColor = System.Drawing.Color.White;
            this.label528.Name = "label528";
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
            resources.ApplyResources(this.label34, "label34");
            this.label34.ForeColor = System.Drawing.Color.White;
            this.label34.Name = "label34";
            this.numericUpDownHours1InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours1InibAl, "numericUpDownHours1InibAl");
            this.numericUpDownHours1InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours1InibAl.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours1InibAl.Name = "numericUpDownHours1InibAl";
            resources.ApplyResources(this.label37, "label37");
            this.label37.ForeColor = System.Drawing.Color.White;
            this.label37.Name = "label37";
            this.ButtonHours1DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonHours1DestinatariAl, "ButtonHours1DestinatariAl");
            this.ButtonHours1DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonHours1DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonHours1DestinatariAl.Name = "ButtonHours1DestinatariAl";
            this.ButtonHours1DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonHours1DestinatariAl.Click += new System.EventHandler(this.ButtonHours1DestinatariAl_Click);
            resources.ApplyResources(this.label340, "label340");
            this.label340.ForeColor = System.Drawing.Color.White;
            this.label340.Name = "label340";
            resources.ApplyResources(this.checkBoxHours1InviaMailAl, "checkBoxHours1InviaMailAl");
            this.checkBoxHours1InviaMailAl.Name = "checkBoxHours1InviaMailAl";
            this.checkBoxHours1InviaMailAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label463, "label463");
            this.label463.ForeColor = System.Drawing.Color.White;
            this.label463.Name = "label463";
            resources.ApplyResources(this.label519, "label519");
            this.label519.ForeColor = System.Drawing.Color.White;
            this.label519.Name = "label519";
            resources.ApplyResources(this.label520, "label520");
            this.label520.ForeColor = System.Drawing.Color.White;
            this.label520.Name = "label520";
            resources.ApplyResources(this.checkBoxHours1EseguiComandoAl, "checkBoxHours1EseguiComandoAl");
            this.checkBoxHours1EseguiComandoAl.Name = "checkBoxHours1EseguiComandoAl";
            this.checkBoxHours1EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxHours1EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours1EseguiComandoAl_CheckedChanged);
            resources.ApplyResources(this.checkBoxHours1InviaSmsAl, "checkBoxHours1InviaSmsAl");
            this.checkBoxHours1InviaSmsAl.Name = "checkBoxHours1InviaSmsAl";
            this.checkBoxHours1InviaSmsAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label524, "label524");
            this.label524.ForeColor = System.Drawing.Color.White;
            this.label524.Name = "label524";
            resources.ApplyResources(this.textBoxHours1TestoAl, "textBoxHours1TestoAl");
            this.textBoxHours1TestoAl.Name = "textBoxHours1TestoAl";
            resources.ApplyResources(this.label526, "label526");
            this.label526.ForeColor = System.Drawing.Color.White;
            this.label526.Name = "label526";
            resources.ApplyResources(this.label527, "label527");
            this.label527.ForeColor = System.Drawing.Color.White;
            this.label527.Name = "label527";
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
            this.tabPage49.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage49.Controls.Add(this.groupBoxHours2Allarme);
            this.tabPage49.Controls.Add(this.label633);
            this.tabPage49.Controls.Add(this.comboBoxHours2EnableAl);
            resources.ApplyResources(this.tabPage49, "tabPage49");
            this.tabPage49.Name = "tabPage49";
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
            resources.ApplyResources(this.label345, "label345");
            this.label345.ForeColor = System.Drawing.Color.White;
            this.label345.Name = "label345";
            resources.ApplyResources(this.label462, "label462");
            this.label462.ForeColor = System.Drawing.Color.White;
            this.label462.Name = "label462";
            resources.ApplyResources(this.label842, "label842");
            this.label842.ForeColor = System.Drawing.Color.White;
            this.label842.Name = "label842";
            resources.ApplyResources(this.label843, "label843");
            this.label843.ForeColor = System.Drawing.Color.White;
            this.label843.Name = "label843";
            resources.ApplyResources(this.label844, "label844");
            this.label844.ForeColor = System.Drawing.Color.White;
            this.label844.Name = "label844";
            resources.ApplyResources(this.label845, "label845");
            this.label845.ForeColor = System.Drawing.Color.White;
            this.label845.Name = "label845";
            this.numericUpDownHours2TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2TempoComando3Al, "numericUpDownHours2TempoComando3Al");
            this.numericUpDownHours2TempoComando3Al.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours2TempoComando3Al.Name = "numericUpDownHours2TempoComando3Al";
            this.comboBoxHours2Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2Comando3Al, "comboBoxHours2Comando3Al");
            this.comboBoxHours2Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2Comando3Al.FormattingEnabled = true;
            this.comboBoxHours2Comando3Al.Name = "comboBoxHours2Comando3Al";
            this.comboBoxHours2Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours2Comando3Al_SelectedIndexChanged);
            this.numericUpDownHours2TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2TempoComando2Al, "numericUpDownHours2TempoComando2Al");
            this.numericUpDownHours2TempoComando2Al.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours2TempoComando2Al.Name = "numericUpDownHours2TempoComando2Al";
            this.numericUpDownHours2TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            this.comboBoxHours2Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2Comando2Al, "comboBoxHours2Comando2Al");
            this.comboBoxHours2Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2Comando2Al.FormattingEnabled = true;
            this.comboBoxHours2Comando2Al.Name = "comboBoxHours2Comando2Al";
            this.comboBoxHours2Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours2Comando2Al_SelectedIndexChanged);
            this.numericUpDownHours2TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2TempoComandoAl, "numericUpDownHours2TempoComandoAl");
            this.numericUpDownHours2TempoComandoAl.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours2TempoComandoAl.Name = "numericUpDownHours2TempoComandoAl";
            this.numericUpDownHours2TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.comboBoxHours2ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2ComandoAl, "comboBoxHours2ComandoAl");
            this.comboBoxHours2ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2ComandoAl.FormattingEnabled = true;
            this.comboBoxHours2ComandoAl.Name = "comboBoxHours2ComandoAl";
            this.comboBoxHours2ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours2ComandoAl_SelectedIndexChanged);
            resources.ApplyResources(this.label846, "label846");
            this.label846.ForeColor = System.Drawing.Color.White;
            this.label846.Name = "label846";
            resources.ApplyResources(this.label655, "label655");
            this.label655.ForeColor = System.Drawing.Color.White;
            this.label655.Name = "label655";
            resources.ApplyResources(this.checkBoxResetHours2, "checkBoxResetHours2");
            this.checkBoxResetHours2.Name = "checkBoxResetHours2";
            this.checkBoxResetHours2.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label621, "label621");
            this.label621.ForeColor = System.Drawing.Color.White;
            this.label621.Name = "label621";
            this.comboBoxHours2LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2LogicaAl, "comboBoxHours2LogicaAl");
            this.comboBoxHours2LogicaAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2LogicaAl.FormattingEnabled = true;
            this.comboBoxHours2LogicaAl.Items.AddRange(new object[] {
                        resources.GetString("comboBoxHours2LogicaAl.Items"),
                        resources.GetString("comboBoxHours2LogicaAl.Items1")});
            this.comboBoxHours2LogicaAl.Name = "comboBoxHours2LogicaAl";
            resources.ApplyResources(this.label622, "label622");
            this.label622.ForeColor = System.Drawing.Color.White;
            this.label622.Name = "label622";
            this.numericUpDownHours2Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2Soglia, "numericUpDownHours2Soglia");
            this.numericUpDownHours2Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours2Soglia.Maximum = new decimal(new int[] {
                        1410065407,
                        2,
                        0,
                        0});
            this.numericUpDownHours2Soglia.Name = "numericUpDownHours2Soglia";
            this.numericUpDownHours2Soglia.Value = new decimal(new int[] {
                        1,
                        0,
                        0,
                        0});
            resources.ApplyResources(this.label623, "label623");
            this.label623.ForeColor = System.Drawing.Color.White;
            this.label623.Name = "label623";
            this.numericUpDownHours2InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours2InibAl, "numericUpDownHours2InibAl");
            this.numericUpDownHours2InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours2InibAl.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours2InibAl.Name = "numericUpDownHours2InibAl";
            resources.ApplyResources(this.label624, "label624");
            this.label624.ForeColor = System.Drawing.Color.White;
            this.label624.Name = "label624";
            this.ButtonHours2DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonHours2DestinatariAl, "ButtonHours2DestinatariAl");
            this.ButtonHours2DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonHours2DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonHours2DestinatariAl.Name = "ButtonHours2DestinatariAl";
            this.ButtonHours2DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonHours2DestinatariAl.Click += new System.EventHandler(this.ButtonHours2DestinatariAl_Click);
            resources.ApplyResources(this.label625, "label625");
            this.label625.ForeColor = System.Drawing.Color.White;
            this.label625.Name = "label625";
            resources.ApplyResources(this.checkBoxHours2InviaMailAl, "checkBoxHours2InviaMailAl");
            this.checkBoxHours2InviaMailAl.Name = "checkBoxHours2InviaMailAl";
            this.checkBoxHours2InviaMailAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label628, "label628");
            this.label628.ForeColor = System.Drawing.Color.White;
            this.label628.Name = "label628";
            resources.ApplyResources(this.label629, "label629");
            this.label629.ForeColor = System.Drawing.Color.White;
            this.label629.Name = "label629";
            resources.ApplyResources(this.label630, "label630");
            this.label630.ForeColor = System.Drawing.Color.White;
            this.label630.Name = "label630";
            resources.ApplyResources(this.checkBoxHours2EseguiComandoAl, "checkBoxHours2EseguiComandoAl");
            this.checkBoxHours2EseguiComandoAl.Name = "checkBoxHours2EseguiComandoAl";
            this.checkBoxHours2EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxHours2EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours2EseguiComandoAl_CheckedChanged);
            resources.ApplyResources(this.checkBoxHours2InviaSmsAl, "checkBoxHours2InviaSmsAl");
            this.checkBoxHours2InviaSmsAl.Name = "checkBoxHours2InviaSmsAl";
            this.checkBoxHours2InviaSmsAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label631, "label631");
            this.label631.ForeColor = System.Drawing.Color.White;
            this.label631.Name = "label631";
            resources.ApplyResources(this.textBoxHours2TestoAl, "textBoxHours2TestoAl");
            this.textBoxHours2TestoAl.Name = "textBoxHours2TestoAl";
            resources.ApplyResources(this.label632, "label632");
            this.label632.ForeColor = System.Drawing.Color.White;
            this.label632.Name = "label632";
            resources.ApplyResources(this.label633, "label633");
            this.label633.ForeColor = System.Drawing.Color.White;
            this.label633.Name = "label633";
            this.comboBoxHours2EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours2EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours2EnableAl, "comboBoxHours2EnableAl");
            this.comboBoxHours2EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours2EnableAl.FormattingEnabled = true;
            this.comboBoxHours2EnableAl.Items.AddRange(new object[] {
                        resources.GetString("comboBoxHours2EnableAl.Items"),
                        resources.GetString("comboBoxHours2EnableAl.Items1")});
            this.comboBoxHours2EnableAl.Name = "comboBoxHours2EnableAl";
            this.comboBoxHours2EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours2EnableAl_SelectedIndexChanged);
            this.tabPage47.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage47.Controls.Add(this.groupBoxHours3Allarme);
            this.tabPage47.Controls.Add(this.label606);
            this.tabPage47.Controls.Add(this.comboBoxHours3EnableAl);
            resources.ApplyResources(this.tabPage47, "tabPage47");
            this.tabPage47.Name = "tabPage47";
            this.groupBoxHours3Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours3Allarme.Controls.Add(this.groupBoxHours3Azioni);
            this.groupBoxHours3Allarme.Controls.Add(this.label657);
            this.groupBoxHours3Allarme.Controls.Add(this.checkBoxResetHours3);
            this.groupBoxHours3Allarme.Controls.Add(this.label543);
            this.groupBoxHours3Allarme.Controls.Add(this.comboBoxHours3LogicaAl);
            this.groupBoxHours3Allarme.Controls.Add(this.label544);
            this.groupBoxHours3Allarme.Controls.Add(this.numericUpDownHours3Soglia);
            this.groupBoxHours3Allarme.Controls.Add(this.label547);
            this.groupBoxHours3Allarme.Controls.Add(this.numericUpDownHours3InibAl);
            this.groupBoxHours3Allarme.Controls.Add(this.label548);
            this.groupBoxHours3Allarme.Controls.Add(this.ButtonHours3DestinatariAl);
            this.groupBoxHours3Allarme.Controls.Add(this.label576);
            this.groupBoxHours3Allarme.Controls.Add(this.checkBoxHours3InviaMailAl);
            this.groupBoxHours3Allarme.Controls.Add(this.label591);
            this.groupBoxHours3Allarme.Controls.Add(this.label602);
            this.groupBoxHours3Allarme.Controls.Add(this.label603);
            this.groupBoxHours3Allarme.Controls.Add(this.checkBoxHours3EseguiComandoAl);
            this.groupBoxHours3Allarme.Controls.Add(this.checkBoxHours3InviaSmsAl);
            this.groupBoxHours3Allarme.Controls.Add(this.label604);
            this.groupBoxHours3Allarme.Controls.Add(this.textBoxHours3TestoAl);
            this.groupBoxHours3Allarme.Controls.Add(this.label605);
            resources.ApplyResources(this.groupBoxHours3Allarme, "groupBoxHours3Allarme");
            this.groupBoxHours3Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxHours3Allarme.Name = "groupBoxHours3Allarme";
            this.groupBoxHours3Allarme.TabStop = false;
            this.groupBoxHours3Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours3Azioni.Controls.Add(this.label626);
            this.groupBoxHours3Azioni.Controls.Add(this.label627);
            this.groupBoxHours3Azioni.Controls.Add(this.label847);
            this.groupBoxHours3Azioni.Controls.Add(this.label848);
            this.groupBoxHours3Azioni.Controls.Add(this.label849);
            this.groupBoxHours3Azioni.Controls.Add(this.label850);
            this.groupBoxHours3Azioni.Controls.Add(this.numericUpDownHours3TempoComando3Al);
            this.groupBoxHours3Azioni.Controls.Add(this.comboBoxHours3Comando3Al);
            this.groupBoxHours3Azioni.Controls.Add(this.numericUpDownHours3TempoComando2Al);
            this.groupBoxHours3Azioni.Controls.Add(this.comboBoxHours3Comando2Al);
            this.groupBoxHours3Azioni.Controls.Add(this.numericUpDownHours3TempoComandoAl);
            this.groupBoxHours3Azioni.Controls.Add(this.comboBoxHours3ComandoAl);
            this.groupBoxHours3Azioni.Controls.Add(this.label851);
            this.groupBoxHours3Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxHours3Azioni, "groupBoxHours3Azioni");
            this.groupBoxHours3Azioni.Name = "groupBoxHours3Azioni";
            this.groupBoxHours3Azioni.TabStop = false;
            resources.ApplyResources(this.label626, "label626");
            this.label626.ForeColor = System.Drawing.Color.White;
            this.label626.Name = "label626";
            resources.ApplyResources(this.label627, "label627");
            this.label627.ForeColor = System.Drawing.Color.White;
            this.label627.Name = "label627";
            resources.ApplyResources(this.label847, "label847");
            this.label847.ForeColor = System.Drawing.Color.White;
            this.label847.Name = "label847";
            resources.ApplyResources(this.label848, "label848");
            this.label848.ForeColor = System.Drawing.Color.White;
            this.label848.Name = "label848";
            resources.ApplyResources(this.label849, "label849");
            this.label849.ForeColor = System.Drawing.Color.White;
            this.label849.Name = "label849";
            resources.ApplyResources(this.label850, "label850");
            this.label850.ForeColor = System.Drawing.Color.White;
            this.label850.Name = "label850";
            this.numericUpDownHours3TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours3TempoComando3Al, "numericUpDownHours3TempoComando3Al");
            this.numericUpDownHours3TempoComando3Al.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours3TempoComando3Al.Name = "numericUpDownHours3TempoComando3Al";
            this.comboBoxHours3Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours3Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours3Comando3Al, "comboBoxHours3Comando3Al");
            this.comboBoxHours3Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours3Comando3Al.FormattingEnabled = true;
            this.comboBoxHours3Comando3Al.Name = "comboBoxHours3Comando3Al";
            this.comboBoxHours3Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours3Comando3Al_SelectedIndexChanged);
            this.numericUpDownHours3TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours3TempoComando2Al, "numericUpDownHours3TempoComando2Al");
            this.numericUpDownHours3TempoComando2Al.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours3TempoComando2Al.Name = "numericUpDownHours3TempoComando2Al";
            this.numericUpDownHours3TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            this.comboBoxHours3Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours3Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours3Comando2Al, "comboBoxHours3Comando2Al");
            this.comboBoxHours3Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours3Comando2Al.FormattingEnabled = true;
            this.comboBoxHours3Comando2Al.Name = "comboBoxHours3Comando2Al";
            this.comboBoxHours3Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours3Comando2Al_SelectedIndexChanged);
            this.numericUpDownHours3TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours3TempoComandoAl, "numericUpDownHours3TempoComandoAl");
            this.numericUpDownHours3TempoComandoAl.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours3TempoComandoAl.Name = "numericUpDownHours3TempoComandoAl";
            this.numericUpDownHours3TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.comboBoxHours3ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours3ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours3ComandoAl, "comboBoxHours3ComandoAl");
            this.comboBoxHours3ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours3ComandoAl.FormattingEnabled = true;
            this.comboBoxHours3ComandoAl.Name = "comboBoxHours3ComandoAl";
            this.comboBoxHours3ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours3ComandoAl_SelectedIndexChanged);
            resources.ApplyResources(this.label851, "label851");
            this.label851.ForeColor = System.Drawing.Color.White;
            this.label851.Name = "label851";
            resources.ApplyResources(this.label657, "label657");
            this.label657.ForeColor = System.Drawing.Color.White;
            this.label657.Name = "label657";
            resources.ApplyResources(this.checkBoxResetHours3, "checkBoxResetHours3");
            this.checkBoxResetHours3.Name = "checkBoxResetHours3";
            this.checkBoxResetHours3.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label543, "label543");
            this.label543.ForeColor = System.Drawing.Color.White;
            this.label543.Name = "label543";
            this.comboBoxHours3LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours3LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours3LogicaAl, "comboBoxHours3LogicaAl");
            this.comboBoxHours3LogicaAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours3LogicaAl.FormattingEnabled = true;
            this.comboBoxHours3LogicaAl.Items.AddRange(new object[] {
                        resources.GetString("comboBoxHours3LogicaAl.Items"),
                        resources.GetString("comboBoxHours3LogicaAl.Items1")});
            this.comboBoxHours3LogicaAl.Name = "comboBoxHours3LogicaAl";
            resources.ApplyResources(this.label544, "label544");
            this.label544.ForeColor = System.Drawing.Color.White;
            this.label544.Name = "label544";
            this.numericUpDownHours3Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours3Soglia, "numericUpDownHours3Soglia");
            this.numericUpDownHours3Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours3Soglia.Maximum = new decimal(new int[] {
                        1410065407,
                        2,
                        0,
                        0});
            this.numericUpDownHours3Soglia.Name = "numericUpDownHours3Soglia";
            this.numericUpDownHours3Soglia.Value = new decimal(new int[] {
                        1,
                        0,
                        0,
                        0});
            resources.ApplyResources(this.label547, "label547");
            this.label547.ForeColor = System.Drawing.Color.White;
            this.label547.Name = "label547";
            this.numericUpDownHours3InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours3InibAl, "numericUpDownHours3InibAl");
            this.numericUpDownHours3InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours3InibAl.Maximum = new decimal(new int[] {
                        65535,
                        0,
                        0,
                        0});
            this.numericUpDownHours3InibAl.Name = "numericUpDownHours3InibAl";
        }
    }
}
