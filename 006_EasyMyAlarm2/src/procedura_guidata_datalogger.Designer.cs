namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
		private void InitializeComponentPart8()
		{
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
			//
			// NumUpDownYear
			//
			this.NumUpDownYear.ForeColor = System.Drawing.Color.Black;
			this.NumUpDownYear.Maximum = new decimal(new int[] { 99, 0, 0, 0 });
			this.NumUpDownYear.Name = "NumUpDownYear";
			this.NumUpDownYear.Value = new decimal(new int[] { 11, 0, 0, 0 });
			//
			// NumUpDownMonth
			//
			this.NumUpDownMonth.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumUpDownMonth, "NumUpDownMonth");
			this.NumUpDownMonth.ForeColor = System.Drawing.Color.Black;
			this.NumUpDownMonth.Maximum = new decimal(new int[] { 12, 0, 0, 0 });
			this.NumUpDownMonth.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
			this.NumUpDownMonth.Name = "NumUpDownMonth";
			this.NumUpDownMonth.Value = new decimal(new int[] { 1, 0, 0, 0 });
			//
			// NumUpDownDay
			//
			this.NumUpDownDay.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumUpDownDay, "NumUpDownDay");
			this.NumUpDownDay.ForeColor = System.Drawing.Color.Black;
			this.NumUpDownDay.Maximum = new decimal(new int[] { 31, 0, 0, 0 });
			this.NumUpDownDay.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
			this.NumUpDownDay.Name = "NumUpDownDay";
			this.NumUpDownDay.Value = new decimal(new int[] { 1, 0, 0, 0 });
			//
			// Label358
			//
			resources.ApplyResources(this.Label358, "Label358");
			this.Label358.ForeColor = System.Drawing.Color.White;
			this.Label358.Name = "Label358";
			//
			// Label357
			//
			resources.ApplyResources(this.Label357, "Label357");
			this.Label357.ForeColor = System.Drawing.Color.White;
			this.Label357.Name = "Label357";
			//
			// Label355
			//
			resources.ApplyResources(this.Label355, "Label355");
			this.Label355.ForeColor = System.Drawing.Color.White;
			this.Label355.Name = "Label355";
			//
			// tabPage11
			//
			this.tabPage11.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage11.Controls.Add(this.groupBox20);
			this.tabPage11.Controls.Add(this.groupBox18);
			this.tabPage11.Controls.Add(this.Label366);
			resources.ApplyResources(this.tabPage11, "tabPage11");
			this.tabPage11.Name = "tabPage11";
			//
			// groupBox20
			//
			this.groupBox20.BackColor = System.Drawing.Color.Transparent;
			this.groupBox20.Controls.Add(this.label592);
			this.groupBox20.Controls.Add(this.NumericUpDownTempoAcquisizioneLogger);
			this.groupBox20.Controls.Add(this.Label385);
			resources.ApplyResources(this.groupBox20, "groupBox20");
			this.groupBox20.ForeColor = System.Drawing.Color.White;
			this.groupBox20.Name = "groupBox20";
			this.groupBox20.TabStop = false;
			//
			// label592
			//
			resources.ApplyResources(this.label592, "label592");
			this.label592.ForeColor = System.Drawing.Color.White;
			this.label592.Name = "label592";
			//
			// NumericUpDownTempoAcquisizioneLogger
			//
			this.NumericUpDownTempoAcquisizioneLogger.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumericUpDownTempoAcquisizioneLogger, "NumericUpDownTempoAcquisizioneLogger");
			this.NumericUpDownTempoAcquisizioneLogger.ForeColor = System.Drawing.Color.Black;
			this.NumericUpDownTempoAcquisizioneLogger.Maximum = new decimal(new int[] { 99999990, 0, 0, 0 });
			this.NumericUpDownTempoAcquisizioneLogger.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
			this.NumericUpDownTempoAcquisizioneLogger.Name = "NumericUpDownTempoAcquisizioneLogger";
			this.NumericUpDownTempoAcquisizioneLogger.Value = new decimal(new int[] { 10, 0, 0, 0 });
			this.NumericUpDownTempoAcquisizioneLogger.ValueChanged += new System.EventHandler(this.NumericUpDownTempoAcquisizioneLogger_ValueChanged);
			this.NumericUpDownTempoAcquisizioneLogger.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// Label385
			//
			resources.ApplyResources(this.Label385, "Label385");
			this.Label385.ForeColor = System.Drawing.Color.White;
			this.Label385.Name = "Label385";
			//
			// groupBox18
			//
			this.groupBox18.BackColor = System.Drawing.Color.Transparent;
			this.groupBox18.Controls.Add(this.GroupBoxTimerMinuti);
			this.groupBox18.Controls.Add(this.groupBoxTimerGiornaliero);
			this.groupBox18.Controls.Add(this.GroupBoxTimerMensile);
			this.groupBox18.Controls.Add(this.GroupBoxTimerSettimanale);
			this.groupBox18.Controls.Add(this.label593);
			this.groupBox18.Controls.Add(this.ComboBoxTipoTimer);
			resources.ApplyResources(this.groupBox18, "groupBox18");
			this.groupBox18.ForeColor = System.Drawing.Color.White;
			this.groupBox18.Name = "groupBox18";
			this.groupBox18.TabStop = false;
			//
			// GroupBoxTimerMinuti
			//
			this.GroupBoxTimerMinuti.BackColor = System.Drawing.Color.Transparent;
			this.GroupBoxTimerMinuti.Controls.Add(this.NumericUpDownTimerMinuti);
			this.GroupBoxTimerMinuti.Controls.Add(this.Label390);
			this.GroupBoxTimerMinuti.Controls.Add(this.Label393);
			resources.ApplyResources(this.GroupBoxTimerMinuti, "GroupBoxTimerMinuti");
			this.GroupBoxTimerMinuti.ForeColor = System.Drawing.Color.White;
			this.GroupBoxTimerMinuti.Name = "GroupBoxTimerMinuti";
			this.GroupBoxTimerMinuti.TabStop = false;
			//
			// NumericUpDownTimerMinuti
			//
			this.NumericUpDownTimerMinuti.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumericUpDownTimerMinuti, "NumericUpDownTimerMinuti");
			this.NumericUpDownTimerMinuti.ForeColor = System.Drawing.Color.Black;
			this.NumericUpDownTimerMinuti.Maximum = new decimal(new int[] { 99999990, 0, 0, 0 });
			this.NumericUpDownTimerMinuti.Minimum = new decimal(new int[] { 10, 0, 0, 0 });
			this.NumericUpDownTimerMinuti.Name = "NumericUpDownTimerMinuti";
			this.NumericUpDownTimerMinuti.Value = new decimal(new int[] { 10, 0, 0, 0 });
			this.NumericUpDownTimerMinuti.ValueChanged += new System.EventHandler(this.NumericUpDownTimerMinuti_ValueChanged);
			this.NumericUpDownTimerMinuti.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// Label390
			//
			resources.ApplyResources(this.Label390, "Label390");
			this.Label390.ForeColor = System.Drawing.Color.White;
			this.Label390.Name = "Label390";
			//
			// Label393
			//
			resources.ApplyResources(this.Label393, "Label393");
			this.Label393.ForeColor = System.Drawing.Color.White;
			this.Label393.Name = "Label393";
			//
			// groupBoxTimerGiornaliero
			//
			this.groupBoxTimerGiornaliero.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxTimerGiornaliero.Controls.Add(this.numericUpDownMinutiTimerGiornaliero);
			this.groupBoxTimerGiornaliero.Controls.Add(this.numericUpDownOraTimerGiornaliero);
			this.groupBoxTimerGiornaliero.Controls.Add(this.label867);
			this.groupBoxTimerGiornaliero.Controls.Add(this.label868);
			resources.ApplyResources(this.groupBoxTimerGiornaliero, "groupBoxTimerGiornaliero");
			this.groupBoxTimerGiornaliero.ForeColor = System.Drawing.Color.White;
			this.groupBoxTimerGiornaliero.Name = "groupBoxTimerGiornaliero";
			this.groupBoxTimerGiornaliero.TabStop = false;
			//
			// numericUpDownMinutiTimerGiornaliero
			//
			this.numericUpDownMinutiTimerGiornaliero.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownMinutiTimerGiornaliero, "numericUpDownMinutiTimerGiornaliero");
			this.numericUpDownMinutiTimerGiornaliero.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownMinutiTimerGiornaliero.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
			this.numericUpDownMinutiTimerGiornaliero.Name = "numericUpDownMinutiTimerGiornaliero";
			this.numericUpDownMinutiTimerGiornaliero.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// numericUpDownOraTimerGiornaliero
			//
			this.numericUpDownOraTimerGiornaliero.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownOraTimerGiornaliero, "numericUpDownOraTimerGiornaliero");
			this.numericUpDownOraTimerGiornaliero.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownOraTimerGiornaliero.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
			this.numericUpDownOraTimerGiornaliero.Name = "numericUpDownOraTimerGiornaliero";
			this.numericUpDownOraTimerGiornaliero.Value = new decimal(new int[] { 12, 0, 0, 0 });
			this.numericUpDownOraTimerGiornaliero.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// label867
			//
			resources.ApplyResources(this.label867, "label867");
			this.label867.ForeColor = System.Drawing.Color.White;
			this.label867.Name = "label867";
			//
			// label868
			//
			resources.ApplyResources(this.label868, "label868");
			this.label868.ForeColor = System.Drawing.Color.White;
			this.label868.Name = "label868";
			//
			// GroupBoxTimerMensile
			//
			this.GroupBoxTimerMensile.BackColor = System.Drawing.Color.Transparent;
			this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownMinutiTimerMensile);
			this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownOreTimerMensile);
			this.GroupBoxTimerMensile.Controls.Add(this.Label351);
			this.GroupBoxTimerMensile.Controls.Add(this.Label352);
			this.GroupBoxTimerMensile.Controls.Add(this.NumericUpDownGiornoTimerMensile);
			this.GroupBoxTimerMensile.Controls.Add(this.Label391);
			this.GroupBoxTimerMensile.Controls.Add(this.Label392);
			resources.ApplyResources(this.GroupBoxTimerMensile, "GroupBoxTimerMensile");
			this.GroupBoxTimerMensile.ForeColor = System.Drawing.Color.White;
			this.GroupBoxTimerMensile.Name = "GroupBoxTimerMensile";
			this.GroupBoxTimerMensile.TabStop = false;
			//
			// NumericUpDownMinutiTimerMensile
			//
			this.NumericUpDownMinutiTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumericUpDownMinutiTimerMensile, "NumericUpDownMinutiTimerMensile");
			this.NumericUpDownMinutiTimerMensile.ForeColor = System.Drawing.Color.Black;
			this.NumericUpDownMinutiTimerMensile.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
			this.NumericUpDownMinutiTimerMensile.Name = "NumericUpDownMinutiTimerMensile";
			this.NumericUpDownMinutiTimerMensile.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// NumericUpDownOreTimerMensile
			//
			this.NumericUpDownOreTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumericUpDownOreTimerMensile, "NumericUpDownOreTimerMensile");
			this.NumericUpDownOreTimerMensile.ForeColor = System.Drawing.Color.Black;
			this.NumericUpDownOreTimerMensile.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
			this.NumericUpDownOreTimerMensile.Name = "NumericUpDownOreTimerMensile";
			this.NumericUpDownOreTimerMensile.Value = new decimal(new int[] { 12, 0, 0, 0 });
			this.NumericUpDownOreTimerMensile.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// Label351
			//
			resources.ApplyResources(this.Label351, "Label351");
			this.Label351.ForeColor = System.Drawing.Color.White;
			this.Label351.Name = "Label351";
			//
			// Label352
			//
			resources.ApplyResources(this.Label352, "Label352");
			this.Label352.ForeColor = System.Drawing.Color.White;
			this.Label352.Name = "Label352";
			//
			// NumericUpDownGiornoTimerMensile
			//
			this.NumericUpDownGiornoTimerMensile.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumericUpDownGiornoTimerMensile, "NumericUpDownGiornoTimerMensile");
			this.NumericUpDownGiornoTimerMensile.ForeColor = System.Drawing.Color.Black;
			this.NumericUpDownGiornoTimerMensile.Maximum = new decimal(new int[] { 28, 0, 0, 0 });
			this.NumericUpDownGiornoTimerMensile.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
			this.NumericUpDownGiornoTimerMensile.Name = "NumericUpDownGiornoTimerMensile";
			this.NumericUpDownGiornoTimerMensile.Value = new decimal(new int[] { 1, 0, 0, 0 });
			//
			// Label391
			//
			resources.ApplyResources(this.Label391, "Label391");
			this.Label391.ForeColor = System.Drawing.Color.White;
			this.Label391.Name = "Label391";
			//
			// Label392
			//
			resources.ApplyResources(this.Label392, "Label392");
			this.Label392.ForeColor = System.Drawing.Color.White;
			this.Label392.Name = "Label392";
			//
			// GroupBoxTimerSettimanale
			//
			this.GroupBoxTimerSettimanale.BackColor = System.Drawing.Color.Transparent;
			this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioVen);
			this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioSab);
			this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioGio);
			this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioDom);
			this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioMer);
			this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioMar);
			this.GroupBoxTimerSettimanale.Controls.Add(this.checkBoxInvioLun);
			this.GroupBoxTimerSettimanale.Controls.Add(this.NumericUpDownMinutiTimerSettimanale);
			this.GroupBoxTimerSettimanale.Controls.Add(this.NumericUpDownOreTimerSettimanale);
			this.GroupBoxTimerSettimanale.Controls.Add(this.Label387);
			this.GroupBoxTimerSettimanale.Controls.Add(this.Label388);
			this.GroupBoxTimerSettimanale.Controls.Add(this.Label350);
			resources.ApplyResources(this.GroupBoxTimerSettimanale, "GroupBoxTimerSettimanale");
			this.GroupBoxTimerSettimanale.ForeColor = System.Drawing.Color.White;
			this.GroupBoxTimerSettimanale.Name = "GroupBoxTimerSettimanale";
			this.GroupBoxTimerSettimanale.TabStop = false;
			//
			// checkBoxInvioVen
			//
			resources.ApplyResources(this.checkBoxInvioVen, "checkBoxInvioVen");
			this.checkBoxInvioVen.Name = "checkBoxInvioVen";
			this.checkBoxInvioVen.UseVisualStyleBackColor = true;
			//
			// checkBoxInvioSab
			//
			resources.ApplyResources(this.checkBoxInvioSab, "checkBoxInvioSab");
			this.checkBoxInvioSab.Name = "checkBoxInvioSab";
			this.checkBoxInvioSab.UseVisualStyleBackColor = true;
			//
			// checkBoxInvioGio
			//
			resources.ApplyResources(this.checkBoxInvioGio, "checkBoxInvioGio");
			this.checkBoxInvioGio.Name = "checkBoxInvioGio";
			this.checkBoxInvioGio.UseVisualStyleBackColor = true;
			//
			// checkBoxInvioDom
			//
			resources.ApplyResources(this.checkBoxInvioDom, "checkBoxInvioDom");
			this.checkBoxInvioDom.Name = "checkBoxInvioDom";
			this.checkBoxInvioDom.UseVisualStyleBackColor = true;
			//
			// checkBoxInvioMer
			//
			resources.ApplyResources(this.checkBoxInvioMer, "checkBoxInvioMer");
			this.checkBoxInvioMer.Name = "checkBoxInvioMer";
			this.checkBoxInvioMer.UseVisualStyleBackColor = true;
			//
			// checkBoxInvioMar
			//
			resources.ApplyResources(this.checkBoxInvioMar, "checkBoxInvioMar");
			this.checkBoxInvioMar.Name = "checkBoxInvioMar";
			this.checkBoxInvioMar.UseVisualStyleBackColor = true;
			//
			// checkBoxInvioLun
			//
			resources.ApplyResources(this.checkBoxInvioLun, "checkBoxInvioLun");
			this.checkBoxInvioLun.Name = "checkBoxInvioLun";
			this.checkBoxInvioLun.UseVisualStyleBackColor = true;
			//
			// NumericUpDownMinutiTimerSettimanale
			//
			this.NumericUpDownMinutiTimerSettimanale.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumericUpDownMinutiTimerSettimanale, "NumericUpDownMinutiTimerSettimanale");
			this.NumericUpDownMinutiTimerSettimanale.ForeColor = System.Drawing.Color.Black;
			this.NumericUpDownMinutiTimerSettimanale.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
			this.NumericUpDownMinutiTimerSettimanale.Name = "NumericUpDownMinutiTimerSettimanale";
			this.NumericUpDownMinutiTimerSettimanale.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// NumericUpDownOreTimerSettimanale
			//
			this.NumericUpDownOreTimerSettimanale.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.NumericUpDownOreTimerSettimanale, "NumericUpDownOreTimerSettimanale");
			this.NumericUpDownOreTimerSettimanale.ForeColor = System.Drawing.Color.Black;
			this.NumericUpDownOreTimerSettimanale.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
			this.NumericUpDownOreTimerSettimanale.Name = "NumericUpDownOreTimerSettimanale";
			this.NumericUpDownOreTimerSettimanale.Value = new decimal(new int[] { 12, 0, 0, 0 });
			this.NumericUpDownOreTimerSettimanale.Leave += new System.EventHandler(this.numericUpDownTimerDatalogger_Leave);
			//
			// Label387
			//
			resources.ApplyResources(this.Label387, "Label387");
			this.Label387.ForeColor = System.Drawing.Color.White;
			this.Label387.Name = "Label387";
			//
			// Label388
			//
			resources.ApplyResources(this.Label388, "Label388");
			this.Label388.ForeColor = System.Drawing.Color.White;
			this.Label388.Name = "Label388";
			//
			// Label350
			//
			resources.ApplyResources(this.Label350, "Label350");
			this.Label350.ForeColor = System.Drawing.Color.White;
			this.Label350.Name = "Label350";
			//
			// label593
			//
			resources.ApplyResources(this.label593, "label593");
			this.label593.ForeColor = System.Drawing.Color.White;
			this.label593.Name = "label593";
			//
			// ComboBoxTipoTimer
			//
			this.ComboBoxTipoTimer.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxTipoTimer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxTipoTimer, "ComboBoxTipoTimer");
			this.ComboBoxTipoTimer.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxTipoTimer.FormattingEnabled = true;
			this.ComboBoxTipoTimer.Items.AddRange(new object[] {
            resources.GetString("ComboBoxTipoTimer.Items"),
            resources.GetString("ComboBoxTipoTimer.Items1"),
            resources.GetString("ComboBoxTipoTimer.Items2"),
            resources.GetString("ComboBoxTipoTimer.Items3")});
			this.ComboBoxTipoTimer.Name = "ComboBoxTipoTimer";
			this.ComboBoxTipoTimer.SelectedIndexChanged += new System.EventHandler(this.ComboBoxTipoTimer_SelectedIndexChanged);
			//
			// Label366
			//
			resources.ApplyResources(this.Label366, "Label366");
			this.Label366.ForeColor = System.Drawing.Color.White;
			this.Label366.Name = "Label366";
			//
			// tabPage10
			//
			this.tabPage10.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage10.Controls.Add(this.GroupBoxLogger);
			this.tabPage10.Controls.Add(this.Label337);
			this.tabPage10.Controls.Add(this.ComboBoxEnableLogger);
			this.tabPage10.Controls.Add(this.Label241);
			resources.ApplyResources(this.tabPage10, "tabPage10");
			this.tabPage10.Name = "tabPage10";
			//
			// GroupBoxLogger
			//
			this.GroupBoxLogger.BackColor = System.Drawing.Color.Transparent;
			this.GroupBoxLogger.Controls.Add(this.checkBoxReportPeriodoLog);
			this.GroupBoxLogger.Controls.Add(this.comboBoxSeparatoreDecLog);
			this.GroupBoxLogger.Controls.Add(this.label411);
			this.GroupBoxLogger.Controls.Add(this.groupBoxLogVariabili);
			this.GroupBoxLogger.Controls.Add(this.groupBox6);
			this.GroupBoxLogger.Controls.Add(this.GroupBoxModalitaLog);
			this.GroupBoxLogger.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.GroupBoxLogger, "GroupBoxLogger");
			this.GroupBoxLogger.Name = "GroupBoxLogger";
			this.GroupBoxLogger.TabStop = false;
			//
			// checkBoxReportPeriodoLog
			//
			resources.ApplyResources(this.checkBoxReportPeriodoLog, "checkBoxReportPeriodoLog");
			this.checkBoxReportPeriodoLog.Name = "checkBoxReportPeriodoLog";
			this.checkBoxReportPeriodoLog.UseVisualStyleBackColor = true;
			//
			// comboBoxSeparatoreDecLog
			//
			this.comboBoxSeparatoreDecLog.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxSeparatoreDecLog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxSeparatoreDecLog, "comboBoxSeparatoreDecLog");
			this.comboBoxSeparatoreDecLog.ForeColor = System.Drawing.Color.Black;
			this.comboBoxSeparatoreDecLog.FormattingEnabled = true;
			this.comboBoxSeparatoreDecLog.Items.AddRange(new object[] {
            resources.GetString("comboBoxSeparatoreDecLog.Items"),
            resources.GetString("comboBoxSeparatoreDecLog.Items1")});
			this.comboBoxSeparatoreDecLog.Name = "comboBoxSeparatoreDecLog";
			//
			// label411
			//
			resources.ApplyResources(this.label411, "label411");
			this.label411.ForeColor = System.Drawing.Color.White;
			this.label411.Name = "label411";
			//
			// groupBoxLogVariabili
			//
			this.groupBoxLogVariabili.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxLogVariabili.Controls.Add(this.buttonDeselectAllLogger);
			this.groupBoxLogVariabili.Controls.Add(this.buttonSelectAllLogger);
			this.groupBoxLogVariabili.Controls.Add(this.dataGridViewLogVariabili);
			this.groupBoxLogVariabili.Controls.Add(this.label447);
			this.groupBoxLogVariabili.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxLogVariabili, "groupBoxLogVariabili");
			this.groupBoxLogVariabili.Name = "groupBoxLogVariabili";
			this.groupBoxLogVariabili.TabStop = false;
			//
			// buttonDeselectAllLogger
			//
			this.buttonDeselectAllLogger.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.buttonDeselectAllLogger, "buttonDeselectAllLogger");
			this.buttonDeselectAllLogger.Cursor = System.Windows.Forms.Cursors.Hand;
			this.buttonDeselectAllLogger.ForeColor = System.Drawing.Color.Black;
			this.buttonDeselectAllLogger.Name = "buttonDeselectAllLogger";
			this.buttonDeselectAllLogger.UseVisualStyleBackColor = false;
			this.buttonDeselectAllLogger.Click += new System.EventHandler(this.buttonDeselectAllLogger_Click);
			//
			// buttonSelectAllLogger
			//
			this.buttonSelectAllLogger.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.buttonSelectAllLogger, "buttonSelectAllLogger");
			this.buttonSelectAllLogger.Cursor = System.Windows.Forms.Cursors.Hand;
			this.buttonSelectAllLogger.ForeColor = System.Drawing.Color.Black;
			this.buttonSelectAllLogger.Name = "buttonSelectAllLogger";
			this.buttonSelectAllLogger.UseVisualStyleBackColor = false;
			this.buttonSelectAllLogger.Click += new System.EventHandler(this.buttonSelectAllLogger_Click);
			//
			// dataGridViewLogVariabili
			//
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
			resources.ApplyResources(this.dataGridViewLogVariabili, "dataGridViewLogVariabili");
			this.dataGridViewLogVariabili.Name = "dataGridViewLogVariabili";
			this.dataGridViewLogVariabili.RowHeadersVisible = false;
			dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
			dataGridViewCellStyle3.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			dataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black;
			this.dataGridViewLogVariabili.RowsDefaultCellStyle = dataGridViewCellStyle3;
			this.dataGridViewLogVariabili.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
			this.dataGridViewLogVariabili.CellContentClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.dataGridViewLogVariabili_CellContentClick);
			this.dataGridViewLogVariabili.CellContentDoubleClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.dataGridViewLogVariabili_CellContentDoubleClick);
			//
			// dataGridViewTextBoxColumn6
			//
			dataGridViewCellStyle4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.dataGridViewTextBoxColumn6.DefaultCellStyle = dataGridViewCellStyle4;
			resources.ApplyResources(this.dataGridViewTextBoxColumn6, "dataGridViewTextBoxColumn6");
			this.dataGridViewTextBoxColumn6.Name = "dataGridViewTextBoxColumn6";
			this.dataGridViewTextBoxColumn6.ReadOnly = true;
			this.dataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// dataGridViewEnLog
			//
			resources.ApplyResources(this.dataGridViewEnLog, "dataGridViewEnLog");
			this.dataGridViewEnLog.Name = "dataGridViewEnLog";
			this.dataGridViewEnLog.Resizable = System.Windows.Forms.DataGridViewTriState.False;
			//
			// dataGridViewTipoLog
			//
			dataGridViewCellStyle5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.dataGridViewTipoLog.DefaultCellStyle = dataGridViewCellStyle5;
			resources.ApplyResources(this.dataGridViewTipoLog, "dataGridViewTipoLog");
			this.dataGridViewTipoLog.Items.AddRange(new object[] {
            "SINCRONA"});
			this.dataGridViewTipoLog.Name = "dataGridViewTipoLog";
			this.dataGridViewTipoLog.Resizable = System.Windows.Forms.DataGridViewTriState.True;
			//
			// dataGridViewTextBoxColumn8
			//
			dataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
			dataGridViewCellStyle6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.dataGridViewTextBoxColumn8.DefaultCellStyle = dataGridViewCellStyle6;
			resources.ApplyResources(this.dataGridViewTextBoxColumn8, "dataGridViewTextBoxColumn8");
			this.dataGridViewTextBoxColumn8.Name = "dataGridViewTextBoxColumn8";
			this.dataGridViewTextBoxColumn8.ReadOnly = true;
			this.dataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// label447
			//
			resources.ApplyResources(this.label447, "label447");
			this.label447.ForeColor = System.Drawing.Color.White;
			this.label447.Name = "label447";
			//
			// groupBox6
			//
			this.groupBox6.BackColor = System.Drawing.Color.Transparent;
			this.groupBox6.Controls.Add(this.ButtonDestinatariLog);
			this.groupBox6.Controls.Add(this.checkBoxSmsLog);
			this.groupBox6.Controls.Add(this.checkBoxSaveSd);
			this.groupBox6.Controls.Add(this.checkBoxInvioMail);
			this.groupBox6.Controls.Add(this.checkBoxInvioFtp);
			this.groupBox6.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBox6, "groupBox6");
			this.groupBox6.Name = "groupBox6";
			this.groupBox6.TabStop = false;
			//
			// ButtonDestinatariLog
			//
			this.ButtonDestinatariLog.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.ButtonDestinatariLog, "ButtonDestinatariLog");
			this.ButtonDestinatariLog.Cursor = System.Windows.Forms.Cursors.Hand;
			this.ButtonDestinatariLog.ForeColor = System.Drawing.Color.Black;
			this.ButtonDestinatariLog.Name = "ButtonDestinatariLog";
			this.ButtonDestinatariLog.UseVisualStyleBackColor = false;
			this.ButtonDestinatariLog.Click += new System.EventHandler(this.ButtonDestinatariLog_Click);
			//
			// checkBoxSmsLog
			//
			resources.ApplyResources(this.checkBoxSmsLog, "checkBoxSmsLog");
			this.checkBoxSmsLog.Name = "checkBoxSmsLog";
			this.checkBoxSmsLog.UseVisualStyleBackColor = true;
			//
			// checkBoxSaveSd
			//
			resources.ApplyResources(this.checkBoxSaveSd, "checkBoxSaveSd");
			this.checkBoxSaveSd.Name = "checkBoxSaveSd";
			//
			// checkBoxInvioMail
			//
			resources.ApplyResources(this.checkBoxInvioMail, "checkBoxInvioMail");
			this.checkBoxInvioMail.Name = "checkBoxInvioMail";
			this.checkBoxInvioMail.UseVisualStyleBackColor = true;
			this.checkBoxInvioMail.CheckedChanged += new System.EventHandler(this.checkBoxInvioMail_CheckedChanged);
			//
			// checkBoxInvioFtp
			//
			resources.ApplyResources(this.checkBoxInvioFtp, "checkBoxInvioFtp");
			this.checkBoxInvioFtp.Name = "checkBoxInvioFtp";
			this.checkBoxInvioFtp.UseVisualStyleBackColor = true;
			this.checkBoxInvioFtp.CheckedChanged += new System.EventHandler(this.checkBoxInvioFtp_CheckedChanged);
			//
			// GroupBoxModalitaLog
			//
			this.GroupBoxModalitaLog.BackColor = System.Drawing.Color.Transparent;
			this.GroupBoxModalitaLog.Controls.Add(this.label1030);
			this.GroupBoxModalitaLog.Controls.Add(this.textBoxCampionamentoLogger);
			this.GroupBoxModalitaLog.Controls.Add(this.label57);
			this.GroupBoxModalitaLog.Controls.Add(this.Label399);
			this.GroupBoxModalitaLog.Controls.Add(this.Label400);
			this.GroupBoxModalitaLog.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.GroupBoxModalitaLog, "GroupBoxModalitaLog");
			this.GroupBoxModalitaLog.Name = "GroupBoxModalitaLog";
			this.GroupBoxModalitaLog.TabStop = false;
			//
			// label1030
			//
			resources.ApplyResources(this.label1030, "label1030");
			this.label1030.ForeColor = System.Drawing.Color.White;
			this.label1030.Name = "label1030";
			//
			// textBoxCampionamentoLogger
			//
			this.textBoxCampionamentoLogger.BackColor = System.Drawing.SystemColors.Window;
			resources.ApplyResources(this.textBoxCampionamentoLogger, "textBoxCampionamentoLogger");
			this.textBoxCampionamentoLogger.Name = "textBoxCampionamentoLogger";
			this.textBoxCampionamentoLogger.ReadOnly = true;
			//
			// label57
			//
			resources.ApplyResources(this.label57, "label57");
			this.label57.ForeColor = System.Drawing.Color.White;
			this.label57.Name = "label57";
			//
			// Label399
			//
			resources.ApplyResources(this.Label399, "Label399");
			this.Label399.ForeColor = System.Drawing.Color.White;
			this.Label399.Name = "Label399";
			//
			// Label400
			//
			resources.ApplyResources(this.Label400, "Label400");
			this.Label400.ForeColor = System.Drawing.Color.White;
			this.Label400.Name = "Label400";
			//
			// Label337
			//
			resources.ApplyResources(this.Label337, "Label337");
			this.Label337.ForeColor = System.Drawing.Color.White;
			this.Label337.Name = "Label337";
			//
			// ComboBoxEnableLogger
			//
			this.ComboBoxEnableLogger.BackColor = System.Drawing.Color.LightSkyBlue;
			this.ComboBoxEnableLogger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.ComboBoxEnableLogger, "ComboBoxEnableLogger");
			this.ComboBoxEnableLogger.ForeColor = System.Drawing.Color.Black;
			this.ComboBoxEnableLogger.FormattingEnabled = true;
			this.ComboBoxEnableLogger.Items.AddRange(new object[] {
            resources.GetString("ComboBoxEnableLogger.Items"),
            resources.GetString("ComboBoxEnableLogger.Items1")});
			this.ComboBoxEnableLogger.Name = "ComboBoxEnableLogger";
			this.ComboBoxEnableLogger.SelectedIndexChanged += new System.EventHandler(this.ComboBoxEnableLogger_SelectedIndexChanged);
			//
			// Label241
			//
			resources.ApplyResources(this.Label241, "Label241");
			this.Label241.ForeColor = System.Drawing.Color.White;
			this.Label241.Name = "Label241";
			//
			// tabPage9
			//
			this.tabPage9.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage9.Controls.Add(this.comboBoxTipoDigIn);
			this.tabPage9.Controls.Add(this.labelTipoDigIn);
			this.tabPage9.Controls.Add(this.groupBoxPeso_4);
			this.tabPage9.Controls.Add(this.groupBoxPeso_3);
			this.tabPage9.Controls.Add(this.groupBoxPeso_2);
			this.tabPage9.Controls.Add(this.label132);
			this.tabPage9.Controls.Add(this.groupBoxPeso_1);
			resources.ApplyResources(this.tabPage9, "tabPage9");
			this.tabPage9.Name = "tabPage9";
			//
			// comboBoxTipoDigIn
			//
			this.comboBoxTipoDigIn.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxTipoDigIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxTipoDigIn, "comboBoxTipoDigIn");
			this.comboBoxTipoDigIn.ForeColor = System.Drawing.Color.Black;
			this.comboBoxTipoDigIn.FormattingEnabled = true;
			this.comboBoxTipoDigIn.Items.AddRange(new object[] {
            resources.GetString("comboBoxTipoDigIn.Items"),
            resources.GetString("comboBoxTipoDigIn.Items1")});
			this.comboBoxTipoDigIn.Name = "comboBoxTipoDigIn";
			//
			// labelTipoDigIn
			//
			resources.ApplyResources(this.labelTipoDigIn, "labelTipoDigIn");
			this.labelTipoDigIn.ForeColor = System.Drawing.Color.White;
			this.labelTipoDigIn.Name = "labelTipoDigIn";
			//
			// groupBoxPeso_4
			//
			this.groupBoxPeso_4.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxPeso_4.Controls.Add(this.numericUpDownPesoVal_4);
			this.groupBoxPeso_4.Controls.Add(this.label147);
			this.groupBoxPeso_4.Controls.Add(this.comboBoxPesatura_abil_4);
			this.groupBoxPeso_4.Controls.Add(this.label148);
			this.groupBoxPeso_4.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxPeso_4, "groupBoxPeso_4");
			this.groupBoxPeso_4.Name = "groupBoxPeso_4";
			this.groupBoxPeso_4.TabStop = false;
			//
			// numericUpDownPesoVal_4
			//
			this.numericUpDownPesoVal_4.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownPesoVal_4.DecimalPlaces = 4;
			resources.ApplyResources(this.numericUpDownPesoVal_4, "numericUpDownPesoVal_4");
			this.numericUpDownPesoVal_4.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownPesoVal_4.Maximum = new decimal(new int[] { 100000, 0, 0, 0 });
			this.numericUpDownPesoVal_4.Name = "numericUpDownPesoVal_4";
			this.numericUpDownPesoVal_4.Value = new decimal(new int[] { 1, 0, 0, 0 });
			//
			// label147
			//
			resources.ApplyResources(this.label147, "label147");
			this.label147.ForeColor = System.Drawing.Color.White;
			this.label147.Name = "label147";
			//
			// comboBoxPesatura_abil_4
			//
			this.comboBoxPesatura_abil_4.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxPesatura_abil_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxPesatura_abil_4, "comboBoxPesatura_abil_4");
			this.comboBoxPesatura_abil_4.ForeColor = System.Drawing.Color.Black;
			this.comboBoxPesatura_abil_4.FormattingEnabled = true;
			this.comboBoxPesatura_abil_4.Items.AddRange(new object[] {
            resources.GetString("comboBoxPesatura_abil_4.Items"),
            resources.GetString("comboBoxPesatura_abil_4.Items1")});
			this.comboBoxPesatura_abil_4.Name = "comboBoxPesatura_abil_4";
			this.comboBoxPesatura_abil_4.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_4_SelectedIndexChanged);
			//
			// label148
			//
			resources.ApplyResources(this.label148, "label148");
			this.label148.ForeColor = System.Drawing.Color.White;
			this.label148.Name = "label148";
			//
			// groupBoxPeso_3
			//
			this.groupBoxPeso_3.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxPeso_3.Controls.Add(this.numericUpDownPesoVal_3);
			this.groupBoxPeso_3.Controls.Add(this.label140);
			this.groupBoxPeso_3.Controls.Add(this.comboBoxPesatura_abil_3);
			this.groupBoxPeso_3.Controls.Add(this.label144);
			this.groupBoxPeso_3.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxPeso_3, "groupBoxPeso_3");
			this.groupBoxPeso_3.Name = "groupBoxPeso_3";
			this.groupBoxPeso_3.TabStop = false;
			//
			// numericUpDownPesoVal_3
			//
			this.numericUpDownPesoVal_3.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownPesoVal_3.DecimalPlaces = 4;
			resources.ApplyResources(this.numericUpDownPesoVal_3, "numericUpDownPesoVal_3");
			this.numericUpDownPesoVal_3.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownPesoVal_3.Maximum = new decimal(new int[] { 100000, 0, 0, 0 });
			this.numericUpDownPesoVal_3.Name = "numericUpDownPesoVal_3";
			this.numericUpDownPesoVal_3.Value = new decimal(new int[] { 1, 0, 0, 0 });
			//
			// label140
			//
			resources.ApplyResources(this.label140, "label140");
			this.label140.ForeColor = System.Drawing.Color.White;
			this.label140.Name = "label140";
			//
			// comboBoxPesatura_abil_3
			//
			this.comboBoxPesatura_abil_3.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxPesatura_abil_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxPesatura_abil_3, "comboBoxPesatura_abil_3");
			this.comboBoxPesatura_abil_3.ForeColor = System.Drawing.Color.Black;
			this.comboBoxPesatura_abil_3.FormattingEnabled = true;
			this.comboBoxPesatura_abil_3.Items.AddRange(new object[] {
            resources.GetString("comboBoxPesatura_abil_3.Items"),
            resources.GetString("comboBoxPesatura_abil_3.Items1")});
			this.comboBoxPesatura_abil_3.Name = "comboBoxPesatura_abil_3";
			this.comboBoxPesatura_abil_3.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_3_SelectedIndexChanged);
			//
			// label144
			//
			resources.ApplyResources(this.label144, "label144");
			this.label144.ForeColor = System.Drawing.Color.White;
			this.label144.Name = "label144";
			//
			// groupBoxPeso_2
			//
			this.groupBoxPeso_2.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxPeso_2.Controls.Add(this.numericUpDownPesoVal_2);
			this.groupBoxPeso_2.Controls.Add(this.label134);
			this.groupBoxPeso_2.Controls.Add(this.comboBoxPesatura_abil_2);
			this.groupBoxPeso_2.Controls.Add(this.label135);
			this.groupBoxPeso_2.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxPeso_2, "groupBoxPeso_2");
			this.groupBoxPeso_2.Name = "groupBoxPeso_2";
			this.groupBoxPeso_2.TabStop = false;
			//
			// numericUpDownPesoVal_2
			//
			this.numericUpDownPesoVal_2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownPesoVal_2.DecimalPlaces = 4;
			resources.ApplyResources(this.numericUpDownPesoVal_2, "numericUpDownPesoVal_2");
			this.numericUpDownPesoVal_2.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownPesoVal_2.Maximum = new decimal(new int[] { 100000, 0, 0, 0 });
			this.numericUpDownPesoVal_2.Name = "numericUpDownPesoVal_2";
			this.numericUpDownPesoVal_2.Value = new decimal(new int[] { 1, 0, 0, 0 });
			//
			// label134
			//
			resources.ApplyResources(this.label134, "label134");
			this.label134.ForeColor = System.Drawing.Color.White;
			this.label134.Name = "label134";
			//
			// comboBoxPesatura_abil_2
			//
			this.comboBoxPesatura_abil_2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxPesatura_abil_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxPesatura_abil_2, "comboBoxPesatura_abil_2");
			this.comboBoxPesatura_abil_2.ForeColor = System.Drawing.Color.Black;
			this.comboBoxPesatura_abil_2.FormattingEnabled = true;
			this.comboBoxPesatura_abil_2.Items.AddRange(new object[] {
            resources.GetString("comboBoxPesatura_abil_2.Items"),
            resources.GetString("comboBoxPesatura_abil_2.Items1")});
			this.comboBoxPesatura_abil_2.Name = "comboBoxPesatura_abil_2";
			this.comboBoxPesatura_abil_2.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_2_SelectedIndexChanged);
			//
			// label135
			//
			resources.ApplyResources(this.label135, "label135");
			this.label135.ForeColor = System.Drawing.Color.White;
			this.label135.Name = "label135";
			//
			// label132
			//
			resources.ApplyResources(this.label132, "label132");
			this.label132.ForeColor = System.Drawing.Color.White;
			this.label132.Name = "label132";
			//
			// groupBoxPeso_1
			//
			this.groupBoxPeso_1.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxPeso_1.Controls.Add(this.numericUpDownPesoVal_1);
			this.groupBoxPeso_1.Controls.Add(this.label139);
			this.groupBoxPeso_1.Controls.Add(this.comboBoxPesatura_abil_1);
			this.groupBoxPeso_1.Controls.Add(this.label141);
			this.groupBoxPeso_1.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxPeso_1, "groupBoxPeso_1");
			this.groupBoxPeso_1.Name = "groupBoxPeso_1";
			this.groupBoxPeso_1.TabStop = false;
			//
			// numericUpDownPesoVal_1
			//
			this.numericUpDownPesoVal_1.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownPesoVal_1.DecimalPlaces = 4;
			resources.ApplyResources(this.numericUpDownPesoVal_1, "numericUpDownPesoVal_1");
			this.numericUpDownPesoVal_1.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownPesoVal_1.Maximum = new decimal(new int[] { 100000, 0, 0, 0 });
			this.numericUpDownPesoVal_1.Name = "numericUpDownPesoVal_1";
			this.numericUpDownPesoVal_1.Value = new decimal(new int[] { 1, 0, 0, 0 });
			//
			// label139
			//
			resources.ApplyResources(this.label139, "label139");
			this.label139.ForeColor = System.Drawing.Color.White;
			this.label139.Name = "label139";
			//
			// comboBoxPesatura_abil_1
			//
			this.comboBoxPesatura_abil_1.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxPesatura_abil_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxPesatura_abil_1, "comboBoxPesatura_abil_1");
			this.comboBoxPesatura_abil_1.ForeColor = System.Drawing.Color.Black;
			this.comboBoxPesatura_abil_1.FormattingEnabled = true;
			this.comboBoxPesatura_abil_1.Items.AddRange(new object[] {
            resources.GetString("comboBoxPesatura_abil_1.Items"),
            resources.GetString("comboBoxPesatura_abil_1.Items1")});
			this.comboBoxPesatura_abil_1.Name = "comboBoxPesatura_abil_1";
			this.comboBoxPesatura_abil_1.SelectedIndexChanged += new System.EventHandler(this.comboBoxPesatura_abil_1_SelectedIndexChanged);
			//
			// label141
			//
			resources.ApplyResources(this.label141, "label141");
			this.label141.ForeColor = System.Drawing.Color.White;
			this.label141.Name = "label141";
			//
			// tabPage8
			//
			this.tabPage8.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage8.Controls.Add(this.dataGridViewMail);
			this.tabPage8.Controls.Add(this.label46);
			this.tabPage8.Controls.Add(this.btnSetAdmMail);
			this.tabPage8.Controls.Add(this.label47);
			this.tabPage8.Controls.Add(this.label48);
			this.tabPage8.Controls.Add(this.btnAddContactMail);
			this.tabPage8.Controls.Add(this.btnDeleteMail);
			this.tabPage8.Controls.Add(this.label50);
			resources.ApplyResources(this.tabPage8, "tabPage8");
			this.tabPage8.Name = "tabPage8";
			//
			// dataGridViewMail
			//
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
			resources.ApplyResources(this.dataGridViewMail, "dataGridViewMail");
			this.dataGridViewMail.Name = "dataGridViewMail";
			this.dataGridViewMail.ReadOnly = true;
			this.dataGridViewMail.RowHeadersVisible = false;
			dataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
			dataGridViewCellStyle8.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.dataGridViewMail.RowsDefaultCellStyle = dataGridViewCellStyle8;
			this.dataGridViewMail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
			//
			// dataGridViewTextBoxColumn1
			//
			resources.ApplyResources(this.dataGridViewTextBoxColumn1, "dataGridViewTextBoxColumn1");
			this.dataGridViewTextBoxColumn1.Name = "dataGridViewTextBoxColumn1";
			this.dataGridViewTextBoxColumn1.ReadOnly = true;
			this.dataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.False;
			this.dataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// dataGridViewTextBoxColumn2
			//
			resources.ApplyResources(this.dataGridViewTextBoxColumn2, "dataGridViewTextBoxColumn2");
			this.dataGridViewTextBoxColumn2.Name = "dataGridViewTextBoxColumn2";
			this.dataGridViewTextBoxColumn2.ReadOnly = true;
			this.dataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// dataGridViewTextBoxColumn3
			//
			resources.ApplyResources(this.dataGridViewTextBoxColumn3, "dataGridViewTextBoxColumn3");
			this.dataGridViewTextBoxColumn3.Name = "dataGridViewTextBoxColumn3";
			this.dataGridViewTextBoxColumn3.ReadOnly = true;
			this.dataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// dataGridViewTextBoxColumn4
			//
			dataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
			this.dataGridViewTextBoxColumn4.DefaultCellStyle = dataGridViewCellStyle9;
			resources.ApplyResources(this.dataGridViewTextBoxColumn4, "dataGridViewTextBoxColumn4");
			this.dataGridViewTextBoxColumn4.Name = "dataGridViewTextBoxColumn4";
			this.dataGridViewTextBoxColumn4.ReadOnly = true;
			this.dataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// label46
			//
			resources.ApplyResources(this.label46, "label46");
			this.label46.BackColor = System.Drawing.Color.Transparent;
			this.label46.ForeColor = System.Drawing.Color.White;
			this.label46.Name = "label46";
			//
			// btnSetAdmMail
			//
			this.btnSetAdmMail.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnSetAdmMail.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnSetAdmMail, "btnSetAdmMail");
			this.btnSetAdmMail.Image = global::Easy_MyAlarm2.Properties.Resources.ico_edit;
			this.btnSetAdmMail.Name = "btnSetAdmMail";
			this.btnSetAdmMail.UseVisualStyleBackColor = false;
			this.btnSetAdmMail.Click += new System.EventHandler(this.btnSetAdmMail_Click);
			//
			// label47
			//
			resources.ApplyResources(this.label47, "label47");
			this.label47.BackColor = System.Drawing.Color.Transparent;
			this.label47.ForeColor = System.Drawing.Color.White;
			this.label47.Name = "label47";
			//
			// label48
			//
			resources.ApplyResources(this.label48, "label48");
			this.label48.BackColor = System.Drawing.Color.Transparent;
			this.label48.ForeColor = System.Drawing.Color.White;
			this.label48.Name = "label48";
			//
			// btnAddContactMail
			//
			this.btnAddContactMail.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnAddContactMail.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnAddContactMail, "btnAddContactMail");
			this.btnAddContactMail.Image = global::Easy_MyAlarm2.Properties.Resources.ico_add;
			this.btnAddContactMail.Name = "btnAddContactMail";
			this.btnAddContactMail.UseVisualStyleBackColor = false;
			this.btnAddContactMail.Click += new System.EventHandler(this.btnAddContactMail_Click);
			//
			// btnDeleteMail
			//
			this.btnDeleteMail.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnDeleteMail.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnDeleteMail, "btnDeleteMail");
			this.btnDeleteMail.Image = global::Easy_MyAlarm2.Properties.Resources.ico_del;
			this.btnDeleteMail.Name = "btnDeleteMail";
			this.btnDeleteMail.UseVisualStyleBackColor = false;
			this.btnDeleteMail.Click += new System.EventHandler(this.btnDeleteMail_Click);
			//
			// label50
			//
			resources.ApplyResources(this.label50, "label50");
			this.label50.BackColor = System.Drawing.Color.Transparent;
			this.label50.ForeColor = System.Drawing.Color.White;
			this.label50.Name = "label50";
			//
			// tabPage7
			//
			this.tabPage7.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage7.Controls.Add(this.dataGridViewNumeri);
			this.tabPage7.Controls.Add(this.label42);
			this.tabPage7.Controls.Add(this.btnSetAdmTel);
			this.tabPage7.Controls.Add(this.label43);
			this.tabPage7.Controls.Add(this.label44);
			this.tabPage7.Controls.Add(this.btnAddContactTel);
			this.tabPage7.Controls.Add(this.btnDeleteTel);
			this.tabPage7.Controls.Add(this.label41);
			resources.ApplyResources(this.tabPage7, "tabPage7");
			this.tabPage7.Name = "tabPage7";
			//
			// dataGridViewNumeri
			//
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
			resources.ApplyResources(this.dataGridViewNumeri, "dataGridViewNumeri");
			this.dataGridViewNumeri.Name = "dataGridViewNumeri";
			this.dataGridViewNumeri.ReadOnly = true;
			this.dataGridViewNumeri.RowHeadersVisible = false;
			dataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
			dataGridViewCellStyle11.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.dataGridViewNumeri.RowsDefaultCellStyle = dataGridViewCellStyle11;
			this.dataGridViewNumeri.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
			//
			// NUM_CONTATTO
			//
			resources.ApplyResources(this.NUM_CONTATTO, "NUM_CONTATTO");
			this.NUM_CONTATTO.Name = "NUM_CONTATTO";
			this.NUM_CONTATTO.ReadOnly = true;
			this.NUM_CONTATTO.Resizable = System.Windows.Forms.DataGridViewTriState.False;
			this.NUM_CONTATTO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// Contatto
			//
			resources.ApplyResources(this.Contatto, "Contatto");
			this.Contatto.Name = "Contatto";
			this.Contatto.ReadOnly = true;
			this.Contatto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// PROFILO
			//
			resources.ApplyResources(this.PROFILO, "PROFILO");
			this.PROFILO.Name = "PROFILO";
			this.PROFILO.ReadOnly = true;
			this.PROFILO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// GRUPPO
			//
			dataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
			this.GRUPPO.DefaultCellStyle = dataGridViewCellStyle12;
			resources.ApplyResources(this.GRUPPO, "GRUPPO");
			this.GRUPPO.Name = "GRUPPO";
			this.GRUPPO.ReadOnly = true;
			this.GRUPPO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			//
			// label42
			//
			resources.ApplyResources(this.label42, "label42");
			this.label42.BackColor = System.Drawing.Color.Transparent;
			this.label42.ForeColor = System.Drawing.Color.White;
			this.label42.Name = "label42";
			//
			// btnSetAdmTel
			//
			this.btnSetAdmTel.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnSetAdmTel.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnSetAdmTel, "btnSetAdmTel");
			this.btnSetAdmTel.Image = global::Easy_MyAlarm2.Properties.Resources.ico_edit;
			this.btnSetAdmTel.Name = "btnSetAdmTel";
			this.btnSetAdmTel.UseVisualStyleBackColor = false;
			this.btnSetAdmTel.Click += new System.EventHandler(this.btnSetAdmTel_Click);
			//
			// label43
			//
			resources.ApplyResources(this.label43, "label43");
			this.label43.BackColor = System.Drawing.Color.Transparent;
			this.label43.ForeColor = System.Drawing.Color.White;
			this.label43.Name = "label43";
			//
			// label44
			//
			resources.ApplyResources(this.label44, "label44");
			this.label44.BackColor = System.Drawing.Color.Transparent;
			this.label44.ForeColor = System.Drawing.Color.White;
			this.label44.Name = "label44";
			//
			// btnAddContactTel
			//
			this.btnAddContactTel.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnAddContactTel.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnAddContactTel, "btnAddContactTel");
			this.btnAddContactTel.Image = global::Easy_MyAlarm2.Properties.Resources.ico_add;
			this.btnAddContactTel.Name = "btnAddContactTel";
			this.btnAddContactTel.UseVisualStyleBackColor = false;
			this.btnAddContactTel.Click += new System.EventHandler(this.btnAddContactTel_Click);
			//
			// btnDeleteTel
			//
			this.btnDeleteTel.BackColor = System.Drawing.Color.LightSkyBlue;
			this.btnDeleteTel.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.btnDeleteTel, "btnDeleteTel");
        }
    }
}
