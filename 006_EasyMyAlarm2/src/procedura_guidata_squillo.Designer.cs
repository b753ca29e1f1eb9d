using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using Controlli;
using System.Timers;

using System.Net.Mail;

using System.Security.Cryptography;

namespace Easy_MyAlarm2
{
	public partial class procedura_guidata
	{

		/// <summary>
		/// Decimal flag 65536 means one decimal place (0.1 steps); -2147483648 negates, giving a
		/// minimum of -273.
		/// </summary>
		private void InitializeComponentPart17()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
			System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle16 = new System.Windows.Forms.DataGridViewCellStyle();
			System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle15 = new System.Windows.Forms.DataGridViewCellStyle();
			System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle12 = new System.Windows.Forms.DataGridViewCellStyle();
			// 
			// tabPage54
			// 
			this.tabPage54.Controls.Add(this.label757);
			resources.ApplyResources(this.tabPage54, "tabPage54");
			this.tabPage54.Name = "tabPage54";
			// 
			// label649
			// 
			resources.ApplyResources(this.label649, "label649");
			this.label649.ForeColor = System.Drawing.Color.White;
			this.label649.Name = "label649";
			// 
			// checkBoxRingLog
			// 
			resources.ApplyResources(this.checkBoxRingLog, "checkBoxRingLog");
			this.checkBoxRingLog.Name = "checkBoxRingLog";
			this.checkBoxRingLog.UseVisualStyleBackColor = true;
			// 
			// label1024
			// 
			resources.ApplyResources(this.label1024, "label1024");
			this.label1024.ForeColor = System.Drawing.Color.White;
			this.label1024.Name = "label1024";
			// 
			// label954
			// 
			resources.ApplyResources(this.label954, "label954");
			this.label954.ForeColor = System.Drawing.Color.White;
			this.label954.Name = "label954";
			// 
			// comboBoxRingAttivazione
			// 
			this.comboBoxRingAttivazione.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxRingAttivazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxRingAttivazione, "comboBoxRingAttivazione");
			this.comboBoxRingAttivazione.ForeColor = System.Drawing.Color.Black;
			this.comboBoxRingAttivazione.FormattingEnabled = true;
			this.comboBoxRingAttivazione.Items.AddRange(new object[] {
            resources.GetString("comboBoxRingAttivazione.Items"),
            resources.GetString("comboBoxRingAttivazione.Items1")});
			this.comboBoxRingAttivazione.Name = "comboBoxRingAttivazione";
			this.comboBoxRingAttivazione.SelectedIndexChanged += new System.EventHandler(this.comboBoxRingAttivazione_SelectedIndexChanged);
			// 
			// groupBoxRingAttivazione
			// 
			this.groupBoxRingAttivazione.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxRingAttivazione.Controls.Add(this.label962);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiDom);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreDom);
			this.groupBoxRingAttivazione.Controls.Add(this.label963);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiSab);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreSab);
			this.groupBoxRingAttivazione.Controls.Add(this.label964);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiVen);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreVen);
			this.groupBoxRingAttivazione.Controls.Add(this.label965);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiGio);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreGio);
			this.groupBoxRingAttivazione.Controls.Add(this.label966);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiMer);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreMer);
			this.groupBoxRingAttivazione.Controls.Add(this.label967);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiMar);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreMar);
			this.groupBoxRingAttivazione.Controls.Add(this.label968);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffMinutiLun);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOffOreLun);
			this.groupBoxRingAttivazione.Controls.Add(this.label958);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiDom);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreDom);
			this.groupBoxRingAttivazione.Controls.Add(this.label960);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiSab);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreSab);
			this.groupBoxRingAttivazione.Controls.Add(this.label961);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiVen);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreVen);
			this.groupBoxRingAttivazione.Controls.Add(this.label956);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiGio);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreGio);
			this.groupBoxRingAttivazione.Controls.Add(this.label957);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiMer);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreMer);
			this.groupBoxRingAttivazione.Controls.Add(this.label955);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiMar);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreMar);
			this.groupBoxRingAttivazione.Controls.Add(this.label952);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnMinutiLun);
			this.groupBoxRingAttivazione.Controls.Add(this.numericUpDownRingOnOreLun);
			this.groupBoxRingAttivazione.Controls.Add(this.label953);
			this.groupBoxRingAttivazione.Controls.Add(this.label959);
			this.groupBoxRingAttivazione.Controls.Add(this.label950);
			this.groupBoxRingAttivazione.Controls.Add(this.label947);
			this.groupBoxRingAttivazione.Controls.Add(this.label948);
			this.groupBoxRingAttivazione.Controls.Add(this.label949);
			this.groupBoxRingAttivazione.Controls.Add(this.label762);
			this.groupBoxRingAttivazione.Controls.Add(this.label945);
			this.groupBoxRingAttivazione.Controls.Add(this.label946);
			this.groupBoxRingAttivazione.Controls.Add(this.label951);
			this.groupBoxRingAttivazione.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxRingAttivazione, "groupBoxRingAttivazione");
			this.groupBoxRingAttivazione.Name = "groupBoxRingAttivazione";
			this.groupBoxRingAttivazione.TabStop = false;
			// 
			// label962
			// 
			resources.ApplyResources(this.label962, "label962");
			this.label962.ForeColor = System.Drawing.Color.White;
			this.label962.Name = "label962";
			// 
			// numericUpDownRingOffMinutiDom
			// 
			this.numericUpDownRingOffMinutiDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiDom, "numericUpDownRingOffMinutiDom");
			this.numericUpDownRingOffMinutiDom.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiDom.Name = "numericUpDownRingOffMinutiDom";
			// 
			// numericUpDownRingOffOreDom
			// 
			this.numericUpDownRingOffOreDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreDom, "numericUpDownRingOffOreDom");
			this.numericUpDownRingOffOreDom.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreDom.Name = "numericUpDownRingOffOreDom";
			// 
			// label963
			// 
			resources.ApplyResources(this.label963, "label963");
			this.label963.ForeColor = System.Drawing.Color.White;
			this.label963.Name = "label963";
			// 
			// numericUpDownRingOffMinutiSab
			// 
			this.numericUpDownRingOffMinutiSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiSab, "numericUpDownRingOffMinutiSab");
			this.numericUpDownRingOffMinutiSab.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiSab.Name = "numericUpDownRingOffMinutiSab";
			// 
			// numericUpDownRingOffOreSab
			// 
			this.numericUpDownRingOffOreSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreSab, "numericUpDownRingOffOreSab");
			this.numericUpDownRingOffOreSab.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreSab.Name = "numericUpDownRingOffOreSab";
			// 
			// label964
			// 
			resources.ApplyResources(this.label964, "label964");
			this.label964.ForeColor = System.Drawing.Color.White;
			this.label964.Name = "label964";
			// 
			// numericUpDownRingOffMinutiVen
			// 
			this.numericUpDownRingOffMinutiVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiVen, "numericUpDownRingOffMinutiVen");
			this.numericUpDownRingOffMinutiVen.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiVen.Name = "numericUpDownRingOffMinutiVen";
			// 
			// numericUpDownRingOffOreVen
			// 
			this.numericUpDownRingOffOreVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreVen, "numericUpDownRingOffOreVen");
			this.numericUpDownRingOffOreVen.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreVen.Name = "numericUpDownRingOffOreVen";
			// 
			// label965
			// 
			resources.ApplyResources(this.label965, "label965");
			this.label965.ForeColor = System.Drawing.Color.White;
			this.label965.Name = "label965";
			// 
			// numericUpDownRingOffMinutiGio
			// 
			this.numericUpDownRingOffMinutiGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiGio, "numericUpDownRingOffMinutiGio");
			this.numericUpDownRingOffMinutiGio.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiGio.Name = "numericUpDownRingOffMinutiGio";
			// 
			// numericUpDownRingOffOreGio
			// 
			this.numericUpDownRingOffOreGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreGio, "numericUpDownRingOffOreGio");
			this.numericUpDownRingOffOreGio.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreGio.Name = "numericUpDownRingOffOreGio";
			// 
			// label966
			// 
			resources.ApplyResources(this.label966, "label966");
			this.label966.ForeColor = System.Drawing.Color.White;
			this.label966.Name = "label966";
			// 
			// numericUpDownRingOffMinutiMer
			// 
			this.numericUpDownRingOffMinutiMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiMer, "numericUpDownRingOffMinutiMer");
			this.numericUpDownRingOffMinutiMer.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiMer.Name = "numericUpDownRingOffMinutiMer";
			// 
			// numericUpDownRingOffOreMer
			// 
			this.numericUpDownRingOffOreMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreMer, "numericUpDownRingOffOreMer");
			this.numericUpDownRingOffOreMer.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreMer.Name = "numericUpDownRingOffOreMer";
			// 
			// label967
			// 
			resources.ApplyResources(this.label967, "label967");
			this.label967.ForeColor = System.Drawing.Color.White;
			this.label967.Name = "label967";
			// 
			// numericUpDownRingOffMinutiMar
			// 
			this.numericUpDownRingOffMinutiMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiMar, "numericUpDownRingOffMinutiMar");
			this.numericUpDownRingOffMinutiMar.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiMar.Name = "numericUpDownRingOffMinutiMar";
			// 
			// numericUpDownRingOffOreMar
			// 
			this.numericUpDownRingOffOreMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreMar, "numericUpDownRingOffOreMar");
			this.numericUpDownRingOffOreMar.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreMar.Name = "numericUpDownRingOffOreMar";
			// 
			// label968
			// 
			resources.ApplyResources(this.label968, "label968");
			this.label968.ForeColor = System.Drawing.Color.White;
			this.label968.Name = "label968";
			// 
			// numericUpDownRingOffMinutiLun
			// 
			this.numericUpDownRingOffMinutiLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffMinutiLun, "numericUpDownRingOffMinutiLun");
			this.numericUpDownRingOffMinutiLun.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOffMinutiLun.Name = "numericUpDownRingOffMinutiLun";
			// 
			// numericUpDownRingOffOreLun
			// 
			this.numericUpDownRingOffOreLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOffOreLun, "numericUpDownRingOffOreLun");
			this.numericUpDownRingOffOreLun.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOffOreLun.Name = "numericUpDownRingOffOreLun";
			// 
			// label958
			// 
			resources.ApplyResources(this.label958, "label958");
			this.label958.ForeColor = System.Drawing.Color.White;
			this.label958.Name = "label958";
			// 
			// numericUpDownRingOnMinutiDom
			// 
			this.numericUpDownRingOnMinutiDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiDom, "numericUpDownRingOnMinutiDom");
			this.numericUpDownRingOnMinutiDom.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiDom.Name = "numericUpDownRingOnMinutiDom";
			// 
			// numericUpDownRingOnOreDom
			// 
			this.numericUpDownRingOnOreDom.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreDom, "numericUpDownRingOnOreDom");
			this.numericUpDownRingOnOreDom.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreDom.Name = "numericUpDownRingOnOreDom";
			// 
			// label960
			// 
			resources.ApplyResources(this.label960, "label960");
			this.label960.ForeColor = System.Drawing.Color.White;
			this.label960.Name = "label960";
			// 
			// numericUpDownRingOnMinutiSab
			// 
			this.numericUpDownRingOnMinutiSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiSab, "numericUpDownRingOnMinutiSab");
			this.numericUpDownRingOnMinutiSab.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiSab.Name = "numericUpDownRingOnMinutiSab";
			// 
			// numericUpDownRingOnOreSab
			// 
			this.numericUpDownRingOnOreSab.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreSab, "numericUpDownRingOnOreSab");
			this.numericUpDownRingOnOreSab.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreSab.Name = "numericUpDownRingOnOreSab";
			// 
			// label961
			// 
			resources.ApplyResources(this.label961, "label961");
			this.label961.ForeColor = System.Drawing.Color.White;
			this.label961.Name = "label961";
			// 
			// numericUpDownRingOnMinutiVen
			// 
			this.numericUpDownRingOnMinutiVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiVen, "numericUpDownRingOnMinutiVen");
			this.numericUpDownRingOnMinutiVen.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiVen.Name = "numericUpDownRingOnMinutiVen";
			// 
			// numericUpDownRingOnOreVen
			// 
			this.numericUpDownRingOnOreVen.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreVen, "numericUpDownRingOnOreVen");
			this.numericUpDownRingOnOreVen.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreVen.Name = "numericUpDownRingOnOreVen";
			// 
			// label956
			// 
			resources.ApplyResources(this.label956, "label956");
			this.label956.ForeColor = System.Drawing.Color.White;
			this.label956.Name = "label956";
			// 
			// numericUpDownRingOnMinutiGio
			// 
			this.numericUpDownRingOnMinutiGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiGio, "numericUpDownRingOnMinutiGio");
			this.numericUpDownRingOnMinutiGio.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiGio.Name = "numericUpDownRingOnMinutiGio";
			// 
			// numericUpDownRingOnOreGio
			// 
			this.numericUpDownRingOnOreGio.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreGio, "numericUpDownRingOnOreGio");
			this.numericUpDownRingOnOreGio.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreGio.Name = "numericUpDownRingOnOreGio";
			// 
			// label957
			// 
			resources.ApplyResources(this.label957, "label957");
			this.label957.ForeColor = System.Drawing.Color.White;
			this.label957.Name = "label957";
			// 
			// numericUpDownRingOnMinutiMer
			// 
			this.numericUpDownRingOnMinutiMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiMer, "numericUpDownRingOnMinutiMer");
			this.numericUpDownRingOnMinutiMer.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiMer.Name = "numericUpDownRingOnMinutiMer";
			// 
			// numericUpDownRingOnOreMer
			// 
			this.numericUpDownRingOnOreMer.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreMer, "numericUpDownRingOnOreMer");
			this.numericUpDownRingOnOreMer.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreMer.Name = "numericUpDownRingOnOreMer";
			// 
			// label955
			// 
			resources.ApplyResources(this.label955, "label955");
			this.label955.ForeColor = System.Drawing.Color.White;
			this.label955.Name = "label955";
			// 
			// numericUpDownRingOnMinutiMar
			// 
			this.numericUpDownRingOnMinutiMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiMar, "numericUpDownRingOnMinutiMar");
			this.numericUpDownRingOnMinutiMar.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiMar.Name = "numericUpDownRingOnMinutiMar";
			// 
			// numericUpDownRingOnOreMar
			// 
			this.numericUpDownRingOnOreMar.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreMar, "numericUpDownRingOnOreMar");
			this.numericUpDownRingOnOreMar.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreMar.Name = "numericUpDownRingOnOreMar";
			// 
			// label952
			// 
			resources.ApplyResources(this.label952, "label952");
			this.label952.ForeColor = System.Drawing.Color.White;
			this.label952.Name = "label952";
			// 
			// numericUpDownRingOnMinutiLun
			// 
			this.numericUpDownRingOnMinutiLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnMinutiLun, "numericUpDownRingOnMinutiLun");
			this.numericUpDownRingOnMinutiLun.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
			this.numericUpDownRingOnMinutiLun.Name = "numericUpDownRingOnMinutiLun";
			// 
			// numericUpDownRingOnOreLun
			// 
			this.numericUpDownRingOnOreLun.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingOnOreLun, "numericUpDownRingOnOreLun");
			this.numericUpDownRingOnOreLun.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
			this.numericUpDownRingOnOreLun.Name = "numericUpDownRingOnOreLun";
			// 
			// label953
			// 
			resources.ApplyResources(this.label953, "label953");
			this.label953.ForeColor = System.Drawing.Color.White;
			this.label953.Name = "label953";
			// 
			// label959
			// 
			resources.ApplyResources(this.label959, "label959");
			this.label959.ForeColor = System.Drawing.Color.White;
			this.label959.Name = "label959";
			// 
			// label950
			// 
			resources.ApplyResources(this.label950, "label950");
			this.label950.ForeColor = System.Drawing.Color.White;
			this.label950.Name = "label950";
			// 
			// label947
			// 
			resources.ApplyResources(this.label947, "label947");
			this.label947.ForeColor = System.Drawing.Color.White;
			this.label947.Name = "label947";
			// 
			// label948
			// 
			resources.ApplyResources(this.label948, "label948");
			this.label948.ForeColor = System.Drawing.Color.White;
			this.label948.Name = "label948";
			// 
			// label949
			// 
			resources.ApplyResources(this.label949, "label949");
			this.label949.ForeColor = System.Drawing.Color.White;
			this.label949.Name = "label949";
			// 
			// label762
			// 
			resources.ApplyResources(this.label762, "label762");
			this.label762.ForeColor = System.Drawing.Color.White;
			this.label762.Name = "label762";
			// 
			// label945
			// 
			resources.ApplyResources(this.label945, "label945");
			this.label945.ForeColor = System.Drawing.Color.White;
			this.label945.Name = "label945";
			// 
			// label946
			// 
			resources.ApplyResources(this.label946, "label946");
			this.label946.ForeColor = System.Drawing.Color.White;
			this.label946.Name = "label946";
			// 
			// label951
			// 
			resources.ApplyResources(this.label951, "label951");
			this.label951.ForeColor = System.Drawing.Color.White;
			this.label951.Name = "label951";
			// 
			// labelRingDurata1
			// 
			resources.ApplyResources(this.labelRingDurata1, "labelRingDurata1");
			this.labelRingDurata1.ForeColor = System.Drawing.Color.White;
			this.labelRingDurata1.Name = "labelRingDurata1";
			// 
			// numericUpDownDurataAck
			// 
			this.numericUpDownDurataAck.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownDurataAck, "numericUpDownDurataAck");
			this.numericUpDownDurataAck.Maximum = new decimal(new int[] {
            180,
            0,
            0,
            0});
			this.numericUpDownDurataAck.Name = "numericUpDownDurataAck";
			// 
			// labelRingDurata
			// 
			resources.ApplyResources(this.labelRingDurata, "labelRingDurata");
			this.labelRingDurata.ForeColor = System.Drawing.Color.White;
			this.labelRingDurata.Name = "labelRingDurata";
			// 
			// label764
			// 
			resources.ApplyResources(this.label764, "label764");
			this.label764.ForeColor = System.Drawing.Color.White;
			this.label764.Name = "label764";
			// 
			// comboBoxAckRing
			// 
			this.comboBoxAckRing.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxAckRing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxAckRing, "comboBoxAckRing");
			this.comboBoxAckRing.ForeColor = System.Drawing.Color.Black;
			this.comboBoxAckRing.FormattingEnabled = true;
			this.comboBoxAckRing.Items.AddRange(new object[] {
            resources.GetString("comboBoxAckRing.Items"),
            resources.GetString("comboBoxAckRing.Items1"),
            resources.GetString("comboBoxAckRing.Items2")});
			this.comboBoxAckRing.Name = "comboBoxAckRing";
			this.comboBoxAckRing.SelectedIndexChanged += new System.EventHandler(this.comboBoxAckRing_SelectedIndexChanged);
			// 
			// label758
			// 
			resources.ApplyResources(this.label758, "label758");
			this.label758.ForeColor = System.Drawing.Color.White;
			this.label758.Name = "label758";
			// 
			// comboBoxEnableRing
			// 
			this.comboBoxEnableRing.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxEnableRing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxEnableRing, "comboBoxEnableRing");
			this.comboBoxEnableRing.ForeColor = System.Drawing.Color.Black;
			this.comboBoxEnableRing.FormattingEnabled = true;
			this.comboBoxEnableRing.Items.AddRange(new object[] {
            resources.GetString("comboBoxEnableRing.Items"),
            resources.GetString("comboBoxEnableRing.Items1")});
			this.comboBoxEnableRing.Name = "comboBoxEnableRing";
			this.comboBoxEnableRing.SelectedIndexChanged += new System.EventHandler(this.comboBoxEnableRing_SelectedIndexChanged);
			// 
			// groupBoxRingCommand
			// 
			this.groupBoxRingCommand.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxRingCommand.Controls.Add(this.label866);
			this.groupBoxRingCommand.Controls.Add(this.label869);
			this.groupBoxRingCommand.Controls.Add(this.label870);
			this.groupBoxRingCommand.Controls.Add(this.label871);
			this.groupBoxRingCommand.Controls.Add(this.label872);
			this.groupBoxRingCommand.Controls.Add(this.label873);
			this.groupBoxRingCommand.Controls.Add(this.numericUpDownRingCommand3Time);
			this.groupBoxRingCommand.Controls.Add(this.comboBoxRingCommand3);
			this.groupBoxRingCommand.Controls.Add(this.numericUpDownRingCommand2Time);
			this.groupBoxRingCommand.Controls.Add(this.comboBoxRingCommand2);
			this.groupBoxRingCommand.Controls.Add(this.numericUpDownRingCommand1Time);
			this.groupBoxRingCommand.Controls.Add(this.comboBoxRingCommand1);
			this.groupBoxRingCommand.Controls.Add(this.label759);
			this.groupBoxRingCommand.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxRingCommand, "groupBoxRingCommand");
			this.groupBoxRingCommand.Name = "groupBoxRingCommand";
			this.groupBoxRingCommand.TabStop = false;
			// 
			// label866
			// 
			resources.ApplyResources(this.label866, "label866");
			this.label866.ForeColor = System.Drawing.Color.White;
			this.label866.Name = "label866";
			// 
			// label869
			// 
			resources.ApplyResources(this.label869, "label869");
			this.label869.ForeColor = System.Drawing.Color.White;
			this.label869.Name = "label869";
			// 
			// label870
			// 
			resources.ApplyResources(this.label870, "label870");
			this.label870.ForeColor = System.Drawing.Color.White;
			this.label870.Name = "label870";
			// 
			// label871
			// 
			resources.ApplyResources(this.label871, "label871");
			this.label871.ForeColor = System.Drawing.Color.White;
			this.label871.Name = "label871";
			// 
			// label872
			// 
			resources.ApplyResources(this.label872, "label872");
			this.label872.ForeColor = System.Drawing.Color.White;
			this.label872.Name = "label872";
			// 
			// label873
			// 
			resources.ApplyResources(this.label873, "label873");
			this.label873.ForeColor = System.Drawing.Color.White;
			this.label873.Name = "label873";
			// 
			// numericUpDownRingCommand3Time
			// 
			this.numericUpDownRingCommand3Time.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingCommand3Time, "numericUpDownRingCommand3Time");
			this.numericUpDownRingCommand3Time.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownRingCommand3Time.Name = "numericUpDownRingCommand3Time";
			// 
			// comboBoxRingCommand3
			// 
			this.comboBoxRingCommand3.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxRingCommand3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxRingCommand3, "comboBoxRingCommand3");
			this.comboBoxRingCommand3.ForeColor = System.Drawing.Color.Black;
			this.comboBoxRingCommand3.FormattingEnabled = true;
			this.comboBoxRingCommand3.Name = "comboBoxRingCommand3";
			this.comboBoxRingCommand3.SelectedIndexChanged += new System.EventHandler(this.comboBoxRingCommand3_SelectedIndexChanged);
			// 
			// numericUpDownRingCommand2Time
			// 
			this.numericUpDownRingCommand2Time.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingCommand2Time, "numericUpDownRingCommand2Time");
			this.numericUpDownRingCommand2Time.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownRingCommand2Time.Name = "numericUpDownRingCommand2Time";
			this.numericUpDownRingCommand2Time.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			// 
			// comboBoxRingCommand2
			// 
			this.comboBoxRingCommand2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxRingCommand2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxRingCommand2, "comboBoxRingCommand2");
			this.comboBoxRingCommand2.ForeColor = System.Drawing.Color.Black;
			this.comboBoxRingCommand2.FormattingEnabled = true;
			this.comboBoxRingCommand2.Name = "comboBoxRingCommand2";
			this.comboBoxRingCommand2.SelectedIndexChanged += new System.EventHandler(this.comboBoxRingCommand2_SelectedIndexChanged);
			// 
			// numericUpDownRingCommand1Time
			// 
			this.numericUpDownRingCommand1Time.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownRingCommand1Time, "numericUpDownRingCommand1Time");
			this.numericUpDownRingCommand1Time.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownRingCommand1Time.Name = "numericUpDownRingCommand1Time";
			this.numericUpDownRingCommand1Time.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			// 
			// comboBoxRingCommand1
			// 
			this.comboBoxRingCommand1.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxRingCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxRingCommand1, "comboBoxRingCommand1");
			this.comboBoxRingCommand1.ForeColor = System.Drawing.Color.Black;
			this.comboBoxRingCommand1.FormattingEnabled = true;
			this.comboBoxRingCommand1.Name = "comboBoxRingCommand1";
			this.comboBoxRingCommand1.SelectedIndexChanged += new System.EventHandler(this.comboBoxRingCommand1_SelectedIndexChanged);
			// 
			// label759
			// 
			resources.ApplyResources(this.label759, "label759");
			this.label759.ForeColor = System.Drawing.Color.White;
			this.label759.Name = "label759";
			// 
			// label757
			// 
			resources.ApplyResources(this.label757, "label757");
			this.label757.ForeColor = System.Drawing.Color.White;
			this.label757.Name = "label757";
			// 
			// tabPage58
			// 
			this.tabPage58.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage58.Controls.Add(this.label859);
			this.tabPage58.Controls.Add(this.label856);
			this.tabPage58.Controls.Add(this.buttonEditTimer);
			this.tabPage58.Controls.Add(this.label857);
			this.tabPage58.Controls.Add(this.buttonChangeEnableTimer);
			this.tabPage58.Controls.Add(this.dataGridViewTimers);
			resources.ApplyResources(this.tabPage58, "tabPage58");
			this.tabPage58.Name = "tabPage58";
			// 
			// label859
			// 
			resources.ApplyResources(this.label859, "label859");
			this.label859.ForeColor = System.Drawing.Color.White;
			this.label859.Name = "label859";
			// 
			// dataGridViewTimers
			// 
			this.dataGridViewTimers.AllowUserToAddRows = false;
			this.dataGridViewTimers.AllowUserToDeleteRows = false;
			this.dataGridViewTimers.AllowUserToResizeColumns = false;
			this.dataGridViewTimers.AllowUserToResizeRows = false;
			this.dataGridViewTimers.BackgroundColor = System.Drawing.Color.LightSteelBlue;
			this.dataGridViewTimers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			dataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
			dataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control;
			dataGridViewCellStyle16.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			dataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText;
			dataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight;
			dataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
			dataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
			this.dataGridViewTimers.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle16;
			this.dataGridViewTimers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
			this.dataGridViewTimers.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.dataGridViewTextBoxColumn10,
            this.dataGridViewTextBoxColumn11,
            this.dataGridViewTextBoxColumn12,
            this.Column1});
			this.dataGridViewTimers.GridColor = System.Drawing.Color.Black;
			resources.ApplyResources(this.dataGridViewTimers, "dataGridViewTimers");
			this.dataGridViewTimers.Name = "dataGridViewTimers";
			this.dataGridViewTimers.ReadOnly = true;
			this.dataGridViewTimers.RowHeadersVisible = false;
			dataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
			dataGridViewCellStyle15.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.dataGridViewTimers.RowsDefaultCellStyle = dataGridViewCellStyle15;
			this.dataGridViewTimers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
			// 
			// dataGridViewTextBoxColumn10
			// 
			resources.ApplyResources(this.dataGridViewTextBoxColumn10, "dataGridViewTextBoxColumn10");
			this.dataGridViewTextBoxColumn10.Name = "dataGridViewTextBoxColumn10";
			this.dataGridViewTextBoxColumn10.ReadOnly = true;
			// 
			// dataGridViewTextBoxColumn11
			// 
			dataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
			this.dataGridViewTextBoxColumn11.DefaultCellStyle = dataGridViewCellStyle12;
			resources.ApplyResources(this.dataGridViewTextBoxColumn11, "dataGridViewTextBoxColumn11");
			this.dataGridViewTextBoxColumn11.Name = "dataGridViewTextBoxColumn11";
			this.dataGridViewTextBoxColumn11.ReadOnly = true;
			this.dataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
			// 
			// dataGridViewTextBoxColumn12
			// 
			resources.ApplyResources(this.dataGridViewTextBoxColumn12, "dataGridViewTextBoxColumn12");
			this.dataGridViewTextBoxColumn12.Name = "dataGridViewTextBoxColumn12";
			this.dataGridViewTextBoxColumn12.ReadOnly = true;
			// 
			// Column1
			// 
			resources.ApplyResources(this.Column1, "Column1");
			this.Column1.Name = "Column1";
			this.Column1.ReadOnly = true;
			// 
			// label856
			// 
			this.label856.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.label856, "label856");
			this.label856.ForeColor = System.Drawing.Color.White;
			this.label856.Name = "label856";
			// 
			// buttonEditTimer
			// 
			this.buttonEditTimer.BackColor = System.Drawing.Color.LightSkyBlue;
			this.buttonEditTimer.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.buttonEditTimer, "buttonEditTimer");
			this.buttonEditTimer.Image = global::Easy_MyAlarm2.Properties.Resources.ico_edit;
			this.buttonEditTimer.Name = "buttonEditTimer";
			this.buttonEditTimer.UseVisualStyleBackColor = false;
			this.buttonEditTimer.Click += new System.EventHandler(this.buttonEditTimer_Click);
			// 
			// label857
			// 
			this.label857.BackColor = System.Drawing.Color.Transparent;
			resources.ApplyResources(this.label857, "label857");
			this.label857.ForeColor = System.Drawing.Color.White;
			this.label857.Name = "label857";
			// 
			// buttonChangeEnableTimer
			// 
			this.buttonChangeEnableTimer.BackColor = System.Drawing.Color.LightSkyBlue;
			this.buttonChangeEnableTimer.Cursor = System.Windows.Forms.Cursors.Hand;
			resources.ApplyResources(this.buttonChangeEnableTimer, "buttonChangeEnableTimer");
			this.buttonChangeEnableTimer.Image = global::Easy_MyAlarm2.Properties.Resources.ico_check;
			this.buttonChangeEnableTimer.Name = "buttonChangeEnableTimer";
			this.buttonChangeEnableTimer.UseVisualStyleBackColor = false;
			this.buttonChangeEnableTimer.Click += new System.EventHandler(this.buttonChangeEnableTimer_Click);
			// 
			// tabPage51
			// 
			this.tabPage51.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage51.Controls.Add(this.label887);
			this.tabPage51.Controls.Add(this.label888);
			this.tabPage51.Controls.Add(this.numericUpDownFiltroAllarmeCaldaia);
			this.tabPage51.Controls.Add(this.label861);
			this.tabPage51.Controls.Add(this.comboBoxSensoreCaldaia);
			this.tabPage51.Controls.Add(this.label862);
			this.tabPage51.Controls.Add(this.comboBoxUnitaMisuraCaldaia);
			this.tabPage51.Controls.Add(this.tabControl10);
			this.tabPage51.Controls.Add(this.label899);
			resources.ApplyResources(this.tabPage51, "tabPage51");
			this.tabPage51.Name = "tabPage51";
			// 
			// label887
			// 
			resources.ApplyResources(this.label887, "label887");
			this.label887.ForeColor = System.Drawing.Color.White;
			this.label887.Name = "label887";
			// 
			// label888
			// 
			resources.ApplyResources(this.label888, "label888");
			this.label888.ForeColor = System.Drawing.Color.White;
			this.label888.Name = "label888";
			// 
			// numericUpDownFiltroAllarmeCaldaia
			// 
			this.numericUpDownFiltroAllarmeCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownFiltroAllarmeCaldaia.DecimalPlaces = 1;
			resources.ApplyResources(this.numericUpDownFiltroAllarmeCaldaia, "numericUpDownFiltroAllarmeCaldaia");
			this.numericUpDownFiltroAllarmeCaldaia.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownFiltroAllarmeCaldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownFiltroAllarmeCaldaia.Name = "numericUpDownFiltroAllarmeCaldaia";
			// 
			// label861
			// 
			resources.ApplyResources(this.label861, "label861");
			this.label861.ForeColor = System.Drawing.Color.White;
			this.label861.Name = "label861";
			// 
			// comboBoxSensoreCaldaia
			// 
			this.comboBoxSensoreCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxSensoreCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxSensoreCaldaia, "comboBoxSensoreCaldaia");
			this.comboBoxSensoreCaldaia.ForeColor = System.Drawing.Color.Black;
			this.comboBoxSensoreCaldaia.FormattingEnabled = true;
			this.comboBoxSensoreCaldaia.Items.AddRange(new object[] {
            resources.GetString("comboBoxSensoreCaldaia.Items"),
            resources.GetString("comboBoxSensoreCaldaia.Items1")});
			this.comboBoxSensoreCaldaia.Name = "comboBoxSensoreCaldaia";
			// 
			// label862
			// 
			resources.ApplyResources(this.label862, "label862");
			this.label862.ForeColor = System.Drawing.Color.White;
			this.label862.Name = "label862";
			// 
			// comboBoxUnitaMisuraCaldaia
			// 
			this.comboBoxUnitaMisuraCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxUnitaMisuraCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxUnitaMisuraCaldaia, "comboBoxUnitaMisuraCaldaia");
			this.comboBoxUnitaMisuraCaldaia.ForeColor = System.Drawing.Color.Black;
			this.comboBoxUnitaMisuraCaldaia.FormattingEnabled = true;
			this.comboBoxUnitaMisuraCaldaia.Items.AddRange(new object[] {
            resources.GetString("comboBoxUnitaMisuraCaldaia.Items"),
            resources.GetString("comboBoxUnitaMisuraCaldaia.Items1")});
			this.comboBoxUnitaMisuraCaldaia.Name = "comboBoxUnitaMisuraCaldaia";
			this.comboBoxUnitaMisuraCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxUnitaMisuraCaldaia_SelectedIndexChanged);
			// 
			// tabControl10
			// 
			this.tabControl10.Controls.Add(this.tabPage62);
			this.tabControl10.Controls.Add(this.tabPage60);
			this.tabControl10.Controls.Add(this.tabPage59);
			resources.ApplyResources(this.tabControl10, "tabControl10");
			this.tabControl10.Name = "tabControl10";
			this.tabControl10.SelectedIndex = 0;
			// 
			// tabPage62
			// 
			this.tabPage62.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage62.Controls.Add(this.groupBoxComfortCaldaia);
			this.tabPage62.Controls.Add(this.label858);
			this.tabPage62.Controls.Add(this.comboBoxComfortEnableCaldaia);
			resources.ApplyResources(this.tabPage62, "tabPage62");
			this.tabPage62.Name = "tabPage62";
			// 
			// groupBoxComfortCaldaia
			// 
			this.groupBoxComfortCaldaia.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxComfortCaldaia.Controls.Add(this.label1028);
			this.groupBoxComfortCaldaia.Controls.Add(this.label1029);
			this.groupBoxComfortCaldaia.Controls.Add(this.label650);
			this.groupBoxComfortCaldaia.Controls.Add(this.label910);
			this.groupBoxComfortCaldaia.Controls.Add(this.label911);
			this.groupBoxComfortCaldaia.Controls.Add(this.label912);
			this.groupBoxComfortCaldaia.Controls.Add(this.numericUpDownTempoComandoTcomfort2);
			this.groupBoxComfortCaldaia.Controls.Add(this.label913);
			this.groupBoxComfortCaldaia.Controls.Add(this.numericUpDownTempoComandoTcomfort1);
			this.groupBoxComfortCaldaia.Controls.Add(this.textBoxUnitaTemp2);
			this.groupBoxComfortCaldaia.Controls.Add(this.numericUpDownIsteresiComfortCaldaia);
			this.groupBoxComfortCaldaia.Controls.Add(this.label863);
			this.groupBoxComfortCaldaia.Controls.Add(this.textBoxUnitaTemp1);
			this.groupBoxComfortCaldaia.Controls.Add(this.numericUpDownTempComfortCaldaia);
			this.groupBoxComfortCaldaia.Controls.Add(this.comboBoxComandoSpegnimentoCaldaia);
			this.groupBoxComfortCaldaia.Controls.Add(this.label864);
			this.groupBoxComfortCaldaia.Controls.Add(this.label865);
			this.groupBoxComfortCaldaia.Controls.Add(this.label766);
			this.groupBoxComfortCaldaia.Controls.Add(this.comboBoxComandoAccensioneCaldaia);
			resources.ApplyResources(this.groupBoxComfortCaldaia, "groupBoxComfortCaldaia");
			this.groupBoxComfortCaldaia.ForeColor = System.Drawing.Color.White;
			this.groupBoxComfortCaldaia.Name = "groupBoxComfortCaldaia";
			this.groupBoxComfortCaldaia.TabStop = false;
			// 
			// label1028
			// 
			resources.ApplyResources(this.label1028, "label1028");
			this.label1028.ForeColor = System.Drawing.Color.White;
			this.label1028.Name = "label1028";
			// 
			// label1029
			// 
			resources.ApplyResources(this.label1029, "label1029");
			this.label1029.ForeColor = System.Drawing.Color.White;
			this.label1029.Name = "label1029";
			// 
			// label650
			// 
			resources.ApplyResources(this.label650, "label650");
			this.label650.ForeColor = System.Drawing.Color.White;
			this.label650.Name = "label650";
			// 
			// label910
			// 
			resources.ApplyResources(this.label910, "label910");
			this.label910.ForeColor = System.Drawing.Color.White;
			this.label910.Name = "label910";
			// 
			// label911
			// 
			resources.ApplyResources(this.label911, "label911");
			this.label911.ForeColor = System.Drawing.Color.White;
			this.label911.Name = "label911";
			// 
			// label912
			// 
			resources.ApplyResources(this.label912, "label912");
			this.label912.ForeColor = System.Drawing.Color.White;
			this.label912.Name = "label912";
			// 
			// numericUpDownTempoComandoTcomfort2
			// 
			this.numericUpDownTempoComandoTcomfort2.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownTempoComandoTcomfort2.ForeColor = System.Drawing.Color.Black;
			resources.ApplyResources(this.numericUpDownTempoComandoTcomfort2, "numericUpDownTempoComandoTcomfort2");
			this.numericUpDownTempoComandoTcomfort2.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownTempoComandoTcomfort2.Name = "numericUpDownTempoComandoTcomfort2";
			this.numericUpDownTempoComandoTcomfort2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			// 
			// label913
			// 
			resources.ApplyResources(this.label913, "label913");
			this.label913.ForeColor = System.Drawing.Color.White;
			this.label913.Name = "label913";
			// 
			// numericUpDownTempoComandoTcomfort1
			// 
			this.numericUpDownTempoComandoTcomfort1.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownTempoComandoTcomfort1.ForeColor = System.Drawing.Color.Black;
			resources.ApplyResources(this.numericUpDownTempoComandoTcomfort1, "numericUpDownTempoComandoTcomfort1");
			this.numericUpDownTempoComandoTcomfort1.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownTempoComandoTcomfort1.Name = "numericUpDownTempoComandoTcomfort1";
			this.numericUpDownTempoComandoTcomfort1.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			// 
			// textBoxUnitaTemp2
			// 
			resources.ApplyResources(this.textBoxUnitaTemp2, "textBoxUnitaTemp2");
			this.textBoxUnitaTemp2.Name = "textBoxUnitaTemp2";
			this.textBoxUnitaTemp2.ReadOnly = true;
			// 
			// numericUpDownIsteresiComfortCaldaia
			// 
			this.numericUpDownIsteresiComfortCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownIsteresiComfortCaldaia.DecimalPlaces = 1;
			resources.ApplyResources(this.numericUpDownIsteresiComfortCaldaia, "numericUpDownIsteresiComfortCaldaia");
			this.numericUpDownIsteresiComfortCaldaia.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownIsteresiComfortCaldaia.Increment = new decimal(new int[] {
            1,
            0,
            0,
            65536});
			this.numericUpDownIsteresiComfortCaldaia.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
			this.numericUpDownIsteresiComfortCaldaia.Minimum = new decimal(new int[] {
            3,
            0,
            0,
            65536});
			this.numericUpDownIsteresiComfortCaldaia.Name = "numericUpDownIsteresiComfortCaldaia";
			this.numericUpDownIsteresiComfortCaldaia.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
			// 
			// label863
			// 
			resources.ApplyResources(this.label863, "label863");
			this.label863.ForeColor = System.Drawing.Color.White;
			this.label863.Name = "label863";
			// 
			// textBoxUnitaTemp1
			// 
			resources.ApplyResources(this.textBoxUnitaTemp1, "textBoxUnitaTemp1");
			this.textBoxUnitaTemp1.Name = "textBoxUnitaTemp1";
			this.textBoxUnitaTemp1.ReadOnly = true;
			// 
			// numericUpDownTempComfortCaldaia
			// 
			this.numericUpDownTempComfortCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.numericUpDownTempComfortCaldaia.DecimalPlaces = 1;
			resources.ApplyResources(this.numericUpDownTempComfortCaldaia, "numericUpDownTempComfortCaldaia");
			this.numericUpDownTempComfortCaldaia.ForeColor = System.Drawing.Color.Black;
			this.numericUpDownTempComfortCaldaia.Increment = new decimal(new int[] {
            1,
            0,
            0,
            65536});
			this.numericUpDownTempComfortCaldaia.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
			this.numericUpDownTempComfortCaldaia.Minimum = new decimal(new int[] {
            273,
            0,
            0,
            -2147483648});
			this.numericUpDownTempComfortCaldaia.Name = "numericUpDownTempComfortCaldaia";
			// 
			// comboBoxComandoSpegnimentoCaldaia
			// 
			this.comboBoxComandoSpegnimentoCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxComandoSpegnimentoCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxComandoSpegnimentoCaldaia, "comboBoxComandoSpegnimentoCaldaia");
			this.comboBoxComandoSpegnimentoCaldaia.ForeColor = System.Drawing.Color.Black;
			this.comboBoxComandoSpegnimentoCaldaia.FormattingEnabled = true;
			this.comboBoxComandoSpegnimentoCaldaia.Name = "comboBoxComandoSpegnimentoCaldaia";
			this.comboBoxComandoSpegnimentoCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxComandoSpegnimentoCaldaia_SelectedIndexChanged);
			// 
			// label864
			// 
			resources.ApplyResources(this.label864, "label864");
			this.label864.ForeColor = System.Drawing.Color.White;
			this.label864.Name = "label864";
			// 
			// label865
			// 
			resources.ApplyResources(this.label865, "label865");
			this.label865.ForeColor = System.Drawing.Color.White;
			this.label865.Name = "label865";
			// 
			// label766
			// 
			resources.ApplyResources(this.label766, "label766");
			this.label766.ForeColor = System.Drawing.Color.White;
			this.label766.Name = "label766";
			// 
			// comboBoxComandoAccensioneCaldaia
			// 
			this.comboBoxComandoAccensioneCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxComandoAccensioneCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxComandoAccensioneCaldaia, "comboBoxComandoAccensioneCaldaia");
			this.comboBoxComandoAccensioneCaldaia.ForeColor = System.Drawing.Color.Black;
			this.comboBoxComandoAccensioneCaldaia.FormattingEnabled = true;
			this.comboBoxComandoAccensioneCaldaia.Name = "comboBoxComandoAccensioneCaldaia";
			this.comboBoxComandoAccensioneCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxComandoAccensioneCaldaia_SelectedIndexChanged);
			// 
			// label858
			// 
			resources.ApplyResources(this.label858, "label858");
			this.label858.ForeColor = System.Drawing.Color.White;
			this.label858.Name = "label858";
			// 
			// comboBoxComfortEnableCaldaia
			// 
			this.comboBoxComfortEnableCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxComfortEnableCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxComfortEnableCaldaia, "comboBoxComfortEnableCaldaia");
			this.comboBoxComfortEnableCaldaia.ForeColor = System.Drawing.Color.Black;
			this.comboBoxComfortEnableCaldaia.FormattingEnabled = true;
			this.comboBoxComfortEnableCaldaia.Items.AddRange(new object[] {
            resources.GetString("comboBoxComfortEnableCaldaia.Items"),
            resources.GetString("comboBoxComfortEnableCaldaia.Items1")});
			this.comboBoxComfortEnableCaldaia.Name = "comboBoxComfortEnableCaldaia";
			this.comboBoxComfortEnableCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxComfortEnableCaldaia_SelectedIndexChanged);
			// 
			// tabPage60
			// 
			this.tabPage60.BackColor = System.Drawing.Color.DarkBlue;
			this.tabPage60.Controls.Add(this.groupBoxTMaxCaldaia);
			this.tabPage60.Controls.Add(this.label885);
			this.tabPage60.Controls.Add(this.comboBoxTMaxEnableCaldaia);
			resources.ApplyResources(this.tabPage60, "tabPage60");
			this.tabPage60.Name = "tabPage60";
			// 
			// groupBoxTMaxCaldaia
			// 
			this.groupBoxTMaxCaldaia.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxTMaxCaldaia.Controls.Add(this.groupBoxAzioniCaldaiaTmax);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label860);
			this.groupBoxTMaxCaldaia.Controls.Add(this.textBoxTMaxTestoCaldaia);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label876);
			this.groupBoxTMaxCaldaia.Controls.Add(this.checkBoxTMaxExeCom1Caldaia);
			this.groupBoxTMaxCaldaia.Controls.Add(this.ButtonTMaxDestinatariCaldaia);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label877);
			this.groupBoxTMaxCaldaia.Controls.Add(this.checkBoxTMaxInviaMailCaldaia);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label879);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label880);
			this.groupBoxTMaxCaldaia.Controls.Add(this.checkBoxTMaxInviaSmsCaldaia);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label881);
			this.groupBoxTMaxCaldaia.Controls.Add(this.textBoxUnitaTemp4);
			this.groupBoxTMaxCaldaia.Controls.Add(this.numericUpDownTMaxIsteresiCaldaia);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label882);
			this.groupBoxTMaxCaldaia.Controls.Add(this.textBoxUnitaTemp3);
			this.groupBoxTMaxCaldaia.Controls.Add(this.numericUpDownTMaxSogliaCaldaia);
			this.groupBoxTMaxCaldaia.Controls.Add(this.label883);
			resources.ApplyResources(this.groupBoxTMaxCaldaia, "groupBoxTMaxCaldaia");
			this.groupBoxTMaxCaldaia.ForeColor = System.Drawing.Color.White;
			this.groupBoxTMaxCaldaia.Name = "groupBoxTMaxCaldaia";
			this.groupBoxTMaxCaldaia.TabStop = false;
			// 
			// groupBoxAzioniCaldaiaTmax
			// 
			this.groupBoxAzioniCaldaiaTmax.BackColor = System.Drawing.Color.Transparent;
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.label878);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.label900);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.label901);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.label902);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.label903);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.label904);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.numericUpDownTMaxTempoComando3Caldaia);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.comboBoxTMaxComando3Caldaia);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.numericUpDownTMaxTempoComando2Caldaia);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.comboBoxTMaxComando2Caldaia);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.numericUpDownTMaxTempoComando1Caldaia);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.comboBoxTMaxComando1Caldaia);
			this.groupBoxAzioniCaldaiaTmax.Controls.Add(this.label905);
			this.groupBoxAzioniCaldaiaTmax.ForeColor = System.Drawing.Color.White;
			resources.ApplyResources(this.groupBoxAzioniCaldaiaTmax, "groupBoxAzioniCaldaiaTmax");
			this.groupBoxAzioniCaldaiaTmax.Name = "groupBoxAzioniCaldaiaTmax";
			this.groupBoxAzioniCaldaiaTmax.TabStop = false;
			// 
			// label878
			// 
			resources.ApplyResources(this.label878, "label878");
			this.label878.ForeColor = System.Drawing.Color.White;
			this.label878.Name = "label878";
			// 
			// label900
			// 
			resources.ApplyResources(this.label900, "label900");
			this.label900.ForeColor = System.Drawing.Color.White;
			this.label900.Name = "label900";
			// 
			// label901
			// 
			resources.ApplyResources(this.label901, "label901");
			this.label901.ForeColor = System.Drawing.Color.White;
			this.label901.Name = "label901";
			// 
			// label902
			// 
			resources.ApplyResources(this.label902, "label902");
			this.label902.ForeColor = System.Drawing.Color.White;
			this.label902.Name = "label902";
			// 
			// label903
			// 
			resources.ApplyResources(this.label903, "label903");
			this.label903.ForeColor = System.Drawing.Color.White;
			this.label903.Name = "label903";
			// 
			// label904
			// 
			resources.ApplyResources(this.label904, "label904");
			this.label904.ForeColor = System.Drawing.Color.White;
			this.label904.Name = "label904";
			// 
			// numericUpDownTMaxTempoComando3Caldaia
			// 
			this.numericUpDownTMaxTempoComando3Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownTMaxTempoComando3Caldaia, "numericUpDownTMaxTempoComando3Caldaia");
			this.numericUpDownTMaxTempoComando3Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownTMaxTempoComando3Caldaia.Name = "numericUpDownTMaxTempoComando3Caldaia";
			// 
			// comboBoxTMaxComando3Caldaia
			// 
			this.comboBoxTMaxComando3Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxTMaxComando3Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxTMaxComando3Caldaia, "comboBoxTMaxComando3Caldaia");
			this.comboBoxTMaxComando3Caldaia.ForeColor = System.Drawing.Color.Black;
			this.comboBoxTMaxComando3Caldaia.FormattingEnabled = true;
			this.comboBoxTMaxComando3Caldaia.Name = "comboBoxTMaxComando3Caldaia";
			this.comboBoxTMaxComando3Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMaxComando3Caldaia_SelectedIndexChanged);
			// 
			// numericUpDownTMaxTempoComando2Caldaia
			// 
			this.numericUpDownTMaxTempoComando2Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownTMaxTempoComando2Caldaia, "numericUpDownTMaxTempoComando2Caldaia");
			this.numericUpDownTMaxTempoComando2Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownTMaxTempoComando2Caldaia.Name = "numericUpDownTMaxTempoComando2Caldaia";
			this.numericUpDownTMaxTempoComando2Caldaia.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
			// 
			// comboBoxTMaxComando2Caldaia
			// 
			this.comboBoxTMaxComando2Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxTMaxComando2Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			resources.ApplyResources(this.comboBoxTMaxComando2Caldaia, "comboBoxTMaxComando2Caldaia");
			this.comboBoxTMaxComando2Caldaia.ForeColor = System.Drawing.Color.Black;
			this.comboBoxTMaxComando2Caldaia.FormattingEnabled = true;
			this.comboBoxTMaxComando2Caldaia.Name = "comboBoxTMaxComando2Caldaia";
			this.comboBoxTMaxComando2Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMaxComando2Caldaia_SelectedIndexChanged);
			// 
			// numericUpDownTMaxTempoComando1Caldaia
			// 
			this.numericUpDownTMaxTempoComando1Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			resources.ApplyResources(this.numericUpDownTMaxTempoComando1Caldaia, "numericUpDownTMaxTempoComando1Caldaia");
			this.numericUpDownTMaxTempoComando1Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
			this.numericUpDownTMaxTempoComando1Caldaia.Name = "numericUpDownTMaxTempoComando1Caldaia";
			this.numericUpDownTMaxTempoComando1Caldaia.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
			// 
			// comboBoxTMaxComando1Caldaia
			// 
			this.comboBoxTMaxComando1Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
			this.comboBoxTMaxComando1Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
		}
	}
}
