namespace Easy_AlriVan
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;

    /// <summary>
    /// Summary description for procedura_guidata.
    /// </summary>
    public partial class procedura_guidata : Form
    {
        private void InitializeComponentPart13()
        {
            ComponentResourceManager resources = new ComponentResourceManager( typeof( procedura_guidata ) );
            this.ButtonTot4DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonTot4DestinatariAl.Click += new EventHandler( this.ButtonTot4DestinatariAl_Click );
            //
            // label364
            //
            resources.ApplyResources( this.label364, "label364" );
            this.label364.ForeColor = Color.White;
            this.label364.Name = "label364";
            //
            // checkBoxTot4InviaMailAl
            //
            resources.ApplyResources( this.checkBoxTot4InviaMailAl, "checkBoxTot4InviaMailAl" );
            this.checkBoxTot4InviaMailAl.Name = "checkBoxTot4InviaMailAl";
            this.checkBoxTot4InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label368
            //
            resources.ApplyResources( this.label368, "label368" );
            this.label368.ForeColor = Color.White;
            this.label368.Name = "label368";
            //
            // label369
            //
            resources.ApplyResources( this.label369, "label369" );
            this.label369.ForeColor = Color.White;
            this.label369.Name = "label369";
            //
            // label370
            //
            resources.ApplyResources( this.label370, "label370" );
            this.label370.ForeColor = Color.White;
            this.label370.Name = "label370";
            //
            // checkBoxTot4EseguiComandoAl
            //
            resources.ApplyResources( this.checkBoxTot4EseguiComandoAl, "checkBoxTot4EseguiComandoAl" );
            this.checkBoxTot4EseguiComandoAl.Name = "checkBoxTot4EseguiComandoAl";
            this.checkBoxTot4EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxTot4EseguiComandoAl.CheckedChanged += new EventHandler( this.checkBoxTot4EseguiComandoAl_CheckedChanged );
            //
            // checkBoxTot4InviaSmsAl
            //
            resources.ApplyResources( this.checkBoxTot4InviaSmsAl, "checkBoxTot4InviaSmsAl" );
            this.checkBoxTot4InviaSmsAl.Name = "checkBoxTot4InviaSmsAl";
            this.checkBoxTot4InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label371
            //
            resources.ApplyResources( this.label371, "label371" );
            this.label371.ForeColor = Color.White;
            this.label371.Name = "label371";
            //
            // textBoxTot4TestoAl
            //
            resources.ApplyResources( this.textBoxTot4TestoAl, "textBoxTot4TestoAl" );
            this.textBoxTot4TestoAl.Name = "textBoxTot4TestoAl";
            //
            // label372
            //
            resources.ApplyResources( this.label372, "label372" );
            this.label372.ForeColor = Color.White;
            this.label372.Name = "label372";
            //
            // label373
            //
            resources.ApplyResources( this.label373, "label373" );
            this.label373.ForeColor = Color.White;
            this.label373.Name = "label373";
            //
            // comboBoxTot4EnableAl
            //
            this.comboBoxTot4EnableAl.BackColor = Color.LightSkyBlue;
            this.comboBoxTot4EnableAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxTot4EnableAl, "comboBoxTot4EnableAl" );
            this.comboBoxTot4EnableAl.ForeColor = Color.Black;
            this.comboBoxTot4EnableAl.FormattingEnabled = true;
            this.comboBoxTot4EnableAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxTot4EnableAl.Items" ),
            resources.GetString( "comboBoxTot4EnableAl.Items1" )} );
            this.comboBoxTot4EnableAl.Name = "comboBoxTot4EnableAl";
            this.comboBoxTot4EnableAl.SelectedIndexChanged += new EventHandler( this.comboBoxTot4EnableAl_SelectedIndexChanged );
            //
            // label290
            //
            resources.ApplyResources( this.label290, "label290" );
            this.label290.ForeColor = Color.White;
            this.label290.Name = "label290";
            //
            // tabPage26
            //
            this.tabPage26.BackColor = Color.DarkBlue;
            this.tabPage26.Controls.Add( this.tabControl5 );
            this.tabPage26.Controls.Add( this.label454 );
            resources.ApplyResources( this.tabPage26, "tabPage26" );
            this.tabPage26.Name = "tabPage26";
            //
            // tabControl5
            //
            this.tabControl5.Controls.Add( this.tabPage27 );
            this.tabControl5.Controls.Add( this.tabPage31 );
            this.tabControl5.Controls.Add( this.tabPage32 );
            this.tabControl5.Controls.Add( this.tabPage30 );
            resources.ApplyResources( this.tabControl5, "tabControl5" );
            this.tabControl5.Name = "tabControl5";
            this.tabControl5.SelectedIndex = 0;
            //
            // tabPage27
            //
            this.tabPage27.BackColor = Color.DarkBlue;
            this.tabPage27.Controls.Add( this.groupBoxDelta1Allarme );
            this.tabPage27.Controls.Add( this.label408 );
            this.tabPage27.Controls.Add( this.comboBoxDelta1EnableAl );
            resources.ApplyResources( this.tabPage27, "tabPage27" );
            this.tabPage27.Name = "tabPage27";
            //
            // groupBoxDelta1Allarme
            //
            this.groupBoxDelta1Allarme.BackColor = Color.Transparent;
            this.groupBoxDelta1Allarme.Controls.Add( this.groupBoxDelta1Azioni );
            this.groupBoxDelta1Allarme.Controls.Add( this.label595 );
            this.groupBoxDelta1Allarme.Controls.Add( this.label594 );
            this.groupBoxDelta1Allarme.Controls.Add( this.textBoxDelta1Intervallo );
            this.groupBoxDelta1Allarme.Controls.Add( this.label409 );
            this.groupBoxDelta1Allarme.Controls.Add( this.comboBoxDelta1TipoAl );
            this.groupBoxDelta1Allarme.Controls.Add( this.numericUpDownDelta1Soglia );
            this.groupBoxDelta1Allarme.Controls.Add( this.label396 );
            this.groupBoxDelta1Allarme.Controls.Add( this.numericUpDownDelta1InibAl );
            this.groupBoxDelta1Allarme.Controls.Add( this.label397 );
            this.groupBoxDelta1Allarme.Controls.Add( this.ButtonDelta1DestinatariAl );
            this.groupBoxDelta1Allarme.Controls.Add( this.label398 );
            this.groupBoxDelta1Allarme.Controls.Add( this.checkBoxDelta1InviaMailAl );
            this.groupBoxDelta1Allarme.Controls.Add( this.label403 );
            this.groupBoxDelta1Allarme.Controls.Add( this.label404 );
            this.groupBoxDelta1Allarme.Controls.Add( this.label405 );
            this.groupBoxDelta1Allarme.Controls.Add( this.checkBoxDelta1EseguiComandoAl );
            this.groupBoxDelta1Allarme.Controls.Add( this.checkBoxDelta1InviaSmsAl );
            this.groupBoxDelta1Allarme.Controls.Add( this.label406 );
            this.groupBoxDelta1Allarme.Controls.Add( this.textBoxDelta1TestoAl );
            this.groupBoxDelta1Allarme.Controls.Add( this.label407 );
            resources.ApplyResources( this.groupBoxDelta1Allarme, "groupBoxDelta1Allarme" );
            this.groupBoxDelta1Allarme.ForeColor = Color.White;
            this.groupBoxDelta1Allarme.Name = "groupBoxDelta1Allarme";
            this.groupBoxDelta1Allarme.TabStop = false;
            //
            // groupBoxDelta1Azioni
            //
            this.groupBoxDelta1Azioni.BackColor = Color.Transparent;
            this.groupBoxDelta1Azioni.Controls.Add( this.label416 );
            this.groupBoxDelta1Azioni.Controls.Add( this.label417 );
            this.groupBoxDelta1Azioni.Controls.Add( this.label793 );
            this.groupBoxDelta1Azioni.Controls.Add( this.label794 );
            this.groupBoxDelta1Azioni.Controls.Add( this.label795 );
            this.groupBoxDelta1Azioni.Controls.Add( this.label796 );
            this.groupBoxDelta1Azioni.Controls.Add( this.numericUpDownDelta1TempoComando3Al );
            this.groupBoxDelta1Azioni.Controls.Add( this.comboBoxDelta1Comando3Al );
            this.groupBoxDelta1Azioni.Controls.Add( this.numericUpDownDelta1TempoComando2Al );
            this.groupBoxDelta1Azioni.Controls.Add( this.comboBoxDelta1Comando2Al );
            this.groupBoxDelta1Azioni.Controls.Add( this.numericUpDownDelta1TempoComandoAl );
            this.groupBoxDelta1Azioni.Controls.Add( this.comboBoxDelta1ComandoAl );
            this.groupBoxDelta1Azioni.Controls.Add( this.label797 );
            this.groupBoxDelta1Azioni.ForeColor = Color.White;
            resources.ApplyResources( this.groupBoxDelta1Azioni, "groupBoxDelta1Azioni" );
            this.groupBoxDelta1Azioni.Name = "groupBoxDelta1Azioni";
            this.groupBoxDelta1Azioni.TabStop = false;
            //
            // label416
            //
            resources.ApplyResources( this.label416, "label416" );
            this.label416.ForeColor = Color.White;
            this.label416.Name = "label416";
            //
            // label417
            //
            resources.ApplyResources( this.label417, "label417" );
            this.label417.ForeColor = Color.White;
            this.label417.Name = "label417";
            //
            // label793
            //
            resources.ApplyResources( this.label793, "label793" );
            this.label793.ForeColor = Color.White;
            this.label793.Name = "label793";
            //
            // label794
            //
            resources.ApplyResources( this.label794, "label794" );
            this.label794.ForeColor = Color.White;
            this.label794.Name = "label794";
            //
            // label795
            //
            resources.ApplyResources( this.label795, "label795" );
            this.label795.ForeColor = Color.White;
            this.label795.Name = "label795";
            //
            // label796
            //
            resources.ApplyResources( this.label796, "label796" );
            this.label796.ForeColor = Color.White;
            this.label796.Name = "label796";
            //
            // numericUpDownDelta1TempoComando3Al
            //
            this.numericUpDownDelta1TempoComando3Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta1TempoComando3Al, "numericUpDownDelta1TempoComando3Al" );
            this.numericUpDownDelta1TempoComando3Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta1TempoComando3Al.Name = "numericUpDownDelta1TempoComando3Al";
            //
            // comboBoxDelta1Comando3Al
            //
            this.comboBoxDelta1Comando3Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta1Comando3Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta1Comando3Al, "comboBoxDelta1Comando3Al" );
            this.comboBoxDelta1Comando3Al.ForeColor = Color.Black;
            this.comboBoxDelta1Comando3Al.FormattingEnabled = true;
            this.comboBoxDelta1Comando3Al.Name = "comboBoxDelta1Comando3Al";
            this.comboBoxDelta1Comando3Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta1Comando3Al_SelectedIndexChanged );
            //
            // numericUpDownDelta1TempoComando2Al
            //
            this.numericUpDownDelta1TempoComando2Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta1TempoComando2Al, "numericUpDownDelta1TempoComando2Al" );
            this.numericUpDownDelta1TempoComando2Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta1TempoComando2Al.Name = "numericUpDownDelta1TempoComando2Al";
            this.numericUpDownDelta1TempoComando2Al.Leave += new EventHandler( this.numericUpDownTempoComandoOUT2_ValueChanged );
            //
            // comboBoxDelta1Comando2Al
            //
            this.comboBoxDelta1Comando2Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta1Comando2Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta1Comando2Al, "comboBoxDelta1Comando2Al" );
            this.comboBoxDelta1Comando2Al.ForeColor = Color.Black;
            this.comboBoxDelta1Comando2Al.FormattingEnabled = true;
            this.comboBoxDelta1Comando2Al.Name = "comboBoxDelta1Comando2Al";
            this.comboBoxDelta1Comando2Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta1Comando2Al_SelectedIndexChanged );
            //
            // numericUpDownDelta1TempoComandoAl
            //
            this.numericUpDownDelta1TempoComandoAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta1TempoComandoAl, "numericUpDownDelta1TempoComandoAl" );
            this.numericUpDownDelta1TempoComandoAl.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta1TempoComandoAl.Name = "numericUpDownDelta1TempoComandoAl";
            this.numericUpDownDelta1TempoComandoAl.Leave += new EventHandler( this.numericUpDownTempoComandoOUT1_ValueChanged );
            //
            // comboBoxDelta1ComandoAl
            //
            this.comboBoxDelta1ComandoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta1ComandoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta1ComandoAl, "comboBoxDelta1ComandoAl" );
            this.comboBoxDelta1ComandoAl.ForeColor = Color.Black;
            this.comboBoxDelta1ComandoAl.FormattingEnabled = true;
            this.comboBoxDelta1ComandoAl.Name = "comboBoxDelta1ComandoAl";
            this.comboBoxDelta1ComandoAl.SelectedIndexChanged += new EventHandler( this.comboBoxDelta1ComandoAl_SelectedIndexChanged );
            //
            // label797
            //
            resources.ApplyResources( this.label797, "label797" );
            this.label797.ForeColor = Color.White;
            this.label797.Name = "label797";
            //
            // label595
            //
            resources.ApplyResources( this.label595, "label595" );
            this.label595.ForeColor = Color.White;
            this.label595.Name = "label595";
            //
            // label594
            //
            resources.ApplyResources( this.label594, "label594" );
            this.label594.ForeColor = Color.White;
            this.label594.Name = "label594";
            //
            // textBoxDelta1Intervallo
            //
            this.textBoxDelta1Intervallo.BackColor = SystemColors.Window;
            resources.ApplyResources( this.textBoxDelta1Intervallo, "textBoxDelta1Intervallo" );
            this.textBoxDelta1Intervallo.Name = "textBoxDelta1Intervallo";
            this.textBoxDelta1Intervallo.ReadOnly = true;
            //
            // label409
            //
            resources.ApplyResources( this.label409, "label409" );
            this.label409.ForeColor = Color.White;
            this.label409.Name = "label409";
            //
            // comboBoxDelta1TipoAl
            //
            this.comboBoxDelta1TipoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta1TipoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta1TipoAl, "comboBoxDelta1TipoAl" );
            this.comboBoxDelta1TipoAl.ForeColor = Color.Black;
            this.comboBoxDelta1TipoAl.FormattingEnabled = true;
            this.comboBoxDelta1TipoAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxDelta1TipoAl.Items" ),
            resources.GetString( "comboBoxDelta1TipoAl.Items1" )} );
            this.comboBoxDelta1TipoAl.Name = "comboBoxDelta1TipoAl";
            //
            // numericUpDownDelta1Soglia
            //
            this.numericUpDownDelta1Soglia.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta1Soglia, "numericUpDownDelta1Soglia" );
            this.numericUpDownDelta1Soglia.ForeColor = Color.Black;
            this.numericUpDownDelta1Soglia.Maximum = new decimal( new int[] { 1410065407, 2, 0, 0} );
            this.numericUpDownDelta1Soglia.Name = "numericUpDownDelta1Soglia";
            //
            // label396
            //
            resources.ApplyResources( this.label396, "label396" );
            this.label396.ForeColor = Color.White;
            this.label396.Name = "label396";
            //
            // numericUpDownDelta1InibAl
            //
            this.numericUpDownDelta1InibAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta1InibAl, "numericUpDownDelta1InibAl" );
            this.numericUpDownDelta1InibAl.ForeColor = Color.Black;
            this.numericUpDownDelta1InibAl.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta1InibAl.Name = "numericUpDownDelta1InibAl";
            //
            // label397
            //
            resources.ApplyResources( this.label397, "label397" );
            this.label397.ForeColor = Color.White;
            this.label397.Name = "label397";
            //
            // ButtonDelta1DestinatariAl
            //
            this.ButtonDelta1DestinatariAl.BackColor = Color.Transparent;
            resources.ApplyResources( this.ButtonDelta1DestinatariAl, "ButtonDelta1DestinatariAl" );
            this.ButtonDelta1DestinatariAl.Cursor = Cursors.Hand;
            this.ButtonDelta1DestinatariAl.ForeColor = Color.Black;
            this.ButtonDelta1DestinatariAl.Name = "ButtonDelta1DestinatariAl";
            this.ButtonDelta1DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonDelta1DestinatariAl.Click += new EventHandler( this.ButtonDelta1DestinatariAl_Click );
            //
            // label398
            //
            resources.ApplyResources( this.label398, "label398" );
            this.label398.ForeColor = Color.White;
            this.label398.Name = "label398";
            //
            // checkBoxDelta1InviaMailAl
            //
            resources.ApplyResources( this.checkBoxDelta1InviaMailAl, "checkBoxDelta1InviaMailAl" );
            this.checkBoxDelta1InviaMailAl.Name = "checkBoxDelta1InviaMailAl";
            this.checkBoxDelta1InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label403
            //
            resources.ApplyResources( this.label403, "label403" );
            this.label403.ForeColor = Color.White;
            this.label403.Name = "label403";
            //
            // label404
            //
            resources.ApplyResources( this.label404, "label404" );
            this.label404.ForeColor = Color.White;
            this.label404.Name = "label404";
            //
            // label405
            //
            resources.ApplyResources( this.label405, "label405" );
            this.label405.ForeColor = Color.White;
            this.label405.Name = "label405";
            //
            // checkBoxDelta1EseguiComandoAl
            //
            resources.ApplyResources( this.checkBoxDelta1EseguiComandoAl, "checkBoxDelta1EseguiComandoAl" );
            this.checkBoxDelta1EseguiComandoAl.Name = "checkBoxDelta1EseguiComandoAl";
            this.checkBoxDelta1EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxDelta1EseguiComandoAl.CheckedChanged += new EventHandler( this.checkBoxDelta1EseguiComandoAl_CheckedChanged );
            //
            // checkBoxDelta1InviaSmsAl
            //
            resources.ApplyResources( this.checkBoxDelta1InviaSmsAl, "checkBoxDelta1InviaSmsAl" );
            this.checkBoxDelta1InviaSmsAl.Name = "checkBoxDelta1InviaSmsAl";
            this.checkBoxDelta1InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label406
            //
            resources.ApplyResources( this.label406, "label406" );
            this.label406.ForeColor = Color.White;
            this.label406.Name = "label406";
            //
            // textBoxDelta1TestoAl
            //
            resources.ApplyResources( this.textBoxDelta1TestoAl, "textBoxDelta1TestoAl" );
            this.textBoxDelta1TestoAl.Name = "textBoxDelta1TestoAl";
            //
            // label407
            //
            resources.ApplyResources( this.label407, "label407" );
            this.label407.ForeColor = Color.White;
            this.label407.Name = "label407";
            //
            // label408
            //
            resources.ApplyResources( this.label408, "label408" );
            this.label408.ForeColor = Color.White;
            this.label408.Name = "label408";
            //
            // comboBoxDelta1EnableAl
            //
            this.comboBoxDelta1EnableAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta1EnableAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta1EnableAl, "comboBoxDelta1EnableAl" );
            this.comboBoxDelta1EnableAl.ForeColor = Color.Black;
            this.comboBoxDelta1EnableAl.FormattingEnabled = true;
            this.comboBoxDelta1EnableAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxDelta1EnableAl.Items" ),
            resources.GetString( "comboBoxDelta1EnableAl.Items1" )} );
            this.comboBoxDelta1EnableAl.Name = "comboBoxDelta1EnableAl";
            this.comboBoxDelta1EnableAl.SelectedIndexChanged += new EventHandler( this.comboBoxDelta1EnableAl_SelectedIndexChanged );
            //
            // tabPage31
            //
            this.tabPage31.BackColor = Color.DarkBlue;
            this.tabPage31.Controls.Add( this.groupBoxDelta2Allarme );
            this.tabPage31.Controls.Add( this.label460 );
            this.tabPage31.Controls.Add( this.comboBoxDelta2EnableAl );
            resources.ApplyResources( this.tabPage31, "tabPage31" );
            this.tabPage31.Name = "tabPage31";
            //
            // groupBoxDelta2Allarme
            //
            this.groupBoxDelta2Allarme.BackColor = Color.Transparent;
            this.groupBoxDelta2Allarme.Controls.Add( this.groupBoxDelta2Azioni );
            this.groupBoxDelta2Allarme.Controls.Add( this.label596 );
            this.groupBoxDelta2Allarme.Controls.Add( this.label597 );
            this.groupBoxDelta2Allarme.Controls.Add( this.textBoxDelta2Intervallo );
            this.groupBoxDelta2Allarme.Controls.Add( this.label445 );
            this.groupBoxDelta2Allarme.Controls.Add( this.comboBoxDelta2TipoAl );
            this.groupBoxDelta2Allarme.Controls.Add( this.numericUpDownDelta2Soglia );
            this.groupBoxDelta2Allarme.Controls.Add( this.label449 );
            this.groupBoxDelta2Allarme.Controls.Add( this.numericUpDownDelta2InibAl );
            this.groupBoxDelta2Allarme.Controls.Add( this.label450 );
            this.groupBoxDelta2Allarme.Controls.Add( this.ButtonDelta2DestinatariAl );
            this.groupBoxDelta2Allarme.Controls.Add( this.label451 );
            this.groupBoxDelta2Allarme.Controls.Add( this.checkBoxDelta2InviaMailAl );
            this.groupBoxDelta2Allarme.Controls.Add( this.label455 );
            this.groupBoxDelta2Allarme.Controls.Add( this.label456 );
            this.groupBoxDelta2Allarme.Controls.Add( this.label457 );
            this.groupBoxDelta2Allarme.Controls.Add( this.checkBoxDelta2EseguiComandoAl );
            this.groupBoxDelta2Allarme.Controls.Add( this.checkBoxDelta2InviaSmsAl );
            this.groupBoxDelta2Allarme.Controls.Add( this.label458 );
            this.groupBoxDelta2Allarme.Controls.Add( this.textBoxDelta2TestoAl );
            this.groupBoxDelta2Allarme.Controls.Add( this.label459 );
            resources.ApplyResources( this.groupBoxDelta2Allarme, "groupBoxDelta2Allarme" );
            this.groupBoxDelta2Allarme.ForeColor = Color.White;
            this.groupBoxDelta2Allarme.Name = "groupBoxDelta2Allarme";
            this.groupBoxDelta2Allarme.TabStop = false;
            //
            // groupBoxDelta2Azioni
            //
            this.groupBoxDelta2Azioni.BackColor = Color.Transparent;
            this.groupBoxDelta2Azioni.Controls.Add( this.label401 );
            this.groupBoxDelta2Azioni.Controls.Add( this.label402 );
            this.groupBoxDelta2Azioni.Controls.Add( this.label452 );
            this.groupBoxDelta2Azioni.Controls.Add( this.label453 );
            this.groupBoxDelta2Azioni.Controls.Add( this.label798 );
            this.groupBoxDelta2Azioni.Controls.Add( this.label799 );
            this.groupBoxDelta2Azioni.Controls.Add( this.numericUpDownDelta2TempoComando3Al );
            this.groupBoxDelta2Azioni.Controls.Add( this.comboBoxDelta2Comando3Al );
            this.groupBoxDelta2Azioni.Controls.Add( this.numericUpDownDelta2TempoComando2Al );
            this.groupBoxDelta2Azioni.Controls.Add( this.comboBoxDelta2Comando2Al );
            this.groupBoxDelta2Azioni.Controls.Add( this.numericUpDownDelta2TempoComandoAl );
            this.groupBoxDelta2Azioni.Controls.Add( this.comboBoxDelta2ComandoAl );
            this.groupBoxDelta2Azioni.Controls.Add( this.label800 );
            this.groupBoxDelta2Azioni.ForeColor = Color.White;
            resources.ApplyResources( this.groupBoxDelta2Azioni, "groupBoxDelta2Azioni" );
            this.groupBoxDelta2Azioni.Name = "groupBoxDelta2Azioni";
            this.groupBoxDelta2Azioni.TabStop = false;
            //
            // label401
            //
            resources.ApplyResources( this.label401, "label401" );
            this.label401.ForeColor = Color.White;
            this.label401.Name = "label401";
            //
            // label402
            //
            resources.ApplyResources( this.label402, "label402" );
            this.label402.ForeColor = Color.White;
            this.label402.Name = "label402";
            //
            // label452
            //
            resources.ApplyResources( this.label452, "label452" );
            this.label452.ForeColor = Color.White;
            this.label452.Name = "label452";
            //
            // label453
            //
            resources.ApplyResources( this.label453, "label453" );
            this.label453.ForeColor = Color.White;
            this.label453.Name = "label453";
            //
            // label798
            //
            resources.ApplyResources( this.label798, "label798" );
            this.label798.ForeColor = Color.White;
            this.label798.Name = "label798";
            //
            // label799
            //
            resources.ApplyResources( this.label799, "label799" );
            this.label799.ForeColor = Color.White;
            this.label799.Name = "label799";
            //
            // numericUpDownDelta2TempoComando3Al
            //
            this.numericUpDownDelta2TempoComando3Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta2TempoComando3Al, "numericUpDownDelta2TempoComando3Al" );
            this.numericUpDownDelta2TempoComando3Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta2TempoComando3Al.Name = "numericUpDownDelta2TempoComando3Al";
            //
            // comboBoxDelta2Comando3Al
            //
            this.comboBoxDelta2Comando3Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta2Comando3Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta2Comando3Al, "comboBoxDelta2Comando3Al" );
            this.comboBoxDelta2Comando3Al.ForeColor = Color.Black;
            this.comboBoxDelta2Comando3Al.FormattingEnabled = true;
            this.comboBoxDelta2Comando3Al.Name = "comboBoxDelta2Comando3Al";
            this.comboBoxDelta2Comando3Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta2Comando3Al_SelectedIndexChanged );
            //
            // numericUpDownDelta2TempoComando2Al
            //
            this.numericUpDownDelta2TempoComando2Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta2TempoComando2Al, "numericUpDownDelta2TempoComando2Al" );
            this.numericUpDownDelta2TempoComando2Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta2TempoComando2Al.Name = "numericUpDownDelta2TempoComando2Al";
            this.numericUpDownDelta2TempoComando2Al.Leave += new EventHandler( this.numericUpDownTempoComandoOUT2_ValueChanged );
            //
            // comboBoxDelta2Comando2Al
            //
            this.comboBoxDelta2Comando2Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta2Comando2Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta2Comando2Al, "comboBoxDelta2Comando2Al" );
            this.comboBoxDelta2Comando2Al.ForeColor = Color.Black;
            this.comboBoxDelta2Comando2Al.FormattingEnabled = true;
            this.comboBoxDelta2Comando2Al.Name = "comboBoxDelta2Comando2Al";
            this.comboBoxDelta2Comando2Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta2Comando2Al_SelectedIndexChanged );
            //
            // numericUpDownDelta2TempoComandoAl
            //
            this.numericUpDownDelta2TempoComandoAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta2TempoComandoAl, "numericUpDownDelta2TempoComandoAl" );
            this.numericUpDownDelta2TempoComandoAl.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta2TempoComandoAl.Name = "numericUpDownDelta2TempoComandoAl";
            this.numericUpDownDelta2TempoComandoAl.Leave += new EventHandler( this.numericUpDownTempoComandoOUT1_ValueChanged );
            //
            // comboBoxDelta2ComandoAl
            //
            this.comboBoxDelta2ComandoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta2ComandoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta2ComandoAl, "comboBoxDelta2ComandoAl" );
            this.comboBoxDelta2ComandoAl.ForeColor = Color.Black;
            this.comboBoxDelta2ComandoAl.FormattingEnabled = true;
            this.comboBoxDelta2ComandoAl.Name = "comboBoxDelta2ComandoAl";
            this.comboBoxDelta2ComandoAl.SelectedIndexChanged += new EventHandler( this.comboBoxDelta2ComandoAl_SelectedIndexChanged );
            //
            // label800
            //
            resources.ApplyResources( this.label800, "label800" );
            this.label800.ForeColor = Color.White;
            this.label800.Name = "label800";
            //
            // label596
            //
            resources.ApplyResources( this.label596, "label596" );
            this.label596.ForeColor = Color.White;
            this.label596.Name = "label596";
            //
            // label597
            //
            resources.ApplyResources( this.label597, "label597" );
            this.label597.ForeColor = Color.White;
            this.label597.Name = "label597";
            //
            // textBoxDelta2Intervallo
            //
            this.textBoxDelta2Intervallo.BackColor = SystemColors.Window;
            resources.ApplyResources( this.textBoxDelta2Intervallo, "textBoxDelta2Intervallo" );
            this.textBoxDelta2Intervallo.Name = "textBoxDelta2Intervallo";
            this.textBoxDelta2Intervallo.ReadOnly = true;
            //
            // label445
            //
            resources.ApplyResources( this.label445, "label445" );
            this.label445.ForeColor = Color.White;
            this.label445.Name = "label445";
            //
            // comboBoxDelta2TipoAl
            //
            this.comboBoxDelta2TipoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta2TipoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta2TipoAl, "comboBoxDelta2TipoAl" );
            this.comboBoxDelta2TipoAl.ForeColor = Color.Black;
            this.comboBoxDelta2TipoAl.FormattingEnabled = true;
            this.comboBoxDelta2TipoAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxDelta2TipoAl.Items" ),
            resources.GetString( "comboBoxDelta2TipoAl.Items1" )} );
            this.comboBoxDelta2TipoAl.Name = "comboBoxDelta2TipoAl";
            //
            // numericUpDownDelta2Soglia
            //
            this.numericUpDownDelta2Soglia.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta2Soglia, "numericUpDownDelta2Soglia" );
            this.numericUpDownDelta2Soglia.ForeColor = Color.Black;
            this.numericUpDownDelta2Soglia.Maximum = new decimal( new int[] { 1410065407, 2, 0, 0} );
            this.numericUpDownDelta2Soglia.Name = "numericUpDownDelta2Soglia";
            //
            // label449
            //
            resources.ApplyResources( this.label449, "label449" );
            this.label449.ForeColor = Color.White;
            this.label449.Name = "label449";
            //
            // numericUpDownDelta2InibAl
            //
            this.numericUpDownDelta2InibAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta2InibAl, "numericUpDownDelta2InibAl" );
            this.numericUpDownDelta2InibAl.ForeColor = Color.Black;
            this.numericUpDownDelta2InibAl.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta2InibAl.Name = "numericUpDownDelta2InibAl";
            //
            // label450
            //
            resources.ApplyResources( this.label450, "label450" );
            this.label450.ForeColor = Color.White;
            this.label450.Name = "label450";
            //
            // ButtonDelta2DestinatariAl
            //
            this.ButtonDelta2DestinatariAl.BackColor = Color.Transparent;
            resources.ApplyResources( this.ButtonDelta2DestinatariAl, "ButtonDelta2DestinatariAl" );
            this.ButtonDelta2DestinatariAl.Cursor = Cursors.Hand;
            this.ButtonDelta2DestinatariAl.ForeColor = Color.Black;
            this.ButtonDelta2DestinatariAl.Name = "ButtonDelta2DestinatariAl";
            this.ButtonDelta2DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonDelta2DestinatariAl.Click += new EventHandler( this.ButtonDelta2DestinatariAl_Click );
            //
            // label451
            //
            resources.ApplyResources( this.label451, "label451" );
            this.label451.ForeColor = Color.White;
            this.label451.Name = "label451";
            //
            // checkBoxDelta2InviaMailAl
            //
            resources.ApplyResources( this.checkBoxDelta2InviaMailAl, "checkBoxDelta2InviaMailAl" );
            this.checkBoxDelta2InviaMailAl.Name = "checkBoxDelta2InviaMailAl";
            this.checkBoxDelta2InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label455
            //
            resources.ApplyResources( this.label455, "label455" );
            this.label455.ForeColor = Color.White;
            this.label455.Name = "label455";
            //
            // label456
            //
            resources.ApplyResources( this.label456, "label456" );
            this.label456.ForeColor = Color.White;
            this.label456.Name = "label456";
            //
            // label457
            //
            resources.ApplyResources( this.label457, "label457" );
            this.label457.ForeColor = Color.White;
            this.label457.Name = "label457";
            //
            // checkBoxDelta2EseguiComandoAl
            //
            resources.ApplyResources( this.checkBoxDelta2EseguiComandoAl, "checkBoxDelta2EseguiComandoAl" );
            this.checkBoxDelta2EseguiComandoAl.Name = "checkBoxDelta2EseguiComandoAl";
            this.checkBoxDelta2EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxDelta2EseguiComandoAl.CheckedChanged += new EventHandler( this.checkBoxDelta2EseguiComandoAl_CheckedChanged );
            //
            // checkBoxDelta2InviaSmsAl
            //
            resources.ApplyResources( this.checkBoxDelta2InviaSmsAl, "checkBoxDelta2InviaSmsAl" );
            this.checkBoxDelta2InviaSmsAl.Name = "checkBoxDelta2InviaSmsAl";
            this.checkBoxDelta2InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label458
            //
            resources.ApplyResources( this.label458, "label458" );
            this.label458.ForeColor = Color.White;
            this.label458.Name = "label458";
            //
            // textBoxDelta2TestoAl
            //
            resources.ApplyResources( this.textBoxDelta2TestoAl, "textBoxDelta2TestoAl" );
            this.textBoxDelta2TestoAl.Name = "textBoxDelta2TestoAl";
            //
            // label459
            //
            resources.ApplyResources( this.label459, "label459" );
            this.label459.ForeColor = Color.White;
            this.label459.Name = "label459";
            //
            // label460
            //
            resources.ApplyResources( this.label460, "label460" );
            this.label460.ForeColor = Color.White;
            this.label460.Name = "label460";
            //
            // comboBoxDelta2EnableAl
            //
            this.comboBoxDelta2EnableAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta2EnableAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta2EnableAl, "comboBoxDelta2EnableAl" );
            this.comboBoxDelta2EnableAl.ForeColor = Color.Black;
            this.comboBoxDelta2EnableAl.FormattingEnabled = true;
            this.comboBoxDelta2EnableAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxDelta2EnableAl.Items" ),
            resources.GetString( "comboBoxDelta2EnableAl.Items1" )} );
            this.comboBoxDelta2EnableAl.Name = "comboBoxDelta2EnableAl";
            this.comboBoxDelta2EnableAl.SelectedIndexChanged += new EventHandler( this.comboBoxDelta2EnableAl_SelectedIndexChanged );
            //
            // tabPage32
            //
            this.tabPage32.BackColor = Color.DarkBlue;
            this.tabPage32.Controls.Add( this.groupBoxDelta3Allarme );
            this.tabPage32.Controls.Add( this.label474 );
            this.tabPage32.Controls.Add( this.comboBoxDelta3EnableAl );
            resources.ApplyResources( this.tabPage32, "tabPage32" );
            this.tabPage32.Name = "tabPage32";
            //
            // groupBoxDelta3Allarme
            //
            this.groupBoxDelta3Allarme.BackColor = Color.Transparent;
            this.groupBoxDelta3Allarme.Controls.Add( this.groupBoxDelta3Azioni );
            this.groupBoxDelta3Allarme.Controls.Add( this.label598 );
            this.groupBoxDelta3Allarme.Controls.Add( this.label599 );
            this.groupBoxDelta3Allarme.Controls.Add( this.textBoxDelta3Intervallo );
            this.groupBoxDelta3Allarme.Controls.Add( this.label461 );
            this.groupBoxDelta3Allarme.Controls.Add( this.comboBoxDelta3TipoAl );
            this.groupBoxDelta3Allarme.Controls.Add( this.numericUpDownDelta3Soglia );
            this.groupBoxDelta3Allarme.Controls.Add( this.label464 );
            this.groupBoxDelta3Allarme.Controls.Add( this.numericUpDownDelta3InibAl );
            this.groupBoxDelta3Allarme.Controls.Add( this.label465 );
            this.groupBoxDelta3Allarme.Controls.Add( this.ButtonDelta3DestinatariAl );
            this.groupBoxDelta3Allarme.Controls.Add( this.label466 );
            this.groupBoxDelta3Allarme.Controls.Add( this.checkBoxDelta3InviaMailAl );
            this.groupBoxDelta3Allarme.Controls.Add( this.label469 );
            this.groupBoxDelta3Allarme.Controls.Add( this.label470 );
            this.groupBoxDelta3Allarme.Controls.Add( this.label471 );
            this.groupBoxDelta3Allarme.Controls.Add( this.checkBoxDelta3EseguiComandoAl );
            this.groupBoxDelta3Allarme.Controls.Add( this.checkBoxDelta3InviaSmsAl );
            this.groupBoxDelta3Allarme.Controls.Add( this.label472 );
            this.groupBoxDelta3Allarme.Controls.Add( this.textBoxDelta3TestoAl );
            this.groupBoxDelta3Allarme.Controls.Add( this.label473 );
            resources.ApplyResources( this.groupBoxDelta3Allarme, "groupBoxDelta3Allarme" );
            this.groupBoxDelta3Allarme.ForeColor = Color.White;
            this.groupBoxDelta3Allarme.Name = "groupBoxDelta3Allarme";
            this.groupBoxDelta3Allarme.TabStop = false;
            //
            // groupBoxDelta3Azioni
            //
            this.groupBoxDelta3Azioni.BackColor = Color.Transparent;
            this.groupBoxDelta3Azioni.Controls.Add( this.label467 );
            this.groupBoxDelta3Azioni.Controls.Add( this.label468 );
            this.groupBoxDelta3Azioni.Controls.Add( this.label801 );
            this.groupBoxDelta3Azioni.Controls.Add( this.label802 );
            this.groupBoxDelta3Azioni.Controls.Add( this.label803 );
            this.groupBoxDelta3Azioni.Controls.Add( this.label804 );
            this.groupBoxDelta3Azioni.Controls.Add( this.numericUpDownDelta3TempoComando3Al );
            this.groupBoxDelta3Azioni.Controls.Add( this.comboBoxDelta3Comando3Al );
            this.groupBoxDelta3Azioni.Controls.Add( this.numericUpDownDelta3TempoComando2Al );
            this.groupBoxDelta3Azioni.Controls.Add( this.comboBoxDelta3Comando2Al );
            this.groupBoxDelta3Azioni.Controls.Add( this.numericUpDownDelta3TempoComandoAl );
            this.groupBoxDelta3Azioni.Controls.Add( this.comboBoxDelta3ComandoAl );
            this.groupBoxDelta3Azioni.Controls.Add( this.label805 );
            this.groupBoxDelta3Azioni.ForeColor = Color.White;
            resources.ApplyResources( this.groupBoxDelta3Azioni, "groupBoxDelta3Azioni" );
            this.groupBoxDelta3Azioni.Name = "groupBoxDelta3Azioni";
            this.groupBoxDelta3Azioni.TabStop = false;
            //
            // label467
            //
            resources.ApplyResources( this.label467, "label467" );
            this.label467.ForeColor = Color.White;
            this.label467.Name = "label467";
            //
            // label468
            //
            resources.ApplyResources( this.label468, "label468" );
            this.label468.ForeColor = Color.White;
            this.label468.Name = "label468";
            //
            // label801
            //
            resources.ApplyResources( this.label801, "label801" );
            this.label801.ForeColor = Color.White;
            this.label801.Name = "label801";
            //
            // label802
            //
            resources.ApplyResources( this.label802, "label802" );
            this.label802.ForeColor = Color.White;
            this.label802.Name = "label802";
            //
            // label803
            //
            resources.ApplyResources( this.label803, "label803" );
            this.label803.ForeColor = Color.White;
            this.label803.Name = "label803";
            //
            // label804
            //
            resources.ApplyResources( this.label804, "label804" );
            this.label804.ForeColor = Color.White;
            this.label804.Name = "label804";
            //
            // numericUpDownDelta3TempoComando3Al
            //
            this.numericUpDownDelta3TempoComando3Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta3TempoComando3Al, "numericUpDownDelta3TempoComando3Al" );
            this.numericUpDownDelta3TempoComando3Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta3TempoComando3Al.Name = "numericUpDownDelta3TempoComando3Al";
            //
            // comboBoxDelta3Comando3Al
            //
            this.comboBoxDelta3Comando3Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta3Comando3Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta3Comando3Al, "comboBoxDelta3Comando3Al" );
            this.comboBoxDelta3Comando3Al.ForeColor = Color.Black;
            this.comboBoxDelta3Comando3Al.FormattingEnabled = true;
            this.comboBoxDelta3Comando3Al.Name = "comboBoxDelta3Comando3Al";
            this.comboBoxDelta3Comando3Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta3Comando3Al_SelectedIndexChanged );
            //
            // numericUpDownDelta3TempoComando2Al
            //
            this.numericUpDownDelta3TempoComando2Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta3TempoComando2Al, "numericUpDownDelta3TempoComando2Al" );
            this.numericUpDownDelta3TempoComando2Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta3TempoComando2Al.Name = "numericUpDownDelta3TempoComando2Al";
            this.numericUpDownDelta3TempoComando2Al.Leave += new EventHandler( this.numericUpDownTempoComandoOUT2_ValueChanged );
            //
            // comboBoxDelta3Comando2Al
            //
            this.comboBoxDelta3Comando2Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta3Comando2Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta3Comando2Al, "comboBoxDelta3Comando2Al" );
            this.comboBoxDelta3Comando2Al.ForeColor = Color.Black;
            this.comboBoxDelta3Comando2Al.FormattingEnabled = true;
            this.comboBoxDelta3Comando2Al.Name = "comboBoxDelta3Comando2Al";
            this.comboBoxDelta3Comando2Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta3Comando2Al_SelectedIndexChanged );
            //
            // numericUpDownDelta3TempoComandoAl
            //
            this.numericUpDownDelta3TempoComandoAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta3TempoComandoAl, "numericUpDownDelta3TempoComandoAl" );
            this.numericUpDownDelta3TempoComandoAl.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta3TempoComandoAl.Name = "numericUpDownDelta3TempoComandoAl";
            this.numericUpDownDelta3TempoComandoAl.Leave += new EventHandler( this.numericUpDownTempoComandoOUT1_ValueChanged );
            //
            // comboBoxDelta3ComandoAl
            //
            this.comboBoxDelta3ComandoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta3ComandoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta3ComandoAl, "comboBoxDelta3ComandoAl" );
            this.comboBoxDelta3ComandoAl.ForeColor = Color.Black;
            this.comboBoxDelta3ComandoAl.FormattingEnabled = true;
            this.comboBoxDelta3ComandoAl.Name = "comboBoxDelta3ComandoAl";
            this.comboBoxDelta3ComandoAl.SelectedIndexChanged += new EventHandler( this.comboBoxDelta3ComandoAl_SelectedIndexChanged );
            //
            // label805
            //
            resources.ApplyResources( this.label805, "label805" );
            this.label805.ForeColor = Color.White;
            this.label805.Name = "label805";
            //
            // label598
            //
            resources.ApplyResources( this.label598, "label598" );
            this.label598.ForeColor = Color.White;
            this.label598.Name = "label598";
            //
            // label599
            //
            resources.ApplyResources( this.label599, "label599" );
            this.label599.ForeColor = Color.White;
            this.label599.Name = "label599";
            //
            // textBoxDelta3Intervallo
            //
            this.textBoxDelta3Intervallo.BackColor = SystemColors.Window;
            resources.ApplyResources( this.textBoxDelta3Intervallo, "textBoxDelta3Intervallo" );
            this.textBoxDelta3Intervallo.Name = "textBoxDelta3Intervallo";
            this.textBoxDelta3Intervallo.ReadOnly = true;
            //
            // label461
            //
            resources.ApplyResources( this.label461, "label461" );
            this.label461.ForeColor = Color.White;
            this.label461.Name = "label461";
            //
            // comboBoxDelta3TipoAl
            //
            this.comboBoxDelta3TipoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta3TipoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta3TipoAl, "comboBoxDelta3TipoAl" );
            this.comboBoxDelta3TipoAl.ForeColor = Color.Black;
            this.comboBoxDelta3TipoAl.FormattingEnabled = true;
            this.comboBoxDelta3TipoAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxDelta3TipoAl.Items" ),
            resources.GetString( "comboBoxDelta3TipoAl.Items1" )} );
            this.comboBoxDelta3TipoAl.Name = "comboBoxDelta3TipoAl";
            //
            // numericUpDownDelta3Soglia
            //
            this.numericUpDownDelta3Soglia.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta3Soglia, "numericUpDownDelta3Soglia" );
            this.numericUpDownDelta3Soglia.ForeColor = Color.Black;
            this.numericUpDownDelta3Soglia.Maximum = new decimal( new int[] { 1410065407, 2, 0, 0} );
            this.numericUpDownDelta3Soglia.Name = "numericUpDownDelta3Soglia";
            //
            // label464
            //
            resources.ApplyResources( this.label464, "label464" );
            this.label464.ForeColor = Color.White;
            this.label464.Name = "label464";
            //
            // numericUpDownDelta3InibAl
            //
            this.numericUpDownDelta3InibAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta3InibAl, "numericUpDownDelta3InibAl" );
            this.numericUpDownDelta3InibAl.ForeColor = Color.Black;
            this.numericUpDownDelta3InibAl.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta3InibAl.Name = "numericUpDownDelta3InibAl";
            //
            // label465
            //
            resources.ApplyResources( this.label465, "label465" );
            this.label465.ForeColor = Color.White;
            this.label465.Name = "label465";
            //
            // ButtonDelta3DestinatariAl
            //
            this.ButtonDelta3DestinatariAl.BackColor = Color.Transparent;
            resources.ApplyResources( this.ButtonDelta3DestinatariAl, "ButtonDelta3DestinatariAl" );
            this.ButtonDelta3DestinatariAl.Cursor = Cursors.Hand;
            this.ButtonDelta3DestinatariAl.ForeColor = Color.Black;
            this.ButtonDelta3DestinatariAl.Name = "ButtonDelta3DestinatariAl";
            this.ButtonDelta3DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonDelta3DestinatariAl.Click += new EventHandler( this.ButtonDelta3DestinatariAl_Click );
            //
            // label466
            //
            resources.ApplyResources( this.label466, "label466" );
            this.label466.ForeColor = Color.White;
            this.label466.Name = "label466";
            //
            // checkBoxDelta3InviaMailAl
            //
            resources.ApplyResources( this.checkBoxDelta3InviaMailAl, "checkBoxDelta3InviaMailAl" );
            this.checkBoxDelta3InviaMailAl.Name = "checkBoxDelta3InviaMailAl";
            this.checkBoxDelta3InviaMailAl.UseVisualStyleBackColor = true;
            //
            // label469
            //
            resources.ApplyResources( this.label469, "label469" );
            this.label469.ForeColor = Color.White;
            this.label469.Name = "label469";
            //
            // label470
            //
            resources.ApplyResources( this.label470, "label470" );
            this.label470.ForeColor = Color.White;
            this.label470.Name = "label470";
            //
            // label471
            //
            resources.ApplyResources( this.label471, "label471" );
            this.label471.ForeColor = Color.White;
            this.label471.Name = "label471";
            //
            // checkBoxDelta3EseguiComandoAl
            //
            resources.ApplyResources( this.checkBoxDelta3EseguiComandoAl, "checkBoxDelta3EseguiComandoAl" );
            this.checkBoxDelta3EseguiComandoAl.Name = "checkBoxDelta3EseguiComandoAl";
            this.checkBoxDelta3EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxDelta3EseguiComandoAl.CheckedChanged += new EventHandler( this.checkBoxDelta3EseguiComandoAl_CheckedChanged );
            //
            // checkBoxDelta3InviaSmsAl
            //
            resources.ApplyResources( this.checkBoxDelta3InviaSmsAl, "checkBoxDelta3InviaSmsAl" );
            this.checkBoxDelta3InviaSmsAl.Name = "checkBoxDelta3InviaSmsAl";
            this.checkBoxDelta3InviaSmsAl.UseVisualStyleBackColor = true;
            //
            // label472
            //
            resources.ApplyResources( this.label472, "label472" );
            this.label472.ForeColor = Color.White;
            this.label472.Name = "label472";
            //
            // textBoxDelta3TestoAl
            //
            resources.ApplyResources( this.textBoxDelta3TestoAl, "textBoxDelta3TestoAl" );
            this.textBoxDelta3TestoAl.Name = "textBoxDelta3TestoAl";
            //
            // label473
            //
            resources.ApplyResources( this.label473, "label473" );
            this.label473.ForeColor = Color.White;
            this.label473.Name = "label473";
            //
            // label474
            //
            resources.ApplyResources( this.label474, "label474" );
            this.label474.ForeColor = Color.White;
            this.label474.Name = "label474";
            //
            // comboBoxDelta3EnableAl
            //
            this.comboBoxDelta3EnableAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta3EnableAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta3EnableAl, "comboBoxDelta3EnableAl" );
            this.comboBoxDelta3EnableAl.ForeColor = Color.Black;
            this.comboBoxDelta3EnableAl.FormattingEnabled = true;
            this.comboBoxDelta3EnableAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxDelta3EnableAl.Items" ),
            resources.GetString( "comboBoxDelta3EnableAl.Items1" )} );
            this.comboBoxDelta3EnableAl.Name = "comboBoxDelta3EnableAl";
            this.comboBoxDelta3EnableAl.SelectedIndexChanged += new EventHandler( this.comboBoxDelta3EnableAl_SelectedIndexChanged );
            //
            // tabPage30
            //
            this.tabPage30.BackColor = Color.DarkBlue;
            this.tabPage30.Controls.Add( this.groupBoxDelta4Allarme );
            this.tabPage30.Controls.Add( this.label440 );
            this.tabPage30.Controls.Add( this.comboBoxDelta4EnableAl );
            resources.ApplyResources( this.tabPage30, "tabPage30" );
            this.tabPage30.Name = "tabPage30";
            //
            // groupBoxDelta4Allarme
            //
            this.groupBoxDelta4Allarme.BackColor = Color.Transparent;
            this.groupBoxDelta4Allarme.Controls.Add( this.groupBoxDelta4Azioni );
            this.groupBoxDelta4Allarme.Controls.Add( this.label600 );
            this.groupBoxDelta4Allarme.Controls.Add( this.label601 );
            this.groupBoxDelta4Allarme.Controls.Add( this.textBoxDelta4Intervallo );
            this.groupBoxDelta4Allarme.Controls.Add( this.label2 );
            this.groupBoxDelta4Allarme.Controls.Add( this.comboBoxDelta4TipoAl );
            this.groupBoxDelta4Allarme.Controls.Add( this.numericUpDownDelta4Soglia );
            this.groupBoxDelta4Allarme.Controls.Add( this.label105 );
            this.groupBoxDelta4Allarme.Controls.Add( this.numericUpDownDelta4InibAl );
            this.groupBoxDelta4Allarme.Controls.Add( this.label108 );
            this.groupBoxDelta4Allarme.Controls.Add( this.ButtonDelta4DestinatariAl );
            this.groupBoxDelta4Allarme.Controls.Add( this.label109 );
            this.groupBoxDelta4Allarme.Controls.Add( this.checkBoxDelta4InviaMailAl );
            this.groupBoxDelta4Allarme.Controls.Add( this.label115 );
            this.groupBoxDelta4Allarme.Controls.Add( this.label434 );
            this.groupBoxDelta4Allarme.Controls.Add( this.label436 );
            this.groupBoxDelta4Allarme.Controls.Add( this.checkBoxDelta4EseguiComandoAl );
            this.groupBoxDelta4Allarme.Controls.Add( this.checkBoxDelta4InviaSmsAl );
            this.groupBoxDelta4Allarme.Controls.Add( this.label437 );
            this.groupBoxDelta4Allarme.Controls.Add( this.textBoxDelta4TestoAl );
            this.groupBoxDelta4Allarme.Controls.Add( this.label439 );
            resources.ApplyResources( this.groupBoxDelta4Allarme, "groupBoxDelta4Allarme" );
            this.groupBoxDelta4Allarme.ForeColor = Color.White;
            this.groupBoxDelta4Allarme.Name = "groupBoxDelta4Allarme";
            this.groupBoxDelta4Allarme.TabStop = false;
            //
            // groupBoxDelta4Azioni
            //
            this.groupBoxDelta4Azioni.BackColor = Color.Transparent;
            this.groupBoxDelta4Azioni.Controls.Add( this.label110 );
            this.groupBoxDelta4Azioni.Controls.Add( this.label112 );
            this.groupBoxDelta4Azioni.Controls.Add( this.label806 );
            this.groupBoxDelta4Azioni.Controls.Add( this.label807 );
            this.groupBoxDelta4Azioni.Controls.Add( this.label808 );
            this.groupBoxDelta4Azioni.Controls.Add( this.label809 );
            this.groupBoxDelta4Azioni.Controls.Add( this.numericUpDownDelta4TempoComando3Al );
            this.groupBoxDelta4Azioni.Controls.Add( this.comboBoxDelta4Comando3Al );
            this.groupBoxDelta4Azioni.Controls.Add( this.numericUpDownDelta4TempoComando2Al );
            this.groupBoxDelta4Azioni.Controls.Add( this.comboBoxDelta4Comando2Al );
            this.groupBoxDelta4Azioni.Controls.Add( this.numericUpDownDelta4TempoComandoAl );
            this.groupBoxDelta4Azioni.Controls.Add( this.comboBoxDelta4ComandoAl );
            this.groupBoxDelta4Azioni.Controls.Add( this.label810 );
            this.groupBoxDelta4Azioni.ForeColor = Color.White;
            resources.ApplyResources( this.groupBoxDelta4Azioni, "groupBoxDelta4Azioni" );
            this.groupBoxDelta4Azioni.Name = "groupBoxDelta4Azioni";
            this.groupBoxDelta4Azioni.TabStop = false;
            //
            // label110
            //
            resources.ApplyResources( this.label110, "label110" );
            this.label110.ForeColor = Color.White;
            this.label110.Name = "label110";
            //
            // label112
            //
            resources.ApplyResources( this.label112, "label112" );
            this.label112.ForeColor = Color.White;
            this.label112.Name = "label112";
            //
            // label806
            //
            resources.ApplyResources( this.label806, "label806" );
            this.label806.ForeColor = Color.White;
            this.label806.Name = "label806";
            //
            // label807
            //
            resources.ApplyResources( this.label807, "label807" );
            this.label807.ForeColor = Color.White;
            this.label807.Name = "label807";
            //
            // label808
            //
            resources.ApplyResources( this.label808, "label808" );
            this.label808.ForeColor = Color.White;
            this.label808.Name = "label808";
            //
            // label809
            //
            resources.ApplyResources( this.label809, "label809" );
            this.label809.ForeColor = Color.White;
            this.label809.Name = "label809";
            //
            // numericUpDownDelta4TempoComando3Al
            //
            this.numericUpDownDelta4TempoComando3Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta4TempoComando3Al, "numericUpDownDelta4TempoComando3Al" );
            this.numericUpDownDelta4TempoComando3Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta4TempoComando3Al.Name = "numericUpDownDelta4TempoComando3Al";
            //
            // comboBoxDelta4Comando3Al
            //
            this.comboBoxDelta4Comando3Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta4Comando3Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta4Comando3Al, "comboBoxDelta4Comando3Al" );
            this.comboBoxDelta4Comando3Al.ForeColor = Color.Black;
            this.comboBoxDelta4Comando3Al.FormattingEnabled = true;
            this.comboBoxDelta4Comando3Al.Name = "comboBoxDelta4Comando3Al";
            this.comboBoxDelta4Comando3Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta4Comando3Al_SelectedIndexChanged );
            //
            // numericUpDownDelta4TempoComando2Al
            //
            this.numericUpDownDelta4TempoComando2Al.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta4TempoComando2Al, "numericUpDownDelta4TempoComando2Al" );
            this.numericUpDownDelta4TempoComando2Al.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta4TempoComando2Al.Name = "numericUpDownDelta4TempoComando2Al";
            this.numericUpDownDelta4TempoComando2Al.Leave += new EventHandler( this.numericUpDownTempoComandoOUT2_ValueChanged );
            //
            // comboBoxDelta4Comando2Al
            //
            this.comboBoxDelta4Comando2Al.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta4Comando2Al.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta4Comando2Al, "comboBoxDelta4Comando2Al" );
            this.comboBoxDelta4Comando2Al.ForeColor = Color.Black;
            this.comboBoxDelta4Comando2Al.FormattingEnabled = true;
            this.comboBoxDelta4Comando2Al.Name = "comboBoxDelta4Comando2Al";
            this.comboBoxDelta4Comando2Al.SelectedIndexChanged += new EventHandler( this.comboBoxDelta4Comando2Al_SelectedIndexChanged );
            //
            // numericUpDownDelta4TempoComandoAl
            //
            this.numericUpDownDelta4TempoComandoAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta4TempoComandoAl, "numericUpDownDelta4TempoComandoAl" );
            this.numericUpDownDelta4TempoComandoAl.Maximum = new decimal( new int[] { 65535, 0, 0, 0} );
            this.numericUpDownDelta4TempoComandoAl.Name = "numericUpDownDelta4TempoComandoAl";
            this.numericUpDownDelta4TempoComandoAl.Leave += new EventHandler( this.numericUpDownTempoComandoOUT1_ValueChanged );
            //
            // comboBoxDelta4ComandoAl
            //
            this.comboBoxDelta4ComandoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta4ComandoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta4ComandoAl, "comboBoxDelta4ComandoAl" );
            this.comboBoxDelta4ComandoAl.ForeColor = Color.Black;
            this.comboBoxDelta4ComandoAl.FormattingEnabled = true;
            this.comboBoxDelta4ComandoAl.Name = "comboBoxDelta4ComandoAl";
            this.comboBoxDelta4ComandoAl.SelectedIndexChanged += new EventHandler( this.comboBoxDelta4ComandoAl_SelectedIndexChanged );
            //
            // label810
            //
            resources.ApplyResources( this.label810, "label810" );
            this.label810.ForeColor = Color.White;
            this.label810.Name = "label810";
            //
            // label600
            //
            resources.ApplyResources( this.label600, "label600" );
            this.label600.ForeColor = Color.White;
            this.label600.Name = "label600";
            //
            // label601
            //
            resources.ApplyResources( this.label601, "label601" );
            this.label601.ForeColor = Color.White;
            this.label601.Name = "label601";
            //
            // textBoxDelta4Intervallo
            //
            this.textBoxDelta4Intervallo.BackColor = SystemColors.Window;
            resources.ApplyResources( this.textBoxDelta4Intervallo, "textBoxDelta4Intervallo" );
            this.textBoxDelta4Intervallo.Name = "textBoxDelta4Intervallo";
            this.textBoxDelta4Intervallo.ReadOnly = true;
            //
            // label2
            //
            resources.ApplyResources( this.label2, "label2" );
            this.label2.ForeColor = Color.White;
            this.label2.Name = "label2";
            //
            // comboBoxDelta4TipoAl
            //
            this.comboBoxDelta4TipoAl.BackColor = Color.LightSkyBlue;
            this.comboBoxDelta4TipoAl.DropDownStyle = ComboBoxStyle.DropDownList;
            resources.ApplyResources( this.comboBoxDelta4TipoAl, "comboBoxDelta4TipoAl" );
            this.comboBoxDelta4TipoAl.ForeColor = Color.Black;
            this.comboBoxDelta4TipoAl.FormattingEnabled = true;
            this.comboBoxDelta4TipoAl.Items.AddRange( new object[] {
            resources.GetString( "comboBoxDelta4TipoAl.Items" ),
            resources.GetString( "comboBoxDelta4TipoAl.Items1" )} );
            this.comboBoxDelta4TipoAl.Name = "comboBoxDelta4TipoAl";
            //
            // numericUpDownDelta4Soglia
            //
            this.numericUpDownDelta4Soglia.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta4Soglia, "numericUpDownDelta4Soglia" );
            this.numericUpDownDelta4Soglia.ForeColor = Color.Black;
            this.numericUpDownDelta4Soglia.Maximum = new decimal( new int[] { 1410065407, 2, 0, 0} );
            this.numericUpDownDelta4Soglia.Name = "numericUpDownDelta4Soglia";
            //
            // label105
            //
            resources.ApplyResources( this.label105, "label105" );
            this.label105.ForeColor = Color.White;
            this.label105.Name = "label105";
            //
            // numericUpDownDelta4InibAl
            //
            this.numericUpDownDelta4InibAl.BackColor = Color.LightSkyBlue;
            resources.ApplyResources( this.numericUpDownDelta4InibAl, "numericUpDownDelta4InibAl" );
            this.numericUpDownDelta4InibAl.ForeColor = Color.Black;
        }
    }
}
