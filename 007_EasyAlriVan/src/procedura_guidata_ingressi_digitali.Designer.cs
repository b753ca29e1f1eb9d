using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO.Ports;
using System.Net.Sockets;
using System.Net.Mail;
using System.Collections.Generic;
using System.Net.NetworkInformation;
using System.Resources;
using System.Security.Cryptography;
using System.Text;
using System.Timers;
using System.Windows.Forms;
using System.Net.Security;
using System.Xml.Serialization;


namespace Easy_AlriVan
{
	public partial class procedura_guidata : System.Windows.Forms.Form {

		private void InitializeComponentPart10() {
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));

			this.Label559.ForeColor = System.Drawing.Color.White;
			this.Label559.Name = "Label559";
			resources.ApplyResources(this.Label558, "Label558");
			this.Label558.ForeColor = System.Drawing.Color.White;
			this.Label558.Name = "Label558";
			resources.ApplyResources(this.Label557, "Label557");
			this.Label557.ForeColor = System.Drawing.Color.White;
			this.Label557.Name = "Label557";
			resources.ApplyResources(this.Label556, "Label556");
			this.Label556.ForeColor = System.Drawing.Color.White;
			this.Label556.Name = "Label556";
			resources.ApplyResources(this.Label555, "Label555");
			this.Label555.ForeColor = System.Drawing.Color.White;
			this.Label555.Name = "Label555";
			resources.ApplyResources(this.label486, "label486");
			this.label486.ForeColor = System.Drawing.Color.White;
			this.label486.Name = "label486";
			this.ButtonAvanzata_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonAvanzata_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonAvanzata_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.libera;
			resources.ApplyResources(this.ButtonAvanzata_myalarm2, "ButtonAvanzata_myalarm2");
			this.ButtonAvanzata_myalarm2.Name = "ButtonAvanzata_myalarm2";
			this.ButtonAvanzata_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonAvanzata_myalarm2.Click += new System.EventHandler(this.ButtonAvanzata_myalarm2_Click);
			this.ButtonAntifurto_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonAntifurto_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.ButtonAntifurto_myalarm2, "ButtonAntifurto_myalarm2");
			this.ButtonAntifurto_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.furto_soon;
			this.ButtonAntifurto_myalarm2.Name = "ButtonAntifurto_myalarm2";
			this.ButtonAntifurto_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonAntifurto_myalarm2.Click += new System.EventHandler(this.ButtonAntifurto_myalarm2_Click);
			this.ButtonBlackout_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonBlackout_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonBlackout_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.blackout;
			resources.ApplyResources(this.ButtonBlackout_myalarm2, "ButtonBlackout_myalarm2");
			this.ButtonBlackout_myalarm2.Name = "ButtonBlackout_myalarm2";
			this.ButtonBlackout_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonBlackout_myalarm2.Click += new System.EventHandler(this.ButtonBlackout_myalarm2_Click);
			this.ButtonVending_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonVending_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.ButtonVending_myalarm2, "ButtonVending_myalarm2");
			this.ButtonVending_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.vmachine_soon;
			this.ButtonVending_myalarm2.Name = "ButtonVending_myalarm2";
			this.ButtonVending_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonVending_myalarm2.Click += new System.EventHandler(this.ButtonVending_myalarm2_Click);
			this.ButtonTimer_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonTimer_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonTimer_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.timer;
			resources.ApplyResources(this.ButtonTimer_myalarm2, "ButtonTimer_myalarm2");
			this.ButtonTimer_myalarm2.Name = "ButtonTimer_myalarm2";
			this.ButtonTimer_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonTimer_myalarm2.Click += new System.EventHandler(this.ButtonTimer_myalarm2_Click);
			this.ButtonSolare_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonSolare_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonSolare_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.pannello;
			resources.ApplyResources(this.ButtonSolare_myalarm2, "ButtonSolare_myalarm2");
			this.ButtonSolare_myalarm2.Name = "ButtonSolare_myalarm2";
			this.ButtonSolare_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonSolare_myalarm2.Click += new System.EventHandler(this.ButtonSolare_myalarm2_Click);
			this.ButtonCancelli_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonCancelli_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonCancelli_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.cancello;
			resources.ApplyResources(this.ButtonCancelli_myalarm2, "ButtonCancelli_myalarm2");
			this.ButtonCancelli_myalarm2.Name = "ButtonCancelli_myalarm2";
			this.ButtonCancelli_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonCancelli_myalarm2.Click += new System.EventHandler(this.ButtonCancelli_myalarm2_Click);
			this.tabPage38.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage38.Controls.Add(this.stopUpdate);
			this.tabPage38.Controls.Add(this.barUpdate);
			this.tabPage38.Controls.Add(this.lblFwCode);
			this.tabPage38.Controls.Add(this.txtFwCode);
			this.tabPage38.Controls.Add(this.label489);
			this.tabPage38.Controls.Add(this.label490);
			this.tabPage38.Controls.Add(this.txtFWVersion);
			this.tabPage38.Controls.Add(this.label492);
			this.tabPage38.Controls.Add(this.label493);
			this.tabPage38.Controls.Add(this.btnSendUpdateFw);
			this.tabPage38.Controls.Add(this.btnSelectFWUpdate);
			resources.ApplyResources(this.tabPage38, "tabPage38");
			this.tabPage38.Name = "tabPage38";
			this.stopUpdate.BackColor = System.Drawing.Color.LightSkyBlue;
			this.stopUpdate.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.stopUpdate, "stopUpdate");
			this.stopUpdate.Name = "stopUpdate";
			this.stopUpdate.UseVisualStyleBackColor = false;
			this.stopUpdate.Click += new System.EventHandler(this.stopUpdate_Click);
			this.barUpdate.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.barUpdate, "barUpdate");
			this.barUpdate.Name = "barUpdate";
			resources.ApplyResources(this.lblFwCode, "lblFwCode");
			this.lblFwCode.ForeColor = System.Drawing.Color.White;
			this.lblFwCode.Name = "lblFwCode";
			resources.ApplyResources(this.txtFwCode, "txtFwCode");
			this.txtFwCode.Name = "txtFwCode";
			this.txtFwCode.ReadOnly = true;
			resources.ApplyResources(this.label489, "label489");
			this.label489.ForeColor = System.Drawing.Color.White;
			this.label489.Name = "label489";
			resources.ApplyResources(this.label490, "label490");
			this.label490.ForeColor = System.Drawing.Color.White;
			this.label490.Name = "label490";
			resources.ApplyResources(this.txtFWVersion, "txtFWVersion");
			this.txtFWVersion.Name = "txtFWVersion";
			this.txtFWVersion.ReadOnly = true;
			resources.ApplyResources(this.label492, "label492");
			this.label492.ForeColor = System.Drawing.Color.White;
			this.label492.Name = "label492";
			resources.ApplyResources(this.label493, "label493");
			this.label493.ForeColor = System.Drawing.Color.White;
			this.label493.Name = "label493";
			this.btnSendUpdateFw.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.btnSendUpdateFw, "btnSendUpdateFw");
			this.btnSendUpdateFw.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnSendUpdateFw.Name = "btnSendUpdateFw";
			this.btnSendUpdateFw.UseVisualStyleBackColor = false;
			this.btnSendUpdateFw.Click += new System.EventHandler(this.btnSendUpdateFw_Click);
			this.btnSelectFWUpdate.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.btnSelectFWUpdate, "btnSelectFWUpdate");
			this.btnSelectFWUpdate.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnSelectFWUpdate.Name = "btnSelectFWUpdate";
			this.btnSelectFWUpdate.UseVisualStyleBackColor = false;
			this.btnSelectFWUpdate.Click += new System.EventHandler(this.btnSelectFWUpdate_Click);
			this.tabPage22.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage22.Controls.Add(this.tabControl2);
			this.tabPage22.Controls.Add(this.label52);
			resources.ApplyResources(this.tabPage22, "tabPage22");
			this.tabPage22.Name = "tabPage22";
			this.tabControl2.Controls.Add(this.tabPageDigIn1Al);
			this.tabControl2.Controls.Add(this.tabPageDigIn2Al);
			this.tabControl2.Controls.Add(this.tabPageDigIn3Al);
			this.tabControl2.Controls.Add(this.tabPageDigIn4Al);
			resources.ApplyResources(this.tabControl2, "tabControl2");
			this.tabControl2.Name = "tabControl2";
			this.tabControl2.SelectedIndex = 0;
			this.tabPageDigIn1Al.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPageDigIn1Al.Controls.Add(this.groupBoxDigIn1Allarme);
			this.tabPageDigIn1Al.Controls.Add(this.label218);
			this.tabPageDigIn1Al.Controls.Add(this.comboBoxDigIn1EnableAl);
			resources.ApplyResources(this.tabPageDigIn1Al, "tabPageDigIn1Al");
			this.tabPageDigIn1Al.Name = "tabPageDigIn1Al";
			this.groupBoxDigIn1Allarme.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn1Allarme.Controls.Add(this.groupBoxDigIn1Azioni);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label768);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label746);
			this.groupBoxDigIn1Allarme.Controls.Add(this.comboBoxDigIn1EnablRientro);
			this.groupBoxDigIn1Allarme.Controls.Add(this.groupBoxDigIn1Rientro);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label130);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label219);
			this.groupBoxDigIn1Allarme.Controls.Add(this.numericUpDownDigIn1FiltroAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.comboBoxDigIn1TipoAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label54);
			this.groupBoxDigIn1Allarme.Controls.Add(this.numericUpDownDigIn1InibAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label78);
			this.groupBoxDigIn1Allarme.Controls.Add(this.ButtonDigIn1DestinatariAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label133);
			this.groupBoxDigIn1Allarme.Controls.Add(this.checkBoxDigIn1InviaMailAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label138);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label205);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label206);
			this.groupBoxDigIn1Allarme.Controls.Add(this.checkBoxDigIn1EseguiComandoAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.checkBoxDigIn1InviaSmsAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label216);
			this.groupBoxDigIn1Allarme.Controls.Add(this.textBoxDigIn1TestoAl);
			this.groupBoxDigIn1Allarme.Controls.Add(this.label217);
			resources.ApplyResources(this.groupBoxDigIn1Allarme, "groupBoxDigIn1Allarme");
			this.groupBoxDigIn1Allarme.ForeColor = System.Drawing.Color.White;
			this.groupBoxDigIn1Allarme.Name = "groupBoxDigIn1Allarme";
			this.groupBoxDigIn1Allarme.TabStop = false;
			this.groupBoxDigIn1Azioni.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn1Azioni.Controls.Add(this.label204);
			this.groupBoxDigIn1Azioni.Controls.Add(this.label202);
			this.groupBoxDigIn1Azioni.Controls.Add(this.label186);
			this.groupBoxDigIn1Azioni.Controls.Add(this.label164);
			this.groupBoxDigIn1Azioni.Controls.Add(this.label150);
			this.groupBoxDigIn1Azioni.Controls.Add(this.label14);
			this.groupBoxDigIn1Azioni.Controls.Add(this.numericUpDownDigIn1TempoComando3Al);
			this.groupBoxDigIn1Azioni.Controls.Add(this.comboBoxDigIn1Comando3Al);
			this.groupBoxDigIn1Azioni.Controls.Add(this.numericUpDownDigIn1TempoComando2Al);
			this.groupBoxDigIn1Azioni.Controls.Add(this.comboBoxDigIn1Comando2Al);
			this.groupBoxDigIn1Azioni.Controls.Add(this.numericUpDownDigIn1TempoComandoAl);
			this.groupBoxDigIn1Azioni.Controls.Add(this.comboBoxDigIn1ComandoAl);
			this.groupBoxDigIn1Azioni.Controls.Add(this.label13);
			this.groupBoxDigIn1Azioni.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxDigIn1Azioni, "groupBoxDigIn1Azioni");
			this.groupBoxDigIn1Azioni.Name = "groupBoxDigIn1Azioni";
			this.groupBoxDigIn1Azioni.TabStop = false;
			resources.ApplyResources(this.label204, "label204");
			this.label204.ForeColor = System.Drawing.Color.White;
			this.label204.Name = "label204";
			resources.ApplyResources(this.label202, "label202");
			this.label202.ForeColor = System.Drawing.Color.White;
			this.label202.Name = "label202";
			resources.ApplyResources(this.label186, "label186");
			this.label186.ForeColor = System.Drawing.Color.White;
			this.label186.Name = "label186";
			resources.ApplyResources(this.label164, "label164");
			this.label164.ForeColor = System.Drawing.Color.White;
			this.label164.Name = "label164";
			resources.ApplyResources(this.label150, "label150");
			this.label150.ForeColor = System.Drawing.Color.White;
			this.label150.Name = "label150";
			resources.ApplyResources(this.label14, "label14");
			this.label14.ForeColor = System.Drawing.Color.White;
			this.label14.Name = "label14";
			this.numericUpDownDigIn1TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn1TempoComando3Al, "numericUpDownDigIn1TempoComando3Al");
			this.numericUpDownDigIn1TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn1TempoComando3Al.Name = "numericUpDownDigIn1TempoComando3Al";
			this.comboBoxDigIn1Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn1Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn1Comando3Al, "comboBoxDigIn1Comando3Al");
			this.comboBoxDigIn1Comando3Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn1Comando3Al.FormattingEnabled = true;
			this.comboBoxDigIn1Comando3Al.Name = "comboBoxDigIn1Comando3Al";
			this.comboBoxDigIn1Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1Comando3Al_SelectedIndexChanged);
			this.numericUpDownDigIn1TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn1TempoComando2Al, "numericUpDownDigIn1TempoComando2Al");
			this.numericUpDownDigIn1TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn1TempoComando2Al.Name = "numericUpDownDigIn1TempoComando2Al";
			this.numericUpDownDigIn1TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			this.comboBoxDigIn1Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn1Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn1Comando2Al, "comboBoxDigIn1Comando2Al");
			this.comboBoxDigIn1Comando2Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn1Comando2Al.FormattingEnabled = true;
			this.comboBoxDigIn1Comando2Al.Name = "comboBoxDigIn1Comando2Al";
			this.comboBoxDigIn1Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1Comando2Al_SelectedIndexChanged);
			this.numericUpDownDigIn1TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn1TempoComandoAl, "numericUpDownDigIn1TempoComandoAl");
			this.numericUpDownDigIn1TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn1TempoComandoAl.Name = "numericUpDownDigIn1TempoComandoAl";
			this.numericUpDownDigIn1TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			this.comboBoxDigIn1ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn1ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn1ComandoAl, "comboBoxDigIn1ComandoAl");
			this.comboBoxDigIn1ComandoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn1ComandoAl.FormattingEnabled = true;
			this.comboBoxDigIn1ComandoAl.Name = "comboBoxDigIn1ComandoAl";
			this.comboBoxDigIn1ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1ComandoAl_SelectedIndexChanged);
			resources.ApplyResources(this.label13, "label13");
			this.label13.ForeColor = System.Drawing.Color.White;
			this.label13.Name = "label13";
			resources.ApplyResources(this.label768, "label768");
			this.label768.ForeColor = System.Drawing.Color.White;
			this.label768.Name = "label768";
			resources.ApplyResources(this.label746, "label746");
			this.label746.ForeColor = System.Drawing.Color.White;
			this.label746.Name = "label746";
			this.comboBoxDigIn1EnablRientro.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn1EnablRientro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn1EnablRientro, "comboBoxDigIn1EnablRientro");
			this.comboBoxDigIn1EnablRientro.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn1EnablRientro.FormattingEnabled = true;
			this.comboBoxDigIn1EnablRientro.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn1EnablRientro.Items"),
            resources.GetString("comboBoxDigIn1EnablRientro.Items1")});
			this.comboBoxDigIn1EnablRientro.Name = "comboBoxDigIn1EnablRientro";
			this.comboBoxDigIn1EnablRientro.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1EnablRientro_SelectedIndexChanged);
			this.groupBoxDigIn1Rientro.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn1Rientro.Controls.Add(this.label744);
			this.groupBoxDigIn1Rientro.Controls.Add(this.textBoxDigIn1TestoRientro);
			this.groupBoxDigIn1Rientro.Controls.Add(this.label745);
			this.groupBoxDigIn1Rientro.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxDigIn1Rientro, "groupBoxDigIn1Rientro");
			this.groupBoxDigIn1Rientro.Name = "groupBoxDigIn1Rientro";
			this.groupBoxDigIn1Rientro.TabStop = false;
			resources.ApplyResources(this.label744, "label744");
			this.label744.ForeColor = System.Drawing.Color.White;
			this.label744.Name = "label744";
			resources.ApplyResources(this.textBoxDigIn1TestoRientro, "textBoxDigIn1TestoRientro");
			this.textBoxDigIn1TestoRientro.Name = "textBoxDigIn1TestoRientro";
			resources.ApplyResources(this.label745, "label745");
			this.label745.ForeColor = System.Drawing.Color.White;
			this.label745.Name = "label745";
			resources.ApplyResources(this.label130, "label130");
			this.label130.ForeColor = System.Drawing.Color.White;
			this.label130.Name = "label130";
			resources.ApplyResources(this.label219, "label219");
			this.label219.ForeColor = System.Drawing.Color.White;
			this.label219.Name = "label219";
			this.numericUpDownDigIn1FiltroAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownDigIn1FiltroAl.DecimalPlaces = 1;
			resources.ApplyResources(this.numericUpDownDigIn1FiltroAl, "numericUpDownDigIn1FiltroAl");
			this.numericUpDownDigIn1FiltroAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownDigIn1FiltroAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn1FiltroAl.Name = "numericUpDownDigIn1FiltroAl";
			this.comboBoxDigIn1TipoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn1TipoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn1TipoAl, "comboBoxDigIn1TipoAl");
			this.comboBoxDigIn1TipoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn1TipoAl.FormattingEnabled = true;
			this.comboBoxDigIn1TipoAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn1TipoAl.Items"),
            resources.GetString("comboBoxDigIn1TipoAl.Items1"),
            resources.GetString("comboBoxDigIn1TipoAl.Items2"),
            resources.GetString("comboBoxDigIn1TipoAl.Items3"),
            resources.GetString("comboBoxDigIn1TipoAl.Items4")});
			this.comboBoxDigIn1TipoAl.Name = "comboBoxDigIn1TipoAl";
			this.comboBoxDigIn1TipoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1TipoAl_SelectedIndexChanged);
			resources.ApplyResources(this.label54, "label54");
			this.label54.ForeColor = System.Drawing.Color.White;
			this.label54.Name = "label54";
			this.numericUpDownDigIn1InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn1InibAl, "numericUpDownDigIn1InibAl");
			this.numericUpDownDigIn1InibAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownDigIn1InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn1InibAl.Name = "numericUpDownDigIn1InibAl";
			resources.ApplyResources(this.label78, "label78");
			this.label78.ForeColor = System.Drawing.Color.White;
			this.label78.Name = "label78";
			this.ButtonDigIn1DestinatariAl.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ButtonDigIn1DestinatariAl, "ButtonDigIn1DestinatariAl");
			this.ButtonDigIn1DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDigIn1DestinatariAl.ForeColor = System.Drawing.Color.Black;
			this.ButtonDigIn1DestinatariAl.Name = "ButtonDigIn1DestinatariAl";
			this.ButtonDigIn1DestinatariAl.UseVisualStyleBackColor = false;
			this.ButtonDigIn1DestinatariAl.Click += new System.EventHandler(this.ButtonDigIn1DestinatariAl_Click);
			resources.ApplyResources(this.label133, "label133");
			this.label133.ForeColor = System.Drawing.Color.White;
			this.label133.Name = "label133";
			resources.ApplyResources(this.checkBoxDigIn1InviaMailAl, "checkBoxDigIn1InviaMailAl");
			this.checkBoxDigIn1InviaMailAl.Name = "checkBoxDigIn1InviaMailAl";
			this.checkBoxDigIn1InviaMailAl.UseVisualStyleBackColor = true;
			resources.ApplyResources(this.label138, "label138");
			this.label138.ForeColor = System.Drawing.Color.White;
			this.label138.Name = "label138";
			resources.ApplyResources(this.label205, "label205");
			this.label205.ForeColor = System.Drawing.Color.White;
			this.label205.Name = "label205";
			resources.ApplyResources(this.label206, "label206");
			this.label206.ForeColor = System.Drawing.Color.White;
			this.label206.Name = "label206";
			resources.ApplyResources(this.checkBoxDigIn1EseguiComandoAl, "checkBoxDigIn1EseguiComandoAl");
			this.checkBoxDigIn1EseguiComandoAl.Name = "checkBoxDigIn1EseguiComandoAl";
			this.checkBoxDigIn1EseguiComandoAl.UseVisualStyleBackColor = true;
			this.checkBoxDigIn1EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxDigIn1EseguiComandoAl_CheckedChanged);
			resources.ApplyResources(this.checkBoxDigIn1InviaSmsAl, "checkBoxDigIn1InviaSmsAl");
			this.checkBoxDigIn1InviaSmsAl.Name = "checkBoxDigIn1InviaSmsAl";
			this.checkBoxDigIn1InviaSmsAl.UseVisualStyleBackColor = true;
			resources.ApplyResources(this.label216, "label216");
			this.label216.ForeColor = System.Drawing.Color.White;
			this.label216.Name = "label216";
			resources.ApplyResources(this.textBoxDigIn1TestoAl, "textBoxDigIn1TestoAl");
			this.textBoxDigIn1TestoAl.Name = "textBoxDigIn1TestoAl";
			resources.ApplyResources(this.label217, "label217");
			this.label217.ForeColor = System.Drawing.Color.White;
			this.label217.Name = "label217";
			resources.ApplyResources(this.label218, "label218");
			this.label218.ForeColor = System.Drawing.Color.White;
			this.label218.Name = "label218";
			this.comboBoxDigIn1EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn1EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn1EnableAl, "comboBoxDigIn1EnableAl");
			this.comboBoxDigIn1EnableAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn1EnableAl.FormattingEnabled = true;
			this.comboBoxDigIn1EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn1EnableAl.Items"),
            resources.GetString("comboBoxDigIn1EnableAl.Items1")});
			this.comboBoxDigIn1EnableAl.Name = "comboBoxDigIn1EnableAl";
			this.comboBoxDigIn1EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1EnableAl_SelectedIndexChanged);
			this.tabPageDigIn2Al.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPageDigIn2Al.Controls.Add(this.groupBoxDigIn2Allarme);
			this.tabPageDigIn2Al.Controls.Add(this.label233);
			this.tabPageDigIn2Al.Controls.Add(this.comboBoxDigIn2EnableAl);
			resources.ApplyResources(this.tabPageDigIn2Al, "tabPageDigIn2Al");
			this.tabPageDigIn2Al.Name = "tabPageDigIn2Al";
			this.groupBoxDigIn2Allarme.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn2Allarme.Controls.Add(this.groupBoxDigIn2Azioni);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label748);
			this.groupBoxDigIn2Allarme.Controls.Add(this.comboBoxDigIn2EnablRientro);
			this.groupBoxDigIn2Allarme.Controls.Add(this.groupBoxDigIn2Rientro);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label221);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label222);
			this.groupBoxDigIn2Allarme.Controls.Add(this.numericUpDownDigIn2FiltroAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.comboBoxDigIn2TipoAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label223);
			this.groupBoxDigIn2Allarme.Controls.Add(this.numericUpDownDigIn2InibAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label224);
			this.groupBoxDigIn2Allarme.Controls.Add(this.ButtonDigIn2DestinatariAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label225);
			this.groupBoxDigIn2Allarme.Controls.Add(this.checkBoxDigIn2InviaMailAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label228);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label229);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label230);
			this.groupBoxDigIn2Allarme.Controls.Add(this.checkBoxDigIn2EseguiComandoAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.checkBoxDigIn2InviaSmsAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label231);
			this.groupBoxDigIn2Allarme.Controls.Add(this.textBoxDigIn2TestoAl);
			this.groupBoxDigIn2Allarme.Controls.Add(this.label232);
			resources.ApplyResources(this.groupBoxDigIn2Allarme, "groupBoxDigIn2Allarme");
			this.groupBoxDigIn2Allarme.ForeColor = System.Drawing.Color.White;
			this.groupBoxDigIn2Allarme.Name = "groupBoxDigIn2Allarme";
			this.groupBoxDigIn2Allarme.TabStop = false;
			this.groupBoxDigIn2Azioni.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn2Azioni.Controls.Add(this.label207);
			this.groupBoxDigIn2Azioni.Controls.Add(this.label208);
			this.groupBoxDigIn2Azioni.Controls.Add(this.numericUpDownDigIn2TempoComando2Al);
			this.groupBoxDigIn2Azioni.Controls.Add(this.label209);
			this.groupBoxDigIn2Azioni.Controls.Add(this.comboBoxDigIn2Comando2Al);
			this.groupBoxDigIn2Azioni.Controls.Add(this.label485);
			this.groupBoxDigIn2Azioni.Controls.Add(this.label499);
			this.groupBoxDigIn2Azioni.Controls.Add(this.label501);
			this.groupBoxDigIn2Azioni.Controls.Add(this.numericUpDownDigIn2TempoComando3Al);
			this.groupBoxDigIn2Azioni.Controls.Add(this.comboBoxDigIn2Comando3Al);
			this.groupBoxDigIn2Azioni.Controls.Add(this.label510);
			this.groupBoxDigIn2Azioni.Controls.Add(this.comboBoxDigIn2ComandoAl);
			this.groupBoxDigIn2Azioni.Controls.Add(this.numericUpDownDigIn2TempoComandoAl);
			this.groupBoxDigIn2Azioni.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxDigIn2Azioni, "groupBoxDigIn2Azioni");
			this.groupBoxDigIn2Azioni.Name = "groupBoxDigIn2Azioni";
			this.groupBoxDigIn2Azioni.TabStop = false;
			resources.ApplyResources(this.label207, "label207");
			this.label207.ForeColor = System.Drawing.Color.White;
			this.label207.Name = "label207";
			resources.ApplyResources(this.label208, "label208");
			this.label208.ForeColor = System.Drawing.Color.White;
			this.label208.Name = "label208";
			this.numericUpDownDigIn2TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn2TempoComando2Al, "numericUpDownDigIn2TempoComando2Al");
			this.numericUpDownDigIn2TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn2TempoComando2Al.Name = "numericUpDownDigIn2TempoComando2Al";
			this.numericUpDownDigIn2TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			resources.ApplyResources(this.label209, "label209");
			this.label209.ForeColor = System.Drawing.Color.White;
			this.label209.Name = "label209";
			this.comboBoxDigIn2Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn2Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn2Comando2Al, "comboBoxDigIn2Comando2Al");
			this.comboBoxDigIn2Comando2Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn2Comando2Al.FormattingEnabled = true;
			this.comboBoxDigIn2Comando2Al.Name = "comboBoxDigIn2Comando2Al";
			this.comboBoxDigIn2Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2Comando2Al_SelectedIndexChanged);
			resources.ApplyResources(this.label485, "label485");
			this.label485.ForeColor = System.Drawing.Color.White;
			this.label485.Name = "label485";
			resources.ApplyResources(this.label499, "label499");
			this.label499.ForeColor = System.Drawing.Color.White;
			this.label499.Name = "label499";
			resources.ApplyResources(this.label501, "label501");
			this.label501.ForeColor = System.Drawing.Color.White;
			this.label501.Name = "label501";
			this.numericUpDownDigIn2TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn2TempoComando3Al, "numericUpDownDigIn2TempoComando3Al");
			this.numericUpDownDigIn2TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn2TempoComando3Al.Name = "numericUpDownDigIn2TempoComando3Al";
			this.comboBoxDigIn2Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn2Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn2Comando3Al, "comboBoxDigIn2Comando3Al");
			this.comboBoxDigIn2Comando3Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn2Comando3Al.FormattingEnabled = true;
			this.comboBoxDigIn2Comando3Al.Name = "comboBoxDigIn2Comando3Al";
			this.comboBoxDigIn2Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2Comando3Al_SelectedIndexChanged);
			resources.ApplyResources(this.label510, "label510");
			this.label510.ForeColor = System.Drawing.Color.White;
			this.label510.Name = "label510";
			this.comboBoxDigIn2ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn2ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn2ComandoAl, "comboBoxDigIn2ComandoAl");
			this.comboBoxDigIn2ComandoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn2ComandoAl.FormattingEnabled = true;
			this.comboBoxDigIn2ComandoAl.Name = "comboBoxDigIn2ComandoAl";
			this.comboBoxDigIn2ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2ComandoAl_SelectedIndexChanged);
			this.numericUpDownDigIn2TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn2TempoComandoAl, "numericUpDownDigIn2TempoComandoAl");
			this.numericUpDownDigIn2TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn2TempoComandoAl.Name = "numericUpDownDigIn2TempoComandoAl";
			this.numericUpDownDigIn2TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			resources.ApplyResources(this.label748, "label748");
			this.label748.ForeColor = System.Drawing.Color.White;
			this.label748.Name = "label748";
			this.comboBoxDigIn2EnablRientro.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn2EnablRientro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn2EnablRientro, "comboBoxDigIn2EnablRientro");
			this.comboBoxDigIn2EnablRientro.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn2EnablRientro.FormattingEnabled = true;
			this.comboBoxDigIn2EnablRientro.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn2EnablRientro.Items"),
            resources.GetString("comboBoxDigIn2EnablRientro.Items1")});
			this.comboBoxDigIn2EnablRientro.Name = "comboBoxDigIn2EnablRientro";
			this.comboBoxDigIn2EnablRientro.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2EnablRientro_SelectedIndexChanged);
			this.groupBoxDigIn2Rientro.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn2Rientro.Controls.Add(this.label749);
			this.groupBoxDigIn2Rientro.Controls.Add(this.textBoxDigIn2TestoRientro);
			this.groupBoxDigIn2Rientro.Controls.Add(this.label750);
			this.groupBoxDigIn2Rientro.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxDigIn2Rientro, "groupBoxDigIn2Rientro");
			this.groupBoxDigIn2Rientro.Name = "groupBoxDigIn2Rientro";
			this.groupBoxDigIn2Rientro.TabStop = false;
			resources.ApplyResources(this.label749, "label749");
			this.label749.ForeColor = System.Drawing.Color.White;
			this.label749.Name = "label749";
			resources.ApplyResources(this.textBoxDigIn2TestoRientro, "textBoxDigIn2TestoRientro");
			this.textBoxDigIn2TestoRientro.Name = "textBoxDigIn2TestoRientro";
			resources.ApplyResources(this.label750, "label750");
			this.label750.ForeColor = System.Drawing.Color.White;
			this.label750.Name = "label750";
			resources.ApplyResources(this.label221, "label221");
			this.label221.ForeColor = System.Drawing.Color.White;
			this.label221.Name = "label221";
			resources.ApplyResources(this.label222, "label222");
			this.label222.ForeColor = System.Drawing.Color.White;
			this.label222.Name = "label222";
			this.numericUpDownDigIn2FiltroAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownDigIn2FiltroAl.DecimalPlaces = 1;
			resources.ApplyResources(this.numericUpDownDigIn2FiltroAl, "numericUpDownDigIn2FiltroAl");
			this.numericUpDownDigIn2FiltroAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownDigIn2FiltroAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn2FiltroAl.Name = "numericUpDownDigIn2FiltroAl";
			this.comboBoxDigIn2TipoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn2TipoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn2TipoAl, "comboBoxDigIn2TipoAl");
			this.comboBoxDigIn2TipoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn2TipoAl.FormattingEnabled = true;
			this.comboBoxDigIn2TipoAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn2TipoAl.Items"),
            resources.GetString("comboBoxDigIn2TipoAl.Items1"),
            resources.GetString("comboBoxDigIn2TipoAl.Items2"),
            resources.GetString("comboBoxDigIn2TipoAl.Items3"),
            resources.GetString("comboBoxDigIn2TipoAl.Items4")});
			this.comboBoxDigIn2TipoAl.Name = "comboBoxDigIn2TipoAl";
			this.comboBoxDigIn2TipoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2TipoAl_SelectedIndexChanged);
			resources.ApplyResources(this.label223, "label223");
			this.label223.ForeColor = System.Drawing.Color.White;
			this.label223.Name = "label223";
			this.numericUpDownDigIn2InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn2InibAl, "numericUpDownDigIn2InibAl");
			this.numericUpDownDigIn2InibAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownDigIn2InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn2InibAl.Name = "numericUpDownDigIn2InibAl";
			resources.ApplyResources(this.label224, "label224");
			this.label224.ForeColor = System.Drawing.Color.White;
			this.label224.Name = "label224";
			this.ButtonDigIn2DestinatariAl.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ButtonDigIn2DestinatariAl, "ButtonDigIn2DestinatariAl");
			this.ButtonDigIn2DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDigIn2DestinatariAl.ForeColor = System.Drawing.Color.Black;
			this.ButtonDigIn2DestinatariAl.Name = "ButtonDigIn2DestinatariAl";
			this.ButtonDigIn2DestinatariAl.UseVisualStyleBackColor = false;
			this.ButtonDigIn2DestinatariAl.Click += new System.EventHandler(this.ButtonDigIn2DestinatariAl_Click);
			resources.ApplyResources(this.label225, "label225");
			this.label225.ForeColor = System.Drawing.Color.White;
			this.label225.Name = "label225";
			resources.ApplyResources(this.checkBoxDigIn2InviaMailAl, "checkBoxDigIn2InviaMailAl");
			this.checkBoxDigIn2InviaMailAl.Name = "checkBoxDigIn2InviaMailAl";
			this.checkBoxDigIn2InviaMailAl.UseVisualStyleBackColor = true;
			resources.ApplyResources(this.label228, "label228");
			this.label228.ForeColor = System.Drawing.Color.White;
			this.label228.Name = "label228";
			resources.ApplyResources(this.label229, "label229");
			this.label229.ForeColor = System.Drawing.Color.White;
			this.label229.Name = "label229";
			resources.ApplyResources(this.label230, "label230");
			this.label230.ForeColor = System.Drawing.Color.White;
			this.label230.Name = "label230";
			resources.ApplyResources(this.checkBoxDigIn2EseguiComandoAl, "checkBoxDigIn2EseguiComandoAl");
			this.checkBoxDigIn2EseguiComandoAl.Name = "checkBoxDigIn2EseguiComandoAl";
			this.checkBoxDigIn2EseguiComandoAl.UseVisualStyleBackColor = true;
			this.checkBoxDigIn2EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxDigIn2EseguiComandoAl_CheckedChanged);
			resources.ApplyResources(this.checkBoxDigIn2InviaSmsAl, "checkBoxDigIn2InviaSmsAl");
			this.checkBoxDigIn2InviaSmsAl.Name = "checkBoxDigIn2InviaSmsAl";
			this.checkBoxDigIn2InviaSmsAl.UseVisualStyleBackColor = true;
			resources.ApplyResources(this.label231, "label231");
			this.label231.ForeColor = System.Drawing.Color.White;
			this.label231.Name = "label231";
			resources.ApplyResources(this.textBoxDigIn2TestoAl, "textBoxDigIn2TestoAl");
			this.textBoxDigIn2TestoAl.Name = "textBoxDigIn2TestoAl";
			resources.ApplyResources(this.label232, "label232");
			this.label232.ForeColor = System.Drawing.Color.White;
			this.label232.Name = "label232";
			resources.ApplyResources(this.label233, "label233");
			this.label233.ForeColor = System.Drawing.Color.White;
			this.label233.Name = "label233";
			this.comboBoxDigIn2EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn2EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn2EnableAl, "comboBoxDigIn2EnableAl");
			this.comboBoxDigIn2EnableAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn2EnableAl.FormattingEnabled = true;
			this.comboBoxDigIn2EnableAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn2EnableAl.Items"),
            resources.GetString("comboBoxDigIn2EnableAl.Items1")});
			this.comboBoxDigIn2EnableAl.Name = "comboBoxDigIn2EnableAl";
			this.comboBoxDigIn2EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2EnableAl_SelectedIndexChanged);
			this.tabPageDigIn3Al.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPageDigIn3Al.Controls.Add(this.groupBoxDigIn3Allarme);
			this.tabPageDigIn3Al.Controls.Add(this.label263);
			this.tabPageDigIn3Al.Controls.Add(this.comboBoxDigIn3EnableAl);
			resources.ApplyResources(this.tabPageDigIn3Al, "tabPageDigIn3Al");
			this.tabPageDigIn3Al.Name = "tabPageDigIn3Al";
			this.groupBoxDigIn3Allarme.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn3Allarme.Controls.Add(this.groupBoxDigIn3Azioni);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label751);
			this.groupBoxDigIn3Allarme.Controls.Add(this.comboBoxDigIn3EnablRientro);
			this.groupBoxDigIn3Allarme.Controls.Add(this.groupBoxDigIn3Rientro);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label248);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label249);
			this.groupBoxDigIn3Allarme.Controls.Add(this.numericUpDownDigIn3FiltroAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.comboBoxDigIn3TipoAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label250);
			this.groupBoxDigIn3Allarme.Controls.Add(this.numericUpDownDigIn3InibAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label251);
			this.groupBoxDigIn3Allarme.Controls.Add(this.ButtonDigIn3DestinatariAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label252);
			this.groupBoxDigIn3Allarme.Controls.Add(this.checkBoxDigIn3InviaMailAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label258);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label259);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label260);
			this.groupBoxDigIn3Allarme.Controls.Add(this.checkBoxDigIn3EseguiComandoAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.checkBoxDigIn3InviaSmsAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label261);
			this.groupBoxDigIn3Allarme.Controls.Add(this.textBoxDigIn3TestoAl);
			this.groupBoxDigIn3Allarme.Controls.Add(this.label262);
			resources.ApplyResources(this.groupBoxDigIn3Allarme, "groupBoxDigIn3Allarme");
			this.groupBoxDigIn3Allarme.ForeColor = System.Drawing.Color.White;
			this.groupBoxDigIn3Allarme.Name = "groupBoxDigIn3Allarme";
			this.groupBoxDigIn3Allarme.TabStop = false;
			this.groupBoxDigIn3Azioni.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn3Azioni.Controls.Add(this.label226);
			this.groupBoxDigIn3Azioni.Controls.Add(this.comboBoxDigIn3Comando2Al);
			this.groupBoxDigIn3Azioni.Controls.Add(this.numericUpDownDigIn3TempoComando2Al);
			this.groupBoxDigIn3Azioni.Controls.Add(this.label227);
			this.groupBoxDigIn3Azioni.Controls.Add(this.label255);
			this.groupBoxDigIn3Azioni.Controls.Add(this.label257);
			this.groupBoxDigIn3Azioni.Controls.Add(this.label634);
			this.groupBoxDigIn3Azioni.Controls.Add(this.label635);
			this.groupBoxDigIn3Azioni.Controls.Add(this.numericUpDownDigIn3TempoComando3Al);
			this.groupBoxDigIn3Azioni.Controls.Add(this.comboBoxDigIn3Comando3Al);
			this.groupBoxDigIn3Azioni.Controls.Add(this.label636);
			this.groupBoxDigIn3Azioni.Controls.Add(this.numericUpDownDigIn3TempoComandoAl);
			this.groupBoxDigIn3Azioni.Controls.Add(this.comboBoxDigIn3ComandoAl);
			this.groupBoxDigIn3Azioni.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxDigIn3Azioni, "groupBoxDigIn3Azioni");
			this.groupBoxDigIn3Azioni.Name = "groupBoxDigIn3Azioni";
			this.groupBoxDigIn3Azioni.TabStop = false;
			resources.ApplyResources(this.label226, "label226");
			this.label226.ForeColor = System.Drawing.Color.White;
			this.label226.Name = "label226";
			this.comboBoxDigIn3Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn3Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn3Comando2Al, "comboBoxDigIn3Comando2Al");
			this.comboBoxDigIn3Comando2Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn3Comando2Al.FormattingEnabled = true;
			this.comboBoxDigIn3Comando2Al.Name = "comboBoxDigIn3Comando2Al";
			this.comboBoxDigIn3Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3Comando2Al_SelectedIndexChanged);
			this.numericUpDownDigIn3TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn3TempoComando2Al, "numericUpDownDigIn3TempoComando2Al");
			this.numericUpDownDigIn3TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn3TempoComando2Al.Name = "numericUpDownDigIn3TempoComando2Al";
			this.numericUpDownDigIn3TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			resources.ApplyResources(this.label227, "label227");
			this.label227.ForeColor = System.Drawing.Color.White;
			this.label227.Name = "label227";
			resources.ApplyResources(this.label255, "label255");
			this.label255.ForeColor = System.Drawing.Color.White;
			this.label255.Name = "label255";
			resources.ApplyResources(this.label257, "label257");
			this.label257.ForeColor = System.Drawing.Color.White;
			this.label257.Name = "label257";
			resources.ApplyResources(this.label634, "label634");
			this.label634.ForeColor = System.Drawing.Color.White;
			this.label634.Name = "label634";
			resources.ApplyResources(this.label635, "label635");
			this.label635.ForeColor = System.Drawing.Color.White;
			this.label635.Name = "label635";
			this.numericUpDownDigIn3TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn3TempoComando3Al, "numericUpDownDigIn3TempoComando3Al");
			this.numericUpDownDigIn3TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn3TempoComando3Al.Name = "numericUpDownDigIn3TempoComando3Al";
			this.comboBoxDigIn3Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn3Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn3Comando3Al, "comboBoxDigIn3Comando3Al");
			this.comboBoxDigIn3Comando3Al.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn3Comando3Al.FormattingEnabled = true;
			this.comboBoxDigIn3Comando3Al.Name = "comboBoxDigIn3Comando3Al";
			this.comboBoxDigIn3Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3Comando3Al_SelectedIndexChanged);
			resources.ApplyResources(this.label636, "label636");
			this.label636.ForeColor = System.Drawing.Color.White;
			this.label636.Name = "label636";
			this.numericUpDownDigIn3TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn3TempoComandoAl, "numericUpDownDigIn3TempoComandoAl");
			this.numericUpDownDigIn3TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn3TempoComandoAl.Name = "numericUpDownDigIn3TempoComandoAl";
			this.numericUpDownDigIn3TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			this.comboBoxDigIn3ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn3ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn3ComandoAl, "comboBoxDigIn3ComandoAl");
			this.comboBoxDigIn3ComandoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn3ComandoAl.FormattingEnabled = true;
			this.comboBoxDigIn3ComandoAl.Name = "comboBoxDigIn3ComandoAl";
			this.comboBoxDigIn3ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3ComandoAl_SelectedIndexChanged);
			resources.ApplyResources(this.label751, "label751");
			this.label751.ForeColor = System.Drawing.Color.White;
			this.label751.Name = "label751";
			this.comboBoxDigIn3EnablRientro.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn3EnablRientro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn3EnablRientro, "comboBoxDigIn3EnablRientro");
			this.comboBoxDigIn3EnablRientro.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn3EnablRientro.FormattingEnabled = true;
			this.comboBoxDigIn3EnablRientro.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn3EnablRientro.Items"),
            resources.GetString("comboBoxDigIn3EnablRientro.Items1")});
			this.comboBoxDigIn3EnablRientro.Name = "comboBoxDigIn3EnablRientro";
			this.comboBoxDigIn3EnablRientro.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3EnablRientro_SelectedIndexChanged);
			this.groupBoxDigIn3Rientro.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxDigIn3Rientro.Controls.Add(this.label752);
			this.groupBoxDigIn3Rientro.Controls.Add(this.textBoxDigIn3TestoRientro);
			this.groupBoxDigIn3Rientro.Controls.Add(this.label753);
			this.groupBoxDigIn3Rientro.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxDigIn3Rientro, "groupBoxDigIn3Rientro");
			this.groupBoxDigIn3Rientro.Name = "groupBoxDigIn3Rientro";
			this.groupBoxDigIn3Rientro.TabStop = false;
			resources.ApplyResources(this.label752, "label752");
			this.label752.ForeColor = System.Drawing.Color.White;
			this.label752.Name = "label752";
			resources.ApplyResources(this.textBoxDigIn3TestoRientro, "textBoxDigIn3TestoRientro");
			this.textBoxDigIn3TestoRientro.Name = "textBoxDigIn3TestoRientro";
			resources.ApplyResources(this.label753, "label753");
			this.label753.ForeColor = System.Drawing.Color.White;
			this.label753.Name = "label753";
			resources.ApplyResources(this.label248, "label248");
			this.label248.ForeColor = System.Drawing.Color.White;
			this.label248.Name = "label248";
			resources.ApplyResources(this.label249, "label249");
			this.label249.ForeColor = System.Drawing.Color.White;
			this.label249.Name = "label249";
			this.numericUpDownDigIn3FiltroAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownDigIn3FiltroAl.DecimalPlaces = 1;
			resources.ApplyResources(this.numericUpDownDigIn3FiltroAl, "numericUpDownDigIn3FiltroAl");
			this.numericUpDownDigIn3FiltroAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownDigIn3FiltroAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn3FiltroAl.Name = "numericUpDownDigIn3FiltroAl";
			this.comboBoxDigIn3TipoAl.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxDigIn3TipoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxDigIn3TipoAl, "comboBoxDigIn3TipoAl");
			this.comboBoxDigIn3TipoAl.ForeColor = System.Drawing.Color.Black;
			this.comboBoxDigIn3TipoAl.FormattingEnabled = true;
			this.comboBoxDigIn3TipoAl.Items.AddRange(new object[] {
            resources.GetString("comboBoxDigIn3TipoAl.Items"),
            resources.GetString("comboBoxDigIn3TipoAl.Items1"),
            resources.GetString("comboBoxDigIn3TipoAl.Items2"),
            resources.GetString("comboBoxDigIn3TipoAl.Items3"),
            resources.GetString("comboBoxDigIn3TipoAl.Items4")});
			this.comboBoxDigIn3TipoAl.Name = "comboBoxDigIn3TipoAl";
			this.comboBoxDigIn3TipoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3TipoAl_SelectedIndexChanged);
			resources.ApplyResources(this.label250, "label250");
			this.label250.ForeColor = System.Drawing.Color.White;
			this.label250.Name = "label250";
			this.numericUpDownDigIn3InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDigIn3InibAl, "numericUpDownDigIn3InibAl");
			this.numericUpDownDigIn3InibAl.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownDigIn3InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownDigIn3InibAl.Name = "numericUpDownDigIn3InibAl";
			resources.ApplyResources(this.label251, "label251");
			this.label251.ForeColor = System.Drawing.Color.White;
			this.label251.Name = "label251";
			this.ButtonDigIn3DestinatariAl.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ButtonDigIn3DestinatariAl, "ButtonDigIn3DestinatariAl");
			this.ButtonDigIn3DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDigIn3DestinatariAl.ForeColor = System.Drawing.Color.Black;
			this.ButtonDigIn3DestinatariAl.Name = "ButtonDigIn3DestinatariAl";
			this.ButtonDigIn3DestinatariAl.UseVisualStyleBackColor = false;
			this.ButtonDigIn3DestinatariAl.Click += new System.EventHandler(this.ButtonDigIn3DestinatariAl_Click);
			resources.ApplyResources(this.label252, "label252");
			this.label252.ForeColor = System.Drawing.Color.White;
			this.label252.Name = "label252";
			resources.ApplyResources(this.checkBoxDigIn3InviaMailAl, "checkBoxDigIn3InviaMailAl");
			this.checkBoxDigIn3InviaMailAl.Name = "checkBoxDigIn3InviaMailAl";
			this.checkBoxDigIn3InviaMailAl.UseVisualStyleBackColor = true;
			resources.ApplyResources(this.label258, "label258");
			this.label258.ForeColor = System.Drawing.Color.White;
			this.label258.Name = "label258";
			resources.ApplyResources(this.label259, "label259");
			this.label259.ForeColor = System.Drawing.Color.White;
			this.label259.Name = "label259";
			resources.ApplyResources(this.label260, "label260");
			this.label260.ForeColor = System.Drawing.Color.White;
			this.label260.Name = "label260";
			resources.ApplyResources(this.checkBoxDigIn3EseguiComandoAl, "checkBoxDigIn3EseguiComandoAl");
			this.checkBoxDigIn3EseguiComandoAl.Name = "checkBoxDigIn3EseguiComandoAl";
			this.checkBoxDigIn3EseguiComandoAl.UseVisualStyleBackColor = true;
			this.checkBoxDigIn3EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxDigIn3EseguiComandoAl_CheckedChanged);
			resources.ApplyResources(this.checkBoxDigIn3InviaSmsAl, "checkBoxDigIn3InviaSmsAl");
			this.checkBoxDigIn3InviaSmsAl.Name = "checkBoxDigIn3InviaSmsAl";
			this.checkBoxDigIn3InviaSmsAl.UseVisualStyleBackColor = true;
			resources.ApplyResources(this.label261, "label261");
			this.label261.ForeColor = System.Drawing.Color.White;
			this.label261.Name = "label261";
			resources.ApplyResources(this.textBoxDigIn3TestoAl, "textBoxDigIn3TestoAl");
			this.textBoxDigIn3TestoAl.Name = "textBoxDigIn3TestoAl";
			resources.ApplyResources(this.label262, "label262");
			this.label262.ForeColor = System.Drawing.Color.White;
			this.label262.Name = "label262";
			resources.ApplyResources(this.label263, "label263");
			this.label263.ForeColor = System.Drawing.Color.White;
		}
	}
}
