namespace Easy_AlriVan
{
    using System;
    using System.IO.Ports;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;
    using System.Data;
    using System.Windows.Forms;
    
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        private void InitializeComponentPart9()
        {
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
			// 
			// comboBoxErrorReport
			// 
			this.comboBoxErrorReport.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxErrorReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxErrorReport, "comboBoxErrorReport");
			this.comboBoxErrorReport.ForeColor = System.Drawing.Color.Black;
			this.comboBoxErrorReport.FormattingEnabled = true;
			this.comboBoxErrorReport.Items.AddRange(new object[] {
            resources.GetString("comboBoxErrorReport.Items"),
            resources.GetString("comboBoxErrorReport.Items1")});
			this.comboBoxErrorReport.Name = "comboBoxErrorReport";
			// 
			// label542
			// 
			resources.ApplyResources(this.label542, "label542");
			this.label542.ForeColor = System.Drawing.Color.White;
			this.label542.Name = "label542";
			// 
			// comboRidirezionaSIM
			// 
			this.comboRidirezionaSIM.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboRidirezionaSIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboRidirezionaSIM, "comboRidirezionaSIM");
			this.comboRidirezionaSIM.ForeColor = System.Drawing.Color.Black;
			this.comboRidirezionaSIM.FormattingEnabled = true;
			this.comboRidirezionaSIM.Items.AddRange(new object[] {
            resources.GetString("comboRidirezionaSIM.Items"),
            resources.GetString("comboRidirezionaSIM.Items1")});
			this.comboRidirezionaSIM.Name = "comboRidirezionaSIM";
			// 
			// Label178
			// 
			resources.ApplyResources(this.Label178, "Label178");
			this.Label178.ForeColor = System.Drawing.Color.White;
			this.Label178.Name = "Label178";
			// 
			// groupboxCreditSIM
			// 
			this.groupboxCreditSIM.BackColor = System.Drawing.Color.Transparent;
			this.groupboxCreditSIM.Controls.Add(this.Label85);
			this.groupboxCreditSIM.Controls.Add(this.txtCentroServiziSIM);
			this.groupboxCreditSIM.Controls.Add(this.Label89);
			this.groupboxCreditSIM.Controls.Add(this.txtCreditSmsSIM);
			this.groupboxCreditSIM.Controls.Add(this.comboCreditModeSIM);
			this.groupboxCreditSIM.Controls.Add(this.Label99);
			this.groupboxCreditSIM.Controls.Add(this.txtCreditoNumSIM);
			this.groupboxCreditSIM.Controls.Add(this.label77);
			resources.ApplyResources(this.groupboxCreditSIM, "groupboxCreditSIM");
			this.groupboxCreditSIM.ForeColor = System.Drawing.Color.White;
			this.groupboxCreditSIM.Name = "groupboxCreditSIM";
			this.groupboxCreditSIM.TabStop = false;
			// 
			// Label85
			// 
			resources.ApplyResources(this.Label85, "Label85");
			this.Label85.ForeColor = System.Drawing.Color.White;
			this.Label85.Name = "Label85";
			// 
			// txtCentroServiziSIM
			// 
			this.txtCentroServiziSIM.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.txtCentroServiziSIM, "txtCentroServiziSIM");
			this.txtCentroServiziSIM.Name = "txtCentroServiziSIM";
			// 
			// Label89
			// 
			resources.ApplyResources(this.Label89, "Label89");
			this.Label89.ForeColor = System.Drawing.Color.White;
			this.Label89.Name = "Label89";
			// 
			// txtCreditSmsSIM
			// 
			this.txtCreditSmsSIM.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.txtCreditSmsSIM, "txtCreditSmsSIM");
			this.txtCreditSmsSIM.Name = "txtCreditSmsSIM";
			// 
			// comboCreditModeSIM
			// 
			this.comboCreditModeSIM.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboCreditModeSIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboCreditModeSIM, "comboCreditModeSIM");
			this.comboCreditModeSIM.ForeColor = System.Drawing.Color.Black;
			this.comboCreditModeSIM.FormattingEnabled = true;
			this.comboCreditModeSIM.Items.AddRange(new object[] {
            resources.GetString("comboCreditModeSIM.Items"),
            resources.GetString("comboCreditModeSIM.Items1")});
			this.comboCreditModeSIM.Name = "comboCreditModeSIM";
			this.comboCreditModeSIM.SelectedIndexChanged += new System.EventHandler(this.comboCreditModeSIM_SelectedIndexChanged);
			// 
			// Label99
			// 
			resources.ApplyResources(this.Label99, "Label99");
			this.Label99.ForeColor = System.Drawing.Color.White;
			this.Label99.Name = "Label99";
			// 
			// txtCreditoNumSIM
			// 
			this.txtCreditoNumSIM.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.txtCreditoNumSIM, "txtCreditoNumSIM");
			this.txtCreditoNumSIM.Name = "txtCreditoNumSIM";
			// 
			// label77
			// 
			resources.ApplyResources(this.label77, "label77");
			this.label77.ForeColor = System.Drawing.Color.White;
			this.label77.Name = "label77";
			// 
			// groupboxGprsSIM
			// 
			this.groupboxGprsSIM.BackColor = System.Drawing.Color.Transparent;
			this.groupboxGprsSIM.Controls.Add(this.txtApnGprsPasswordSIM);
			this.groupboxGprsSIM.Controls.Add(this.labelGPRSpassword);
			this.groupboxGprsSIM.Controls.Add(this.txtApnGprsUserSIM);
			this.groupboxGprsSIM.Controls.Add(this.labelGPRSuser);
			this.groupboxGprsSIM.Controls.Add(this.label40);
			this.groupboxGprsSIM.Controls.Add(this.comboGprsAbilSIM);
			this.groupboxGprsSIM.Controls.Add(this.txtApnGprsSIM);
			this.groupboxGprsSIM.Controls.Add(this.label59);
			resources.ApplyResources(this.groupboxGprsSIM, "groupboxGprsSIM");
			this.groupboxGprsSIM.ForeColor = System.Drawing.Color.White;
			this.groupboxGprsSIM.Name = "groupboxGprsSIM";
			this.groupboxGprsSIM.TabStop = false;
			// 
			// txtApnGprsPasswordSIM
			// 
			this.txtApnGprsPasswordSIM.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.txtApnGprsPasswordSIM, "txtApnGprsPasswordSIM");
			this.txtApnGprsPasswordSIM.Name = "txtApnGprsPasswordSIM";
			// 
			// labelGPRSpassword
			// 
			resources.ApplyResources(this.labelGPRSpassword, "labelGPRSpassword");
			this.labelGPRSpassword.ForeColor = System.Drawing.Color.White;
			this.labelGPRSpassword.Name = "labelGPRSpassword";
			// 
			// txtApnGprsUserSIM
			// 
			this.txtApnGprsUserSIM.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.txtApnGprsUserSIM, "txtApnGprsUserSIM");
			this.txtApnGprsUserSIM.Name = "txtApnGprsUserSIM";
			// 
			// labelGPRSuser
			// 
			resources.ApplyResources(this.labelGPRSuser, "labelGPRSuser");
			this.labelGPRSuser.ForeColor = System.Drawing.Color.White;
			this.labelGPRSuser.Name = "labelGPRSuser";
			// 
			// label40
			// 
			resources.ApplyResources(this.label40, "label40");
			this.label40.ForeColor = System.Drawing.Color.White;
			this.label40.Name = "label40";
			// 
			// comboGprsAbilSIM
			// 
			this.comboGprsAbilSIM.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboGprsAbilSIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboGprsAbilSIM, "comboGprsAbilSIM");
			this.comboGprsAbilSIM.ForeColor = System.Drawing.Color.Black;
			this.comboGprsAbilSIM.FormattingEnabled = true;
			this.comboGprsAbilSIM.Items.AddRange(new object[] {
            resources.GetString("comboGprsAbilSIM.Items"),
            resources.GetString("comboGprsAbilSIM.Items1")});
			this.comboGprsAbilSIM.Name = "comboGprsAbilSIM";
			this.comboGprsAbilSIM.SelectedIndexChanged += new System.EventHandler(this.comboGprsAbilSIM_SelectedIndexChanged);
			// 
			// txtApnGprsSIM
			// 
			this.txtApnGprsSIM.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.txtApnGprsSIM, "txtApnGprsSIM");
			this.txtApnGprsSIM.Name = "txtApnGprsSIM";
			// 
			// label59
			// 
			resources.ApplyResources(this.label59, "label59");
			this.label59.ForeColor = System.Drawing.Color.White;
			this.label59.Name = "label59";
			// 
			// groupBox1
			// 
			this.groupBox1.BackColor = System.Drawing.Color.Transparent;
			this.groupBox1.Controls.Add(this.comboOperatoreSIM);
			this.groupBox1.Controls.Add(this.label30);
			this.groupBox1.Controls.Add(this.label31);
			this.groupBox1.Controls.Add(this.comboPinAbilSIM);
			this.groupBox1.Controls.Add(this.comboTipoSIM);
			this.groupBox1.Controls.Add(this.textPinCodeSIM);
			this.groupBox1.Controls.Add(this.label32);
			this.groupBox1.Controls.Add(this.Label56);
			resources.ApplyResources(this.groupBox1, "groupBox1");
			this.groupBox1.ForeColor = System.Drawing.Color.White;
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.TabStop = false;
			// 
			// comboOperatoreSIM
			// 
			this.comboOperatoreSIM.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboOperatoreSIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboOperatoreSIM, "comboOperatoreSIM");
			this.comboOperatoreSIM.ForeColor = System.Drawing.Color.Black;
			this.comboOperatoreSIM.FormattingEnabled = true;
			this.comboOperatoreSIM.Items.AddRange(new object[] {
            resources.GetString("comboOperatoreSIM.Items"),
            resources.GetString("comboOperatoreSIM.Items1"),
            resources.GetString("comboOperatoreSIM.Items2"),
            resources.GetString("comboOperatoreSIM.Items3")});
			this.comboOperatoreSIM.Name = "comboOperatoreSIM";
			this.comboOperatoreSIM.SelectedIndexChanged += new System.EventHandler(this.comboOperatoreSIM_SelectedIndexChanged);
			// 
			// label30
			// 
			resources.ApplyResources(this.label30, "label30");
			this.label30.ForeColor = System.Drawing.Color.White;
			this.label30.Name = "label30";
			// 
			// label31
			// 
			resources.ApplyResources(this.label31, "label31");
			this.label31.ForeColor = System.Drawing.Color.White;
			this.label31.Name = "label31";
			// 
			// comboPinAbilSIM
			// 
			this.comboPinAbilSIM.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboPinAbilSIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboPinAbilSIM, "comboPinAbilSIM");
			this.comboPinAbilSIM.ForeColor = System.Drawing.Color.Black;
			this.comboPinAbilSIM.FormattingEnabled = true;
			this.comboPinAbilSIM.Items.AddRange(new object[] {
            resources.GetString("comboPinAbilSIM.Items"),
            resources.GetString("comboPinAbilSIM.Items1")});
			this.comboPinAbilSIM.Name = "comboPinAbilSIM";
			this.comboPinAbilSIM.SelectedIndexChanged += new System.EventHandler(this.comboPinAbilSIM_SelectedIndexChanged);
			// 
			// comboTipoSIM
			// 
			this.comboTipoSIM.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboTipoSIM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboTipoSIM, "comboTipoSIM");
			this.comboTipoSIM.ForeColor = System.Drawing.Color.Black;
			this.comboTipoSIM.FormattingEnabled = true;
			this.comboTipoSIM.Items.AddRange(new object[] {
            resources.GetString("comboTipoSIM.Items"),
            resources.GetString("comboTipoSIM.Items1")});
			this.comboTipoSIM.Name = "comboTipoSIM";
			this.comboTipoSIM.SelectedIndexChanged += new System.EventHandler(this.comboTipoSIM_SelectedIndexChanged);
			// 
			// textPinCodeSIM
			// 
			this.textPinCodeSIM.BackColor = System.Drawing.Color.White;
			resources.ApplyResources(this.textPinCodeSIM, "textPinCodeSIM");
			this.textPinCodeSIM.Name = "textPinCodeSIM";
			// 
			// label32
			// 
			resources.ApplyResources(this.label32, "label32");
			this.label32.ForeColor = System.Drawing.Color.White;
			this.label32.Name = "label32";
			// 
			// Label56
			// 
			resources.ApplyResources(this.Label56, "Label56");
			this.Label56.ForeColor = System.Drawing.Color.White;
			this.Label56.Name = "Label56";
			// 
			// Label67
			// 
			resources.ApplyResources(this.Label67, "Label67");
			this.Label67.BackColor = System.Drawing.Color.Transparent;
			this.Label67.ForeColor = System.Drawing.Color.White;
			this.Label67.Name = "Label67";
			// 
			// tabPage3
			// 
			this.tabPage3.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage3.Controls.Add(this.LabelSendDeviceMail1);
			this.tabPage3.Controls.Add(this.btnSendMailCfg);
			this.tabPage3.Controls.Add(this.Label101);
			this.tabPage3.Controls.Add(this.LabelSendDevice1);
			this.tabPage3.Controls.Add(this.label29);
			this.tabPage3.Controls.Add(this.pBar3);
			this.tabPage3.Controls.Add(this.btnSendStrum);
			this.tabPage3.Controls.Add(this.btnChangeCfg);
			resources.ApplyResources(this.tabPage3, "tabPage3");
			this.tabPage3.Name = "tabPage3";
			// 
			// LabelSendDeviceMail1
			// 
			resources.ApplyResources(this.LabelSendDeviceMail1, "LabelSendDeviceMail1");
			this.LabelSendDeviceMail1.BackColor = System.Drawing.Color.Transparent;
			this.LabelSendDeviceMail1.ForeColor = System.Drawing.Color.White;
			this.LabelSendDeviceMail1.Name = "LabelSendDeviceMail1";
			// 
			// btnSendMailCfg
			// 
			this.btnSendMailCfg.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.btnSendMailCfg, "btnSendMailCfg");
			this.btnSendMailCfg.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnSendMailCfg.Image = global::Easy_AlriVan.Properties.Resources.invia_a_Z_mail_trasp;
			this.btnSendMailCfg.Name = "btnSendMailCfg";
			this.btnSendMailCfg.UseVisualStyleBackColor = false;
			this.btnSendMailCfg.Click += new System.EventHandler(this.btnSendMailCfg_Click);
			// 
			// Label101
			// 
			resources.ApplyResources(this.Label101, "Label101");
			this.Label101.BackColor = System.Drawing.Color.Transparent;
			this.Label101.ForeColor = System.Drawing.Color.White;
			this.Label101.Name = "Label101";
			// 
			// LabelSendDevice1
			// 
			resources.ApplyResources(this.LabelSendDevice1, "LabelSendDevice1");
			this.LabelSendDevice1.BackColor = System.Drawing.Color.Transparent;
			this.LabelSendDevice1.ForeColor = System.Drawing.Color.White;
			this.LabelSendDevice1.Name = "LabelSendDevice1";
			// 
			// label29
			// 
			resources.ApplyResources(this.label29, "label29");
			this.label29.BackColor = System.Drawing.Color.Transparent;
			this.label29.ForeColor = System.Drawing.Color.White;
			this.label29.Name = "label29";
			// 
			// pBar3
			// 
			this.pBar3.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.pBar3, "pBar3");
			this.pBar3.Name = "pBar3";
			this.pBar3.Value = 35;
			// 
			// btnSendStrum
			// 
			this.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.btnSendStrum, "btnSendStrum");
			this.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnSendStrum.Image = global::Easy_AlriVan.Properties.Resources.invia_a_Z_trasp;
			this.btnSendStrum.Name = "btnSendStrum";
			this.btnSendStrum.UseVisualStyleBackColor = false;
			this.btnSendStrum.Click += new System.EventHandler(this.btnSendStrum_Click);
			// 
			// btnChangeCfg
			// 
			this.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.btnChangeCfg, "btnChangeCfg");
			this.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnChangeCfg.Name = "btnChangeCfg";
			this.btnChangeCfg.UseVisualStyleBackColor = false;
			this.btnChangeCfg.Click += new System.EventHandler(this.btnChangeCfg_Click);
			// 
			// tabPage2
			// 
			this.tabPage2.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage2.Controls.Add(this.Label100);
			this.tabPage2.Controls.Add(this.Label35);
			this.tabPage2.Controls.Add(this.LabelReadFromDevice);
			this.tabPage2.Controls.Add(this.pBar2);
			this.tabPage2.Controls.Add(this.btnLoadStrum);
			this.tabPage2.Controls.Add(this.btnLoadFile);
			resources.ApplyResources(this.tabPage2, "tabPage2");
			this.tabPage2.Name = "tabPage2";
			// 
			// Label100
			// 
			resources.ApplyResources(this.Label100, "Label100");
			this.Label100.BackColor = System.Drawing.Color.Transparent;
			this.Label100.ForeColor = System.Drawing.Color.White;
			this.Label100.Name = "Label100";
			// 
			// Label35
			// 
			resources.ApplyResources(this.Label35, "Label35");
			this.Label35.BackColor = System.Drawing.Color.Transparent;
			this.Label35.ForeColor = System.Drawing.Color.White;
			this.Label35.Name = "Label35";
			// 
			// LabelReadFromDevice
			// 
			resources.ApplyResources(this.LabelReadFromDevice, "LabelReadFromDevice");
			this.LabelReadFromDevice.BackColor = System.Drawing.Color.Transparent;
			this.LabelReadFromDevice.ForeColor = System.Drawing.Color.White;
			this.LabelReadFromDevice.Name = "LabelReadFromDevice";
			// 
			// pBar2
			// 
			this.pBar2.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.pBar2, "pBar2");
			this.pBar2.Name = "pBar2";
			this.pBar2.Value = 35;
			// 
			// btnLoadStrum
			// 
			this.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnLoadStrum.Image = global::Easy_AlriVan.Properties.Resources.apri_da_z_trasp;
			resources.ApplyResources(this.btnLoadStrum, "btnLoadStrum");
			this.btnLoadStrum.Name = "btnLoadStrum";
			this.btnLoadStrum.UseVisualStyleBackColor = false;
			this.btnLoadStrum.Click += new System.EventHandler(this.btnLoadStrum_Click);
			// 
			// btnLoadFile
			// 
			this.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnLoadFile, "btnLoadFile");
			this.btnLoadFile.Name = "btnLoadFile";
			this.btnLoadFile.UseVisualStyleBackColor = false;
			this.btnLoadFile.Click += new System.EventHandler(this.btnLoadFile_Click);
			// 
			// tabPage1
			// 
			this.tabPage1.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage1.Controls.Add(this.Label125);
			this.tabPage1.Controls.Add(this.Label36);
			this.tabPage1.Controls.Add(this.label27);
			this.tabPage1.Controls.Add(this.label28);
			this.tabPage1.Controls.Add(this.btnTestCfg);
			this.tabPage1.Controls.Add(this.btnReadCfg);
			this.tabPage1.Controls.Add(this.btnNuovaCfg);
			resources.ApplyResources(this.tabPage1, "tabPage1");
			this.tabPage1.Name = "tabPage1";
			// 
			// Label125
			// 
			resources.ApplyResources(this.Label125, "Label125");
			this.Label125.BackColor = System.Drawing.Color.Transparent;
			this.Label125.ForeColor = System.Drawing.Color.White;
			this.Label125.Name = "Label125";
			// 
			// Label36
			// 
			resources.ApplyResources(this.Label36, "Label36");
			this.Label36.BackColor = System.Drawing.Color.Transparent;
			this.Label36.ForeColor = System.Drawing.Color.White;
			this.Label36.Name = "Label36";
			// 
			// label27
			// 
			resources.ApplyResources(this.label27, "label27");
			this.label27.BackColor = System.Drawing.Color.Transparent;
			this.label27.ForeColor = System.Drawing.Color.White;
			this.label27.Name = "label27";
			// 
			// label28
			// 
			resources.ApplyResources(this.label28, "label28");
			this.label28.BackColor = System.Drawing.Color.Transparent;
			this.label28.ForeColor = System.Drawing.Color.White;
			this.label28.Name = "label28";
			// 
			// btnTestCfg
			// 
			this.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnTestCfg.Image = global::Easy_AlriVan.Properties.Resources.prova_conf_trasp;
			resources.ApplyResources(this.btnTestCfg, "btnTestCfg");
			this.btnTestCfg.Name = "btnTestCfg";
			this.btnTestCfg.UseVisualStyleBackColor = false;
			this.btnTestCfg.Click += new System.EventHandler(this.btnTestCfg_Click);
			// 
			// btnReadCfg
			// 
			this.btnReadCfg.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnReadCfg.BackgroundImage = global::Easy_AlriVan.Properties.Resources.apri_conf_trasp_z;
			resources.ApplyResources(this.btnReadCfg, "btnReadCfg");
			this.btnReadCfg.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnReadCfg.Name = "btnReadCfg";
			this.btnReadCfg.UseVisualStyleBackColor = false;
			this.btnReadCfg.Click += new System.EventHandler(this.btnReadCfg_Click);
			// 
			// btnNuovaCfg
			// 
			this.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnNuovaCfg.Image = global::Easy_AlriVan.Properties.Resources.nuova_conf;
			resources.ApplyResources(this.btnNuovaCfg, "btnNuovaCfg");
			this.btnNuovaCfg.Name = "btnNuovaCfg";
			this.btnNuovaCfg.UseVisualStyleBackColor = false;
			this.btnNuovaCfg.Click += new System.EventHandler(this.btnNuovaCfg_Click);
			// 
			// Tab
			// 
			this.Tab.Controls.Add(this.tabPage28);
			this.Tab.Controls.Add(this.tabPage29);
			this.Tab.Controls.Add(this.tabPage33);
			this.Tab.Controls.Add(this.tabPage34);
			this.Tab.Controls.Add(this.tabPage35);
			this.Tab.Controls.Add(this.tabPage36);
			this.Tab.Controls.Add(this.tabPage37);
			this.Tab.Controls.Add(this.tabPage38);
			this.Tab.Controls.Add(this.tabPage1);
			this.Tab.Controls.Add(this.tabPage2);
			this.Tab.Controls.Add(this.tabPage3);
			this.Tab.Controls.Add(this.tabPage4);
			this.Tab.Controls.Add(this.tabPage5);
			this.Tab.Controls.Add(this.tabPage6);
			this.Tab.Controls.Add(this.tabPage7);
			this.Tab.Controls.Add(this.tabPage8);
			this.Tab.Controls.Add(this.tabPage9);
			this.Tab.Controls.Add(this.tabPage10);
			this.Tab.Controls.Add(this.tabPage11);
			this.Tab.Controls.Add(this.tabPage12);
			this.Tab.Controls.Add(this.tabPage13);
			this.Tab.Controls.Add(this.tabPage14);
			this.Tab.Controls.Add(this.tabPage15);
			this.Tab.Controls.Add(this.tabPage16);
			this.Tab.Controls.Add(this.tabPage22);
			this.Tab.Controls.Add(this.tabPage17);
			this.Tab.Controls.Add(this.tabPage23);
			this.Tab.Controls.Add(this.tabPage26);
			this.Tab.Controls.Add(this.tabPage24);
			this.Tab.Controls.Add(this.tabPage25);
			this.Tab.Controls.Add(this.tabPage40);
			this.Tab.Controls.Add(this.tabPage39);
			this.Tab.Controls.Add(this.tabPage45);
			this.Tab.Controls.Add(this.tabPage53);
			this.Tab.Controls.Add(this.tabPage54);
			this.Tab.Controls.Add(this.tabPage58);
			this.Tab.Controls.Add(this.tabPage51);
			this.Tab.Controls.Add(this.tabPage50);
			this.Tab.Controls.Add(this.tabPage63);
			this.Tab.Controls.Add(this.tabPage64);
			this.Tab.Controls.Add(this.tabPage52);
			resources.ApplyResources(this.Tab, "Tab");
			this.Tab.Name = "Tab";
			this.Tab.SelectedIndex = 0;
			// 
			// tabPage28
			// 
			this.tabPage28.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage28.Controls.Add(this.checkBoxDimostrativa);
			this.tabPage28.Controls.Add(this.pictureBox3);
			this.tabPage28.Controls.Add(this.pictureBox4);
			this.tabPage28.Controls.Add(this.label264);
			this.tabPage28.Controls.Add(this.label265);
			this.tabPage28.Controls.Add(this.label277);
			this.tabPage28.Controls.Add(this.Label_version);
			this.tabPage28.Controls.Add(this.label278);
			this.tabPage28.Controls.Add(this.label291);
			resources.ApplyResources(this.tabPage28, "tabPage28");
			this.tabPage28.Name = "tabPage28";
			// 
			// pictureBox3
			// 
            this.pictureBox3.Image = global::Easy_AlriVan.Properties.Resources.logo_dratefen;
			resources.ApplyResources(this.pictureBox3, "pictureBox3");
			this.pictureBox3.Name = "pictureBox3";
			this.pictureBox3.TabStop = false;
			// 
			// pictureBox4
			// 
            this.pictureBox4.Image = global::Easy_AlriVan.Properties.Resources.nuovo_logo_Dratefen_little;
			resources.ApplyResources(this.pictureBox4, "pictureBox4");
			this.pictureBox4.Name = "pictureBox4";
			this.pictureBox4.TabStop = false;
			// 
			// label264
			// 
			resources.ApplyResources(this.label264, "label264");
			this.label264.BackColor = System.Drawing.Color.Transparent;
			this.label264.ForeColor = System.Drawing.Color.White;
			this.label264.Name = "label264";
			// 
			// label265
			// 
			resources.ApplyResources(this.label265, "label265");
			this.label265.BackColor = System.Drawing.Color.Transparent;
			this.label265.ForeColor = System.Drawing.Color.White;
			this.label265.Name = "label265";
			// 
			// label277
			// 
			resources.ApplyResources(this.label277, "label277");
			this.label277.BackColor = System.Drawing.Color.Transparent;
			this.label277.ForeColor = System.Drawing.Color.White;
			this.label277.Name = "label277";
			// 
			// Label_version
			// 
			resources.ApplyResources(this.Label_version, "Label_version");
			this.Label_version.BackColor = System.Drawing.Color.Transparent;
			this.Label_version.ForeColor = System.Drawing.Color.Red;
			this.Label_version.Name = "Label_version";
			// 
			// label278
			// 
			resources.ApplyResources(this.label278, "label278");
			this.label278.BackColor = System.Drawing.Color.Transparent;
			this.label278.ForeColor = System.Drawing.Color.White;
			this.label278.Name = "label278";
			// 
			// label291
			// 
			resources.ApplyResources(this.label291, "label291");
			this.label291.BackColor = System.Drawing.Color.Transparent;
			this.label291.ForeColor = System.Drawing.Color.Red;
			this.label291.Name = "label291";
			// 
			// tabPage29
			// 
			this.tabPage29.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage29.Controls.Add(this.pictureBox5);
			this.tabPage29.Controls.Add(this.pictureBox6);
			this.tabPage29.Controls.Add(this.label292);
			this.tabPage29.Controls.Add(this.label304);
			this.tabPage29.Controls.Add(this.label305);
			this.tabPage29.Controls.Add(this.label318);
			this.tabPage29.Controls.Add(this.picMYALARM2);
			this.tabPage29.Controls.Add(this.picZGPRS2);
			this.tabPage29.Controls.Add(this.label319);
			resources.ApplyResources(this.tabPage29, "tabPage29");
			this.tabPage29.Name = "tabPage29";
			// 
			// pictureBox5
			// 
            this.pictureBox5.Image = global::Easy_AlriVan.Properties.Resources.logo_dratefen;
			resources.ApplyResources(this.pictureBox5, "pictureBox5");
			this.pictureBox5.Name = "pictureBox5";
			this.pictureBox5.TabStop = false;
			// 
			// pictureBox6
			// 
            this.pictureBox6.Image = global::Easy_AlriVan.Properties.Resources.nuovo_logo_Dratefen_little;
			resources.ApplyResources(this.pictureBox6, "pictureBox6");
			this.pictureBox6.Name = "pictureBox6";
			this.pictureBox6.TabStop = false;
			// 
			// label292
			// 
			resources.ApplyResources(this.label292, "label292");
			this.label292.BackColor = System.Drawing.Color.Transparent;
			this.label292.ForeColor = System.Drawing.Color.White;
			this.label292.Name = "label292";
			// 
			// label304
			// 
			resources.ApplyResources(this.label304, "label304");
			this.label304.BackColor = System.Drawing.Color.Transparent;
			this.label304.ForeColor = System.Drawing.Color.White;
			this.label304.Name = "label304";
			// 
			// label305
			// 
			resources.ApplyResources(this.label305, "label305");
			this.label305.BackColor = System.Drawing.Color.Transparent;
			this.label305.ForeColor = System.Drawing.Color.White;
			this.label305.Name = "label305";
			// 
			// label318
			// 
			resources.ApplyResources(this.label318, "label318");
			this.label318.BackColor = System.Drawing.Color.Transparent;
			this.label318.ForeColor = System.Drawing.Color.White;
			this.label318.Name = "label318";
			// 
			// picMYALARM2
			// 
			this.picMYALARM2.BackColor = System.Drawing.Color.Transparent;
			this.picMYALARM2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.picMYALARM2.Cursor = System.Windows.Forms.Cursors.Hand;
            this.picMYALARM2.Image = global::Easy_AlriVan.Properties.Resources.MyALARM2_small_;
			resources.ApplyResources(this.picMYALARM2, "picMYALARM2");
			this.picMYALARM2.Name = "picMYALARM2";
			this.picMYALARM2.TabStop = false;
			this.picMYALARM2.Click += new System.EventHandler(this.picMYALARM2_Click);
			// 
			// picZGPRS2
			// 
			this.picZGPRS2.BackColor = System.Drawing.Color.Transparent;
			this.picZGPRS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.picZGPRS2.Cursor = System.Windows.Forms.Cursors.Hand;
            this.picZGPRS2.Image = global::Easy_AlriVan.Properties.Resources.z_gprs2;
			resources.ApplyResources(this.picZGPRS2, "picZGPRS2");
			this.picZGPRS2.Name = "picZGPRS2";
			this.picZGPRS2.TabStop = false;
			this.picZGPRS2.Click += new System.EventHandler(this.picZGPRS2_Click);
			// 
			// label319
			// 
			resources.ApplyResources(this.label319, "label319");
			this.label319.BackColor = System.Drawing.Color.Transparent;
			this.label319.ForeColor = System.Drawing.Color.White;
			this.label319.Name = "label319";
			// 
			// tabPage33
			// 
			this.tabPage33.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage33.Controls.Add(this.pictureBox8);
			this.tabPage33.Controls.Add(this.pictureBox7);
			this.tabPage33.Controls.Add(this.PictureBox1);
			this.tabPage33.Controls.Add(this.label331);
			this.tabPage33.Controls.Add(this.btnBootLoader_ZGPRS);
			this.tabPage33.Controls.Add(this.label332);
			this.tabPage33.Controls.Add(this.label353);
			this.tabPage33.Controls.Add(this.label354);
			this.tabPage33.Controls.Add(this.label374);
			this.tabPage33.Controls.Add(this.label375);
			this.tabPage33.Controls.Add(this.btnOffline_ZGPRS);
			this.tabPage33.Controls.Add(this.btnRicercaAut_ZGPRS);
			resources.ApplyResources(this.tabPage33, "tabPage33");
			this.tabPage33.Name = "tabPage33";
			// 
			// pictureBox8
			// 
            this.pictureBox8.Image = global::Easy_AlriVan.Properties.Resources.nuovo_logo_Dratefen_little;
			resources.ApplyResources(this.pictureBox8, "pictureBox8");
			this.pictureBox8.Name = "pictureBox8";
			this.pictureBox8.TabStop = false;
			// 
			// pictureBox7
			// 
            this.pictureBox7.Image = global::Easy_AlriVan.Properties.Resources.logo_dratefen;
			resources.ApplyResources(this.pictureBox7, "pictureBox7");
			this.pictureBox7.Name = "pictureBox7";
			this.pictureBox7.TabStop = false;
			// 
			// PictureBox1
			// 
			this.PictureBox1.BackColor = System.Drawing.Color.Transparent;
            this.PictureBox1.Image = global::Easy_AlriVan.Properties.Resources.connessione_ZGPRS2;
			resources.ApplyResources(this.PictureBox1, "PictureBox1");
			this.PictureBox1.Name = "PictureBox1";
			this.PictureBox1.TabStop = false;
			// 
			// label331
			// 
			resources.ApplyResources(this.label331, "label331");
			this.label331.BackColor = System.Drawing.Color.Transparent;
			this.label331.ForeColor = System.Drawing.Color.White;
			this.label331.Name = "label331";
			// 
			// btnBootLoader_ZGPRS
			// 
			this.btnBootLoader_ZGPRS.BackColor = System.Drawing.Color.Transparent;
			this.btnBootLoader_ZGPRS.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnBootLoader_ZGPRS, "btnBootLoader_ZGPRS");
			this.btnBootLoader_ZGPRS.Name = "btnBootLoader_ZGPRS";
			this.btnBootLoader_ZGPRS.UseVisualStyleBackColor = false;
			this.btnBootLoader_ZGPRS.Click += new System.EventHandler(this.btnBootLoader_DEVICE_Click);
			// 
			// label332
			// 
			resources.ApplyResources(this.label332, "label332");
			this.label332.BackColor = System.Drawing.Color.Transparent;
			this.label332.ForeColor = System.Drawing.Color.White;
			this.label332.Name = "label332";
			// 
			// label353
			// 
			resources.ApplyResources(this.label353, "label353");
			this.label353.BackColor = System.Drawing.Color.Transparent;
			this.label353.ForeColor = System.Drawing.Color.White;
			this.label353.Name = "label353";
			// 
			// label354
			// 
			resources.ApplyResources(this.label354, "label354");
			this.label354.BackColor = System.Drawing.Color.Transparent;
			this.label354.ForeColor = System.Drawing.Color.White;
			this.label354.Name = "label354";
			// 
			// label374
			// 
			resources.ApplyResources(this.label374, "label374");
			this.label374.BackColor = System.Drawing.Color.Transparent;
			this.label374.ForeColor = System.Drawing.Color.White;
			this.label374.Name = "label374";
			// 
			// label375
			// 
			resources.ApplyResources(this.label375, "label375");
			this.label375.BackColor = System.Drawing.Color.Transparent;
			this.label375.ForeColor = System.Drawing.Color.White;
			this.label375.Name = "label375";
			// 
			// btnOffline_ZGPRS
			// 
			this.btnOffline_ZGPRS.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.btnOffline_ZGPRS, "btnOffline_ZGPRS");
			this.btnOffline_ZGPRS.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnOffline_ZGPRS.Image = global::Easy_AlriVan.Properties.Resources.offline_Z;
			this.btnOffline_ZGPRS.Name = "btnOffline_ZGPRS";
			this.btnOffline_ZGPRS.UseVisualStyleBackColor = false;
			this.btnOffline_ZGPRS.Click += new System.EventHandler(this.btnOffline_ZDEVICES_Click);
			// 
			// btnRicercaAut_ZGPRS
			// 
			this.btnRicercaAut_ZGPRS.BackColor = System.Drawing.Color.Transparent;
			this.btnRicercaAut_ZGPRS.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnRicercaAut_ZGPRS, "btnRicercaAut_ZGPRS");
			this.btnRicercaAut_ZGPRS.Name = "btnRicercaAut_ZGPRS";
			this.btnRicercaAut_ZGPRS.UseVisualStyleBackColor = false;
			this.btnRicercaAut_ZGPRS.Click += new System.EventHandler(this.btnRicercaAut_ZDEVICES_Click);
			// 
			// tabPage34
			// 
			this.tabPage34.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage34.Controls.Add(this.pictureBox9);
			this.tabPage34.Controls.Add(this.pictureBox10);
			this.tabPage34.Controls.Add(this.label412);
			this.tabPage34.Controls.Add(this.label425);
			this.tabPage34.Controls.Add(this.label426);
			this.tabPage34.Controls.Add(this.label427);
			this.tabPage34.Controls.Add(this.pictureBox2);
			this.tabPage34.Controls.Add(this.btnBootLoader_MYALARM);
			this.tabPage34.Controls.Add(this.label429);
			this.tabPage34.Controls.Add(this.label430);
			this.tabPage34.Controls.Add(this.btnOffline_MYALARM);
			this.tabPage34.Controls.Add(this.btnRicercaAut_MYALARM);
			resources.ApplyResources(this.tabPage34, "tabPage34");
			this.tabPage34.Name = "tabPage34";
			// 
			// pictureBox9
			// 
            this.pictureBox9.Image = global::Easy_AlriVan.Properties.Resources.nuovo_logo_Dratefen_little;
			resources.ApplyResources(this.pictureBox9, "pictureBox9");
			this.pictureBox9.Name = "pictureBox9";
			this.pictureBox9.TabStop = false;
			// 
			// pictureBox10
			// 
            this.pictureBox10.Image = global::Easy_AlriVan.Properties.Resources.logo_dratefen;
			resources.ApplyResources(this.pictureBox10, "pictureBox10");
			this.pictureBox10.Name = "pictureBox10";
			this.pictureBox10.TabStop = false;
			// 
			// label412
			// 
			resources.ApplyResources(this.label412, "label412");
			this.label412.BackColor = System.Drawing.Color.Transparent;
			this.label412.ForeColor = System.Drawing.Color.White;
			this.label412.Name = "label412";
			// 
			// label425
			// 
			resources.ApplyResources(this.label425, "label425");
			this.label425.BackColor = System.Drawing.Color.Transparent;
			this.label425.ForeColor = System.Drawing.Color.White;
			this.label425.Name = "label425";
			// 
			// label426
			// 
			resources.ApplyResources(this.label426, "label426");
			this.label426.BackColor = System.Drawing.Color.Transparent;
			this.label426.ForeColor = System.Drawing.Color.White;
			this.label426.Name = "label426";
			// 
			// label427
			// 
			resources.ApplyResources(this.label427, "label427");
			this.label427.BackColor = System.Drawing.Color.Transparent;
			this.label427.ForeColor = System.Drawing.Color.White;
			this.label427.Name = "label427";
			// 
			// pictureBox2
			// 
			this.pictureBox2.BackColor = System.Drawing.Color.Transparent;
            this.pictureBox2.Image = global::Easy_AlriVan.Properties.Resources.connessione_MyALARM2;
			resources.ApplyResources(this.pictureBox2, "pictureBox2");
			this.pictureBox2.Name = "pictureBox2";
			this.pictureBox2.TabStop = false;
			// 
			// btnBootLoader_MYALARM
			// 
			this.btnBootLoader_MYALARM.BackColor = System.Drawing.Color.Transparent;
			this.btnBootLoader_MYALARM.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnBootLoader_MYALARM, "btnBootLoader_MYALARM");
			this.btnBootLoader_MYALARM.Name = "btnBootLoader_MYALARM";
			this.btnBootLoader_MYALARM.UseVisualStyleBackColor = false;
			this.btnBootLoader_MYALARM.Click += new System.EventHandler(this.btnBootLoader_DEVICE_Click);
			// 
			// label429
			// 
			resources.ApplyResources(this.label429, "label429");
			this.label429.BackColor = System.Drawing.Color.Transparent;
			this.label429.ForeColor = System.Drawing.Color.White;
			this.label429.Name = "label429";
			// 
			// label430
			// 
			resources.ApplyResources(this.label430, "label430");
			this.label430.BackColor = System.Drawing.Color.Transparent;
			this.label430.ForeColor = System.Drawing.Color.White;
			this.label430.Name = "label430";
			// 
			// btnOffline_MYALARM
			// 
			this.btnOffline_MYALARM.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.btnOffline_MYALARM, "btnOffline_MYALARM");
			this.btnOffline_MYALARM.Cursor = System.Windows.Forms.Cursors.Hand;
			this.btnOffline_MYALARM.Image = global::Easy_AlriVan.Properties.Resources.offline_trasp_MyALARM2;
			this.btnOffline_MYALARM.Name = "btnOffline_MYALARM";
			this.btnOffline_MYALARM.UseVisualStyleBackColor = false;
			this.btnOffline_MYALARM.Click += new System.EventHandler(this.btnOffline_ZDEVICES_Click);
			// 
			// btnRicercaAut_MYALARM
			// 
			this.btnRicercaAut_MYALARM.BackColor = System.Drawing.Color.Transparent;
			this.btnRicercaAut_MYALARM.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnRicercaAut_MYALARM, "btnRicercaAut_MYALARM");
			this.btnRicercaAut_MYALARM.Name = "btnRicercaAut_MYALARM";
			this.btnRicercaAut_MYALARM.UseVisualStyleBackColor = false;
			this.btnRicercaAut_MYALARM.Click += new System.EventHandler(this.btnRicercaAut_ZDEVICES_Click);
			// 
			// tabPage35
			// 
			this.tabPage35.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage35.Controls.Add(this.labelLookingRicAutAL);
			this.tabPage35.Controls.Add(this.labelRicAutAL);
			this.tabPage35.Controls.Add(this.pictureBox11);
			this.tabPage35.Controls.Add(this.pictureBox12);
			this.tabPage35.Controls.Add(this.labelLookingRicAut);
			this.tabPage35.Controls.Add(this.labelRicAut);
			this.tabPage35.Controls.Add(this.btnStopRicAut_ZGPRS);
			this.tabPage35.Controls.Add(this.pBarRicercaAut);
			resources.ApplyResources(this.tabPage35, "tabPage35");
			this.tabPage35.Name = "tabPage35";
			// 
			// labelLookingRicAutAL
			// 
			resources.ApplyResources(this.labelLookingRicAutAL, "labelLookingRicAutAL");
			this.labelLookingRicAutAL.BackColor = System.Drawing.Color.Transparent;
			this.labelLookingRicAutAL.ForeColor = System.Drawing.Color.White;
			this.labelLookingRicAutAL.Name = "labelLookingRicAutAL";
			// 
			// labelRicAutAL
			// 
			resources.ApplyResources(this.labelRicAutAL, "labelRicAutAL");
			this.labelRicAutAL.ForeColor = System.Drawing.Color.White;
			this.labelRicAutAL.Name = "labelRicAutAL";
			// 
			// pictureBox11
			// 
            this.pictureBox11.Image = global::Easy_AlriVan.Properties.Resources.nuovo_logo_Dratefen_little;
			resources.ApplyResources(this.pictureBox11, "pictureBox11");
			this.pictureBox11.Name = "pictureBox11";
			this.pictureBox11.TabStop = false;
			// 
			// pictureBox12
			// 
            this.pictureBox12.Image = global::Easy_AlriVan.Properties.Resources.logo_dratefen;
			resources.ApplyResources(this.pictureBox12, "pictureBox12");
			this.pictureBox12.Name = "pictureBox12";
			this.pictureBox12.TabStop = false;
			// 
			// labelLookingRicAut
			// 
			resources.ApplyResources(this.labelLookingRicAut, "labelLookingRicAut");
			this.labelLookingRicAut.BackColor = System.Drawing.Color.Transparent;
			this.labelLookingRicAut.ForeColor = System.Drawing.Color.White;
			this.labelLookingRicAut.Name = "labelLookingRicAut";
			// 
			// labelRicAut
			// 
			resources.ApplyResources(this.labelRicAut, "labelRicAut");
			this.labelRicAut.ForeColor = System.Drawing.Color.White;
			this.labelRicAut.Name = "labelRicAut";
			// 
			// btnStopRicAut_ZGPRS
			// 
			this.btnStopRicAut_ZGPRS.BackColor = System.Drawing.Color.Transparent;
			this.btnStopRicAut_ZGPRS.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnStopRicAut_ZGPRS, "btnStopRicAut_ZGPRS");
			this.btnStopRicAut_ZGPRS.Name = "btnStopRicAut_ZGPRS";
			this.btnStopRicAut_ZGPRS.UseVisualStyleBackColor = false;
			this.btnStopRicAut_ZGPRS.Click += new System.EventHandler(this.btnStopRicAut_ZDEVICE_Click);
			// 
			// pBarRicercaAut
			// 
			this.pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.pBarRicercaAut, "pBarRicercaAut");
			this.pBarRicercaAut.Name = "pBarRicercaAut";
			this.pBarRicercaAut.Value = 50;
			// 
			// tabPage36
			// 
			this.tabPage36.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage36.Controls.Add(this.ButtonDebug_zgprs2);
			this.tabPage36.Controls.Add(this.label590);
			this.tabPage36.Controls.Add(this.ButtonContaore_zgprs2);
			this.tabPage36.Controls.Add(this.label518);
			this.tabPage36.Controls.Add(this.ButtonPerdite_zgprs2);
			this.tabPage36.Controls.Add(this.label431);
			this.tabPage36.Controls.Add(this.ButtonBlackout_zgprs2);
			this.tabPage36.Controls.Add(this.label432);
			this.tabPage36.Controls.Add(this.ButtonIngressi_zgprs2);
			this.tabPage36.Controls.Add(this.pictureBox15);
			this.tabPage36.Controls.Add(this.pictureBox16);
			this.tabPage36.Controls.Add(this.label475);
			this.tabPage36.Controls.Add(this.ButtonDataloggerAdv_zgprs2);
			this.tabPage36.Controls.Add(this.label476);
			this.tabPage36.Controls.Add(this.ButtonDatalogger_zgprs2);
			this.tabPage36.Controls.Add(this.label477);
			this.tabPage36.Controls.Add(this.label478);
			this.tabPage36.Controls.Add(this.label479);
			this.tabPage36.Controls.Add(this.ButtonAvanzata_zgprs2);
			this.tabPage36.Controls.Add(this.ButtonSolare_zgprs2);
			resources.ApplyResources(this.tabPage36, "tabPage36");
			this.tabPage36.Name = "tabPage36";
			// 
			// ButtonDebug_zgprs2
			// 
			this.ButtonDebug_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonDebug_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.ButtonDebug_zgprs2, "ButtonDebug_zgprs2");
			this.ButtonDebug_zgprs2.Name = "ButtonDebug_zgprs2";
			this.ButtonDebug_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonDebug_zgprs2.Click += new System.EventHandler(this.ButtonDebug_zgprs2_Click);
			// 
			// label590
			// 
			resources.ApplyResources(this.label590, "label590");
			this.label590.ForeColor = System.Drawing.Color.White;
			this.label590.Name = "label590";
			// 
			// ButtonContaore_zgprs2
			// 
			this.ButtonContaore_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonContaore_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonContaore_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.contaore;
			resources.ApplyResources(this.ButtonContaore_zgprs2, "ButtonContaore_zgprs2");
			this.ButtonContaore_zgprs2.Name = "ButtonContaore_zgprs2";
			this.ButtonContaore_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonContaore_zgprs2.Click += new System.EventHandler(this.ButtonContaore_zgprs2_Click);
			// 
			// label518
			// 
			resources.ApplyResources(this.label518, "label518");
			this.label518.ForeColor = System.Drawing.Color.White;
			this.label518.Name = "label518";
			// 
			// ButtonPerdite_zgprs2
			// 
			this.ButtonPerdite_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonPerdite_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonPerdite_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.controllo_perdite;
			resources.ApplyResources(this.ButtonPerdite_zgprs2, "ButtonPerdite_zgprs2");
			this.ButtonPerdite_zgprs2.Name = "ButtonPerdite_zgprs2";
			this.ButtonPerdite_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonPerdite_zgprs2.Click += new System.EventHandler(this.ButtonPerdite_zgprs2_Click);
			// 
			// label431
			// 
			resources.ApplyResources(this.label431, "label431");
			this.label431.ForeColor = System.Drawing.Color.White;
			this.label431.Name = "label431";
			// 
			// ButtonBlackout_zgprs2
			// 
			this.ButtonBlackout_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonBlackout_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonBlackout_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.blackout;
			resources.ApplyResources(this.ButtonBlackout_zgprs2, "ButtonBlackout_zgprs2");
			this.ButtonBlackout_zgprs2.Name = "ButtonBlackout_zgprs2";
			this.ButtonBlackout_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonBlackout_zgprs2.Click += new System.EventHandler(this.ButtonBlackout_zgprs2_Click);
			// 
			// label432
			// 
			resources.ApplyResources(this.label432, "label432");
			this.label432.ForeColor = System.Drawing.Color.White;
			this.label432.Name = "label432";
			// 
			// ButtonIngressi_zgprs2
			// 
			this.ButtonIngressi_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonIngressi_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonIngressi_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.ingresso_analogico;
			resources.ApplyResources(this.ButtonIngressi_zgprs2, "ButtonIngressi_zgprs2");
			this.ButtonIngressi_zgprs2.Name = "ButtonIngressi_zgprs2";
			this.ButtonIngressi_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonIngressi_zgprs2.Click += new System.EventHandler(this.ButtonIngressi_zgprs2_Click);
			// 
			// pictureBox15
			// 
            this.pictureBox15.Image = global::Easy_AlriVan.Properties.Resources.nuovo_logo_Dratefen_little;
			resources.ApplyResources(this.pictureBox15, "pictureBox15");
			this.pictureBox15.Name = "pictureBox15";
			this.pictureBox15.TabStop = false;
			// 
			// pictureBox16
			// 
            this.pictureBox16.Image = global::Easy_AlriVan.Properties.Resources.logo_dratefen;
			resources.ApplyResources(this.pictureBox16, "pictureBox16");
			this.pictureBox16.Name = "pictureBox16";
			this.pictureBox16.TabStop = false;
			// 
			// label475
			// 
			resources.ApplyResources(this.label475, "label475");
			this.label475.ForeColor = System.Drawing.Color.White;
			this.label475.Name = "label475";
			// 
			// ButtonDataloggerAdv_zgprs2
			// 
			this.ButtonDataloggerAdv_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonDataloggerAdv_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDataloggerAdv_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.logger_adv;
			resources.ApplyResources(this.ButtonDataloggerAdv_zgprs2, "ButtonDataloggerAdv_zgprs2");
			this.ButtonDataloggerAdv_zgprs2.Name = "ButtonDataloggerAdv_zgprs2";
			this.ButtonDataloggerAdv_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonDataloggerAdv_zgprs2.Click += new System.EventHandler(this.ButtonDataloggerAdv_zgprs2_Click);
			// 
			// label476
			// 
			resources.ApplyResources(this.label476, "label476");
			this.label476.ForeColor = System.Drawing.Color.White;
			this.label476.Name = "label476";
			// 
			// ButtonDatalogger_zgprs2
			// 
			this.ButtonDatalogger_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonDatalogger_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDatalogger_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.logger;
			resources.ApplyResources(this.ButtonDatalogger_zgprs2, "ButtonDatalogger_zgprs2");
			this.ButtonDatalogger_zgprs2.Name = "ButtonDatalogger_zgprs2";
			this.ButtonDatalogger_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonDatalogger_zgprs2.Click += new System.EventHandler(this.ButtonDatalogger_zgprs2_Click);
			// 
			// label477
			// 
			resources.ApplyResources(this.label477, "label477");
			this.label477.ForeColor = System.Drawing.Color.White;
			this.label477.Name = "label477";
			// 
			// label478
			// 
			resources.ApplyResources(this.label478, "label478");
			this.label478.ForeColor = System.Drawing.Color.White;
			this.label478.Name = "label478";
			// 
			// label479
			// 
			resources.ApplyResources(this.label479, "label479");
			this.label479.ForeColor = System.Drawing.Color.White;
			this.label479.Name = "label479";
			// 
			// ButtonAvanzata_zgprs2
			// 
			this.ButtonAvanzata_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonAvanzata_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonAvanzata_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.libera;
			resources.ApplyResources(this.ButtonAvanzata_zgprs2, "ButtonAvanzata_zgprs2");
			this.ButtonAvanzata_zgprs2.Name = "ButtonAvanzata_zgprs2";
			this.ButtonAvanzata_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonAvanzata_zgprs2.Click += new System.EventHandler(this.ButtonAvanzata_zgprs2_Click);
			// 
			// ButtonSolare_zgprs2
			// 
			this.ButtonSolare_zgprs2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonSolare_zgprs2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonSolare_zgprs2.Image = global::Easy_AlriVan.Properties.Resources.pannello;
			resources.ApplyResources(this.ButtonSolare_zgprs2, "ButtonSolare_zgprs2");
			this.ButtonSolare_zgprs2.Name = "ButtonSolare_zgprs2";
			this.ButtonSolare_zgprs2.UseVisualStyleBackColor = false;
			this.ButtonSolare_zgprs2.Click += new System.EventHandler(this.ButtonSolare_zgprs2_Click);
			// 
			// tabPage37
			// 
			this.tabPage37.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage37.Controls.Add(this.label487);
			this.tabPage37.Controls.Add(this.label1069);
			this.tabPage37.Controls.Add(this.ButtonPool_myalarm2);
			this.tabPage37.Controls.Add(this.label723);
			this.tabPage37.Controls.Add(this.ButtonGPS_myalarm2);
			this.tabPage37.Controls.Add(this.label448);
			this.tabPage37.Controls.Add(this.ButtonCaldaie_myalarm2);
			this.tabPage37.Controls.Add(this.label395);
			this.tabPage37.Controls.Add(this.ButtonContaore_myalarm2);
			this.tabPage37.Controls.Add(this.label446);
			this.tabPage37.Controls.Add(this.ButtonLeak_myalarm2);
			this.tabPage37.Controls.Add(this.pictureBox17);
			this.tabPage37.Controls.Add(this.pictureBox18);
			this.tabPage37.Controls.Add(this.Label500);
			this.tabPage37.Controls.Add(this.ButtonDatalogger_myalarm2);
			this.tabPage37.Controls.Add(this.Label616);
			this.tabPage37.Controls.Add(this.ButtonIngressoAnalogico_myalarm2);
			this.tabPage37.Controls.Add(this.label480);
			this.tabPage37.Controls.Add(this.ButtonControlloBarche_myalarm2);
			this.tabPage37.Controls.Add(this.Label560);
			this.tabPage37.Controls.Add(this.Label559);
			this.tabPage37.Controls.Add(this.Label558);
			this.tabPage37.Controls.Add(this.Label557);
			this.tabPage37.Controls.Add(this.Label556);
			this.tabPage37.Controls.Add(this.Label555);
			this.tabPage37.Controls.Add(this.label486);
			this.tabPage37.Controls.Add(this.ButtonAvanzata_myalarm2);
			this.tabPage37.Controls.Add(this.ButtonAntifurto_myalarm2);
			this.tabPage37.Controls.Add(this.ButtonBlackout_myalarm2);
			this.tabPage37.Controls.Add(this.ButtonVending_myalarm2);
			this.tabPage37.Controls.Add(this.ButtonTimer_myalarm2);
			this.tabPage37.Controls.Add(this.ButtonSolare_myalarm2);
			this.tabPage37.Controls.Add(this.ButtonCancelli_myalarm2);
			resources.ApplyResources(this.tabPage37, "tabPage37");
			this.tabPage37.Name = "tabPage37";
			// 
			// label487
			// 
			resources.ApplyResources(this.label487, "label487");
			this.label487.ForeColor = System.Drawing.Color.White;
			this.label487.Name = "label487";
			// 
			// label1069
			// 
			resources.ApplyResources(this.label1069, "label1069");
			this.label1069.ForeColor = System.Drawing.Color.White;
			this.label1069.Name = "label1069";
			// 
			// ButtonPool_myalarm2
			// 
			this.ButtonPool_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonPool_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.ButtonPool_myalarm2, "ButtonPool_myalarm2");
			this.ButtonPool_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.pool_soon;
			this.ButtonPool_myalarm2.Name = "ButtonPool_myalarm2";
			this.ButtonPool_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonPool_myalarm2.Click += new System.EventHandler(this.ButtonPool_myalarm2_Click);
			// 
			// label723
			// 
			resources.ApplyResources(this.label723, "label723");
			this.label723.ForeColor = System.Drawing.Color.White;
			this.label723.Name = "label723";
			// 
			// ButtonGPS_myalarm2
			// 
			this.ButtonGPS_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonGPS_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.ButtonGPS_myalarm2, "ButtonGPS_myalarm2");
			this.ButtonGPS_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.gps_soon;
			this.ButtonGPS_myalarm2.Name = "ButtonGPS_myalarm2";
			this.ButtonGPS_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonGPS_myalarm2.Click += new System.EventHandler(this.ButtonGPS_myalarm2_Click);
			// 
			// label448
			// 
			resources.ApplyResources(this.label448, "label448");
			this.label448.ForeColor = System.Drawing.Color.White;
			this.label448.Name = "label448";
			// 
			// ButtonCaldaie_myalarm2
			// 
			this.ButtonCaldaie_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonCaldaie_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonCaldaie_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.caldaia;
			resources.ApplyResources(this.ButtonCaldaie_myalarm2, "ButtonCaldaie_myalarm2");
			this.ButtonCaldaie_myalarm2.Name = "ButtonCaldaie_myalarm2";
			this.ButtonCaldaie_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonCaldaie_myalarm2.Click += new System.EventHandler(this.ButtonCaldaie_myalarm2_Click);
			// 
			// label395
			// 
			resources.ApplyResources(this.label395, "label395");
			this.label395.ForeColor = System.Drawing.Color.White;
			this.label395.Name = "label395";
			// 
			// ButtonContaore_myalarm2
			// 
			this.ButtonContaore_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonContaore_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonContaore_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.contaore;
			resources.ApplyResources(this.ButtonContaore_myalarm2, "ButtonContaore_myalarm2");
			this.ButtonContaore_myalarm2.Name = "ButtonContaore_myalarm2";
			this.ButtonContaore_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonContaore_myalarm2.Click += new System.EventHandler(this.ButtonContaore_myalarm2_Click);
			// 
			// label446
			// 
			resources.ApplyResources(this.label446, "label446");
			this.label446.ForeColor = System.Drawing.Color.White;
			this.label446.Name = "label446";
			// 
			// ButtonLeak_myalarm2
			// 
			this.ButtonLeak_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonLeak_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonLeak_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.controllo_perdite;
			resources.ApplyResources(this.ButtonLeak_myalarm2, "ButtonLeak_myalarm2");
			this.ButtonLeak_myalarm2.Name = "ButtonLeak_myalarm2";
			this.ButtonLeak_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonLeak_myalarm2.Click += new System.EventHandler(this.ButtonLeak_myalarm2_Click);
			// 
			// pictureBox17
			// 
            this.pictureBox17.Image = global::Easy_AlriVan.Properties.Resources.nuovo_logo_Dratefen_little;
			resources.ApplyResources(this.pictureBox17, "pictureBox17");
			this.pictureBox17.Name = "pictureBox17";
			this.pictureBox17.TabStop = false;
			// 
			// pictureBox18
			// 
            this.pictureBox18.Image = global::Easy_AlriVan.Properties.Resources.logo_dratefen;
			resources.ApplyResources(this.pictureBox18, "pictureBox18");
			this.pictureBox18.Name = "pictureBox18";
			this.pictureBox18.TabStop = false;
			// 
			// Label500
			// 
			resources.ApplyResources(this.Label500, "Label500");
			this.Label500.ForeColor = System.Drawing.Color.White;
			this.Label500.Name = "Label500";
			// 
			// ButtonDatalogger_myalarm2
			// 
			this.ButtonDatalogger_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonDatalogger_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDatalogger_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.logger;
			resources.ApplyResources(this.ButtonDatalogger_myalarm2, "ButtonDatalogger_myalarm2");
			this.ButtonDatalogger_myalarm2.Name = "ButtonDatalogger_myalarm2";
			this.ButtonDatalogger_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonDatalogger_myalarm2.Click += new System.EventHandler(this.ButtonDatalogger_myalarm2_Click);
			// 
			// Label616
			// 
			resources.ApplyResources(this.Label616, "Label616");
			this.Label616.ForeColor = System.Drawing.Color.White;
			this.Label616.Name = "Label616";
			// 
			// ButtonIngressoAnalogico_myalarm2
			// 
			this.ButtonIngressoAnalogico_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonIngressoAnalogico_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonIngressoAnalogico_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.ingresso_analogico;
			resources.ApplyResources(this.ButtonIngressoAnalogico_myalarm2, "ButtonIngressoAnalogico_myalarm2");
			this.ButtonIngressoAnalogico_myalarm2.Name = "ButtonIngressoAnalogico_myalarm2";
			this.ButtonIngressoAnalogico_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonIngressoAnalogico_myalarm2.Click += new System.EventHandler(this.ButtonIngressoAnalogico_myalarm2_Click);
			// 
			// label480
			// 
			resources.ApplyResources(this.label480, "label480");
			this.label480.ForeColor = System.Drawing.Color.White;
			this.label480.Name = "label480";
			// 
			// ButtonControlloBarche_myalarm2
			// 
			this.ButtonControlloBarche_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ButtonControlloBarche_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.ButtonControlloBarche_myalarm2, "ButtonControlloBarche_myalarm2");
			this.ButtonControlloBarche_myalarm2.Image = global::Easy_AlriVan.Properties.Resources.yacht_soon;
			this.ButtonControlloBarche_myalarm2.Name = "ButtonControlloBarche_myalarm2";
			this.ButtonControlloBarche_myalarm2.UseVisualStyleBackColor = false;
			this.ButtonControlloBarche_myalarm2.Click += new System.EventHandler(this.ButtonControlloBarche_myalarm2_Click);
			// 
			// Label560
			// 
			resources.ApplyResources(this.Label560, "Label560");
			this.Label560.ForeColor = System.Drawing.Color.Red;
			this.Label560.Name = "Label560";
			// 
			// Label559
			// 
			resources.ApplyResources(this.Label559, "Label559");
		}
    }
}
