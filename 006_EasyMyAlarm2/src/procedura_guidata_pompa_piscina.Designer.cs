namespace Easy_MyAlarm2 {
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.IO.Ports;
    using System.Net.Sockets;
    using System.Net.NetworkInformation;
    using System.Text;
    using System.Timers;
    using System.Windows.Forms;

    public partial class procedura_guidata : Form {
        /// <summary>
        /// Continues the form layout; a decimal array ending in -2147483648 is negative, e.g.
        /// {50,0,0,-2147483648} is -50.
        /// </summary>
        private void InitializeComponentPart19() {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            //
            // comboBox_luci_off
            //
            this.comboBox_luci_off.ForeColor = System.Drawing.Color.Black;
            this.comboBox_luci_off.FormattingEnabled = true;
            this.comboBox_luci_off.Items.AddRange(new object[] {
            resources.GetString("comboBox_luci_off.Items"),
            resources.GetString("comboBox_luci_off.Items1")});
            this.comboBox_luci_off.Name = "comboBox_luci_off";
            this.comboBox_luci_off.SelectedIndexChanged += new System.EventHandler(this.comboBox_luci_off_SelectedIndexChanged);
            //
            // label1130
            //
            resources.ApplyResources(this.label1130, "label1130");
            this.label1130.ForeColor = System.Drawing.Color.White;
            this.label1130.Name = "label1130";
            //
            // tabPage63
            //
            this.tabPage63.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage63.Controls.Add(this.groupBoxControlloPiscina);
            this.tabPage63.Controls.Add(this.label1099);
            resources.ApplyResources(this.tabPage63, "tabPage63");
            this.tabPage63.Name = "tabPage63";
            //
            // groupBoxControlloPiscina
            //
            this.groupBoxControlloPiscina.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxControlloPiscina.Controls.Add(this.groupBox31);
            this.groupBoxControlloPiscina.Controls.Add(this.label1088);
            this.groupBoxControlloPiscina.Controls.Add(this.groupBox32);
            this.groupBoxControlloPiscina.Controls.Add(this.label1089);
            this.groupBoxControlloPiscina.Controls.Add(this.comboBoxUscitaPompaPiscina);
            this.groupBoxControlloPiscina.Controls.Add(this.groupBox33);
            resources.ApplyResources(this.groupBoxControlloPiscina, "groupBoxControlloPiscina");
            this.groupBoxControlloPiscina.ForeColor = System.Drawing.Color.White;
            this.groupBoxControlloPiscina.Name = "groupBoxControlloPiscina";
            this.groupBoxControlloPiscina.TabStop = false;
            //
            // groupBox31
            //
            this.groupBox31.Controls.Add(this.comboBoxScalaGradiPiscina);
            this.groupBox31.Controls.Add(this.comboBoxScalaPiscina);
            this.groupBox31.Controls.Add(this.label1081);
            this.groupBox31.Controls.Add(this.label1082);
            this.groupBox31.Controls.Add(this.label1083);
            this.groupBox31.Controls.Add(this.numericUpDownStartScalaAmperePiscina);
            this.groupBox31.Controls.Add(this.numericUpDownStartScalaGradiPiscina);
            this.groupBox31.Controls.Add(this.numericUpDownStopScalaGradiPiscina);
            this.groupBox31.Controls.Add(this.labelScalaPiscina);
            this.groupBox31.Controls.Add(this.labelScalaGradiPiscina);
            this.groupBox31.Controls.Add(this.numericUpDownStopScalaAmperePiscina);
            this.groupBox31.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox31, "groupBox31");
            this.groupBox31.Name = "groupBox31";
            this.groupBox31.TabStop = false;
            //
            // comboBoxScalaGradiPiscina
            //
            this.comboBoxScalaGradiPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxScalaGradiPiscina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxScalaGradiPiscina, "comboBoxScalaGradiPiscina");
            this.comboBoxScalaGradiPiscina.ForeColor = System.Drawing.Color.Black;
            this.comboBoxScalaGradiPiscina.FormattingEnabled = true;
            this.comboBoxScalaGradiPiscina.Items.AddRange(new object[] {
            resources.GetString("comboBoxScalaGradiPiscina.Items"),
            resources.GetString("comboBoxScalaGradiPiscina.Items1")});
            this.comboBoxScalaGradiPiscina.Name = "comboBoxScalaGradiPiscina";
            this.comboBoxScalaGradiPiscina.SelectedIndexChanged += new System.EventHandler(this.comboBoxScalaGradiPiscina_SelectedIndexChanged);
            //
            // comboBoxScalaPiscina
            //
            this.comboBoxScalaPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxScalaPiscina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxScalaPiscina, "comboBoxScalaPiscina");
            this.comboBoxScalaPiscina.ForeColor = System.Drawing.Color.Black;
            this.comboBoxScalaPiscina.FormattingEnabled = true;
            this.comboBoxScalaPiscina.Items.AddRange(new object[] {
            resources.GetString("comboBoxScalaPiscina.Items"),
            resources.GetString("comboBoxScalaPiscina.Items1")});
            this.comboBoxScalaPiscina.Name = "comboBoxScalaPiscina";
            this.comboBoxScalaPiscina.SelectedIndexChanged += new System.EventHandler(this.comboBoxScalaPiscina_SelectedIndexChanged);
            //
            // label1081
            //
            resources.ApplyResources(this.label1081, "label1081");
            this.label1081.ForeColor = System.Drawing.Color.White;
            this.label1081.Name = "label1081";
            //
            // label1082
            //
            resources.ApplyResources(this.label1082, "label1082");
            this.label1082.ForeColor = System.Drawing.Color.White;
            this.label1082.Name = "label1082";
            //
            // label1083
            //
            resources.ApplyResources(this.label1083, "label1083");
            this.label1083.ForeColor = System.Drawing.Color.White;
            this.label1083.Name = "label1083";
            //
            // numericUpDownStartScalaAmperePiscina
            //
            this.numericUpDownStartScalaAmperePiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownStartScalaAmperePiscina, "numericUpDownStartScalaAmperePiscina");
            this.numericUpDownStartScalaAmperePiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownStartScalaAmperePiscina.Maximum = new decimal(new int[] {
            20,
            0,
            0,
            0});
            this.numericUpDownStartScalaAmperePiscina.Name = "numericUpDownStartScalaAmperePiscina";
            this.numericUpDownStartScalaAmperePiscina.Value = new decimal(new int[] {
            4,
            0,
            0,
            0});
            //
            // numericUpDownStartScalaGradiPiscina
            //
            this.numericUpDownStartScalaGradiPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownStartScalaGradiPiscina.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownStartScalaGradiPiscina, "numericUpDownStartScalaGradiPiscina");
            this.numericUpDownStartScalaGradiPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownStartScalaGradiPiscina.Minimum = new decimal(new int[] {
            50,
            0,
            0,
            -2147483648});
            this.numericUpDownStartScalaGradiPiscina.Name = "numericUpDownStartScalaGradiPiscina";
            this.numericUpDownStartScalaGradiPiscina.Value = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            //
            // numericUpDownStopScalaGradiPiscina
            //
            this.numericUpDownStopScalaGradiPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownStopScalaGradiPiscina.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownStopScalaGradiPiscina, "numericUpDownStopScalaGradiPiscina");
            this.numericUpDownStopScalaGradiPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownStopScalaGradiPiscina.Minimum = new decimal(new int[] {
            50,
            0,
            0,
            -2147483648});
            this.numericUpDownStopScalaGradiPiscina.Name = "numericUpDownStopScalaGradiPiscina";
            this.numericUpDownStopScalaGradiPiscina.Value = new decimal(new int[] {
            60,
            0,
            0,
            0});
            //
            // labelScalaPiscina
            //
            resources.ApplyResources(this.labelScalaPiscina, "labelScalaPiscina");
            this.labelScalaPiscina.ForeColor = System.Drawing.Color.White;
            this.labelScalaPiscina.Name = "labelScalaPiscina";
            //
            // labelScalaGradiPiscina
            //
            resources.ApplyResources(this.labelScalaGradiPiscina, "labelScalaGradiPiscina");
            this.labelScalaGradiPiscina.ForeColor = System.Drawing.Color.White;
            this.labelScalaGradiPiscina.Name = "labelScalaGradiPiscina";
            //
            // numericUpDownStopScalaAmperePiscina
            //
            this.numericUpDownStopScalaAmperePiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownStopScalaAmperePiscina, "numericUpDownStopScalaAmperePiscina");
            this.numericUpDownStopScalaAmperePiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownStopScalaAmperePiscina.Maximum = new decimal(new int[] {
            20,
            0,
            0,
            0});
            this.numericUpDownStopScalaAmperePiscina.Name = "numericUpDownStopScalaAmperePiscina";
            this.numericUpDownStopScalaAmperePiscina.Value = new decimal(new int[] {
            20,
            0,
            0,
            0});
            //
            // label1088
            //
            resources.ApplyResources(this.label1088, "label1088");
            this.label1088.ForeColor = System.Drawing.Color.White;
            this.label1088.Name = "label1088";
            //
            // groupBox32
            //
            this.groupBox32.Controls.Add(this.label1090);
            this.groupBox32.Controls.Add(this.label1091);
            this.groupBox32.Controls.Add(this.label1092);
            this.groupBox32.Controls.Add(this.numericUpDownMinutiPrimaAccensionePompaPiscina);
            this.groupBox32.Controls.Add(this.numericUpDownOraPrimaAccensionePompaPiscina);
            this.groupBox32.Controls.Add(this.label1093);
            this.groupBox32.Controls.Add(this.textBoxOrarioAccesoPiscina4);
            this.groupBox32.Controls.Add(this.numericUpDownAccensioniPompaPiscina);
            this.groupBox32.Controls.Add(this.textBoxOrarioAccesoPiscina3);
            this.groupBox32.Controls.Add(this.label1094);
            this.groupBox32.Controls.Add(this.textBoxOrarioAccesoPiscina2);
            resources.ApplyResources(this.groupBox32, "groupBox32");
            this.groupBox32.ForeColor = System.Drawing.Color.White;
            this.groupBox32.Name = "groupBox32";
            this.groupBox32.TabStop = false;
            //
            // label1090
            //
            resources.ApplyResources(this.label1090, "label1090");
            this.label1090.ForeColor = System.Drawing.Color.White;
            this.label1090.Name = "label1090";
            //
            // label1091
            //
            resources.ApplyResources(this.label1091, "label1091");
            this.label1091.ForeColor = System.Drawing.Color.White;
            this.label1091.Name = "label1091";
            //
            // label1092
            //
            resources.ApplyResources(this.label1092, "label1092");
            this.label1092.ForeColor = System.Drawing.Color.White;
            this.label1092.Name = "label1092";
            //
            // numericUpDownMinutiPrimaAccensionePompaPiscina
            //
            resources.ApplyResources(this.numericUpDownMinutiPrimaAccensionePompaPiscina, "numericUpDownMinutiPrimaAccensionePompaPiscina");
            this.numericUpDownMinutiPrimaAccensionePompaPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownMinutiPrimaAccensionePompaPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownMinutiPrimaAccensionePompaPiscina.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.numericUpDownMinutiPrimaAccensionePompaPiscina.Name = "numericUpDownMinutiPrimaAccensionePompaPiscina";
            this.numericUpDownMinutiPrimaAccensionePompaPiscina.ValueChanged += new System.EventHandler(this.numericUpDownMinutiPrimaAccensionePompaPiscina_ValueChanged);
            //
            // numericUpDownOraPrimaAccensionePompaPiscina
            //
            resources.ApplyResources(this.numericUpDownOraPrimaAccensionePompaPiscina, "numericUpDownOraPrimaAccensionePompaPiscina");
            this.numericUpDownOraPrimaAccensionePompaPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOraPrimaAccensionePompaPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOraPrimaAccensionePompaPiscina.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.numericUpDownOraPrimaAccensionePompaPiscina.Name = "numericUpDownOraPrimaAccensionePompaPiscina";
            this.numericUpDownOraPrimaAccensionePompaPiscina.ValueChanged += new System.EventHandler(this.numericUpDownOraPrimaAccensionePompaPiscina_ValueChanged);
            //
            // label1093
            //
            resources.ApplyResources(this.label1093, "label1093");
            this.label1093.ForeColor = System.Drawing.Color.White;
            this.label1093.Name = "label1093";
            //
            // textBoxOrarioAccesoPiscina4
            //
            resources.ApplyResources(this.textBoxOrarioAccesoPiscina4, "textBoxOrarioAccesoPiscina4");
            this.textBoxOrarioAccesoPiscina4.Name = "textBoxOrarioAccesoPiscina4";
            this.textBoxOrarioAccesoPiscina4.ReadOnly = true;
            //
            // numericUpDownAccensioniPompaPiscina
            //
            this.numericUpDownAccensioniPompaPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownAccensioniPompaPiscina, "numericUpDownAccensioniPompaPiscina");
            this.numericUpDownAccensioniPompaPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownAccensioniPompaPiscina.Maximum = new decimal(new int[] {
            4,
            0,
            0,
            0});
            this.numericUpDownAccensioniPompaPiscina.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
            this.numericUpDownAccensioniPompaPiscina.Name = "numericUpDownAccensioniPompaPiscina";
            this.numericUpDownAccensioniPompaPiscina.Value = new decimal(new int[] {
            3,
            0,
            0,
            0});
            this.numericUpDownAccensioniPompaPiscina.ValueChanged += new System.EventHandler(this.numericUpDownAccensioniPompaPiscina_ValueChanged);
            //
            // textBoxOrarioAccesoPiscina3
            //
            resources.ApplyResources(this.textBoxOrarioAccesoPiscina3, "textBoxOrarioAccesoPiscina3");
            this.textBoxOrarioAccesoPiscina3.Name = "textBoxOrarioAccesoPiscina3";
            this.textBoxOrarioAccesoPiscina3.ReadOnly = true;
            //
            // label1094
            //
            resources.ApplyResources(this.label1094, "label1094");
            this.label1094.ForeColor = System.Drawing.Color.White;
            this.label1094.Name = "label1094";
            //
            // textBoxOrarioAccesoPiscina2
            //
            resources.ApplyResources(this.textBoxOrarioAccesoPiscina2, "textBoxOrarioAccesoPiscina2");
            this.textBoxOrarioAccesoPiscina2.Name = "textBoxOrarioAccesoPiscina2";
            this.textBoxOrarioAccesoPiscina2.ReadOnly = true;
            //
            // label1089
            //
            resources.ApplyResources(this.label1089, "label1089");
            this.label1089.ForeColor = System.Drawing.Color.White;
            this.label1089.Name = "label1089";
            //
            // comboBoxUscitaPompaPiscina
            //
            this.comboBoxUscitaPompaPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxUscitaPompaPiscina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxUscitaPompaPiscina, "comboBoxUscitaPompaPiscina");
            this.comboBoxUscitaPompaPiscina.ForeColor = System.Drawing.Color.Black;
            this.comboBoxUscitaPompaPiscina.FormattingEnabled = true;
            this.comboBoxUscitaPompaPiscina.Items.AddRange(new object[] {
            resources.GetString("comboBoxUscitaPompaPiscina.Items"),
            resources.GetString("comboBoxUscitaPompaPiscina.Items1")});
            this.comboBoxUscitaPompaPiscina.Name = "comboBoxUscitaPompaPiscina";
            //
            // groupBox33
            //
            this.groupBox33.Controls.Add(this.numericUpDownSogliaMaxPiscina);
            this.groupBox33.Controls.Add(this.numericUpDownSogliaLowPiscina);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensionePiscina5);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensionePiscina4);
            this.groupBox33.Controls.Add(this.tableLayoutPanel6);
            this.groupBox33.Controls.Add(this.tableLayoutPanel5);
            this.groupBox33.Controls.Add(this.tableLayoutPanel3);
            this.groupBox33.Controls.Add(this.tableLayoutPanel4);
            this.groupBox33.Controls.Add(this.label1095);
            this.groupBox33.Controls.Add(this.numericUpDownSogliaHighPiscina);
            this.groupBox33.Controls.Add(this.label1096);
            this.groupBox33.Controls.Add(this.label1097);
            this.groupBox33.Controls.Add(this.numericUpDownSogliaMinPiscina);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensionePiscina2);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensionePiscina1);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensionePiscina3);
            this.groupBox33.Controls.Add(this.label1098);
            this.groupBox33.Controls.Add(this.tableLayoutPanel2);
            resources.ApplyResources(this.groupBox33, "groupBox33");
            this.groupBox33.ForeColor = System.Drawing.Color.White;
            this.groupBox33.Name = "groupBox33";
            this.groupBox33.TabStop = false;
            //
            // numericUpDownSogliaMaxPiscina
            //
            resources.ApplyResources(this.numericUpDownSogliaMaxPiscina, "numericUpDownSogliaMaxPiscina");
            this.numericUpDownSogliaMaxPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownSogliaMaxPiscina.DecimalPlaces = 1;
            this.numericUpDownSogliaMaxPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownSogliaMaxPiscina.Maximum = new decimal(new int[] {
            50,
            0,
            0,
            0});
            this.numericUpDownSogliaMaxPiscina.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            this.numericUpDownSogliaMaxPiscina.Name = "numericUpDownSogliaMaxPiscina";
            this.numericUpDownSogliaMaxPiscina.Value = new decimal(new int[] {
            28,
            0,
            0,
            0});
            //
            // numericUpDownSogliaLowPiscina
            //
            resources.ApplyResources(this.numericUpDownSogliaLowPiscina, "numericUpDownSogliaLowPiscina");
            this.numericUpDownSogliaLowPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownSogliaLowPiscina.DecimalPlaces = 1;
            this.numericUpDownSogliaLowPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownSogliaLowPiscina.Maximum = new decimal(new int[] {
            50,
            0,
            0,
            0});
            this.numericUpDownSogliaLowPiscina.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            this.numericUpDownSogliaLowPiscina.Name = "numericUpDownSogliaLowPiscina";
            this.numericUpDownSogliaLowPiscina.Value = new decimal(new int[] {
            18,
            0,
            0,
            0});
            //
            // numericUpDownOreAccensionePiscina5
            //
            resources.ApplyResources(this.numericUpDownOreAccensionePiscina5, "numericUpDownOreAccensionePiscina5");
            this.numericUpDownOreAccensionePiscina5.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensionePiscina5.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensionePiscina5.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensionePiscina5.Name = "numericUpDownOreAccensionePiscina5";
            this.numericUpDownOreAccensionePiscina5.Value = new decimal(new int[] {
            6,
            0,
            0,
            0});
            //
            // numericUpDownOreAccensionePiscina4
            //
            resources.ApplyResources(this.numericUpDownOreAccensionePiscina4, "numericUpDownOreAccensionePiscina4");
            this.numericUpDownOreAccensionePiscina4.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensionePiscina4.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensionePiscina4.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensionePiscina4.Name = "numericUpDownOreAccensionePiscina4";
            this.numericUpDownOreAccensionePiscina4.Value = new decimal(new int[] {
            5,
            0,
            0,
            0});
            //
            // tableLayoutPanel6
            //
            resources.ApplyResources(this.tableLayoutPanel6, "tableLayoutPanel6");
            this.tableLayoutPanel6.Name = "tableLayoutPanel6";
            //
            // tableLayoutPanel5
            //
            resources.ApplyResources(this.tableLayoutPanel5, "tableLayoutPanel5");
            this.tableLayoutPanel5.Name = "tableLayoutPanel5";
            //
            // tableLayoutPanel3
            //
            resources.ApplyResources(this.tableLayoutPanel3, "tableLayoutPanel3");
            this.tableLayoutPanel3.Name = "tableLayoutPanel3";
            //
            // tableLayoutPanel4
            //
            resources.ApplyResources(this.tableLayoutPanel4, "tableLayoutPanel4");
            this.tableLayoutPanel4.Name = "tableLayoutPanel4";
            //
            // label1095
            //
            resources.ApplyResources(this.label1095, "label1095");
            this.label1095.ForeColor = System.Drawing.Color.White;
            this.label1095.Name = "label1095";
            //
            // numericUpDownSogliaHighPiscina
            //
            resources.ApplyResources(this.numericUpDownSogliaHighPiscina, "numericUpDownSogliaHighPiscina");
            this.numericUpDownSogliaHighPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownSogliaHighPiscina.DecimalPlaces = 1;
            this.numericUpDownSogliaHighPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownSogliaHighPiscina.Maximum = new decimal(new int[] {
            50,
            0,
            0,
            0});
            this.numericUpDownSogliaHighPiscina.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            this.numericUpDownSogliaHighPiscina.Name = "numericUpDownSogliaHighPiscina";
            this.numericUpDownSogliaHighPiscina.Value = new decimal(new int[] {
            22,
            0,
            0,
            0});
            //
            // label1096
            //
            resources.ApplyResources(this.label1096, "label1096");
            this.label1096.ForeColor = System.Drawing.Color.White;
            this.label1096.Name = "label1096";
            //
            // label1097
            //
            resources.ApplyResources(this.label1097, "label1097");
            this.label1097.ForeColor = System.Drawing.Color.White;
            this.label1097.Name = "label1097";
            //
            // numericUpDownSogliaMinPiscina
            //
            resources.ApplyResources(this.numericUpDownSogliaMinPiscina, "numericUpDownSogliaMinPiscina");
            this.numericUpDownSogliaMinPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownSogliaMinPiscina.DecimalPlaces = 1;
            this.numericUpDownSogliaMinPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownSogliaMinPiscina.Maximum = new decimal(new int[] {
            50,
            0,
            0,
            0});
            this.numericUpDownSogliaMinPiscina.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            this.numericUpDownSogliaMinPiscina.Name = "numericUpDownSogliaMinPiscina";
            this.numericUpDownSogliaMinPiscina.Value = new decimal(new int[] {
            12,
            0,
            0,
            0});
            //
            // numericUpDownOreAccensionePiscina2
            //
            resources.ApplyResources(this.numericUpDownOreAccensionePiscina2, "numericUpDownOreAccensionePiscina2");
            this.numericUpDownOreAccensionePiscina2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensionePiscina2.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensionePiscina2.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensionePiscina2.Name = "numericUpDownOreAccensionePiscina2";
            this.numericUpDownOreAccensionePiscina2.Value = new decimal(new int[] {
            3,
            0,
            0,
            0});
            //
            // numericUpDownOreAccensionePiscina1
            //
            resources.ApplyResources(this.numericUpDownOreAccensionePiscina1, "numericUpDownOreAccensionePiscina1");
            this.numericUpDownOreAccensionePiscina1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensionePiscina1.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensionePiscina1.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensionePiscina1.Name = "numericUpDownOreAccensionePiscina1";
            this.numericUpDownOreAccensionePiscina1.Value = new decimal(new int[] {
            2,
            0,
            0,
            0});
            //
            // numericUpDownOreAccensionePiscina3
            //
            resources.ApplyResources(this.numericUpDownOreAccensionePiscina3, "numericUpDownOreAccensionePiscina3");
            this.numericUpDownOreAccensionePiscina3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensionePiscina3.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensionePiscina3.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensionePiscina3.Name = "numericUpDownOreAccensionePiscina3";
            this.numericUpDownOreAccensionePiscina3.Value = new decimal(new int[] {
            4,
            0,
            0,
            0});
            //
            // label1098
            //
            resources.ApplyResources(this.label1098, "label1098");
            this.label1098.ForeColor = System.Drawing.Color.White;
            this.label1098.Name = "label1098";
            //
            // tableLayoutPanel2
            //
            resources.ApplyResources(this.tableLayoutPanel2, "tableLayoutPanel2");
            this.tableLayoutPanel2.Name = "tableLayoutPanel2";
            //
            // label1099
            //
            resources.ApplyResources(this.label1099, "label1099");
            this.label1099.ForeColor = System.Drawing.Color.White;
            this.label1099.Name = "label1099";
            //
            // tabPage52
            //
            this.tabPage52.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage52.Controls.Add(this.groupBoxCorrStr);
            this.tabPage52.Controls.Add(this.label989);
            this.tabPage52.Controls.Add(this.comboBoxCorrStrEnable);
            this.tabPage52.Controls.Add(this.label970);
            resources.ApplyResources(this.tabPage52, "tabPage52");
            this.tabPage52.Name = "tabPage52";
            //
            // groupBoxCorrStr
            //
            this.groupBoxCorrStr.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCorrStr.Controls.Add(this.label237);
            this.groupBoxCorrStr.Controls.Add(this.comboBoxCorrStrInib);
            this.groupBoxCorrStr.Controls.Add(this.labelCorrStrUnit);
            this.groupBoxCorrStr.Controls.Add(this.groupBoxCorrStrActions);
            this.groupBoxCorrStr.Controls.Add(this.label978);
            this.groupBoxCorrStr.Controls.Add(this.textBoxCorrStrTempo);
            this.groupBoxCorrStr.Controls.Add(this.label980);
            this.groupBoxCorrStr.Controls.Add(this.numericUpDownCorrStrSoglia);
            this.groupBoxCorrStr.Controls.Add(this.label981);
            this.groupBoxCorrStr.Controls.Add(this.numericUpDownCorrStrInib);
            this.groupBoxCorrStr.Controls.Add(this.label982);
            this.groupBoxCorrStr.Controls.Add(this.buttonCorrStrDestinatari);
            this.groupBoxCorrStr.Controls.Add(this.label983);
            this.groupBoxCorrStr.Controls.Add(this.checkBoxCorrStrInviaMail);
            this.groupBoxCorrStr.Controls.Add(this.label984);
            this.groupBoxCorrStr.Controls.Add(this.label985);
            this.groupBoxCorrStr.Controls.Add(this.label986);
            this.groupBoxCorrStr.Controls.Add(this.checkBoxCorrStrExeAct);
            this.groupBoxCorrStr.Controls.Add(this.checkBoxCorrStrInviaSms);
            this.groupBoxCorrStr.Controls.Add(this.label987);
            this.groupBoxCorrStr.Controls.Add(this.textBoxCorrStrTesto);
            this.groupBoxCorrStr.Controls.Add(this.label988);
            resources.ApplyResources(this.groupBoxCorrStr, "groupBoxCorrStr");
            this.groupBoxCorrStr.ForeColor = System.Drawing.Color.White;
            this.groupBoxCorrStr.Name = "groupBoxCorrStr";
            this.groupBoxCorrStr.TabStop = false;
            //
            // label237
            //
            resources.ApplyResources(this.label237, "label237");
            this.label237.ForeColor = System.Drawing.Color.White;
            this.label237.Name = "label237";
            //
            // comboBoxCorrStrInib
            //
            this.comboBoxCorrStrInib.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCorrStrInib.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCorrStrInib, "comboBoxCorrStrInib");
            this.comboBoxCorrStrInib.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCorrStrInib.FormattingEnabled = true;
            this.comboBoxCorrStrInib.Items.AddRange(new object[] {
            resources.GetString("comboBoxCorrStrInib.Items"),
            resources.GetString("comboBoxCorrStrInib.Items1")});
            this.comboBoxCorrStrInib.Name = "comboBoxCorrStrInib";
            this.comboBoxCorrStrInib.SelectedIndexChanged += new System.EventHandler(this.comboBoxCorrStrInib_SelectedIndexChanged);
            //
            // labelCorrStrUnit
            //
            resources.ApplyResources(this.labelCorrStrUnit, "labelCorrStrUnit");
            this.labelCorrStrUnit.ForeColor = System.Drawing.Color.White;
            this.labelCorrStrUnit.Name = "labelCorrStrUnit";
            //
            // groupBoxCorrStrActions
            //
            this.groupBoxCorrStrActions.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxCorrStrActions.Controls.Add(this.label971);
            this.groupBoxCorrStrActions.Controls.Add(this.label972);
            this.groupBoxCorrStrActions.Controls.Add(this.label973);
            this.groupBoxCorrStrActions.Controls.Add(this.label974);
            this.groupBoxCorrStrActions.Controls.Add(this.label975);
            this.groupBoxCorrStrActions.Controls.Add(this.label976);
            this.groupBoxCorrStrActions.Controls.Add(this.numericUpDownCorrStrComTime3);
            this.groupBoxCorrStrActions.Controls.Add(this.comboBoxCorrStrCommand3);
            this.groupBoxCorrStrActions.Controls.Add(this.numericUpDownCorrStrComTime2);
            this.groupBoxCorrStrActions.Controls.Add(this.comboBoxCorrStrCommand2);
            this.groupBoxCorrStrActions.Controls.Add(this.numericUpDownCorrStrComTime1);
            this.groupBoxCorrStrActions.Controls.Add(this.comboBoxCorrStrCommand1);
            this.groupBoxCorrStrActions.Controls.Add(this.label977);
            resources.ApplyResources(this.groupBoxCorrStrActions, "groupBoxCorrStrActions");
            this.groupBoxCorrStrActions.ForeColor = System.Drawing.Color.White;
            this.groupBoxCorrStrActions.Name = "groupBoxCorrStrActions";
            this.groupBoxCorrStrActions.TabStop = false;
            //
            // label971
            //
            resources.ApplyResources(this.label971, "label971");
            this.label971.ForeColor = System.Drawing.Color.White;
            this.label971.Name = "label971";
            //
            // label972
            //
            resources.ApplyResources(this.label972, "label972");
            this.label972.ForeColor = System.Drawing.Color.White;
            this.label972.Name = "label972";
            //
            // label973
            //
            resources.ApplyResources(this.label973, "label973");
            this.label973.ForeColor = System.Drawing.Color.White;
            this.label973.Name = "label973";
            //
            // label974
            //
            resources.ApplyResources(this.label974, "label974");
            this.label974.ForeColor = System.Drawing.Color.White;
            this.label974.Name = "label974";
            //
            // label975
            //
            resources.ApplyResources(this.label975, "label975");
            this.label975.ForeColor = System.Drawing.Color.White;
            this.label975.Name = "label975";
            //
            // label976
            //
            resources.ApplyResources(this.label976, "label976");
            this.label976.ForeColor = System.Drawing.Color.White;
            this.label976.Name = "label976";
            //
            // numericUpDownCorrStrComTime3
            //
            this.numericUpDownCorrStrComTime3.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCorrStrComTime3, "numericUpDownCorrStrComTime3");
            this.numericUpDownCorrStrComTime3.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCorrStrComTime3.Name = "numericUpDownCorrStrComTime3";
            //
            // comboBoxCorrStrCommand3
            //
            this.comboBoxCorrStrCommand3.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCorrStrCommand3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCorrStrCommand3, "comboBoxCorrStrCommand3");
            this.comboBoxCorrStrCommand3.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCorrStrCommand3.FormattingEnabled = true;
            this.comboBoxCorrStrCommand3.Name = "comboBoxCorrStrCommand3";
            this.comboBoxCorrStrCommand3.SelectedIndexChanged += new System.EventHandler(this.comboBoxCorrStrCommand3_SelectedIndexChanged);
            //
            // numericUpDownCorrStrComTime2
            //
            this.numericUpDownCorrStrComTime2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCorrStrComTime2, "numericUpDownCorrStrComTime2");
            this.numericUpDownCorrStrComTime2.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCorrStrComTime2.Name = "numericUpDownCorrStrComTime2";
            this.numericUpDownCorrStrComTime2.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            //
            // comboBoxCorrStrCommand2
            //
            this.comboBoxCorrStrCommand2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCorrStrCommand2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCorrStrCommand2, "comboBoxCorrStrCommand2");
            this.comboBoxCorrStrCommand2.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCorrStrCommand2.FormattingEnabled = true;
            this.comboBoxCorrStrCommand2.Name = "comboBoxCorrStrCommand2";
            this.comboBoxCorrStrCommand2.SelectedIndexChanged += new System.EventHandler(this.comboBoxCorrStrCommand2_SelectedIndexChanged);
            //
            // numericUpDownCorrStrComTime1
            //
            this.numericUpDownCorrStrComTime1.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCorrStrComTime1, "numericUpDownCorrStrComTime1");
            this.numericUpDownCorrStrComTime1.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCorrStrComTime1.Name = "numericUpDownCorrStrComTime1";
            this.numericUpDownCorrStrComTime1.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            //
            // comboBoxCorrStrCommand1
            //
            this.comboBoxCorrStrCommand1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCorrStrCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCorrStrCommand1, "comboBoxCorrStrCommand1");
            this.comboBoxCorrStrCommand1.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCorrStrCommand1.FormattingEnabled = true;
            this.comboBoxCorrStrCommand1.Name = "comboBoxCorrStrCommand1";
            this.comboBoxCorrStrCommand1.SelectedIndexChanged += new System.EventHandler(this.comboBoxCorrStrCommand1_SelectedIndexChanged);
            //
            // label977
            //
            resources.ApplyResources(this.label977, "label977");
            this.label977.ForeColor = System.Drawing.Color.White;
            this.label977.Name = "label977";
            //
            // label978
            //
            resources.ApplyResources(this.label978, "label978");
            this.label978.ForeColor = System.Drawing.Color.White;
            this.label978.Name = "label978";
            //
            // textBoxCorrStrTempo
            //
            this.textBoxCorrStrTempo.BackColor = System.Drawing.SystemColors.Window;
            resources.ApplyResources(this.textBoxCorrStrTempo, "textBoxCorrStrTempo");
            this.textBoxCorrStrTempo.Name = "textBoxCorrStrTempo";
            this.textBoxCorrStrTempo.ReadOnly = true;
            //
            // label980
            //
            resources.ApplyResources(this.label980, "label980");
            this.label980.ForeColor = System.Drawing.Color.White;
            this.label980.Name = "label980";
            //
            // numericUpDownCorrStrSoglia
            //
            this.numericUpDownCorrStrSoglia.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownCorrStrSoglia.DecimalPlaces = 3;
            resources.ApplyResources(this.numericUpDownCorrStrSoglia, "numericUpDownCorrStrSoglia");
            this.numericUpDownCorrStrSoglia.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCorrStrSoglia.Maximum = new decimal(new int[] {
            1410065407,
            2,
            0,
            0});
            this.numericUpDownCorrStrSoglia.Name = "numericUpDownCorrStrSoglia";
            //
            // label981
            //
            resources.ApplyResources(this.label981, "label981");
            this.label981.ForeColor = System.Drawing.Color.White;
            this.label981.Name = "label981";
            //
            // numericUpDownCorrStrInib
            //
            this.numericUpDownCorrStrInib.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownCorrStrInib, "numericUpDownCorrStrInib");
            this.numericUpDownCorrStrInib.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownCorrStrInib.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownCorrStrInib.Name = "numericUpDownCorrStrInib";
            //
            // label982
            //
            resources.ApplyResources(this.label982, "label982");
            this.label982.ForeColor = System.Drawing.Color.White;
            this.label982.Name = "label982";
            //
            // buttonCorrStrDestinatari
            //
            this.buttonCorrStrDestinatari.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonCorrStrDestinatari, "buttonCorrStrDestinatari");
            this.buttonCorrStrDestinatari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonCorrStrDestinatari.ForeColor = System.Drawing.Color.Black;
            this.buttonCorrStrDestinatari.Name = "buttonCorrStrDestinatari";
            this.buttonCorrStrDestinatari.UseVisualStyleBackColor = false;
            this.buttonCorrStrDestinatari.Click += new System.EventHandler(this.buttonCorrStrDestinatari_Click);
            //
            // label983
            //
            resources.ApplyResources(this.label983, "label983");
            this.label983.ForeColor = System.Drawing.Color.White;
            this.label983.Name = "label983";
            //
            // checkBoxCorrStrInviaMail
            //
            resources.ApplyResources(this.checkBoxCorrStrInviaMail, "checkBoxCorrStrInviaMail");
            this.checkBoxCorrStrInviaMail.Name = "checkBoxCorrStrInviaMail";
            this.checkBoxCorrStrInviaMail.UseVisualStyleBackColor = true;
            //
            // label984
            //
            resources.ApplyResources(this.label984, "label984");
            this.label984.ForeColor = System.Drawing.Color.White;
            this.label984.Name = "label984";
            //
            // label985
            //
            resources.ApplyResources(this.label985, "label985");
            this.label985.ForeColor = System.Drawing.Color.White;
            this.label985.Name = "label985";
            //
            // label986
            //
            resources.ApplyResources(this.label986, "label986");
            this.label986.ForeColor = System.Drawing.Color.White;
            this.label986.Name = "label986";
            //
            // checkBoxCorrStrExeAct
            //
            resources.ApplyResources(this.checkBoxCorrStrExeAct, "checkBoxCorrStrExeAct");
            this.checkBoxCorrStrExeAct.Name = "checkBoxCorrStrExeAct";
            this.checkBoxCorrStrExeAct.UseVisualStyleBackColor = true;
            this.checkBoxCorrStrExeAct.CheckedChanged += new System.EventHandler(this.checkBoxCorrStrExeAct_CheckedChanged);
            //
            // checkBoxCorrStrInviaSms
            //
            resources.ApplyResources(this.checkBoxCorrStrInviaSms, "checkBoxCorrStrInviaSms");
            this.checkBoxCorrStrInviaSms.Name = "checkBoxCorrStrInviaSms";
            this.checkBoxCorrStrInviaSms.UseVisualStyleBackColor = true;
            //
            // label987
            //
            resources.ApplyResources(this.label987, "label987");
            this.label987.ForeColor = System.Drawing.Color.White;
            this.label987.Name = "label987";
            //
            // textBoxCorrStrTesto
            //
            resources.ApplyResources(this.textBoxCorrStrTesto, "textBoxCorrStrTesto");
            this.textBoxCorrStrTesto.Name = "textBoxCorrStrTesto";
            //
            // label988
            //
            resources.ApplyResources(this.label988, "label988");
            this.label988.ForeColor = System.Drawing.Color.White;
            this.label988.Name = "label988";
            //
            // label989
            //
            resources.ApplyResources(this.label989, "label989");
            this.label989.ForeColor = System.Drawing.Color.White;
            this.label989.Name = "label989";
            //
            // comboBoxCorrStrEnable
            //
            this.comboBoxCorrStrEnable.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxCorrStrEnable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxCorrStrEnable, "comboBoxCorrStrEnable");
            this.comboBoxCorrStrEnable.ForeColor = System.Drawing.Color.Black;
            this.comboBoxCorrStrEnable.FormattingEnabled = true;
            this.comboBoxCorrStrEnable.Items.AddRange(new object[] {
            resources.GetString("comboBoxCorrStrEnable.Items"),
            resources.GetString("comboBoxCorrStrEnable.Items1")});
            this.comboBoxCorrStrEnable.Name = "comboBoxCorrStrEnable";
            this.comboBoxCorrStrEnable.SelectedIndexChanged += new System.EventHandler(this.comboBoxCorrStrEnable_SelectedIndexChanged);
            //
            // label970
            //
            resources.ApplyResources(this.label970, "label970");
            this.label970.ForeColor = System.Drawing.Color.White;
            this.label970.Name = "label970";
            //
            // tabPage61
            //
            this.tabPage61.BackColor = System.Drawing.Color.DarkBlue;
            resources.ApplyResources(this.tabPage61, "tabPage61");
            this.tabPage61.Name = "tabPage61";
            //
            // timerUpdateFW
            //
            this.timerUpdateFW.Interval = 10;
            this.timerUpdateFW.Tick += new System.EventHandler(this.timerUpdateFW_Tick);
            //
            // timerRicAut
            //
            this.timerRicAut.Interval = 50;
            this.timerRicAut.Tick += new System.EventHandler(this.timerRicAut_Tick);
            //
            // TimerCom
            //
            this.TimerCom.Interval = 1000;
            this.TimerCom.Tick += new System.EventHandler(this.TimerCom_Tick);
            //
            // procedura_guidata
            //
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.LightSkyBlue;
            this.Controls.Add(this.ButtonHome);
            this.Controls.Add(this.btnAvanti);
            this.Controls.Add(this.btnIndietro);
            this.Controls.Add(this.btnHelp);
            this.Controls.Add(this.Label39);
            this.Controls.Add(this.Label38);
            this.Controls.Add(this.txtStato);
            this.Controls.Add(this.MenuStrip);
            this.Controls.Add(this.Tab);
            this.Name = "procedura_guidata";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.procedura_guidata_FormClosing);
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.procedura_guidata_FormClosed);
            this.Load += new System.EventHandler(this.procedura_guidata_Load);
			this.MenuStrip.ResumeLayout(false);
			this.MenuStrip.PerformLayout();
            this.tabPage16.ResumeLayout(false);
            this.tabPage16.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2IsteresiAlMax)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2IsteresiAlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownAnIn2DelayAlarm)).EndInit();
            this.groupBoxScalaturaAnIn2.ResumeLayout(false);
            this.groupBoxScalaturaAnIn2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2FondoScalaTecnico1Decimali)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2FondoScala2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2FondoScala1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2FondoScalaTecnico1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2FondoScalaTecnico2)).EndInit();
            this.TabControl9.ResumeLayout(false);
            this.TabPageANIN2HIGH.ResumeLayout(false);
            this.TabPageANIN2HIGH.PerformLayout();
            this.GroupBoxAlAnIn2AlHigh.ResumeLayout(false);
            this.GroupBoxAlAnIn2AlHigh.PerformLayout();
            this.groupBoxInAn2AzioniAlHigh.ResumeLayout(false);
            this.groupBoxInAn2AzioniAlHigh.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer2AlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer3AlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimerAlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2RiarmoAlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2SogliaAlHigh)).EndInit();
            this.TabPageANIN2LOW.ResumeLayout(false);
            this.TabPageANIN2LOW.PerformLayout();
            this.GroupBoxAlAnIn2AlLow.ResumeLayout(false);
            this.GroupBoxAlAnIn2AlLow.PerformLayout();
            this.groupBoxInAn2AzioniAlLow.ResumeLayout(false);
            this.groupBoxInAn2AzioniAlLow.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer2AlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer3AlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimerAlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2RiarmoAlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2SogliaAlLow)).EndInit();
            this.TabPageANIN2MAX.ResumeLayout(false);
            this.TabPageANIN2MAX.PerformLayout();
            this.GroupBoxAlAnIn2AlMax.ResumeLayout(false);
            this.GroupBoxAlAnIn2AlMax.PerformLayout();
            this.groupBoxInAn2AzioniAlMax.ResumeLayout(false);
            this.groupBoxInAn2AzioniAlMax.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer2AlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer3AlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimerAlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2RiarmoAlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2SogliaAlMax)).EndInit();
            this.TabPageANIN2MIN.ResumeLayout(false);
            this.TabPageANIN2MIN.PerformLayout();
            this.GroupBoxAlAnIn2AlMin.ResumeLayout(false);
            this.GroupBoxAlAnIn2AlMin.PerformLayout();
            this.groupBoxInAn2AzioniAlMin.ResumeLayout(false);
            this.groupBoxInAn2AzioniAlMin.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer2AlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimer3AlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn2ComandoTimerAlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2RiarmoAlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn2SogliaAlMin)).EndInit();
            this.tabPage56.ResumeLayout(false);
            this.tabPage56.PerformLayout();
            this.groupBoxRientroInAn2High.ResumeLayout(false);
            this.groupBoxRientroInAn2High.PerformLayout();
            this.groupBoxRientroInAn2Low.ResumeLayout(false);
            this.groupBoxRientroInAn2Low.PerformLayout();
            this.groupBoxRientroInAn2Max.ResumeLayout(false);
            this.groupBoxRientroInAn2Max.PerformLayout();
            this.groupBoxRientroInAn2Min.ResumeLayout(false);
            this.groupBoxRientroInAn2Min.PerformLayout();
            this.tabPage15.ResumeLayout(false);
            this.tabPage15.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1IsteresiAlMax)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1IsteresiAlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownAnIn1DelayAlarm)).EndInit();
            this.groupBoxScalaturaAnIn1.ResumeLayout(false);
            this.groupBoxScalaturaAnIn1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1FondoScalaTecnico1Decimali)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1FondoScala2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1FondoScala1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1FondoScalaTecnico1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1FondoScalaTecnico2)).EndInit();
            this.tabControl1.ResumeLayout(false);
            this.tabPage18.ResumeLayout(false);
            this.tabPage18.PerformLayout();
            this.GroupBoxAlAnIn1AlHigh.ResumeLayout(false);
            this.GroupBoxAlAnIn1AlHigh.PerformLayout();
            this.groupBoxInAn1AzioniAlHigh.ResumeLayout(false);
            this.groupBoxInAn1AzioniAlHigh.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer2AlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer3AlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimerAlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1RiarmoAlHigh)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1SogliaAlHigh)).EndInit();
            this.tabPage19.ResumeLayout(false);
            this.tabPage19.PerformLayout();
            this.GroupBoxAlAnIn1AlLow.ResumeLayout(false);
            this.GroupBoxAlAnIn1AlLow.PerformLayout();
            this.groupBoxInAn1AzioniAlLow.ResumeLayout(false);
            this.groupBoxInAn1AzioniAlLow.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer2AlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer3AlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimerAlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1RiarmoAlLow)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1SogliaAlLow)).EndInit();
            this.tabPage20.ResumeLayout(false);
            this.tabPage20.PerformLayout();
            this.GroupBoxAlAnIn1AlMax.ResumeLayout(false);
            this.GroupBoxAlAnIn1AlMax.PerformLayout();
            this.groupBoxInAn1AzioniAlMax.ResumeLayout(false);
            this.groupBoxInAn1AzioniAlMax.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer2AlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer3AlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimerAlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1RiarmoAlMax)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1SogliaAlMax)).EndInit();
            this.tabPage21.ResumeLayout(false);
            this.tabPage21.PerformLayout();
            this.GroupBoxAlAnIn1AlMin.ResumeLayout(false);
            this.GroupBoxAlAnIn1AlMin.PerformLayout();
            this.groupBoxInAn1AzioniAlMin.ResumeLayout(false);
            this.groupBoxInAn1AzioniAlMin.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer2AlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimer3AlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownInAn1ComandoTimerAlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1RiarmoAlMin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownInAn1SogliaAlMin)).EndInit();
            this.tabPage55.ResumeLayout(false);
            this.tabPage55.PerformLayout();
            this.groupBoxRientroInAn1High.ResumeLayout(false);
            this.groupBoxRientroInAn1High.PerformLayout();
            this.groupBoxRientroInAn1Low.ResumeLayout(false);
            this.groupBoxRientroInAn1Low.PerformLayout();
            this.groupBoxRientroInAn1Max.ResumeLayout(false);
            this.groupBoxRientroInAn1Max.PerformLayout();
            this.groupBoxRientroInAn1Min.ResumeLayout(false);
            this.groupBoxRientroInAn1Min.PerformLayout();
            this.tabPage14.ResumeLayout(false);
            this.tabPage14.PerformLayout();
            this.groupBoxTestCfg.ResumeLayout(false);
            this.groupBoxTestCfg.PerformLayout();
            this.groupBoxTestAlbaTram.ResumeLayout(false);
            this.groupBoxTestAlbaTram.PerformLayout();
            this.groupBoxTestPosition.ResumeLayout(false);
            this.groupBoxTestPosition.PerformLayout();
            this.groupBox11.ResumeLayout(false);
            this.groupBox11.PerformLayout();
            this.groupBox5.ResumeLayout(false);
            this.groupBox5.PerformLayout();
            this.groupBox24.ResumeLayout(false);
            this.groupBox24.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumBoxAnIn2Tecnica)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumBoxAnIn2)).EndInit();
            this.groupBox23.ResumeLayout(false);
            this.groupBox23.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumBoxAnIn1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumBoxAnIn1Tecnica)).EndInit();
            this.DratefenGroupBox49.ResumeLayout(false);
            this.DratefenGroupBox49.PerformLayout();
            this.DratefenGroupBox48.ResumeLayout(false);
            this.DratefenGroupBox48.PerformLayout();
            this.groupBoxTemperaturaTest.ResumeLayout(false);
            this.groupBoxTemperaturaTest.PerformLayout();
            this.groupBox21.ResumeLayout(false);
            this.groupBox21.PerformLayout();
            this.groupBox13.ResumeLayout(false);
            this.groupBox13.PerformLayout();
            this.groupBox7.ResumeLayout(false);
            this.groupBox7.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.Led_IN4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Led_IN3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Led_IN2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Led_IN1)).EndInit();
            this.groupBox8.ResumeLayout(false);
            this.groupBox8.PerformLayout();
            this.groupBox9.ResumeLayout(false);
            this.groupBox9.PerformLayout();
            this.groupBox12.ResumeLayout(false);
            this.groupBox12.PerformLayout();
            this.groupBox10.ResumeLayout(false);
            this.groupBox10.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.Led_OUT2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Led_OUT1)).EndInit();
            this.tabPage13.ResumeLayout(false);
            this.tabPage13.PerformLayout();
            this.groupBoxDebugView.ResumeLayout(false);
            this.groupBoxDebugView.PerformLayout();
            this.tabPage12.ResumeLayout(false);
            this.tabPage12.PerformLayout();
            this.groupBoxPosizione.ResumeLayout(false);
            this.groupBoxCoordinate.ResumeLayout(false);
            this.groupBoxCoordinate.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownLatitudine)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownLongitudine)).EndInit();
            this.groupBoxDataOra.ResumeLayout(false);
            this.groupBoxDataOra.PerformLayout();
            this.groupBoxSincronizzaNTP.ResumeLayout(false);
            this.groupBoxSincronizzaNTP.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownSecond)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownMinute)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownHour)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownYear)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownMonth)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumUpDownDay)).EndInit();
            this.tabPage11.ResumeLayout(false);
            this.tabPage11.PerformLayout();
            this.groupBox20.ResumeLayout(false);
            this.groupBox20.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownTempoAcquisizioneLogger)).EndInit();
            this.groupBox18.ResumeLayout(false);
            this.groupBox18.PerformLayout();
            this.GroupBoxTimerMinuti.ResumeLayout(false);
            this.GroupBoxTimerMinuti.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownTimerMinuti)).EndInit();
            this.groupBoxTimerGiornaliero.ResumeLayout(false);
            this.groupBoxTimerGiornaliero.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownMinutiTimerGiornaliero)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownOraTimerGiornaliero)).EndInit();
            this.GroupBoxTimerMensile.ResumeLayout(false);
            this.GroupBoxTimerMensile.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerMensile)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerMensile)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownGiornoTimerMensile)).EndInit();
            this.GroupBoxTimerSettimanale.ResumeLayout(false);
            this.GroupBoxTimerSettimanale.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownMinutiTimerSettimanale)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NumericUpDownOreTimerSettimanale)).EndInit();
            this.tabPage10.ResumeLayout(false);
            this.tabPage10.PerformLayout();
            this.GroupBoxLogger.ResumeLayout(false);
            this.GroupBoxLogger.PerformLayout();
            this.groupBoxLogVariabili.ResumeLayout(false);
            this.groupBoxLogVariabili.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridViewLogVariabili)).EndInit();
            this.groupBox6.ResumeLayout(false);
            this.groupBox6.PerformLayout();
            this.GroupBoxModalitaLog.ResumeLayout(false);
            this.GroupBoxModalitaLog.PerformLayout();
            this.tabPage9.ResumeLayout(false);
            this.tabPage9.PerformLayout();
            this.groupBoxPeso_4.ResumeLayout(false);
            this.groupBoxPeso_4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownPesoVal_4)).EndInit();
            this.groupBoxPeso_3.ResumeLayout(false);
            this.groupBoxPeso_3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownPesoVal_3)).EndInit();
            this.groupBoxPeso_2.ResumeLayout(false);
            this.groupBoxPeso_2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownPesoVal_2)).EndInit();
            this.groupBoxPeso_1.ResumeLayout(false);
            this.groupBoxPeso_1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownPesoVal_1)).EndInit();
            this.tabPage8.ResumeLayout(false);
            this.tabPage8.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridViewMail)).EndInit();
            this.tabPage7.ResumeLayout(false);
            this.tabPage7.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridViewNumeri)).EndInit();
            this.tabPage6.ResumeLayout(false);
            this.tabPage6.PerformLayout();
            this.groupBoxFtp.ResumeLayout(false);
            this.groupBoxFtp.PerformLayout();
            this.groupBox4.ResumeLayout(false);
            this.groupBox4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownFTPporta)).EndInit();
            this.tabPage5.ResumeLayout(false);
            this.tabPage5.PerformLayout();
            this.GroupBoxSupportoEmail.ResumeLayout(false);
            this.GroupBoxSupportoEmail.PerformLayout();
            this.groupBox3.ResumeLayout(false);
            this.groupBox3.PerformLayout();
            this.groupBoxMailAutenticazione2.ResumeLayout(false);
            this.groupBoxMailAutenticazione2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownPOPporta)).EndInit();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.groupBoxMailAutenticazione1.ResumeLayout(false);
            this.groupBoxMailAutenticazione1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDownSMTPporta)).EndInit();
            this.tabPage4.ResumeLayout(false);
            this.tabPage4.PerformLayout();
            this.groupboxCreditSIM.ResumeLayout(false);
            this.groupboxCreditSIM.PerformLayout();
            this.groupboxGprsSIM.ResumeLayout(false);
            this.groupboxGprsSIM.PerformLayout();
            this.groupBox1.ResumeLayout(false);
        }
    }
}
