namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        private void InitializeComponentPart9()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));

            this.btnDeleteTel.Image = global::Easy_MyAlarm2.Properties.Resources.ico_del;
            this.btnDeleteTel.Name = "btnDeleteTel";
            this.btnDeleteTel.UseVisualStyleBackColor = false;
            this.btnDeleteTel.Click += new System.EventHandler(this.btnDeleteTel_Click);
            // 
            // label41
            // 
            resources.ApplyResources(this.label41, "label41");
            this.label41.BackColor = System.Drawing.Color.Transparent;
            this.label41.ForeColor = System.Drawing.Color.White;
            this.label41.Name = "label41";

            // 
            // tabPage6
            // 
            this.tabPage6.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage6.Controls.Add(this.comboBoxFtpAbilita);
            this.tabPage6.Controls.Add(this.label88);
            this.tabPage6.Controls.Add(this.groupBoxFtp);
            this.tabPage6.Controls.Add(this.label94);
            resources.ApplyResources(this.tabPage6, "tabPage6");
            this.tabPage6.Name = "tabPage6";
            // 
            // comboBoxFtpAbilita
            // 
            this.comboBoxFtpAbilita.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxFtpAbilita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxFtpAbilita, "comboBoxFtpAbilita");
            this.comboBoxFtpAbilita.ForeColor = System.Drawing.Color.Black;
            this.comboBoxFtpAbilita.FormattingEnabled = true;
            this.comboBoxFtpAbilita.Items.AddRange(new object[] {
            resources.GetString("comboBoxFtpAbilita.Items"),
            resources.GetString("comboBoxFtpAbilita.Items1")});
            this.comboBoxFtpAbilita.Name = "comboBoxFtpAbilita";
            this.comboBoxFtpAbilita.SelectedIndexChanged += new System.EventHandler(this.comboBoxFtpAbilita_SelectedIndexChanged);
            // 
            // label88
            // 
            resources.ApplyResources(this.label88, "label88");
            this.label88.BackColor = System.Drawing.Color.Transparent;
            this.label88.ForeColor = System.Drawing.Color.White;
            this.label88.Name = "label88";
            // 
            // groupBoxFtp
            // 
            this.groupBoxFtp.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxFtp.Controls.Add(this.label1);
            this.groupBoxFtp.Controls.Add(this.textBoxCartellaFTP);
            this.groupBoxFtp.Controls.Add(this.label3);
            this.groupBoxFtp.Controls.Add(this.textBoxPrefissoFile);
            this.groupBoxFtp.Controls.Add(this.groupBox4);
            resources.ApplyResources(this.groupBoxFtp, "groupBoxFtp");
            this.groupBoxFtp.ForeColor = System.Drawing.Color.White;
            this.groupBoxFtp.Name = "groupBoxFtp";
            this.groupBoxFtp.TabStop = false;
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.ForeColor = System.Drawing.Color.White;
            this.label1.Name = "label1";
            // 
            // textBoxCartellaFTP
            // 
            this.textBoxCartellaFTP.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxCartellaFTP, "textBoxCartellaFTP");
            this.textBoxCartellaFTP.Name = "textBoxCartellaFTP";
            this.textBoxCartellaFTP.Leave += new System.EventHandler(this.textBoxCartellaFTP_Leave);
            // 
            // label3
            // 
            resources.ApplyResources(this.label3, "label3");
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.ForeColor = System.Drawing.Color.White;
            this.label3.Name = "label3";
            // 
            // textBoxPrefissoFile
            // 
            this.textBoxPrefissoFile.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxPrefissoFile, "textBoxPrefissoFile");
            this.textBoxPrefissoFile.Name = "textBoxPrefissoFile";
            // 
            // groupBox4
            // 
            this.groupBox4.Controls.Add(this.textBoxFTPaddress);
            this.groupBox4.Controls.Add(this.label90);
            this.groupBox4.Controls.Add(this.textBoxFTPpassword);
            this.groupBox4.Controls.Add(this.label91);
            this.groupBox4.Controls.Add(this.textBoxFTPuser);
            this.groupBox4.Controls.Add(this.numericUpDownFTPporta);
            this.groupBox4.Controls.Add(this.label92);
            this.groupBox4.Controls.Add(this.label93);
            resources.ApplyResources(this.groupBox4, "groupBox4");
            this.groupBox4.ForeColor = System.Drawing.Color.White;
            this.groupBox4.Name = "groupBox4";
            this.groupBox4.TabStop = false;
            // 
            // textBoxFTPaddress
            // 
            this.textBoxFTPaddress.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxFTPaddress, "textBoxFTPaddress");
            this.textBoxFTPaddress.Name = "textBoxFTPaddress";
            // 
            // label90
            // 
            resources.ApplyResources(this.label90, "label90");
            this.label90.BackColor = System.Drawing.Color.Transparent;
            this.label90.ForeColor = System.Drawing.Color.White;
            this.label90.Name = "label90";
            // 
            // textBoxFTPpassword
            // 
            this.textBoxFTPpassword.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxFTPpassword, "textBoxFTPpassword");
            this.textBoxFTPpassword.Name = "textBoxFTPpassword";
            // 
            // label91
            // 
            resources.ApplyResources(this.label91, "label91");
            this.label91.BackColor = System.Drawing.Color.Transparent;
            this.label91.ForeColor = System.Drawing.Color.White;
            this.label91.Name = "label91";
            // 
            // textBoxFTPuser
            // 
            this.textBoxFTPuser.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxFTPuser, "textBoxFTPuser");
            this.textBoxFTPuser.Name = "textBoxFTPuser";
            // 
            // numericUpDownFTPporta
            // 
            this.numericUpDownFTPporta.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownFTPporta, "numericUpDownFTPporta");
            this.numericUpDownFTPporta.Maximum = new decimal(new int[] {
            99999,
            0,
            0,
            0});
            this.numericUpDownFTPporta.Name = "numericUpDownFTPporta";
            // 
            // label92
            // 
            resources.ApplyResources(this.label92, "label92");
            this.label92.BackColor = System.Drawing.Color.Transparent;
            this.label92.ForeColor = System.Drawing.Color.White;
            this.label92.Name = "label92";
            // 
            // label93
            // 
            resources.ApplyResources(this.label93, "label93");
            this.label93.BackColor = System.Drawing.Color.Transparent;
            this.label93.ForeColor = System.Drawing.Color.White;
            this.label93.Name = "label93";
            // 
            // label94
            // 
            resources.ApplyResources(this.label94, "label94");
            this.label94.BackColor = System.Drawing.Color.Transparent;
            this.label94.ForeColor = System.Drawing.Color.White;
            this.label94.Name = "label94";
            // 
            // tabPage5
            // 
            this.tabPage5.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage5.Controls.Add(this.ComboBoxEnableSupportoEmail);
            this.tabPage5.Controls.Add(this.Label483);
            this.tabPage5.Controls.Add(this.Label481);
            this.tabPage5.Controls.Add(this.GroupBoxSupportoEmail);
            resources.ApplyResources(this.tabPage5, "tabPage5");
            this.tabPage5.Name = "tabPage5";

            // 
            // ComboBoxEnableSupportoEmail
            // 
            this.ComboBoxEnableSupportoEmail.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxEnableSupportoEmail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxEnableSupportoEmail, "ComboBoxEnableSupportoEmail");
            this.ComboBoxEnableSupportoEmail.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxEnableSupportoEmail.FormattingEnabled = true;
            this.ComboBoxEnableSupportoEmail.Items.AddRange(new object[] {
            resources.GetString("ComboBoxEnableSupportoEmail.Items"),
            resources.GetString("ComboBoxEnableSupportoEmail.Items1")});
            this.ComboBoxEnableSupportoEmail.Name = "ComboBoxEnableSupportoEmail";
            this.ComboBoxEnableSupportoEmail.SelectedIndexChanged += new System.EventHandler(this.ComboBoxEnableSupportoEmail_SelectedIndexChanged);
            // 
            // Label483
            // 
            resources.ApplyResources(this.Label483, "Label483");
            this.Label483.ForeColor = System.Drawing.Color.White;
            this.Label483.Name = "Label483";
            // 
            // Label481
            // 
            resources.ApplyResources(this.Label481, "Label481");
            this.Label481.ForeColor = System.Drawing.Color.White;
            this.Label481.Name = "Label481";
            // 
            // GroupBoxSupportoEmail
            // 
            this.GroupBoxSupportoEmail.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxSupportoEmail.Controls.Add(this.comboBoxMailAutenticazione);
            this.GroupBoxSupportoEmail.Controls.Add(this.label926);
            this.GroupBoxSupportoEmail.Controls.Add(this.TextBoxMailAddress);
            this.GroupBoxSupportoEmail.Controls.Add(this.labelIndirizzoMail1);
            this.GroupBoxSupportoEmail.Controls.Add(this.groupBox3);
            this.GroupBoxSupportoEmail.Controls.Add(this.groupBox2);
            resources.ApplyResources(this.GroupBoxSupportoEmail, "GroupBoxSupportoEmail");
            this.GroupBoxSupportoEmail.ForeColor = System.Drawing.Color.White;
            this.GroupBoxSupportoEmail.Name = "GroupBoxSupportoEmail";
            this.GroupBoxSupportoEmail.TabStop = false;
            // 
            // comboBoxMailAutenticazione
            // 
            this.comboBoxMailAutenticazione.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxMailAutenticazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxMailAutenticazione, "comboBoxMailAutenticazione");
            this.comboBoxMailAutenticazione.ForeColor = System.Drawing.Color.Black;
            this.comboBoxMailAutenticazione.FormattingEnabled = true;
            this.comboBoxMailAutenticazione.Items.AddRange(new object[] {
            resources.GetString("comboBoxMailAutenticazione.Items"),
            resources.GetString("comboBoxMailAutenticazione.Items1")});
            this.comboBoxMailAutenticazione.Name = "comboBoxMailAutenticazione";
            this.comboBoxMailAutenticazione.SelectedIndexChanged += new System.EventHandler(this.comboBoxMailAutenticazione_SelectedIndexChanged);
            // 
            // label926
            // 
            resources.ApplyResources(this.label926, "label926");
            this.label926.ForeColor = System.Drawing.Color.White;
            this.label926.Name = "label926";
            // 
            // TextBoxMailAddress
            // 
            resources.ApplyResources(this.TextBoxMailAddress, "TextBoxMailAddress");
            this.TextBoxMailAddress.Name = "TextBoxMailAddress";
            // 
            // labelIndirizzoMail1
            // 
            resources.ApplyResources(this.labelIndirizzoMail1, "labelIndirizzoMail1");
            this.labelIndirizzoMail1.ForeColor = System.Drawing.Color.White;
            this.labelIndirizzoMail1.Name = "labelIndirizzoMail1";
            // 
            // groupBox3
            // 
            this.groupBox3.BackColor = System.Drawing.Color.Transparent;
            this.groupBox3.Controls.Add(this.groupBoxMailAutenticazione2);
            this.groupBox3.Controls.Add(this.numericUpDownPOPporta);
            this.groupBox3.Controls.Add(this.label6);
            this.groupBox3.Controls.Add(this.TextBoxPOPserver);
            this.groupBox3.Controls.Add(this.Label494);
            resources.ApplyResources(this.groupBox3, "groupBox3");
            this.groupBox3.ForeColor = System.Drawing.Color.White;
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.TabStop = false;
            // 
            // groupBoxMailAutenticazione2
            // 
            this.groupBoxMailAutenticazione2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxMailAutenticazione2.Controls.Add(this.TextBoxPOPuser);
            this.groupBoxMailAutenticazione2.Controls.Add(this.label5);
            this.groupBoxMailAutenticazione2.Controls.Add(this.TextBoxPOPpassword);
            this.groupBoxMailAutenticazione2.Controls.Add(this.labelIndirizzoMail2);
            resources.ApplyResources(this.groupBoxMailAutenticazione2, "groupBoxMailAutenticazione2");
            this.groupBoxMailAutenticazione2.ForeColor = System.Drawing.Color.White;
            this.groupBoxMailAutenticazione2.Name = "groupBoxMailAutenticazione2";
            this.groupBoxMailAutenticazione2.TabStop = false;
            // 
            // TextBoxPOPuser
            // 
            resources.ApplyResources(this.TextBoxPOPuser, "TextBoxPOPuser");
            this.TextBoxPOPuser.Name = "TextBoxPOPuser";
            // 
            // label5
            // 
            resources.ApplyResources(this.label5, "label5");
            this.label5.ForeColor = System.Drawing.Color.White;
            this.label5.Name = "label5";
            // 
            // TextBoxPOPpassword
            // 
            resources.ApplyResources(this.TextBoxPOPpassword, "TextBoxPOPpassword");
            this.TextBoxPOPpassword.Name = "TextBoxPOPpassword";
            // 
            // labelIndirizzoMail2
            // 
            resources.ApplyResources(this.labelIndirizzoMail2, "labelIndirizzoMail2");
            this.labelIndirizzoMail2.ForeColor = System.Drawing.Color.White;
            this.labelIndirizzoMail2.Name = "labelIndirizzoMail2";
            // 
            // numericUpDownPOPporta
            // 
            this.numericUpDownPOPporta.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownPOPporta, "numericUpDownPOPporta");
            this.numericUpDownPOPporta.Maximum = new decimal(new int[] {
            99999,
            0,
            0,
            0});
            this.numericUpDownPOPporta.Name = "numericUpDownPOPporta";
            // 
            // label6
            // 
            resources.ApplyResources(this.label6, "label6");
            this.label6.ForeColor = System.Drawing.Color.White;
            this.label6.Name = "label6";
            // 
            // TextBoxPOPserver
            // 
            resources.ApplyResources(this.TextBoxPOPserver, "TextBoxPOPserver");
            this.TextBoxPOPserver.Name = "TextBoxPOPserver";
            // 
            // Label494
            // 
            resources.ApplyResources(this.Label494, "Label494");
            this.Label494.ForeColor = System.Drawing.Color.White;
            this.Label494.Name = "Label494";
            // 
            // groupBox2
            // 
            this.groupBox2.BackColor = System.Drawing.Color.Transparent;
            this.groupBox2.Controls.Add(this.groupBoxMailAutenticazione1);
            this.groupBox2.Controls.Add(this.numericUpDownSMTPporta);
            this.groupBox2.Controls.Add(this.label7);
            this.groupBox2.Controls.Add(this.TextBoxSMTPserver);
            this.groupBox2.Controls.Add(this.Label497);
            resources.ApplyResources(this.groupBox2, "groupBox2");
            this.groupBox2.ForeColor = System.Drawing.Color.White;
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.TabStop = false;
            // 
            // groupBoxMailAutenticazione1
            // 
            this.groupBoxMailAutenticazione1.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxMailAutenticazione1.Controls.Add(this.TextBoxSMTPpassword);
            this.groupBoxMailAutenticazione1.Controls.Add(this.TextBoxSMTPuser);
            this.groupBoxMailAutenticazione1.Controls.Add(this.Label482);
            this.groupBoxMailAutenticazione1.Controls.Add(this.Label491);
            resources.ApplyResources(this.groupBoxMailAutenticazione1, "groupBoxMailAutenticazione1");
            this.groupBoxMailAutenticazione1.ForeColor = System.Drawing.Color.White;
            this.groupBoxMailAutenticazione1.Name = "groupBoxMailAutenticazione1";
            this.groupBoxMailAutenticazione1.TabStop = false;
            // 
            // TextBoxSMTPpassword
            // 
            resources.ApplyResources(this.TextBoxSMTPpassword, "TextBoxSMTPpassword");
            this.TextBoxSMTPpassword.Name = "TextBoxSMTPpassword";
            // 
            // TextBoxSMTPuser
            // 
            resources.ApplyResources(this.TextBoxSMTPuser, "TextBoxSMTPuser");
            this.TextBoxSMTPuser.Name = "TextBoxSMTPuser";
            // 
            // Label482
            // 
            resources.ApplyResources(this.Label482, "Label482");
            this.Label482.ForeColor = System.Drawing.Color.White;
            this.Label482.Name = "Label482";
            // 
            // Label491
            // 
            resources.ApplyResources(this.Label491, "Label491");
            this.Label491.ForeColor = System.Drawing.Color.White;
            this.Label491.Name = "Label491";
            // 
            // numericUpDownSMTPporta
            // 
            this.numericUpDownSMTPporta.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownSMTPporta, "numericUpDownSMTPporta");
            this.numericUpDownSMTPporta.Maximum = new decimal(new int[] {
            99999,
            0,
            0,
            0});
            this.numericUpDownSMTPporta.Name = "numericUpDownSMTPporta";
            // 
            // label7
            // 
            resources.ApplyResources(this.label7, "label7");
            this.label7.ForeColor = System.Drawing.Color.White;
            this.label7.Name = "label7";
            // 
            // TextBoxSMTPserver
            // 
            resources.ApplyResources(this.TextBoxSMTPserver, "TextBoxSMTPserver");
            this.TextBoxSMTPserver.Name = "TextBoxSMTPserver";
            // 
            // Label497
            // 
            resources.ApplyResources(this.Label497, "Label497");
            this.Label497.ForeColor = System.Drawing.Color.White;
            this.Label497.Name = "Label497";
            // 
            // tabPage4
            // 
            this.tabPage4.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage4.Controls.Add(this.comboBoxErrorReport);
            this.tabPage4.Controls.Add(this.label542);
            this.tabPage4.Controls.Add(this.comboRidirezionaSIM);
            this.tabPage4.Controls.Add(this.Label178);
            this.tabPage4.Controls.Add(this.groupboxCreditSIM);
            this.tabPage4.Controls.Add(this.groupboxGprsSIM);
            this.tabPage4.Controls.Add(this.groupBox1);
            this.tabPage4.Controls.Add(this.Label67);
            resources.ApplyResources(this.tabPage4, "tabPage4");
            this.tabPage4.Name = "tabPage4";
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
            this.btnSendMailCfg.Image = global::Easy_MyAlarm2.Properties.Resources.invia_a_Z_mail_trasp;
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
            this.btnSendStrum.Image = global::Easy_MyAlarm2.Properties.Resources.invia_a_Z_trasp;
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
            this.btnLoadStrum.Image = global::Easy_MyAlarm2.Properties.Resources.apri_da_z_trasp;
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
            this.btnTestCfg.Image = global::Easy_MyAlarm2.Properties.Resources.prova_conf_trasp;
            resources.ApplyResources(this.btnTestCfg, "btnTestCfg");
            this.btnTestCfg.Name = "btnTestCfg";
            this.btnTestCfg.UseVisualStyleBackColor = false;
            this.btnTestCfg.Click += new System.EventHandler(this.btnTestCfg_Click);
            // 
            // btnReadCfg
            // 
            this.btnReadCfg.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnReadCfg.BackgroundImage = global::Easy_MyAlarm2.Properties.Resources.apri_conf_trasp_z;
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
            this.btnNuovaCfg.Image = global::Easy_MyAlarm2.Properties.Resources.nuova_conf;
            resources.ApplyResources(this.btnNuovaCfg, "btnNuovaCfg");
            this.btnNuovaCfg.Name = "btnNuovaCfg";
            this.btnNuovaCfg.UseVisualStyleBackColor = false;
            this.btnNuovaCfg.Click += new System.EventHandler(this.btnNuovaCfg_Click);
            // 
            // Tab
            // 
            this.Tab.Controls.Add(this.tabPage28);
            this.Tab.Controls.Add(this.tabPage34);
            this.Tab.Controls.Add(this.tabPage35);
            this.Tab.Controls.Add(this.tabPage57);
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
            this.Tab.Controls.Add(this.tabPage53);
            this.Tab.Controls.Add(this.tabPage54);
            this.Tab.Controls.Add(this.tabPage58);
            this.Tab.Controls.Add(this.tabPage51);
            this.Tab.Controls.Add(this.tabPage50);
            this.Tab.Controls.Add(this.tabPage64);
            this.Tab.Controls.Add(this.tabPage63);
            this.Tab.Controls.Add(this.tabPage52);
            this.Tab.Controls.Add(this.tabPage61);
            resources.ApplyResources(this.Tab, "Tab");
            this.Tab.Name = "Tab";
            this.Tab.SelectedIndex = 0;
            // 
            // tabPage28
            // 
            this.tabPage28.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage28.Controls.Add(this.pictureBox5);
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
            // pictureBox5
            // 
            this.pictureBox5.Image = global::Easy_MyAlarm2.Properties.Resources.MyALARM2_small_;
            resources.ApplyResources(this.pictureBox5, "pictureBox5");
            this.pictureBox5.Name = "pictureBox5";
            this.pictureBox5.TabStop = false;
            // 
            // pictureBox3
            // 
            this.pictureBox3.Image = global::Easy_MyAlarm2.Properties.Resources.logo_dratefen;
            resources.ApplyResources(this.pictureBox3, "pictureBox3");
            this.pictureBox3.Name = "pictureBox3";
            this.pictureBox3.TabStop = false;
            // 
            // pictureBox4
            // 
            this.pictureBox4.Image = global::Easy_MyAlarm2.Properties.Resources.nuovo_logo_Dratefen_little;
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
            // tabPage34
            // 
            this.tabPage34.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage34.Controls.Add(this.label1017);
            this.tabPage34.Controls.Add(this.btnRicercaMan_MYALARM);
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
            // label1017
            // 
            resources.ApplyResources(this.label1017, "label1017");
            this.label1017.BackColor = System.Drawing.Color.Transparent;
            this.label1017.ForeColor = System.Drawing.Color.White;
            this.label1017.Name = "label1017";
            // 
            // btnRicercaMan_MYALARM
            // 
            this.btnRicercaMan_MYALARM.BackColor = System.Drawing.Color.Transparent;
            this.btnRicercaMan_MYALARM.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnRicercaMan_MYALARM.Image = global::Easy_MyAlarm2.Properties.Resources.ricerca_disp;
            resources.ApplyResources(this.btnRicercaMan_MYALARM, "btnRicercaMan_MYALARM");
            this.btnRicercaMan_MYALARM.Name = "btnRicercaMan_MYALARM";
            this.btnRicercaMan_MYALARM.UseVisualStyleBackColor = false;
            this.btnRicercaMan_MYALARM.Click += new System.EventHandler(this.btnRicercaMan_MYALARM_Click);
            // 
            // pictureBox9
            // 
            this.pictureBox9.Image = global::Easy_MyAlarm2.Properties.Resources.nuovo_logo_Dratefen_little;
            resources.ApplyResources(this.pictureBox9, "pictureBox9");
            this.pictureBox9.Name = "pictureBox9";
            this.pictureBox9.TabStop = false;
            // 
            // pictureBox10
            // 
            this.pictureBox10.Image = global::Easy_MyAlarm2.Properties.Resources.logo_dratefen;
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
            this.pictureBox2.Image = global::Easy_MyAlarm2.Properties.Resources.connessione_MyALARM2;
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
            this.btnOffline_MYALARM.Image = global::Easy_MyAlarm2.Properties.Resources.offline_trasp_MyALARM2;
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
            this.pictureBox11.Image = global::Easy_MyAlarm2.Properties.Resources.nuovo_logo_Dratefen_little;
            resources.ApplyResources(this.pictureBox11, "pictureBox11");
            this.pictureBox11.Name = "pictureBox11";
            this.pictureBox11.TabStop = false;
            // 
            // pictureBox12
            // 
            this.pictureBox12.Image = global::Easy_MyAlarm2.Properties.Resources.logo_dratefen;
            resources.ApplyResources(this.pictureBox12, "pictureBox12");
            this.pictureBox12.Name = "pictureBox12";
            this.pictureBox12.TabStop = false;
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
            // tabPage57
            // 
            this.tabPage57.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage57.Controls.Add(this.groupBox26);
            this.tabPage57.Controls.Add(this.label897);
            resources.ApplyResources(this.tabPage57, "tabPage57");
            this.tabPage57.Name = "tabPage57";
            // 
            // groupBox26
            // 
            this.groupBox26.Controls.Add(this.comboBoxRicMan);
            this.groupBox26.Controls.Add(this.label1016);
            resources.ApplyResources(this.groupBox26, "groupBox26");
            this.groupBox26.ForeColor = System.Drawing.Color.White;
            this.groupBox26.Name = "groupBox26";
            this.groupBox26.TabStop = false;
            // 
            // comboBoxRicMan
            // 
            this.comboBoxRicMan.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxRicMan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxRicMan, "comboBoxRicMan");
            this.comboBoxRicMan.ForeColor = System.Drawing.Color.Black;
            this.comboBoxRicMan.FormattingEnabled = true;
            this.comboBoxRicMan.Name = "comboBoxRicMan";
            // 
            // label1016
            // 
            resources.ApplyResources(this.label1016, "label1016");
            this.label1016.ForeColor = System.Drawing.Color.White;
            this.label1016.Name = "label1016";
            // 
            // label897
            // 
            resources.ApplyResources(this.label897, "label897");
            this.label897.ForeColor = System.Drawing.Color.White;
            this.label897.Name = "label897";
            // 
            // tabPage37
            // 
            this.tabPage37.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage37.Controls.Add(this.groupBox29);
            this.tabPage37.Controls.Add(this.groupBox27);
            this.tabPage37.Controls.Add(this.groupBox17);
            this.tabPage37.Controls.Add(this.label487);
            this.tabPage37.Controls.Add(this.label1069);
            this.tabPage37.Controls.Add(this.ButtonPool_myalarm2);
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
            this.tabPage37.Controls.Add(this.Label559);
            this.tabPage37.Controls.Add(this.Label558);
            this.tabPage37.Controls.Add(this.Label557);
            this.tabPage37.Controls.Add(this.label486);
            this.tabPage37.Controls.Add(this.ButtonBlackout_myalarm2);
            this.tabPage37.Controls.Add(this.ButtonTimer_myalarm2);
            this.tabPage37.Controls.Add(this.ButtonSolare_myalarm2);
            this.tabPage37.Controls.Add(this.ButtonCancelli_myalarm2);
            resources.ApplyResources(this.tabPage37, "tabPage37");
            this.tabPage37.Name = "tabPage37";
            // 
            // groupBox29
            // 
            this.groupBox29.BackColor = System.Drawing.Color.Transparent;
            this.groupBox29.Controls.Add(this.ButtonAvanzata_myalarm2);
            this.groupBox29.Controls.Add(this.Label560);
            resources.ApplyResources(this.groupBox29, "groupBox29");
            this.groupBox29.ForeColor = System.Drawing.Color.White;
            this.groupBox29.Name = "groupBox29";
            this.groupBox29.TabStop = false;
            // 
            // ButtonAvanzata_myalarm2
            // 
            this.ButtonAvanzata_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonAvanzata_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonAvanzata_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.libera;
            resources.ApplyResources(this.ButtonAvanzata_myalarm2, "ButtonAvanzata_myalarm2");
            this.ButtonAvanzata_myalarm2.Name = "ButtonAvanzata_myalarm2";
            this.ButtonAvanzata_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonAvanzata_myalarm2.Click += new System.EventHandler(this.ButtonAvanzata_myalarm2_Click);
            // 
            // Label560
            // 
            resources.ApplyResources(this.Label560, "Label560");
            this.Label560.ForeColor = System.Drawing.Color.Red;
            this.Label560.Name = "Label560";
            // 
            // groupBox27
            // 
            this.groupBox27.BackColor = System.Drawing.Color.Transparent;
            this.groupBox27.Controls.Add(this.ButtonControlloBarche_myalarm2);
            this.groupBox27.Controls.Add(this.label480);
            this.groupBox27.Controls.Add(this.ButtonGPS_myalarm2);
            this.groupBox27.Controls.Add(this.label723);
            resources.ApplyResources(this.groupBox27, "groupBox27");
            this.groupBox27.ForeColor = System.Drawing.Color.White;
            this.groupBox27.Name = "groupBox27";
            this.groupBox27.TabStop = false;
            // 
            // ButtonControlloBarche_myalarm2
            // 
            this.ButtonControlloBarche_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonControlloBarche_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.ButtonControlloBarche_myalarm2, "ButtonControlloBarche_myalarm2");
            this.ButtonControlloBarche_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.yacht_soon;
            this.ButtonControlloBarche_myalarm2.Name = "ButtonControlloBarche_myalarm2";
            this.ButtonControlloBarche_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonControlloBarche_myalarm2.Click += new System.EventHandler(this.ButtonControlloBarche_myalarm2_Click);
            // 
            // label480
            // 
            resources.ApplyResources(this.label480, "label480");
            this.label480.ForeColor = System.Drawing.Color.White;
            this.label480.Name = "label480";
            // 
            // ButtonGPS_myalarm2
            // 
            this.ButtonGPS_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonGPS_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.ButtonGPS_myalarm2, "ButtonGPS_myalarm2");
            this.ButtonGPS_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.gps_soon;
            this.ButtonGPS_myalarm2.Name = "ButtonGPS_myalarm2";
            this.ButtonGPS_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonGPS_myalarm2.Click += new System.EventHandler(this.ButtonGPS_myalarm2_Click);
            // 
            // label723
            // 
            resources.ApplyResources(this.label723, "label723");
            this.label723.ForeColor = System.Drawing.Color.White;
            this.label723.Name = "label723";
            // 
            // groupBox17
            // 
            this.groupBox17.BackColor = System.Drawing.Color.Transparent;
            this.groupBox17.Controls.Add(this.ButtonAntifurto_myalarm2);
            this.groupBox17.Controls.Add(this.Label556);
            this.groupBox17.Controls.Add(this.ButtonVending_myalarm2);
            this.groupBox17.Controls.Add(this.Label555);
            resources.ApplyResources(this.groupBox17, "groupBox17");
            this.groupBox17.ForeColor = System.Drawing.Color.White;
            this.groupBox17.Name = "groupBox17";
            this.groupBox17.TabStop = false;
            // 
            // ButtonAntifurto_myalarm2
            // 
            this.ButtonAntifurto_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonAntifurto_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.ButtonAntifurto_myalarm2, "ButtonAntifurto_myalarm2");
            this.ButtonAntifurto_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.furto_soon;
            this.ButtonAntifurto_myalarm2.Name = "ButtonAntifurto_myalarm2";
            this.ButtonAntifurto_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonAntifurto_myalarm2.Click += new System.EventHandler(this.ButtonAntifurto_myalarm2_Click);
            // 
            // Label556
            // 
            resources.ApplyResources(this.Label556, "Label556");
            this.Label556.ForeColor = System.Drawing.Color.White;
            this.Label556.Name = "Label556";
            // 
            // ButtonVending_myalarm2
            // 
            this.ButtonVending_myalarm2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ButtonVending_myalarm2.Cursor = System.Windows.Forms.Cursors.Hand;
            resources.ApplyResources(this.ButtonVending_myalarm2, "ButtonVending_myalarm2");
            this.ButtonVending_myalarm2.Image = global::Easy_MyAlarm2.Properties.Resources.vmachine_soon;
            this.ButtonVending_myalarm2.Name = "ButtonVending_myalarm2";
            this.ButtonVending_myalarm2.UseVisualStyleBackColor = false;
            this.ButtonVending_myalarm2.Click += new System.EventHandler(this.ButtonVending_myalarm2_Click);
            // 
            // Label555
            // 
            resources.ApplyResources(this.Label555, "Label555");
            this.Label555.ForeColor = System.Drawing.Color.White;
            this.Label555.Name = "Label555";
            // 
            // label487
            // 
            resources.ApplyResources(this.label487, "label487");
            this.label487.ForeColor = System.Drawing.Color.White;
        }
    }
}
