namespace Easy_AlriVan
{
    public partial class procedura_guidata
    {
        private void InitializeComponentPart14()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            // 
            // numericUpDownDelta4InibAl
            // 
            this.numericUpDownDelta4InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDelta4InibAl.Name = "numericUpDownDelta4InibAl";
            // 
            // label108
            // 
            resources.ApplyResources(this.label108, "label108");
            this.label108.ForeColor = System.Drawing.Color.White;
            this.label108.Name = "label108";
            // 
            // ButtonDelta4DestinatariAl
            // 
            this.ButtonDelta4DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonDelta4DestinatariAl, "ButtonDelta4DestinatariAl");
            this.ButtonDelta4DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonDelta4DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonDelta4DestinatariAl.Name = "ButtonDelta4DestinatariAl";
            this.ButtonDelta4DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonDelta4DestinatariAl.Click += new System.EventHandler(this.ButtonDelta4DestinatariAl_Click);
            // 
            // label109
            // 
            resources.ApplyResources(this.label109, "label109");
            this.label109.ForeColor = System.Drawing.Color.White;
            this.label109.Name = "label109";
            // 
            // checkBoxDelta4InviaMailAl
            // 
            resources.ApplyResources(this.checkBoxDelta4InviaMailAl, "checkBoxDelta4InviaMailAl");
            this.checkBoxDelta4InviaMailAl.Name = "checkBoxDelta4InviaMailAl";
            this.checkBoxDelta4InviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label115
            // 
            resources.ApplyResources(this.label115, "label115");
            this.label115.ForeColor = System.Drawing.Color.White;
            this.label115.Name = "label115";
            // 
            // label434
            // 
            resources.ApplyResources(this.label434, "label434");
            this.label434.ForeColor = System.Drawing.Color.White;
            this.label434.Name = "label434";
            // 
            // label436
            // 
            resources.ApplyResources(this.label436, "label436");
            this.label436.ForeColor = System.Drawing.Color.White;
            this.label436.Name = "label436";
            // 
            // checkBoxDelta4EseguiComandoAl
            // 
            resources.ApplyResources(this.checkBoxDelta4EseguiComandoAl, "checkBoxDelta4EseguiComandoAl");
            this.checkBoxDelta4EseguiComandoAl.Name = "checkBoxDelta4EseguiComandoAl";
            this.checkBoxDelta4EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxDelta4EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxDelta4EseguiComandoAl_CheckedChanged);
            // 
            // checkBoxDelta4InviaSmsAl
            // 
            resources.ApplyResources(this.checkBoxDelta4InviaSmsAl, "checkBoxDelta4InviaSmsAl");
            this.checkBoxDelta4InviaSmsAl.Name = "checkBoxDelta4InviaSmsAl";
            this.checkBoxDelta4InviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label437
            // 
            resources.ApplyResources(this.label437, "label437");
            this.label437.ForeColor = System.Drawing.Color.White;
            this.label437.Name = "label437";
            // 
            // textBoxDelta4TestoAl
            // 
            resources.ApplyResources(this.textBoxDelta4TestoAl, "textBoxDelta4TestoAl");
            this.textBoxDelta4TestoAl.Name = "textBoxDelta4TestoAl";
            // 
            // label439
            // 
            resources.ApplyResources(this.label439, "label439");
            this.label439.ForeColor = System.Drawing.Color.White;
            this.label439.Name = "label439";
            // 
            // label440
            // 
            resources.ApplyResources(this.label440, "label440");
            this.label440.ForeColor = System.Drawing.Color.White;
            this.label440.Name = "label440";
            // 
            // comboBoxDelta4EnableAl
            // 
            this.comboBoxDelta4EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDelta4EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDelta4EnableAl, "comboBoxDelta4EnableAl");
            this.comboBoxDelta4EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDelta4EnableAl.FormattingEnabled = true;
            this.comboBoxDelta4EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDelta4EnableAl.Items"),
            resources.GetString("comboBoxDelta4EnableAl.Items1")});
            this.comboBoxDelta4EnableAl.Name = "comboBoxDelta4EnableAl";
            this.comboBoxDelta4EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDelta4EnableAl_SelectedIndexChanged);
            // 
            // label454
            // 
            resources.ApplyResources(this.label454, "label454");
            this.label454.ForeColor = System.Drawing.Color.White;
            this.label454.Name = "label454";
            // 
            // tabPage24
            // 
            this.tabPage24.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage24.Controls.Add(this.groupBoxBlackoutAllarme);
            this.tabPage24.Controls.Add(this.label423);
            this.tabPage24.Controls.Add(this.comboBoxBlackoutEnableAl);
            this.tabPage24.Controls.Add(this.label424);
            resources.ApplyResources(this.tabPage24, "tabPage24");
            this.tabPage24.Name = "tabPage24";
            // 
            // groupBoxBlackoutAllarme
            // 
            this.groupBoxBlackoutAllarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxBlackoutAllarme.Controls.Add(this.numericUpDownRientroBlackoutSoglia);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label855);
            this.groupBoxBlackoutAllarme.Controls.Add(this.groupBoxBlackoutAzioni);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label517);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label515);
            this.groupBoxBlackoutAllarme.Controls.Add(this.groupBoxRientroBlackoutAllarme);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label410);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label435);
            this.groupBoxBlackoutAllarme.Controls.Add(this.numericUpDownBlackoutSoglia);
            this.groupBoxBlackoutAllarme.Controls.Add(this.numericUpDownBlackoutInibAl);
            this.groupBoxBlackoutAllarme.Controls.Add(this.comboBoxRientroBlackoutEnableAl);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label414);
            this.groupBoxBlackoutAllarme.Controls.Add(this.ButtonBlackoutDestinatariAl);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label415);
            this.groupBoxBlackoutAllarme.Controls.Add(this.checkBoxBlackoutInviaMailAl);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label418);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label419);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label420);
            this.groupBoxBlackoutAllarme.Controls.Add(this.checkBoxBlackoutEseguiComandoAl);
            this.groupBoxBlackoutAllarme.Controls.Add(this.checkBoxBlackoutInviaSmsAl);
            this.groupBoxBlackoutAllarme.Controls.Add(this.label421);
            this.groupBoxBlackoutAllarme.Controls.Add(this.textBoxBlackoutTestoAl);
            this.groupBoxBlackoutAllarme.Controls.Add(this.labelBlack1);
            resources.ApplyResources(this.groupBoxBlackoutAllarme, "groupBoxBlackoutAllarme");
            this.groupBoxBlackoutAllarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxBlackoutAllarme.Name = "groupBoxBlackoutAllarme";
            this.groupBoxBlackoutAllarme.TabStop = false;
            // 
            // numericUpDownRientroBlackoutSoglia
            // 
            this.numericUpDownRientroBlackoutSoglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownRientroBlackoutSoglia, "numericUpDownRientroBlackoutSoglia");
            this.numericUpDownRientroBlackoutSoglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownRientroBlackoutSoglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownRientroBlackoutSoglia.Name = "numericUpDownRientroBlackoutSoglia";
            // 
            // label855
            // 
            resources.ApplyResources(this.label855, "label855");
            this.label855.ForeColor = System.Drawing.Color.White;
            this.label855.Name = "label855";
            // 
            // groupBoxBlackoutAzioni
            // 
            this.groupBoxBlackoutAzioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxBlackoutAzioni.Controls.Add(this.label786);
            this.groupBoxBlackoutAzioni.Controls.Add(this.label787);
            this.groupBoxBlackoutAzioni.Controls.Add(this.label788);
            this.groupBoxBlackoutAzioni.Controls.Add(this.label789);
            this.groupBoxBlackoutAzioni.Controls.Add(this.label790);
            this.groupBoxBlackoutAzioni.Controls.Add(this.label791);
            this.groupBoxBlackoutAzioni.Controls.Add(this.numericUpDownBlackoutTempoComando3Al);
            this.groupBoxBlackoutAzioni.Controls.Add(this.comboBoxBlackoutComando3Al);
            this.groupBoxBlackoutAzioni.Controls.Add(this.numericUpDownBlackoutTempoComando2Al);
            this.groupBoxBlackoutAzioni.Controls.Add(this.comboBoxBlackoutComando2Al);
            this.groupBoxBlackoutAzioni.Controls.Add(this.numericUpDownBlackoutTempoComandoAl);
            this.groupBoxBlackoutAzioni.Controls.Add(this.comboBoxBlackoutComandoAl);
            this.groupBoxBlackoutAzioni.Controls.Add(this.label792);
            this.groupBoxBlackoutAzioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxBlackoutAzioni, "groupBoxBlackoutAzioni");
            this.groupBoxBlackoutAzioni.Name = "groupBoxBlackoutAzioni";
            this.groupBoxBlackoutAzioni.TabStop = false;
            // 
            // label786
            // 
            resources.ApplyResources(this.label786, "label786");
            this.label786.ForeColor = System.Drawing.Color.White;
            this.label786.Name = "label786";
            // 
            // label787
            // 
            resources.ApplyResources(this.label787, "label787");
            this.label787.ForeColor = System.Drawing.Color.White;
            this.label787.Name = "label787";
            // 
            // label788
            // 
            resources.ApplyResources(this.label788, "label788");
            this.label788.ForeColor = System.Drawing.Color.White;
            this.label788.Name = "label788";
            // 
            // label789
            // 
            resources.ApplyResources(this.label789, "label789");
            this.label789.ForeColor = System.Drawing.Color.White;
            this.label789.Name = "label789";
            // 
            // label790
            // 
            resources.ApplyResources(this.label790, "label790");
            this.label790.ForeColor = System.Drawing.Color.White;
            this.label790.Name = "label790";
            // 
            // label791
            // 
            resources.ApplyResources(this.label791, "label791");
            this.label791.ForeColor = System.Drawing.Color.White;
            this.label791.Name = "label791";
            // 
            // numericUpDownBlackoutTempoComando3Al
            // 
            this.numericUpDownBlackoutTempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownBlackoutTempoComando3Al, "numericUpDownBlackoutTempoComando3Al");
            this.numericUpDownBlackoutTempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownBlackoutTempoComando3Al.Name = "numericUpDownBlackoutTempoComando3Al";
            // 
            // comboBoxBlackoutComando3Al
            // 
            this.comboBoxBlackoutComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxBlackoutComando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxBlackoutComando3Al, "comboBoxBlackoutComando3Al");
            this.comboBoxBlackoutComando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxBlackoutComando3Al.FormattingEnabled = true;
            this.comboBoxBlackoutComando3Al.Name = "comboBoxBlackoutComando3Al";
            this.comboBoxBlackoutComando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxBlackoutComando3Al_SelectedIndexChanged);
            // 
            // numericUpDownBlackoutTempoComando2Al
            // 
            this.numericUpDownBlackoutTempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownBlackoutTempoComando2Al, "numericUpDownBlackoutTempoComando2Al");
            this.numericUpDownBlackoutTempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownBlackoutTempoComando2Al.Name = "numericUpDownBlackoutTempoComando2Al";
            this.numericUpDownBlackoutTempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxBlackoutComando2Al
            // 
            this.comboBoxBlackoutComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxBlackoutComando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxBlackoutComando2Al, "comboBoxBlackoutComando2Al");
            this.comboBoxBlackoutComando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxBlackoutComando2Al.FormattingEnabled = true;
            this.comboBoxBlackoutComando2Al.Name = "comboBoxBlackoutComando2Al";
            this.comboBoxBlackoutComando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxBlackoutComando2Al_SelectedIndexChanged);
            // 
            // numericUpDownBlackoutTempoComandoAl
            // 
            this.numericUpDownBlackoutTempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownBlackoutTempoComandoAl, "numericUpDownBlackoutTempoComandoAl");
            this.numericUpDownBlackoutTempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownBlackoutTempoComandoAl.Name = "numericUpDownBlackoutTempoComandoAl";
            this.numericUpDownBlackoutTempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxBlackoutComandoAl
            // 
            this.comboBoxBlackoutComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxBlackoutComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxBlackoutComandoAl, "comboBoxBlackoutComandoAl");
            this.comboBoxBlackoutComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxBlackoutComandoAl.FormattingEnabled = true;
            this.comboBoxBlackoutComandoAl.Name = "comboBoxBlackoutComandoAl";
            this.comboBoxBlackoutComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxBlackoutComandoAl_SelectedIndexChanged);
            // 
            // label792
            // 
            resources.ApplyResources(this.label792, "label792");
            this.label792.ForeColor = System.Drawing.Color.White;
            this.label792.Name = "label792";
            // 
            // label517
            // 
            resources.ApplyResources(this.label517, "label517");
            this.label517.ForeColor = System.Drawing.Color.White;
            this.label517.Name = "label517";
            // 
            // label515
            // 
            resources.ApplyResources(this.label515, "label515");
            this.label515.ForeColor = System.Drawing.Color.White;
            this.label515.Name = "label515";
            // 
            // groupBoxRientroBlackoutAllarme
            // 
            this.groupBoxRientroBlackoutAllarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroBlackoutAllarme.Controls.Add(this.label413);
            this.groupBoxRientroBlackoutAllarme.Controls.Add(this.textBoxRientroBlackoutTestoAl);
            this.groupBoxRientroBlackoutAllarme.Controls.Add(this.label433);
            this.groupBoxRientroBlackoutAllarme.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxRientroBlackoutAllarme, "groupBoxRientroBlackoutAllarme");
            this.groupBoxRientroBlackoutAllarme.Name = "groupBoxRientroBlackoutAllarme";
            this.groupBoxRientroBlackoutAllarme.TabStop = false;
            // 
            // label413
            // 
            resources.ApplyResources(this.label413, "label413");
            this.label413.ForeColor = System.Drawing.Color.White;
            this.label413.Name = "label413";
            // 
            // textBoxRientroBlackoutTestoAl
            // 
            resources.ApplyResources(this.textBoxRientroBlackoutTestoAl, "textBoxRientroBlackoutTestoAl");
            this.textBoxRientroBlackoutTestoAl.Name = "textBoxRientroBlackoutTestoAl";
            // 
            // label433
            // 
            resources.ApplyResources(this.label433, "label433");
            this.label433.ForeColor = System.Drawing.Color.White;
            this.label433.Name = "label433";
            // 
            // label410
            // 
            resources.ApplyResources(this.label410, "label410");
            this.label410.ForeColor = System.Drawing.Color.White;
            this.label410.Name = "label410";
            // 
            // label435
            // 
            resources.ApplyResources(this.label435, "label435");
            this.label435.ForeColor = System.Drawing.Color.White;
            this.label435.Name = "label435";
            // 
            // numericUpDownBlackoutSoglia
            // 
            this.numericUpDownBlackoutSoglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownBlackoutSoglia, "numericUpDownBlackoutSoglia");
            this.numericUpDownBlackoutSoglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownBlackoutSoglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownBlackoutSoglia.Name = "numericUpDownBlackoutSoglia";
            this.numericUpDownBlackoutSoglia.ValueChanged += new System.EventHandler(this.numericUpDownBlackoutSoglia_ValueChanged);
            // 
            // numericUpDownBlackoutInibAl
            // 
            this.numericUpDownBlackoutInibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownBlackoutInibAl, "numericUpDownBlackoutInibAl");
            this.numericUpDownBlackoutInibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownBlackoutInibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownBlackoutInibAl.Name = "numericUpDownBlackoutInibAl";
            // 
            // comboBoxRientroBlackoutEnableAl
            // 
            this.comboBoxRientroBlackoutEnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRientroBlackoutEnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRientroBlackoutEnableAl, "comboBoxRientroBlackoutEnableAl");
            this.comboBoxRientroBlackoutEnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxRientroBlackoutEnableAl.FormattingEnabled = true;
            this.comboBoxRientroBlackoutEnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxRientroBlackoutEnableAl.Items"),
            resources.GetString("comboBoxRientroBlackoutEnableAl.Items1")});
            this.comboBoxRientroBlackoutEnableAl.Name = "comboBoxRientroBlackoutEnableAl";
            this.comboBoxRientroBlackoutEnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxRientroBlackoutEnableAl_SelectedIndexChanged);
            // 
            // label414
            // 
            resources.ApplyResources(this.label414, "label414");
            this.label414.ForeColor = System.Drawing.Color.White;
            this.label414.Name = "label414";
            // 
            // ButtonBlackoutDestinatariAl
            // 
            this.ButtonBlackoutDestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonBlackoutDestinatariAl, "ButtonBlackoutDestinatariAl");
            this.ButtonBlackoutDestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonBlackoutDestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonBlackoutDestinatariAl.Name = "ButtonBlackoutDestinatariAl";
            this.ButtonBlackoutDestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonBlackoutDestinatariAl.Click += new System.EventHandler(this.ButtonBlackoutDestinatariAl_Click);
            // 
            // label415
            // 
            resources.ApplyResources(this.label415, "label415");
            this.label415.ForeColor = System.Drawing.Color.White;
            this.label415.Name = "label415";
            // 
            // checkBoxBlackoutInviaMailAl
            // 
            resources.ApplyResources(this.checkBoxBlackoutInviaMailAl, "checkBoxBlackoutInviaMailAl");
            this.checkBoxBlackoutInviaMailAl.Name = "checkBoxBlackoutInviaMailAl";
            this.checkBoxBlackoutInviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label418
            // 
            resources.ApplyResources(this.label418, "label418");
            this.label418.ForeColor = System.Drawing.Color.White;
            this.label418.Name = "label418";
            // 
            // label419
            // 
            resources.ApplyResources(this.label419, "label419");
            this.label419.ForeColor = System.Drawing.Color.White;
            this.label419.Name = "label419";
            // 
            // label420
            // 
            resources.ApplyResources(this.label420, "label420");
            this.label420.ForeColor = System.Drawing.Color.White;
            this.label420.Name = "label420";
            // 
            // checkBoxBlackoutEseguiComandoAl
            // 
            resources.ApplyResources(this.checkBoxBlackoutEseguiComandoAl, "checkBoxBlackoutEseguiComandoAl");
            this.checkBoxBlackoutEseguiComandoAl.Name = "checkBoxBlackoutEseguiComandoAl";
            this.checkBoxBlackoutEseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxBlackoutEseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxBlackoutEseguiComandoAl_CheckedChanged);
            // 
            // checkBoxBlackoutInviaSmsAl
            // 
            resources.ApplyResources(this.checkBoxBlackoutInviaSmsAl, "checkBoxBlackoutInviaSmsAl");
            this.checkBoxBlackoutInviaSmsAl.Name = "checkBoxBlackoutInviaSmsAl";
            this.checkBoxBlackoutInviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label421
            // 
            resources.ApplyResources(this.label421, "label421");
            this.label421.ForeColor = System.Drawing.Color.White;
            this.label421.Name = "label421";
            // 
            // textBoxBlackoutTestoAl
            // 
            resources.ApplyResources(this.textBoxBlackoutTestoAl, "textBoxBlackoutTestoAl");
            this.textBoxBlackoutTestoAl.Name = "textBoxBlackoutTestoAl";
            // 
            // labelBlack1
            // 
            resources.ApplyResources(this.labelBlack1, "labelBlack1");
            this.labelBlack1.ForeColor = System.Drawing.Color.White;
            this.labelBlack1.Name = "labelBlack1";
            // 
            // label423
            // 
            resources.ApplyResources(this.label423, "label423");
            this.label423.ForeColor = System.Drawing.Color.White;
            this.label423.Name = "label423";
            // 
            // comboBoxBlackoutEnableAl
            // 
            this.comboBoxBlackoutEnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxBlackoutEnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxBlackoutEnableAl, "comboBoxBlackoutEnableAl");
            this.comboBoxBlackoutEnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxBlackoutEnableAl.FormattingEnabled = true;
            this.comboBoxBlackoutEnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxBlackoutEnableAl.Items"),
            resources.GetString("comboBoxBlackoutEnableAl.Items1")});
            this.comboBoxBlackoutEnableAl.Name = "comboBoxBlackoutEnableAl";
            this.comboBoxBlackoutEnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxBlackoutEnableAl_SelectedIndexChanged);
            // 
            // label424
            // 
            resources.ApplyResources(this.label424, "label424");
            this.label424.ForeColor = System.Drawing.Color.White;
            this.label424.Name = "label424";
            // 
            // tabPage25
            // 
            this.tabPage25.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage25.Controls.Add(this.tabControl6);
            this.tabPage25.Controls.Add(this.label580);
            resources.ApplyResources(this.tabPage25, "tabPage25");
            this.tabPage25.Name = "tabPage25";
            // 
            // tabControl6
            // 
            this.tabControl6.Controls.Add(this.tabPage44);
            this.tabControl6.Controls.Add(this.tabPage41);
            this.tabControl6.Controls.Add(this.tabPage43);
            this.tabControl6.Controls.Add(this.tabPage42);
            resources.ApplyResources(this.tabControl6, "tabControl6");
            this.tabControl6.Name = "tabControl6";
            this.tabControl6.SelectedIndex = 0;
            // 
            // tabPage44
            // 
            this.tabPage44.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage44.Controls.Add(this.groupBoxLeak1);
            this.tabPage44.Controls.Add(this.label589);
            this.tabPage44.Controls.Add(this.comboBoxLeak1Enable);
            resources.ApplyResources(this.tabPage44, "tabPage44");
            this.tabPage44.Name = "tabPage44";
            // 
            // groupBoxLeak1
            // 
            this.groupBoxLeak1.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak1.Controls.Add(this.groupBoxLeak1Azioni);
            this.groupBoxLeak1.Controls.Add(this.groupBox16);
            this.groupBoxLeak1.Controls.Add(this.label579);
            this.groupBoxLeak1.Controls.Add(this.numericUpDownLeak1Inib);
            this.groupBoxLeak1.Controls.Add(this.label581);
            this.groupBoxLeak1.Controls.Add(this.ButtonLeak1Destinatari);
            this.groupBoxLeak1.Controls.Add(this.label582);
            this.groupBoxLeak1.Controls.Add(this.checkBoxLeak1InviaMail);
            this.groupBoxLeak1.Controls.Add(this.label585);
            this.groupBoxLeak1.Controls.Add(this.label586);
            this.groupBoxLeak1.Controls.Add(this.label587);
            this.groupBoxLeak1.Controls.Add(this.checkBoxLeak1EseguiComando);
            this.groupBoxLeak1.Controls.Add(this.checkBoxLeak1InviaSms);
            this.groupBoxLeak1.Controls.Add(this.label588);
            this.groupBoxLeak1.Controls.Add(this.textBoxLeak1Testo);
            resources.ApplyResources(this.groupBoxLeak1, "groupBoxLeak1");
            this.groupBoxLeak1.ForeColor = System.Drawing.Color.White;
            this.groupBoxLeak1.Name = "groupBoxLeak1";
            this.groupBoxLeak1.TabStop = false;
            // 
            // groupBoxLeak1Azioni
            // 
            this.groupBoxLeak1Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak1Azioni.Controls.Add(this.label811);
            this.groupBoxLeak1Azioni.Controls.Add(this.label812);
            this.groupBoxLeak1Azioni.Controls.Add(this.label813);
            this.groupBoxLeak1Azioni.Controls.Add(this.label814);
            this.groupBoxLeak1Azioni.Controls.Add(this.label815);
            this.groupBoxLeak1Azioni.Controls.Add(this.label816);
            this.groupBoxLeak1Azioni.Controls.Add(this.numericUpDownLeak1TempoComando3);
            this.groupBoxLeak1Azioni.Controls.Add(this.comboBoxLeak1Comando3);
            this.groupBoxLeak1Azioni.Controls.Add(this.numericUpDownLeak1TempoComando2);
            this.groupBoxLeak1Azioni.Controls.Add(this.comboBoxLeak1Comando2);
            this.groupBoxLeak1Azioni.Controls.Add(this.numericUpDownLeak1TempoComando);
            this.groupBoxLeak1Azioni.Controls.Add(this.comboBoxLeak1Comando);
            this.groupBoxLeak1Azioni.Controls.Add(this.label817);
            this.groupBoxLeak1Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxLeak1Azioni, "groupBoxLeak1Azioni");
            this.groupBoxLeak1Azioni.Name = "groupBoxLeak1Azioni";
            this.groupBoxLeak1Azioni.TabStop = false;
            // 
            // label811
            // 
            resources.ApplyResources(this.label811, "label811");
            this.label811.ForeColor = System.Drawing.Color.White;
            this.label811.Name = "label811";
            // 
            // label812
            // 
            resources.ApplyResources(this.label812, "label812");
            this.label812.ForeColor = System.Drawing.Color.White;
            this.label812.Name = "label812";
            // 
            // label813
            // 
            resources.ApplyResources(this.label813, "label813");
            this.label813.ForeColor = System.Drawing.Color.White;
            this.label813.Name = "label813";
            // 
            // label814
            // 
            resources.ApplyResources(this.label814, "label814");
            this.label814.ForeColor = System.Drawing.Color.White;
            this.label814.Name = "label814";
            // 
            // label815
            // 
            resources.ApplyResources(this.label815, "label815");
            this.label815.ForeColor = System.Drawing.Color.White;
            this.label815.Name = "label815";
            // 
            // label816
            // 
            resources.ApplyResources(this.label816, "label816");
            this.label816.ForeColor = System.Drawing.Color.White;
            this.label816.Name = "label816";
            // 
            // numericUpDownLeak1TempoComando3
            // 
            this.numericUpDownLeak1TempoComando3.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak1TempoComando3, "numericUpDownLeak1TempoComando3");
            this.numericUpDownLeak1TempoComando3.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak1TempoComando3.Name = "numericUpDownLeak1TempoComando3";
            // 
            // comboBoxLeak1Comando3
            // 
            this.comboBoxLeak1Comando3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak1Comando3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak1Comando3, "comboBoxLeak1Comando3");
            this.comboBoxLeak1Comando3.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak1Comando3.FormattingEnabled = true;
            this.comboBoxLeak1Comando3.Name = "comboBoxLeak1Comando3";
            this.comboBoxLeak1Comando3.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak1Comando3_SelectedIndexChanged);
            // 
            // numericUpDownLeak1TempoComando2
            // 
            this.numericUpDownLeak1TempoComando2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak1TempoComando2, "numericUpDownLeak1TempoComando2");
            this.numericUpDownLeak1TempoComando2.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak1TempoComando2.Name = "numericUpDownLeak1TempoComando2";
            this.numericUpDownLeak1TempoComando2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxLeak1Comando2
            // 
            this.comboBoxLeak1Comando2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak1Comando2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak1Comando2, "comboBoxLeak1Comando2");
            this.comboBoxLeak1Comando2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak1Comando2.FormattingEnabled = true;
            this.comboBoxLeak1Comando2.Name = "comboBoxLeak1Comando2";
            this.comboBoxLeak1Comando2.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak1Comando2_SelectedIndexChanged);
            // 
            // numericUpDownLeak1TempoComando
            // 
            this.numericUpDownLeak1TempoComando.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak1TempoComando, "numericUpDownLeak1TempoComando");
            this.numericUpDownLeak1TempoComando.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak1TempoComando.Name = "numericUpDownLeak1TempoComando";
            this.numericUpDownLeak1TempoComando.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxLeak1Comando
            // 
            this.comboBoxLeak1Comando.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak1Comando.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak1Comando, "comboBoxLeak1Comando");
            this.comboBoxLeak1Comando.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak1Comando.FormattingEnabled = true;
            this.comboBoxLeak1Comando.Name = "comboBoxLeak1Comando";
            this.comboBoxLeak1Comando.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak1Comando_SelectedIndexChanged);
            // 
            // label817
            // 
            resources.ApplyResources(this.label817, "label817");
            this.label817.ForeColor = System.Drawing.Color.White;
            this.label817.Name = "label817";
            // 
            // groupBox16
            // 
            this.groupBox16.BackColor = System.Drawing.Color.Transparent;
            this.groupBox16.Controls.Add(this.textBoxLeak1Intervallo);
            this.groupBox16.Controls.Add(this.numericUpDownLeak1Soglia);
            this.groupBox16.Controls.Add(this.label573);
            this.groupBox16.Controls.Add(this.label574);
            this.groupBox16.Controls.Add(this.label575);
            resources.ApplyResources(this.groupBox16, "groupBox16");
            this.groupBox16.ForeColor = System.Drawing.Color.White;
            this.groupBox16.Name = "groupBox16";
            this.groupBox16.TabStop = false;
            // 
            // textBoxLeak1Intervallo
            // 
            this.textBoxLeak1Intervallo.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxLeak1Intervallo, "textBoxLeak1Intervallo");
            this.textBoxLeak1Intervallo.Name = "textBoxLeak1Intervallo";
            this.textBoxLeak1Intervallo.ReadOnly = true;
            // 
            // numericUpDownLeak1Soglia
            // 
            this.numericUpDownLeak1Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak1Soglia, "numericUpDownLeak1Soglia");
            this.numericUpDownLeak1Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak1Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownLeak1Soglia.Name = "numericUpDownLeak1Soglia";
            // 
            // label573
            // 
            resources.ApplyResources(this.label573, "label573");
            this.label573.ForeColor = System.Drawing.Color.White;
            this.label573.Name = "label573";
            // 
            // label574
            // 
            resources.ApplyResources(this.label574, "label574");
            this.label574.ForeColor = System.Drawing.Color.White;
            this.label574.Name = "label574";
            // 
            // label575
            // 
            resources.ApplyResources(this.label575, "label575");
            this.label575.ForeColor = System.Drawing.Color.White;
            this.label575.Name = "label575";
            // 
            // label579
            // 
            resources.ApplyResources(this.label579, "label579");
            this.label579.ForeColor = System.Drawing.Color.White;
            this.label579.Name = "label579";
            // 
            // numericUpDownLeak1Inib
            // 
            this.numericUpDownLeak1Inib.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak1Inib, "numericUpDownLeak1Inib");
            this.numericUpDownLeak1Inib.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak1Inib.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak1Inib.Name = "numericUpDownLeak1Inib";
            // 
            // label581
            // 
            resources.ApplyResources(this.label581, "label581");
            this.label581.ForeColor = System.Drawing.Color.White;
            this.label581.Name = "label581";
            // 
            // ButtonLeak1Destinatari
            // 
            this.ButtonLeak1Destinatari.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonLeak1Destinatari, "ButtonLeak1Destinatari");
            this.ButtonLeak1Destinatari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonLeak1Destinatari.ForeColor = System.Drawing.Color.Black;
            this.ButtonLeak1Destinatari.Name = "ButtonLeak1Destinatari";
            this.ButtonLeak1Destinatari.UseVisualStyleBackColor = false;
            this.ButtonLeak1Destinatari.Click += new System.EventHandler(this.ButtonLeak1Destinatari_Click);
            // 
            // label582
            // 
            resources.ApplyResources(this.label582, "label582");
            this.label582.ForeColor = System.Drawing.Color.White;
            this.label582.Name = "label582";
            // 
            // checkBoxLeak1InviaMail
            // 
            resources.ApplyResources(this.checkBoxLeak1InviaMail, "checkBoxLeak1InviaMail");
            this.checkBoxLeak1InviaMail.Name = "checkBoxLeak1InviaMail";
            this.checkBoxLeak1InviaMail.UseVisualStyleBackColor = true;
            // 
            // label585
            // 
            resources.ApplyResources(this.label585, "label585");
            this.label585.ForeColor = System.Drawing.Color.White;
            this.label585.Name = "label585";
            // 
            // label586
            // 
            resources.ApplyResources(this.label586, "label586");
            this.label586.ForeColor = System.Drawing.Color.White;
            this.label586.Name = "label586";
            // 
            // label587
            // 
            resources.ApplyResources(this.label587, "label587");
            this.label587.ForeColor = System.Drawing.Color.White;
            this.label587.Name = "label587";
            // 
            // checkBoxLeak1EseguiComando
            // 
            resources.ApplyResources(this.checkBoxLeak1EseguiComando, "checkBoxLeak1EseguiComando");
            this.checkBoxLeak1EseguiComando.Name = "checkBoxLeak1EseguiComando";
            this.checkBoxLeak1EseguiComando.UseVisualStyleBackColor = true;
            this.checkBoxLeak1EseguiComando.CheckedChanged += new System.EventHandler(this.checkBoxLeak1EseguiComando_CheckedChanged);
            // 
            // checkBoxLeak1InviaSms
            // 
            resources.ApplyResources(this.checkBoxLeak1InviaSms, "checkBoxLeak1InviaSms");
            this.checkBoxLeak1InviaSms.Name = "checkBoxLeak1InviaSms";
            this.checkBoxLeak1InviaSms.UseVisualStyleBackColor = true;
            // 
            // label588
            // 
            resources.ApplyResources(this.label588, "label588");
            this.label588.ForeColor = System.Drawing.Color.White;
            this.label588.Name = "label588";
            // 
            // textBoxLeak1Testo
            // 
            resources.ApplyResources(this.textBoxLeak1Testo, "textBoxLeak1Testo");
            this.textBoxLeak1Testo.Name = "textBoxLeak1Testo";
            // 
            // label589
            // 
            resources.ApplyResources(this.label589, "label589");
            this.label589.ForeColor = System.Drawing.Color.White;
            this.label589.Name = "label589";
            // 
            // comboBoxLeak1Enable
            // 
            this.comboBoxLeak1Enable.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak1Enable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak1Enable, "comboBoxLeak1Enable");
            this.comboBoxLeak1Enable.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak1Enable.FormattingEnabled = true;
            this.comboBoxLeak1Enable.Items.AddRange(new object[] {
            resources.GetString("comboBoxLeak1Enable.Items"),
            resources.GetString("comboBoxLeak1Enable.Items1")});
            this.comboBoxLeak1Enable.Name = "comboBoxLeak1Enable";
            this.comboBoxLeak1Enable.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak1Enable_SelectedIndexChanged);
            // 
            // tabPage41
            // 
            this.tabPage41.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage41.Controls.Add(this.groupBoxLeak2);
            this.tabPage41.Controls.Add(this.label538);
            this.tabPage41.Controls.Add(this.comboBoxLeak2Enable);
            resources.ApplyResources(this.tabPage41, "tabPage41");
            this.tabPage41.Name = "tabPage41";
            // 
            // groupBoxLeak2
            // 
            this.groupBoxLeak2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak2.Controls.Add(this.groupBoxLeak2Azioni);
            this.groupBoxLeak2.Controls.Add(this.groupBox15);
            this.groupBoxLeak2.Controls.Add(this.label529);
            this.groupBoxLeak2.Controls.Add(this.numericUpDownLeak2Inib);
            this.groupBoxLeak2.Controls.Add(this.label530);
            this.groupBoxLeak2.Controls.Add(this.ButtonLeak2Destinatari);
            this.groupBoxLeak2.Controls.Add(this.label531);
            this.groupBoxLeak2.Controls.Add(this.checkBoxLeak2InviaMail);
            this.groupBoxLeak2.Controls.Add(this.label534);
            this.groupBoxLeak2.Controls.Add(this.label535);
            this.groupBoxLeak2.Controls.Add(this.label536);
            this.groupBoxLeak2.Controls.Add(this.checkBoxLeak2EseguiComando);
            this.groupBoxLeak2.Controls.Add(this.checkBoxLeak2InviaSms);
            this.groupBoxLeak2.Controls.Add(this.label537);
            this.groupBoxLeak2.Controls.Add(this.textBoxLeak2Testo);
            resources.ApplyResources(this.groupBoxLeak2, "groupBoxLeak2");
            this.groupBoxLeak2.ForeColor = System.Drawing.Color.White;
            this.groupBoxLeak2.Name = "groupBoxLeak2";
            this.groupBoxLeak2.TabStop = false;
            // 
            // groupBoxLeak2Azioni
            // 
            this.groupBoxLeak2Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLeak2Azioni.Controls.Add(this.label583);
            this.groupBoxLeak2Azioni.Controls.Add(this.label584);
            this.groupBoxLeak2Azioni.Controls.Add(this.label818);
            this.groupBoxLeak2Azioni.Controls.Add(this.label819);
            this.groupBoxLeak2Azioni.Controls.Add(this.label820);
            this.groupBoxLeak2Azioni.Controls.Add(this.label821);
            this.groupBoxLeak2Azioni.Controls.Add(this.numericUpDownLeak2TempoComando3);
            this.groupBoxLeak2Azioni.Controls.Add(this.comboBoxLeak2Comando3);
            this.groupBoxLeak2Azioni.Controls.Add(this.numericUpDownLeak2TempoComando2);
            this.groupBoxLeak2Azioni.Controls.Add(this.comboBoxLeak2Comando2);
            this.groupBoxLeak2Azioni.Controls.Add(this.numericUpDownLeak2TempoComando);
            this.groupBoxLeak2Azioni.Controls.Add(this.comboBoxLeak2Comando);
            this.groupBoxLeak2Azioni.Controls.Add(this.label822);
            this.groupBoxLeak2Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxLeak2Azioni, "groupBoxLeak2Azioni");
            this.groupBoxLeak2Azioni.Name = "groupBoxLeak2Azioni";
            this.groupBoxLeak2Azioni.TabStop = false;
            // 
            // label583
            // 
            resources.ApplyResources(this.label583, "label583");
            this.label583.ForeColor = System.Drawing.Color.White;
            this.label583.Name = "label583";
            // 
            // label584
            // 
            resources.ApplyResources(this.label584, "label584");
            this.label584.ForeColor = System.Drawing.Color.White;
            this.label584.Name = "label584";
            // 
            // label818
            // 
            resources.ApplyResources(this.label818, "label818");
            this.label818.ForeColor = System.Drawing.Color.White;
            this.label818.Name = "label818";
            // 
            // label819
            // 
            resources.ApplyResources(this.label819, "label819");
            this.label819.ForeColor = System.Drawing.Color.White;
            this.label819.Name = "label819";
            // 
            // label820
            // 
            resources.ApplyResources(this.label820, "label820");
            this.label820.ForeColor = System.Drawing.Color.White;
            this.label820.Name = "label820";
            // 
            // label821
            // 
            resources.ApplyResources(this.label821, "label821");
            this.label821.ForeColor = System.Drawing.Color.White;
            this.label821.Name = "label821";
            // 
            // numericUpDownLeak2TempoComando3
            // 
            this.numericUpDownLeak2TempoComando3.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak2TempoComando3, "numericUpDownLeak2TempoComando3");
            this.numericUpDownLeak2TempoComando3.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak2TempoComando3.Name = "numericUpDownLeak2TempoComando3";
            // 
            // comboBoxLeak2Comando3
            // 
            this.comboBoxLeak2Comando3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak2Comando3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak2Comando3, "comboBoxLeak2Comando3");
            this.comboBoxLeak2Comando3.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak2Comando3.FormattingEnabled = true;
            this.comboBoxLeak2Comando3.Name = "comboBoxLeak2Comando3";
            this.comboBoxLeak2Comando3.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak2Comando3_SelectedIndexChanged);
            // 
            // numericUpDownLeak2TempoComando2
            // 
            this.numericUpDownLeak2TempoComando2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak2TempoComando2, "numericUpDownLeak2TempoComando2");
            this.numericUpDownLeak2TempoComando2.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak2TempoComando2.Name = "numericUpDownLeak2TempoComando2";
            this.numericUpDownLeak2TempoComando2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxLeak2Comando2
            // 
            this.comboBoxLeak2Comando2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak2Comando2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak2Comando2, "comboBoxLeak2Comando2");
            this.comboBoxLeak2Comando2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak2Comando2.FormattingEnabled = true;
            this.comboBoxLeak2Comando2.Name = "comboBoxLeak2Comando2";
            this.comboBoxLeak2Comando2.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak2Comando2_SelectedIndexChanged);
            // 
            // numericUpDownLeak2TempoComando
            // 
            this.numericUpDownLeak2TempoComando.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak2TempoComando, "numericUpDownLeak2TempoComando");
            this.numericUpDownLeak2TempoComando.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak2TempoComando.Name = "numericUpDownLeak2TempoComando";
            this.numericUpDownLeak2TempoComando.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxLeak2Comando
            // 
            this.comboBoxLeak2Comando.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxLeak2Comando.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxLeak2Comando, "comboBoxLeak2Comando");
            this.comboBoxLeak2Comando.ForeColor = System.Drawing.Color.Black;
            this.comboBoxLeak2Comando.FormattingEnabled = true;
            this.comboBoxLeak2Comando.Name = "comboBoxLeak2Comando";
            this.comboBoxLeak2Comando.SelectedIndexChanged += new System.EventHandler(this.comboBoxLeak2Comando_SelectedIndexChanged);
            // 
            // label822
            // 
            resources.ApplyResources(this.label822, "label822");
            this.label822.ForeColor = System.Drawing.Color.White;
            this.label822.Name = "label822";
            // 
            // groupBox15
            // 
            this.groupBox15.BackColor = System.Drawing.Color.Transparent;
            this.groupBox15.Controls.Add(this.label98);
            this.groupBox15.Controls.Add(this.textBoxLeak2Intervallo);
            this.groupBox15.Controls.Add(this.numericUpDownLeak2Soglia);
            this.groupBox15.Controls.Add(this.label521);
            this.groupBox15.Controls.Add(this.label525);
            resources.ApplyResources(this.groupBox15, "groupBox15");
            this.groupBox15.ForeColor = System.Drawing.Color.White;
            this.groupBox15.Name = "groupBox15";
            this.groupBox15.TabStop = false;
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
            // label529
            // 
            resources.ApplyResources(this.label529, "label529");
            this.label529.ForeColor = System.Drawing.Color.White;
            this.label529.Name = "label529";
            // 
            // numericUpDownLeak2Inib
            // 
            this.numericUpDownLeak2Inib.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownLeak2Inib, "numericUpDownLeak2Inib");
            this.numericUpDownLeak2Inib.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownLeak2Inib.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownLeak2Inib.Name = "numericUpDownLeak2Inib";
            // 
            // label530
            // 
            resources.ApplyResources(this.label530, "label530");
            this.label530.ForeColor = System.Drawing.Color.White;
            this.label530.Name = "label530";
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
            this.groupBoxLeak3.Controls.Add(this.groupBoxLeak3Azioni);
            this.groupBoxLeak3.Controls.Add(this.groupBox19);
            this.groupBoxLeak3.Controls.Add(this.label549);
            this.groupBoxLeak3.Controls.Add(this.numericUpDownLeak3Inib);
            this.groupBoxLeak3.Controls.Add(this.label550);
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
            // label549
            // 
            resources.ApplyResources(this.label549, "label549");
            this.label549.ForeColor = System.Drawing.Color.White;
            this.label549.Name = "label549";
            // 
            // numericUpDownLeak3Inib
            // 
            this.numericUpDownLeak3Inib.BackColor = System.Drawing.Color.LightSkyBlue;
        }
    }
}
