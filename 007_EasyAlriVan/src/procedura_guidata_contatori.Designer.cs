namespace Easy_AlriVan
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;
    
    
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        private void InitializeComponentPart11()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            //
            // label263
            //
            this.label263.Name = "label263";
            //
            // comboBoxDigIn3EnableAl
            //
            this.comboBoxDigIn3EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn3EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDigIn3EnableAl, "comboBoxDigIn3EnableAl");
            this.comboBoxDigIn3EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn3EnableAl.FormattingEnabled = true;
            this.comboBoxDigIn3EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn3EnableAl.Items"),
            resources.GetString("comboBoxDigIn3EnableAl.Items1")});
            this.comboBoxDigIn3EnableAl.Name = "comboBoxDigIn3EnableAl";
            this.comboBoxDigIn3EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3EnableAl_SelectedIndexChanged);
            //
            // tabPageDigIn4Al
            //
            this.tabPageDigIn4Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageDigIn4Al.Controls.Add(this.groupBoxDigIn4Allarme);
            this.tabPageDigIn4Al.Controls.Add(this.label247);
            this.tabPageDigIn4Al.Controls.Add(this.comboBoxDigIn4EnableAl);
            resources.ApplyResources(this.tabPageDigIn4Al, "tabPageDigIn4Al");
            this.tabPageDigIn4Al.Name = "tabPageDigIn4Al";
            //
            // groupBoxDigIn4Allarme
            //
            this.groupBoxDigIn4Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn4Allarme.Controls.Add(this.groupBoxDigIn4Azioni);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label754);
            this.groupBoxDigIn4Allarme.Controls.Add(this.comboBoxDigIn4EnablRientro);
            this.groupBoxDigIn4Allarme.Controls.Add(this.groupBoxDigIn4Rientro);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label234);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label235);
            this.groupBoxDigIn4Allarme.Controls.Add(this.numericUpDownDigIn4FiltroAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.comboBoxDigIn4TipoAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label236);
            this.groupBoxDigIn4Allarme.Controls.Add(this.numericUpDownDigIn4InibAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label237);
            this.groupBoxDigIn4Allarme.Controls.Add(this.ButtonDigIn4DestinatariAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label238);
            this.groupBoxDigIn4Allarme.Controls.Add(this.checkBoxDigIn4InviaMailAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label242);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label243);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label244);
            this.groupBoxDigIn4Allarme.Controls.Add(this.checkBoxDigIn4EseguiComandoAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.checkBoxDigIn4InviaSmsAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label245);
            this.groupBoxDigIn4Allarme.Controls.Add(this.textBoxDigIn4TestoAl);
            this.groupBoxDigIn4Allarme.Controls.Add(this.label246);
            resources.ApplyResources(this.groupBoxDigIn4Allarme, "groupBoxDigIn4Allarme");
            this.groupBoxDigIn4Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn4Allarme.Name = "groupBoxDigIn4Allarme";
            this.groupBoxDigIn4Allarme.TabStop = false;
            //
            // groupBoxDigIn4Azioni
            //
            this.groupBoxDigIn4Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn4Azioni.Controls.Add(this.label239);
            this.groupBoxDigIn4Azioni.Controls.Add(this.comboBoxDigIn4Comando2Al);
            this.groupBoxDigIn4Azioni.Controls.Add(this.numericUpDownDigIn4TempoComando2Al);
            this.groupBoxDigIn4Azioni.Controls.Add(this.label240);
            this.groupBoxDigIn4Azioni.Controls.Add(this.label637);
            this.groupBoxDigIn4Azioni.Controls.Add(this.label644);
            this.groupBoxDigIn4Azioni.Controls.Add(this.label645);
            this.groupBoxDigIn4Azioni.Controls.Add(this.label646);
            this.groupBoxDigIn4Azioni.Controls.Add(this.numericUpDownDigIn4TempoComando3Al);
            this.groupBoxDigIn4Azioni.Controls.Add(this.comboBoxDigIn4Comando3Al);
            this.groupBoxDigIn4Azioni.Controls.Add(this.label651);
            this.groupBoxDigIn4Azioni.Controls.Add(this.numericUpDownDigIn4TempoComandoAl);
            this.groupBoxDigIn4Azioni.Controls.Add(this.comboBoxDigIn4ComandoAl);
            this.groupBoxDigIn4Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxDigIn4Azioni, "groupBoxDigIn4Azioni");
            this.groupBoxDigIn4Azioni.Name = "groupBoxDigIn4Azioni";
            this.groupBoxDigIn4Azioni.TabStop = false;
            //
            // label239
            //
            resources.ApplyResources(this.label239, "label239");
            this.label239.ForeColor = System.Drawing.Color.White;
            this.label239.Name = "label239";
            //
            // comboBoxDigIn4Comando2Al
            //
            this.comboBoxDigIn4Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn4Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDigIn4Comando2Al, "comboBoxDigIn4Comando2Al");
            this.comboBoxDigIn4Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn4Comando2Al.FormattingEnabled = true;
            this.comboBoxDigIn4Comando2Al.Name = "comboBoxDigIn4Comando2Al";
            this.comboBoxDigIn4Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn4Comando2Al_SelectedIndexChanged);
            //
            // numericUpDownDigIn4TempoComando2Al
            //
            this.numericUpDownDigIn4TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownDigIn4TempoComando2Al, "numericUpDownDigIn4TempoComando2Al");
            this.numericUpDownDigIn4TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn4TempoComando2Al.Name = "numericUpDownDigIn4TempoComando2Al";
            this.numericUpDownDigIn4TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // label240
            //
            resources.ApplyResources(this.label240, "label240");
            this.label240.ForeColor = System.Drawing.Color.White;
            this.label240.Name = "label240";
            //
            // label637
            //
            resources.ApplyResources(this.label637, "label637");
            this.label637.ForeColor = System.Drawing.Color.White;
            this.label637.Name = "label637";
            //
            // label644
            //
            resources.ApplyResources(this.label644, "label644");
            this.label644.ForeColor = System.Drawing.Color.White;
            this.label644.Name = "label644";
            //
            // label645
            //
            resources.ApplyResources(this.label645, "label645");
            this.label645.ForeColor = System.Drawing.Color.White;
            this.label645.Name = "label645";
            //
            // label646
            //
            resources.ApplyResources(this.label646, "label646");
            this.label646.ForeColor = System.Drawing.Color.White;
            this.label646.Name = "label646";
            //
            // numericUpDownDigIn4TempoComando3Al
            //
            this.numericUpDownDigIn4TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownDigIn4TempoComando3Al, "numericUpDownDigIn4TempoComando3Al");
            this.numericUpDownDigIn4TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn4TempoComando3Al.Name = "numericUpDownDigIn4TempoComando3Al";
            //
            // comboBoxDigIn4Comando3Al
            //
            this.comboBoxDigIn4Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn4Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDigIn4Comando3Al, "comboBoxDigIn4Comando3Al");
            this.comboBoxDigIn4Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn4Comando3Al.FormattingEnabled = true;
            this.comboBoxDigIn4Comando3Al.Name = "comboBoxDigIn4Comando3Al";
            this.comboBoxDigIn4Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn4Comando3Al_SelectedIndexChanged);
            //
            // label651
            //
            resources.ApplyResources(this.label651, "label651");
            this.label651.ForeColor = System.Drawing.Color.White;
            this.label651.Name = "label651";
            //
            // numericUpDownDigIn4TempoComandoAl
            //
            this.numericUpDownDigIn4TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownDigIn4TempoComandoAl, "numericUpDownDigIn4TempoComandoAl");
            this.numericUpDownDigIn4TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn4TempoComandoAl.Name = "numericUpDownDigIn4TempoComandoAl";
            this.numericUpDownDigIn4TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxDigIn4ComandoAl
            //
            this.comboBoxDigIn4ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn4ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDigIn4ComandoAl, "comboBoxDigIn4ComandoAl");
            this.comboBoxDigIn4ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn4ComandoAl.FormattingEnabled = true;
            this.comboBoxDigIn4ComandoAl.Name = "comboBoxDigIn4ComandoAl";
            this.comboBoxDigIn4ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn4ComandoAl_SelectedIndexChanged);
            //
            // label754
            //
            resources.ApplyResources(this.label754, "label754");
            this.label754.ForeColor = System.Drawing.Color.White;
            this.label754.Name = "label754";
            //
            // comboBoxDigIn4EnablRientro
            //
            this.comboBoxDigIn4EnablRientro.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn4EnablRientro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDigIn4EnablRientro, "comboBoxDigIn4EnablRientro");
            this.comboBoxDigIn4EnablRientro.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn4EnablRientro.FormattingEnabled = true;
            this.comboBoxDigIn4EnablRientro.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn4EnablRientro.Items"),
            resources.GetString("comboBoxDigIn4EnablRientro.Items1")});
            this.comboBoxDigIn4EnablRientro.Name = "comboBoxDigIn4EnablRientro";
            this.comboBoxDigIn4EnablRientro.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn4EnablRientro_SelectedIndexChanged);
            //
            // groupBoxDigIn4Rientro
            //
            this.groupBoxDigIn4Rientro.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn4Rientro.Controls.Add(this.label755);
            this.groupBoxDigIn4Rientro.Controls.Add(this.textBoxDigIn4TestoRientro);
            this.groupBoxDigIn4Rientro.Controls.Add(this.label756);
            this.groupBoxDigIn4Rientro.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxDigIn4Rientro, "groupBoxDigIn4Rientro");
            this.groupBoxDigIn4Rientro.Name = "groupBoxDigIn4Rientro";
            this.groupBoxDigIn4Rientro.TabStop = false;
            //
            // label755
            //
            resources.ApplyResources(this.label755, "label755");
            this.label755.ForeColor = System.Drawing.Color.White;
            this.label755.Name = "label755";
            //
            // textBoxDigIn4TestoRientro
            //
            resources.ApplyResources(this.textBoxDigIn4TestoRientro, "textBoxDigIn4TestoRientro");
            this.textBoxDigIn4TestoRientro.Name = "textBoxDigIn4TestoRientro";
            //
            // label756
            //
            resources.ApplyResources(this.label756, "label756");
            this.label756.ForeColor = System.Drawing.Color.White;
            this.label756.Name = "label756";
            //
            // label234
            //
            resources.ApplyResources(this.label234, "label234");
            this.label234.ForeColor = System.Drawing.Color.White;
            this.label234.Name = "label234";
            //
            // label235
            //
            resources.ApplyResources(this.label235, "label235");
            this.label235.ForeColor = System.Drawing.Color.White;
            this.label235.Name = "label235";
            //
            // numericUpDownDigIn4FiltroAl
            //
            this.numericUpDownDigIn4FiltroAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownDigIn4FiltroAl.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownDigIn4FiltroAl, "numericUpDownDigIn4FiltroAl");
            this.numericUpDownDigIn4FiltroAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownDigIn4FiltroAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn4FiltroAl.Name = "numericUpDownDigIn4FiltroAl";
            //
            // comboBoxDigIn4TipoAl
            //
            this.comboBoxDigIn4TipoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn4TipoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDigIn4TipoAl, "comboBoxDigIn4TipoAl");
            this.comboBoxDigIn4TipoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn4TipoAl.FormattingEnabled = true;
            this.comboBoxDigIn4TipoAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn4TipoAl.Items"),
            resources.GetString("comboBoxDigIn4TipoAl.Items1"),
            resources.GetString("comboBoxDigIn4TipoAl.Items2"),
            resources.GetString("comboBoxDigIn4TipoAl.Items3"),
            resources.GetString("comboBoxDigIn4TipoAl.Items4")});
            this.comboBoxDigIn4TipoAl.Name = "comboBoxDigIn4TipoAl";
            this.comboBoxDigIn4TipoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn4TipoAl_SelectedIndexChanged);
            //
            // label236
            //
            resources.ApplyResources(this.label236, "label236");
            this.label236.ForeColor = System.Drawing.Color.White;
            this.label236.Name = "label236";
            //
            // numericUpDownDigIn4InibAl
            //
            this.numericUpDownDigIn4InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownDigIn4InibAl, "numericUpDownDigIn4InibAl");
            this.numericUpDownDigIn4InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownDigIn4InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn4InibAl.Name = "numericUpDownDigIn4InibAl";
            //
            // label237
            //
            resources.ApplyResources(this.label237, "label237");
            this.label237.ForeColor = System.Drawing.Color.White;
            this.label237.Name = "label237";
            //
            // ButtonDigIn4DestinatariAl
            //
            this.ButtonDigIn4DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonDigIn4DestinatariAl, "ButtonDigIn4DestinatariAl");
            this.ButtonDigIn4DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonDigIn4DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonDigIn4DestinatariAl.Name = "ButtonDigIn4DestinatariAl";
            this.ButtonDigIn4DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonDigIn4DestinatariAl.Click += new System.EventHandler(this.ButtonDigIn4DestinatariAl_Click);
            //
            // label238
            //
            resources.ApplyResources(this.label238, "label238");
            this.label238.ForeColor = System.Drawing.Color.White;
            this.label238.Name = "label238";
            //
            // checkBoxDigIn4InviaMailAl
            //
            resources.ApplyResources(this.checkBoxDigIn4InviaMailAl, "checkBoxDigIn4InviaMailAl");
            this.checkBoxDigIn4InviaMailAl.Name = "checkBoxDigIn4InviaMailAl";
            this.checkBoxDigIn4InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label242
            //
            resources.ApplyResources(this.label242, "label242");
            this.label242.ForeColor = System.Drawing.Color.White;
            this.label242.Name = "label242";
            //
            // label243
            //
            resources.ApplyResources(this.label243, "label243");
            this.label243.ForeColor = System.Drawing.Color.White;
            this.label243.Name = "label243";
            //
            // label244
            //
            resources.ApplyResources(this.label244, "label244");
            this.label244.ForeColor = System.Drawing.Color.White;
            this.label244.Name = "label244";
            //
            // checkBoxDigIn4EseguiComandoAl
            //
            resources.ApplyResources(this.checkBoxDigIn4EseguiComandoAl, "checkBoxDigIn4EseguiComandoAl");
            this.checkBoxDigIn4EseguiComandoAl.Name = "checkBoxDigIn4EseguiComandoAl";
            this.checkBoxDigIn4EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxDigIn4EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxDigIn4EseguiComandoAl_CheckedChanged);
            //
            // checkBoxDigIn4InviaSmsAl
            //
            resources.ApplyResources(this.checkBoxDigIn4InviaSmsAl, "checkBoxDigIn4InviaSmsAl");
            this.checkBoxDigIn4InviaSmsAl.Name = "checkBoxDigIn4InviaSmsAl";
            this.checkBoxDigIn4InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label245
            //
            resources.ApplyResources(this.label245, "label245");
            this.label245.ForeColor = System.Drawing.Color.White;
            this.label245.Name = "label245";
            //
            // textBoxDigIn4TestoAl
            //
            resources.ApplyResources(this.textBoxDigIn4TestoAl, "textBoxDigIn4TestoAl");
            this.textBoxDigIn4TestoAl.Name = "textBoxDigIn4TestoAl";
            //
            // label246
            //
            resources.ApplyResources(this.label246, "label246");
            this.label246.ForeColor = System.Drawing.Color.White;
            this.label246.Name = "label246";
            //
            // label247
            //
            resources.ApplyResources(this.label247, "label247");
            this.label247.ForeColor = System.Drawing.Color.White;
            this.label247.Name = "label247";
            //
            // comboBoxDigIn4EnableAl
            //
            this.comboBoxDigIn4EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn4EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxDigIn4EnableAl, "comboBoxDigIn4EnableAl");
            this.comboBoxDigIn4EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn4EnableAl.FormattingEnabled = true;
            this.comboBoxDigIn4EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn4EnableAl.Items"),
            resources.GetString("comboBoxDigIn4EnableAl.Items1")});
            this.comboBoxDigIn4EnableAl.Name = "comboBoxDigIn4EnableAl";
            this.comboBoxDigIn4EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn4EnableAl_SelectedIndexChanged);
            //
            // label52
            //
            resources.ApplyResources(this.label52, "label52");
            this.label52.ForeColor = System.Drawing.Color.White;
            this.label52.Name = "label52";
            //
            // tabPage17
            //
            this.tabPage17.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage17.Controls.Add(this.tabControl3);
            this.tabPage17.Controls.Add(this.label316);
            resources.ApplyResources(this.tabPage17, "tabPage17");
            this.tabPage17.Name = "tabPage17";
            //
            // tabControl3
            //
            this.tabControl3.Controls.Add(this.tabPageCont1Al);
            this.tabControl3.Controls.Add(this.tabPageCont2Al);
            this.tabControl3.Controls.Add(this.tabPageCont3Al);
            this.tabControl3.Controls.Add(this.tabPageCont4Al);
            resources.ApplyResources(this.tabControl3, "tabControl3");
            this.tabControl3.Name = "tabControl3";
            this.tabControl3.SelectedIndex = 0;
            //
            // tabPageCont1Al
            //
            this.tabPageCont1Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageCont1Al.Controls.Add(this.groupBoxCont1Allarme);
            this.tabPageCont1Al.Controls.Add(this.label276);
            this.tabPageCont1Al.Controls.Add(this.comboBoxCont1EnableAl);
            resources.ApplyResources(this.tabPageCont1Al, "tabPageCont1Al");
            this.tabPageCont1Al.Name = "tabPageCont1Al";
            //
            // groupBoxCont1Allarme
            //
            this.groupBoxCont1Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont1Allarme.Controls.Add(this.groupBoxCont1Azioni);
            this.groupBoxCont1Allarme.Controls.Add(this.numericUpDownCont1Soglia);
            this.groupBoxCont1Allarme.Controls.Add(this.label266);
            this.groupBoxCont1Allarme.Controls.Add(this.numericUpDownCont1InibAl);
            this.groupBoxCont1Allarme.Controls.Add(this.label267);
            this.groupBoxCont1Allarme.Controls.Add(this.ButtonCont1DestinatariAl);
            this.groupBoxCont1Allarme.Controls.Add(this.label268);
            this.groupBoxCont1Allarme.Controls.Add(this.checkBoxCont1InviaMailAl);
            this.groupBoxCont1Allarme.Controls.Add(this.label271);
            this.groupBoxCont1Allarme.Controls.Add(this.label272);
            this.groupBoxCont1Allarme.Controls.Add(this.label273);
            this.groupBoxCont1Allarme.Controls.Add(this.checkBoxCont1EseguiComandoAl);
            this.groupBoxCont1Allarme.Controls.Add(this.checkBoxCont1InviaSmsAl);
            this.groupBoxCont1Allarme.Controls.Add(this.label274);
            this.groupBoxCont1Allarme.Controls.Add(this.textBoxCont1TestoAl);
            this.groupBoxCont1Allarme.Controls.Add(this.label275);
            resources.ApplyResources(this.groupBoxCont1Allarme, "groupBoxCont1Allarme");
            this.groupBoxCont1Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxCont1Allarme.Name = "groupBoxCont1Allarme";
            this.groupBoxCont1Allarme.TabStop = false;
            //
            // groupBoxCont1Azioni
            //
            this.groupBoxCont1Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont1Azioni.Controls.Add(this.label282);
            this.groupBoxCont1Azioni.Controls.Add(this.label283);
            this.groupBoxCont1Azioni.Controls.Add(this.label703);
            this.groupBoxCont1Azioni.Controls.Add(this.label704);
            this.groupBoxCont1Azioni.Controls.Add(this.label706);
            this.groupBoxCont1Azioni.Controls.Add(this.label707);
            this.groupBoxCont1Azioni.Controls.Add(this.numericUpDownCont1TempoComando3Al);
            this.groupBoxCont1Azioni.Controls.Add(this.comboBoxCont1Comando3Al);
            this.groupBoxCont1Azioni.Controls.Add(this.numericUpDownCont1TempoComando2Al);
            this.groupBoxCont1Azioni.Controls.Add(this.comboBoxCont1Comando2Al);
            this.groupBoxCont1Azioni.Controls.Add(this.numericUpDownCont1TempoComandoAl);
            this.groupBoxCont1Azioni.Controls.Add(this.comboBoxCont1ComandoAl);
            this.groupBoxCont1Azioni.Controls.Add(this.label708);
            this.groupBoxCont1Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxCont1Azioni, "groupBoxCont1Azioni");
            this.groupBoxCont1Azioni.Name = "groupBoxCont1Azioni";
            this.groupBoxCont1Azioni.TabStop = false;
            //
            // label282
            //
            resources.ApplyResources(this.label282, "label282");
            this.label282.ForeColor = System.Drawing.Color.White;
            this.label282.Name = "label282";
            //
            // label283
            //
            resources.ApplyResources(this.label283, "label283");
            this.label283.ForeColor = System.Drawing.Color.White;
            this.label283.Name = "label283";
            //
            // label703
            //
            resources.ApplyResources(this.label703, "label703");
            this.label703.ForeColor = System.Drawing.Color.White;
            this.label703.Name = "label703";
            //
            // label704
            //
            resources.ApplyResources(this.label704, "label704");
            this.label704.ForeColor = System.Drawing.Color.White;
            this.label704.Name = "label704";
            //
            // label706
            //
            resources.ApplyResources(this.label706, "label706");
            this.label706.ForeColor = System.Drawing.Color.White;
            this.label706.Name = "label706";
            //
            // label707
            //
            resources.ApplyResources(this.label707, "label707");
            this.label707.ForeColor = System.Drawing.Color.White;
            this.label707.Name = "label707";
            //
            // numericUpDownCont1TempoComando3Al
            //
            this.numericUpDownCont1TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont1TempoComando3Al, "numericUpDownCont1TempoComando3Al");
            this.numericUpDownCont1TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont1TempoComando3Al.Name = "numericUpDownCont1TempoComando3Al";
            //
            // comboBoxCont1Comando3Al
            //
            this.comboBoxCont1Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont1Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont1Comando3Al, "comboBoxCont1Comando3Al");
            this.comboBoxCont1Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont1Comando3Al.FormattingEnabled = true;
            this.comboBoxCont1Comando3Al.Name = "comboBoxCont1Comando3Al";
            this.comboBoxCont1Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont1Comando3Al_SelectedIndexChanged);
            //
            // numericUpDownCont1TempoComando2Al
            //
            this.numericUpDownCont1TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont1TempoComando2Al, "numericUpDownCont1TempoComando2Al");
            this.numericUpDownCont1TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont1TempoComando2Al.Name = "numericUpDownCont1TempoComando2Al";
            this.numericUpDownCont1TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxCont1Comando2Al
            //
            this.comboBoxCont1Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont1Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont1Comando2Al, "comboBoxCont1Comando2Al");
            this.comboBoxCont1Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont1Comando2Al.FormattingEnabled = true;
            this.comboBoxCont1Comando2Al.Name = "comboBoxCont1Comando2Al";
            this.comboBoxCont1Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont1Comando2Al_SelectedIndexChanged);
            //
            // numericUpDownCont1TempoComandoAl
            //
            this.numericUpDownCont1TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont1TempoComandoAl, "numericUpDownCont1TempoComandoAl");
            this.numericUpDownCont1TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont1TempoComandoAl.Name = "numericUpDownCont1TempoComandoAl";
            this.numericUpDownCont1TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxCont1ComandoAl
            //
            this.comboBoxCont1ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont1ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont1ComandoAl, "comboBoxCont1ComandoAl");
            this.comboBoxCont1ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont1ComandoAl.FormattingEnabled = true;
            this.comboBoxCont1ComandoAl.Name = "comboBoxCont1ComandoAl";
            this.comboBoxCont1ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont1ComandoAl_SelectedIndexChanged);
            //
            // label708
            //
            resources.ApplyResources(this.label708, "label708");
            this.label708.ForeColor = System.Drawing.Color.White;
            this.label708.Name = "label708";
            //
            // numericUpDownCont1Soglia
            //
            this.numericUpDownCont1Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont1Soglia, "numericUpDownCont1Soglia");
            this.numericUpDownCont1Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont1Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownCont1Soglia.Name = "numericUpDownCont1Soglia";
            //
            // label266
            //
            resources.ApplyResources(this.label266, "label266");
            this.label266.ForeColor = System.Drawing.Color.White;
            this.label266.Name = "label266";
            //
            // numericUpDownCont1InibAl
            //
            this.numericUpDownCont1InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont1InibAl, "numericUpDownCont1InibAl");
            this.numericUpDownCont1InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont1InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont1InibAl.Name = "numericUpDownCont1InibAl";
            //
            // label267
            //
            resources.ApplyResources(this.label267, "label267");
            this.label267.ForeColor = System.Drawing.Color.White;
            this.label267.Name = "label267";
            //
            // ButtonCont1DestinatariAl
            //
            this.ButtonCont1DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonCont1DestinatariAl, "ButtonCont1DestinatariAl");
            this.ButtonCont1DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonCont1DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonCont1DestinatariAl.Name = "ButtonCont1DestinatariAl";
            this.ButtonCont1DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonCont1DestinatariAl.Click += new System.EventHandler(this.ButtonCont1DestinatariAl_Click);
            //
            // label268
            //
            resources.ApplyResources(this.label268, "label268");
            this.label268.ForeColor = System.Drawing.Color.White;
            this.label268.Name = "label268";
            //
            // checkBoxCont1InviaMailAl
            //
            resources.ApplyResources(this.checkBoxCont1InviaMailAl, "checkBoxCont1InviaMailAl");
            this.checkBoxCont1InviaMailAl.Name = "checkBoxCont1InviaMailAl";
            this.checkBoxCont1InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label271
            //
            resources.ApplyResources(this.label271, "label271");
            this.label271.ForeColor = System.Drawing.Color.White;
            this.label271.Name = "label271";
            //
            // label272
            //
            resources.ApplyResources(this.label272, "label272");
            this.label272.ForeColor = System.Drawing.Color.White;
            this.label272.Name = "label272";
            //
            // label273
            //
            resources.ApplyResources(this.label273, "label273");
            this.label273.ForeColor = System.Drawing.Color.White;
            this.label273.Name = "label273";
            //
            // checkBoxCont1EseguiComandoAl
            //
            resources.ApplyResources(this.checkBoxCont1EseguiComandoAl, "checkBoxCont1EseguiComandoAl");
            this.checkBoxCont1EseguiComandoAl.Name = "checkBoxCont1EseguiComandoAl";
            this.checkBoxCont1EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxCont1EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxCont1EseguiComandoAl_CheckedChanged);
            //
            // checkBoxCont1InviaSmsAl
            //
            resources.ApplyResources(this.checkBoxCont1InviaSmsAl, "checkBoxCont1InviaSmsAl");
            this.checkBoxCont1InviaSmsAl.Name = "checkBoxCont1InviaSmsAl";
            this.checkBoxCont1InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label274
            //
            resources.ApplyResources(this.label274, "label274");
            this.label274.ForeColor = System.Drawing.Color.White;
            this.label274.Name = "label274";
            //
            // textBoxCont1TestoAl
            //
            resources.ApplyResources(this.textBoxCont1TestoAl, "textBoxCont1TestoAl");
            this.textBoxCont1TestoAl.Name = "textBoxCont1TestoAl";
            //
            // label275
            //
            resources.ApplyResources(this.label275, "label275");
            this.label275.ForeColor = System.Drawing.Color.White;
            this.label275.Name = "label275";
            //
            // label276
            //
            resources.ApplyResources(this.label276, "label276");
            this.label276.ForeColor = System.Drawing.Color.White;
            this.label276.Name = "label276";
            //
            // comboBoxCont1EnableAl
            //
            this.comboBoxCont1EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont1EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont1EnableAl, "comboBoxCont1EnableAl");
            this.comboBoxCont1EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont1EnableAl.FormattingEnabled = true;
            this.comboBoxCont1EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxCont1EnableAl.Items"),
            resources.GetString("comboBoxCont1EnableAl.Items1")});
            this.comboBoxCont1EnableAl.Name = "comboBoxCont1EnableAl";
            this.comboBoxCont1EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont1EnableAl_SelectedIndexChanged);
            //
            // tabPageCont2Al
            //
            this.tabPageCont2Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageCont2Al.Controls.Add(this.groupBoxCont2Allarme);
            this.tabPageCont2Al.Controls.Add(this.label330);
            this.tabPageCont2Al.Controls.Add(this.comboBoxCont2EnableAl);
            resources.ApplyResources(this.tabPageCont2Al, "tabPageCont2Al");
            this.tabPageCont2Al.Name = "tabPageCont2Al";
            //
            // groupBoxCont2Allarme
            //
            this.groupBoxCont2Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont2Allarme.Controls.Add(this.groupBoxCont2Azioni);
            this.groupBoxCont2Allarme.Controls.Add(this.numericUpDownCont2Soglia);
            this.groupBoxCont2Allarme.Controls.Add(this.label320);
            this.groupBoxCont2Allarme.Controls.Add(this.numericUpDownCont2InibAl);
            this.groupBoxCont2Allarme.Controls.Add(this.label321);
            this.groupBoxCont2Allarme.Controls.Add(this.ButtonCont2DestinatariAl);
            this.groupBoxCont2Allarme.Controls.Add(this.label322);
            this.groupBoxCont2Allarme.Controls.Add(this.checkBoxCont2InviaMailAl);
            this.groupBoxCont2Allarme.Controls.Add(this.label325);
            this.groupBoxCont2Allarme.Controls.Add(this.label326);
            this.groupBoxCont2Allarme.Controls.Add(this.label327);
            this.groupBoxCont2Allarme.Controls.Add(this.checkBoxCont2EseguiComandoAl);
            this.groupBoxCont2Allarme.Controls.Add(this.checkBoxCont2InviaSmsAl);
            this.groupBoxCont2Allarme.Controls.Add(this.label328);
            this.groupBoxCont2Allarme.Controls.Add(this.textBoxCont2TestoAl);
            this.groupBoxCont2Allarme.Controls.Add(this.label329);
            resources.ApplyResources(this.groupBoxCont2Allarme, "groupBoxCont2Allarme");
            this.groupBoxCont2Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxCont2Allarme.Name = "groupBoxCont2Allarme";
            this.groupBoxCont2Allarme.TabStop = false;
            //
            // groupBoxCont2Azioni
            //
            this.groupBoxCont2Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont2Azioni.Controls.Add(this.label269);
            this.groupBoxCont2Azioni.Controls.Add(this.label710);
            this.groupBoxCont2Azioni.Controls.Add(this.label711);
            this.groupBoxCont2Azioni.Controls.Add(this.label712);
            this.groupBoxCont2Azioni.Controls.Add(this.label713);
            this.groupBoxCont2Azioni.Controls.Add(this.label714);
            this.groupBoxCont2Azioni.Controls.Add(this.numericUpDownCont2TempoComando3Al);
            this.groupBoxCont2Azioni.Controls.Add(this.comboBoxCont2Comando3Al);
            this.groupBoxCont2Azioni.Controls.Add(this.numericUpDownCont2TempoComando2Al);
            this.groupBoxCont2Azioni.Controls.Add(this.comboBoxCont2Comando2Al);
            this.groupBoxCont2Azioni.Controls.Add(this.numericUpDownCont2TempoComandoAl);
            this.groupBoxCont2Azioni.Controls.Add(this.comboBoxCont2ComandoAl);
            this.groupBoxCont2Azioni.Controls.Add(this.label715);
            this.groupBoxCont2Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxCont2Azioni, "groupBoxCont2Azioni");
            this.groupBoxCont2Azioni.Name = "groupBoxCont2Azioni";
            this.groupBoxCont2Azioni.TabStop = false;
            //
            // label269
            //
            resources.ApplyResources(this.label269, "label269");
            this.label269.ForeColor = System.Drawing.Color.White;
            this.label269.Name = "label269";
            //
            // label710
            //
            resources.ApplyResources(this.label710, "label710");
            this.label710.ForeColor = System.Drawing.Color.White;
            this.label710.Name = "label710";
            //
            // label711
            //
            resources.ApplyResources(this.label711, "label711");
            this.label711.ForeColor = System.Drawing.Color.White;
            this.label711.Name = "label711";
            //
            // label712
            //
            resources.ApplyResources(this.label712, "label712");
            this.label712.ForeColor = System.Drawing.Color.White;
            this.label712.Name = "label712";
            //
            // label713
            //
            resources.ApplyResources(this.label713, "label713");
            this.label713.ForeColor = System.Drawing.Color.White;
            this.label713.Name = "label713";
            //
            // label714
            //
            resources.ApplyResources(this.label714, "label714");
            this.label714.ForeColor = System.Drawing.Color.White;
            this.label714.Name = "label714";
            //
            // numericUpDownCont2TempoComando3Al
            //
            this.numericUpDownCont2TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont2TempoComando3Al, "numericUpDownCont2TempoComando3Al");
            this.numericUpDownCont2TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont2TempoComando3Al.Name = "numericUpDownCont2TempoComando3Al";
            //
            // comboBoxCont2Comando3Al
            //
            this.comboBoxCont2Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont2Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont2Comando3Al, "comboBoxCont2Comando3Al");
            this.comboBoxCont2Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont2Comando3Al.FormattingEnabled = true;
            this.comboBoxCont2Comando3Al.Name = "comboBoxCont2Comando3Al";
            this.comboBoxCont2Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont2Comando3Al_SelectedIndexChanged);
            //
            // numericUpDownCont2TempoComando2Al
            //
            this.numericUpDownCont2TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont2TempoComando2Al, "numericUpDownCont2TempoComando2Al");
            this.numericUpDownCont2TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont2TempoComando2Al.Name = "numericUpDownCont2TempoComando2Al";
            this.numericUpDownCont2TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxCont2Comando2Al
            //
            this.comboBoxCont2Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont2Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont2Comando2Al, "comboBoxCont2Comando2Al");
            this.comboBoxCont2Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont2Comando2Al.FormattingEnabled = true;
            this.comboBoxCont2Comando2Al.Name = "comboBoxCont2Comando2Al";
            this.comboBoxCont2Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont2Comando2Al_SelectedIndexChanged);
            //
            // numericUpDownCont2TempoComandoAl
            //
            this.numericUpDownCont2TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont2TempoComandoAl, "numericUpDownCont2TempoComandoAl");
            this.numericUpDownCont2TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont2TempoComandoAl.Name = "numericUpDownCont2TempoComandoAl";
            this.numericUpDownCont2TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxCont2ComandoAl
            //
            this.comboBoxCont2ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont2ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont2ComandoAl, "comboBoxCont2ComandoAl");
            this.comboBoxCont2ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont2ComandoAl.FormattingEnabled = true;
            this.comboBoxCont2ComandoAl.Name = "comboBoxCont2ComandoAl";
            this.comboBoxCont2ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont2ComandoAl_SelectedIndexChanged);
            //
            // label715
            //
            resources.ApplyResources(this.label715, "label715");
            this.label715.ForeColor = System.Drawing.Color.White;
            this.label715.Name = "label715";
            //
            // numericUpDownCont2Soglia
            //
            this.numericUpDownCont2Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont2Soglia, "numericUpDownCont2Soglia");
            this.numericUpDownCont2Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont2Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownCont2Soglia.Name = "numericUpDownCont2Soglia";
            //
            // label320
            //
            resources.ApplyResources(this.label320, "label320");
            this.label320.ForeColor = System.Drawing.Color.White;
            this.label320.Name = "label320";
            //
            // numericUpDownCont2InibAl
            //
            this.numericUpDownCont2InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont2InibAl, "numericUpDownCont2InibAl");
            this.numericUpDownCont2InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont2InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont2InibAl.Name = "numericUpDownCont2InibAl";
            //
            // label321
            //
            resources.ApplyResources(this.label321, "label321");
            this.label321.ForeColor = System.Drawing.Color.White;
            this.label321.Name = "label321";
            //
            // ButtonCont2DestinatariAl
            //
            this.ButtonCont2DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonCont2DestinatariAl, "ButtonCont2DestinatariAl");
            this.ButtonCont2DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonCont2DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonCont2DestinatariAl.Name = "ButtonCont2DestinatariAl";
            this.ButtonCont2DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonCont2DestinatariAl.Click += new System.EventHandler(this.ButtonCont2DestinatariAl_Click);
            //
            // label322
            //
            resources.ApplyResources(this.label322, "label322");
            this.label322.ForeColor = System.Drawing.Color.White;
            this.label322.Name = "label322";
            //
            // checkBoxCont2InviaMailAl
            //
            resources.ApplyResources(this.checkBoxCont2InviaMailAl, "checkBoxCont2InviaMailAl");
            this.checkBoxCont2InviaMailAl.Name = "checkBoxCont2InviaMailAl";
            this.checkBoxCont2InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label325
            //
            resources.ApplyResources(this.label325, "label325");
            this.label325.ForeColor = System.Drawing.Color.White;
            this.label325.Name = "label325";
            //
            // label326
            //
            resources.ApplyResources(this.label326, "label326");
            this.label326.ForeColor = System.Drawing.Color.White;
            this.label326.Name = "label326";
            //
            // label327
            //
            resources.ApplyResources(this.label327, "label327");
            this.label327.ForeColor = System.Drawing.Color.White;
            this.label327.Name = "label327";
            //
            // checkBoxCont2EseguiComandoAl
            //
            resources.ApplyResources(this.checkBoxCont2EseguiComandoAl, "checkBoxCont2EseguiComandoAl");
            this.checkBoxCont2EseguiComandoAl.Name = "checkBoxCont2EseguiComandoAl";
            this.checkBoxCont2EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxCont2EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxCont2EseguiComandoAl_CheckedChanged);
            //
            // checkBoxCont2InviaSmsAl
            //
            resources.ApplyResources(this.checkBoxCont2InviaSmsAl, "checkBoxCont2InviaSmsAl");
            this.checkBoxCont2InviaSmsAl.Name = "checkBoxCont2InviaSmsAl";
            this.checkBoxCont2InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label328
            //
            resources.ApplyResources(this.label328, "label328");
            this.label328.ForeColor = System.Drawing.Color.White;
            this.label328.Name = "label328";
            //
            // textBoxCont2TestoAl
            //
            resources.ApplyResources(this.textBoxCont2TestoAl, "textBoxCont2TestoAl");
            this.textBoxCont2TestoAl.Name = "textBoxCont2TestoAl";
            //
            // label329
            //
            resources.ApplyResources(this.label329, "label329");
            this.label329.ForeColor = System.Drawing.Color.White;
            this.label329.Name = "label329";
            //
            // label330
            //
            resources.ApplyResources(this.label330, "label330");
            this.label330.ForeColor = System.Drawing.Color.White;
            this.label330.Name = "label330";
            //
            // comboBoxCont2EnableAl
            //
            this.comboBoxCont2EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont2EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont2EnableAl, "comboBoxCont2EnableAl");
            this.comboBoxCont2EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont2EnableAl.FormattingEnabled = true;
            this.comboBoxCont2EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxCont2EnableAl.Items"),
            resources.GetString("comboBoxCont2EnableAl.Items1")});
            this.comboBoxCont2EnableAl.Name = "comboBoxCont2EnableAl";
            this.comboBoxCont2EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont2EnableAl_SelectedIndexChanged);
            //
            // tabPageCont3Al
            //
            this.tabPageCont3Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageCont3Al.Controls.Add(this.groupBoxCont3Allarme);
            this.tabPageCont3Al.Controls.Add(this.label303);
            this.tabPageCont3Al.Controls.Add(this.comboBoxCont3EnableAl);
            resources.ApplyResources(this.tabPageCont3Al, "tabPageCont3Al");
            this.tabPageCont3Al.Name = "tabPageCont3Al";
            //
            // groupBoxCont3Allarme
            //
            this.groupBoxCont3Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont3Allarme.Controls.Add(this.groupBoxCont3Azioni);
            this.groupBoxCont3Allarme.Controls.Add(this.numericUpDownCont3Soglia);
            this.groupBoxCont3Allarme.Controls.Add(this.label293);
            this.groupBoxCont3Allarme.Controls.Add(this.numericUpDownCont3InibAl);
            this.groupBoxCont3Allarme.Controls.Add(this.label294);
            this.groupBoxCont3Allarme.Controls.Add(this.ButtonCont3DestinatariAl);
            this.groupBoxCont3Allarme.Controls.Add(this.label295);
            this.groupBoxCont3Allarme.Controls.Add(this.checkBoxCont3InviaMailAl);
            this.groupBoxCont3Allarme.Controls.Add(this.label298);
            this.groupBoxCont3Allarme.Controls.Add(this.label299);
            this.groupBoxCont3Allarme.Controls.Add(this.label300);
            this.groupBoxCont3Allarme.Controls.Add(this.checkBoxCont3EseguiComandoAl);
            this.groupBoxCont3Allarme.Controls.Add(this.checkBoxCont3InviaSmsAl);
            this.groupBoxCont3Allarme.Controls.Add(this.label301);
            this.groupBoxCont3Allarme.Controls.Add(this.textBoxCont3TestoAl);
            this.groupBoxCont3Allarme.Controls.Add(this.label302);
            resources.ApplyResources(this.groupBoxCont3Allarme, "groupBoxCont3Allarme");
            this.groupBoxCont3Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxCont3Allarme.Name = "groupBoxCont3Allarme";
            this.groupBoxCont3Allarme.TabStop = false;
            //
            // groupBoxCont3Azioni
            //
            this.groupBoxCont3Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont3Azioni.Controls.Add(this.label323);
            this.groupBoxCont3Azioni.Controls.Add(this.label324);
            this.groupBoxCont3Azioni.Controls.Add(this.label705);
            this.groupBoxCont3Azioni.Controls.Add(this.label716);
            this.groupBoxCont3Azioni.Controls.Add(this.label717);
            this.groupBoxCont3Azioni.Controls.Add(this.label718);
            this.groupBoxCont3Azioni.Controls.Add(this.numericUpDownCont3TempoComando3Al);
            this.groupBoxCont3Azioni.Controls.Add(this.comboBoxCont3Comando3Al);
            this.groupBoxCont3Azioni.Controls.Add(this.numericUpDownCont3TempoComando2Al);
            this.groupBoxCont3Azioni.Controls.Add(this.comboBoxCont3Comando2Al);
            this.groupBoxCont3Azioni.Controls.Add(this.numericUpDownCont3TempoComandoAl);
            this.groupBoxCont3Azioni.Controls.Add(this.comboBoxCont3ComandoAl);
            this.groupBoxCont3Azioni.Controls.Add(this.label719);
            this.groupBoxCont3Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxCont3Azioni, "groupBoxCont3Azioni");
            this.groupBoxCont3Azioni.Name = "groupBoxCont3Azioni";
            this.groupBoxCont3Azioni.TabStop = false;
            //
            // label323
            //
            resources.ApplyResources(this.label323, "label323");
            this.label323.ForeColor = System.Drawing.Color.White;
            this.label323.Name = "label323";
            //
            // label324
            //
            resources.ApplyResources(this.label324, "label324");
            this.label324.ForeColor = System.Drawing.Color.White;
            this.label324.Name = "label324";
            //
            // label705
            //
            resources.ApplyResources(this.label705, "label705");
            this.label705.ForeColor = System.Drawing.Color.White;
            this.label705.Name = "label705";
            //
            // label716
            //
            resources.ApplyResources(this.label716, "label716");
            this.label716.ForeColor = System.Drawing.Color.White;
            this.label716.Name = "label716";
            //
            // label717
            //
            resources.ApplyResources(this.label717, "label717");
            this.label717.ForeColor = System.Drawing.Color.White;
            this.label717.Name = "label717";
            //
            // label718
            //
            resources.ApplyResources(this.label718, "label718");
            this.label718.ForeColor = System.Drawing.Color.White;
            this.label718.Name = "label718";
            //
            // numericUpDownCont3TempoComando3Al
            //
            this.numericUpDownCont3TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont3TempoComando3Al, "numericUpDownCont3TempoComando3Al");
            this.numericUpDownCont3TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont3TempoComando3Al.Name = "numericUpDownCont3TempoComando3Al";
            //
            // comboBoxCont3Comando3Al
            //
            this.comboBoxCont3Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont3Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont3Comando3Al, "comboBoxCont3Comando3Al");
            this.comboBoxCont3Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont3Comando3Al.FormattingEnabled = true;
            this.comboBoxCont3Comando3Al.Name = "comboBoxCont3Comando3Al";
            this.comboBoxCont3Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont3Comando3Al_SelectedIndexChanged);
            //
            // numericUpDownCont3TempoComando2Al
            //
            this.numericUpDownCont3TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont3TempoComando2Al, "numericUpDownCont3TempoComando2Al");
            this.numericUpDownCont3TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont3TempoComando2Al.Name = "numericUpDownCont3TempoComando2Al";
            this.numericUpDownCont3TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxCont3Comando2Al
            //
            this.comboBoxCont3Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont3Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont3Comando2Al, "comboBoxCont3Comando2Al");
            this.comboBoxCont3Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont3Comando2Al.FormattingEnabled = true;
            this.comboBoxCont3Comando2Al.Name = "comboBoxCont3Comando2Al";
            this.comboBoxCont3Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont3Comando2Al_SelectedIndexChanged);
            //
            // numericUpDownCont3TempoComandoAl
            //
            this.numericUpDownCont3TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont3TempoComandoAl, "numericUpDownCont3TempoComandoAl");
            this.numericUpDownCont3TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont3TempoComandoAl.Name = "numericUpDownCont3TempoComandoAl";
            this.numericUpDownCont3TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxCont3ComandoAl
            //
            this.comboBoxCont3ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont3ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont3ComandoAl, "comboBoxCont3ComandoAl");
            this.comboBoxCont3ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont3ComandoAl.FormattingEnabled = true;
            this.comboBoxCont3ComandoAl.Name = "comboBoxCont3ComandoAl";
            this.comboBoxCont3ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont3ComandoAl_SelectedIndexChanged);
            //
            // label719
            //
            resources.ApplyResources(this.label719, "label719");
            this.label719.ForeColor = System.Drawing.Color.White;
            this.label719.Name = "label719";
            //
            // numericUpDownCont3Soglia
            //
            this.numericUpDownCont3Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont3Soglia, "numericUpDownCont3Soglia");
            this.numericUpDownCont3Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont3Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownCont3Soglia.Name = "numericUpDownCont3Soglia";
            //
            // label293
            //
            resources.ApplyResources(this.label293, "label293");
            this.label293.ForeColor = System.Drawing.Color.White;
            this.label293.Name = "label293";
            //
            // numericUpDownCont3InibAl
            //
            this.numericUpDownCont3InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont3InibAl, "numericUpDownCont3InibAl");
            this.numericUpDownCont3InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont3InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont3InibAl.Name = "numericUpDownCont3InibAl";
            //
            // label294
            //
            resources.ApplyResources(this.label294, "label294");
            this.label294.ForeColor = System.Drawing.Color.White;
            this.label294.Name = "label294";
            //
            // ButtonCont3DestinatariAl
            //
            this.ButtonCont3DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonCont3DestinatariAl, "ButtonCont3DestinatariAl");
            this.ButtonCont3DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonCont3DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonCont3DestinatariAl.Name = "ButtonCont3DestinatariAl";
            this.ButtonCont3DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonCont3DestinatariAl.Click += new System.EventHandler(this.ButtonCont3DestinatariAl_Click);
            //
            // label295
            //
            resources.ApplyResources(this.label295, "label295");
            this.label295.ForeColor = System.Drawing.Color.White;
            this.label295.Name = "label295";
            //
            // checkBoxCont3InviaMailAl
            //
            resources.ApplyResources(this.checkBoxCont3InviaMailAl, "checkBoxCont3InviaMailAl");
            this.checkBoxCont3InviaMailAl.Name = "checkBoxCont3InviaMailAl";
            this.checkBoxCont3InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label298
            //
            resources.ApplyResources(this.label298, "label298");
            this.label298.ForeColor = System.Drawing.Color.White;
            this.label298.Name = "label298";
            //
            // label299
            //
            resources.ApplyResources(this.label299, "label299");
            this.label299.ForeColor = System.Drawing.Color.White;
            this.label299.Name = "label299";
            //
            // label300
            //
            resources.ApplyResources(this.label300, "label300");
            this.label300.ForeColor = System.Drawing.Color.White;
            this.label300.Name = "label300";
            //
            // checkBoxCont3EseguiComandoAl
            //
            resources.ApplyResources(this.checkBoxCont3EseguiComandoAl, "checkBoxCont3EseguiComandoAl");
            this.checkBoxCont3EseguiComandoAl.Name = "checkBoxCont3EseguiComandoAl";
            this.checkBoxCont3EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxCont3EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxCont3EseguiComandoAl_CheckedChanged);
            //
            // checkBoxCont3InviaSmsAl
            //
            resources.ApplyResources(this.checkBoxCont3InviaSmsAl, "checkBoxCont3InviaSmsAl");
            this.checkBoxCont3InviaSmsAl.Name = "checkBoxCont3InviaSmsAl";
            this.checkBoxCont3InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label301
            //
            resources.ApplyResources(this.label301, "label301");
            this.label301.ForeColor = System.Drawing.Color.White;
            this.label301.Name = "label301";
            //
            // textBoxCont3TestoAl
            //
            resources.ApplyResources(this.textBoxCont3TestoAl, "textBoxCont3TestoAl");
            this.textBoxCont3TestoAl.Name = "textBoxCont3TestoAl";
            //
            // label302
            //
            resources.ApplyResources(this.label302, "label302");
            this.label302.ForeColor = System.Drawing.Color.White;
            this.label302.Name = "label302";
            //
            // label303
            //
            resources.ApplyResources(this.label303, "label303");
            this.label303.ForeColor = System.Drawing.Color.White;
            this.label303.Name = "label303";
            //
            // comboBoxCont3EnableAl
            //
            this.comboBoxCont3EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont3EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont3EnableAl, "comboBoxCont3EnableAl");
            this.comboBoxCont3EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont3EnableAl.FormattingEnabled = true;
            this.comboBoxCont3EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxCont3EnableAl.Items"),
            resources.GetString("comboBoxCont3EnableAl.Items1")});
            this.comboBoxCont3EnableAl.Name = "comboBoxCont3EnableAl";
            this.comboBoxCont3EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont3EnableAl_SelectedIndexChanged);
            //
            // tabPageCont4Al
            //
            this.tabPageCont4Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageCont4Al.Controls.Add(this.groupBoxCont4Allarme);
            this.tabPageCont4Al.Controls.Add(this.label317);
            this.tabPageCont4Al.Controls.Add(this.comboBoxCont4EnableAl);
            resources.ApplyResources(this.tabPageCont4Al, "tabPageCont4Al");
            this.tabPageCont4Al.Name = "tabPageCont4Al";
            //
            // groupBoxCont4Allarme
            //
            this.groupBoxCont4Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont4Allarme.Controls.Add(this.groupBoxCont4Azioni);
            this.groupBoxCont4Allarme.Controls.Add(this.numericUpDownCont4Soglia);
            this.groupBoxCont4Allarme.Controls.Add(this.label306);
            this.groupBoxCont4Allarme.Controls.Add(this.numericUpDownCont4InibAl);
            this.groupBoxCont4Allarme.Controls.Add(this.label307);
            this.groupBoxCont4Allarme.Controls.Add(this.ButtonCont4DestinatariAl);
            this.groupBoxCont4Allarme.Controls.Add(this.label308);
            this.groupBoxCont4Allarme.Controls.Add(this.checkBoxCont4InviaMailAl);
            this.groupBoxCont4Allarme.Controls.Add(this.label311);
            this.groupBoxCont4Allarme.Controls.Add(this.label312);
            this.groupBoxCont4Allarme.Controls.Add(this.label313);
            this.groupBoxCont4Allarme.Controls.Add(this.checkBoxCont4EseguiComandoAl);
            this.groupBoxCont4Allarme.Controls.Add(this.checkBoxCont4InviaSmsAl);
            this.groupBoxCont4Allarme.Controls.Add(this.label314);
            this.groupBoxCont4Allarme.Controls.Add(this.textBoxCont4TestoAl);
            this.groupBoxCont4Allarme.Controls.Add(this.label315);
            resources.ApplyResources(this.groupBoxCont4Allarme, "groupBoxCont4Allarme");
        }
    }
}
