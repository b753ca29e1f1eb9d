using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Net.Sockets;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        /// <summary>
        /// Decimal bits {32767,0,0,-2147483648} set the sign flag, so Minimum is -32767.
        /// </summary>
        void InitializeComponentPart4()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffOreVen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffMinutiGio)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffOreGio)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffMinutiMer)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffOreMer)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffMinutiMar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffOreMar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffMinutiLun)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOffOreLun)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnMinutiDom)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnOreDom)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnMinutiSab)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnOreSab)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnMinutiVen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnOreVen)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnMinutiGio)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnOreGio)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnMinutiMer)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnOreMer)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnMinutiMar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnOreMar)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnMinutiLun)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingOnOreLun)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownDurataAck)).BeginInit();
            this.groupBoxRingCommand.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingCommand3Time)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingCommand2Time)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownRingCommand1Time)).BeginInit();
            this.tabPage58.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridViewTimers)).BeginInit();
            this.tabPage51.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownFiltroAllarmeCaldaia)).BeginInit();
            this.tabControl10.SuspendLayout();
            this.tabPage62.SuspendLayout();
            this.groupBoxComfortCaldaia.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTempoComandoTcomfort2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTempoComandoTcomfort1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownIsteresiComfortCaldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTempComfortCaldaia)).BeginInit();
            this.tabPage60.SuspendLayout();
            this.groupBoxTMaxCaldaia.SuspendLayout();
            this.groupBoxAzioniCaldaiaTmax.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMaxTempoComando3Caldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMaxTempoComando2Caldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMaxTempoComando1Caldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMaxIsteresiCaldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMaxSogliaCaldaia)).BeginInit();
            this.tabPage59.SuspendLayout();
            this.groupBoxTMinCaldaia.SuspendLayout();
            this.groupBoxAzioniCaldaiaTmin.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMinTempoComando3Caldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMinTempoComando2Caldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMinTempoComando1Caldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMinIsteresiCaldaia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownTMinSogliaCaldaia)).BeginInit();
            this.tabPage50.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridViewSimEstesa)).BeginInit();
            this.GroupBoxRubricaEstesa.SuspendLayout();
            this.GroupBoxAggiungereRubrica.SuspendLayout();
            this.GroupBoxRubricaEstesaNumeri.SuspendLayout();
            this.tabPage63.SuspendLayout();
            this.groupBoxControlloPiscina.SuspendLayout();
            this.groupBox31.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownStartScalaAmperePiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownStartcalaGradiPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownStopScalaGradiPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownStopScalaAmperePiscina)).BeginInit();
            this.groupBox32.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiPrimaAccensionePompaPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOraPrimaAccensionePompaPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownAccensioniPompaPiscina)).BeginInit();
            this.groupBox33.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown94)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown95)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown93)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown92)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownSogliaHighPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownSogliaLowPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreAccensioneMidPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreAccensioneLowPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreAccensioneHighPiscina)).BeginInit();
            this.tabPage64.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownGiornoSpegnimentoControlloPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownGiornoAccensioneControlloPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiStopControlloPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOraStopControlloPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiStartControlloPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOraStartControlloPiscina)).BeginInit();
            this.groupBoxControlloPiscina2.SuspendLayout();
            this.groupBox82.SuspendLayout();
            this.groupBoxOffset_luci_off.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown96)).BeginInit();
            this.groupBoxOra_luci_off.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown98)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown99)).BeginInit();
            this.groupBox79.SuspendLayout();
            this.groupBoxOffset_luci_on.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown97)).BeginInit();
            this.groupBoxOra_luci_on.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinLuciPiscina)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOreLuciPiscina)).BeginInit();
            this.groupBox70.SuspendLayout();
            this.SuspendLayout();
            // 
            // ButtonHome
            // 
            this.ButtonHome.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.ButtonHome, "ButtonHome");
            this.ButtonHome.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonHome.Name = "ButtonHome";
            this.ButtonHome.UseVisualStyleBackColor = false;
            this.ButtonHome.Click += new System.EventHandler(this.ButtonHome_Click);
            // 
            // btnAvanti
            // 
            this.btnAvanti.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnAvanti.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.btnAvanti, "btnAvanti");
            this.btnAvanti.Name = "btnAvanti";
            this.btnAvanti.UseVisualStyleBackColor = false;
            this.btnAvanti.Click += new System.EventHandler(this.btnAvanti_Click);
            // 
            // btnIndietro
            // 
            this.btnIndietro.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnIndietro.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.btnIndietro, "btnIndietro");
            this.btnIndietro.Name = "btnIndietro";
            this.btnIndietro.UseVisualStyleBackColor = false;
            this.btnIndietro.Click += new System.EventHandler(this.btnIndietro_Click);
            // 
            // btnHelp
            // 
            this.btnHelp.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.btnHelp, "btnHelp");
            this.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnHelp.Name = "btnHelp";
            this.btnHelp.UseVisualStyleBackColor = false;
            // 
            // Label39
            // 
            resources.ApplyResources(this.Label39, "Label39");
            this.Label39.BackColor = System.Drawing.Color.Transparent;
            this.Label39.ForeColor = System.Drawing.Color.Black;
            this.Label39.Name = "Label39";
            // 
            // Label38
            // 
            resources.ApplyResources(this.Label38, "Label38");
            this.Label38.BackColor = System.Drawing.Color.Transparent;
            this.Label38.ForeColor = System.Drawing.Color.Black;
            this.Label38.Name = "Label38";
            // 
            // txtStato
            // 
            this.txtStato.BackColor = System.Drawing.Color.LightSkyBlue;
            this.txtStato.BorderStyle = System.Windows.Forms.BorderStyle.None;
            resources.ApplyResources(this.txtStato, "txtStato");
            this.txtStato.Name = "txtStato";
            this.txtStato.ReadOnly = true;
            // 
            // MenuStrip
            // 
            this.MenuStrip.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.FileToolStripMenuItem1,
            this.LinguaToolStripMenuItem1,
            this.toolStripMenuItem1});
            resources.ApplyResources(this.MenuStrip, "MenuStrip");
            this.MenuStrip.Name = "MenuStrip";
            // 
            // FileToolStripMenuItem1
            // 
            this.FileToolStripMenuItem1.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.ExitToolStripMenuItem});
            this.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1";
            resources.ApplyResources(this.FileToolStripMenuItem1, "FileToolStripMenuItem1");
            // 
            // ExitToolStripMenuItem
            // 
            this.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem";
            resources.ApplyResources(this.ExitToolStripMenuItem, "ExitToolStripMenuItem");
            this.ExitToolStripMenuItem.Click += new System.EventHandler(this.ExitToolStripMenuItem_Click);
            // 
            // LinguaToolStripMenuItem1
            // 
            this.LinguaToolStripMenuItem1.Name = "LinguaToolStripMenuItem1";
            resources.ApplyResources(this.LinguaToolStripMenuItem1, "LinguaToolStripMenuItem1");
            // 
            // toolStripMenuItem1
            // 
            this.toolStripMenuItem1.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.helpToolStripMenuItem,
            this.controllaAggiornamentoToolStripMenuItem});
            this.toolStripMenuItem1.Name = "toolStripMenuItem1";
            resources.ApplyResources(this.toolStripMenuItem1, "toolStripMenuItem1");
            // 
            // helpToolStripMenuItem
            // 
            this.helpToolStripMenuItem.Name = "helpToolStripMenuItem";
            resources.ApplyResources(this.helpToolStripMenuItem, "helpToolStripMenuItem");
            this.helpToolStripMenuItem.Click += new System.EventHandler(this.helpToolStripMenuItem_Click);
            // 
            // controllaAggiornamentoToolStripMenuItem
            // 
            this.controllaAggiornamentoToolStripMenuItem.Name = "controllaAggiornamentoToolStripMenuItem";
            resources.ApplyResources(this.controllaAggiornamentoToolStripMenuItem, "controllaAggiornamentoToolStripMenuItem");
            this.controllaAggiornamentoToolStripMenuItem.Click += new System.EventHandler(this.controllaAggiornamentoToolStripMenuItem_Click);
            // 
            // timerTest
            // 
            this.timerTest.Interval = 2000;
            this.timerTest.Tick += new System.EventHandler(this.timerTest_Tick);
            // 
            // timerDel
            // 
            this.timerDel.Interval = 2000;
            this.timerDel.Tick += new System.EventHandler(this.timerDel_Tick);
            // 
            // tabPage16
            // 
            this.tabPage16.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage16.Controls.Add(this.label179);
            this.tabPage16.Controls.Add(this.labelInAn2TecU5);
            this.tabPage16.Controls.Add(this.labelInAn2TecU4);
            this.tabPage16.Controls.Add(this.label68);
            this.tabPage16.Controls.Add(this.label107);
            this.tabPage16.Controls.Add(this.NumericUpDownInAn2IsteresiAlMax);
            this.tabPage16.Controls.Add(this.NumericUpDownInAn2IsteresiAlHigh);
            this.tabPage16.Controls.Add(this.label106);
            this.tabPage16.Controls.Add(this.label157);
            this.tabPage16.Controls.Add(this.numericUpDownAnIn2DelayAlarm);
            this.tabPage16.Controls.Add(this.comboBoxAbilitaScalaturaAnIn2);
            this.tabPage16.Controls.Add(this.label212);
            this.tabPage16.Controls.Add(this.groupBoxScalaturaAnIn2);
            this.tabPage16.Controls.Add(this.checkBoxInAn2MediaMobile);
            this.tabPage16.Controls.Add(this.label62);
            this.tabPage16.Controls.Add(this.ComboBoxInAn2Tipo);
            this.tabPage16.Controls.Add(this.TabControl9);
            this.tabPage16.Controls.Add(this.label73);
            this.tabPage16.Controls.Add(this.label160);
            resources.ApplyResources(this.tabPage16, "tabPage16");
            this.tabPage16.Name = "tabPage16";
            // 
            // label179
            // 
            resources.ApplyResources(this.label179, "label179");
            this.label179.ForeColor = System.Drawing.Color.White;
            this.label179.Name = "label179";
            // 
            // labelInAn2TecU5
            // 
            resources.ApplyResources(this.labelInAn2TecU5, "labelInAn2TecU5");
            this.labelInAn2TecU5.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU5.Name = "labelInAn2TecU5";
            // 
            // labelInAn2TecU4
            // 
            resources.ApplyResources(this.labelInAn2TecU4, "labelInAn2TecU4");
            this.labelInAn2TecU4.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU4.Name = "labelInAn2TecU4";
            // 
            // label68
            // 
            resources.ApplyResources(this.label68, "label68");
            this.label68.ForeColor = System.Drawing.Color.White;
            this.label68.Name = "label68";
            // 
            // label107
            // 
            resources.ApplyResources(this.label107, "label107");
            this.label107.ForeColor = System.Drawing.Color.White;
            this.label107.Name = "label107";
            // 
            // NumericUpDownInAn2IsteresiAlMax
            // 
            this.NumericUpDownInAn2IsteresiAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2IsteresiAlMax, "NumericUpDownInAn2IsteresiAlMax");
            this.NumericUpDownInAn2IsteresiAlMax.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2IsteresiAlMax.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2IsteresiAlMax.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2IsteresiAlMax.Name = "NumericUpDownInAn2IsteresiAlMax";
            // 
            // NumericUpDownInAn2IsteresiAlHigh
            // 
            this.NumericUpDownInAn2IsteresiAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2IsteresiAlHigh, "NumericUpDownInAn2IsteresiAlHigh");
            this.NumericUpDownInAn2IsteresiAlHigh.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2IsteresiAlHigh.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2IsteresiAlHigh.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2IsteresiAlHigh.Name = "NumericUpDownInAn2IsteresiAlHigh";
            // 
            // label106
            // 
            resources.ApplyResources(this.label106, "label106");
            this.label106.ForeColor = System.Drawing.Color.White;
            this.label106.Name = "label106";
            // 
            // label157
            // 
            resources.ApplyResources(this.label157, "label157");
            this.label157.ForeColor = System.Drawing.Color.White;
            this.label157.Name = "label157";
            // 
            // numericUpDownAnIn2DelayAlarm
            // 
            this.numericUpDownAnIn2DelayAlarm.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownAnIn2DelayAlarm.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownAnIn2DelayAlarm, "numericUpDownAnIn2DelayAlarm");
            this.numericUpDownAnIn2DelayAlarm.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownAnIn2DelayAlarm.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownAnIn2DelayAlarm.Name = "numericUpDownAnIn2DelayAlarm";
            // 
            // comboBoxAbilitaScalaturaAnIn2
            // 
            this.comboBoxAbilitaScalaturaAnIn2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAbilitaScalaturaAnIn2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAbilitaScalaturaAnIn2, "comboBoxAbilitaScalaturaAnIn2");
            this.comboBoxAbilitaScalaturaAnIn2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAbilitaScalaturaAnIn2.FormattingEnabled = true;
            this.comboBoxAbilitaScalaturaAnIn2.Items.AddRange(new object[] {
            resources.GetString("comboBoxAbilitaScalaturaAnIn2.Items"),
            resources.GetString("comboBoxAbilitaScalaturaAnIn2.Items1")});
            this.comboBoxAbilitaScalaturaAnIn2.Name = "comboBoxAbilitaScalaturaAnIn2";
            this.comboBoxAbilitaScalaturaAnIn2.SelectedIndexChanged += new System.EventHandler(this.comboBoxAbilitaScalaturaAnIn2_SelectedIndexChanged);
            // 
            // label212
            // 
            resources.ApplyResources(this.label212, "label212");
            this.label212.ForeColor = System.Drawing.Color.White;
            this.label212.Name = "label212";
            // 
            // groupBoxScalaturaAnIn2
            // 
            this.groupBoxScalaturaAnIn2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxScalaturaAnIn2.Controls.Add(this.labelInAn2TecU1);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.labelInAn2TecU2);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.textBoxInAn2NomeUnitaTec);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label116);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label213);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label51);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label55);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.NumericUpDownInAn2FondoScalaTecnico1Decimali);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.TextBoxInAn2Unit1);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label64);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.NumericUpDownInAn2FondoScala2);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label24);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.NumericUpDownInAn2FondoScala1);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label53);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.label33);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.NumericUpDownInAn2FondoScalaTecnico1);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.NumericUpDownInAn2FondoScalaTecnico2);
            this.groupBoxScalaturaAnIn2.Controls.Add(this.TextBoxInAn2Unit2);
            this.groupBoxScalaturaAnIn2.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxScalaturaAnIn2, "groupBoxScalaturaAnIn2");
            this.groupBoxScalaturaAnIn2.Name = "groupBoxScalaturaAnIn2";
            this.groupBoxScalaturaAnIn2.TabStop = false;
            // 
            // labelInAn2TecU1
            // 
            resources.ApplyResources(this.labelInAn2TecU1, "labelInAn2TecU1");
            this.labelInAn2TecU1.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU1.Name = "labelInAn2TecU1";
            // 
            // labelInAn2TecU2
            // 
            resources.ApplyResources(this.labelInAn2TecU2, "labelInAn2TecU2");
            this.labelInAn2TecU2.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU2.Name = "labelInAn2TecU2";
            // 
            // textBoxInAn2NomeUnitaTec
            // 
            resources.ApplyResources(this.textBoxInAn2NomeUnitaTec, "textBoxInAn2NomeUnitaTec");
            this.textBoxInAn2NomeUnitaTec.Name = "textBoxInAn2NomeUnitaTec";
            this.textBoxInAn2NomeUnitaTec.TextChanged += new System.EventHandler(this.textBoxInAn2NomeUnitaTec_TextChanged);
            // 
            // label116
            // 
            resources.ApplyResources(this.label116, "label116");
            this.label116.ForeColor = System.Drawing.Color.White;
            this.label116.Name = "label116";
            // 
            // label213
            // 
            resources.ApplyResources(this.label213, "label213");
            this.label213.ForeColor = System.Drawing.Color.White;
            this.label213.Name = "label213";
            // 
            // label51
            // 
            resources.ApplyResources(this.label51, "label51");
            this.label51.ForeColor = System.Drawing.Color.White;
            this.label51.Name = "label51";
            // 
            // label55
            // 
            resources.ApplyResources(this.label55, "label55");
            this.label55.ForeColor = System.Drawing.Color.White;
            this.label55.Name = "label55";
            // 
            // NumericUpDownInAn2FondoScalaTecnico1Decimali
            // 
            this.NumericUpDownInAn2FondoScalaTecnico1Decimali.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2FondoScalaTecnico1Decimali, "NumericUpDownInAn2FondoScalaTecnico1Decimali");
            this.NumericUpDownInAn2FondoScalaTecnico1Decimali.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2FondoScalaTecnico1Decimali.Maximum = new decimal(new int[] {
            3,
            0,
            0,
            0});
            this.NumericUpDownInAn2FondoScalaTecnico1Decimali.Name = "NumericUpDownInAn2FondoScalaTecnico1Decimali";
            this.NumericUpDownInAn2FondoScalaTecnico1Decimali.ValueChanged += new System.EventHandler(this.NumericUpDownInAn2FondoScalaTecnico1Decimali_ValueChanged);
            // 
            // TextBoxInAn2Unit1
            // 
            this.TextBoxInAn2Unit1.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.TextBoxInAn2Unit1, "TextBoxInAn2Unit1");
            this.TextBoxInAn2Unit1.Name = "TextBoxInAn2Unit1";
            this.TextBoxInAn2Unit1.ReadOnly = true;
            // 
            // label64
            // 
            resources.ApplyResources(this.label64, "label64");
            this.label64.ForeColor = System.Drawing.Color.White;
            this.label64.Name = "label64";
            // 
            // NumericUpDownInAn2FondoScala2
            // 
            this.NumericUpDownInAn2FondoScala2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumericUpDownInAn2FondoScala2.DecimalPlaces = 3;
            resources.ApplyResources(this.NumericUpDownInAn2FondoScala2, "NumericUpDownInAn2FondoScala2");
            this.NumericUpDownInAn2FondoScala2.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2FondoScala2.Maximum = new decimal(new int[] {
            20,
            0,
            0,
            0});
            this.NumericUpDownInAn2FondoScala2.Name = "NumericUpDownInAn2FondoScala2";
            // 
            // label24
            // 
            resources.ApplyResources(this.label24, "label24");
            this.label24.ForeColor = System.Drawing.Color.White;
            this.label24.Name = "label24";
            // 
            // NumericUpDownInAn2FondoScala1
            // 
            this.NumericUpDownInAn2FondoScala1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumericUpDownInAn2FondoScala1.DecimalPlaces = 3;
            resources.ApplyResources(this.NumericUpDownInAn2FondoScala1, "NumericUpDownInAn2FondoScala1");
            this.NumericUpDownInAn2FondoScala1.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2FondoScala1.Maximum = new decimal(new int[] {
            20,
            0,
            0,
            0});
            this.NumericUpDownInAn2FondoScala1.Name = "NumericUpDownInAn2FondoScala1";
            // 
            // label53
            // 
            resources.ApplyResources(this.label53, "label53");
            this.label53.ForeColor = System.Drawing.Color.White;
            this.label53.Name = "label53";
            // 
            // label33
            // 
            resources.ApplyResources(this.label33, "label33");
            this.label33.ForeColor = System.Drawing.Color.White;
            this.label33.Name = "label33";
            // 
            // NumericUpDownInAn2FondoScalaTecnico1
            // 
            this.NumericUpDownInAn2FondoScalaTecnico1.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2FondoScalaTecnico1, "NumericUpDownInAn2FondoScalaTecnico1");
            this.NumericUpDownInAn2FondoScalaTecnico1.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2FondoScalaTecnico1.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2FondoScalaTecnico1.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2FondoScalaTecnico1.Name = "NumericUpDownInAn2FondoScalaTecnico1";
            this.NumericUpDownInAn2FondoScalaTecnico1.ValueChanged += new System.EventHandler(this.NumericUpDownInAn2FondoScalaTecnico1_ValueChanged);
            // 
            // NumericUpDownInAn2FondoScalaTecnico2
            // 
            this.NumericUpDownInAn2FondoScalaTecnico2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2FondoScalaTecnico2, "NumericUpDownInAn2FondoScalaTecnico2");
            this.NumericUpDownInAn2FondoScalaTecnico2.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2FondoScalaTecnico2.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2FondoScalaTecnico2.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2FondoScalaTecnico2.Name = "NumericUpDownInAn2FondoScalaTecnico2";
            this.NumericUpDownInAn2FondoScalaTecnico2.ValueChanged += new System.EventHandler(this.NumericUpDownInAn2FondoScalaTecnico1_ValueChanged);
            // 
            // TextBoxInAn2Unit2
            // 
            this.TextBoxInAn2Unit2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.TextBoxInAn2Unit2, "TextBoxInAn2Unit2");
            this.TextBoxInAn2Unit2.Name = "TextBoxInAn2Unit2";
            this.TextBoxInAn2Unit2.ReadOnly = true;
            // 
            // checkBoxInAn2MediaMobile
            // 
            resources.ApplyResources(this.checkBoxInAn2MediaMobile, "checkBoxInAn2MediaMobile");
            this.checkBoxInAn2MediaMobile.Name = "checkBoxInAn2MediaMobile";
            this.checkBoxInAn2MediaMobile.UseVisualStyleBackColor = true;
            // 
            // label62
            // 
            resources.ApplyResources(this.label62, "label62");
            this.label62.ForeColor = System.Drawing.Color.White;
            this.label62.Name = "label62";
            // 
            // ComboBoxInAn2Tipo
            // 
            this.ComboBoxInAn2Tipo.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Tipo, "ComboBoxInAn2Tipo");
            this.ComboBoxInAn2Tipo.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Tipo.FormattingEnabled = true;
            this.ComboBoxInAn2Tipo.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn2Tipo.Items"),
            resources.GetString("ComboBoxInAn2Tipo.Items1")});
            this.ComboBoxInAn2Tipo.Name = "ComboBoxInAn2Tipo";
            this.ComboBoxInAn2Tipo.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Tipo_SelectedIndexChanged);
            // 
            // TabControl9
            // 
            this.TabControl9.Controls.Add(this.TabPageANIN2HIGH);
            this.TabControl9.Controls.Add(this.TabPageANIN2LOW);
            this.TabControl9.Controls.Add(this.TabPageANIN2MAX);
            this.TabControl9.Controls.Add(this.TabPageANIN2MIN);
            this.TabControl9.Controls.Add(this.tabPage56);
            resources.ApplyResources(this.TabControl9, "TabControl9");
            this.TabControl9.Name = "TabControl9";
            this.TabControl9.SelectedIndex = 0;
            // 
            // TabPageANIN2HIGH
            // 
            this.TabPageANIN2HIGH.BackColor = System.Drawing.Color.DarkBlue;
            this.TabPageANIN2HIGH.Controls.Add(this.GroupBoxAlAnIn2AlHigh);
            this.TabPageANIN2HIGH.Controls.Add(this.Label256);
            this.TabPageANIN2HIGH.Controls.Add(this.ComboBoxInAn2EnableAlHigh);
            resources.ApplyResources(this.TabPageANIN2HIGH, "TabPageANIN2HIGH");
            this.TabPageANIN2HIGH.Name = "TabPageANIN2HIGH";
            // 
            // GroupBoxAlAnIn2AlHigh
            // 
            this.GroupBoxAlAnIn2AlHigh.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.groupBoxInAn2AzioniAlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.label829);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.label214);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.NumericUpDownInAn2RiarmoAlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.label215);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.labelInAn2TecU3);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.ButtonInAn2DestinatariAlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.Label253);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.CheckBoxInAn2InvioMailAlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.Label442);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.Label443);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.CheckBoxComandoInAn2AlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.CheckBoxInAn2InvioSmsAlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.Label444);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.TextBoxInAn2TestoAlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.NumericUpDownInAn2SogliaAlHigh);
            this.GroupBoxAlAnIn2AlHigh.Controls.Add(this.Label254);
            this.GroupBoxAlAnIn2AlHigh.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn2AlHigh, "GroupBoxAlAnIn2AlHigh");
            this.GroupBoxAlAnIn2AlHigh.Name = "GroupBoxAlAnIn2AlHigh";
            this.GroupBoxAlAnIn2AlHigh.TabStop = false;
            // 
            // groupBoxInAn2AzioniAlHigh
            // 
            this.groupBoxInAn2AzioniAlHigh.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.label696);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.ComboBoxInAn2Comando2AlHigh);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.numericUpDownInAn2ComandoTimer2AlHigh);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.label697);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.label698);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.label699);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.label700);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.label701);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.numericUpDownInAn2ComandoTimer3AlHigh);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.ComboBoxInAn2Comando3AlHigh);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.label702);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.numericUpDownInAn2ComandoTimerAlHigh);
            this.groupBoxInAn2AzioniAlHigh.Controls.Add(this.ComboBoxInAn2ComandoAlHigh);
            resources.ApplyResources(this.groupBoxInAn2AzioniAlHigh, "groupBoxInAn2AzioniAlHigh");
            this.groupBoxInAn2AzioniAlHigh.ForeColor = System.Drawing.Color.White;
            this.groupBoxInAn2AzioniAlHigh.Name = "groupBoxInAn2AzioniAlHigh";
            this.groupBoxInAn2AzioniAlHigh.TabStop = false;
            // 
            // label696
            // 
            resources.ApplyResources(this.label696, "label696");
            this.label696.ForeColor = System.Drawing.Color.White;
            this.label696.Name = "label696";
            // 
            // ComboBoxInAn2Comando2AlHigh
            // 
            this.ComboBoxInAn2Comando2AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando2AlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando2AlHigh, "ComboBoxInAn2Comando2AlHigh");
            this.ComboBoxInAn2Comando2AlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando2AlHigh.FormattingEnabled = true;
            this.ComboBoxInAn2Comando2AlHigh.Name = "ComboBoxInAn2Comando2AlHigh";
            this.ComboBoxInAn2Comando2AlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando2AlHigh_SelectedIndexChanged);
            // 
            // numericUpDownInAn2ComandoTimer2AlHigh
            // 
            this.numericUpDownInAn2ComandoTimer2AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer2AlHigh, "numericUpDownInAn2ComandoTimer2AlHigh");
            this.numericUpDownInAn2ComandoTimer2AlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer2AlHigh.Name = "numericUpDownInAn2ComandoTimer2AlHigh";
            this.numericUpDownInAn2ComandoTimer2AlHigh.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // label697
            // 
            resources.ApplyResources(this.label697, "label697");
            this.label697.ForeColor = System.Drawing.Color.White;
            this.label697.Name = "label697";
            // 
            // label698
            // 
            resources.ApplyResources(this.label698, "label698");
            this.label698.ForeColor = System.Drawing.Color.White;
            this.label698.Name = "label698";
            // 
            // label699
            // 
            resources.ApplyResources(this.label699, "label699");
            this.label699.ForeColor = System.Drawing.Color.White;
            this.label699.Name = "label699";
            // 
            // label700
            // 
            resources.ApplyResources(this.label700, "label700");
            this.label700.ForeColor = System.Drawing.Color.White;
            this.label700.Name = "label700";
            // 
            // label701
            // 
            resources.ApplyResources(this.label701, "label701");
            this.label701.ForeColor = System.Drawing.Color.White;
            this.label701.Name = "label701";
            // 
            // numericUpDownInAn2ComandoTimer3AlHigh
            // 
            this.numericUpDownInAn2ComandoTimer3AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer3AlHigh, "numericUpDownInAn2ComandoTimer3AlHigh");
            this.numericUpDownInAn2ComandoTimer3AlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer3AlHigh.Name = "numericUpDownInAn2ComandoTimer3AlHigh";
            // 
            // ComboBoxInAn2Comando3AlHigh
            // 
            this.ComboBoxInAn2Comando3AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando3AlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando3AlHigh, "ComboBoxInAn2Comando3AlHigh");
            this.ComboBoxInAn2Comando3AlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando3AlHigh.FormattingEnabled = true;
            this.ComboBoxInAn2Comando3AlHigh.Name = "ComboBoxInAn2Comando3AlHigh";
            this.ComboBoxInAn2Comando3AlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando3AlHigh_SelectedIndexChanged);
            // 
            // label702
            // 
            resources.ApplyResources(this.label702, "label702");
            this.label702.ForeColor = System.Drawing.Color.White;
            this.label702.Name = "label702";
            // 
            // numericUpDownInAn2ComandoTimerAlHigh
            // 
            this.numericUpDownInAn2ComandoTimerAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimerAlHigh, "numericUpDownInAn2ComandoTimerAlHigh");
            this.numericUpDownInAn2ComandoTimerAlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimerAlHigh.Name = "numericUpDownInAn2ComandoTimerAlHigh";
            this.numericUpDownInAn2ComandoTimerAlHigh.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // ComboBoxInAn2ComandoAlHigh
            // 
            this.ComboBoxInAn2ComandoAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2ComandoAlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2ComandoAlHigh, "ComboBoxInAn2ComandoAlHigh");
            this.ComboBoxInAn2ComandoAlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2ComandoAlHigh.FormattingEnabled = true;
            this.ComboBoxInAn2ComandoAlHigh.Name = "ComboBoxInAn2ComandoAlHigh";
            this.ComboBoxInAn2ComandoAlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2ComandoAlHigh_SelectedIndexChanged);
            // 
            // label829
            // 
            resources.ApplyResources(this.label829, "label829");
            this.label829.ForeColor = System.Drawing.Color.White;
            this.label829.Name = "label829";
            // 
            // label214
            // 
            resources.ApplyResources(this.label214, "label214");
            this.label214.ForeColor = System.Drawing.Color.White;
            this.label214.Name = "label214";
            // 
            // NumericUpDownInAn2RiarmoAlHigh
            // 
            this.NumericUpDownInAn2RiarmoAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2RiarmoAlHigh, "NumericUpDownInAn2RiarmoAlHigh");
            this.NumericUpDownInAn2RiarmoAlHigh.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2RiarmoAlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn2RiarmoAlHigh.Name = "NumericUpDownInAn2RiarmoAlHigh";
            // 
            // label215
            // 
            resources.ApplyResources(this.label215, "label215");
            this.label215.ForeColor = System.Drawing.Color.White;
            this.label215.Name = "label215";
            // 
            // labelInAn2TecU3
            // 
            resources.ApplyResources(this.labelInAn2TecU3, "labelInAn2TecU3");
            this.labelInAn2TecU3.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU3.Name = "labelInAn2TecU3";
            // 
            // ButtonInAn2DestinatariAlHigh
            // 
            this.ButtonInAn2DestinatariAlHigh.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn2DestinatariAlHigh, "ButtonInAn2DestinatariAlHigh");
            this.ButtonInAn2DestinatariAlHigh.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn2DestinatariAlHigh.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn2DestinatariAlHigh.Name = "ButtonInAn2DestinatariAlHigh";
            this.ButtonInAn2DestinatariAlHigh.UseVisualStyleBackColor = false;
            this.ButtonInAn2DestinatariAlHigh.Click += new System.EventHandler(this.ButtonInAn2DestinatariAlHigh_Click);
            // 
            // Label253
            // 
            resources.ApplyResources(this.Label253, "Label253");
            this.Label253.ForeColor = System.Drawing.Color.White;
            this.Label253.Name = "Label253";
            // 
            // CheckBoxInAn2InvioMailAlHigh
            // 
            resources.ApplyResources(this.CheckBoxInAn2InvioMailAlHigh, "CheckBoxInAn2InvioMailAlHigh");
            this.CheckBoxInAn2InvioMailAlHigh.Name = "CheckBoxInAn2InvioMailAlHigh";
            this.CheckBoxInAn2InvioMailAlHigh.UseVisualStyleBackColor = true;
            // 
            // Label442
            // 
            resources.ApplyResources(this.Label442, "Label442");
            this.Label442.ForeColor = System.Drawing.Color.White;
            this.Label442.Name = "Label442";
            // 
            // Label443
            // 
            resources.ApplyResources(this.Label443, "Label443");
            this.Label443.ForeColor = System.Drawing.Color.White;
            this.Label443.Name = "Label443";
            // 
            // CheckBoxComandoInAn2AlHigh
            // 
            resources.ApplyResources(this.CheckBoxComandoInAn2AlHigh, "CheckBoxComandoInAn2AlHigh");
            this.CheckBoxComandoInAn2AlHigh.Name = "CheckBoxComandoInAn2AlHigh";
            this.CheckBoxComandoInAn2AlHigh.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn2AlHigh.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn2AlHigh_CheckedChanged);
            // 
            // CheckBoxInAn2InvioSmsAlHigh
            // 
            resources.ApplyResources(this.CheckBoxInAn2InvioSmsAlHigh, "CheckBoxInAn2InvioSmsAlHigh");
            this.CheckBoxInAn2InvioSmsAlHigh.Name = "CheckBoxInAn2InvioSmsAlHigh";
            this.CheckBoxInAn2InvioSmsAlHigh.UseVisualStyleBackColor = true;
            // 
            // Label444
            // 
            resources.ApplyResources(this.Label444, "Label444");
            this.Label444.ForeColor = System.Drawing.Color.White;
            this.Label444.Name = "Label444";
            // 
            // TextBoxInAn2TestoAlHigh
            // 
            resources.ApplyResources(this.TextBoxInAn2TestoAlHigh, "TextBoxInAn2TestoAlHigh");
            this.TextBoxInAn2TestoAlHigh.Name = "TextBoxInAn2TestoAlHigh";
            // 
            // NumericUpDownInAn2SogliaAlHigh
            // 
            this.NumericUpDownInAn2SogliaAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2SogliaAlHigh, "NumericUpDownInAn2SogliaAlHigh");
            this.NumericUpDownInAn2SogliaAlHigh.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2SogliaAlHigh.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2SogliaAlHigh.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2SogliaAlHigh.Name = "NumericUpDownInAn2SogliaAlHigh";
            // 
            // Label254
            // 
            resources.ApplyResources(this.Label254, "Label254");
            this.Label254.ForeColor = System.Drawing.Color.White;
            this.Label254.Name = "Label254";
            // 
            // Label256
            // 
            resources.ApplyResources(this.Label256, "Label256");
            this.Label256.ForeColor = System.Drawing.Color.White;
            this.Label256.Name = "Label256";
            // 
            // ComboBoxInAn2EnableAlHigh
            // 
            this.ComboBoxInAn2EnableAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2EnableAlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2EnableAlHigh, "ComboBoxInAn2EnableAlHigh");
            this.ComboBoxInAn2EnableAlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2EnableAlHigh.FormattingEnabled = true;
            this.ComboBoxInAn2EnableAlHigh.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn2EnableAlHigh.Items"),
            resources.GetString("ComboBoxInAn2EnableAlHigh.Items1")});
            this.ComboBoxInAn2EnableAlHigh.Name = "ComboBoxInAn2EnableAlHigh";
            this.ComboBoxInAn2EnableAlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2EnableAlHigh_SelectedIndexChanged);
            // 
            // TabPageANIN2LOW
            // 
            this.TabPageANIN2LOW.BackColor = System.Drawing.Color.DarkBlue;
            this.TabPageANIN2LOW.Controls.Add(this.GroupBoxAlAnIn2AlLow);
            this.TabPageANIN2LOW.Controls.Add(this.label75);
            this.TabPageANIN2LOW.Controls.Add(this.ComboBoxInAn2EnableAlLow);
            resources.ApplyResources(this.TabPageANIN2LOW, "TabPageANIN2LOW");
            this.TabPageANIN2LOW.Name = "TabPageANIN2LOW";
            // 
            // GroupBoxAlAnIn2AlLow
            // 
            this.GroupBoxAlAnIn2AlLow.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.groupBoxInAn2AzioniAlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label84);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label45);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.NumericUpDownInAn2RiarmoAlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label66);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.labelInAn2TecU6);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.ButtonInAn2DestinatariAlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label58);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.CheckBoxInAn2InvioMailAlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label70);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label71);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.CheckBoxComandoInAn2AlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.CheckBoxInAn2InvioSmsAlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label72);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.TextBoxInAn2TestoAlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.NumericUpDownInAn2SogliaAlLow);
            this.GroupBoxAlAnIn2AlLow.Controls.Add(this.label74);
            this.GroupBoxAlAnIn2AlLow.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn2AlLow, "GroupBoxAlAnIn2AlLow");
            this.GroupBoxAlAnIn2AlLow.Name = "GroupBoxAlAnIn2AlLow";
            this.GroupBoxAlAnIn2AlLow.TabStop = false;
            // 
            // groupBoxInAn2AzioniAlLow
            // 
            this.groupBoxInAn2AzioniAlLow.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.label689);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.ComboBoxInAn2Comando2AlLow);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.numericUpDownInAn2ComandoTimer2AlLow);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.label690);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.label691);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.label692);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.label693);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.label694);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.numericUpDownInAn2ComandoTimer3AlLow);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.ComboBoxInAn2Comando3AlLow);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.label695);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.numericUpDownInAn2ComandoTimerAlLow);
            this.groupBoxInAn2AzioniAlLow.Controls.Add(this.ComboBoxInAn2ComandoAlLow);
            resources.ApplyResources(this.groupBoxInAn2AzioniAlLow, "groupBoxInAn2AzioniAlLow");
            this.groupBoxInAn2AzioniAlLow.ForeColor = System.Drawing.Color.White;
            this.groupBoxInAn2AzioniAlLow.Name = "groupBoxInAn2AzioniAlLow";
            this.groupBoxInAn2AzioniAlLow.TabStop = false;
            // 
            // label689
            // 
            resources.ApplyResources(this.label689, "label689");
            this.label689.ForeColor = System.Drawing.Color.White;
            this.label689.Name = "label689";
            // 
            // ComboBoxInAn2Comando2AlLow
            // 
            this.ComboBoxInAn2Comando2AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando2AlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando2AlLow, "ComboBoxInAn2Comando2AlLow");
            this.ComboBoxInAn2Comando2AlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando2AlLow.FormattingEnabled = true;
            this.ComboBoxInAn2Comando2AlLow.Name = "ComboBoxInAn2Comando2AlLow";
            this.ComboBoxInAn2Comando2AlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando2AlLow_SelectedIndexChanged);
            // 
            // numericUpDownInAn2ComandoTimer2AlLow
            // 
            this.numericUpDownInAn2ComandoTimer2AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer2AlLow, "numericUpDownInAn2ComandoTimer2AlLow");
            this.numericUpDownInAn2ComandoTimer2AlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer2AlLow.Name = "numericUpDownInAn2ComandoTimer2AlLow";
            this.numericUpDownInAn2ComandoTimer2AlLow.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // 
            // label690
            // 
            resources.ApplyResources(this.label690, "label690");
            this.label690.ForeColor = System.Drawing.Color.White;
            this.label690.Name = "label690";
            // 
            // label691
            // 
            resources.ApplyResources(this.label691, "label691");
            this.label691.ForeColor = System.Drawing.Color.White;
            this.label691.Name = "label691";
            // 
            // label692
            // 
            resources.ApplyResources(this.label692, "label692");
            this.label692.ForeColor = System.Drawing.Color.White;
            this.label692.Name = "label692";
            // 
            // label693
            // 
            resources.ApplyResources(this.label693, "label693");
            this.label693.ForeColor = System.Drawing.Color.White;
            this.label693.Name = "label693";
            // 
            // label694
            // 
            resources.ApplyResources(this.label694, "label694");
            this.label694.ForeColor = System.Drawing.Color.White;
            this.label694.Name = "label694";
            // 
            // numericUpDownInAn2ComandoTimer3AlLow
            // 
            this.numericUpDownInAn2ComandoTimer3AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer3AlLow, "numericUpDownInAn2ComandoTimer3AlLow");
            this.numericUpDownInAn2ComandoTimer3AlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer3AlLow.Name = "numericUpDownInAn2ComandoTimer3AlLow";
            // 
            // ComboBoxInAn2Comando3AlLow
            // 
            this.ComboBoxInAn2Comando3AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando3AlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando3AlLow, "ComboBoxInAn2Comando3AlLow");
            this.ComboBoxInAn2Comando3AlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando3AlLow.FormattingEnabled = true;
            this.ComboBoxInAn2Comando3AlLow.Name = "ComboBoxInAn2Comando3AlLow";
            this.ComboBoxInAn2Comando3AlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando3AlLow_SelectedIndexChanged);
            // 
            // label695
            // 
            resources.ApplyResources(this.label695, "label695");
            this.label695.ForeColor = System.Drawing.Color.White;
            this.label695.Name = "label695";
            // 
            // numericUpDownInAn2ComandoTimerAlLow
            // 
            this.numericUpDownInAn2ComandoTimerAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimerAlLow, "numericUpDownInAn2ComandoTimerAlLow");
            this.numericUpDownInAn2ComandoTimerAlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimerAlLow.Name = "numericUpDownInAn2ComandoTimerAlLow";
            this.numericUpDownInAn2ComandoTimerAlLow.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // 
            // ComboBoxInAn2ComandoAlLow
            // 
            this.ComboBoxInAn2ComandoAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2ComandoAlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2ComandoAlLow, "ComboBoxInAn2ComandoAlLow");
            this.ComboBoxInAn2ComandoAlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2ComandoAlLow.FormattingEnabled = true;
            this.ComboBoxInAn2ComandoAlLow.Name = "ComboBoxInAn2ComandoAlLow";
            this.ComboBoxInAn2ComandoAlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2ComandoAlLow_SelectedIndexChanged);
            // 
            // label84
            // 
            resources.ApplyResources(this.label84, "label84");
            this.label84.ForeColor = System.Drawing.Color.White;
            this.label84.Name = "label84";
            // 
            // label45
            // 
            resources.ApplyResources(this.label45, "label45");
            this.label45.ForeColor = System.Drawing.Color.White;
            this.label45.Name = "label45";
            // 
            // NumericUpDownInAn2RiarmoAlLow
            // 
            this.NumericUpDownInAn2RiarmoAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2RiarmoAlLow, "NumericUpDownInAn2RiarmoAlLow");
            this.NumericUpDownInAn2RiarmoAlLow.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2RiarmoAlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn2RiarmoAlLow.Name = "NumericUpDownInAn2RiarmoAlLow";
            // 
            // label66
            // 
            resources.ApplyResources(this.label66, "label66");
            this.label66.ForeColor = System.Drawing.Color.White;
            this.label66.Name = "label66";
            // 
            // labelInAn2TecU6
            // 
            resources.ApplyResources(this.labelInAn2TecU6, "labelInAn2TecU6");
            this.labelInAn2TecU6.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU6.Name = "labelInAn2TecU6";
            // 
            // ButtonInAn2DestinatariAlLow
            // 
            this.ButtonInAn2DestinatariAlLow.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn2DestinatariAlLow, "ButtonInAn2DestinatariAlLow");
            this.ButtonInAn2DestinatariAlLow.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn2DestinatariAlLow.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn2DestinatariAlLow.Name = "ButtonInAn2DestinatariAlLow";
            this.ButtonInAn2DestinatariAlLow.UseVisualStyleBackColor = false;
            this.ButtonInAn2DestinatariAlLow.Click += new System.EventHandler(this.ButtonInAn2DestinatariAlLow_Click);
            // 
            // label58
            // 
            resources.ApplyResources(this.label58, "label58");
            this.label58.ForeColor = System.Drawing.Color.White;
            this.label58.Name = "label58";
            // 
            // CheckBoxInAn2InvioMailAlLow
            // 
            resources.ApplyResources(this.CheckBoxInAn2InvioMailAlLow, "CheckBoxInAn2InvioMailAlLow");
            this.CheckBoxInAn2InvioMailAlLow.Name = "CheckBoxInAn2InvioMailAlLow";
            this.CheckBoxInAn2InvioMailAlLow.UseVisualStyleBackColor = true;
            // 
            // label70
            // 
            resources.ApplyResources(this.label70, "label70");
            this.label70.ForeColor = System.Drawing.Color.White;
            this.label70.Name = "label70";
            // 
            // label71
            // 
            resources.ApplyResources(this.label71, "label71");
            this.label71.ForeColor = System.Drawing.Color.White;
            this.label71.Name = "label71";
            // 
            // CheckBoxComandoInAn2AlLow
            // 
            resources.ApplyResources(this.CheckBoxComandoInAn2AlLow, "CheckBoxComandoInAn2AlLow");
            this.CheckBoxComandoInAn2AlLow.Name = "CheckBoxComandoInAn2AlLow";
            this.CheckBoxComandoInAn2AlLow.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn2AlLow.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn2AlLow_CheckedChanged);
            // 
            // CheckBoxInAn2InvioSmsAlLow
            // 
            resources.ApplyResources(this.CheckBoxInAn2InvioSmsAlLow, "CheckBoxInAn2InvioSmsAlLow");
            this.CheckBoxInAn2InvioSmsAlLow.Name = "CheckBoxInAn2InvioSmsAlLow";
            this.CheckBoxInAn2InvioSmsAlLow.UseVisualStyleBackColor = true;
            // 
            // label72
            // 
            resources.ApplyResources(this.label72, "label72");
            this.label72.ForeColor = System.Drawing.Color.White;
            this.label72.Name = "label72";
            // 
            // TextBoxInAn2TestoAlLow
            // 
            resources.ApplyResources(this.TextBoxInAn2TestoAlLow, "TextBoxInAn2TestoAlLow");
            this.TextBoxInAn2TestoAlLow.Name = "TextBoxInAn2TestoAlLow";
            // 
            // NumericUpDownInAn2SogliaAlLow
            // 
            this.NumericUpDownInAn2SogliaAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2SogliaAlLow, "NumericUpDownInAn2SogliaAlLow");
            this.NumericUpDownInAn2SogliaAlLow.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2SogliaAlLow.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2SogliaAlLow.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2SogliaAlLow.Name = "NumericUpDownInAn2SogliaAlLow";
            // 
            // label74
            // 
            resources.ApplyResources(this.label74, "label74");
            this.label74.ForeColor = System.Drawing.Color.White;
            this.label74.Name = "label74";
            // 
            // label75
            // 
            resources.ApplyResources(this.label75, "label75");
            this.label75.ForeColor = System.Drawing.Color.White;
            this.label75.Name = "label75";
            // 
            // ComboBoxInAn2EnableAlLow
            // 
            this.ComboBoxInAn2EnableAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2EnableAlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2EnableAlLow, "ComboBoxInAn2EnableAlLow");
            this.ComboBoxInAn2EnableAlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2EnableAlLow.FormattingEnabled = true;
            this.ComboBoxInAn2EnableAlLow.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn2EnableAlLow.Items"),
            resources.GetString("ComboBoxInAn2EnableAlLow.Items1")});
            this.ComboBoxInAn2EnableAlLow.Name = "ComboBoxInAn2EnableAlLow";
            this.ComboBoxInAn2EnableAlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2EnableAlLow_SelectedIndexChanged);
            // 
            // TabPageANIN2MAX
            // 
            this.TabPageANIN2MAX.BackColor = System.Drawing.Color.DarkBlue;
            this.TabPageANIN2MAX.Controls.Add(this.GroupBoxAlAnIn2AlMax);
            this.TabPageANIN2MAX.Controls.Add(this.label104);
            this.TabPageANIN2MAX.Controls.Add(this.ComboBoxInAn2EnableAlMax);
            resources.ApplyResources(this.TabPageANIN2MAX, "TabPageANIN2MAX");
            this.TabPageANIN2MAX.Name = "TabPageANIN2MAX";
            // 
            // GroupBoxAlAnIn2AlMax
            // 
            this.GroupBoxAlAnIn2AlMax.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.groupBoxInAn2AzioniAlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label441);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label82);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.NumericUpDownInAn2RiarmoAlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label83);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.labelInAn2TecU7);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.ButtonInAn2DestinatariAlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label79);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.CheckBoxInAn2InvioMailAlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label95);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label96);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.CheckBoxComandoInAn2AlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.CheckBoxInAn2InvioSmsAlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label97);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.TextBoxInAn2TestoAlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.NumericUpDownInAn2SogliaAlMax);
            this.GroupBoxAlAnIn2AlMax.Controls.Add(this.label102);
            this.GroupBoxAlAnIn2AlMax.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn2AlMax, "GroupBoxAlAnIn2AlMax");
            this.GroupBoxAlAnIn2AlMax.Name = "GroupBoxAlAnIn2AlMax";
            this.GroupBoxAlAnIn2AlMax.TabStop = false;
            // 
            // groupBoxInAn2AzioniAlMax
            // 
            this.groupBoxInAn2AzioniAlMax.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.label118);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.ComboBoxInAn2Comando2AlMax);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.numericUpDownInAn2ComandoTimer2AlMax);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.label428);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.label438);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.label685);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.label686);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.label687);
        }
    }
}
