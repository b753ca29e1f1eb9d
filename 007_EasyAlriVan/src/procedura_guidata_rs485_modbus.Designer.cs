namespace Easy_AlriVan
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        private void InitializeComponentPart16()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle76 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle77 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle78 = new System.Windows.Forms.DataGridViewCellStyle();
            resources.ApplyResources(this.label548, "label548");
            this.label548.ForeColor = System.Drawing.Color.White;
            this.label548.Name = "label548";
            this.ButtonHours3DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonHours3DestinatariAl, "ButtonHours3DestinatariAl");
            this.ButtonHours3DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonHours3DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonHours3DestinatariAl.Name = "ButtonHours3DestinatariAl";
            this.ButtonHours3DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonHours3DestinatariAl.Click += new System.EventHandler(this.ButtonHours3DestinatariAl_Click);
            resources.ApplyResources(this.label576, "label576");
            this.label576.ForeColor = System.Drawing.Color.White;
            this.label576.Name = "label576";
            resources.ApplyResources(this.checkBoxHours3InviaMailAl, "checkBoxHours3InviaMailAl");
            this.checkBoxHours3InviaMailAl.Name = "checkBoxHours3InviaMailAl";
            this.checkBoxHours3InviaMailAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label591, "label591");
            this.label591.ForeColor = System.Drawing.Color.White;
            this.label591.Name = "label591";
            resources.ApplyResources(this.label602, "label602");
            this.label602.ForeColor = System.Drawing.Color.White;
            this.label602.Name = "label602";
            resources.ApplyResources(this.label603, "label603");
            this.label603.ForeColor = System.Drawing.Color.White;
            this.label603.Name = "label603";
            resources.ApplyResources(this.checkBoxHours3EseguiComandoAl, "checkBoxHours3EseguiComandoAl");
            this.checkBoxHours3EseguiComandoAl.Name = "checkBoxHours3EseguiComandoAl";
            this.checkBoxHours3EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxHours3EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours3EseguiComandoAl_CheckedChanged);
            resources.ApplyResources(this.checkBoxHours3InviaSmsAl, "checkBoxHours3InviaSmsAl");
            this.checkBoxHours3InviaSmsAl.Name = "checkBoxHours3InviaSmsAl";
            this.checkBoxHours3InviaSmsAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label604, "label604");
            this.label604.ForeColor = System.Drawing.Color.White;
            this.label604.Name = "label604";
            resources.ApplyResources(this.textBoxHours3TestoAl, "textBoxHours3TestoAl");
            this.textBoxHours3TestoAl.Name = "textBoxHours3TestoAl";
            resources.ApplyResources(this.label605, "label605");
            this.label605.ForeColor = System.Drawing.Color.White;
            this.label605.Name = "label605";
            resources.ApplyResources(this.label606, "label606");
            this.label606.ForeColor = System.Drawing.Color.White;
            this.label606.Name = "label606";
            this.comboBoxHours3EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours3EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours3EnableAl, "comboBoxHours3EnableAl");
            this.comboBoxHours3EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours3EnableAl.FormattingEnabled = true;
            this.comboBoxHours3EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxHours3EnableAl.Items"),
            resources.GetString("comboBoxHours3EnableAl.Items1")});
            this.comboBoxHours3EnableAl.Name = "comboBoxHours3EnableAl";
            this.comboBoxHours3EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours3EnableAl_SelectedIndexChanged);
            this.tabPage48.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage48.Controls.Add(this.groupBoxHours4Allarme);
            this.tabPage48.Controls.Add(this.label620);
            this.tabPage48.Controls.Add(this.comboBoxHours4EnableAl);
            resources.ApplyResources(this.tabPage48, "tabPage48");
            this.tabPage48.Name = "tabPage48";
            this.groupBoxHours4Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours4Allarme.Controls.Add(this.groupBoxHours4Azioni);
            this.groupBoxHours4Allarme.Controls.Add(this.label658);
            this.groupBoxHours4Allarme.Controls.Add(this.checkBoxResetHours4);
            this.groupBoxHours4Allarme.Controls.Add(this.label607);
            this.groupBoxHours4Allarme.Controls.Add(this.comboBoxHours4LogicaAl);
            this.groupBoxHours4Allarme.Controls.Add(this.label608);
            this.groupBoxHours4Allarme.Controls.Add(this.numericUpDownHours4Soglia);
            this.groupBoxHours4Allarme.Controls.Add(this.label609);
            this.groupBoxHours4Allarme.Controls.Add(this.numericUpDownHours4InibAl);
            this.groupBoxHours4Allarme.Controls.Add(this.label610);
            this.groupBoxHours4Allarme.Controls.Add(this.ButtonHours4DestinatariAl);
            this.groupBoxHours4Allarme.Controls.Add(this.label611);
            this.groupBoxHours4Allarme.Controls.Add(this.checkBoxHours4InviaMailAl);
            this.groupBoxHours4Allarme.Controls.Add(this.label614);
            this.groupBoxHours4Allarme.Controls.Add(this.label615);
            this.groupBoxHours4Allarme.Controls.Add(this.label617);
            this.groupBoxHours4Allarme.Controls.Add(this.checkBoxHours4EseguiComandoAl);
            this.groupBoxHours4Allarme.Controls.Add(this.checkBoxHours4InviaSmsAl);
            this.groupBoxHours4Allarme.Controls.Add(this.label618);
            this.groupBoxHours4Allarme.Controls.Add(this.textBoxHours4TestoAl);
            this.groupBoxHours4Allarme.Controls.Add(this.label619);
            resources.ApplyResources(this.groupBoxHours4Allarme, "groupBoxHours4Allarme");
            this.groupBoxHours4Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxHours4Allarme.Name = "groupBoxHours4Allarme";
            this.groupBoxHours4Allarme.TabStop = false;
            this.groupBoxHours4Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxHours4Azioni.Controls.Add(this.label577);
            this.groupBoxHours4Azioni.Controls.Add(this.label578);
            this.groupBoxHours4Azioni.Controls.Add(this.label612);
            this.groupBoxHours4Azioni.Controls.Add(this.label613);
            this.groupBoxHours4Azioni.Controls.Add(this.label852);
            this.groupBoxHours4Azioni.Controls.Add(this.label853);
            this.groupBoxHours4Azioni.Controls.Add(this.numericUpDownHours4TempoComando3Al);
            this.groupBoxHours4Azioni.Controls.Add(this.comboBoxHours4Comando3Al);
            this.groupBoxHours4Azioni.Controls.Add(this.numericUpDownHours4TempoComando2Al);
            this.groupBoxHours4Azioni.Controls.Add(this.comboBoxHours4Comando2Al);
            this.groupBoxHours4Azioni.Controls.Add(this.numericUpDownHours4TempoComandoAl);
            this.groupBoxHours4Azioni.Controls.Add(this.comboBoxHours4ComandoAl);
            this.groupBoxHours4Azioni.Controls.Add(this.label854);
            this.groupBoxHours4Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxHours4Azioni, "groupBoxHours4Azioni");
            this.groupBoxHours4Azioni.Name = "groupBoxHours4Azioni";
            this.groupBoxHours4Azioni.TabStop = false;
            resources.ApplyResources(this.label577, "label577");
            this.label577.ForeColor = System.Drawing.Color.White;
            this.label577.Name = "label577";
            resources.ApplyResources(this.label578, "label578");
            this.label578.ForeColor = System.Drawing.Color.White;
            this.label578.Name = "label578";
            resources.ApplyResources(this.label612, "label612");
            this.label612.ForeColor = System.Drawing.Color.White;
            this.label612.Name = "label612";
            resources.ApplyResources(this.label613, "label613");
            this.label613.ForeColor = System.Drawing.Color.White;
            this.label613.Name = "label613";
            resources.ApplyResources(this.label852, "label852");
            this.label852.ForeColor = System.Drawing.Color.White;
            this.label852.Name = "label852";
            resources.ApplyResources(this.label853, "label853");
            this.label853.ForeColor = System.Drawing.Color.White;
            this.label853.Name = "label853";
            this.numericUpDownHours4TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours4TempoComando3Al, "numericUpDownHours4TempoComando3Al");
            this.numericUpDownHours4TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours4TempoComando3Al.Name = "numericUpDownHours4TempoComando3Al";
            this.comboBoxHours4Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours4Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours4Comando3Al, "comboBoxHours4Comando3Al");
            this.comboBoxHours4Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours4Comando3Al.FormattingEnabled = true;
            this.comboBoxHours4Comando3Al.Name = "comboBoxHours4Comando3Al";
            this.comboBoxHours4Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours4Comando3Al_SelectedIndexChanged);
            this.numericUpDownHours4TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours4TempoComando2Al, "numericUpDownHours4TempoComando2Al");
            this.numericUpDownHours4TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours4TempoComando2Al.Name = "numericUpDownHours4TempoComando2Al";
            this.numericUpDownHours4TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            this.comboBoxHours4Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours4Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours4Comando2Al, "comboBoxHours4Comando2Al");
            this.comboBoxHours4Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours4Comando2Al.FormattingEnabled = true;
            this.comboBoxHours4Comando2Al.Name = "comboBoxHours4Comando2Al";
            this.comboBoxHours4Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours4Comando2Al_SelectedIndexChanged);
            this.numericUpDownHours4TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours4TempoComandoAl, "numericUpDownHours4TempoComandoAl");
            this.numericUpDownHours4TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours4TempoComandoAl.Name = "numericUpDownHours4TempoComandoAl";
            this.numericUpDownHours4TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.comboBoxHours4ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours4ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours4ComandoAl, "comboBoxHours4ComandoAl");
            this.comboBoxHours4ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours4ComandoAl.FormattingEnabled = true;
            this.comboBoxHours4ComandoAl.Name = "comboBoxHours4ComandoAl";
            this.comboBoxHours4ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours4ComandoAl_SelectedIndexChanged);
            resources.ApplyResources(this.label854, "label854");
            this.label854.ForeColor = System.Drawing.Color.White;
            this.label854.Name = "label854";
            resources.ApplyResources(this.label658, "label658");
            this.label658.ForeColor = System.Drawing.Color.White;
            this.label658.Name = "label658";
            resources.ApplyResources(this.checkBoxResetHours4, "checkBoxResetHours4");
            this.checkBoxResetHours4.Name = "checkBoxResetHours4";
            this.checkBoxResetHours4.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label607, "label607");
            this.label607.ForeColor = System.Drawing.Color.White;
            this.label607.Name = "label607";
            this.comboBoxHours4LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours4LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours4LogicaAl, "comboBoxHours4LogicaAl");
            this.comboBoxHours4LogicaAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours4LogicaAl.FormattingEnabled = true;
            this.comboBoxHours4LogicaAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxHours4LogicaAl.Items"),
            resources.GetString("comboBoxHours4LogicaAl.Items1")});
            this.comboBoxHours4LogicaAl.Name = "comboBoxHours4LogicaAl";
            resources.ApplyResources(this.label608, "label608");
            this.label608.ForeColor = System.Drawing.Color.White;
            this.label608.Name = "label608";
            this.numericUpDownHours4Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours4Soglia, "numericUpDownHours4Soglia");
            this.numericUpDownHours4Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours4Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownHours4Soglia.Name = "numericUpDownHours4Soglia";
            this.numericUpDownHours4Soglia.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            resources.ApplyResources(this.label609, "label609");
            this.label609.ForeColor = System.Drawing.Color.White;
            this.label609.Name = "label609";
            this.numericUpDownHours4InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownHours4InibAl, "numericUpDownHours4InibAl");
            this.numericUpDownHours4InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownHours4InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownHours4InibAl.Name = "numericUpDownHours4InibAl";
            resources.ApplyResources(this.label610, "label610");
            this.label610.ForeColor = System.Drawing.Color.White;
            this.label610.Name = "label610";
            this.ButtonHours4DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonHours4DestinatariAl, "ButtonHours4DestinatariAl");
            this.ButtonHours4DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonHours4DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonHours4DestinatariAl.Name = "ButtonHours4DestinatariAl";
            this.ButtonHours4DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonHours4DestinatariAl.Click += new System.EventHandler(this.ButtonHours4DestinatariAl_Click);
            resources.ApplyResources(this.label611, "label611");
            this.label611.ForeColor = System.Drawing.Color.White;
            this.label611.Name = "label611";
            resources.ApplyResources(this.checkBoxHours4InviaMailAl, "checkBoxHours4InviaMailAl");
            this.checkBoxHours4InviaMailAl.Name = "checkBoxHours4InviaMailAl";
            this.checkBoxHours4InviaMailAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label614, "label614");
            this.label614.ForeColor = System.Drawing.Color.White;
            this.label614.Name = "label614";
            resources.ApplyResources(this.label615, "label615");
            this.label615.ForeColor = System.Drawing.Color.White;
            this.label615.Name = "label615";
            resources.ApplyResources(this.label617, "label617");
            this.label617.ForeColor = System.Drawing.Color.White;
            this.label617.Name = "label617";
            resources.ApplyResources(this.checkBoxHours4EseguiComandoAl, "checkBoxHours4EseguiComandoAl");
            this.checkBoxHours4EseguiComandoAl.Name = "checkBoxHours4EseguiComandoAl";
            this.checkBoxHours4EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxHours4EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours4EseguiComandoAl_CheckedChanged);
            resources.ApplyResources(this.checkBoxHours4InviaSmsAl, "checkBoxHours4InviaSmsAl");
            this.checkBoxHours4InviaSmsAl.Name = "checkBoxHours4InviaSmsAl";
            this.checkBoxHours4InviaSmsAl.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label618, "label618");
            this.label618.ForeColor = System.Drawing.Color.White;
            this.label618.Name = "label618";
            resources.ApplyResources(this.textBoxHours4TestoAl, "textBoxHours4TestoAl");
            this.textBoxHours4TestoAl.Name = "textBoxHours4TestoAl";
            resources.ApplyResources(this.label619, "label619");
            this.label619.ForeColor = System.Drawing.Color.White;
            this.label619.Name = "label619";
            resources.ApplyResources(this.label620, "label620");
            this.label620.ForeColor = System.Drawing.Color.White;
            this.label620.Name = "label620";
            this.comboBoxHours4EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxHours4EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxHours4EnableAl, "comboBoxHours4EnableAl");
            this.comboBoxHours4EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxHours4EnableAl.FormattingEnabled = true;
            this.comboBoxHours4EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxHours4EnableAl.Items"),
            resources.GetString("comboBoxHours4EnableAl.Items1")});
            this.comboBoxHours4EnableAl.Name = "comboBoxHours4EnableAl";
            this.comboBoxHours4EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours4EnableAl_SelectedIndexChanged);
            resources.ApplyResources(this.label4, "label4");
            this.label4.ForeColor = System.Drawing.Color.White;
            this.label4.Name = "label4";
            this.tabPage39.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage39.Controls.Add(this.groupBoxRS485_2);
            this.tabPage39.Controls.Add(this.comboBoxRS485_2_abilitazione);
            this.tabPage39.Controls.Add(this.label506);
            this.tabPage39.Controls.Add(this.groupBoxRS485_1);
            this.tabPage39.Controls.Add(this.comboBoxRS485_1_abilitazione);
            this.tabPage39.Controls.Add(this.label513);
            this.tabPage39.Controls.Add(this.label514);
            resources.ApplyResources(this.tabPage39, "tabPage39");
            this.tabPage39.Name = "tabPage39";
            this.groupBoxRS485_2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRS485_2.Controls.Add(this.label496);
            this.groupBoxRS485_2.Controls.Add(this.numericUpDownRS485_2_delay);
            this.groupBoxRS485_2.Controls.Add(this.numericUpDownRS485_2_timeout);
            this.groupBoxRS485_2.Controls.Add(this.label502);
            this.groupBoxRS485_2.Controls.Add(this.comboBoxRS485_2_stopbit);
            this.groupBoxRS485_2.Controls.Add(this.label503);
            this.groupBoxRS485_2.Controls.Add(this.comboBoxRS485_2_parity);
            this.groupBoxRS485_2.Controls.Add(this.label504);
            this.groupBoxRS485_2.Controls.Add(this.comboBoxRS485_2_BAUD);
            this.groupBoxRS485_2.Controls.Add(this.label505);
            resources.ApplyResources(this.groupBoxRS485_2, "groupBoxRS485_2");
            this.groupBoxRS485_2.ForeColor = System.Drawing.Color.White;
            this.groupBoxRS485_2.Name = "groupBoxRS485_2";
            this.groupBoxRS485_2.TabStop = false;
            resources.ApplyResources(this.label496, "label496");
            this.label496.ForeColor = System.Drawing.Color.White;
            this.label496.Name = "label496";
            this.numericUpDownRS485_2_delay.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownRS485_2_delay.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownRS485_2_delay, "numericUpDownRS485_2_delay");
            this.numericUpDownRS485_2_delay.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownRS485_2_delay.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            65536});
            this.numericUpDownRS485_2_delay.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            65536});
            this.numericUpDownRS485_2_delay.Name = "numericUpDownRS485_2_delay";
            this.numericUpDownRS485_2_delay.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.numericUpDownRS485_2_timeout.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownRS485_2_timeout.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownRS485_2_timeout, "numericUpDownRS485_2_timeout");
            this.numericUpDownRS485_2_timeout.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownRS485_2_timeout.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            65536});
            this.numericUpDownRS485_2_timeout.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            65536});
            this.numericUpDownRS485_2_timeout.Name = "numericUpDownRS485_2_timeout";
            this.numericUpDownRS485_2_timeout.Value = new decimal(new int[] {
            5,
            0,
            0,
            65536});
            resources.ApplyResources(this.label502, "label502");
            this.label502.ForeColor = System.Drawing.Color.White;
            this.label502.Name = "label502";
            this.comboBoxRS485_2_stopbit.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_2_stopbit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_2_stopbit, "comboBoxRS485_2_stopbit");
            this.comboBoxRS485_2_stopbit.FormattingEnabled = true;
            this.comboBoxRS485_2_stopbit.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_2_stopbit.Items"),
            resources.GetString("comboBoxRS485_2_stopbit.Items1")});
            this.comboBoxRS485_2_stopbit.Name = "comboBoxRS485_2_stopbit";
            resources.ApplyResources(this.label503, "label503");
            this.label503.BackColor = System.Drawing.Color.Transparent;
            this.label503.ForeColor = System.Drawing.Color.White;
            this.label503.Name = "label503";
            this.comboBoxRS485_2_parity.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_2_parity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_2_parity, "comboBoxRS485_2_parity");
            this.comboBoxRS485_2_parity.FormattingEnabled = true;
            this.comboBoxRS485_2_parity.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_2_parity.Items"),
            resources.GetString("comboBoxRS485_2_parity.Items1"),
            resources.GetString("comboBoxRS485_2_parity.Items2")});
            this.comboBoxRS485_2_parity.Name = "comboBoxRS485_2_parity";
            resources.ApplyResources(this.label504, "label504");
            this.label504.BackColor = System.Drawing.Color.Transparent;
            this.label504.ForeColor = System.Drawing.Color.White;
            this.label504.Name = "label504";
            this.comboBoxRS485_2_BAUD.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_2_BAUD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_2_BAUD, "comboBoxRS485_2_BAUD");
            this.comboBoxRS485_2_BAUD.FormattingEnabled = true;
            this.comboBoxRS485_2_BAUD.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_2_BAUD.Items"),
            resources.GetString("comboBoxRS485_2_BAUD.Items1"),
            resources.GetString("comboBoxRS485_2_BAUD.Items2"),
            resources.GetString("comboBoxRS485_2_BAUD.Items3"),
            resources.GetString("comboBoxRS485_2_BAUD.Items4"),
            resources.GetString("comboBoxRS485_2_BAUD.Items5"),
            resources.GetString("comboBoxRS485_2_BAUD.Items6"),
            resources.GetString("comboBoxRS485_2_BAUD.Items7")});
            this.comboBoxRS485_2_BAUD.Name = "comboBoxRS485_2_BAUD";
            resources.ApplyResources(this.label505, "label505");
            this.label505.BackColor = System.Drawing.Color.Transparent;
            this.label505.ForeColor = System.Drawing.Color.White;
            this.label505.Name = "label505";
            this.comboBoxRS485_2_abilitazione.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_2_abilitazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_2_abilitazione, "comboBoxRS485_2_abilitazione");
            this.comboBoxRS485_2_abilitazione.FormattingEnabled = true;
            this.comboBoxRS485_2_abilitazione.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_2_abilitazione.Items"),
            resources.GetString("comboBoxRS485_2_abilitazione.Items1")});
            this.comboBoxRS485_2_abilitazione.Name = "comboBoxRS485_2_abilitazione";
            this.comboBoxRS485_2_abilitazione.SelectedIndexChanged += new System.EventHandler(this.comboBoxRS485_2_abilitazione_SelectedIndexChanged);
            resources.ApplyResources(this.label506, "label506");
            this.label506.BackColor = System.Drawing.Color.Transparent;
            this.label506.ForeColor = System.Drawing.Color.White;
            this.label506.Name = "label506";
            this.groupBoxRS485_1.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRS485_1.Controls.Add(this.numericUpDownRS485_1_delay);
            this.groupBoxRS485_1.Controls.Add(this.label495);
            this.groupBoxRS485_1.Controls.Add(this.numericUpDownRS485_1_timeout);
            this.groupBoxRS485_1.Controls.Add(this.label498);
            this.groupBoxRS485_1.Controls.Add(this.comboBoxRS485_1_stopbit);
            this.groupBoxRS485_1.Controls.Add(this.label508);
            this.groupBoxRS485_1.Controls.Add(this.comboBoxRS485_1_parity);
            this.groupBoxRS485_1.Controls.Add(this.label509);
            this.groupBoxRS485_1.Controls.Add(this.comboBoxRS485_1_BAUD);
            this.groupBoxRS485_1.Controls.Add(this.label511);
            resources.ApplyResources(this.groupBoxRS485_1, "groupBoxRS485_1");
            this.groupBoxRS485_1.ForeColor = System.Drawing.Color.White;
            this.groupBoxRS485_1.Name = "groupBoxRS485_1";
            this.groupBoxRS485_1.TabStop = false;
            this.numericUpDownRS485_1_delay.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownRS485_1_delay.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownRS485_1_delay, "numericUpDownRS485_1_delay");
            this.numericUpDownRS485_1_delay.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownRS485_1_delay.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            65536});
            this.numericUpDownRS485_1_delay.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            65536});
            this.numericUpDownRS485_1_delay.Name = "numericUpDownRS485_1_delay";
            this.numericUpDownRS485_1_delay.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            resources.ApplyResources(this.label495, "label495");
            this.label495.ForeColor = System.Drawing.Color.White;
            this.label495.Name = "label495";
            this.numericUpDownRS485_1_timeout.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownRS485_1_timeout.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownRS485_1_timeout, "numericUpDownRS485_1_timeout");
            this.numericUpDownRS485_1_timeout.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownRS485_1_timeout.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            65536});
            this.numericUpDownRS485_1_timeout.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            65536});
            this.numericUpDownRS485_1_timeout.Name = "numericUpDownRS485_1_timeout";
            this.numericUpDownRS485_1_timeout.Value = new decimal(new int[] {
            5,
            0,
            0,
            65536});
            resources.ApplyResources(this.label498, "label498");
            this.label498.ForeColor = System.Drawing.Color.White;
            this.label498.Name = "label498";
            this.comboBoxRS485_1_stopbit.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_1_stopbit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_1_stopbit, "comboBoxRS485_1_stopbit");
            this.comboBoxRS485_1_stopbit.FormattingEnabled = true;
            this.comboBoxRS485_1_stopbit.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_1_stopbit.Items"),
            resources.GetString("comboBoxRS485_1_stopbit.Items1")});
            this.comboBoxRS485_1_stopbit.Name = "comboBoxRS485_1_stopbit";
            resources.ApplyResources(this.label508, "label508");
            this.label508.BackColor = System.Drawing.Color.Transparent;
            this.label508.ForeColor = System.Drawing.Color.White;
            this.label508.Name = "label508";
            this.comboBoxRS485_1_parity.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_1_parity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_1_parity, "comboBoxRS485_1_parity");
            this.comboBoxRS485_1_parity.FormattingEnabled = true;
            this.comboBoxRS485_1_parity.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_1_parity.Items"),
            resources.GetString("comboBoxRS485_1_parity.Items1"),
            resources.GetString("comboBoxRS485_1_parity.Items2")});
            this.comboBoxRS485_1_parity.Name = "comboBoxRS485_1_parity";
            resources.ApplyResources(this.label509, "label509");
            this.label509.BackColor = System.Drawing.Color.Transparent;
            this.label509.ForeColor = System.Drawing.Color.White;
            this.label509.Name = "label509";
            this.comboBoxRS485_1_BAUD.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_1_BAUD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_1_BAUD, "comboBoxRS485_1_BAUD");
            this.comboBoxRS485_1_BAUD.FormattingEnabled = true;
            this.comboBoxRS485_1_BAUD.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_1_BAUD.Items"),
            resources.GetString("comboBoxRS485_1_BAUD.Items1"),
            resources.GetString("comboBoxRS485_1_BAUD.Items2"),
            resources.GetString("comboBoxRS485_1_BAUD.Items3"),
            resources.GetString("comboBoxRS485_1_BAUD.Items4"),
            resources.GetString("comboBoxRS485_1_BAUD.Items5"),
            resources.GetString("comboBoxRS485_1_BAUD.Items6"),
            resources.GetString("comboBoxRS485_1_BAUD.Items7")});
            this.comboBoxRS485_1_BAUD.Name = "comboBoxRS485_1_BAUD";
            resources.ApplyResources(this.label511, "label511");
            this.label511.BackColor = System.Drawing.Color.Transparent;
            this.label511.ForeColor = System.Drawing.Color.White;
            this.label511.Name = "label511";
            this.comboBoxRS485_1_abilitazione.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRS485_1_abilitazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRS485_1_abilitazione, "comboBoxRS485_1_abilitazione");
            this.comboBoxRS485_1_abilitazione.FormattingEnabled = true;
            this.comboBoxRS485_1_abilitazione.Items.AddRange(new object[] {
            resources.GetString("comboBoxRS485_1_abilitazione.Items"),
            resources.GetString("comboBoxRS485_1_abilitazione.Items1")});
            this.comboBoxRS485_1_abilitazione.Name = "comboBoxRS485_1_abilitazione";
            this.comboBoxRS485_1_abilitazione.SelectedIndexChanged += new System.EventHandler(this.comboBoxRS485_1_abilitazione_SelectedIndexChanged);
            resources.ApplyResources(this.label513, "label513");
            this.label513.BackColor = System.Drawing.Color.Transparent;
            this.label513.ForeColor = System.Drawing.Color.White;
            this.label513.Name = "label513";
            resources.ApplyResources(this.label514, "label514");
            this.label514.BackColor = System.Drawing.Color.Transparent;
            this.label514.ForeColor = System.Drawing.Color.White;
            this.label514.Name = "label514";
            this.tabPage45.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage45.Controls.Add(this.label507);
            this.tabPage45.Controls.Add(this.buttonEditModbus);
            this.tabPage45.Controls.Add(this.label512);
            this.tabPage45.Controls.Add(this.label832);
            this.tabPage45.Controls.Add(this.buttonAddModbus);
            this.tabPage45.Controls.Add(this.buttonDelModbus);
            this.tabPage45.Controls.Add(this.dataGridViewReadModbus);
            this.tabPage45.Controls.Add(this.label638);
            resources.ApplyResources(this.tabPage45, "tabPage45");
            this.tabPage45.Name = "tabPage45";
            resources.ApplyResources(this.label507, "label507");
            this.label507.BackColor = System.Drawing.Color.Transparent;
            this.label507.ForeColor = System.Drawing.Color.White;
            this.label507.Name = "label507";
            this.buttonEditModbus.BackColor = System.Drawing.Color.LightSkyBlue;
            this.buttonEditModbus.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.buttonEditModbus, "buttonEditModbus");
            this.buttonEditModbus.Image = global::Easy_AlriVan.Properties.Resources.ico_edit;
            this.buttonEditModbus.Name = "buttonEditModbus";
            this.buttonEditModbus.UseVisualStyleBackColor = false;
            this.buttonEditModbus.Click += new System.EventHandler(this.buttonEditModbus_Click);
            resources.ApplyResources(this.label512, "label512");
            this.label512.BackColor = System.Drawing.Color.Transparent;
            this.label512.ForeColor = System.Drawing.Color.White;
            this.label512.Name = "label512";
            resources.ApplyResources(this.label832, "label832");
            this.label832.BackColor = System.Drawing.Color.Transparent;
            this.label832.ForeColor = System.Drawing.Color.White;
            this.label832.Name = "label832";
            this.buttonAddModbus.BackColor = System.Drawing.Color.LightSkyBlue;
            this.buttonAddModbus.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.buttonAddModbus, "buttonAddModbus");
            this.buttonAddModbus.Image = global::Easy_AlriVan.Properties.Resources.ico_add;
            this.buttonAddModbus.Name = "buttonAddModbus";
            this.buttonAddModbus.UseVisualStyleBackColor = false;
            this.buttonAddModbus.Click += new System.EventHandler(this.buttonAddModbus_Click);
            this.buttonDelModbus.BackColor = System.Drawing.Color.LightSkyBlue;
            this.buttonDelModbus.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.buttonDelModbus, "buttonDelModbus");
            this.buttonDelModbus.Image = global::Easy_AlriVan.Properties.Resources.ico_del;
            this.buttonDelModbus.Name = "buttonDelModbus";
            this.buttonDelModbus.UseVisualStyleBackColor = false;
            this.buttonDelModbus.Click += new System.EventHandler(this.buttonDelModbus_Click);
            this.dataGridViewReadModbus.AllowUserToAddRows = false;
            this.dataGridViewReadModbus.AllowUserToDeleteRows = false;
            this.dataGridViewReadModbus.AllowUserToResizeColumns = false;
            this.dataGridViewReadModbus.AllowUserToResizeRows = false;
            this.dataGridViewReadModbus.BackgroundColor = System.Drawing.Color.LightSteelBlue;
            this.dataGridViewReadModbus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            dataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            dataGridViewCellStyle76.BackColor = System.Drawing.SystemColors.Control;
            dataGridViewCellStyle76.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle76.ForeColor = System.Drawing.SystemColors.WindowText;
            dataGridViewCellStyle76.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle76.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle76.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dataGridViewReadModbus.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle76;
            this.dataGridViewReadModbus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dataGridViewReadModbus.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this._porta,
            this._tag,
            this._address,
            this._tipoRichiesta,
            this._registro,
            this._tipodato,
            this._swap,
            this.tempo_poll,
            this._MSB});
            this.dataGridViewReadModbus.GridColor = System.Drawing.Color.Black;
            resources.ApplyResources(this.dataGridViewReadModbus, "dataGridViewReadModbus");
            this.dataGridViewReadModbus.Name = "dataGridViewReadModbus";
            this.dataGridViewReadModbus.ReadOnly = true;
            this.dataGridViewReadModbus.RowHeadersVisible = false;
            dataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
            dataGridViewCellStyle77.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.dataGridViewReadModbus.RowsDefaultCellStyle = dataGridViewCellStyle77;
            this.dataGridViewReadModbus.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            resources.ApplyResources(this._porta, "_porta");
            this._porta.Name = "_porta";
            this._porta.ReadOnly = true;
            this._porta.Resizable = System.Windows.Forms.DataGridViewTriState.False;
            this._porta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            resources.ApplyResources(this._tag, "_tag");
            this._tag.Name = "_tag";
            this._tag.ReadOnly = true;
            this._tag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            resources.ApplyResources(this._address, "_address");
            this._address.Name = "_address";
            this._address.ReadOnly = true;
            this._address.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            resources.ApplyResources(this._tipoRichiesta, "_tipoRichiesta");
            this._tipoRichiesta.Name = "_tipoRichiesta";
            this._tipoRichiesta.ReadOnly = true;
            dataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            this._registro.DefaultCellStyle = dataGridViewCellStyle78;
            resources.ApplyResources(this._registro, "_registro");
            this._registro.Name = "_registro";
            this._registro.ReadOnly = true;
            this._registro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            resources.ApplyResources(this._tipodato, "_tipodato");
            this._tipodato.Name = "_tipodato";
            this._tipodato.ReadOnly = true;
            resources.ApplyResources(this._swap, "_swap");
            this._swap.Name = "_swap";
            this._swap.ReadOnly = true;
            resources.ApplyResources(this.tempo_poll, "tempo_poll");
            this.tempo_poll.Name = "tempo_poll";
            this.tempo_poll.ReadOnly = true;
            resources.ApplyResources(this._MSB, "_MSB");
            this._MSB.Name = "_MSB";
            this._MSB.ReadOnly = true;
            resources.ApplyResources(this.label638, "label638");
            this.label638.ForeColor = System.Drawing.Color.White;
            this.label638.Name = "label638";
            this.tabPage53.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage53.Controls.Add(this.label763);
            this.tabPage53.Controls.Add(this.comboBoxAckSms);
            this.tabPage53.Controls.Add(this.label765);
            this.tabPage53.Controls.Add(this.label761);
            this.tabPage53.Controls.Add(this.label760);
            this.tabPage53.Controls.Add(this.label724);
            this.tabPage53.Controls.Add(this.label725);
            this.tabPage53.Controls.Add(this.label726);
            this.tabPage53.Controls.Add(this.label727);
            this.tabPage53.Controls.Add(this.label728);
            this.tabPage53.Controls.Add(this.label729);
            this.tabPage53.Controls.Add(this.label730);
            this.tabPage53.Controls.Add(this.label731);
            this.tabPage53.Controls.Add(this.label732);
            this.tabPage53.Controls.Add(this.label733);
            this.tabPage53.Controls.Add(this.label734);
            this.tabPage53.Controls.Add(this.label735);
            this.tabPage53.Controls.Add(this.label736);
            this.tabPage53.Controls.Add(this.label737);
            this.tabPage53.Controls.Add(this.label738);
            this.tabPage53.Controls.Add(this.label739);
            this.tabPage53.Controls.Add(this.NumUpDownTempoFastOut2);
            this.tabPage53.Controls.Add(this.label740);
            this.tabPage53.Controls.Add(this.NumUpDownTempoFastOut1);
            this.tabPage53.Controls.Add(this.label742);
            this.tabPage53.Controls.Add(this.ComboBoxFast12);
            this.tabPage53.Controls.Add(this.ComboBoxFast15);
            this.tabPage53.Controls.Add(this.ComboBoxFast14);
            this.tabPage53.Controls.Add(this.ComboBoxFast13);
            this.tabPage53.Controls.Add(this.ComboBoxFast8);
            this.tabPage53.Controls.Add(this.ComboBoxFast11);
            this.tabPage53.Controls.Add(this.ComboBoxFast10);
            this.tabPage53.Controls.Add(this.ComboBoxFast9);
            this.tabPage53.Controls.Add(this.ComboBoxFast4);
            this.tabPage53.Controls.Add(this.ComboBoxFast7);
            this.tabPage53.Controls.Add(this.ComboBoxFast6);
            this.tabPage53.Controls.Add(this.ComboBoxFast5);
            this.tabPage53.Controls.Add(this.label743);
            this.tabPage53.Controls.Add(this.ComboBoxFast0);
            this.tabPage53.Controls.Add(this.ComboBoxFast3);
            this.tabPage53.Controls.Add(this.ComboBoxFast2);
            this.tabPage53.Controls.Add(this.ComboBoxFast1);
            this.tabPage53.Controls.Add(this.label665);
            resources.ApplyResources(this.tabPage53, "tabPage53");
            this.tabPage53.Name = "tabPage53";
            resources.ApplyResources(this.label763, "label763");
            this.label763.ForeColor = System.Drawing.Color.White;
            this.label763.Name = "label763";
            this.comboBoxAckSms.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAckSms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAckSms, "comboBoxAckSms");
            this.comboBoxAckSms.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAckSms.FormattingEnabled = true;
            this.comboBoxAckSms.Items.AddRange(new object[] {
            resources.GetString("comboBoxAckSms.Items"),
            resources.GetString("comboBoxAckSms.Items1"),
            resources.GetString("comboBoxAckSms.Items2")});
            this.comboBoxAckSms.Name = "comboBoxAckSms";
            resources.ApplyResources(this.label765, "label765");
            this.label765.ForeColor = System.Drawing.Color.White;
            this.label765.Name = "label765";
            resources.ApplyResources(this.label761, "label761");
            this.label761.ForeColor = System.Drawing.Color.White;
            this.label761.Name = "label761";
            resources.ApplyResources(this.label760, "label760");
            this.label760.ForeColor = System.Drawing.Color.White;
            this.label760.Name = "label760";
            resources.ApplyResources(this.label724, "label724");
            this.label724.ForeColor = System.Drawing.Color.White;
            this.label724.Name = "label724";
            resources.ApplyResources(this.label725, "label725");
            this.label725.ForeColor = System.Drawing.Color.White;
            this.label725.Name = "label725";
            resources.ApplyResources(this.label726, "label726");
            this.label726.ForeColor = System.Drawing.Color.White;
            this.label726.Name = "label726";
            resources.ApplyResources(this.label727, "label727");
            this.label727.ForeColor = System.Drawing.Color.White;
            this.label727.Name = "label727";
            resources.ApplyResources(this.label728, "label728");
            this.label728.ForeColor = System.Drawing.Color.White;
            this.label728.Name = "label728";
            resources.ApplyResources(this.label729, "label729");
            this.label729.ForeColor = System.Drawing.Color.White;
            this.label729.Name = "label729";
            resources.ApplyResources(this.label730, "label730");
            this.label730.ForeColor = System.Drawing.Color.White;
            this.label730.Name = "label730";
            resources.ApplyResources(this.label731, "label731");
            this.label731.ForeColor = System.Drawing.Color.White;
            this.label731.Name = "label731";
            resources.ApplyResources(this.label732, "label732");
            this.label732.ForeColor = System.Drawing.Color.White;
            this.label732.Name = "label732";
            resources.ApplyResources(this.label733, "label733");
            this.label733.ForeColor = System.Drawing.Color.White;
            this.label733.Name = "label733";
            resources.ApplyResources(this.label734, "label734");
            this.label734.ForeColor = System.Drawing.Color.White;
            this.label734.Name = "label734";
            resources.ApplyResources(this.label735, "label735");
            this.label735.ForeColor = System.Drawing.Color.White;
            this.label735.Name = "label735";
            resources.ApplyResources(this.label736, "label736");
            this.label736.ForeColor = System.Drawing.Color.White;
            this.label736.Name = "label736";
            resources.ApplyResources(this.label737, "label737");
            this.label737.ForeColor = System.Drawing.Color.White;
            this.label737.Name = "label737";
            resources.ApplyResources(this.label738, "label738");
            this.label738.ForeColor = System.Drawing.Color.White;
            this.label738.Name = "label738";
            resources.ApplyResources(this.label739, "label739");
            this.label739.ForeColor = System.Drawing.Color.White;
            this.label739.Name = "label739";
            this.NumUpDownTempoFastOut2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumUpDownTempoFastOut2.ForeColor = System.Drawing.Color.Black;
            resources.ApplyResources(this.NumUpDownTempoFastOut2, "NumUpDownTempoFastOut2");
            this.NumUpDownTempoFastOut2.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumUpDownTempoFastOut2.Name = "NumUpDownTempoFastOut2";
            this.NumUpDownTempoFastOut2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            resources.ApplyResources(this.label740, "label740");
            this.label740.ForeColor = System.Drawing.Color.White;
            this.label740.Name = "label740";
            this.NumUpDownTempoFastOut1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumUpDownTempoFastOut1.ForeColor = System.Drawing.Color.Black;
            resources.ApplyResources(this.NumUpDownTempoFastOut1, "NumUpDownTempoFastOut1");
            this.NumUpDownTempoFastOut1.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumUpDownTempoFastOut1.Name = "NumUpDownTempoFastOut1";
            this.NumUpDownTempoFastOut1.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            resources.ApplyResources(this.label742, "label742");
            this.label742.ForeColor = System.Drawing.Color.White;
            this.label742.Name = "label742";
            this.ComboBoxFast12.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxFast12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxFast12, "ComboBoxFast12");
            this.ComboBoxFast12.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxFast12.FormattingEnabled = true;
            this.ComboBoxFast12.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast12.Items"),
            resources.GetString("ComboBoxFast12.Items1"),
            resources.GetString("ComboBoxFast12.Items2"),
            resources.GetString("ComboBoxFast12.Items3"),
            resources.GetString("ComboBoxFast12.Items4"),
            resources.GetString("ComboBoxFast12.Items5"),
            resources.GetString("ComboBoxFast12.Items6"),
            resources.GetString("ComboBoxFast12.Items7"),
            resources.GetString("ComboBoxFast12.Items8"),
            resources.GetString("ComboBoxFast12.Items9"),
            resources.GetString("ComboBoxFast12.Items10"),
            resources.GetString("ComboBoxFast12.Items11"),
            resources.GetString("ComboBoxFast12.Items12"),
            resources.GetString("ComboBoxFast12.Items13"),
            resources.GetString("ComboBoxFast12.Items14"),
            resources.GetString("ComboBoxFast12.Items15"),
            resources.GetString("ComboBoxFast12.Items16"),
            resources.GetString("ComboBoxFast12.Items17"),
            resources.GetString("ComboBoxFast12.Items18"),
            resources.GetString("ComboBoxFast12.Items19"),
            resources.GetString("ComboBoxFast12.Items20"),
            resources.GetString("ComboBoxFast12.Items21"),
            resources.GetString("ComboBoxFast12.Items22"),
            resources.GetString("ComboBoxFast12.Items23"),
            resources.GetString("ComboBoxFast12.Items24"),
            resources.GetString("ComboBoxFast12.Items25"),
            resources.GetString("ComboBoxFast12.Items26"),
            resources.GetString("ComboBoxFast12.Items27"),
            resources.GetString("ComboBoxFast12.Items28"),
            resources.GetString("ComboBoxFast12.Items29"),
            resources.GetString("ComboBoxFast12.Items30"),
            resources.GetString("ComboBoxFast12.Items31"),
            resources.GetString("ComboBoxFast12.Items32"),
            resources.GetString("ComboBoxFast12.Items33"),
            resources.GetString("ComboBoxFast12.Items34"),
            resources.GetString("ComboBoxFast12.Items35"),
            resources.GetString("ComboBoxFast12.Items36"),
            resources.GetString("ComboBoxFast12.Items37"),
            resources.GetString("ComboBoxFast12.Items38")});
            this.ComboBoxFast12.Name = "ComboBoxFast12";
            this.ComboBoxFast15.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxFast15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxFast15, "ComboBoxFast15");
            this.ComboBoxFast15.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxFast15.FormattingEnabled = true;
            this.ComboBoxFast15.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast15.Items"),
            resources.GetString("ComboBoxFast15.Items1"),
            resources.GetString("ComboBoxFast15.Items2"),
            resources.GetString("ComboBoxFast15.Items3"),
            resources.GetString("ComboBoxFast15.Items4"),
            resources.GetString("ComboBoxFast15.Items5"),
            resources.GetString("ComboBoxFast15.Items6"),
            resources.GetString("ComboBoxFast15.Items7"),
            resources.GetString("ComboBoxFast15.Items8"),
            resources.GetString("ComboBoxFast15.Items9"),
            resources.GetString("ComboBoxFast15.Items10"),
            resources.GetString("ComboBoxFast15.Items11"),
            resources.GetString("ComboBoxFast15.Items12"),
            resources.GetString("ComboBoxFast15.Items13"),
            resources.GetString("ComboBoxFast15.Items14"),
            resources.GetString("ComboBoxFast15.Items15"),
            resources.GetString("ComboBoxFast15.Items16"),
            resources.GetString("ComboBoxFast15.Items17"),
            resources.GetString("ComboBoxFast15.Items18"),
            resources.GetString("ComboBoxFast15.Items19"),
            resources.GetString("ComboBoxFast15.Items20"),
            resources.GetString("ComboBoxFast15.Items21"),
            resources.GetString("ComboBoxFast15.Items22"),
            resources.GetString("ComboBoxFast15.Items23"),
            resources.GetString("ComboBoxFast15.Items24"),
            resources.GetString("ComboBoxFast15.Items25"),
            resources.GetString("ComboBoxFast15.Items26"),
            resources.GetString("ComboBoxFast15.Items27"),
            resources.GetString("ComboBoxFast15.Items28"),
            resources.GetString("ComboBoxFast15.Items29"),
            resources.GetString("ComboBoxFast15.Items30"),
            resources.GetString("ComboBoxFast15.Items31"),
            resources.GetString("ComboBoxFast15.Items32"),
            resources.GetString("ComboBoxFast15.Items33"),
            resources.GetString("ComboBoxFast15.Items34"),
            resources.GetString("ComboBoxFast15.Items35"),
            resources.GetString("ComboBoxFast15.Items36"),
            resources.GetString("ComboBoxFast15.Items37"),
            resources.GetString("ComboBoxFast15.Items38")});
            this.ComboBoxFast15.Name = "ComboBoxFast15";
            this.ComboBoxFast14.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxFast14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxFast14, "ComboBoxFast14");
            this.ComboBoxFast14.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxFast14.FormattingEnabled = true;
            this.ComboBoxFast14.Items.AddRange(new object[] {
            resources.GetString("ComboBoxFast14.Items"),
            resources.GetString("ComboBoxFast14.Items1"),
            resources.GetString("ComboBoxFast14.Items2"),
            resources.GetString("ComboBoxFast14.Items3"),
            resources.GetString("ComboBoxFast14.Items4"),
            resources.GetString("ComboBoxFast14.Items5"),
            resources.GetString("ComboBoxFast14.Items6"),
            resources.GetString("ComboBoxFast14.Items7"),
            resources.GetString("ComboBoxFast14.Items8"),
            resources.GetString("ComboBoxFast14.Items9"),
            resources.GetString("ComboBoxFast14.Items10"),
            resources.GetString("ComboBoxFast14.Items11"),
            resources.GetString("ComboBoxFast14.Items12"),
            resources.GetString("ComboBoxFast14.Items13"),
            resources.GetString("ComboBoxFast14.Items14"),
            resources.GetString("ComboBoxFast14.Items15"),
            resources.GetString("ComboBoxFast14.Items16"),
            resources.GetString("ComboBoxFast14.Items17"),
            resources.GetString("ComboBoxFast14.Items18"),
            resources.GetString("ComboBoxFast14.Items19"),
            resources.GetString("ComboBoxFast14.Items20"),
            resources.GetString("ComboBoxFast14.Items21"),
            resources.GetString("ComboBoxFast14.Items22"),
            resources.GetString("ComboBoxFast14.Items23"),
            resources.GetString("ComboBoxFast14.Items24"),
            resources.GetString("ComboBoxFast14.Items25"),
            resources.GetString("ComboBoxFast14.Items26"),
            resources.GetString("ComboBoxFast14.Items27"),
            resources.GetString("ComboBoxFast14.Items28"),
            resources.GetString("ComboBoxFast14.Items29"),
            resources.GetString("ComboBoxFast14.Items30"),
            resources.GetString("ComboBoxFast14.Items31"),
            resources.GetString("ComboBoxFast14.Items32"),
            resources.GetString("ComboBoxFast14.Items33"),
            resources.GetString("ComboBoxFast14.Items34"),
            resources.GetString("ComboBoxFast14.Items35"),
            resources.GetString("ComboBoxFast14.Items36"),
            resources.GetString("ComboBoxFast14.Items37"),
            resources.GetString("ComboBoxFast14.Items38")});
            this.ComboBoxFast14.Name = "ComboBoxFast14";
            this.ComboBoxFast13.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxFast13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxFast13, "ComboBoxFast13");
            this.ComboBoxFast13.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxFast13.FormattingEnabled = true;
        }
    }
}
