using System;
using System.Text;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.Net.Mail;
using System.Net.Sockets;
using Controlli;

namespace Easy_MyAlarm2
{
	public partial class procedura_guidata: Form
	{
		/// <summary>
		/// Soglia maximum {1410065407, 2} is 2*2^32 + 1410065407 = 9999999999; other spinners cap
		/// at 65535.
		/// </summary>
		private void InitializeComponentPart16()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Easy_MyAlarm2.procedura_guidata));
			//
			// checkBoxResetHours2
			//
			resources.ApplyResources(this.checkBoxResetHours2, "checkBoxResetHours2");
			this.checkBoxResetHours2.Name = "checkBoxResetHours2";
			this.checkBoxResetHours2.UseVisualStyleBackColor = true;
			//
			// label621
			//
			resources.ApplyResources(this.label621, "label621");
			this.label621.ForeColor = System.Drawing.Color.White;
			this.label621.Name = "label621";
			//
			// comboBoxHours2LogicaAl
			//
			this.comboBoxHours2LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours2LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours2LogicaAl, "comboBoxHours2LogicaAl");
			this.comboBoxHours2LogicaAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours2LogicaAl.FormattingEnabled = true;
			this.comboBoxHours2LogicaAl.Items.AddRange(new object[] {
			resources.GetString("comboBoxHours2LogicaAl.Items"),
			resources.GetString("comboBoxHours2LogicaAl.Items1")});
			this.comboBoxHours2LogicaAl.Name = "comboBoxHours2LogicaAl";
			//
			// label622
			//
			resources.ApplyResources(this.label622, "label622");
			this.label622.ForeColor = System.Drawing.Color.White;
			this.label622.Name = "label622";
			//
			// numericUpDownHours2Soglia
			//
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
			//
			// label623
			//
			resources.ApplyResources(this.label623, "label623");
			this.label623.ForeColor = System.Drawing.Color.White;
			this.label623.Name = "label623";
			//
			// numericUpDownHours2InibAl
			//
			this.numericUpDownHours2InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours2InibAl, "numericUpDownHours2InibAl");
			this.numericUpDownHours2InibAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownHours2InibAl.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours2InibAl.Name = "numericUpDownHours2InibAl";
			//
			// label624
			//
			resources.ApplyResources(this.label624, "label624");
			this.label624.ForeColor = System.Drawing.Color.White;
			this.label624.Name = "label624";
			//
			// ButtonHours2DestinatariAl
			//
			this.ButtonHours2DestinatariAl.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ButtonHours2DestinatariAl, "ButtonHours2DestinatariAl");
			this.ButtonHours2DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonHours2DestinatariAl.ForeColor = System.Drawing.Color.Black;
			this.ButtonHours2DestinatariAl.Name = "ButtonHours2DestinatariAl";
			this.ButtonHours2DestinatariAl.UseVisualStyleBackColor = false;
			this.ButtonHours2DestinatariAl.Click += new System.EventHandler(this.ButtonHours2DestinatariAl_Click);
			//
			// label625
			//
			resources.ApplyResources(this.label625, "label625");
			this.label625.ForeColor = System.Drawing.Color.White;
			this.label625.Name = "label625";
			//
			// checkBoxHours2InviaMailAl
			//
			resources.ApplyResources(this.checkBoxHours2InviaMailAl, "checkBoxHours2InviaMailAl");
			this.checkBoxHours2InviaMailAl.Name = "checkBoxHours2InviaMailAl";
			this.checkBoxHours2InviaMailAl.UseVisualStyleBackColor = true;
			//
			// label628
			//
			resources.ApplyResources(this.label628, "label628");
			this.label628.ForeColor = System.Drawing.Color.White;
			this.label628.Name = "label628";
			//
			// label629
			//
			resources.ApplyResources(this.label629, "label629");
			this.label629.ForeColor = System.Drawing.Color.White;
			this.label629.Name = "label629";
			//
			// label630
			//
			resources.ApplyResources(this.label630, "label630");
			this.label630.ForeColor = System.Drawing.Color.White;
			this.label630.Name = "label630";
			//
			// checkBoxHours2EseguiComandoAl
			//
			resources.ApplyResources(this.checkBoxHours2EseguiComandoAl, "checkBoxHours2EseguiComandoAl");
			this.checkBoxHours2EseguiComandoAl.Name = "checkBoxHours2EseguiComandoAl";
			this.checkBoxHours2EseguiComandoAl.UseVisualStyleBackColor = true;
			this.checkBoxHours2EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours2EseguiComandoAl_CheckedChanged);
			//
			// checkBoxHours2InviaSmsAl
			//
			resources.ApplyResources(this.checkBoxHours2InviaSmsAl, "checkBoxHours2InviaSmsAl");
			this.checkBoxHours2InviaSmsAl.Name = "checkBoxHours2InviaSmsAl";
			this.checkBoxHours2InviaSmsAl.UseVisualStyleBackColor = true;
			//
			// label631
			//
			resources.ApplyResources(this.label631, "label631");
			this.label631.ForeColor = System.Drawing.Color.White;
			this.label631.Name = "label631";
			//
			// textBoxHours2TestoAl
			//
			resources.ApplyResources(this.textBoxHours2TestoAl, "textBoxHours2TestoAl");
			this.textBoxHours2TestoAl.Name = "textBoxHours2TestoAl";
			//
			// label632
			//
			resources.ApplyResources(this.label632, "label632");
			this.label632.ForeColor = System.Drawing.Color.White;
			this.label632.Name = "label632";
			//
			// label633
			//
			resources.ApplyResources(this.label633, "label633");
			this.label633.ForeColor = System.Drawing.Color.White;
			this.label633.Name = "label633";
			//
			// comboBoxHours2EnableAl
			//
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
			//
			// tabPage47
			//
			this.tabPage47.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage47.Controls.Add(this.groupBoxHours3Allarme);
			this.tabPage47.Controls.Add(this.label606);
			this.tabPage47.Controls.Add(this.comboBoxHours3EnableAl);
			resources.ApplyResources(this.tabPage47, "tabPage47");
			this.tabPage47.Name = "tabPage47";
			//
			// groupBoxHours3Allarme
			//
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
			//
			// groupBoxHours3Azioni
			//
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
			//
			// label626
			//
			resources.ApplyResources(this.label626, "label626");
			this.label626.ForeColor = System.Drawing.Color.White;
			this.label626.Name = "label626";
			//
			// label627
			//
			resources.ApplyResources(this.label627, "label627");
			this.label627.ForeColor = System.Drawing.Color.White;
			this.label627.Name = "label627";
			//
			// label847
			//
			resources.ApplyResources(this.label847, "label847");
			this.label847.ForeColor = System.Drawing.Color.White;
			this.label847.Name = "label847";
			//
			// label848
			//
			resources.ApplyResources(this.label848, "label848");
			this.label848.ForeColor = System.Drawing.Color.White;
			this.label848.Name = "label848";
			//
			// label849
			//
			resources.ApplyResources(this.label849, "label849");
			this.label849.ForeColor = System.Drawing.Color.White;
			this.label849.Name = "label849";
			//
			// label850
			//
			resources.ApplyResources(this.label850, "label850");
			this.label850.ForeColor = System.Drawing.Color.White;
			this.label850.Name = "label850";
			//
			// numericUpDownHours3TempoComando3Al
			//
			this.numericUpDownHours3TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours3TempoComando3Al, "numericUpDownHours3TempoComando3Al");
			this.numericUpDownHours3TempoComando3Al.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours3TempoComando3Al.Name = "numericUpDownHours3TempoComando3Al";
			//
			// comboBoxHours3Comando3Al
			//
			this.comboBoxHours3Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours3Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours3Comando3Al, "comboBoxHours3Comando3Al");
			this.comboBoxHours3Comando3Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours3Comando3Al.FormattingEnabled = true;
			this.comboBoxHours3Comando3Al.Name = "comboBoxHours3Comando3Al";
			this.comboBoxHours3Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours3Comando3Al_SelectedIndexChanged);
			//
			// numericUpDownHours3TempoComando2Al
			//
			this.numericUpDownHours3TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours3TempoComando2Al, "numericUpDownHours3TempoComando2Al");
			this.numericUpDownHours3TempoComando2Al.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours3TempoComando2Al.Name = "numericUpDownHours3TempoComando2Al";
			this.numericUpDownHours3TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			//
			// comboBoxHours3Comando2Al
			//
			this.comboBoxHours3Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours3Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours3Comando2Al, "comboBoxHours3Comando2Al");
			this.comboBoxHours3Comando2Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours3Comando2Al.FormattingEnabled = true;
			this.comboBoxHours3Comando2Al.Name = "comboBoxHours3Comando2Al";
			this.comboBoxHours3Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours3Comando2Al_SelectedIndexChanged);
			//
			// numericUpDownHours3TempoComandoAl
			//
			this.numericUpDownHours3TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours3TempoComandoAl, "numericUpDownHours3TempoComandoAl");
			this.numericUpDownHours3TempoComandoAl.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours3TempoComandoAl.Name = "numericUpDownHours3TempoComandoAl";
			this.numericUpDownHours3TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			//
			// comboBoxHours3ComandoAl
			//
			this.comboBoxHours3ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours3ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours3ComandoAl, "comboBoxHours3ComandoAl");
			this.comboBoxHours3ComandoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours3ComandoAl.FormattingEnabled = true;
			this.comboBoxHours3ComandoAl.Name = "comboBoxHours3ComandoAl";
			this.comboBoxHours3ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours3ComandoAl_SelectedIndexChanged);
			//
			// label851
			//
			resources.ApplyResources(this.label851, "label851");
			this.label851.ForeColor = System.Drawing.Color.White;
			this.label851.Name = "label851";
			//
			// label657
			//
			resources.ApplyResources(this.label657, "label657");
			this.label657.ForeColor = System.Drawing.Color.White;
			this.label657.Name = "label657";
			//
			// checkBoxResetHours3
			//
			resources.ApplyResources(this.checkBoxResetHours3, "checkBoxResetHours3");
			this.checkBoxResetHours3.Name = "checkBoxResetHours3";
			this.checkBoxResetHours3.UseVisualStyleBackColor = true;
			//
			// label543
			//
			resources.ApplyResources(this.label543, "label543");
			this.label543.ForeColor = System.Drawing.Color.White;
			this.label543.Name = "label543";
			//
			// comboBoxHours3LogicaAl
			//
			this.comboBoxHours3LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours3LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours3LogicaAl, "comboBoxHours3LogicaAl");
			this.comboBoxHours3LogicaAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours3LogicaAl.FormattingEnabled = true;
			this.comboBoxHours3LogicaAl.Items.AddRange(new object[] {
			resources.GetString("comboBoxHours3LogicaAl.Items"),
			resources.GetString("comboBoxHours3LogicaAl.Items1")});
			this.comboBoxHours3LogicaAl.Name = "comboBoxHours3LogicaAl";
			//
			// label544
			//
			resources.ApplyResources(this.label544, "label544");
			this.label544.ForeColor = System.Drawing.Color.White;
			this.label544.Name = "label544";
			//
			// numericUpDownHours3Soglia
			//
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
			//
			// label547
			//
			resources.ApplyResources(this.label547, "label547");
			this.label547.ForeColor = System.Drawing.Color.White;
			this.label547.Name = "label547";
			//
			// numericUpDownHours3InibAl
			//
			this.numericUpDownHours3InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours3InibAl, "numericUpDownHours3InibAl");
			this.numericUpDownHours3InibAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownHours3InibAl.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours3InibAl.Name = "numericUpDownHours3InibAl";
			//
			// label548
			//
			resources.ApplyResources(this.label548, "label548");
			this.label548.ForeColor = System.Drawing.Color.White;
			this.label548.Name = "label548";
			//
			// ButtonHours3DestinatariAl
			//
			this.ButtonHours3DestinatariAl.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ButtonHours3DestinatariAl, "ButtonHours3DestinatariAl");
			this.ButtonHours3DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonHours3DestinatariAl.ForeColor = System.Drawing.Color.Black;
			this.ButtonHours3DestinatariAl.Name = "ButtonHours3DestinatariAl";
			this.ButtonHours3DestinatariAl.UseVisualStyleBackColor = false;
			this.ButtonHours3DestinatariAl.Click += new System.EventHandler(this.ButtonHours3DestinatariAl_Click);
			//
			// label576
			//
			resources.ApplyResources(this.label576, "label576");
			this.label576.ForeColor = System.Drawing.Color.White;
			this.label576.Name = "label576";
			//
			// checkBoxHours3InviaMailAl
			//
			resources.ApplyResources(this.checkBoxHours3InviaMailAl, "checkBoxHours3InviaMailAl");
			this.checkBoxHours3InviaMailAl.Name = "checkBoxHours3InviaMailAl";
			this.checkBoxHours3InviaMailAl.UseVisualStyleBackColor = true;
			//
			// label591
			//
			resources.ApplyResources(this.label591, "label591");
			this.label591.ForeColor = System.Drawing.Color.White;
			this.label591.Name = "label591";
			//
			// label602
			//
			resources.ApplyResources(this.label602, "label602");
			this.label602.ForeColor = System.Drawing.Color.White;
			this.label602.Name = "label602";
			//
			// label603
			//
			resources.ApplyResources(this.label603, "label603");
			this.label603.ForeColor = System.Drawing.Color.White;
			this.label603.Name = "label603";
			//
			// checkBoxHours3EseguiComandoAl
			//
			resources.ApplyResources(this.checkBoxHours3EseguiComandoAl, "checkBoxHours3EseguiComandoAl");
			this.checkBoxHours3EseguiComandoAl.Name = "checkBoxHours3EseguiComandoAl";
			this.checkBoxHours3EseguiComandoAl.UseVisualStyleBackColor = true;
			this.checkBoxHours3EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours3EseguiComandoAl_CheckedChanged);
			//
			// checkBoxHours3InviaSmsAl
			//
			resources.ApplyResources(this.checkBoxHours3InviaSmsAl, "checkBoxHours3InviaSmsAl");
			this.checkBoxHours3InviaSmsAl.Name = "checkBoxHours3InviaSmsAl";
			this.checkBoxHours3InviaSmsAl.UseVisualStyleBackColor = true;
			//
			// label604
			//
			resources.ApplyResources(this.label604, "label604");
			this.label604.ForeColor = System.Drawing.Color.White;
			this.label604.Name = "label604";
			//
			// textBoxHours3TestoAl
			//
			resources.ApplyResources(this.textBoxHours3TestoAl, "textBoxHours3TestoAl");
			this.textBoxHours3TestoAl.Name = "textBoxHours3TestoAl";
			//
			// label605
			//
			resources.ApplyResources(this.label605, "label605");
			this.label605.ForeColor = System.Drawing.Color.White;
			this.label605.Name = "label605";
			//
			// label606
			//
			resources.ApplyResources(this.label606, "label606");
			this.label606.ForeColor = System.Drawing.Color.White;
			this.label606.Name = "label606";
			//
			// comboBoxHours3EnableAl
			//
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
			//
			// tabPage48
			//
			this.tabPage48.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage48.Controls.Add(this.groupBoxHours4Allarme);
			this.tabPage48.Controls.Add(this.label620);
			this.tabPage48.Controls.Add(this.comboBoxHours4EnableAl);
			resources.ApplyResources(this.tabPage48, "tabPage48");
			this.tabPage48.Name = "tabPage48";
			//
			// groupBoxHours4Allarme
			//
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
			//
			// groupBoxHours4Azioni
			//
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
			//
			// label577
			//
			resources.ApplyResources(this.label577, "label577");
			this.label577.ForeColor = System.Drawing.Color.White;
			this.label577.Name = "label577";
			//
			// label578
			//
			resources.ApplyResources(this.label578, "label578");
			this.label578.ForeColor = System.Drawing.Color.White;
			this.label578.Name = "label578";
			//
			// label612
			//
			resources.ApplyResources(this.label612, "label612");
			this.label612.ForeColor = System.Drawing.Color.White;
			this.label612.Name = "label612";
			//
			// label613
			//
			resources.ApplyResources(this.label613, "label613");
			this.label613.ForeColor = System.Drawing.Color.White;
			this.label613.Name = "label613";
			//
			// label852
			//
			resources.ApplyResources(this.label852, "label852");
			this.label852.ForeColor = System.Drawing.Color.White;
			this.label852.Name = "label852";
			//
			// label853
			//
			resources.ApplyResources(this.label853, "label853");
			this.label853.ForeColor = System.Drawing.Color.White;
			this.label853.Name = "label853";
			//
			// numericUpDownHours4TempoComando3Al
			//
			this.numericUpDownHours4TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours4TempoComando3Al, "numericUpDownHours4TempoComando3Al");
			this.numericUpDownHours4TempoComando3Al.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours4TempoComando3Al.Name = "numericUpDownHours4TempoComando3Al";
			//
			// comboBoxHours4Comando3Al
			//
			this.comboBoxHours4Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours4Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours4Comando3Al, "comboBoxHours4Comando3Al");
			this.comboBoxHours4Comando3Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours4Comando3Al.FormattingEnabled = true;
			this.comboBoxHours4Comando3Al.Name = "comboBoxHours4Comando3Al";
			this.comboBoxHours4Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours4Comando3Al_SelectedIndexChanged);
			//
			// numericUpDownHours4TempoComando2Al
			//
			this.numericUpDownHours4TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours4TempoComando2Al, "numericUpDownHours4TempoComando2Al");
			this.numericUpDownHours4TempoComando2Al.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours4TempoComando2Al.Name = "numericUpDownHours4TempoComando2Al";
			this.numericUpDownHours4TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			//
			// comboBoxHours4Comando2Al
			//
			this.comboBoxHours4Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours4Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours4Comando2Al, "comboBoxHours4Comando2Al");
			this.comboBoxHours4Comando2Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours4Comando2Al.FormattingEnabled = true;
			this.comboBoxHours4Comando2Al.Name = "comboBoxHours4Comando2Al";
			this.comboBoxHours4Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours4Comando2Al_SelectedIndexChanged);
			//
			// numericUpDownHours4TempoComandoAl
			//
			this.numericUpDownHours4TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours4TempoComandoAl, "numericUpDownHours4TempoComandoAl");
			this.numericUpDownHours4TempoComandoAl.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours4TempoComandoAl.Name = "numericUpDownHours4TempoComandoAl";
			this.numericUpDownHours4TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			//
			// comboBoxHours4ComandoAl
			//
			this.comboBoxHours4ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours4ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours4ComandoAl, "comboBoxHours4ComandoAl");
			this.comboBoxHours4ComandoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours4ComandoAl.FormattingEnabled = true;
			this.comboBoxHours4ComandoAl.Name = "comboBoxHours4ComandoAl";
			this.comboBoxHours4ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxHours4ComandoAl_SelectedIndexChanged);
			//
			// label854
			//
			resources.ApplyResources(this.label854, "label854");
			this.label854.ForeColor = System.Drawing.Color.White;
			this.label854.Name = "label854";
			//
			// label658
			//
			resources.ApplyResources(this.label658, "label658");
			this.label658.ForeColor = System.Drawing.Color.White;
			this.label658.Name = "label658";
			//
			// checkBoxResetHours4
			//
			resources.ApplyResources(this.checkBoxResetHours4, "checkBoxResetHours4");
			this.checkBoxResetHours4.Name = "checkBoxResetHours4";
			this.checkBoxResetHours4.UseVisualStyleBackColor = true;
			//
			// label607
			//
			resources.ApplyResources(this.label607, "label607");
			this.label607.ForeColor = System.Drawing.Color.White;
			this.label607.Name = "label607";
			//
			// comboBoxHours4LogicaAl
			//
			this.comboBoxHours4LogicaAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxHours4LogicaAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxHours4LogicaAl, "comboBoxHours4LogicaAl");
			this.comboBoxHours4LogicaAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxHours4LogicaAl.FormattingEnabled = true;
			this.comboBoxHours4LogicaAl.Items.AddRange(new object[] {
			resources.GetString("comboBoxHours4LogicaAl.Items"),
			resources.GetString("comboBoxHours4LogicaAl.Items1")});
			this.comboBoxHours4LogicaAl.Name = "comboBoxHours4LogicaAl";
			//
			// label608
			//
			resources.ApplyResources(this.label608, "label608");
			this.label608.ForeColor = System.Drawing.Color.White;
			this.label608.Name = "label608";
			//
			// numericUpDownHours4Soglia
			//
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
			//
			// label609
			//
			resources.ApplyResources(this.label609, "label609");
			this.label609.ForeColor = System.Drawing.Color.White;
			this.label609.Name = "label609";
			//
			// numericUpDownHours4InibAl
			//
			this.numericUpDownHours4InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownHours4InibAl, "numericUpDownHours4InibAl");
			this.numericUpDownHours4InibAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownHours4InibAl.Maximum = new decimal(new int[] {
			65535,
			0,
			0,
			0});
			this.numericUpDownHours4InibAl.Name = "numericUpDownHours4InibAl";
			//
			// label610
			//
			resources.ApplyResources(this.label610, "label610");
			this.label610.ForeColor = System.Drawing.Color.White;
			this.label610.Name = "label610";
			//
			// ButtonHours4DestinatariAl
			//
			this.ButtonHours4DestinatariAl.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ButtonHours4DestinatariAl, "ButtonHours4DestinatariAl");
			this.ButtonHours4DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonHours4DestinatariAl.ForeColor = System.Drawing.Color.Black;
			this.ButtonHours4DestinatariAl.Name = "ButtonHours4DestinatariAl";
			this.ButtonHours4DestinatariAl.UseVisualStyleBackColor = false;
			this.ButtonHours4DestinatariAl.Click += new System.EventHandler(this.ButtonHours4DestinatariAl_Click);
			//
			// label611
			//
			resources.ApplyResources(this.label611, "label611");
			this.label611.ForeColor = System.Drawing.Color.White;
			this.label611.Name = "label611";
			//
			// checkBoxHours4InviaMailAl
			//
			resources.ApplyResources(this.checkBoxHours4InviaMailAl, "checkBoxHours4InviaMailAl");
			this.checkBoxHours4InviaMailAl.Name = "checkBoxHours4InviaMailAl";
			this.checkBoxHours4InviaMailAl.UseVisualStyleBackColor = true;
			//
			// label614
			//
			resources.ApplyResources(this.label614, "label614");
			this.label614.ForeColor = System.Drawing.Color.White;
			this.label614.Name = "label614";
			//
			// label615
			//
			resources.ApplyResources(this.label615, "label615");
			this.label615.ForeColor = System.Drawing.Color.White;
			this.label615.Name = "label615";
			//
			// label617
			//
			resources.ApplyResources(this.label617, "label617");
			this.label617.ForeColor = System.Drawing.Color.White;
			this.label617.Name = "label617";
			//
			// checkBoxHours4EseguiComandoAl
			//
			resources.ApplyResources(this.checkBoxHours4EseguiComandoAl, "checkBoxHours4EseguiComandoAl");
			this.checkBoxHours4EseguiComandoAl.Name = "checkBoxHours4EseguiComandoAl";
			this.checkBoxHours4EseguiComandoAl.UseVisualStyleBackColor = true;
			this.checkBoxHours4EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxHours4EseguiComandoAl_CheckedChanged);
			//
			// checkBoxHours4InviaSmsAl
			//
			resources.ApplyResources(this.checkBoxHours4InviaSmsAl, "checkBoxHours4InviaSmsAl");
			this.checkBoxHours4InviaSmsAl.Name = "checkBoxHours4InviaSmsAl";
			this.checkBoxHours4InviaSmsAl.UseVisualStyleBackColor = true;
			//
			// label618
			//
			resources.ApplyResources(this.label618, "label618");
			this.label618.ForeColor = System.Drawing.Color.White;
			this.label618.Name = "label618";
			//
			// textBoxHours4TestoAl
			//
			resources.ApplyResources(this.textBoxHours4TestoAl, "textBoxHours4TestoAl");
			this.textBoxHours4TestoAl.Name = "textBoxHours4TestoAl";
			//
			// label619
			//
			resources.ApplyResources(this.label619, "label619");
			this.label619.ForeColor = System.Drawing.Color.White;
			this.label619.Name = "label619";
			//
			// label620
			//
			resources.ApplyResources(this.label620, "label620");
			this.label620.ForeColor = System.Drawing.Color.White;
			this.label620.Name = "label620";
			//
			// comboBoxHours4EnableAl
			//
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
			//
			// label4
			//
			resources.ApplyResources(this.label4, "label4");
			this.label4.ForeColor = System.Drawing.Color.White;
			this.label4.Name = "label4";
			//
			// tabPage53
			//
			this.tabPage53.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage53.Controls.Add(this.label1025);
			this.tabPage53.Controls.Add(this.comboBoxStatusCfg);
			this.tabPage53.Controls.Add(this.textBoxFast15);
			this.tabPage53.Controls.Add(this.textBoxFast14);
			this.tabPage53.Controls.Add(this.textBoxFast13);
			this.tabPage53.Controls.Add(this.textBoxFast12);
			this.tabPage53.Controls.Add(this.textBoxFast11);
			this.tabPage53.Controls.Add(this.textBoxFast10);
			this.tabPage53.Controls.Add(this.textBoxFast9);
			this.tabPage53.Controls.Add(this.textBoxFast8);
			this.tabPage53.Controls.Add(this.textBoxFast7);
			this.tabPage53.Controls.Add(this.textBoxFast6);
			this.tabPage53.Controls.Add(this.textBoxFast5);
			this.tabPage53.Controls.Add(this.textBoxFast4);
			this.tabPage53.Controls.Add(this.textBoxFast3);
			this.tabPage53.Controls.Add(this.textBoxFast2);
			this.tabPage53.Controls.Add(this.textBoxFast1);
			this.tabPage53.Controls.Add(this.textBoxFast0);
			this.tabPage53.Controls.Add(this.label105);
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
			//
			// label1025
			//
			resources.ApplyResources(this.label1025, "label1025");
			this.label1025.ForeColor = System.Drawing.Color.White;
			this.label1025.Name = "label1025";
			//
			// comboBoxStatusCfg
			//
			this.comboBoxStatusCfg.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxStatusCfg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxStatusCfg, "comboBoxStatusCfg");
			this.comboBoxStatusCfg.ForeColor = System.Drawing.Color.Black;
			this.comboBoxStatusCfg.FormattingEnabled = true;
			this.comboBoxStatusCfg.Items.AddRange(new object[] {
			resources.GetString("comboBoxStatusCfg.Items"),
			resources.GetString("comboBoxStatusCfg.Items1"),
			resources.GetString("comboBoxStatusCfg.Items2"),
			resources.GetString("comboBoxStatusCfg.Items3"),
			resources.GetString("comboBoxStatusCfg.Items4"),
			resources.GetString("comboBoxStatusCfg.Items5"),
			resources.GetString("comboBoxStatusCfg.Items6"),
			resources.GetString("comboBoxStatusCfg.Items7"),
			resources.GetString("comboBoxStatusCfg.Items8"),
			resources.GetString("comboBoxStatusCfg.Items9"),
			resources.GetString("comboBoxStatusCfg.Items10"),
			resources.GetString("comboBoxStatusCfg.Items11"),
			resources.GetString("comboBoxStatusCfg.Items12"),
			resources.GetString("comboBoxStatusCfg.Items13"),
			resources.GetString("comboBoxStatusCfg.Items14"),
			resources.GetString("comboBoxStatusCfg.Items15"),
			resources.GetString("comboBoxStatusCfg.Items16"),
			resources.GetString("comboBoxStatusCfg.Items17"),
			resources.GetString("comboBoxStatusCfg.Items18"),
			resources.GetString("comboBoxStatusCfg.Items19"),
			resources.GetString("comboBoxStatusCfg.Items20"),
			resources.GetString("comboBoxStatusCfg.Items21")});
			this.comboBoxStatusCfg.Name = "comboBoxStatusCfg";
			//
			// textBoxFast15
			//
			resources.ApplyResources(this.textBoxFast15, "textBoxFast15");
			this.textBoxFast15.Name = "textBoxFast15";
			this.textBoxFast15.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast14
			//
			resources.ApplyResources(this.textBoxFast14, "textBoxFast14");
			this.textBoxFast14.Name = "textBoxFast14";
			this.textBoxFast14.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast13
			//
			resources.ApplyResources(this.textBoxFast13, "textBoxFast13");
			this.textBoxFast13.Name = "textBoxFast13";
			this.textBoxFast13.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast12
			//
			resources.ApplyResources(this.textBoxFast12, "textBoxFast12");
			this.textBoxFast12.Name = "textBoxFast12";
			this.textBoxFast12.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast11
			//
			resources.ApplyResources(this.textBoxFast11, "textBoxFast11");
			this.textBoxFast11.Name = "textBoxFast11";
			this.textBoxFast11.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast10
			//
			resources.ApplyResources(this.textBoxFast10, "textBoxFast10");
			this.textBoxFast10.Name = "textBoxFast10";
			this.textBoxFast10.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast9
			//
			resources.ApplyResources(this.textBoxFast9, "textBoxFast9");
			this.textBoxFast9.Name = "textBoxFast9";
			this.textBoxFast9.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast8
			//
			resources.ApplyResources(this.textBoxFast8, "textBoxFast8");
			this.textBoxFast8.Name = "textBoxFast8";
			this.textBoxFast8.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast7
			//
			resources.ApplyResources(this.textBoxFast7, "textBoxFast7");
			this.textBoxFast7.Name = "textBoxFast7";
			this.textBoxFast7.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast6
			//
			resources.ApplyResources(this.textBoxFast6, "textBoxFast6");
			this.textBoxFast6.Name = "textBoxFast6";
			this.textBoxFast6.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast5
			//
			resources.ApplyResources(this.textBoxFast5, "textBoxFast5");
			this.textBoxFast5.Name = "textBoxFast5";
			this.textBoxFast5.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast4
			//
			resources.ApplyResources(this.textBoxFast4, "textBoxFast4");
			this.textBoxFast4.Name = "textBoxFast4";
			this.textBoxFast4.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast3
			//
			resources.ApplyResources(this.textBoxFast3, "textBoxFast3");
			this.textBoxFast3.Name = "textBoxFast3";
			this.textBoxFast3.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast2
			//
			resources.ApplyResources(this.textBoxFast2, "textBoxFast2");
			this.textBoxFast2.Name = "textBoxFast2";
			this.textBoxFast2.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast1
			//
			resources.ApplyResources(this.textBoxFast1, "textBoxFast1");
			this.textBoxFast1.Name = "textBoxFast1";
			this.textBoxFast1.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// textBoxFast0
			//
			resources.ApplyResources(this.textBoxFast0, "textBoxFast0");
			this.textBoxFast0.Name = "textBoxFast0";
			this.textBoxFast0.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.textBoxFast15_KeyPress);
			//
			// label105
			//
			resources.ApplyResources(this.label105, "label105");
			this.label105.ForeColor = System.Drawing.Color.White;
			this.label105.Name = "label105";
			//
			// label763
			//
			resources.ApplyResources(this.label763, "label763");
			this.label763.ForeColor = System.Drawing.Color.White;
			this.label763.Name = "label763";
			//
			// comboBoxAckSms
			//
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
			//
			// label765
			//
			resources.ApplyResources(this.label765, "label765");
			this.label765.ForeColor = System.Drawing.Color.White;
			this.label765.Name = "label765";
			//
			// label761
			//
			resources.ApplyResources(this.label761, "label761");
			this.label761.ForeColor = System.Drawing.Color.White;
			this.label761.Name = "label761";
			//
			// label760
			//
			resources.ApplyResources(this.label760, "label760");
			this.label760.ForeColor = System.Drawing.Color.White;
			this.label760.Name = "label760";
			//
			// label724
			//
			resources.ApplyResources(this.label724, "label724");
			this.label724.ForeColor = System.Drawing.Color.White;
			this.label724.Name = "label724";
			//
			// label725
			//
			resources.ApplyResources(this.label725, "label725");
			this.label725.ForeColor = System.Drawing.Color.White;
			this.label725.Name = "label725";
			//
			// label726
			//
			resources.ApplyResources(this.label726, "label726");
			this.label726.ForeColor = System.Drawing.Color.White;
			this.label726.Name = "label726";
			//
			// label727
			//
			resources.ApplyResources(this.label727, "label727");
			this.label727.ForeColor = System.Drawing.Color.White;
			this.label727.Name = "label727";
			//
			// label728
			//
			resources.ApplyResources(this.label728, "label728");
			this.label728.ForeColor = System.Drawing.Color.White;
			this.label728.Name = "label728";
			//
			// label729
			//
			resources.ApplyResources(this.label729, "label729");
			this.label729.ForeColor = System.Drawing.Color.White;
			this.label729.Name = "label729";
			//
			// label730
			//
			resources.ApplyResources(this.label730, "label730");
			this.label730.ForeColor = System.Drawing.Color.White;
			this.label730.Name = "label730";
			//
			// label731
			//
			resources.ApplyResources(this.label731, "label731");
			this.label731.ForeColor = System.Drawing.Color.White;
			this.label731.Name = "label731";
			//
			// label732
			//
			resources.ApplyResources(this.label732, "label732");
			this.label732.ForeColor = System.Drawing.Color.White;
			this.label732.Name = "label732";
			//
			// label733
			//
			resources.ApplyResources(this.label733, "label733");
			this.label733.ForeColor = System.Drawing.Color.White;
			this.label733.Name = "label733";
			//
			// label734
			//
			resources.ApplyResources(this.label734, "label734");
			this.label734.ForeColor = System.Drawing.Color.White;
			this.label734.Name = "label734";
			//
			// label735
			//
			resources.ApplyResources(this.label735, "label735");
			this.label735.ForeColor = System.Drawing.Color.White;
			this.label735.Name = "label735";
			//
			// label736
			//
			resources.ApplyResources(this.label736, "label736");
			this.label736.ForeColor = System.Drawing.Color.White;
			this.label736.Name = "label736";
			//
			// label737
			//
			resources.ApplyResources(this.label737, "label737");
			this.label737.ForeColor = System.Drawing.Color.White;
			this.label737.Name = "label737";
			//
			// label738
			//
			resources.ApplyResources(this.label738, "label738");
			this.label738.ForeColor = System.Drawing.Color.White;
			this.label738.Name = "label738";
			//
			// label739
			//
			resources.ApplyResources(this.label739, "label739");
			this.label739.ForeColor = System.Drawing.Color.White;
			this.label739.Name = "label739";
			//
			// NumUpDownTempoFastOut2
			//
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
			//
			// label740
			//
			resources.ApplyResources(this.label740, "label740");
			this.label740.ForeColor = System.Drawing.Color.White;
			this.label740.Name = "label740";
			//
			// NumUpDownTempoFastOut1
			//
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
			//
			// label742
			//
			resources.ApplyResources(this.label742, "label742");
			this.label742.ForeColor = System.Drawing.Color.White;
			this.label742.Name = "label742";
			//
			// ComboBoxFast12
			//
			this.ComboBoxFast12.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast12, "ComboBoxFast12");
			this.ComboBoxFast12.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast12.FormattingEnabled = true;
			this.ComboBoxFast12.Name = "ComboBoxFast12";
			//
			// ComboBoxFast15
			//
			this.ComboBoxFast15.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast15, "ComboBoxFast15");
			this.ComboBoxFast15.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast15.FormattingEnabled = true;
			this.ComboBoxFast15.Name = "ComboBoxFast15";
			//
			// ComboBoxFast14
			//
			this.ComboBoxFast14.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast14, "ComboBoxFast14");
			this.ComboBoxFast14.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast14.FormattingEnabled = true;
			this.ComboBoxFast14.Name = "ComboBoxFast14";
			//
			// ComboBoxFast13
			//
			this.ComboBoxFast13.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast13, "ComboBoxFast13");
			this.ComboBoxFast13.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast13.FormattingEnabled = true;
			this.ComboBoxFast13.Name = "ComboBoxFast13";
			//
			// ComboBoxFast8
			//
			this.ComboBoxFast8.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast8, "ComboBoxFast8");
			this.ComboBoxFast8.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast8.FormattingEnabled = true;
			this.ComboBoxFast8.Name = "ComboBoxFast8";
			//
			// ComboBoxFast11
			//
			this.ComboBoxFast11.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast11, "ComboBoxFast11");
			this.ComboBoxFast11.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast11.FormattingEnabled = true;
			this.ComboBoxFast11.Name = "ComboBoxFast11";
			//
			// ComboBoxFast10
			//
			this.ComboBoxFast10.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast10, "ComboBoxFast10");
			this.ComboBoxFast10.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast10.FormattingEnabled = true;
			this.ComboBoxFast10.Name = "ComboBoxFast10";
			//
			// ComboBoxFast9
			//
			this.ComboBoxFast9.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast9, "ComboBoxFast9");
			this.ComboBoxFast9.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast9.FormattingEnabled = true;
			this.ComboBoxFast9.Name = "ComboBoxFast9";
			//
			// ComboBoxFast4
			//
			this.ComboBoxFast4.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast4, "ComboBoxFast4");
			this.ComboBoxFast4.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast4.FormattingEnabled = true;
			this.ComboBoxFast4.Name = "ComboBoxFast4";
			//
			// ComboBoxFast7
			//
			this.ComboBoxFast7.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast7, "ComboBoxFast7");
			this.ComboBoxFast7.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast7.FormattingEnabled = true;
			this.ComboBoxFast7.Name = "ComboBoxFast7";
			//
			// ComboBoxFast6
			//
			this.ComboBoxFast6.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast6, "ComboBoxFast6");
			this.ComboBoxFast6.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast6.FormattingEnabled = true;
			this.ComboBoxFast6.Name = "ComboBoxFast6";
			//
			// ComboBoxFast5
			//
			this.ComboBoxFast5.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast5, "ComboBoxFast5");
			this.ComboBoxFast5.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast5.FormattingEnabled = true;
			this.ComboBoxFast5.Name = "ComboBoxFast5";
			//
			// label743
			//
			resources.ApplyResources(this.label743, "label743");
			this.label743.ForeColor = System.Drawing.Color.White;
			this.label743.Name = "label743";
			//
			// ComboBoxFast0
			//
			this.ComboBoxFast0.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast0, "ComboBoxFast0");
			this.ComboBoxFast0.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast0.FormattingEnabled = true;
			this.ComboBoxFast0.Name = "ComboBoxFast0";
			//
			// ComboBoxFast3
			//
			this.ComboBoxFast3.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast3, "ComboBoxFast3");
			this.ComboBoxFast3.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast3.FormattingEnabled = true;
			this.ComboBoxFast3.Name = "ComboBoxFast3";
			//
			// ComboBoxFast2
			//
			this.ComboBoxFast2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast2, "ComboBoxFast2");
			this.ComboBoxFast2.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast2.FormattingEnabled = true;
			this.ComboBoxFast2.Name = "ComboBoxFast2";
			//
			// ComboBoxFast1
			//
			this.ComboBoxFast1.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxFast1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxFast1, "ComboBoxFast1");
			this.ComboBoxFast1.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxFast1.FormattingEnabled = true;
			this.ComboBoxFast1.Name = "ComboBoxFast1";
			//
			// label665
			//
			resources.ApplyResources(this.label665, "label665");
			this.label665.ForeColor = System.Drawing.Color.White;
			this.label665.Name = "label665";
			//
			// tabPage54
			//
			this.tabPage54.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage54.Controls.Add(this.label649);
			this.tabPage54.Controls.Add(this.checkBoxRingLog);
			this.tabPage54.Controls.Add(this.label1024);
			this.tabPage54.Controls.Add(this.label954);
			this.tabPage54.Controls.Add(this.comboBoxRingAttivazione);
			this.tabPage54.Controls.Add(this.groupBoxRingAttivazione);
			this.tabPage54.Controls.Add(this.labelRingDurata1);
			this.tabPage54.Controls.Add(this.numericUpDownDurataAck);
			this.tabPage54.Controls.Add(this.labelRingDurata);
			this.tabPage54.Controls.Add(this.label764);
			this.tabPage54.Controls.Add(this.comboBoxAckRing);
			this.tabPage54.Controls.Add(this.label758);
			this.tabPage54.Controls.Add(this.comboBoxEnableRing);
			this.tabPage54.Controls.Add(this.groupBoxRingCommand);
		}
	}
}
