namespace Easy_AlriVan {
    public partial class procedura_guidata : System.Windows.Forms.Form {
        private void InitializeComponentPart8() {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle3 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle4 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle5 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle6 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle7 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle8 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle9 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle10 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle11 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle12 = new System.Windows.Forms.DataGridViewCellStyle();
            this.NumericUpDownMinutiTimerSettimanale.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
            // NumericUpDownOreTimerSettimanale
            this.NumericUpDownOreTimerSettimanale.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownOreTimerSettimanale, "NumericUpDownOreTimerSettimanale");
            this.NumericUpDownOreTimerSettimanale.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownOreTimerSettimanale.Maximum = new decimal(new int[] {
                                                    23,
                                                    0,
                                                    0,
                                                    0});
            this.NumericUpDownOreTimerSettimanale.Name = "NumericUpDownOreTimerSettimanale";
            this.NumericUpDownOreTimerSettimanale.Value = new decimal(new int[] {
                                                    12,
                                                    0,
                                                    0,
                                                    0});
            this.NumericUpDownOreTimerSettimanale.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
            resources.ApplyResources(this.Label387, "Label387");
            this.Label387.ForeColor = System.Drawing.Color.White;
            this.Label387.Name = "Label387";
            resources.ApplyResources(this.Label388, "Label388");
            this.Label388.ForeColor = System.Drawing.Color.White;
            this.Label388.Name = "Label388";
            resources.ApplyResources(this.Label350, "Label350");
            this.Label350.ForeColor = System.Drawing.Color.White;
            this.Label350.Name = "Label350";
            resources.ApplyResources(this.label593, "label593");
            this.label593.ForeColor = System.Drawing.Color.White;
            this.label593.Name = "label593";
            // ComboBoxTipoTimer
            resources.ApplyResources(this.ComboBoxTipoTimer, "ComboBoxTipoTimer");
            this.ComboBoxTipoTimer.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxTipoTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxTipoTimer.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxTipoTimer.FormattingEnabled = true;
            this.ComboBoxTipoTimer.Items.AddRange(new object[] {
                                                    resources.GetString("ComboBoxTipoTimer.Items"),
                                                    resources.GetString("ComboBoxTipoTimer.Items1"),
                                                    resources.GetString("ComboBoxTipoTimer.Items2"),
                                                    resources.GetString("ComboBoxTipoTimer.Items3")});
            this.ComboBoxTipoTimer.Name = "ComboBoxTipoTimer";
            this.ComboBoxTipoTimer.SelectedIndexChanged += new System.EventHandler(this.ComboBoxTipoTimer_SelectedIndexChanged);
            resources.ApplyResources(this.Label366, "Label366");
            this.Label366.ForeColor = System.Drawing.Color.White;
            this.Label366.Name = "Label366";
            // tabPage10
            resources.ApplyResources(this.tabPage10, "tabPage10");
            this.tabPage10.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage10.Controls.Add(this.GroupBoxLogger);
            this.tabPage10.Controls.Add(this.Label337);
            this.tabPage10.Controls.Add(this.ComboBoxEnableLogger);
            this.tabPage10.Controls.Add(this.Label241);
            this.tabPage10.Name = "tabPage10";
            // GroupBoxLogger
            resources.ApplyResources(this.GroupBoxLogger, "GroupBoxLogger");
            this.GroupBoxLogger.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxLogger.Controls.Add(this.checkBoxReportPeriodoLog);
            this.GroupBoxLogger.Controls.Add(this.comboBoxSeparatoreDecLog);
            this.GroupBoxLogger.Controls.Add(this.label411);
            this.GroupBoxLogger.Controls.Add(this.groupBoxLogVariabili);
            this.GroupBoxLogger.Controls.Add(this.groupBox6);
            this.GroupBoxLogger.Controls.Add(this.GroupBoxModalitaLog);
            this.GroupBoxLogger.ForeColor = System.Drawing.Color.White;
            this.GroupBoxLogger.Name = "GroupBoxLogger";
            this.GroupBoxLogger.TabStop = false;
            // checkBoxReportPeriodoLog
            resources.ApplyResources(this.checkBoxReportPeriodoLog, "checkBoxReportPeriodoLog");
            this.checkBoxReportPeriodoLog.Name = "checkBoxReportPeriodoLog";
            this.checkBoxReportPeriodoLog.UseVisualStyleBackColor = true;
            // comboBoxSeparatoreDecLog
            resources.ApplyResources(this.comboBoxSeparatoreDecLog, "comboBoxSeparatoreDecLog");
            this.comboBoxSeparatoreDecLog.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxSeparatoreDecLog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxSeparatoreDecLog.ForeColor = System.Drawing.Color.Black;
            this.comboBoxSeparatoreDecLog.FormattingEnabled = true;
            this.comboBoxSeparatoreDecLog.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxSeparatoreDecLog.Items"),
                                                    resources.GetString("comboBoxSeparatoreDecLog.Items1")});
            this.comboBoxSeparatoreDecLog.Name = "comboBoxSeparatoreDecLog";
            // label411
            resources.ApplyResources(this.label411, "label411");
            this.label411.ForeColor = System.Drawing.Color.White;
            this.label411.Name = "label411";
            // groupBoxLogVariabili
            resources.ApplyResources(this.groupBoxLogVariabili, "groupBoxLogVariabili");
            this.groupBoxLogVariabili.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxLogVariabili.Controls.Add(this.buttonDeselectAllLogger);
            this.groupBoxLogVariabili.Controls.Add(this.buttonSelectAllLogger);
            this.groupBoxLogVariabili.Controls.Add(this.dataGridViewLogVariabili);
            this.groupBoxLogVariabili.Controls.Add(this.label447);
            this.groupBoxLogVariabili.ForeColor = System.Drawing.Color.White;
            this.groupBoxLogVariabili.Name = "groupBoxLogVariabili";
            this.groupBoxLogVariabili.TabStop = false;
            // buttonDeselectAllLogger
            resources.ApplyResources(this.buttonDeselectAllLogger, "buttonDeselectAllLogger");
            this.buttonDeselectAllLogger.BackColor = System.Drawing.Color.Transparent;
            this.buttonDeselectAllLogger.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonDeselectAllLogger.ForeColor = System.Drawing.Color.Black;
            this.buttonDeselectAllLogger.Name = "buttonDeselectAllLogger";
            this.buttonDeselectAllLogger.UseVisualStyleBackColor = false;
            this.buttonDeselectAllLogger.Click += new System.EventHandler(this.buttonDeselectAllLogger_Click);
            // buttonSelectAllLogger
            resources.ApplyResources(this.buttonSelectAllLogger, "buttonSelectAllLogger");
            this.buttonSelectAllLogger.BackColor = System.Drawing.Color.Transparent;
            this.buttonSelectAllLogger.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonSelectAllLogger.ForeColor = System.Drawing.Color.Black;
            this.buttonSelectAllLogger.Name = "buttonSelectAllLogger";
            this.buttonSelectAllLogger.UseVisualStyleBackColor = false;
            this.buttonSelectAllLogger.Click += new System.EventHandler(this.buttonSelectAllLogger_Click);
            // dataGridViewLogVariabili
            resources.ApplyResources(this.dataGridViewLogVariabili, "dataGridViewLogVariabili");
            this.dataGridViewLogVariabili.AllowUserToAddRows = false;
            this.dataGridViewLogVariabili.AllowUserToDeleteRows = false;
            this.dataGridViewLogVariabili.AllowUserToResizeColumns = false;
            this.dataGridViewLogVariabili.AllowUserToResizeRows = false;
            this.dataGridViewLogVariabili.BackgroundColor = System.Drawing.Color.LightSteelBlue;
            this.dataGridViewLogVariabili.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control;
            dataGridViewCellStyle1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dataGridViewLogVariabili.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1;
            this.dataGridViewLogVariabili.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dataGridViewLogVariabili.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
                                                    this.dataGridViewTextBoxColumn6,
                                                    this.dataGridViewEnLog,
                                                    this.dataGridViewTipoLog,
                                                    this.dataGridViewTextBoxColumn8});
            dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window;
            dataGridViewCellStyle2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle2.ForeColor = System.Drawing.Color.White;
            dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.dataGridViewLogVariabili.DefaultCellStyle = dataGridViewCellStyle2;
            this.dataGridViewLogVariabili.GridColor = System.Drawing.Color.Black;
            this.dataGridViewLogVariabili.Name = "dataGridViewLogVariabili";
            this.dataGridViewLogVariabili.RowHeadersVisible = false;
            dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
            dataGridViewCellStyle3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black;
            this.dataGridViewLogVariabili.RowsDefaultCellStyle = dataGridViewCellStyle3;
            this.dataGridViewLogVariabili.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dataGridViewLogVariabili.CellContentClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.dataGridViewLogVariabili_CellContentClick);
            this.dataGridViewLogVariabili.CellContentDoubleClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.dataGridViewLogVariabili_CellContentDoubleClick);
            // dataGridViewTextBoxColumn6
            dataGridViewCellStyle4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.dataGridViewTextBoxColumn6.DefaultCellStyle = dataGridViewCellStyle4;
            resources.ApplyResources(this.dataGridViewTextBoxColumn6, "dataGridViewTextBoxColumn6");
            this.dataGridViewTextBoxColumn6.Name = "dataGridViewTextBoxColumn6";
            this.dataGridViewTextBoxColumn6.ReadOnly = true;
            this.dataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // dataGridViewEnLog
            resources.ApplyResources(this.dataGridViewEnLog, "dataGridViewEnLog");
            this.dataGridViewEnLog.Name = "dataGridViewEnLog";
            this.dataGridViewEnLog.Resizable = System.Windows.Forms.DataGridViewTriState.False;
            // dataGridViewTipoLog
            dataGridViewCellStyle5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.dataGridViewTipoLog.DefaultCellStyle = dataGridViewCellStyle5;
            resources.ApplyResources(this.dataGridViewTipoLog, "dataGridViewTipoLog");
            this.dataGridViewTipoLog.Items.AddRange(new object[] {
                                                    "SINCRONA"});
            this.dataGridViewTipoLog.Name = "dataGridViewTipoLog";
            this.dataGridViewTipoLog.Resizable = System.Windows.Forms.DataGridViewTriState.True;
            // dataGridViewTextBoxColumn8
            dataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            dataGridViewCellStyle6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.dataGridViewTextBoxColumn8.DefaultCellStyle = dataGridViewCellStyle6;
            resources.ApplyResources(this.dataGridViewTextBoxColumn8, "dataGridViewTextBoxColumn8");
            this.dataGridViewTextBoxColumn8.Name = "dataGridViewTextBoxColumn8";
            this.dataGridViewTextBoxColumn8.ReadOnly = true;
            this.dataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // label447
            resources.ApplyResources(this.label447, "label447");
            this.label447.ForeColor = System.Drawing.Color.White;
            this.label447.Name = "label447";
            // groupBox6
            resources.ApplyResources(this.groupBox6, "groupBox6");
            this.groupBox6.BackColor = System.Drawing.Color.Transparent;
            this.groupBox6.Controls.Add(this.ButtonDestinatariLog);
            this.groupBox6.Controls.Add(this.checkBoxSmsLog);
            this.groupBox6.Controls.Add(this.checkBoxSaveSd);
            this.groupBox6.Controls.Add(this.checkBoxInvioMail);
            this.groupBox6.Controls.Add(this.checkBoxInvioFtp);
            this.groupBox6.ForeColor = System.Drawing.Color.White;
            this.groupBox6.Name = "groupBox6";
            this.groupBox6.TabStop = false;
            // ButtonDestinatariLog
            resources.ApplyResources(this.ButtonDestinatariLog, "ButtonDestinatariLog");
            this.ButtonDestinatariLog.BackColor = System.Drawing.Color.Transparent;
            this.ButtonDestinatariLog.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonDestinatariLog.ForeColor = System.Drawing.Color.Black;
            this.ButtonDestinatariLog.Name = "ButtonDestinatariLog";
            this.ButtonDestinatariLog.UseVisualStyleBackColor = false;
            this.ButtonDestinatariLog.Click += new System.EventHandler(this.ButtonDestinatariLog_Click);
            // checkBoxSmsLog
            resources.ApplyResources(this.checkBoxSmsLog, "checkBoxSmsLog");
            this.checkBoxSmsLog.Name = "checkBoxSmsLog";
            this.checkBoxSmsLog.UseVisualStyleBackColor = true;
            // checkBoxSaveSd
            resources.ApplyResources(this.checkBoxSaveSd, "checkBoxSaveSd");
            this.checkBoxSaveSd.Name = "checkBoxSaveSd";
            // checkBoxInvioMail
            resources.ApplyResources(this.checkBoxInvioMail, "checkBoxInvioMail");
            this.checkBoxInvioMail.Name = "checkBoxInvioMail";
            this.checkBoxInvioMail.UseVisualStyleBackColor = true;
            this.checkBoxInvioMail.CheckedChanged += new System.EventHandler(this.checkBoxInvioMail_CheckedChanged);
            // checkBoxInvioFtp
            resources.ApplyResources(this.checkBoxInvioFtp, "checkBoxInvioFtp");
            this.checkBoxInvioFtp.Name = "checkBoxInvioFtp";
            this.checkBoxInvioFtp.UseVisualStyleBackColor = true;
            this.checkBoxInvioFtp.CheckedChanged += new System.EventHandler(this.checkBoxInvioFtp_CheckedChanged);
            // GroupBoxModalitaLog
            resources.ApplyResources(this.GroupBoxModalitaLog, "GroupBoxModalitaLog");
            this.GroupBoxModalitaLog.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxModalitaLog.Controls.Add(this.textBoxCampionamentoLogger);
            this.GroupBoxModalitaLog.Controls.Add(this.label60);
            this.GroupBoxModalitaLog.Controls.Add(this.label61);
            this.GroupBoxModalitaLog.Controls.Add(this.label57);
            this.GroupBoxModalitaLog.Controls.Add(this.Label399);
            this.GroupBoxModalitaLog.Controls.Add(this.Label400);
            this.GroupBoxModalitaLog.ForeColor = System.Drawing.Color.White;
            this.GroupBoxModalitaLog.Name = "GroupBoxModalitaLog";
            this.GroupBoxModalitaLog.TabStop = false;
            // textBoxCampionamentoLogger
            resources.ApplyResources(this.textBoxCampionamentoLogger, "textBoxCampionamentoLogger");
            this.textBoxCampionamentoLogger.BackColor = System.Drawing.SystemColors.Window;
            this.textBoxCampionamentoLogger.Name = "textBoxCampionamentoLogger";
            this.textBoxCampionamentoLogger.ReadOnly = true;
            // label60
            resources.ApplyResources(this.label60, "label60");
            this.label60.ForeColor = System.Drawing.Color.White;
            this.label60.Name = "label60";
            // label61
            resources.ApplyResources(this.label61, "label61");
            this.label61.ForeColor = System.Drawing.Color.White;
            this.label61.Name = "label61";
            // label57
            resources.ApplyResources(this.label57, "label57");
            this.label57.ForeColor = System.Drawing.Color.White;
            this.label57.Name = "label57";
            // Label399
            resources.ApplyResources(this.Label399, "Label399");
            this.Label399.ForeColor = System.Drawing.Color.White;
            this.Label399.Name = "Label399";
            // Label400
            resources.ApplyResources(this.Label400, "Label400");
            this.Label400.ForeColor = System.Drawing.Color.White;
            this.Label400.Name = "Label400";
            // Label337
            resources.ApplyResources(this.Label337, "Label337");
            this.Label337.ForeColor = System.Drawing.Color.White;
            this.Label337.Name = "Label337";
            // ComboBoxEnableLogger
            resources.ApplyResources(this.ComboBoxEnableLogger, "ComboBoxEnableLogger");
            this.ComboBoxEnableLogger.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxEnableLogger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxEnableLogger.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxEnableLogger.FormattingEnabled = true;
            this.ComboBoxEnableLogger.Items.AddRange(new object[] {
                                                    resources.GetString("ComboBoxEnableLogger.Items"),
                                                    resources.GetString("ComboBoxEnableLogger.Items1")});
            this.ComboBoxEnableLogger.Name = "ComboBoxEnableLogger";
            this.ComboBoxEnableLogger.SelectedIndexChanged += new System.EventHandler(this.ComboBoxEnableLogger_SelectedIndexChanged);
            // Label241
            resources.ApplyResources(this.Label241, "Label241");
            this.Label241.ForeColor = System.Drawing.Color.White;
            this.Label241.Name = "Label241";
            // tabPage9
            resources.ApplyResources(this.tabPage9, "tabPage9");
            this.tabPage9.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage9.Controls.Add(this.comboBoxTipoDigIn);
            this.tabPage9.Controls.Add(this.labelTipoDigIn);
            this.tabPage9.Controls.Add(this.groupBoxPeso_4);
            this.tabPage9.Controls.Add(this.groupBoxPeso_3);
            this.tabPage9.Controls.Add(this.groupBoxPeso_2);
            this.tabPage9.Controls.Add(this.label132);
            this.tabPage9.Controls.Add(this.groupBoxPeso_1);
            this.tabPage9.Name = "tabPage9";
            // comboBoxTipoDigIn
            resources.ApplyResources(this.comboBoxTipoDigIn, "comboBoxTipoDigIn");
            this.comboBoxTipoDigIn.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxTipoDigIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxTipoDigIn.ForeColor = System.Drawing.Color.Black;
            this.comboBoxTipoDigIn.FormattingEnabled = true;
            this.comboBoxTipoDigIn.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxTipoDigIn.Items"),
                                                    resources.GetString("comboBoxTipoDigIn.Items1")});
            this.comboBoxTipoDigIn.Name = "comboBoxTipoDigIn";
            // labelTipoDigIn
            resources.ApplyResources(this.labelTipoDigIn, "labelTipoDigIn");
            this.labelTipoDigIn.ForeColor = System.Drawing.Color.White;
            this.labelTipoDigIn.Name = "labelTipoDigIn";
            // groupBoxPeso_4
            resources.ApplyResources(this.groupBoxPeso_4, "groupBoxPeso_4");
            this.groupBoxPeso_4.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxPeso_4.Controls.Add(this.numericUpDownPesoVal_4);
            this.groupBoxPeso_4.Controls.Add(this.label147);
            this.groupBoxPeso_4.Controls.Add(this.comboBoxPesatura_abil_4);
            this.groupBoxPeso_4.Controls.Add(this.label148);
            this.groupBoxPeso_4.ForeColor = System.Drawing.Color.White;
            this.groupBoxPeso_4.Name = "groupBoxPeso_4";
            this.groupBoxPeso_4.TabStop = false;
            // numericUpDownPesoVal_4
            resources.ApplyResources(this.numericUpDownPesoVal_4, "numericUpDownPesoVal_4");
            this.numericUpDownPesoVal_4.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownPesoVal_4.DecimalPlaces = 4;
            this.numericUpDownPesoVal_4.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownPesoVal_4.Maximum = new decimal(new int[] {
                                                    100000,
                                                    0,
                                                    0,
                                                    0});
            this.numericUpDownPesoVal_4.Name = "numericUpDownPesoVal_4";
            this.numericUpDownPesoVal_4.Value = new decimal(new int[] {
                                                    1,
                                                    0,
                                                    0,
                                                    0});
            // label147
            resources.ApplyResources(this.label147, "label147");
            this.label147.ForeColor = System.Drawing.Color.White;
            this.label147.Name = "label147";
            // comboBoxPesatura_abil_4
            resources.ApplyResources(this.comboBoxPesatura_abil_4, "comboBoxPesatura_abil_4");
            this.comboBoxPesatura_abil_4.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxPesatura_abil_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxPesatura_abil_4.ForeColor = System.Drawing.Color.Black;
            this.comboBoxPesatura_abil_4.FormattingEnabled = true;
            this.comboBoxPesatura_abil_4.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxPesatura_abil_4.Items"),
                                                    resources.GetString("comboBoxPesatura_abil_4.Items1")});
            this.comboBoxPesatura_abil_4.Name = "comboBoxPesatura_abil_4";
            this.comboBoxPesatura_abil_4.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_4_SelectedIndexChanged);
            // label148
            resources.ApplyResources(this.label148, "label148");
            this.label148.ForeColor = System.Drawing.Color.White;
            this.label148.Name = "label148";
            // groupBoxPeso_3
            resources.ApplyResources(this.groupBoxPeso_3, "groupBoxPeso_3");
            this.groupBoxPeso_3.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxPeso_3.Controls.Add(this.numericUpDownPesoVal_3);
            this.groupBoxPeso_3.Controls.Add(this.label140);
            this.groupBoxPeso_3.Controls.Add(this.comboBoxPesatura_abil_3);
            this.groupBoxPeso_3.Controls.Add(this.label144);
            this.groupBoxPeso_3.ForeColor = System.Drawing.Color.White;
            this.groupBoxPeso_3.Name = "groupBoxPeso_3";
            this.groupBoxPeso_3.TabStop = false;
            // numericUpDownPesoVal_3
            resources.ApplyResources(this.numericUpDownPesoVal_3, "numericUpDownPesoVal_3");
            this.numericUpDownPesoVal_3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownPesoVal_3.DecimalPlaces = 4;
            this.numericUpDownPesoVal_3.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownPesoVal_3.Maximum = new decimal(new int[] {
                                                    100000,
                                                    0,
                                                    0,
                                                    0});
            this.numericUpDownPesoVal_3.Name = "numericUpDownPesoVal_3";
            this.numericUpDownPesoVal_3.Value = new decimal(new int[] {
                                                    1,
                                                    0,
                                                    0,
                                                    0});
            // label140
            resources.ApplyResources(this.label140, "label140");
            this.label140.ForeColor = System.Drawing.Color.White;
            this.label140.Name = "label140";
            // comboBoxPesatura_abil_3
            resources.ApplyResources(this.comboBoxPesatura_abil_3, "comboBoxPesatura_abil_3");
            this.comboBoxPesatura_abil_3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxPesatura_abil_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxPesatura_abil_3.ForeColor = System.Drawing.Color.Black;
            this.comboBoxPesatura_abil_3.FormattingEnabled = true;
            this.comboBoxPesatura_abil_3.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxPesatura_abil_3.Items"),
                                                    resources.GetString("comboBoxPesatura_abil_3.Items1")});
            this.comboBoxPesatura_abil_3.Name = "comboBoxPesatura_abil_3";
            this.comboBoxPesatura_abil_3.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_3_SelectedIndexChanged);
            // label144
            resources.ApplyResources(this.label144, "label144");
            this.label144.ForeColor = System.Drawing.Color.White;
            this.label144.Name = "label144";
            // groupBoxPeso_2
            resources.ApplyResources(this.groupBoxPeso_2, "groupBoxPeso_2");
            this.groupBoxPeso_2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxPeso_2.Controls.Add(this.numericUpDownPesoVal_2);
            this.groupBoxPeso_2.Controls.Add(this.label134);
            this.groupBoxPeso_2.Controls.Add(this.comboBoxPesatura_abil_2);
            this.groupBoxPeso_2.Controls.Add(this.label135);
            this.groupBoxPeso_2.ForeColor = System.Drawing.Color.White;
            this.groupBoxPeso_2.Name = "groupBoxPeso_2";
            this.groupBoxPeso_2.TabStop = false;
            // numericUpDownPesoVal_2
            resources.ApplyResources(this.numericUpDownPesoVal_2, "numericUpDownPesoVal_2");
            this.numericUpDownPesoVal_2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownPesoVal_2.DecimalPlaces = 4;
            this.numericUpDownPesoVal_2.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownPesoVal_2.Maximum = new decimal(new int[] {
                                                    100000,
                                                    0,
                                                    0,
                                                    0});
            this.numericUpDownPesoVal_2.Name = "numericUpDownPesoVal_2";
            this.numericUpDownPesoVal_2.Value = new decimal(new int[] {
                                                    1,
                                                    0,
                                                    0,
                                                    0});
            // label134
            resources.ApplyResources(this.label134, "label134");
            this.label134.ForeColor = System.Drawing.Color.White;
            this.label134.Name = "label134";
            // comboBoxPesatura_abil_2
            resources.ApplyResources(this.comboBoxPesatura_abil_2, "comboBoxPesatura_abil_2");
            this.comboBoxPesatura_abil_2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxPesatura_abil_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxPesatura_abil_2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxPesatura_abil_2.FormattingEnabled = true;
            this.comboBoxPesatura_abil_2.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxPesatura_abil_2.Items"),
                                                    resources.GetString("comboBoxPesatura_abil_2.Items1")});
            this.comboBoxPesatura_abil_2.Name = "comboBoxPesatura_abil_2";
            this.comboBoxPesatura_abil_2.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_2_SelectedIndexChanged);
            // label135
            resources.ApplyResources(this.label135, "label135");
            this.label135.ForeColor = System.Drawing.Color.White;
            this.label135.Name = "label135";
            // label132
            resources.ApplyResources(this.label132, "label132");
            this.label132.ForeColor = System.Drawing.Color.White;
            this.label132.Name = "label132";
            // groupBoxPeso_1
            resources.ApplyResources(this.groupBoxPeso_1, "groupBoxPeso_1");
            this.groupBoxPeso_1.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxPeso_1.Controls.Add(this.numericUpDownPesoVal_1);
            this.groupBoxPeso_1.Controls.Add(this.label139);
            this.groupBoxPeso_1.Controls.Add(this.comboBoxPesatura_abil_1);
            this.groupBoxPeso_1.Controls.Add(this.label141);
            this.groupBoxPeso_1.ForeColor = System.Drawing.Color.White;
            this.groupBoxPeso_1.Name = "groupBoxPeso_1";
            this.groupBoxPeso_1.TabStop = false;
            // numericUpDownPesoVal_1
            resources.ApplyResources(this.numericUpDownPesoVal_1, "numericUpDownPesoVal_1");
            this.numericUpDownPesoVal_1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownPesoVal_1.DecimalPlaces = 4;
            this.numericUpDownPesoVal_1.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownPesoVal_1.Maximum = new decimal(new int[] {
                                                    100000,
                                                    0,
                                                    0,
                                                    0});
            this.numericUpDownPesoVal_1.Name = "numericUpDownPesoVal_1";
            this.numericUpDownPesoVal_1.Value = new decimal(new int[] {
                                                    1,
                                                    0,
                                                    0,
                                                    0});
            // label139
            resources.ApplyResources(this.label139, "label139");
            this.label139.ForeColor = System.Drawing.Color.White;
            this.label139.Name = "label139";
            // comboBoxPesatura_abil_1
            resources.ApplyResources(this.comboBoxPesatura_abil_1, "comboBoxPesatura_abil_1");
            this.comboBoxPesatura_abil_1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxPesatura_abil_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxPesatura_abil_1.ForeColor = System.Drawing.Color.Black;
            this.comboBoxPesatura_abil_1.FormattingEnabled = true;
            this.comboBoxPesatura_abil_1.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxPesatura_abil_1.Items"),
                                                    resources.GetString("comboBoxPesatura_abil_1.Items1")});
            this.comboBoxPesatura_abil_1.Name = "comboBoxPesatura_abil_1";
            this.comboBoxPesatura_abil_1.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_1_SelectedIndexChanged);
            // label141
            resources.ApplyResources(this.label141, "label141");
            this.label141.ForeColor = System.Drawing.Color.White;
            this.label141.Name = "label141";
            // tabPage8
            resources.ApplyResources(this.tabPage8, "tabPage8");
            this.tabPage8.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage8.Controls.Add(this.dataGridViewMail);
            this.tabPage8.Controls.Add(this.label46);
            this.tabPage8.Controls.Add(this.btnSetAdmMail);
            this.tabPage8.Controls.Add(this.label47);
            this.tabPage8.Controls.Add(this.label48);
            this.tabPage8.Controls.Add(this.btnAddContactMail);
            this.tabPage8.Controls.Add(this.btnDeleteMail);
            this.tabPage8.Controls.Add(this.label50);
            this.tabPage8.Name = "tabPage8";
            // dataGridViewMail
            resources.ApplyResources(this.dataGridViewMail, "dataGridViewMail");
            this.dataGridViewMail.AllowUserToAddRows = false;
            this.dataGridViewMail.AllowUserToDeleteRows = false;
            this.dataGridViewMail.AllowUserToResizeColumns = false;
            this.dataGridViewMail.AllowUserToResizeRows = false;
            this.dataGridViewMail.BackgroundColor = System.Drawing.Color.LightSteelBlue;
            this.dataGridViewMail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            dataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control;
            dataGridViewCellStyle7.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText;
            dataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dataGridViewMail.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle7;
            this.dataGridViewMail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dataGridViewMail.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
                                                    this.dataGridViewTextBoxColumn1,
                                                    this.dataGridViewTextBoxColumn2,
                                                    this.dataGridViewTextBoxColumn3,
                                                    this.dataGridViewTextBoxColumn4});
            this.dataGridViewMail.GridColor = System.Drawing.Color.Black;
            this.dataGridViewMail.Name = "dataGridViewMail";
            this.dataGridViewMail.ReadOnly = true;
            this.dataGridViewMail.RowHeadersVisible = false;
            dataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
            dataGridViewCellStyle8.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.dataGridViewMail.RowsDefaultCellStyle = dataGridViewCellStyle8;
            this.dataGridViewMail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            // dataGridViewTextBoxColumn1
            resources.ApplyResources(this.dataGridViewTextBoxColumn1, "dataGridViewTextBoxColumn1");
            this.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1";
            this.dataGridViewTextBoxColumn1.ReadOnly = true;
            this.dataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.False;
            this.dataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // dataGridViewTextBoxColumn2
            resources.ApplyResources(this.dataGridViewTextBoxColumn2, "dataGridViewTextBoxColumn2");
            this.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2";
            this.dataGridViewTextBoxColumn2.ReadOnly = true;
            this.dataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // dataGridViewTextBoxColumn3
            resources.ApplyResources(this.dataGridViewTextBoxColumn3, "dataGridViewTextBoxColumn3");
            this.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3";
            this.dataGridViewTextBoxColumn3.ReadOnly = true;
            this.dataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // dataGridViewTextBoxColumn4
            dataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            this.dataGridViewTextBoxColumn4.DefaultCellStyle = dataGridViewCellStyle9;
            resources.ApplyResources(this.dataGridViewTextBoxColumn4, "dataGridViewTextBoxColumn4");
            this.dataGridViewTextBoxColumn4.Name = "dataGridViewTextBoxColumn4";
            this.dataGridViewTextBoxColumn4.ReadOnly = true;
            this.dataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // label46
            resources.ApplyResources(this.label46, "label46");
            this.label46.BackColor = System.Drawing.Color.Transparent;
            this.label46.ForeColor = System.Drawing.Color.White;
            this.label46.Name = "label46";
            // btnSetAdmMail
            resources.ApplyResources(this.btnSetAdmMail, "btnSetAdmMail");
            this.btnSetAdmMail.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnSetAdmMail.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnSetAdmMail.Image = global::Easy_AlriVan.Properties.Resources.ico_edit;
            this.btnSetAdmMail.Name = "btnSetAdmMail";
            this.btnSetAdmMail.UseVisualStyleBackColor = false;
            this.btnSetAdmMail.Click += new System.EventHandler(this.btnSetAdmMail_Click);
            // label47
            resources.ApplyResources(this.label47, "label47");
            this.label47.BackColor = System.Drawing.Color.Transparent;
            this.label47.ForeColor = System.Drawing.Color.White;
            this.label47.Name = "label47";
            // label48
            resources.ApplyResources(this.label48, "label48");
            this.label48.BackColor = System.Drawing.Color.Transparent;
            this.label48.ForeColor = System.Drawing.Color.White;
            this.label48.Name = "label48";
            // btnAddContactMail
            resources.ApplyResources(this.btnAddContactMail, "btnAddContactMail");
            this.btnAddContactMail.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnAddContactMail.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnAddContactMail.Image = global::Easy_AlriVan.Properties.Resources.ico_add;
            this.btnAddContactMail.Name = "btnAddContactMail";
            this.btnAddContactMail.UseVisualStyleBackColor = false;
            this.btnAddContactMail.Click += new System.EventHandler(this.btnAddContactMail_Click);
            // btnDeleteMail
            resources.ApplyResources(this.btnDeleteMail, "btnDeleteMail");
            this.btnDeleteMail.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnDeleteMail.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnDeleteMail.Image = global::Easy_AlriVan.Properties.Resources.ico_del;
            this.btnDeleteMail.Name = "btnDeleteMail";
            this.btnDeleteMail.UseVisualStyleBackColor = false;
            this.btnDeleteMail.Click += new System.EventHandler(this.btnDeleteMail_Click);
            // label50
            resources.ApplyResources(this.label50, "label50");
            this.label50.BackColor = System.Drawing.Color.Transparent;
            this.label50.ForeColor = System.Drawing.Color.White;
            this.label50.Name = "label50";
            // tabPage7
            resources.ApplyResources(this.tabPage7, "tabPage7");
            this.tabPage7.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage7.Controls.Add(this.dataGridViewNumeri);
            this.tabPage7.Controls.Add(this.label42);
            this.tabPage7.Controls.Add(this.btnSetAdmTel);
            this.tabPage7.Controls.Add(this.label43);
            this.tabPage7.Controls.Add(this.label44);
            this.tabPage7.Controls.Add(this.btnAddContactTel);
            this.tabPage7.Controls.Add(this.btnDeleteTel);
            this.tabPage7.Controls.Add(this.label41);
            this.tabPage7.Name = "tabPage7";
            // dataGridViewNumeri
            resources.ApplyResources(this.dataGridViewNumeri, "dataGridViewNumeri");
            this.dataGridViewNumeri.AllowUserToAddRows = false;
            this.dataGridViewNumeri.AllowUserToDeleteRows = false;
            this.dataGridViewNumeri.AllowUserToResizeColumns = false;
            this.dataGridViewNumeri.AllowUserToResizeRows = false;
            this.dataGridViewNumeri.BackgroundColor = System.Drawing.Color.LightSteelBlue;
            this.dataGridViewNumeri.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            dataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control;
            dataGridViewCellStyle10.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText;
            dataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
            this.dataGridViewNumeri.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle10;
            this.dataGridViewNumeri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dataGridViewNumeri.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
                                                    this.NUM_CONTATTO,
                                                    this.Contatto,
                                                    this.PROFILO,
                                                    this.GRUPPO});
            this.dataGridViewNumeri.GridColor = System.Drawing.Color.Black;
            this.dataGridViewNumeri.Name = "dataGridViewNumeri";
            this.dataGridViewNumeri.ReadOnly = true;
            this.dataGridViewNumeri.RowHeadersVisible = false;
            dataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
            dataGridViewCellStyle11.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.dataGridViewNumeri.RowsDefaultCellStyle = dataGridViewCellStyle11;
            this.dataGridViewNumeri.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            // NUM_CONTATTO
            resources.ApplyResources(this.NUM_CONTATTO, "NUM_CONTATTO");
            this.NUM_CONTATTO.Name = "NUM_CONTATTO";
            this.NUM_CONTATTO.ReadOnly = true;
            this.NUM_CONTATTO.Resizable = System.Windows.Forms.DataGridViewTriState.False;
            this.NUM_CONTATTO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // Contatto
            resources.ApplyResources(this.Contatto, "Contatto");
            this.Contatto.Name = "Contatto";
            this.Contatto.ReadOnly = true;
            this.Contatto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // PROFILO
            resources.ApplyResources(this.PROFILO, "PROFILO");
            this.PROFILO.Name = "PROFILO";
            this.PROFILO.ReadOnly = true;
            this.PROFILO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // GRUPPO
            dataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            this.GRUPPO.DefaultCellStyle = dataGridViewCellStyle12;
            resources.ApplyResources(this.GRUPPO, "GRUPPO");
            this.GRUPPO.Name = "GRUPPO";
            this.GRUPPO.ReadOnly = true;
            this.GRUPPO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // label42
            resources.ApplyResources(this.label42, "label42");
            this.label42.BackColor = System.Drawing.Color.Transparent;
            this.label42.ForeColor = System.Drawing.Color.White;
            this.label42.Name = "label42";
            // btnSetAdmTel
            resources.ApplyResources(this.btnSetAdmTel, "btnSetAdmTel");
            this.btnSetAdmTel.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnSetAdmTel.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnSetAdmTel.Image = global::Easy_AlriVan.Properties.Resources.ico_edit;
            this.btnSetAdmTel.Name = "btnSetAdmTel";
            this.btnSetAdmTel.UseVisualStyleBackColor = false;
            this.btnSetAdmTel.Click += new System.EventHandler(this.btnSetAdmTel_Click);
            // label43
            resources.ApplyResources(this.label43, "label43");
            this.label43.BackColor = System.Drawing.Color.Transparent;
            this.label43.ForeColor = System.Drawing.Color.White;
            this.label43.Name = "label43";
            // label44
            resources.ApplyResources(this.label44, "label44");
            this.label44.BackColor = System.Drawing.Color.Transparent;
            this.label44.ForeColor = System.Drawing.Color.White;
            this.label44.Name = "label44";
            // btnAddContactTel
            resources.ApplyResources(this.btnAddContactTel, "btnAddContactTel");
            this.btnAddContactTel.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnAddContactTel.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnAddContactTel.Image = global::Easy_AlriVan.Properties.Resources.ico_add;
            this.btnAddContactTel.Name = "btnAddContactTel";
            this.btnAddContactTel.UseVisualStyleBackColor = false;
            this.btnAddContactTel.Click += new System.EventHandler(this.btnAddContactTel_Click);
            // btnDeleteTel
            resources.ApplyResources(this.btnDeleteTel, "btnDeleteTel");
            this.btnDeleteTel.BackColor = System.Drawing.Color.LightSkyBlue;
            this.btnDeleteTel.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnDeleteTel.Image = global::Easy_AlriVan.Properties.Resources.ico_del;
            this.btnDeleteTel.Name = "btnDeleteTel";
            this.btnDeleteTel.UseVisualStyleBackColor = false;
            this.btnDeleteTel.Click += new System.EventHandler(this.btnDeleteTel_Click);
            // label41
            resources.ApplyResources(this.label41, "label41");
            this.label41.BackColor = System.Drawing.Color.Transparent;
            this.label41.ForeColor = System.Drawing.Color.White;
            this.label41.Name = "label41";
            // tabPage6
            resources.ApplyResources(this.tabPage6, "tabPage6");
            this.tabPage6.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage6.Controls.Add(this.comboBoxFtpAbilita);
            this.tabPage6.Controls.Add(this.label88);
            this.tabPage6.Controls.Add(this.groupBoxFtp);
            this.tabPage6.Controls.Add(this.label94);
            this.tabPage6.Name = "tabPage6";
            // comboBoxFtpAbilita
            resources.ApplyResources(this.comboBoxFtpAbilita, "comboBoxFtpAbilita");
            this.comboBoxFtpAbilita.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxFtpAbilita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxFtpAbilita.ForeColor = System.Drawing.Color.Black;
            this.comboBoxFtpAbilita.FormattingEnabled = true;
            this.comboBoxFtpAbilita.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxFtpAbilita.Items"),
                                                    resources.GetString("comboBoxFtpAbilita.Items1")});
            this.comboBoxFtpAbilita.Name = "comboBoxFtpAbilita";
            this.comboBoxFtpAbilita.SelectedIndexChanged += new System.EventHandler(this.comboBoxFtpAbilita_SelectedIndexChanged);
            // label88
            resources.ApplyResources(this.label88, "label88");
            this.label88.BackColor = System.Drawing.Color.Transparent;
            this.label88.ForeColor = System.Drawing.Color.White;
            this.label88.Name = "label88";
            // groupBoxFtp
            resources.ApplyResources(this.groupBoxFtp, "groupBoxFtp");
            this.groupBoxFtp.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxFtp.Controls.Add(this.label1);
            this.groupBoxFtp.Controls.Add(this.textBoxCartellaFTP);
            this.groupBoxFtp.Controls.Add(this.label3);
            this.groupBoxFtp.Controls.Add(this.textBoxPrefissoFile);
            this.groupBoxFtp.Controls.Add(this.groupBox4);
            this.groupBoxFtp.ForeColor = System.Drawing.Color.White;
            this.groupBoxFtp.Name = "groupBoxFtp";
            this.groupBoxFtp.TabStop = false;
            // label1
            resources.ApplyResources(this.label1, "label1");
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.ForeColor = System.Drawing.Color.White;
            this.label1.Name = "label1";
            // textBoxCartellaFTP
            resources.ApplyResources(this.textBoxCartellaFTP, "textBoxCartellaFTP");
            this.textBoxCartellaFTP.BackColor = System.Drawing.SystemColors.Window;
            this.textBoxCartellaFTP.Name = "textBoxCartellaFTP";
            this.textBoxCartellaFTP.Leave += new System.EventHandler(this.textBoxCartellaFTP_Leave);
            // label3
            resources.ApplyResources(this.label3, "label3");
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.ForeColor = System.Drawing.Color.White;
            this.label3.Name = "label3";
            // textBoxPrefissoFile
            resources.ApplyResources(this.textBoxPrefissoFile, "textBoxPrefissoFile");
            this.textBoxPrefissoFile.BackColor = System.Drawing.SystemColors.Window;
            this.textBoxPrefissoFile.Name = "textBoxPrefissoFile";
            // groupBox4
            resources.ApplyResources(this.groupBox4, "groupBox4");
            this.groupBox4.Controls.Add(this.textBoxFTPaddress);
            this.groupBox4.Controls.Add(this.label90);
            this.groupBox4.Controls.Add(this.textBoxFTPpassword);
            this.groupBox4.Controls.Add(this.label91);
            this.groupBox4.Controls.Add(this.textBoxFTPuser);
            this.groupBox4.Controls.Add(this.numericUpDownFTPporta);
            this.groupBox4.Controls.Add(this.label92);
            this.groupBox4.Controls.Add(this.label93);
            this.groupBox4.ForeColor = System.Drawing.Color.White;
            this.groupBox4.Name = "groupBox4";
            this.groupBox4.TabStop = false;
            // textBoxFTPaddress
            resources.ApplyResources(this.textBoxFTPaddress, "textBoxFTPaddress");
            this.textBoxFTPaddress.BackColor = System.Drawing.SystemColors.Window;
            this.textBoxFTPaddress.Name = "textBoxFTPaddress";
            // label90
            resources.ApplyResources(this.label90, "label90");
            this.label90.BackColor = System.Drawing.Color.Transparent;
            this.label90.ForeColor = System.Drawing.Color.White;
            this.label90.Name = "label90";
            // textBoxFTPpassword
            resources.ApplyResources(this.textBoxFTPpassword, "textBoxFTPpassword");
            this.textBoxFTPpassword.BackColor = System.Drawing.SystemColors.Window;
            this.textBoxFTPpassword.Name = "textBoxFTPpassword";
            // label91
            resources.ApplyResources(this.label91, "label91");
            this.label91.BackColor = System.Drawing.Color.Transparent;
            this.label91.ForeColor = System.Drawing.Color.White;
            this.label91.Name = "label91";
            // textBoxFTPuser
            resources.ApplyResources(this.textBoxFTPuser, "textBoxFTPuser");
            this.textBoxFTPuser.BackColor = System.Drawing.SystemColors.Window;
            this.textBoxFTPuser.Name = "textBoxFTPuser";
            // numericUpDownFTPporta
            resources.ApplyResources(this.numericUpDownFTPporta, "numericUpDownFTPporta");
            this.numericUpDownFTPporta.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownFTPporta.Maximum = new decimal(new int[] {
                                                    99999,
                                                    0,
                                                    0,
                                                    0});
            this.numericUpDownFTPporta.Name = "numericUpDownFTPporta";
            // label92
            resources.ApplyResources(this.label92, "label92");
            this.label92.BackColor = System.Drawing.Color.Transparent;
            this.label92.ForeColor = System.Drawing.Color.White;
            this.label92.Name = "label92";
            // label93
            resources.ApplyResources(this.label93, "label93");
            this.label93.BackColor = System.Drawing.Color.Transparent;
            this.label93.ForeColor = System.Drawing.Color.White;
            this.label93.Name = "label93";
            // label94
            resources.ApplyResources(this.label94, "label94");
            this.label94.BackColor = System.Drawing.Color.Transparent;
            this.label94.ForeColor = System.Drawing.Color.White;
            this.label94.Name = "label94";
            // tabPage5
            resources.ApplyResources(this.tabPage5, "tabPage5");
            this.tabPage5.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage5.Controls.Add(this.ComboBoxEnableSupportoEmail);
            this.tabPage5.Controls.Add(this.Label483);
            this.tabPage5.Controls.Add(this.Label481);
            this.tabPage5.Controls.Add(this.GroupBoxSupportoEmail);
            this.tabPage5.Name = "tabPage5";
            // ComboBoxEnableSupportoEmail
            resources.ApplyResources(this.ComboBoxEnableSupportoEmail, "ComboBoxEnableSupportoEmail");
            this.ComboBoxEnableSupportoEmail.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxEnableSupportoEmail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ComboBoxEnableSupportoEmail.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxEnableSupportoEmail.FormattingEnabled = true;
            this.ComboBoxEnableSupportoEmail.Items.AddRange(new object[] {
                                                    resources.GetString("ComboBoxEnableSupportoEmail.Items"),
                                                    resources.GetString("ComboBoxEnableSupportoEmail.Items1")});
            this.ComboBoxEnableSupportoEmail.Name = "ComboBoxEnableSupportoEmail";
            this.ComboBoxEnableSupportoEmail.SelectedIndexChanged += new System.EventHandler(this.ComboBoxEnableSupportoEmail_SelectedIndexChanged);
            // Label483
            resources.ApplyResources(this.Label483, "Label483");
            this.Label483.ForeColor = System.Drawing.Color.White;
            this.Label483.Name = "Label483";
            // Label481
            resources.ApplyResources(this.Label481, "Label481");
            this.Label481.ForeColor = System.Drawing.Color.White;
            this.Label481.Name = "Label481";
            // GroupBoxSupportoEmail
            resources.ApplyResources(this.GroupBoxSupportoEmail, "GroupBoxSupportoEmail");
            this.GroupBoxSupportoEmail.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxSupportoEmail.Controls.Add(this.comboBoxMailAutenticazione);
            this.GroupBoxSupportoEmail.Controls.Add(this.label926);
            this.GroupBoxSupportoEmail.Controls.Add(this.TextBoxMailAddress);
            this.GroupBoxSupportoEmail.Controls.Add(this.labelIndirizzoMail1);
            this.GroupBoxSupportoEmail.Controls.Add(this.groupBox3);
            this.GroupBoxSupportoEmail.Controls.Add(this.groupBox2);
            this.GroupBoxSupportoEmail.ForeColor = System.Drawing.Color.White;
            this.GroupBoxSupportoEmail.Name = "GroupBoxSupportoEmail";
            this.GroupBoxSupportoEmail.TabStop = false;
            // comboBoxMailAutenticazione
            resources.ApplyResources(this.comboBoxMailAutenticazione, "comboBoxMailAutenticazione");
            this.comboBoxMailAutenticazione.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxMailAutenticazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBoxMailAutenticazione.ForeColor = System.Drawing.Color.Black;
            this.comboBoxMailAutenticazione.FormattingEnabled = true;
            this.comboBoxMailAutenticazione.Items.AddRange(new object[] {
                                                    resources.GetString("comboBoxMailAutenticazione.Items"),
                                                    resources.GetString("comboBoxMailAutenticazione.Items1")});
            this.comboBoxMailAutenticazione.Name = "comboBoxMailAutenticazione";
            this.comboBoxMailAutenticazione.SelectedIndexChanged += new System.EventHandler(this.comboBoxMailAutenticazione_SelectedIndexChanged);
            // label926
            resources.ApplyResources(this.label926, "label926");
            this.label926.ForeColor = System.Drawing.Color.White;
            this.label926.Name = "label926";
            // TextBoxMailAddress
            resources.ApplyResources(this.TextBoxMailAddress, "TextBoxMailAddress");
            this.TextBoxMailAddress.Name = "TextBoxMailAddress";
            // labelIndirizzoMail1
            resources.ApplyResources(this.labelIndirizzoMail1, "labelIndirizzoMail1");
            this.labelIndirizzoMail1.ForeColor = System.Drawing.Color.White;
            this.labelIndirizzoMail1.Name = "labelIndirizzoMail1";
            // groupBox3
            resources.ApplyResources(this.groupBox3, "groupBox3");
            this.groupBox3.BackColor = System.Drawing.Color.Transparent;
            this.groupBox3.Controls.Add(this.groupBoxMailAutenticazione2);
            this.groupBox3.Controls.Add(this.numericUpDownPOPporta);
            this.groupBox3.Controls.Add(this.label6);
            this.groupBox3.Controls.Add(this.TextBoxPOPserver);
            this.groupBox3.Controls.Add(this.Label494);
            this.groupBox3.ForeColor = System.Drawing.Color.White;
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.TabStop = false;
            // groupBoxMailAutenticazione2
            resources.ApplyResources(this.groupBoxMailAutenticazione2, "groupBoxMailAutenticazione2");
            this.groupBoxMailAutenticazione2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxMailAutenticazione2.Controls.Add(this.TextBoxPOPuser);
            this.groupBoxMailAutenticazione2.Controls.Add(this.label5);
            this.groupBoxMailAutenticazione2.Controls.Add(this.TextBoxPOPpassword);
            this.groupBoxMailAutenticazione2.Controls.Add(this.labelIndirizzoMail2);
            this.groupBoxMailAutenticazione2.ForeColor = System.Drawing.Color.White;
            this.groupBoxMailAutenticazione2.Name = "groupBoxMailAutenticazione2";
            this.groupBoxMailAutenticazione2.TabStop = false;
            // TextBoxPOPuser
            resources.ApplyResources(this.TextBoxPOPuser, "TextBoxPOPuser");
            this.TextBoxPOPuser.Name = "TextBoxPOPuser";
            // label5
            resources.ApplyResources(this.label5, "label5");
            this.label5.ForeColor = System.Drawing.Color.White;
            this.label5.Name = "label5";
            // TextBoxPOPpassword
            resources.ApplyResources(this.TextBoxPOPpassword, "TextBoxPOPpassword");
            this.TextBoxPOPpassword.Name = "TextBoxPOPpassword";
            // labelIndirizzoMail2
            resources.ApplyResources(this.labelIndirizzoMail2, "labelIndirizzoMail2");
            this.labelIndirizzoMail2.ForeColor = System.Drawing.Color.White;
            this.labelIndirizzoMail2.Name = "labelIndirizzoMail2";
            // numericUpDownPOPporta
            resources.ApplyResources(this.numericUpDownPOPporta, "numericUpDownPOPporta");
            this.numericUpDownPOPporta.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownPOPporta.Maximum = new decimal(new int[] {
                                                    99999,
                                                    0,
                                                    0,
                                                    0});
            this.numericUpDownPOPporta.Name = "numericUpDownPOPporta";
            // label6
            resources.ApplyResources(this.label6, "label6");
            this.label6.ForeColor = System.Drawing.Color.White;
            this.label6.Name = "label6";
            // TextBoxPOPserver
            resources.ApplyResources(this.TextBoxPOPserver, "TextBoxPOPserver");
            this.TextBoxPOPserver.Name = "TextBoxPOPserver";
            // Label494
            resources.ApplyResources(this.Label494, "Label494");
            this.Label494.ForeColor = System.Drawing.Color.White;
            this.Label494.Name = "Label494";
            // groupBox2
            resources.ApplyResources(this.groupBox2, "groupBox2");
            this.groupBox2.BackColor = System.Drawing.Color.Transparent;
            this.groupBox2.Controls.Add(this.groupBoxMailAutenticazione1);
            this.groupBox2.Controls.Add(this.numericUpDownSMTPporta);
            this.groupBox2.Controls.Add(this.label7);
            this.groupBox2.Controls.Add(this.TextBoxSMTPserver);
            this.groupBox2.Controls.Add(this.Label497);
            this.groupBox2.ForeColor = System.Drawing.Color.White;
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.TabStop = false;
            // groupBoxMailAutenticazione1
            resources.ApplyResources(this.groupBoxMailAutenticazione1, "groupBoxMailAutenticazione1");
            this.groupBoxMailAutenticazione1.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxMailAutenticazione1.Controls.Add(this.TextBoxSMTPpassword);
            this.groupBoxMailAutenticazione1.Controls.Add(this.TextBoxSMTPuser);
            this.groupBoxMailAutenticazione1.Controls.Add(this.Label482);
            this.groupBoxMailAutenticazione1.Controls.Add(this.Label491);
            this.groupBoxMailAutenticazione1.ForeColor = System.Drawing.Color.White;
            this.groupBoxMailAutenticazione1.Name = "groupBoxMailAutenticazione1";
            this.groupBoxMailAutenticazione1.TabStop = false;
            // TextBoxSMTPpassword
            resources.ApplyResources(this.TextBoxSMTPpassword, "TextBoxSMTPpassword");
            this.TextBoxSMTPpassword.Name = "TextBoxSMTPpassword";
            // TextBoxSMTPuser
            resources.ApplyResources(this.TextBoxSMTPuser, "TextBoxSMTPuser");
            this.TextBoxSMTPuser.Name = "TextBoxSMTPuser";
            // Label482
            resources.ApplyResources(this.Label482, "Label482");
            this.Label482.ForeColor = System.Drawing.Color.White;
            this.Label482.Name = "Label482";
            // Label491
            resources.ApplyResources(this.Label491, "Label491");
            this.Label491.ForeColor = System.Drawing.Color.White;
            this.Label491.Name = "Label491";
            // numericUpDownSMTPporta
            resources.ApplyResources(this.numericUpDownSMTPporta, "numericUpDownSMTPporta");
            this.numericUpDownSMTPporta.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownSMTPporta.Maximum = new decimal(new int[] {
                                                    99999,
                                                    0,
                                                    0,
                                                    0});
            this.numericUpDownSMTPporta.Name = "numericUpDownSMTPporta";
            // label7
            resources.ApplyResources(this.label7, "label7");
            this.label7.ForeColor = System.Drawing.Color.White;
            this.label7.Name = "label7";
            // TextBoxSMTPserver
            resources.ApplyResources(this.TextBoxSMTPserver, "TextBoxSMTPserver");
            this.TextBoxSMTPserver.Name = "TextBoxSMTPserver";
            // Label497
            resources.ApplyResources(this.Label497, "Label497");
            this.Label497.ForeColor = System.Drawing.Color.White;
            this.Label497.Name = "Label497";
            // tabPage4
            resources.ApplyResources(this.tabPage4, "tabPage4");
            this.tabPage4.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage4.Controls.Add(this.comboBoxErrorReport);
            this.tabPage4.Controls.Add(this.label542);
            this.tabPage4.Controls.Add(this.comboRidirezionaSIM);
            this.tabPage4.Controls.Add(this.Label178);
            this.tabPage4.Controls.Add(this.groupboxCreditSIM);
            this.tabPage4.Controls.Add(this.groupboxGprsSIM);
            this.tabPage4.Controls.Add(this.groupBox1);
            this.tabPage4.Controls.Add(this.Label67);
            this.tabPage4.Name = "tabPage4";
        }
    }
}
