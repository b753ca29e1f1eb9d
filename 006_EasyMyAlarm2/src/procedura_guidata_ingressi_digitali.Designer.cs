using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : Form
    {
        /// <summary>
        /// Resource keys must match control names; otherwise ApplyResources silently applies
        /// nothing.
        /// </summary>
        private void InitializeComponentPart10()
        {
            System.ComponentModel.ComponentResourceManager rm = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            // 
            // label487
            // 
            this.label487.Name = "label487";
            // 
            // label1069
            // 
            rm.ApplyResources(this.label1069, "label1069");
            this.label1069.ForeColor = System.Drawing.Color.White;
            this.label1069.Name = "label1069";
            // 
            // ButtonPool_myalarm2
            // 
            this.ButtonPool_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonPool_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonPool_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.pool;
            rm.ApplyResources(this.ButtonPool_myalarm2, "ButtonPool_myalarm2");
            this.ButtonPool_myalarm2.Name = "ButtonPool_myalarm2";
            this.ButtonPool_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonPool_myalarm2.Click += new System.EventHandler(this.ButtonPool_myalarm2_Click);
            // 
            // label448
            // 
            rm.ApplyResources(this.label448, "label448");
            this.label448.ForeColor = System.Drawing.Color.White;
            this.label448.Name = "label448";
            // 
            // ButtonCaldaie_myalarm2
            // 
            this.ButtonCaldaie_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonCaldaie_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonCaldaie_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.caldaia;
            rm.ApplyResources(this.ButtonCaldaie_myalarm2, "ButtonCaldaie_myalarm2");
            this.ButtonCaldaie_myalarm2.Name = "ButtonCaldaie_myalarm2";
            this.ButtonCaldaie_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonCaldaie_myalarm2.Click += new System.EventHandler(this.ButtonCaldaie_myalarm2_Click);
            // 
            // label395
            // 
            rm.ApplyResources(this.label395, "label395");
            this.label395.ForeColor = System.Drawing.Color.White;
            this.label395.Name = "label395";
            // 
            // ButtonContaore_myalarm2
            // 
            this.ButtonContaore_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonContaore_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonContaore_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.contaore;
            rm.ApplyResources(this.ButtonContaore_myalarm2, "ButtonContaore_myalarm2");
            this.ButtonContaore_myalarm2.Name = "ButtonContaore_myalarm2";
            this.ButtonContaore_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonContaore_myalarm2.Click += new System.EventHandler(this.ButtonContaore_myalarm2_Click);
            // 
            // label446
            // 
            rm.ApplyResources(this.label446, "label446");
            this.label446.ForeColor = System.Drawing.Color.White;
            this.label446.Name = "label446";
            // 
            // ButtonLeak_myalarm2
            // 
            this.ButtonLeak_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonLeak_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonLeak_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.controllo_perdite;
            rm.ApplyResources(this.ButtonLeak_myalarm2, "ButtonLeak_myalarm2");
            this.ButtonLeak_myalarm2.Name = "ButtonLeak_myalarm2";
            this.ButtonLeak_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonLeak_myalarm2.Click += new System.EventHandler(this.ButtonLeak_myalarm2_Click);

			// 
			// pictureBox17
			// 
            this.pictureBox17.Image = global::Easy_MyAlarm2.Properties.Resources.nuovo_logo_Dratefen_little; ;
			rm.ApplyResources(this.pictureBox17, "pictureBox17");
			this.pictureBox17.Name = "pictureBox17";
            this.pictureBox17.TabStop = false;
            // 
            // pictureBox18
            // 
            this.pictureBox18.Image = global::Easy_MyAlarm2.Properties.Resources.logo_dratefen;
            rm.ApplyResources(this.pictureBox18, "pictureBox18");
            this.pictureBox18.Name = "pictureBox18";
            this.pictureBox18.TabStop = false;

			// 
			// Label500
			// 
			rm.ApplyResources(this.Label500, "Label500");
			this.Label500.ForeColor = System.Drawing.Color.White;
			this.Label500.Name = "Label500";
			// 
			// ButtonDatalogger_myalarm2
			// 
			this.ButtonDatalogger_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonDatalogger_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDatalogger_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.logger;
			rm.ApplyResources(this.ButtonDatalogger_myalarm2, "ButtonDatalogger_myalarm2");
			this.ButtonDatalogger_myalarm2.Name = "ButtonDatalogger_myalarm2";
			this.ButtonDatalogger_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonDatalogger_myalarm2.Click += new System.EventHandler(this.ButtonDatalogger_myalarm2_Click);
			// 
			// Label616
			// 
			rm.ApplyResources(this.Label616, "Label616");
			this.Label616.ForeColor = System.Drawing.Color.White;
			this.Label616.Name = "Label616";
			// 
			// ButtonIngressoAnalogico_myalarm2
			// 
			this.ButtonIngressoAnalogico_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonIngressoAnalogico_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonIngressoAnalogico_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.ingresso_analogico;
			rm.ApplyResources(this.ButtonIngressoAnalogico_myalarm2, "ButtonIngressoAnalogico_myalarm2");
			this.ButtonIngressoAnalogico_myalarm2.Name = "ButtonIngressoAnalogico_myalarm2";
			this.ButtonIngressoAnalogico_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonIngressoAnalogico_myalarm2.Click += new System.EventHandler(this.ButtonIngressoAnalogico_myalarm2_Click);
			// 
			// Label559
			// 
			rm.ApplyResources(this.Label559, "Label559");
			this.Label559.ForeColor = System.Drawing.Color.White;
			this.Label559.Name = "Label559";
			// 
			// Label558
			// 
			rm.ApplyResources(this.Label558, "Label558");
			this.Label558.ForeColor = System.Drawing.Color.White;
			this.Label558.Name = "Label558";
			// 
			// Label557
			// 
			rm.ApplyResources(this.Label557, "Label557");
			this.Label557.ForeColor = System.Drawing.Color.White;
			this.Label557.Name = "Label557";
			// 
			// label486
			// 
			rm.ApplyResources(this.label486, "label486");
			this.label486.ForeColor = System.Drawing.Color.White;
			this.label486.Name = "label486";
			// 
			// ButtonBlackout_myalarm2
			// 
			this.ButtonBlackout_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonBlackout_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonBlackout_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.blackout;
			rm.ApplyResources(this.ButtonBlackout_myalarm2, "ButtonBlackout_myalarm2");
			this.ButtonBlackout_myalarm2.Name = "ButtonBlackout_myalarm2";
			this.ButtonBlackout_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonBlackout_myalarm2.Click += new System.EventHandler(this.ButtonBlackout_myalarm2_Click);
			// 
			// ButtonTimer_myalarm2
			// 
			this.ButtonTimer_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonTimer_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonTimer_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.timer;
			rm.ApplyResources(this.ButtonTimer_myalarm2, "ButtonTimer_myalarm2");
			this.ButtonTimer_myalarm2.Name = "ButtonTimer_myalarm2";
			this.ButtonTimer_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonTimer_myalarm2.Click += new System.EventHandler(this.ButtonTimer_myalarm2_Click);
			// 
			// ButtonSolare_myalarm2
			// 
			this.ButtonSolare_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonSolare_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonSolare_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.pannello;
			rm.ApplyResources(this.ButtonSolare_myalarm2, "ButtonSolare_myalarm2");
			this.ButtonSolare_myalarm2.Name = "ButtonSolare_myalarm2";
			this.ButtonSolare_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonSolare_myalarm2.Click += new System.EventHandler(this.ButtonSolare_myalarm2_Click);
			// 
			// ButtonCancelli_myalarm2
			// 
			this.ButtonCancelli_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonCancelli_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonCancelli_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.cancello;
			rm.ApplyResources(this.ButtonCancelli_myalarm2, "ButtonCancelli_myalarm2");
			this.ButtonCancelli_myalarm2.Name = "ButtonCancelli_myalarm2";
			this.ButtonCancelli_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonCancelli_myalarm2.Click += new System.EventHandler(this.ButtonCancelli_myalarm2_Click);
			// 
			// tabPage38
			// 
			this.tabPage38.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage38.Controls.Add(this.label979);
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
			rm.ApplyResources(this.tabPage38, "tabPage38");
			this.tabPage38.Name = "tabPage38";
			// 
			// label979
			// 
			rm.ApplyResources(this.label979, "label979");
			this.label979.ForeColor = System.Drawing.Color.White;
			this.label979.Name = "label979";
			// 
			// stopUpdate
			// 
			this.stopUpdate.BackColor = System.Drawing.Color.LightSkyBlue;
			this.stopUpdate.Cursor = System.Windows.Forms.Cursors.Hand;
			rm.ApplyResources(this.stopUpdate, "stopUpdate");
			this.stopUpdate.Name = "stopUpdate";
			this.stopUpdate.UseVisualStyleBackColor = false;
			this.stopUpdate.Click += new System.EventHandler(this.stopUpdate_Click);
			// 
			// barUpdate
			// 
			this.barUpdate.BackColor = System.Drawing.Color.LightSkyBlue;
			rm.ApplyResources(this.barUpdate, "barUpdate");
			this.barUpdate.Name = "barUpdate";
			// 
			// lblFwCode
			// 
			rm.ApplyResources(this.lblFwCode, "lblFwCode");
			this.lblFwCode.ForeColor = System.Drawing.Color.White;
			this.lblFwCode.Name = "lblFwCode";
			// 
			// txtFwCode
			// 
			rm.ApplyResources(this.txtFwCode, "txtFwCode");
			this.txtFwCode.Name = "txtFwCode";
			this.txtFwCode.ReadOnly = true;
			// 
			// label489
			// 
			rm.ApplyResources(this.label489, "label489");
			this.label489.ForeColor = System.Drawing.Color.White;
			this.label489.Name = "label489";
			// 
			// label490
			// 
			rm.ApplyResources(this.label490, "label490");
			this.label490.ForeColor = System.Drawing.Color.White;
			this.label490.Name = "label490";
			// 
			// txtFWVersion
			// 
			rm.ApplyResources(this.txtFWVersion, "txtFWVersion");
			this.txtFWVersion.Name = "txtFWVersion";
			this.txtFWVersion.ReadOnly = true;
			// 
			// label492
			// 
			rm.ApplyResources(this.label492, "label492");
			this.label492.ForeColor = System.Drawing.Color.White;
			this.label492.Name = "label492";
			// 
			// label493
			// 
			rm.ApplyResources(this.label493, "label493");
			this.label493.ForeColor = System.Drawing.Color.White;
			this.label493.Name = "label493";
			// 
			// btnSendUpdateFw
			// 
			this.btnSendUpdateFw.BackColor = System.Drawing.Color.LightSkyBlue;
			rm.ApplyResources(this.btnSendUpdateFw, "btnSendUpdateFw");
			this.btnSendUpdateFw.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnSendUpdateFw.Name = "btnSendUpdateFw";
			this.btnSendUpdateFw.UseVisualStyleBackColor = false;
			this.btnSendUpdateFw.Click += new System.EventHandler(this.btnSendUpdateFw_Click);
			// 
			// btnSelectFWUpdate
			// 
			this.btnSelectFWUpdate.BackColor = System.Drawing.Color.LightSkyBlue;
			rm.ApplyResources(this.btnSelectFWUpdate, "btnSelectFWUpdate");
			this.btnSelectFWUpdate.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnSelectFWUpdate.Name = "btnSelectFWUpdate";
			this.btnSelectFWUpdate.UseVisualStyleBackColor = false;
			this.btnSelectFWUpdate.Click += new System.EventHandler(this.btnSelectFWUpdate_Click);
            // 
            // tabPage22
            // 
            this.tabPage22.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage22.Controls.Add(this.tabControl2);
            this.tabPage22.Controls.Add(this.label52);
            rm.ApplyResources(this.tabPage22, "tabPage22");
            this.tabPage22.Name = "tabPage22";
            // 
            // tabControl2
            // 
            this.tabControl2.Controls.Add(this.tabPageDigIn1Al);
            this.tabControl2.Controls.Add(this.tabPageDigIn2Al);
            this.tabControl2.Controls.Add(this.tabPageDigIn3Al);
            this.tabControl2.Controls.Add(this.tabPageDigIn4Al);
            rm.ApplyResources(this.tabControl2, "tabControl2");
            this.tabControl2.Name = "tabControl2";
            this.tabControl2.SelectedIndex = 0;
            // 
            // tabPageDigIn1Al
            // 
            this.tabPageDigIn1Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageDigIn1Al.Controls.Add(this.groupBoxDigIn1Allarme);
            this.tabPageDigIn1Al.Controls.Add(this.label218);
            this.tabPageDigIn1Al.Controls.Add(this.comboBoxDigIn1EnableAl);
            rm.ApplyResources(this.tabPageDigIn1Al, "tabPageDigIn1Al");
            this.tabPageDigIn1Al.Name = "tabPageDigIn1Al";
            // 
            // groupBoxDigIn1Allarme
            // 
            this.groupBoxDigIn1Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn1Allarme.Controls.Add(this.comboBoxDigIn1InibAl);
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
            rm.ApplyResources(this.groupBoxDigIn1Allarme, "groupBoxDigIn1Allarme");
            this.groupBoxDigIn1Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn1Allarme.Name = "groupBoxDigIn1Allarme";
            this.groupBoxDigIn1Allarme.TabStop = false;
            // 
            // comboBoxDigIn1InibAl
            // 
            this.comboBoxDigIn1InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn1InibAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn1InibAl, "comboBoxDigIn1InibAl");
            this.comboBoxDigIn1InibAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn1InibAl.FormattingEnabled = true;
            this.comboBoxDigIn1InibAl.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn1InibAl.Items"),
            rm.GetString("comboBoxDigIn1InibAl.Items1")});
            this.comboBoxDigIn1InibAl.Name = "comboBoxDigIn1InibAl";
            this.comboBoxDigIn1InibAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1InibAl_SelectedIndexChanged);
            // 
            // groupBoxDigIn1Azioni
            // 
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
            rm.ApplyResources(this.groupBoxDigIn1Azioni, "groupBoxDigIn1Azioni");
            this.groupBoxDigIn1Azioni.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn1Azioni.Name = "groupBoxDigIn1Azioni";
            this.groupBoxDigIn1Azioni.TabStop = false;
            // 
            // label204
            // 
            rm.ApplyResources(this.label204, "label204");
            this.label204.ForeColor = System.Drawing.Color.White;
            this.label204.Name = "label204";
            // 
            // label202
            // 
            rm.ApplyResources(this.label202, "label202");
            this.label202.ForeColor = System.Drawing.Color.White;
            this.label202.Name = "label202";
            // 
            // label186
            // 
            rm.ApplyResources(this.label186, "label186");
            this.label186.ForeColor = System.Drawing.Color.White;
            this.label186.Name = "label186";
            // 
            // label164
            // 
            rm.ApplyResources(this.label164, "label164");
            this.label164.ForeColor = System.Drawing.Color.White;
            this.label164.Name = "label164";
            // 
            // label150
            // 
            rm.ApplyResources(this.label150, "label150");
            this.label150.ForeColor = System.Drawing.Color.White;
            this.label150.Name = "label150";
            // 
            // label14
            // 
            rm.ApplyResources(this.label14, "label14");
            this.label14.ForeColor = System.Drawing.Color.White;
            this.label14.Name = "label14";
            // 
            // numericUpDownDigIn1TempoComando3Al
            // 
            this.numericUpDownDigIn1TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn1TempoComando3Al, "numericUpDownDigIn1TempoComando3Al");
            this.numericUpDownDigIn1TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn1TempoComando3Al.Name = "numericUpDownDigIn1TempoComando3Al";
            // 
            // comboBoxDigIn1Comando3Al
            // 
            this.comboBoxDigIn1Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn1Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn1Comando3Al, "comboBoxDigIn1Comando3Al");
            this.comboBoxDigIn1Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn1Comando3Al.FormattingEnabled = true;
            this.comboBoxDigIn1Comando3Al.Name = "comboBoxDigIn1Comando3Al";
            this.comboBoxDigIn1Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1Comando3Al_SelectedIndexChanged);
            // 
            // numericUpDownDigIn1TempoComando2Al
            // 
            this.numericUpDownDigIn1TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn1TempoComando2Al, "numericUpDownDigIn1TempoComando2Al");
            this.numericUpDownDigIn1TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn1TempoComando2Al.Name = "numericUpDownDigIn1TempoComando2Al";
            this.numericUpDownDigIn1TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // comboBoxDigIn1Comando2Al
            // 
            this.comboBoxDigIn1Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn1Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn1Comando2Al, "comboBoxDigIn1Comando2Al");
            this.comboBoxDigIn1Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn1Comando2Al.FormattingEnabled = true;
            this.comboBoxDigIn1Comando2Al.Name = "comboBoxDigIn1Comando2Al";
            this.comboBoxDigIn1Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1Comando2Al_SelectedIndexChanged);
            // 
            // numericUpDownDigIn1TempoComandoAl
            // 
            this.numericUpDownDigIn1TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn1TempoComandoAl, "numericUpDownDigIn1TempoComandoAl");
            this.numericUpDownDigIn1TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn1TempoComandoAl.Name = "numericUpDownDigIn1TempoComandoAl";
            this.numericUpDownDigIn1TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxDigIn1ComandoAl
            // 
            this.comboBoxDigIn1ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn1ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn1ComandoAl, "comboBoxDigIn1ComandoAl");
            this.comboBoxDigIn1ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn1ComandoAl.FormattingEnabled = true;
            this.comboBoxDigIn1ComandoAl.Name = "comboBoxDigIn1ComandoAl";
            this.comboBoxDigIn1ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1ComandoAl_SelectedIndexChanged);
            // 
            // label13
            // 
            rm.ApplyResources(this.label13, "label13");
            this.label13.ForeColor = System.Drawing.Color.White;
            this.label13.Name = "label13";
            // 
            // label768
            // 
            rm.ApplyResources(this.label768, "label768");
            this.label768.ForeColor = System.Drawing.Color.White;
            this.label768.Name = "label768";
            // 
            // label746
            // 
            rm.ApplyResources(this.label746, "label746");
            this.label746.ForeColor = System.Drawing.Color.White;
            this.label746.Name = "label746";
            // 
            // comboBoxDigIn1EnablRientro
            // 
            this.comboBoxDigIn1EnablRientro.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn1EnablRientro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn1EnablRientro, "comboBoxDigIn1EnablRientro");
            this.comboBoxDigIn1EnablRientro.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn1EnablRientro.FormattingEnabled = true;
            this.comboBoxDigIn1EnablRientro.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn1EnablRientro.Items"),
            rm.GetString("comboBoxDigIn1EnablRientro.Items1")});
            this.comboBoxDigIn1EnablRientro.Name = "comboBoxDigIn1EnablRientro";
            this.comboBoxDigIn1EnablRientro.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1EnablRientro_SelectedIndexChanged);
            // 
            // groupBoxDigIn1Rientro
            // 
            this.groupBoxDigIn1Rientro.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn1Rientro.Controls.Add(this.label744);
            this.groupBoxDigIn1Rientro.Controls.Add(this.textBoxDigIn1TestoRientro);
            this.groupBoxDigIn1Rientro.Controls.Add(this.label745);
            rm.ApplyResources(this.groupBoxDigIn1Rientro, "groupBoxDigIn1Rientro");
            this.groupBoxDigIn1Rientro.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn1Rientro.Name = "groupBoxDigIn1Rientro";
            this.groupBoxDigIn1Rientro.TabStop = false;
            // 
            // label744
            // 
            rm.ApplyResources(this.label744, "label744");
            this.label744.ForeColor = System.Drawing.Color.White;
            this.label744.Name = "label744";
            // 
            // textBoxDigIn1TestoRientro
            // 
            rm.ApplyResources(this.textBoxDigIn1TestoRientro, "textBoxDigIn1TestoRientro");
            this.textBoxDigIn1TestoRientro.Name = "textBoxDigIn1TestoRientro";
            // 
            // label745
            // 
            rm.ApplyResources(this.label745, "label745");
            this.label745.ForeColor = System.Drawing.Color.White;
            this.label745.Name = "label745";
            // 
            // label130
            // 
            rm.ApplyResources(this.label130, "label130");
            this.label130.ForeColor = System.Drawing.Color.White;
            this.label130.Name = "label130";
            // 
            // label219
            // 
            rm.ApplyResources(this.label219, "label219");
            this.label219.ForeColor = System.Drawing.Color.White;
            this.label219.Name = "label219";
            // 
            // numericUpDownDigIn1FiltroAl
            // 
            this.numericUpDownDigIn1FiltroAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownDigIn1FiltroAl.DecimalPlaces = 1;
            rm.ApplyResources(this.numericUpDownDigIn1FiltroAl, "numericUpDownDigIn1FiltroAl");
            this.numericUpDownDigIn1FiltroAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownDigIn1FiltroAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn1FiltroAl.Name = "numericUpDownDigIn1FiltroAl";
            // 
            // comboBoxDigIn1TipoAl
            // 
            this.comboBoxDigIn1TipoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn1TipoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn1TipoAl, "comboBoxDigIn1TipoAl");
            this.comboBoxDigIn1TipoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn1TipoAl.FormattingEnabled = true;
            this.comboBoxDigIn1TipoAl.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn1TipoAl.Items"),
            rm.GetString("comboBoxDigIn1TipoAl.Items1"),
            rm.GetString("comboBoxDigIn1TipoAl.Items2"),
            rm.GetString("comboBoxDigIn1TipoAl.Items3"),
            rm.GetString("comboBoxDigIn1TipoAl.Items4")});
            this.comboBoxDigIn1TipoAl.Name = "comboBoxDigIn1TipoAl";
            this.comboBoxDigIn1TipoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1TipoAl_SelectedIndexChanged);
            // 
            // label54
            // 
            rm.ApplyResources(this.label54, "label54");
            this.label54.ForeColor = System.Drawing.Color.White;
            this.label54.Name = "label54";
            // 
            // numericUpDownDigIn1InibAl
            // 
            this.numericUpDownDigIn1InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn1InibAl, "numericUpDownDigIn1InibAl");
            this.numericUpDownDigIn1InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownDigIn1InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn1InibAl.Name = "numericUpDownDigIn1InibAl";
            // 
            // label78
            // 
            rm.ApplyResources(this.label78, "label78");
            this.label78.ForeColor = System.Drawing.Color.White;
            this.label78.Name = "label78";
            // 
            // ButtonDigIn1DestinatariAl
            // 
            this.ButtonDigIn1DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            rm.ApplyResources(this.ButtonDigIn1DestinatariAl, "ButtonDigIn1DestinatariAl");
            this.ButtonDigIn1DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonDigIn1DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonDigIn1DestinatariAl.Name = "ButtonDigIn1DestinatariAl";
            this.ButtonDigIn1DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonDigIn1DestinatariAl.Click += new System.EventHandler(this.ButtonDigIn1DestinatariAl_Click);
            // 
            // label133
            // 
            rm.ApplyResources(this.label133, "label133");
            this.label133.ForeColor = System.Drawing.Color.White;
            this.label133.Name = "label133";
            // 
            // checkBoxDigIn1InviaMailAl
            // 
            rm.ApplyResources(this.checkBoxDigIn1InviaMailAl, "checkBoxDigIn1InviaMailAl");
            this.checkBoxDigIn1InviaMailAl.Name = "checkBoxDigIn1InviaMailAl";
            this.checkBoxDigIn1InviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label138
            // 
            rm.ApplyResources(this.label138, "label138");
            this.label138.ForeColor = System.Drawing.Color.White;
            this.label138.Name = "label138";
            // 
            // label205
            // 
            rm.ApplyResources(this.label205, "label205");
            this.label205.ForeColor = System.Drawing.Color.White;
            this.label205.Name = "label205";
            // 
            // label206
            // 
            rm.ApplyResources(this.label206, "label206");
            this.label206.ForeColor = System.Drawing.Color.White;
            this.label206.Name = "label206";
            // 
            // checkBoxDigIn1EseguiComandoAl
            // 
            rm.ApplyResources(this.checkBoxDigIn1EseguiComandoAl, "checkBoxDigIn1EseguiComandoAl");
            this.checkBoxDigIn1EseguiComandoAl.Name = "checkBoxDigIn1EseguiComandoAl";
            this.checkBoxDigIn1EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxDigIn1EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxDigIn1EseguiComandoAl_CheckedChanged);
            // 
            // checkBoxDigIn1InviaSmsAl
            // 
            rm.ApplyResources(this.checkBoxDigIn1InviaSmsAl, "checkBoxDigIn1InviaSmsAl");
            this.checkBoxDigIn1InviaSmsAl.Name = "checkBoxDigIn1InviaSmsAl";
            this.checkBoxDigIn1InviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label216
            // 
            rm.ApplyResources(this.label216, "label216");
            this.label216.ForeColor = System.Drawing.Color.White;
            this.label216.Name = "label216";
            // 
            // textBoxDigIn1TestoAl
            // 
            rm.ApplyResources(this.textBoxDigIn1TestoAl, "textBoxDigIn1TestoAl");
            this.textBoxDigIn1TestoAl.Name = "textBoxDigIn1TestoAl";
            // 
            // label217
            // 
            rm.ApplyResources(this.label217, "label217");
            this.label217.ForeColor = System.Drawing.Color.White;
            this.label217.Name = "label217";
            // 
            // label218
            // 
            rm.ApplyResources(this.label218, "label218");
            this.label218.ForeColor = System.Drawing.Color.White;
            this.label218.Name = "label218";
            // 
            // comboBoxDigIn1EnableAl
            // 
            this.comboBoxDigIn1EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn1EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn1EnableAl, "comboBoxDigIn1EnableAl");
            this.comboBoxDigIn1EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn1EnableAl.FormattingEnabled = true;
            this.comboBoxDigIn1EnableAl.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn1EnableAl.Items"),
            rm.GetString("comboBoxDigIn1EnableAl.Items1")});
            this.comboBoxDigIn1EnableAl.Name = "comboBoxDigIn1EnableAl";
            this.comboBoxDigIn1EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn1EnableAl_SelectedIndexChanged);
            // 
            // tabPageDigIn2Al
            // 
            this.tabPageDigIn2Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageDigIn2Al.Controls.Add(this.groupBoxDigIn2Allarme);
            this.tabPageDigIn2Al.Controls.Add(this.label233);
            this.tabPageDigIn2Al.Controls.Add(this.comboBoxDigIn2EnableAl);
            rm.ApplyResources(this.tabPageDigIn2Al, "tabPageDigIn2Al");
            this.tabPageDigIn2Al.Name = "tabPageDigIn2Al";
            // 
            // groupBoxDigIn2Allarme
            // 
            this.groupBoxDigIn2Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn2Allarme.Controls.Add(this.comboBoxDigIn2InibAl);
            this.groupBoxDigIn2Allarme.Controls.Add(this.label117);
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
            rm.ApplyResources(this.groupBoxDigIn2Allarme, "groupBoxDigIn2Allarme");
            this.groupBoxDigIn2Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn2Allarme.Name = "groupBoxDigIn2Allarme";
            this.groupBoxDigIn2Allarme.TabStop = false;
            // 
            // comboBoxDigIn2InibAl
            // 
            this.comboBoxDigIn2InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn2InibAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn2InibAl, "comboBoxDigIn2InibAl");
            this.comboBoxDigIn2InibAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn2InibAl.FormattingEnabled = true;
            this.comboBoxDigIn2InibAl.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn2InibAl.Items"),
            rm.GetString("comboBoxDigIn2InibAl.Items1")});
            this.comboBoxDigIn2InibAl.Name = "comboBoxDigIn2InibAl";
            this.comboBoxDigIn2InibAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2InibAl_SelectedIndexChanged);
            // 
            // label117
            // 
            rm.ApplyResources(this.label117, "label117");
            this.label117.ForeColor = System.Drawing.Color.White;
            this.label117.Name = "label117";
            // 
            // groupBoxDigIn2Azioni
            // 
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
            rm.ApplyResources(this.groupBoxDigIn2Azioni, "groupBoxDigIn2Azioni");
            this.groupBoxDigIn2Azioni.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn2Azioni.Name = "groupBoxDigIn2Azioni";
            this.groupBoxDigIn2Azioni.TabStop = false;
            // 
            // label207
            // 
            rm.ApplyResources(this.label207, "label207");
            this.label207.ForeColor = System.Drawing.Color.White;
            this.label207.Name = "label207";
            // 
            // label208
            // 
            rm.ApplyResources(this.label208, "label208");
            this.label208.ForeColor = System.Drawing.Color.White;
            this.label208.Name = "label208";
            // 
            // numericUpDownDigIn2TempoComando2Al
            // 
            this.numericUpDownDigIn2TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn2TempoComando2Al, "numericUpDownDigIn2TempoComando2Al");
            this.numericUpDownDigIn2TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn2TempoComando2Al.Name = "numericUpDownDigIn2TempoComando2Al";
            this.numericUpDownDigIn2TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // label209
            // 
            rm.ApplyResources(this.label209, "label209");
            this.label209.ForeColor = System.Drawing.Color.White;
            this.label209.Name = "label209";
            // 
            // comboBoxDigIn2Comando2Al
            // 
            this.comboBoxDigIn2Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn2Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn2Comando2Al, "comboBoxDigIn2Comando2Al");
            this.comboBoxDigIn2Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn2Comando2Al.FormattingEnabled = true;
            this.comboBoxDigIn2Comando2Al.Name = "comboBoxDigIn2Comando2Al";
            this.comboBoxDigIn2Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2Comando2Al_SelectedIndexChanged);
            // 
            // label485
            // 
            rm.ApplyResources(this.label485, "label485");
            this.label485.ForeColor = System.Drawing.Color.White;
            this.label485.Name = "label485";
            // 
            // label499
            // 
            rm.ApplyResources(this.label499, "label499");
            this.label499.ForeColor = System.Drawing.Color.White;
            this.label499.Name = "label499";
            // 
            // label501
            // 
            rm.ApplyResources(this.label501, "label501");
            this.label501.ForeColor = System.Drawing.Color.White;
            this.label501.Name = "label501";
            // 
            // numericUpDownDigIn2TempoComando3Al
            // 
            this.numericUpDownDigIn2TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn2TempoComando3Al, "numericUpDownDigIn2TempoComando3Al");
            this.numericUpDownDigIn2TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn2TempoComando3Al.Name = "numericUpDownDigIn2TempoComando3Al";
            // 
            // comboBoxDigIn2Comando3Al
            // 
            this.comboBoxDigIn2Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn2Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn2Comando3Al, "comboBoxDigIn2Comando3Al");
            this.comboBoxDigIn2Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn2Comando3Al.FormattingEnabled = true;
            this.comboBoxDigIn2Comando3Al.Name = "comboBoxDigIn2Comando3Al";
            this.comboBoxDigIn2Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2Comando3Al_SelectedIndexChanged);
            // 
            // label510
            // 
            rm.ApplyResources(this.label510, "label510");
            this.label510.ForeColor = System.Drawing.Color.White;
            this.label510.Name = "label510";
            // 
            // comboBoxDigIn2ComandoAl
            // 
            this.comboBoxDigIn2ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn2ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn2ComandoAl, "comboBoxDigIn2ComandoAl");
            this.comboBoxDigIn2ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn2ComandoAl.FormattingEnabled = true;
            this.comboBoxDigIn2ComandoAl.Name = "comboBoxDigIn2ComandoAl";
            this.comboBoxDigIn2ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2ComandoAl_SelectedIndexChanged);
            // 
            // numericUpDownDigIn2TempoComandoAl
            // 
            this.numericUpDownDigIn2TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn2TempoComandoAl, "numericUpDownDigIn2TempoComandoAl");
            this.numericUpDownDigIn2TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn2TempoComandoAl.Name = "numericUpDownDigIn2TempoComandoAl";
            this.numericUpDownDigIn2TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // label748
            // 
            rm.ApplyResources(this.label748, "label748");
            this.label748.ForeColor = System.Drawing.Color.White;
            this.label748.Name = "label748";
            // 
            // comboBoxDigIn2EnablRientro
            // 
            this.comboBoxDigIn2EnablRientro.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn2EnablRientro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn2EnablRientro, "comboBoxDigIn2EnablRientro");
            this.comboBoxDigIn2EnablRientro.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn2EnablRientro.FormattingEnabled = true;
            this.comboBoxDigIn2EnablRientro.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn2EnablRientro.Items"),
            rm.GetString("comboBoxDigIn2EnablRientro.Items1")});
            this.comboBoxDigIn2EnablRientro.Name = "comboBoxDigIn2EnablRientro";
            this.comboBoxDigIn2EnablRientro.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2EnablRientro_SelectedIndexChanged);
            // 
            // groupBoxDigIn2Rientro
            // 
            this.groupBoxDigIn2Rientro.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn2Rientro.Controls.Add(this.label749);
            this.groupBoxDigIn2Rientro.Controls.Add(this.textBoxDigIn2TestoRientro);
            this.groupBoxDigIn2Rientro.Controls.Add(this.label750);
            rm.ApplyResources(this.groupBoxDigIn2Rientro, "groupBoxDigIn2Rientro");
            this.groupBoxDigIn2Rientro.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn2Rientro.Name = "groupBoxDigIn2Rientro";
            this.groupBoxDigIn2Rientro.TabStop = false;
            // 
            // label749
            // 
            rm.ApplyResources(this.label749, "label749");
            this.label749.ForeColor = System.Drawing.Color.White;
            this.label749.Name = "label749";
            // 
            // textBoxDigIn2TestoRientro
            // 
            rm.ApplyResources(this.textBoxDigIn2TestoRientro, "textBoxDigIn2TestoRientro");
            this.textBoxDigIn2TestoRientro.Name = "textBoxDigIn2TestoRientro";
            // 
            // label750
            // 
            rm.ApplyResources(this.label750, "label750");
            this.label750.ForeColor = System.Drawing.Color.White;
            this.label750.Name = "label750";
            // 
            // label221
            // 
            rm.ApplyResources(this.label221, "label221");
            this.label221.ForeColor = System.Drawing.Color.White;
            this.label221.Name = "label221";
            // 
            // label222
            // 
            rm.ApplyResources(this.label222, "label222");
            this.label222.ForeColor = System.Drawing.Color.White;
            this.label222.Name = "label222";
            // 
            // numericUpDownDigIn2FiltroAl
            // 
            this.numericUpDownDigIn2FiltroAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownDigIn2FiltroAl.DecimalPlaces = 1;
            rm.ApplyResources(this.numericUpDownDigIn2FiltroAl, "numericUpDownDigIn2FiltroAl");
            this.numericUpDownDigIn2FiltroAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownDigIn2FiltroAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn2FiltroAl.Name = "numericUpDownDigIn2FiltroAl";
            // 
            // comboBoxDigIn2TipoAl
            // 
            this.comboBoxDigIn2TipoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn2TipoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn2TipoAl, "comboBoxDigIn2TipoAl");
            this.comboBoxDigIn2TipoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn2TipoAl.FormattingEnabled = true;
            this.comboBoxDigIn2TipoAl.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn2TipoAl.Items"),
            rm.GetString("comboBoxDigIn2TipoAl.Items1"),
            rm.GetString("comboBoxDigIn2TipoAl.Items2"),
            rm.GetString("comboBoxDigIn2TipoAl.Items3"),
            rm.GetString("comboBoxDigIn2TipoAl.Items4")});
            this.comboBoxDigIn2TipoAl.Name = "comboBoxDigIn2TipoAl";
            this.comboBoxDigIn2TipoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2TipoAl_SelectedIndexChanged);
            // 
            // label223
            // 
            rm.ApplyResources(this.label223, "label223");
            this.label223.ForeColor = System.Drawing.Color.White;
            this.label223.Name = "label223";
            // 
            // numericUpDownDigIn2InibAl
            // 
            this.numericUpDownDigIn2InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn2InibAl, "numericUpDownDigIn2InibAl");
            this.numericUpDownDigIn2InibAl.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownDigIn2InibAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn2InibAl.Name = "numericUpDownDigIn2InibAl";
            // 
            // ButtonDigIn2DestinatariAl
            // 
            this.ButtonDigIn2DestinatariAl.BackColor = System.Drawing.Color.Transparent;
            rm.ApplyResources(this.ButtonDigIn2DestinatariAl, "ButtonDigIn2DestinatariAl");
            this.ButtonDigIn2DestinatariAl.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonDigIn2DestinatariAl.ForeColor = System.Drawing.Color.Black;
            this.ButtonDigIn2DestinatariAl.Name = "ButtonDigIn2DestinatariAl";
            this.ButtonDigIn2DestinatariAl.UseVisualStyleBackColor = false;
            this.ButtonDigIn2DestinatariAl.Click += new System.EventHandler(this.ButtonDigIn2DestinatariAl_Click);
            // 
            // label225
            // 
            rm.ApplyResources(this.label225, "label225");
            this.label225.ForeColor = System.Drawing.Color.White;
            this.label225.Name = "label225";
            // 
            // checkBoxDigIn2InviaMailAl
            // 
            rm.ApplyResources(this.checkBoxDigIn2InviaMailAl, "checkBoxDigIn2InviaMailAl");
            this.checkBoxDigIn2InviaMailAl.Name = "checkBoxDigIn2InviaMailAl";
            this.checkBoxDigIn2InviaMailAl.UseVisualStyleBackColor = true;
            // 
            // label228
            // 
            rm.ApplyResources(this.label228, "label228");
            this.label228.ForeColor = System.Drawing.Color.White;
            this.label228.Name = "label228";
            // 
            // label229
            // 
            rm.ApplyResources(this.label229, "label229");
            this.label229.ForeColor = System.Drawing.Color.White;
            this.label229.Name = "label229";
            // 
            // label230
            // 
            rm.ApplyResources(this.label230, "label230");
            this.label230.ForeColor = System.Drawing.Color.White;
            this.label230.Name = "label230";
            // 
            // checkBoxDigIn2EseguiComandoAl
            // 
            rm.ApplyResources(this.checkBoxDigIn2EseguiComandoAl, "checkBoxDigIn2EseguiComandoAl");
            this.checkBoxDigIn2EseguiComandoAl.Name = "checkBoxDigIn2EseguiComandoAl";
            this.checkBoxDigIn2EseguiComandoAl.UseVisualStyleBackColor = true;
            this.checkBoxDigIn2EseguiComandoAl.CheckedChanged += new System.EventHandler(this.checkBoxDigIn2EseguiComandoAl_CheckedChanged);
            // 
            // checkBoxDigIn2InviaSmsAl
            // 
            rm.ApplyResources(this.checkBoxDigIn2InviaSmsAl, "checkBoxDigIn2InviaSmsAl");
            this.checkBoxDigIn2InviaSmsAl.Name = "checkBoxDigIn2InviaSmsAl";
            this.checkBoxDigIn2InviaSmsAl.UseVisualStyleBackColor = true;
            // 
            // label231
            // 
            rm.ApplyResources(this.label231, "label231");
            this.label231.ForeColor = System.Drawing.Color.White;
            this.label231.Name = "label231";
            // 
            // textBoxDigIn2TestoAl
            // 
            rm.ApplyResources(this.textBoxDigIn2TestoAl, "textBoxDigIn2TestoAl");
            this.textBoxDigIn2TestoAl.Name = "textBoxDigIn2TestoAl";
            // 
            // label232
            // 
            rm.ApplyResources(this.label232, "label232");
            this.label232.ForeColor = System.Drawing.Color.White;
            this.label232.Name = "label232";
            // 
            // label233
            // 
            rm.ApplyResources(this.label233, "label233");
            this.label233.ForeColor = System.Drawing.Color.White;
            this.label233.Name = "label233";
            // 
            // comboBoxDigIn2EnableAl
            // 
            this.comboBoxDigIn2EnableAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn2EnableAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn2EnableAl, "comboBoxDigIn2EnableAl");
            this.comboBoxDigIn2EnableAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn2EnableAl.FormattingEnabled = true;
            this.comboBoxDigIn2EnableAl.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn2EnableAl.Items"),
            rm.GetString("comboBoxDigIn2EnableAl.Items1")});
            this.comboBoxDigIn2EnableAl.Name = "comboBoxDigIn2EnableAl";
            this.comboBoxDigIn2EnableAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn2EnableAl_SelectedIndexChanged);
            // 
            // tabPageDigIn3Al
            // 
            this.tabPageDigIn3Al.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPageDigIn3Al.Controls.Add(this.groupBoxDigIn3Allarme);
            this.tabPageDigIn3Al.Controls.Add(this.label263);
            this.tabPageDigIn3Al.Controls.Add(this.comboBoxDigIn3EnableAl);
            rm.ApplyResources(this.tabPageDigIn3Al, "tabPageDigIn3Al");
            this.tabPageDigIn3Al.Name = "tabPageDigIn3Al";
            // 
            // groupBoxDigIn3Allarme
            // 
            this.groupBoxDigIn3Allarme.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn3Allarme.Controls.Add(this.comboBoxDigIn3InibAl);
            this.groupBoxDigIn3Allarme.Controls.Add(this.label166);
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
            rm.ApplyResources(this.groupBoxDigIn3Allarme, "groupBoxDigIn3Allarme");
            this.groupBoxDigIn3Allarme.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn3Allarme.Name = "groupBoxDigIn3Allarme";
            this.groupBoxDigIn3Allarme.TabStop = false;
            // 
            // comboBoxDigIn3InibAl
            // 
            this.comboBoxDigIn3InibAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn3InibAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn3InibAl, "comboBoxDigIn3InibAl");
            this.comboBoxDigIn3InibAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn3InibAl.FormattingEnabled = true;
            this.comboBoxDigIn3InibAl.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn3InibAl.Items"),
            rm.GetString("comboBoxDigIn3InibAl.Items1")});
            this.comboBoxDigIn3InibAl.Name = "comboBoxDigIn3InibAl";
            this.comboBoxDigIn3InibAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3InibAl_SelectedIndexChanged);
            // 
            // label166
            // 
            rm.ApplyResources(this.label166, "label166");
            this.label166.ForeColor = System.Drawing.Color.White;
            this.label166.Name = "label166";
            // 
            // groupBoxDigIn3Azioni
            // 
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
            rm.ApplyResources(this.groupBoxDigIn3Azioni, "groupBoxDigIn3Azioni");
            this.groupBoxDigIn3Azioni.ForeColor = System.Drawing.Color.White;
            this.groupBoxDigIn3Azioni.Name = "groupBoxDigIn3Azioni";
            this.groupBoxDigIn3Azioni.TabStop = false;
            // 
            // label226
            // 
            rm.ApplyResources(this.label226, "label226");
            this.label226.ForeColor = System.Drawing.Color.White;
            this.label226.Name = "label226";
            // 
            // comboBoxDigIn3Comando2Al
            // 
            this.comboBoxDigIn3Comando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn3Comando2Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn3Comando2Al, "comboBoxDigIn3Comando2Al");
            this.comboBoxDigIn3Comando2Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn3Comando2Al.FormattingEnabled = true;
            this.comboBoxDigIn3Comando2Al.Name = "comboBoxDigIn3Comando2Al";
            this.comboBoxDigIn3Comando2Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3Comando2Al_SelectedIndexChanged);
            // 
            // numericUpDownDigIn3TempoComando2Al
            // 
            this.numericUpDownDigIn3TempoComando2Al.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn3TempoComando2Al, "numericUpDownDigIn3TempoComando2Al");
            this.numericUpDownDigIn3TempoComando2Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn3TempoComando2Al.Name = "numericUpDownDigIn3TempoComando2Al";
            this.numericUpDownDigIn3TempoComando2Al.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // label227
            // 
            rm.ApplyResources(this.label227, "label227");
            this.label227.ForeColor = System.Drawing.Color.White;
            this.label227.Name = "label227";
            // 
            // label255
            // 
            rm.ApplyResources(this.label255, "label255");
            this.label255.ForeColor = System.Drawing.Color.White;
            this.label255.Name = "label255";
            // 
            // label257
            // 
            rm.ApplyResources(this.label257, "label257");
            this.label257.ForeColor = System.Drawing.Color.White;
            this.label257.Name = "label257";
            // 
            // label634
            // 
            rm.ApplyResources(this.label634, "label634");
            this.label634.ForeColor = System.Drawing.Color.White;
            this.label634.Name = "label634";
            // 
            // label635
            // 
            rm.ApplyResources(this.label635, "label635");
            this.label635.ForeColor = System.Drawing.Color.White;
            this.label635.Name = "label635";
            // 
            // numericUpDownDigIn3TempoComando3Al
            // 
            this.numericUpDownDigIn3TempoComando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn3TempoComando3Al, "numericUpDownDigIn3TempoComando3Al");
            this.numericUpDownDigIn3TempoComando3Al.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn3TempoComando3Al.Name = "numericUpDownDigIn3TempoComando3Al";
            // 
            // comboBoxDigIn3Comando3Al
            // 
            this.comboBoxDigIn3Comando3Al.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn3Comando3Al.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn3Comando3Al, "comboBoxDigIn3Comando3Al");
            this.comboBoxDigIn3Comando3Al.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn3Comando3Al.FormattingEnabled = true;
            this.comboBoxDigIn3Comando3Al.Name = "comboBoxDigIn3Comando3Al";
            this.comboBoxDigIn3Comando3Al.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3Comando3Al_SelectedIndexChanged);
            // 
            // label636
            // 
            rm.ApplyResources(this.label636, "label636");
            this.label636.ForeColor = System.Drawing.Color.White;
            this.label636.Name = "label636";
            // 
            // numericUpDownDigIn3TempoComandoAl
            // 
            this.numericUpDownDigIn3TempoComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            rm.ApplyResources(this.numericUpDownDigIn3TempoComandoAl, "numericUpDownDigIn3TempoComandoAl");
            this.numericUpDownDigIn3TempoComandoAl.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownDigIn3TempoComandoAl.Name = "numericUpDownDigIn3TempoComandoAl";
            this.numericUpDownDigIn3TempoComandoAl.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // comboBoxDigIn3ComandoAl
            // 
            this.comboBoxDigIn3ComandoAl.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn3ComandoAl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn3ComandoAl, "comboBoxDigIn3ComandoAl");
            this.comboBoxDigIn3ComandoAl.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn3ComandoAl.FormattingEnabled = true;
            this.comboBoxDigIn3ComandoAl.Name = "comboBoxDigIn3ComandoAl";
            this.comboBoxDigIn3ComandoAl.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3ComandoAl_SelectedIndexChanged);
            // 
            // label751
            // 
            rm.ApplyResources(this.label751, "label751");
            this.label751.ForeColor = System.Drawing.Color.White;
            this.label751.Name = "label751";
            // 
            // comboBoxDigIn3EnablRientro
            // 
            this.comboBoxDigIn3EnablRientro.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxDigIn3EnablRientro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            rm.ApplyResources(this.comboBoxDigIn3EnablRientro, "comboBoxDigIn3EnablRientro");
            this.comboBoxDigIn3EnablRientro.ForeColor = System.Drawing.Color.Black;
            this.comboBoxDigIn3EnablRientro.FormattingEnabled = true;
            this.comboBoxDigIn3EnablRientro.Items.AddRange(new object[] {
            rm.GetString("comboBoxDigIn3EnablRientro.Items"),
            rm.GetString("comboBoxDigIn3EnablRientro.Items1")});
            this.comboBoxDigIn3EnablRientro.Name = "comboBoxDigIn3EnablRientro";
            this.comboBoxDigIn3EnablRientro.SelectedIndexChanged += new System.EventHandler(this.comboBoxDigIn3EnablRientro_SelectedIndexChanged);
            // 
            // groupBoxDigIn3Rientro
            // 
            this.groupBoxDigIn3Rientro.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxDigIn3Rientro.Controls.Add(this.label752);
            this.groupBoxDigIn3Rientro.Controls.Add(this.textBoxDigIn3TestoRientro);
        }
    }
}
