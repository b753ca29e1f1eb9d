using System;
using System.IO.Ports;
using System.Windows.Forms;
using System.Drawing;
using System.Net.NetworkInformation;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        private void InitializeComponentPart12()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            this.groupBoxCont4Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxCont4Allarme.Name = "groupBoxCont4Allarme";
            this.groupBoxCont4Allarme.TabStop = false;
            // 
            // groupBoxCont4Azioni
            // 
            this.groupBoxCont4Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCont4Azioni.Controls.Add(this.label270);
            this.groupBoxCont4Azioni.Controls.Add(this.label296);
            this.groupBoxCont4Azioni.Controls.Add(this.label297);
            this.groupBoxCont4Azioni.Controls.Add(this.label720);
            this.groupBoxCont4Azioni.Controls.Add(this.label721);
            this.groupBoxCont4Azioni.Controls.Add(this.label722);
            this.groupBoxCont4Azioni.Controls.Add(this.numericUpDownCont4TempoComando3Al);
            this.groupBoxCont4Azioni.Controls.Add(this.comboBoxCont4Comando3Al);
            this.groupBoxCont4Azioni.Controls.Add(this.numericUpDownCont4TempoComando2Al);
            this.groupBoxCont4Azioni.Controls.Add(this.comboBoxCont4Comando2Al);
            this.groupBoxCont4Azioni.Controls.Add(this.numericUpDownCont4TempoComandoAl);
            this.groupBoxCont4Azioni.Controls.Add(this.comboBoxCont4ComandoAl);
            this.groupBoxCont4Azioni.Controls.Add(this.label741);
            this.groupBoxCont4Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxCont4Azioni, "groupBoxCont4Azioni");
            this.groupBoxCont4Azioni.Name = "groupBoxCont4Azioni";
            this.groupBoxCont4Azioni.TabStop = false;
            // 
            // label270
            // 
            resources.ApplyResources(this.label270, "label270");
            this.label270.ForeColor = System.Drawing.Color.White;
            this.label270.Name = "label270";
            // 
            // label296
            // 
            resources.ApplyResources(this.label296, "label296");
            this.label296.ForeColor = System.Drawing.Color.White;
            this.label296.Name = "label296";
            // 
            // label297
            // 
            resources.ApplyResources(this.label297, "label297");
            this.label297.ForeColor = System.Drawing.Color.White;
            this.label297.Name = "label297";
            // 
            // label720
            // 
            resources.ApplyResources(this.label720, "label720");
            this.label720.ForeColor = System.Drawing.Color.White;
            this.label720.Name = "label720";
            // 
            // label721
            // 
            resources.ApplyResources(this.label721, "label721");
            this.label721.ForeColor = System.Drawing.Color.White;
            this.label721.Name = "label721";
            // 
            // label722
            // 
            resources.ApplyResources(this.label722, "label722");
            this.label722.ForeColor = System.Drawing.Color.White;
            this.label722.Name = "label722";
            // 
            // numericUpDownCont4TempoComando3Al
            // 
            this.numericUpDownCont4TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont4TempoComando3Al, "numericUpDownCont4TempoComando3Al");
            this.numericUpDownCont4TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont4TempoComando3Al.Name = "numericUpDownCont4TempoComando3Al";
            // 
            // comboBoxCont4Comando3Al
            // 
            this.comboBoxCont4Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont4Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont4Comando3Al, "comboBoxCont4Comando3Al");
            this.comboBoxCont4Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont4Comando3Al.FormattingEnabled = true;
            this.comboBoxCont4Comando3Al.Name = "comboBoxCont4Comando3Al";
            this.comboBoxCont4Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont4Comando3Al_SelectedIndexChanged);
            // 
            // numericUpDownCont4TempoComando2Al
            // 
            this.numericUpDownCont4TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont4TempoComando2Al, "numericUpDownCont4TempoComando2Al");
            this.numericUpDownCont4TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont4TempoComando2Al.Name = "numericUpDownCont4TempoComando2Al";
            this.numericUpDownCont4TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxCont4Comando2Al
            // 
            this.comboBoxCont4Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont4Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont4Comando2Al, "comboBoxCont4Comando2Al");
            this.comboBoxCont4Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont4Comando2Al.FormattingEnabled = true;
            this.comboBoxCont4Comando2Al.Name = "comboBoxCont4Comando2Al";
            this.comboBoxCont4Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont4Comando2Al_SelectedIndexChanged);
            // 
            // numericUpDownCont4TempoComandoAl
            // 
            this.numericUpDownCont4TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont4TempoComandoAl, "numericUpDownCont4TempoComandoAl");
            this.numericUpDownCont4TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont4TempoComandoAl.Name = "numericUpDownCont4TempoComandoAl";
            this.numericUpDownCont4TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxCont4ComandoAl
            // 
            this.comboBoxCont4ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont4ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont4ComandoAl, "comboBoxCont4ComandoAl");
            this.comboBoxCont4ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont4ComandoAl.FormattingEnabled = true;
            this.comboBoxCont4ComandoAl.Name = "comboBoxCont4ComandoAl";
            this.comboBoxCont4ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont4ComandoAl_SelectedIndexChanged);
            // 
            // label741
            // 
            resources.ApplyResources(this.label741, "label741");
            this.label741.ForeColor = System.Drawing.Color.White;
            this.label741.Name = "label741";
            // 
            // numericUpDownCont4Soglia
            // 
            this.numericUpDownCont4Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont4Soglia, "numericUpDownCont4Soglia");
            this.numericUpDownCont4Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont4Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownCont4Soglia.Name = "numericUpDownCont4Soglia";
            // 
            // label306
            // 
            resources.ApplyResources(this.label306, "label306");
            this.label306.ForeColor = System.Drawing.Color.White;
            this.label306.Name = "label306";
            // 
            // numericUpDownCont4InibAl
            // 
            this.numericUpDownCont4InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCont4InibAl, "numericUpDownCont4InibAl");
            this.numericUpDownCont4InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCont4InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCont4InibAl.Name = "numericUpDownCont4InibAl";
            // 
            // label307
            // 
            resources.ApplyResources(this.label307, "label307");
            this.label307.ForeColor = System.Drawing.Color.White;
            this.label307.Name = "label307";
            // 
            // ButtonCont4DestinatariAl
            // 
            this.ButtonCont4DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonCont4DestinatariAl, "ButtonCont4DestinatariAl");
            this.ButtonCont4DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonCont4DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonCont4DestinatariAl.Name = "ButtonCont4DestinatariAl";
            this.ButtonCont4DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonCont4DestinatariAl.Click += new System.EventHandler(this.ButtonCont4DestinatariAl_Click);
            // 
            // label308
            // 
            resources.ApplyResources(this.label308, "label308");
            this.label308.ForeColor = System.Drawing.Color.White;
            this.label308.Name = "label308";
            // 
            // checkBoxCont4InviaMailAl
            // 
            resources.ApplyResources(this.checkBoxCont4InviaMailAl, "checkBoxCont4InviaMailAl");
            this.checkBoxCont4InviaMailAl.Name = "checkBoxCont4InviaMailAl";
            this.checkBoxCont4InviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label311
            // 
            resources.ApplyResources(this.label311, "label311");
            this.label311.ForeColor = System.Drawing.Color.White;
            this.label311.Name = "label311";
            // 
            // label312
            // 
            resources.ApplyResources(this.label312, "label312");
            this.label312.ForeColor = System.Drawing.Color.White;
            this.label312.Name = "label312";
            // 
            // label313
            // 
            resources.ApplyResources(this.label313, "label313");
            this.label313.ForeColor = System.Drawing.Color.White;
            this.label313.Name = "label313";
            // 
            // checkBoxCont4EseguiComandoAl
            // 
            resources.ApplyResources(this.checkBoxCont4EseguiComandoAl, "checkBoxCont4EseguiComandoAl");
            this.checkBoxCont4EseguiComandoAl.Name = "checkBoxCont4EseguiComandoAl";
            this.checkBoxCont4EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxCont4EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxCont4EseguiComandoAl_CheckedChanged);
            // 
            // checkBoxCont4InviaSmsAl
            // 
            resources.ApplyResources(this.checkBoxCont4InviaSmsAl, "checkBoxCont4InviaSmsAl");
            this.checkBoxCont4InviaSmsAl.Name = "checkBoxCont4InviaSmsAl";
            this.checkBoxCont4InviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label314
            // 
            resources.ApplyResources(this.label314, "label314");
            this.label314.ForeColor = System.Drawing.Color.White;
            this.label314.Name = "label314";
            // 
            // textBoxCont4TestoAl
            // 
            resources.ApplyResources(this.textBoxCont4TestoAl, "textBoxCont4TestoAl");
            this.textBoxCont4TestoAl.Name = "textBoxCont4TestoAl";
            // 
            // label315
            // 
            resources.ApplyResources(this.label315, "label315");
            this.label315.ForeColor = System.Drawing.Color.White;
            this.label315.Name = "label315";
            // 
            // label317
            // 
            resources.ApplyResources(this.label317, "label317");
            this.label317.ForeColor = System.Drawing.Color.White;
            this.label317.Name = "label317";
            // 
            // comboBoxCont4EnableAl
            // 
            this.comboBoxCont4EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCont4EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCont4EnableAl, "comboBoxCont4EnableAl");
            this.comboBoxCont4EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCont4EnableAl.FormattingEnabled = true;
            this.comboBoxCont4EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxCont4EnableAl.Items"),
            resources.GetString("comboBoxCont4EnableAl.Items1")});
            this.comboBoxCont4EnableAl.Name = "comboBoxCont4EnableAl";
            this.comboBoxCont4EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxCont4EnableAl_SelectedIndexChanged);
            // 
            // label316
            // 
            resources.ApplyResources(this.label316, "label316");
            this.label316.ForeColor = System.Drawing.Color.White;
            this.label316.Name = "label316";
            // 
            // tabPage23
            // 
            this.tabPage23.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage23.Controls.Add(this.tabControl4);
            this.tabPage23.Controls.Add(this.label290);
            resources.ApplyResources(this.tabPage23, "tabPage23");
            this.tabPage23.Name = "tabPage23";
            // 
            // tabControl4
            // 
            this.tabControl4.Controls.Add(this.tabPageTot1Al);
            this.tabControl4.Controls.Add(this.tabPageTot2Al);
            this.tabControl4.Controls.Add(this.tabPageTot3Al);
            this.tabControl4.Controls.Add(this.tabPageTot4Al);
            resources.ApplyResources(this.tabControl4, "tabControl4");
            this.tabControl4.Name = "tabControl4";
            this.tabControl4.SelectedIndex = 0;
            // 
            // tabPageTot1Al
            // 
            this.tabPageTot1Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageTot1Al.Controls.Add(this.groupBoxTot1Allarme);
            this.tabPageTot1Al.Controls.Add(this.label289);
            this.tabPageTot1Al.Controls.Add(this.comboBoxTot1EnableAl);
            resources.ApplyResources(this.tabPageTot1Al, "tabPageTot1Al");
            this.tabPageTot1Al.Name = "tabPageTot1Al";
            // 
            // groupBoxTot1Allarme
            // 
            this.groupBoxTot1Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot1Allarme.Controls.Add(this.groupBoxTot1Azioni);
            this.groupBoxTot1Allarme.Controls.Add(this.numericUpDownTot1Soglia);
            this.groupBoxTot1Allarme.Controls.Add(this.label279);
            this.groupBoxTot1Allarme.Controls.Add(this.numericUpDownTot1InibAl);
            this.groupBoxTot1Allarme.Controls.Add(this.label280);
            this.groupBoxTot1Allarme.Controls.Add(this.ButtonTot1DestinatariAl);
            this.groupBoxTot1Allarme.Controls.Add(this.label281);
            this.groupBoxTot1Allarme.Controls.Add(this.checkBoxTot1InviaMailAl);
            this.groupBoxTot1Allarme.Controls.Add(this.label284);
            this.groupBoxTot1Allarme.Controls.Add(this.label285);
            this.groupBoxTot1Allarme.Controls.Add(this.label286);
            this.groupBoxTot1Allarme.Controls.Add(this.checkBoxTot1EseguiComandoAl);
            this.groupBoxTot1Allarme.Controls.Add(this.checkBoxTot1InviaSmsAl);
            this.groupBoxTot1Allarme.Controls.Add(this.label287);
            this.groupBoxTot1Allarme.Controls.Add(this.textBoxTot1TestoAl);
            this.groupBoxTot1Allarme.Controls.Add(this.label288);
            resources.ApplyResources(this.groupBoxTot1Allarme, "groupBoxTot1Allarme");
            this.groupBoxTot1Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxTot1Allarme.Name = "groupBoxTot1Allarme";
            this.groupBoxTot1Allarme.TabStop = false;
            // 
            // groupBoxTot1Azioni
            // 
            this.groupBoxTot1Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot1Azioni.Controls.Add(this.label309);
            this.groupBoxTot1Azioni.Controls.Add(this.label310);
            this.groupBoxTot1Azioni.Controls.Add(this.label747);
            this.groupBoxTot1Azioni.Controls.Add(this.label767);
            this.groupBoxTot1Azioni.Controls.Add(this.label769);
            this.groupBoxTot1Azioni.Controls.Add(this.label770);
            this.groupBoxTot1Azioni.Controls.Add(this.numericUpDownTot1TempoComando3Al);
            this.groupBoxTot1Azioni.Controls.Add(this.comboBoxTot1Comando3Al);
            this.groupBoxTot1Azioni.Controls.Add(this.numericUpDownTot1TempoComando2Al);
            this.groupBoxTot1Azioni.Controls.Add(this.comboBoxTot1Comando2Al);
            this.groupBoxTot1Azioni.Controls.Add(this.numericUpDownTot1TempoComandoAl);
            this.groupBoxTot1Azioni.Controls.Add(this.comboBoxTot1ComandoAl);
            this.groupBoxTot1Azioni.Controls.Add(this.label771);
            this.groupBoxTot1Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxTot1Azioni, "groupBoxTot1Azioni");
            this.groupBoxTot1Azioni.Name = "groupBoxTot1Azioni";
            this.groupBoxTot1Azioni.TabStop = false;
            // 
            // label309
            // 
            resources.ApplyResources(this.label309, "label309");
            this.label309.ForeColor = System.Drawing.Color.White;
            this.label309.Name = "label309";
            // 
            // label310
            // 
            resources.ApplyResources(this.label310, "label310");
            this.label310.ForeColor = System.Drawing.Color.White;
            this.label310.Name = "label310";
            // 
            // label747
            // 
            resources.ApplyResources(this.label747, "label747");
            this.label747.ForeColor = System.Drawing.Color.White;
            this.label747.Name = "label747";
            // 
            // label767
            // 
            resources.ApplyResources(this.label767, "label767");
            this.label767.ForeColor = System.Drawing.Color.White;
            this.label767.Name = "label767";
            // 
            // label769
            // 
            resources.ApplyResources(this.label769, "label769");
            this.label769.ForeColor = System.Drawing.Color.White;
            this.label769.Name = "label769";
            // 
            // label770
            // 
            resources.ApplyResources(this.label770, "label770");
            this.label770.ForeColor = System.Drawing.Color.White;
            this.label770.Name = "label770";
            // 
            // numericUpDownTot1TempoComando3Al
            // 
            this.numericUpDownTot1TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot1TempoComando3Al, "numericUpDownTot1TempoComando3Al");
            this.numericUpDownTot1TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot1TempoComando3Al.Name = "numericUpDownTot1TempoComando3Al";
            // 
            // comboBoxTot1Comando3Al
            // 
            this.comboBoxTot1Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot1Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot1Comando3Al, "comboBoxTot1Comando3Al");
            this.comboBoxTot1Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot1Comando3Al.FormattingEnabled = true;
            this.comboBoxTot1Comando3Al.Name = "comboBoxTot1Comando3Al";
            this.comboBoxTot1Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot1Comando3Al_SelectedIndexChanged);
            // 
            // numericUpDownTot1TempoComando2Al
            // 
            this.numericUpDownTot1TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot1TempoComando2Al, "numericUpDownTot1TempoComando2Al");
            this.numericUpDownTot1TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot1TempoComando2Al.Name = "numericUpDownTot1TempoComando2Al";
            this.numericUpDownTot1TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxTot1Comando2Al
            // 
            this.comboBoxTot1Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot1Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot1Comando2Al, "comboBoxTot1Comando2Al");
            this.comboBoxTot1Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot1Comando2Al.FormattingEnabled = true;
            this.comboBoxTot1Comando2Al.Name = "comboBoxTot1Comando2Al";
            this.comboBoxTot1Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot1Comando2Al_SelectedIndexChanged);
            // 
            // numericUpDownTot1TempoComandoAl
            // 
            this.numericUpDownTot1TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot1TempoComandoAl, "numericUpDownTot1TempoComandoAl");
            this.numericUpDownTot1TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot1TempoComandoAl.Name = "numericUpDownTot1TempoComandoAl";
            this.numericUpDownTot1TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxTot1ComandoAl
            // 
            this.comboBoxTot1ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot1ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot1ComandoAl, "comboBoxTot1ComandoAl");
            this.comboBoxTot1ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot1ComandoAl.FormattingEnabled = true;
            this.comboBoxTot1ComandoAl.Name = "comboBoxTot1ComandoAl";
            this.comboBoxTot1ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot1ComandoAl_SelectedIndexChanged);
            // 
            // label771
            // 
            resources.ApplyResources(this.label771, "label771");
            this.label771.ForeColor = System.Drawing.Color.White;
            this.label771.Name = "label771";
            // 
            // numericUpDownTot1Soglia
            // 
            this.numericUpDownTot1Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot1Soglia, "numericUpDownTot1Soglia");
            this.numericUpDownTot1Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot1Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownTot1Soglia.Name = "numericUpDownTot1Soglia";
            // 
            // label279
            // 
            resources.ApplyResources(this.label279, "label279");
            this.label279.ForeColor = System.Drawing.Color.White;
            this.label279.Name = "label279";
            // 
            // numericUpDownTot1InibAl
            // 
            this.numericUpDownTot1InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot1InibAl, "numericUpDownTot1InibAl");
            this.numericUpDownTot1InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot1InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot1InibAl.Name = "numericUpDownTot1InibAl";
            // 
            // label280
            // 
            resources.ApplyResources(this.label280, "label280");
            this.label280.ForeColor = System.Drawing.Color.White;
            this.label280.Name = "label280";
            // 
            // ButtonTot1DestinatariAl
            // 
            this.ButtonTot1DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonTot1DestinatariAl, "ButtonTot1DestinatariAl");
            this.ButtonTot1DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonTot1DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonTot1DestinatariAl.Name = "ButtonTot1DestinatariAl";
            this.ButtonTot1DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonTot1DestinatariAl.Click += new System.EventHandler(this.ButtonTot1DestinatariAl_Click);
            // 
            // label281
            // 
            resources.ApplyResources(this.label281, "label281");
            this.label281.ForeColor = System.Drawing.Color.White;
            this.label281.Name = "label281";
            // 
            // checkBoxTot1InviaMailAl
            // 
            resources.ApplyResources(this.checkBoxTot1InviaMailAl, "checkBoxTot1InviaMailAl");
            this.checkBoxTot1InviaMailAl.Name = "checkBoxTot1InviaMailAl";
            this.checkBoxTot1InviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label284
            // 
            resources.ApplyResources(this.label284, "label284");
            this.label284.ForeColor = System.Drawing.Color.White;
            this.label284.Name = "label284";
            // 
            // label285
            // 
            resources.ApplyResources(this.label285, "label285");
            this.label285.ForeColor = System.Drawing.Color.White;
            this.label285.Name = "label285";
            // 
            // label286
            // 
            resources.ApplyResources(this.label286, "label286");
            this.label286.ForeColor = System.Drawing.Color.White;
            this.label286.Name = "label286";
            // 
            // checkBoxTot1EseguiComandoAl
            // 
            resources.ApplyResources(this.checkBoxTot1EseguiComandoAl, "checkBoxTot1EseguiComandoAl");
            this.checkBoxTot1EseguiComandoAl.Name = "checkBoxTot1EseguiComandoAl";
            this.checkBoxTot1EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxTot1EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxTot1EseguiComandoAl_CheckedChanged);
            // 
            // checkBoxTot1InviaSmsAl
            // 
            resources.ApplyResources(this.checkBoxTot1InviaSmsAl, "checkBoxTot1InviaSmsAl");
            this.checkBoxTot1InviaSmsAl.Name = "checkBoxTot1InviaSmsAl";
            this.checkBoxTot1InviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label287
            // 
            resources.ApplyResources(this.label287, "label287");
            this.label287.ForeColor = System.Drawing.Color.White;
            this.label287.Name = "label287";
            // 
            // textBoxTot1TestoAl
            // 
            resources.ApplyResources(this.textBoxTot1TestoAl, "textBoxTot1TestoAl");
            this.textBoxTot1TestoAl.Name = "textBoxTot1TestoAl";
            // 
            // label288
            // 
            resources.ApplyResources(this.label288, "label288");
            this.label288.ForeColor = System.Drawing.Color.White;
            this.label288.Name = "label288";
            // 
            // label289
            // 
            resources.ApplyResources(this.label289, "label289");
            this.label289.ForeColor = System.Drawing.Color.White;
            this.label289.Name = "label289";
            // 
            // comboBoxTot1EnableAl
            // 
            this.comboBoxTot1EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot1EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot1EnableAl, "comboBoxTot1EnableAl");
            this.comboBoxTot1EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot1EnableAl.FormattingEnabled = true;
            this.comboBoxTot1EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxTot1EnableAl.Items"),
            resources.GetString("comboBoxTot1EnableAl.Items1")});
            this.comboBoxTot1EnableAl.Name = "comboBoxTot1EnableAl";
            this.comboBoxTot1EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot1EnableAl_SelectedIndexChanged);
            // 
            // tabPageTot2Al
            // 
            this.tabPageTot2Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageTot2Al.Controls.Add(this.groupBoxTot2Allarme);
            this.tabPageTot2Al.Controls.Add(this.label389);
            this.tabPageTot2Al.Controls.Add(this.comboBoxTot2EnableAl);
            resources.ApplyResources(this.tabPageTot2Al, "tabPageTot2Al");
            this.tabPageTot2Al.Name = "tabPageTot2Al";
            // 
            // groupBoxTot2Allarme
            // 
            this.groupBoxTot2Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot2Allarme.Controls.Add(this.groupBoxTot2Azioni);
            this.groupBoxTot2Allarme.Controls.Add(this.numericUpDownTot2Soglia);
            this.groupBoxTot2Allarme.Controls.Add(this.label376);
            this.groupBoxTot2Allarme.Controls.Add(this.numericUpDownTot2InibAl);
            this.groupBoxTot2Allarme.Controls.Add(this.label377);
            this.groupBoxTot2Allarme.Controls.Add(this.ButtonTot2DestinatariAl);
            this.groupBoxTot2Allarme.Controls.Add(this.label378);
            this.groupBoxTot2Allarme.Controls.Add(this.checkBoxTot2InviaMailAl);
            this.groupBoxTot2Allarme.Controls.Add(this.label381);
            this.groupBoxTot2Allarme.Controls.Add(this.label382);
            this.groupBoxTot2Allarme.Controls.Add(this.label383);
            this.groupBoxTot2Allarme.Controls.Add(this.checkBoxTot2EseguiComandoAl);
            this.groupBoxTot2Allarme.Controls.Add(this.checkBoxTot2InviaSmsAl);
            this.groupBoxTot2Allarme.Controls.Add(this.label384);
            this.groupBoxTot2Allarme.Controls.Add(this.textBoxTot2TestoAl);
            this.groupBoxTot2Allarme.Controls.Add(this.label386);
            resources.ApplyResources(this.groupBoxTot2Allarme, "groupBoxTot2Allarme");
            this.groupBoxTot2Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxTot2Allarme.Name = "groupBoxTot2Allarme";
            this.groupBoxTot2Allarme.TabStop = false;
            // 
            // groupBoxTot2Azioni
            // 
            this.groupBoxTot2Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot2Azioni.Controls.Add(this.label709);
            this.groupBoxTot2Azioni.Controls.Add(this.label772);
            this.groupBoxTot2Azioni.Controls.Add(this.label773);
            this.groupBoxTot2Azioni.Controls.Add(this.label774);
            this.groupBoxTot2Azioni.Controls.Add(this.label775);
            this.groupBoxTot2Azioni.Controls.Add(this.label776);
            this.groupBoxTot2Azioni.Controls.Add(this.numericUpDownTot2TempoComando3Al);
            this.groupBoxTot2Azioni.Controls.Add(this.comboBoxTot2Comando3Al);
            this.groupBoxTot2Azioni.Controls.Add(this.numericUpDownTot2TempoComando2Al);
            this.groupBoxTot2Azioni.Controls.Add(this.comboBoxTot2Comando2Al);
            this.groupBoxTot2Azioni.Controls.Add(this.numericUpDownTot2TempoComandoAl);
            this.groupBoxTot2Azioni.Controls.Add(this.comboBoxTot2ComandoAl);
            this.groupBoxTot2Azioni.Controls.Add(this.label777);
            this.groupBoxTot2Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxTot2Azioni, "groupBoxTot2Azioni");
            this.groupBoxTot2Azioni.Name = "groupBoxTot2Azioni";
            this.groupBoxTot2Azioni.TabStop = false;
            // 
            // label709
            // 
            resources.ApplyResources(this.label709, "label709");
            this.label709.ForeColor = System.Drawing.Color.White;
            this.label709.Name = "label709";
            // 
            // label772
            // 
            resources.ApplyResources(this.label772, "label772");
            this.label772.ForeColor = System.Drawing.Color.White;
            this.label772.Name = "label772";
            // 
            // label773
            // 
            resources.ApplyResources(this.label773, "label773");
            this.label773.ForeColor = System.Drawing.Color.White;
            this.label773.Name = "label773";
            // 
            // label774
            // 
            resources.ApplyResources(this.label774, "label774");
            this.label774.ForeColor = System.Drawing.Color.White;
            this.label774.Name = "label774";
            // 
            // label775
            // 
            resources.ApplyResources(this.label775, "label775");
            this.label775.ForeColor = System.Drawing.Color.White;
            this.label775.Name = "label775";
            // 
            // label776
            // 
            resources.ApplyResources(this.label776, "label776");
            this.label776.ForeColor = System.Drawing.Color.White;
            this.label776.Name = "label776";
            // 
            // numericUpDownTot2TempoComando3Al
            // 
            this.numericUpDownTot2TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot2TempoComando3Al, "numericUpDownTot2TempoComando3Al");
            this.numericUpDownTot2TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot2TempoComando3Al.Name = "numericUpDownTot2TempoComando3Al";
            // 
            // comboBoxTot2Comando3Al
            // 
            this.comboBoxTot2Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot2Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot2Comando3Al, "comboBoxTot2Comando3Al");
            this.comboBoxTot2Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot2Comando3Al.FormattingEnabled = true;
            this.comboBoxTot2Comando3Al.Name = "comboBoxTot2Comando3Al";
            this.comboBoxTot2Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot2Comando3Al_SelectedIndexChanged);
            // 
            // numericUpDownTot2TempoComando2Al
            // 
            this.numericUpDownTot2TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot2TempoComando2Al, "numericUpDownTot2TempoComando2Al");
            this.numericUpDownTot2TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot2TempoComando2Al.Name = "numericUpDownTot2TempoComando2Al";
            this.numericUpDownTot2TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxTot2Comando2Al
            // 
            this.comboBoxTot2Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot2Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot2Comando2Al, "comboBoxTot2Comando2Al");
            this.comboBoxTot2Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot2Comando2Al.FormattingEnabled = true;
            this.comboBoxTot2Comando2Al.Name = "comboBoxTot2Comando2Al";
            this.comboBoxTot2Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot2Comando2Al_SelectedIndexChanged);
            // 
            // numericUpDownTot2TempoComandoAl
            // 
            this.numericUpDownTot2TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot2TempoComandoAl, "numericUpDownTot2TempoComandoAl");
            this.numericUpDownTot2TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot2TempoComandoAl.Name = "numericUpDownTot2TempoComandoAl";
            this.numericUpDownTot2TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxTot2ComandoAl
            // 
            this.comboBoxTot2ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot2ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot2ComandoAl, "comboBoxTot2ComandoAl");
            this.comboBoxTot2ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot2ComandoAl.FormattingEnabled = true;
            this.comboBoxTot2ComandoAl.Name = "comboBoxTot2ComandoAl";
            this.comboBoxTot2ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot2ComandoAl_SelectedIndexChanged);
            // 
            // label777
            // 
            resources.ApplyResources(this.label777, "label777");
            this.label777.ForeColor = System.Drawing.Color.White;
            this.label777.Name = "label777";
            // 
            // numericUpDownTot2Soglia
            // 
            this.numericUpDownTot2Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot2Soglia, "numericUpDownTot2Soglia");
            this.numericUpDownTot2Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot2Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownTot2Soglia.Name = "numericUpDownTot2Soglia";
            // 
            // label376
            // 
            resources.ApplyResources(this.label376, "label376");
            this.label376.ForeColor = System.Drawing.Color.White;
            this.label376.Name = "label376";
            // 
            // numericUpDownTot2InibAl
            // 
            this.numericUpDownTot2InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot2InibAl, "numericUpDownTot2InibAl");
            this.numericUpDownTot2InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot2InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot2InibAl.Name = "numericUpDownTot2InibAl";
            // 
            // label377
            // 
            resources.ApplyResources(this.label377, "label377");
            this.label377.ForeColor = System.Drawing.Color.White;
            this.label377.Name = "label377";
            // 
            // ButtonTot2DestinatariAl
            // 
            this.ButtonTot2DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonTot2DestinatariAl, "ButtonTot2DestinatariAl");
            this.ButtonTot2DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonTot2DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonTot2DestinatariAl.Name = "ButtonTot2DestinatariAl";
            this.ButtonTot2DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonTot2DestinatariAl.Click += new System.EventHandler(this.ButtonTot2DestinatariAl_Click);
            // 
            // label378
            // 
            resources.ApplyResources(this.label378, "label378");
            this.label378.ForeColor = System.Drawing.Color.White;
            this.label378.Name = "label378";
            // 
            // checkBoxTot2InviaMailAl
            // 
            resources.ApplyResources(this.checkBoxTot2InviaMailAl, "checkBoxTot2InviaMailAl");
            this.checkBoxTot2InviaMailAl.Name = "checkBoxTot2InviaMailAl";
            this.checkBoxTot2InviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label381
            // 
            resources.ApplyResources(this.label381, "label381");
            this.label381.ForeColor = System.Drawing.Color.White;
            this.label381.Name = "label381";
            // 
            // label382
            // 
            resources.ApplyResources(this.label382, "label382");
            this.label382.ForeColor = System.Drawing.Color.White;
            this.label382.Name = "label382";
            // 
            // label383
            // 
            resources.ApplyResources(this.label383, "label383");
            this.label383.ForeColor = System.Drawing.Color.White;
            this.label383.Name = "label383";
            // 
            // checkBoxTot2EseguiComandoAl
            // 
            resources.ApplyResources(this.checkBoxTot2EseguiComandoAl, "checkBoxTot2EseguiComandoAl");
            this.checkBoxTot2EseguiComandoAl.Name = "checkBoxTot2EseguiComandoAl";
            this.checkBoxTot2EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxTot2EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxTot2EseguiComandoAl_CheckedChanged);
            // 
            // checkBoxTot2InviaSmsAl
            // 
            resources.ApplyResources(this.checkBoxTot2InviaSmsAl, "checkBoxTot2InviaSmsAl");
            this.checkBoxTot2InviaSmsAl.Name = "checkBoxTot2InviaSmsAl";
            this.checkBoxTot2InviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label384
            // 
            resources.ApplyResources(this.label384, "label384");
            this.label384.ForeColor = System.Drawing.Color.White;
            this.label384.Name = "label384";
            // 
            // textBoxTot2TestoAl
            // 
            resources.ApplyResources(this.textBoxTot2TestoAl, "textBoxTot2TestoAl");
            this.textBoxTot2TestoAl.Name = "textBoxTot2TestoAl";
            // 
            // label386
            // 
            resources.ApplyResources(this.label386, "label386");
            this.label386.ForeColor = System.Drawing.Color.White;
            this.label386.Name = "label386";
            // 
            // label389
            // 
            resources.ApplyResources(this.label389, "label389");
            this.label389.ForeColor = System.Drawing.Color.White;
            this.label389.Name = "label389";
            // 
            // comboBoxTot2EnableAl
            // 
            this.comboBoxTot2EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot2EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot2EnableAl, "comboBoxTot2EnableAl");
            this.comboBoxTot2EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot2EnableAl.FormattingEnabled = true;
            this.comboBoxTot2EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxTot2EnableAl.Items"),
            resources.GetString("comboBoxTot2EnableAl.Items1")});
            this.comboBoxTot2EnableAl.Name = "comboBoxTot2EnableAl";
            this.comboBoxTot2EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot2EnableAl_SelectedIndexChanged);
            // 
            // tabPageTot3Al
            // 
            this.tabPageTot3Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageTot3Al.Controls.Add(this.groupBoxTot3Allarme);
            this.tabPageTot3Al.Controls.Add(this.label349);
            this.tabPageTot3Al.Controls.Add(this.comboBoxTot3EnableAl);
            resources.ApplyResources(this.tabPageTot3Al, "tabPageTot3Al");
            this.tabPageTot3Al.Name = "tabPageTot3Al";
            // 
            // groupBoxTot3Allarme
            // 
            this.groupBoxTot3Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot3Allarme.Controls.Add(this.groupBoxTot3Azioni);
            this.groupBoxTot3Allarme.Controls.Add(this.numericUpDownTot3Soglia);
            this.groupBoxTot3Allarme.Controls.Add(this.label333);
            this.groupBoxTot3Allarme.Controls.Add(this.numericUpDownTot3InibAl);
            this.groupBoxTot3Allarme.Controls.Add(this.label334);
            this.groupBoxTot3Allarme.Controls.Add(this.ButtonTot3DestinatariAl);
            this.groupBoxTot3Allarme.Controls.Add(this.label335);
            this.groupBoxTot3Allarme.Controls.Add(this.checkBoxTot3InviaMailAl);
            this.groupBoxTot3Allarme.Controls.Add(this.label339);
            this.groupBoxTot3Allarme.Controls.Add(this.label343);
            this.groupBoxTot3Allarme.Controls.Add(this.label346);
            this.groupBoxTot3Allarme.Controls.Add(this.checkBoxTot3EseguiComandoAl);
            this.groupBoxTot3Allarme.Controls.Add(this.checkBoxTot3InviaSmsAl);
            this.groupBoxTot3Allarme.Controls.Add(this.label347);
            this.groupBoxTot3Allarme.Controls.Add(this.textBoxTot3TestoAl);
            this.groupBoxTot3Allarme.Controls.Add(this.label348);
            resources.ApplyResources(this.groupBoxTot3Allarme, "groupBoxTot3Allarme");
            this.groupBoxTot3Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxTot3Allarme.Name = "groupBoxTot3Allarme";
            this.groupBoxTot3Allarme.TabStop = false;
            // 
            // groupBoxTot3Azioni
            // 
            this.groupBoxTot3Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot3Azioni.Controls.Add(this.label379);
            this.groupBoxTot3Azioni.Controls.Add(this.label380);
            this.groupBoxTot3Azioni.Controls.Add(this.label778);
            this.groupBoxTot3Azioni.Controls.Add(this.label779);
            this.groupBoxTot3Azioni.Controls.Add(this.label780);
            this.groupBoxTot3Azioni.Controls.Add(this.label781);
            this.groupBoxTot3Azioni.Controls.Add(this.numericUpDownTot3TempoComando3Al);
            this.groupBoxTot3Azioni.Controls.Add(this.comboBoxTot3Comando3Al);
            this.groupBoxTot3Azioni.Controls.Add(this.numericUpDownTot3TempoComando2Al);
            this.groupBoxTot3Azioni.Controls.Add(this.comboBoxTot3Comando2Al);
            this.groupBoxTot3Azioni.Controls.Add(this.numericUpDownTot3TempoComandoAl);
            this.groupBoxTot3Azioni.Controls.Add(this.comboBoxTot3ComandoAl);
            this.groupBoxTot3Azioni.Controls.Add(this.label782);
            this.groupBoxTot3Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxTot3Azioni, "groupBoxTot3Azioni");
            this.groupBoxTot3Azioni.Name = "groupBoxTot3Azioni";
            this.groupBoxTot3Azioni.TabStop = false;
            // 
            // label379
            // 
            resources.ApplyResources(this.label379, "label379");
            this.label379.ForeColor = System.Drawing.Color.White;
            this.label379.Name = "label379";
            // 
            // label380
            // 
            resources.ApplyResources(this.label380, "label380");
            this.label380.ForeColor = System.Drawing.Color.White;
            this.label380.Name = "label380";
            // 
            // label778
            // 
            resources.ApplyResources(this.label778, "label778");
            this.label778.ForeColor = System.Drawing.Color.White;
            this.label778.Name = "label778";
            // 
            // label779
            // 
            resources.ApplyResources(this.label779, "label779");
            this.label779.ForeColor = System.Drawing.Color.White;
            this.label779.Name = "label779";
            // 
            // label780
            // 
            resources.ApplyResources(this.label780, "label780");
            this.label780.ForeColor = System.Drawing.Color.White;
            this.label780.Name = "label780";
            // 
            // label781
            // 
            resources.ApplyResources(this.label781, "label781");
            this.label781.ForeColor = System.Drawing.Color.White;
            this.label781.Name = "label781";
            // 
            // numericUpDownTot3TempoComando3Al
            // 
            this.numericUpDownTot3TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot3TempoComando3Al, "numericUpDownTot3TempoComando3Al");
            this.numericUpDownTot3TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot3TempoComando3Al.Name = "numericUpDownTot3TempoComando3Al";
            // 
            // comboBoxTot3Comando3Al
            // 
            this.comboBoxTot3Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot3Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot3Comando3Al, "comboBoxTot3Comando3Al");
            this.comboBoxTot3Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot3Comando3Al.FormattingEnabled = true;
            this.comboBoxTot3Comando3Al.Name = "comboBoxTot3Comando3Al";
            this.comboBoxTot3Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot3Comando3Al_SelectedIndexChanged);
            // 
            // numericUpDownTot3TempoComando2Al
            // 
            this.numericUpDownTot3TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot3TempoComando2Al, "numericUpDownTot3TempoComando2Al");
            this.numericUpDownTot3TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot3TempoComando2Al.Name = "numericUpDownTot3TempoComando2Al";
            this.numericUpDownTot3TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxTot3Comando2Al
            // 
            this.comboBoxTot3Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot3Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot3Comando2Al, "comboBoxTot3Comando2Al");
            this.comboBoxTot3Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot3Comando2Al.FormattingEnabled = true;
            this.comboBoxTot3Comando2Al.Name = "comboBoxTot3Comando2Al";
            this.comboBoxTot3Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot3Comando2Al_SelectedIndexChanged);
            // 
            // numericUpDownTot3TempoComandoAl
            // 
            this.numericUpDownTot3TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot3TempoComandoAl, "numericUpDownTot3TempoComandoAl");
            this.numericUpDownTot3TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot3TempoComandoAl.Name = "numericUpDownTot3TempoComandoAl";
            this.numericUpDownTot3TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxTot3ComandoAl
            // 
            this.comboBoxTot3ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot3ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot3ComandoAl, "comboBoxTot3ComandoAl");
            this.comboBoxTot3ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot3ComandoAl.FormattingEnabled = true;
            this.comboBoxTot3ComandoAl.Name = "comboBoxTot3ComandoAl";
            this.comboBoxTot3ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot3ComandoAl_SelectedIndexChanged);
            // 
            // label782
            // 
            resources.ApplyResources(this.label782, "label782");
            this.label782.ForeColor = System.Drawing.Color.White;
            this.label782.Name = "label782";
            // 
            // numericUpDownTot3Soglia
            // 
            this.numericUpDownTot3Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot3Soglia, "numericUpDownTot3Soglia");
            this.numericUpDownTot3Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot3Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownTot3Soglia.Name = "numericUpDownTot3Soglia";
            // 
            // label333
            // 
            resources.ApplyResources(this.label333, "label333");
            this.label333.ForeColor = System.Drawing.Color.White;
            this.label333.Name = "label333";
            // 
            // numericUpDownTot3InibAl
            // 
            this.numericUpDownTot3InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot3InibAl, "numericUpDownTot3InibAl");
            this.numericUpDownTot3InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot3InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot3InibAl.Name = "numericUpDownTot3InibAl";
            // 
            // label334
            // 
            resources.ApplyResources(this.label334, "label334");
            this.label334.ForeColor = System.Drawing.Color.White;
            this.label334.Name = "label334";
            // 
            // ButtonTot3DestinatariAl
            // 
            this.ButtonTot3DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonTot3DestinatariAl, "ButtonTot3DestinatariAl");
            this.ButtonTot3DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonTot3DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonTot3DestinatariAl.Name = "ButtonTot3DestinatariAl";
            this.ButtonTot3DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonTot3DestinatariAl.Click += new System.EventHandler(this.ButtonTot3DestinatariAl_Click);
            // 
            // label335
            // 
            resources.ApplyResources(this.label335, "label335");
            this.label335.ForeColor = System.Drawing.Color.White;
            this.label335.Name = "label335";
            // 
            // checkBoxTot3InviaMailAl
            // 
            resources.ApplyResources(this.checkBoxTot3InviaMailAl, "checkBoxTot3InviaMailAl");
            this.checkBoxTot3InviaMailAl.Name = "checkBoxTot3InviaMailAl";
            this.checkBoxTot3InviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label339
            // 
            resources.ApplyResources(this.label339, "label339");
            this.label339.ForeColor = System.Drawing.Color.White;
            this.label339.Name = "label339";
            // 
            // label343
            // 
            resources.ApplyResources(this.label343, "label343");
            this.label343.ForeColor = System.Drawing.Color.White;
            this.label343.Name = "label343";
            // 
            // label346
            // 
            resources.ApplyResources(this.label346, "label346");
            this.label346.ForeColor = System.Drawing.Color.White;
            this.label346.Name = "label346";
            // 
            // checkBoxTot3EseguiComandoAl
            // 
            resources.ApplyResources(this.checkBoxTot3EseguiComandoAl, "checkBoxTot3EseguiComandoAl");
            this.checkBoxTot3EseguiComandoAl.Name = "checkBoxTot3EseguiComandoAl";
            this.checkBoxTot3EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxTot3EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxTot3EseguiComandoAl_CheckedChanged);
            // 
            // checkBoxTot3InviaSmsAl
            // 
            resources.ApplyResources(this.checkBoxTot3InviaSmsAl, "checkBoxTot3InviaSmsAl");
            this.checkBoxTot3InviaSmsAl.Name = "checkBoxTot3InviaSmsAl";
            this.checkBoxTot3InviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label347
            // 
            resources.ApplyResources(this.label347, "label347");
            this.label347.ForeColor = System.Drawing.Color.White;
            this.label347.Name = "label347";
            // 
            // textBoxTot3TestoAl
            // 
            resources.ApplyResources(this.textBoxTot3TestoAl, "textBoxTot3TestoAl");
            this.textBoxTot3TestoAl.Name = "textBoxTot3TestoAl";
            // 
            // label348
            // 
            resources.ApplyResources(this.label348, "label348");
            this.label348.ForeColor = System.Drawing.Color.White;
            this.label348.Name = "label348";
            // 
            // label349
            // 
            resources.ApplyResources(this.label349, "label349");
            this.label349.ForeColor = System.Drawing.Color.White;
            this.label349.Name = "label349";
            // 
            // comboBoxTot3EnableAl
            // 
            this.comboBoxTot3EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot3EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot3EnableAl, "comboBoxTot3EnableAl");
            this.comboBoxTot3EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot3EnableAl.FormattingEnabled = true;
            this.comboBoxTot3EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxTot3EnableAl.Items"),
            resources.GetString("comboBoxTot3EnableAl.Items1")});
            this.comboBoxTot3EnableAl.Name = "comboBoxTot3EnableAl";
            this.comboBoxTot3EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot3EnableAl_SelectedIndexChanged);
            // 
            // tabPageTot4Al
            // 
            this.tabPageTot4Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageTot4Al.Controls.Add(this.groupBoxTot4Allarme);
            this.tabPageTot4Al.Controls.Add(this.label373);
            this.tabPageTot4Al.Controls.Add(this.comboBoxTot4EnableAl);
            resources.ApplyResources(this.tabPageTot4Al, "tabPageTot4Al");
            this.tabPageTot4Al.Name = "tabPageTot4Al";
            // 
            // groupBoxTot4Allarme
            // 
            this.groupBoxTot4Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot4Allarme.Controls.Add(this.groupBoxTot4Azioni);
            this.groupBoxTot4Allarme.Controls.Add(this.numericUpDownTot4Soglia);
            this.groupBoxTot4Allarme.Controls.Add(this.label359);
            this.groupBoxTot4Allarme.Controls.Add(this.numericUpDownTot4InibAl);
            this.groupBoxTot4Allarme.Controls.Add(this.label363);
            this.groupBoxTot4Allarme.Controls.Add(this.ButtonTot4DestinatariAl);
            this.groupBoxTot4Allarme.Controls.Add(this.label364);
            this.groupBoxTot4Allarme.Controls.Add(this.checkBoxTot4InviaMailAl);
            this.groupBoxTot4Allarme.Controls.Add(this.label368);
            this.groupBoxTot4Allarme.Controls.Add(this.label369);
            this.groupBoxTot4Allarme.Controls.Add(this.label370);
            this.groupBoxTot4Allarme.Controls.Add(this.checkBoxTot4EseguiComandoAl);
            this.groupBoxTot4Allarme.Controls.Add(this.checkBoxTot4InviaSmsAl);
            this.groupBoxTot4Allarme.Controls.Add(this.label371);
            this.groupBoxTot4Allarme.Controls.Add(this.textBoxTot4TestoAl);
            this.groupBoxTot4Allarme.Controls.Add(this.label372);
            resources.ApplyResources(this.groupBoxTot4Allarme, "groupBoxTot4Allarme");
            this.groupBoxTot4Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxTot4Allarme.Name = "groupBoxTot4Allarme";
            this.groupBoxTot4Allarme.TabStop = false;
            // 
            // groupBoxTot4Azioni
            // 
            this.groupBoxTot4Azioni.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTot4Azioni.Controls.Add(this.label336);
            this.groupBoxTot4Azioni.Controls.Add(this.label338);
            this.groupBoxTot4Azioni.Controls.Add(this.label365);
            this.groupBoxTot4Azioni.Controls.Add(this.label367);
            this.groupBoxTot4Azioni.Controls.Add(this.label783);
            this.groupBoxTot4Azioni.Controls.Add(this.label784);
            this.groupBoxTot4Azioni.Controls.Add(this.numericUpDownTot4TempoComando3Al);
            this.groupBoxTot4Azioni.Controls.Add(this.comboBoxTot4Comando3Al);
            this.groupBoxTot4Azioni.Controls.Add(this.numericUpDownTot4TempoComando2Al);
            this.groupBoxTot4Azioni.Controls.Add(this.comboBoxTot4Comando2Al);
            this.groupBoxTot4Azioni.Controls.Add(this.numericUpDownTot4TempoComandoAl);
            this.groupBoxTot4Azioni.Controls.Add(this.comboBoxTot4ComandoAl);
            this.groupBoxTot4Azioni.Controls.Add(this.label785);
            this.groupBoxTot4Azioni.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxTot4Azioni, "groupBoxTot4Azioni");
            this.groupBoxTot4Azioni.Name = "groupBoxTot4Azioni";
            this.groupBoxTot4Azioni.TabStop = false;
            // 
            // label336
            // 
            resources.ApplyResources(this.label336, "label336");
            this.label336.ForeColor = System.Drawing.Color.White;
            this.label336.Name = "label336";
            // 
            // label338
            // 
            resources.ApplyResources(this.label338, "label338");
            this.label338.ForeColor = System.Drawing.Color.White;
            this.label338.Name = "label338";
            // 
            // label365
            // 
            resources.ApplyResources(this.label365, "label365");
            this.label365.ForeColor = System.Drawing.Color.White;
            this.label365.Name = "label365";
            // 
            // label367
            // 
            resources.ApplyResources(this.label367, "label367");
            this.label367.ForeColor = System.Drawing.Color.White;
            this.label367.Name = "label367";
            // 
            // label783
            // 
            resources.ApplyResources(this.label783, "label783");
            this.label783.ForeColor = System.Drawing.Color.White;
            this.label783.Name = "label783";
            // 
            // label784
            // 
            resources.ApplyResources(this.label784, "label784");
            this.label784.ForeColor = System.Drawing.Color.White;
            this.label784.Name = "label784";
            // 
            // numericUpDownTot4TempoComando3Al
            // 
            this.numericUpDownTot4TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot4TempoComando3Al, "numericUpDownTot4TempoComando3Al");
            this.numericUpDownTot4TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot4TempoComando3Al.Name = "numericUpDownTot4TempoComando3Al";
            // 
            // comboBoxTot4Comando3Al
            // 
            this.comboBoxTot4Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot4Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot4Comando3Al, "comboBoxTot4Comando3Al");
            this.comboBoxTot4Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot4Comando3Al.FormattingEnabled = true;
            this.comboBoxTot4Comando3Al.Name = "comboBoxTot4Comando3Al";
            this.comboBoxTot4Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot4Comando3Al_SelectedIndexChanged);
            // 
            // numericUpDownTot4TempoComando2Al
            // 
            this.numericUpDownTot4TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot4TempoComando2Al, "numericUpDownTot4TempoComando2Al");
            this.numericUpDownTot4TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot4TempoComando2Al.Name = "numericUpDownTot4TempoComando2Al";
            this.numericUpDownTot4TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxTot4Comando2Al
            // 
            this.comboBoxTot4Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot4Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot4Comando2Al, "comboBoxTot4Comando2Al");
            this.comboBoxTot4Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot4Comando2Al.FormattingEnabled = true;
            this.comboBoxTot4Comando2Al.Name = "comboBoxTot4Comando2Al";
            this.comboBoxTot4Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot4Comando2Al_SelectedIndexChanged);
            // 
            // numericUpDownTot4TempoComandoAl
            // 
            this.numericUpDownTot4TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot4TempoComandoAl, "numericUpDownTot4TempoComandoAl");
            this.numericUpDownTot4TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot4TempoComandoAl.Name = "numericUpDownTot4TempoComandoAl";
            this.numericUpDownTot4TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxTot4ComandoAl
            // 
            this.comboBoxTot4ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTot4ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxTot4ComandoAl, "comboBoxTot4ComandoAl");
            this.comboBoxTot4ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTot4ComandoAl.FormattingEnabled = true;
            this.comboBoxTot4ComandoAl.Name = "comboBoxTot4ComandoAl";
            this.comboBoxTot4ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxTot4ComandoAl_SelectedIndexChanged);
            // 
            // label785
            // 
            resources.ApplyResources(this.label785, "label785");
            this.label785.ForeColor = System.Drawing.Color.White;
            this.label785.Name = "label785";
            // 
            // numericUpDownTot4Soglia
            // 
            this.numericUpDownTot4Soglia.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot4Soglia, "numericUpDownTot4Soglia");
            this.numericUpDownTot4Soglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot4Soglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownTot4Soglia.Name = "numericUpDownTot4Soglia";
            // 
            // label359
            // 
            resources.ApplyResources(this.label359, "label359");
            this.label359.ForeColor = System.Drawing.Color.White;
            this.label359.Name = "label359";
            // 
            // numericUpDownTot4InibAl
            // 
            this.numericUpDownTot4InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownTot4InibAl, "numericUpDownTot4InibAl");
            this.numericUpDownTot4InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownTot4InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownTot4InibAl.Name = "numericUpDownTot4InibAl";
            // 
            // label363
            // 
            resources.ApplyResources(this.label363, "label363");
            this.label363.ForeColor = System.Drawing.Color.White;
            this.label363.Name = "label363";
            // 
            // ButtonTot4DestinatariAl
            // 
            this.ButtonTot4DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonTot4DestinatariAl, "ButtonTot4DestinatariAl");
            this.ButtonTot4DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonTot4DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonTot4DestinatariAl.Name = "ButtonTot4DestinatariAl";
        }
    }

}
