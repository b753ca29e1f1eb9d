using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Text;
using System.Windows.Forms;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        /// <summary>
        /// Inizializzazione PARTE 5
        /// </summary>
        private void InitializeComponentPart5()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.numericUpDownInAn2ComandoTimer3AlMax);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.ComboBoxInAn2Comando3AlMax);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.label688);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.numericUpDownInAn2ComandoTimerAlMax);
            this.groupBoxInAn2AzioniAlMax.Controls.Add(this.ComboBoxInAn2ComandoAlMax);
            resources.ApplyResources(this.groupBoxInAn2AzioniAlMax, "groupBoxInAn2AzioniAlMax");
            this.groupBoxInAn2AzioniAlMax.ForeColor = System.Drawing.Color.White;
            this.groupBoxInAn2AzioniAlMax.Name = "groupBoxInAn2AzioniAlMax";
            this.groupBoxInAn2AzioniAlMax.TabStop = false;
            resources.ApplyResources(this.label118, "label118");
            this.label118.ForeColor = System.Drawing.Color.White;
            this.label118.Name = "label118";
            this.ComboBoxInAn2Comando2AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando2AlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando2AlMax, "ComboBoxInAn2Comando2AlMax");
            this.ComboBoxInAn2Comando2AlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando2AlMax.FormattingEnabled = true;
            this.ComboBoxInAn2Comando2AlMax.Name = "ComboBoxInAn2Comando2AlMax";
            this.ComboBoxInAn2Comando2AlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando2AlMax_SelectedIndexChanged);
            this.numericUpDownInAn2ComandoTimer2AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer2AlMax, "numericUpDownInAn2ComandoTimer2AlMax");
            this.numericUpDownInAn2ComandoTimer2AlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer2AlMax.Name = "numericUpDownInAn2ComandoTimer2AlMax";
            this.numericUpDownInAn2ComandoTimer2AlMax.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            resources.ApplyResources(this.label428, "label428");
            this.label428.ForeColor = System.Drawing.Color.White;
            this.label428.Name = "label428";
            resources.ApplyResources(this.label438, "label438");
            this.label438.ForeColor = System.Drawing.Color.White;
            this.label438.Name = "label438";
            resources.ApplyResources(this.label685, "label685");
            this.label685.ForeColor = System.Drawing.Color.White;
            this.label685.Name = "label685";
            resources.ApplyResources(this.label686, "label686");
            this.label686.ForeColor = System.Drawing.Color.White;
            this.label686.Name = "label686";
            resources.ApplyResources(this.label687, "label687");
            this.label687.ForeColor = System.Drawing.Color.White;
            this.label687.Name = "label687";
            this.numericUpDownInAn2ComandoTimer3AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer3AlMax, "numericUpDownInAn2ComandoTimer3AlMax");
            this.numericUpDownInAn2ComandoTimer3AlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer3AlMax.Name = "numericUpDownInAn2ComandoTimer3AlMax";
            this.ComboBoxInAn2Comando3AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando3AlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando3AlMax, "ComboBoxInAn2Comando3AlMax");
            this.ComboBoxInAn2Comando3AlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando3AlMax.FormattingEnabled = true;
            this.ComboBoxInAn2Comando3AlMax.Name = "ComboBoxInAn2Comando3AlMax";
            this.ComboBoxInAn2Comando3AlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando3AlMax_SelectedIndexChanged);
            resources.ApplyResources(this.label688, "label688");
            this.label688.ForeColor = System.Drawing.Color.White;
            this.label688.Name = "label688";
            this.numericUpDownInAn2ComandoTimerAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimerAlMax, "numericUpDownInAn2ComandoTimerAlMax");
            this.numericUpDownInAn2ComandoTimerAlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimerAlMax.Name = "numericUpDownInAn2ComandoTimerAlMax";
            this.numericUpDownInAn2ComandoTimerAlMax.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.ComboBoxInAn2ComandoAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2ComandoAlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2ComandoAlMax, "ComboBoxInAn2ComandoAlMax");
            this.ComboBoxInAn2ComandoAlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2ComandoAlMax.FormattingEnabled = true;
            this.ComboBoxInAn2ComandoAlMax.Name = "ComboBoxInAn2ComandoAlMax";
            this.ComboBoxInAn2ComandoAlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2ComandoAlMax_SelectedIndexChanged);
            resources.ApplyResources(this.label441, "label441");
            this.label441.ForeColor = System.Drawing.Color.White;
            this.label441.Name = "label441";
            resources.ApplyResources(this.label82, "label82");
            this.label82.ForeColor = System.Drawing.Color.White;
            this.label82.Name = "label82";
            this.NumericUpDownInAn2RiarmoAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2RiarmoAlMax, "NumericUpDownInAn2RiarmoAlMax");
            this.NumericUpDownInAn2RiarmoAlMax.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2RiarmoAlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn2RiarmoAlMax.Name = "NumericUpDownInAn2RiarmoAlMax";
            resources.ApplyResources(this.label83, "label83");
            this.label83.ForeColor = System.Drawing.Color.White;
            this.label83.Name = "label83";
            resources.ApplyResources(this.labelInAn2TecU7, "labelInAn2TecU7");
            this.labelInAn2TecU7.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU7.Name = "labelInAn2TecU7";
            this.ButtonInAn2DestinatariAlMax.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn2DestinatariAlMax, "ButtonInAn2DestinatariAlMax");
            this.ButtonInAn2DestinatariAlMax.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn2DestinatariAlMax.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn2DestinatariAlMax.Name = "ButtonInAn2DestinatariAlMax";
            this.ButtonInAn2DestinatariAlMax.UseVisualStyleBackColor = false;
            this.ButtonInAn2DestinatariAlMax.Click += new System.EventHandler(this.ButtonInAn2DestinatariAlMax_Click);
            resources.ApplyResources(this.label79, "label79");
            this.label79.ForeColor = System.Drawing.Color.White;
            this.label79.Name = "label79";
            resources.ApplyResources(this.CheckBoxInAn2InvioMailAlMax, "CheckBoxInAn2InvioMailAlMax");
            this.CheckBoxInAn2InvioMailAlMax.Name = "CheckBoxInAn2InvioMailAlMax";
            this.CheckBoxInAn2InvioMailAlMax.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label95, "label95");
            this.label95.ForeColor = System.Drawing.Color.White;
            this.label95.Name = "label95";
            resources.ApplyResources(this.label96, "label96");
            this.label96.ForeColor = System.Drawing.Color.White;
            this.label96.Name = "label96";
            resources.ApplyResources(this.CheckBoxComandoInAn2AlMax, "CheckBoxComandoInAn2AlMax");
            this.CheckBoxComandoInAn2AlMax.Name = "CheckBoxComandoInAn2AlMax";
            this.CheckBoxComandoInAn2AlMax.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn2AlMax.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn2AlMax_CheckedChanged);
            resources.ApplyResources(this.CheckBoxInAn2InvioSmsAlMax, "CheckBoxInAn2InvioSmsAlMax");
            this.CheckBoxInAn2InvioSmsAlMax.Name = "CheckBoxInAn2InvioSmsAlMax";
            this.CheckBoxInAn2InvioSmsAlMax.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label97, "label97");
            this.label97.ForeColor = System.Drawing.Color.White;
            this.label97.Name = "label97";
            resources.ApplyResources(this.TextBoxInAn2TestoAlMax, "TextBoxInAn2TestoAlMax");
            this.TextBoxInAn2TestoAlMax.Name = "TextBoxInAn2TestoAlMax";
            this.NumericUpDownInAn2SogliaAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2SogliaAlMax, "NumericUpDownInAn2SogliaAlMax");
            this.NumericUpDownInAn2SogliaAlMax.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2SogliaAlMax.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2SogliaAlMax.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2SogliaAlMax.Name = "NumericUpDownInAn2SogliaAlMax";
            resources.ApplyResources(this.label102, "label102");
            this.label102.ForeColor = System.Drawing.Color.White;
            this.label102.Name = "label102";
            resources.ApplyResources(this.label104, "label104");
            this.label104.ForeColor = System.Drawing.Color.White;
            this.label104.Name = "label104";
            this.ComboBoxInAn2EnableAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2EnableAlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2EnableAlMax, "ComboBoxInAn2EnableAlMax");
            this.ComboBoxInAn2EnableAlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2EnableAlMax.FormattingEnabled = true;
            this.ComboBoxInAn2EnableAlMax.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn2EnableAlMax.Items"),
            resources.GetString("ComboBoxInAn2EnableAlMax.Items1")});
            this.ComboBoxInAn2EnableAlMax.Name = "ComboBoxInAn2EnableAlMax";
            this.ComboBoxInAn2EnableAlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2EnableAlMax_SelectedIndexChanged);
            this.TabPageANIN2MIN.BackColor = System.Drawing.Color.DarkBlue;
            this.TabPageANIN2MIN.Controls.Add(this.GroupBoxAlAnIn2AlMin);
            this.TabPageANIN2MIN.Controls.Add(this.label123);
            this.TabPageANIN2MIN.Controls.Add(this.ComboBoxInAn2EnableAlMin);
            resources.ApplyResources(this.TabPageANIN2MIN, "TabPageANIN2MIN");
            this.TabPageANIN2MIN.Name = "TabPageANIN2MIN";
            this.GroupBoxAlAnIn2AlMin.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.groupBoxInAn2AzioniAlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label831);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label117);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.NumericUpDownInAn2RiarmoAlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label166);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.labelInAn2TecU8);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.ButtonInAn2DestinatariAlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label111);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.CheckBoxInAn2InvioMailAlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label119);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label120);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.CheckBoxComandoInAn2AlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.CheckBoxInAn2InvioSmsAlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label121);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.TextBoxInAn2TestoAlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.NumericUpDownInAn2SogliaAlMin);
            this.GroupBoxAlAnIn2AlMin.Controls.Add(this.label122);
            this.GroupBoxAlAnIn2AlMin.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn2AlMin, "GroupBoxAlAnIn2AlMin");
            this.GroupBoxAlAnIn2AlMin.Name = "GroupBoxAlAnIn2AlMin";
            this.GroupBoxAlAnIn2AlMin.TabStop = false;
            this.groupBoxInAn2AzioniAlMin.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.label63);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.ComboBoxInAn2Comando2AlMin);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.numericUpDownInAn2ComandoTimer2AlMin);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.label65);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.label69);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.label80);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.label81);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.label113);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.numericUpDownInAn2ComandoTimer3AlMin);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.ComboBoxInAn2Comando3AlMin);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.label114);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.numericUpDownInAn2ComandoTimerAlMin);
            this.groupBoxInAn2AzioniAlMin.Controls.Add(this.ComboBoxInAn2ComandoAlMin);
            this.groupBoxInAn2AzioniAlMin.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxInAn2AzioniAlMin, "groupBoxInAn2AzioniAlMin");
            this.groupBoxInAn2AzioniAlMin.Name = "groupBoxInAn2AzioniAlMin";
            this.groupBoxInAn2AzioniAlMin.TabStop = false;
            resources.ApplyResources(this.label63, "label63");
            this.label63.ForeColor = System.Drawing.Color.White;
            this.label63.Name = "label63";
            this.ComboBoxInAn2Comando2AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando2AlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando2AlMin, "ComboBoxInAn2Comando2AlMin");
            this.ComboBoxInAn2Comando2AlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando2AlMin.FormattingEnabled = true;
            this.ComboBoxInAn2Comando2AlMin.Name = "ComboBoxInAn2Comando2AlMin";
            this.ComboBoxInAn2Comando2AlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando2AlMin_SelectedIndexChanged);
            this.numericUpDownInAn2ComandoTimer2AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer2AlMin, "numericUpDownInAn2ComandoTimer2AlMin");
            this.numericUpDownInAn2ComandoTimer2AlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer2AlMin.Name = "numericUpDownInAn2ComandoTimer2AlMin";
            this.numericUpDownInAn2ComandoTimer2AlMin.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            resources.ApplyResources(this.label65, "label65");
            this.label65.ForeColor = System.Drawing.Color.White;
            this.label65.Name = "label65";
            resources.ApplyResources(this.label69, "label69");
            this.label69.ForeColor = System.Drawing.Color.White;
            this.label69.Name = "label69";
            resources.ApplyResources(this.label80, "label80");
            this.label80.ForeColor = System.Drawing.Color.White;
            this.label80.Name = "label80";
            resources.ApplyResources(this.label81, "label81");
            this.label81.ForeColor = System.Drawing.Color.White;
            this.label81.Name = "label81";
            resources.ApplyResources(this.label113, "label113");
            this.label113.ForeColor = System.Drawing.Color.White;
            this.label113.Name = "label113";
            this.numericUpDownInAn2ComandoTimer3AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimer3AlMin, "numericUpDownInAn2ComandoTimer3AlMin");
            this.numericUpDownInAn2ComandoTimer3AlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimer3AlMin.Name = "numericUpDownInAn2ComandoTimer3AlMin";
            this.ComboBoxInAn2Comando3AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2Comando3AlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2Comando3AlMin, "ComboBoxInAn2Comando3AlMin");
            this.ComboBoxInAn2Comando3AlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2Comando3AlMin.FormattingEnabled = true;
            this.ComboBoxInAn2Comando3AlMin.Name = "ComboBoxInAn2Comando3AlMin";
            this.ComboBoxInAn2Comando3AlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2Comando3AlMin_SelectedIndexChanged);
            resources.ApplyResources(this.label114, "label114");
            this.label114.ForeColor = System.Drawing.Color.White;
            this.label114.Name = "label114";
            this.numericUpDownInAn2ComandoTimerAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn2ComandoTimerAlMin, "numericUpDownInAn2ComandoTimerAlMin");
            this.numericUpDownInAn2ComandoTimerAlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn2ComandoTimerAlMin.Name = "numericUpDownInAn2ComandoTimerAlMin";
            this.numericUpDownInAn2ComandoTimerAlMin.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.ComboBoxInAn2ComandoAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2ComandoAlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2ComandoAlMin, "ComboBoxInAn2ComandoAlMin");
            this.ComboBoxInAn2ComandoAlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2ComandoAlMin.FormattingEnabled = true;
            this.ComboBoxInAn2ComandoAlMin.Name = "ComboBoxInAn2ComandoAlMin";
            this.ComboBoxInAn2ComandoAlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2ComandoAlMin_SelectedIndexChanged);
            resources.ApplyResources(this.label831, "label831");
            this.label831.ForeColor = System.Drawing.Color.White;
            this.label831.Name = "label831";
            resources.ApplyResources(this.label117, "label117");
            this.label117.ForeColor = System.Drawing.Color.White;
            this.label117.Name = "label117";
            this.NumericUpDownInAn2RiarmoAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2RiarmoAlMin, "NumericUpDownInAn2RiarmoAlMin");
            this.NumericUpDownInAn2RiarmoAlMin.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2RiarmoAlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn2RiarmoAlMin.Name = "NumericUpDownInAn2RiarmoAlMin";
            resources.ApplyResources(this.label166, "label166");
            this.label166.ForeColor = System.Drawing.Color.White;
            this.label166.Name = "label166";
            resources.ApplyResources(this.labelInAn2TecU8, "labelInAn2TecU8");
            this.labelInAn2TecU8.ForeColor = System.Drawing.Color.White;
            this.labelInAn2TecU8.Name = "labelInAn2TecU8";
            this.ButtonInAn2DestinatariAlMin.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn2DestinatariAlMin, "ButtonInAn2DestinatariAlMin");
            this.ButtonInAn2DestinatariAlMin.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn2DestinatariAlMin.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn2DestinatariAlMin.Name = "ButtonInAn2DestinatariAlMin";
            this.ButtonInAn2DestinatariAlMin.UseVisualStyleBackColor = false;
            this.ButtonInAn2DestinatariAlMin.Click += new System.EventHandler(this.ButtonInAn2DestinatariAlMin_Click);
            resources.ApplyResources(this.label111, "label111");
            this.label111.ForeColor = System.Drawing.Color.White;
            this.label111.Name = "label111";
            resources.ApplyResources(this.CheckBoxInAn2InvioMailAlMin, "CheckBoxInAn2InvioMailAlMin");
            this.CheckBoxInAn2InvioMailAlMin.Name = "CheckBoxInAn2InvioMailAlMin";
            this.CheckBoxInAn2InvioMailAlMin.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label119, "label119");
            this.label119.ForeColor = System.Drawing.Color.White;
            this.label119.Name = "label119";
            resources.ApplyResources(this.label120, "label120");
            this.label120.ForeColor = System.Drawing.Color.White;
            this.label120.Name = "label120";
            resources.ApplyResources(this.CheckBoxComandoInAn2AlMin, "CheckBoxComandoInAn2AlMin");
            this.CheckBoxComandoInAn2AlMin.Name = "CheckBoxComandoInAn2AlMin";
            this.CheckBoxComandoInAn2AlMin.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn2AlMin.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn2AlMin_CheckedChanged);
            resources.ApplyResources(this.CheckBoxInAn2InvioSmsAlMin, "CheckBoxInAn2InvioSmsAlMin");
            this.CheckBoxInAn2InvioSmsAlMin.Name = "CheckBoxInAn2InvioSmsAlMin";
            this.CheckBoxInAn2InvioSmsAlMin.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label121, "label121");
            this.label121.ForeColor = System.Drawing.Color.White;
            this.label121.Name = "label121";
            resources.ApplyResources(this.TextBoxInAn2TestoAlMin, "TextBoxInAn2TestoAlMin");
            this.TextBoxInAn2TestoAlMin.Name = "TextBoxInAn2TestoAlMin";
            this.NumericUpDownInAn2SogliaAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn2SogliaAlMin, "NumericUpDownInAn2SogliaAlMin");
            this.NumericUpDownInAn2SogliaAlMin.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn2SogliaAlMin.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn2SogliaAlMin.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn2SogliaAlMin.Name = "NumericUpDownInAn2SogliaAlMin";
            resources.ApplyResources(this.label122, "label122");
            this.label122.ForeColor = System.Drawing.Color.White;
            this.label122.Name = "label122";
            resources.ApplyResources(this.label123, "label123");
            this.label123.ForeColor = System.Drawing.Color.White;
            this.label123.Name = "label123";
            this.ComboBoxInAn2EnableAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn2EnableAlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn2EnableAlMin, "ComboBoxInAn2EnableAlMin");
            this.ComboBoxInAn2EnableAlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn2EnableAlMin.FormattingEnabled = true;
            this.ComboBoxInAn2EnableAlMin.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn2EnableAlMin.Items"),
            resources.GetString("ComboBoxInAn2EnableAlMin.Items1")});
            this.ComboBoxInAn2EnableAlMin.Name = "ComboBoxInAn2EnableAlMin";
            this.ComboBoxInAn2EnableAlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn2EnableAlMin_SelectedIndexChanged);
            this.tabPage56.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage56.Controls.Add(this.checkBoxRientroInAn2Max);
            this.tabPage56.Controls.Add(this.checkBoxRientroInAn2Min);
            this.tabPage56.Controls.Add(this.groupBoxRientroInAn2High);
            this.tabPage56.Controls.Add(this.groupBoxRientroInAn2Low);
            this.tabPage56.Controls.Add(this.checkBoxRientroInAn2Low);
            this.tabPage56.Controls.Add(this.groupBoxRientroInAn2Max);
            this.tabPage56.Controls.Add(this.groupBoxRientroInAn2Min);
            this.tabPage56.Controls.Add(this.checkBoxRientroInAn2High);
            this.tabPage56.Controls.Add(this.label944);
            resources.ApplyResources(this.tabPage56, "tabPage56");
            this.tabPage56.Name = "tabPage56";
            resources.ApplyResources(this.checkBoxRientroInAn2Max, "checkBoxRientroInAn2Max");
            this.checkBoxRientroInAn2Max.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn2Max.Name = "checkBoxRientroInAn2Max";
            this.checkBoxRientroInAn2Max.UseVisualStyleBackColor = true;
            this.checkBoxRientroInAn2Max.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn2Max_CheckedChanged);
            resources.ApplyResources(this.checkBoxRientroInAn2Min, "checkBoxRientroInAn2Min");
            this.checkBoxRientroInAn2Min.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn2Min.Name = "checkBoxRientroInAn2Min";
            this.checkBoxRientroInAn2Min.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn2Min_CheckedChanged);
            this.groupBoxRientroInAn2High.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn2High.Controls.Add(this.label930);
            this.groupBoxRientroInAn2High.Controls.Add(this.textBoxRientroInAn2High);
            this.groupBoxRientroInAn2High.Controls.Add(this.label933);
            resources.ApplyResources(this.groupBoxRientroInAn2High, "groupBoxRientroInAn2High");
            this.groupBoxRientroInAn2High.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn2High.Name = "groupBoxRientroInAn2High";
            this.groupBoxRientroInAn2High.TabStop = false;
            resources.ApplyResources(this.label930, "label930");
            this.label930.ForeColor = System.Drawing.Color.White;
            this.label930.Name = "label930";
            resources.ApplyResources(this.textBoxRientroInAn2High, "textBoxRientroInAn2High");
            this.textBoxRientroInAn2High.Name = "textBoxRientroInAn2High";
            resources.ApplyResources(this.label933, "label933");
            this.label933.ForeColor = System.Drawing.Color.White;
            this.label933.Name = "label933";
            this.groupBoxRientroInAn2Low.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn2Low.Controls.Add(this.label938);
            this.groupBoxRientroInAn2Low.Controls.Add(this.textBoxRientroInAn2Low);
            this.groupBoxRientroInAn2Low.Controls.Add(this.label939);
            resources.ApplyResources(this.groupBoxRientroInAn2Low, "groupBoxRientroInAn2Low");
            this.groupBoxRientroInAn2Low.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn2Low.Name = "groupBoxRientroInAn2Low";
            this.groupBoxRientroInAn2Low.TabStop = false;
            resources.ApplyResources(this.label938, "label938");
            this.label938.ForeColor = System.Drawing.Color.White;
            this.label938.Name = "label938";
            resources.ApplyResources(this.textBoxRientroInAn2Low, "textBoxRientroInAn2Low");
            this.textBoxRientroInAn2Low.Name = "textBoxRientroInAn2Low";
            resources.ApplyResources(this.label939, "label939");
            this.label939.ForeColor = System.Drawing.Color.White;
            this.label939.Name = "label939";
            resources.ApplyResources(this.checkBoxRientroInAn2Low, "checkBoxRientroInAn2Low");
            this.checkBoxRientroInAn2Low.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn2Low.Name = "checkBoxRientroInAn2Low";
            this.checkBoxRientroInAn2Low.UseVisualStyleBackColor = true;
            this.checkBoxRientroInAn2Low.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn2Low_CheckedChanged);
            this.groupBoxRientroInAn2Max.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn2Max.Controls.Add(this.label940);
            this.groupBoxRientroInAn2Max.Controls.Add(this.textBoxRientroInAn2Max);
            this.groupBoxRientroInAn2Max.Controls.Add(this.label941);
            resources.ApplyResources(this.groupBoxRientroInAn2Max, "groupBoxRientroInAn2Max");
            this.groupBoxRientroInAn2Max.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn2Max.Name = "groupBoxRientroInAn2Max";
            this.groupBoxRientroInAn2Max.TabStop = false;
            resources.ApplyResources(this.label940, "label940");
            this.label940.ForeColor = System.Drawing.Color.White;
            this.label940.Name = "label940";
            resources.ApplyResources(this.textBoxRientroInAn2Max, "textBoxRientroInAn2Max");
            this.textBoxRientroInAn2Max.Name = "textBoxRientroInAn2Max";
            resources.ApplyResources(this.label941, "label941");
            this.label941.ForeColor = System.Drawing.Color.White;
            this.label941.Name = "label941";
            this.groupBoxRientroInAn2Min.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn2Min.Controls.Add(this.label942);
            this.groupBoxRientroInAn2Min.Controls.Add(this.textBoxRientroInAn2Min);
            this.groupBoxRientroInAn2Min.Controls.Add(this.label943);
            resources.ApplyResources(this.groupBoxRientroInAn2Min, "groupBoxRientroInAn2Min");
            this.groupBoxRientroInAn2Min.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn2Min.Name = "groupBoxRientroInAn2Min";
            this.groupBoxRientroInAn2Min.TabStop = false;
            resources.ApplyResources(this.label942, "label942");
            this.label942.ForeColor = System.Drawing.Color.White;
            this.label942.Name = "label942";
            resources.ApplyResources(this.textBoxRientroInAn2Min, "textBoxRientroInAn2Min");
            this.textBoxRientroInAn2Min.Name = "textBoxRientroInAn2Min";
            resources.ApplyResources(this.label943, "label943");
            this.label943.ForeColor = System.Drawing.Color.White;
            this.label943.Name = "label943";
            resources.ApplyResources(this.checkBoxRientroInAn2High, "checkBoxRientroInAn2High");
            this.checkBoxRientroInAn2High.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn2High.Name = "checkBoxRientroInAn2High";
            this.checkBoxRientroInAn2High.UseVisualStyleBackColor = true;
            this.checkBoxRientroInAn2High.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn2High_CheckedChanged);
            resources.ApplyResources(this.label944, "label944");
            this.label944.ForeColor = System.Drawing.Color.White;
            this.label944.Name = "label944";
            resources.ApplyResources(this.label73, "label73");
            this.label73.ForeColor = System.Drawing.Color.White;
            this.label73.Name = "label73";
            resources.ApplyResources(this.label160, "label160");
            this.label160.ForeColor = System.Drawing.Color.White;
            this.label160.Name = "label160";
            this.tabPage15.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage15.Controls.Add(this.label201);
            this.tabPage15.Controls.Add(this.labelInAn1TecU5);
            this.tabPage15.Controls.Add(this.labelInAn1TecU4);
            this.tabPage15.Controls.Add(this.NumericUpDownInAn1IsteresiAlMax);
            this.tabPage15.Controls.Add(this.label149);
            this.tabPage15.Controls.Add(this.NumericUpDownInAn1IsteresiAlHigh);
            this.tabPage15.Controls.Add(this.label154);
            this.tabPage15.Controls.Add(this.label76);
            this.tabPage15.Controls.Add(this.label23);
            this.tabPage15.Controls.Add(this.numericUpDownAnIn1DelayAlarm);
            this.tabPage15.Controls.Add(this.comboBoxAbilitaScalaturaAnIn1);
            this.tabPage15.Controls.Add(this.label211);
            this.tabPage15.Controls.Add(this.groupBoxScalaturaAnIn1);
            this.tabPage15.Controls.Add(this.tabControl1);
            this.tabPage15.Controls.Add(this.checkBoxInAn1MediaMobile);
            this.tabPage15.Controls.Add(this.label137);
            this.tabPage15.Controls.Add(this.ComboBoxInAn1Tipo);
            this.tabPage15.Controls.Add(this.label199);
            this.tabPage15.Controls.Add(this.label200);
            resources.ApplyResources(this.tabPage15, "tabPage15");
            this.tabPage15.Name = "tabPage15";
            resources.ApplyResources(this.label201, "label201");
            this.label201.ForeColor = System.Drawing.Color.White;
            this.label201.Name = "label201";
            resources.ApplyResources(this.labelInAn1TecU5, "labelInAn1TecU5");
            this.labelInAn1TecU5.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU5.Name = "labelInAn1TecU5";
            resources.ApplyResources(this.labelInAn1TecU4, "labelInAn1TecU4");
            this.labelInAn1TecU4.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU4.Name = "labelInAn1TecU4";
            this.NumericUpDownInAn1IsteresiAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1IsteresiAlMax, "NumericUpDownInAn1IsteresiAlMax");
            this.NumericUpDownInAn1IsteresiAlMax.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1IsteresiAlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn1IsteresiAlMax.Name = "NumericUpDownInAn1IsteresiAlMax";
            resources.ApplyResources(this.label149, "label149");
            this.label149.ForeColor = System.Drawing.Color.White;
            this.label149.Name = "label149";
            this.NumericUpDownInAn1IsteresiAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1IsteresiAlHigh, "NumericUpDownInAn1IsteresiAlHigh");
            this.NumericUpDownInAn1IsteresiAlHigh.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1IsteresiAlHigh.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1IsteresiAlHigh.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1IsteresiAlHigh.Name = "NumericUpDownInAn1IsteresiAlHigh";
            resources.ApplyResources(this.label154, "label154");
            this.label154.ForeColor = System.Drawing.Color.White;
            this.label154.Name = "label154";
            resources.ApplyResources(this.label76, "label76");
            this.label76.ForeColor = System.Drawing.Color.White;
            this.label76.Name = "label76";
            resources.ApplyResources(this.label23, "label23");
            this.label23.ForeColor = System.Drawing.Color.White;
            this.label23.Name = "label23";
            this.numericUpDownAnIn1DelayAlarm.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownAnIn1DelayAlarm.DecimalPlaces = 1;
            resources.ApplyResources(this.numericUpDownAnIn1DelayAlarm, "numericUpDownAnIn1DelayAlarm");
            this.numericUpDownAnIn1DelayAlarm.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownAnIn1DelayAlarm.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownAnIn1DelayAlarm.Name = "numericUpDownAnIn1DelayAlarm";
            this.comboBoxAbilitaScalaturaAnIn1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAbilitaScalaturaAnIn1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAbilitaScalaturaAnIn1, "comboBoxAbilitaScalaturaAnIn1");
            this.comboBoxAbilitaScalaturaAnIn1.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAbilitaScalaturaAnIn1.FormattingEnabled = true;
            this.comboBoxAbilitaScalaturaAnIn1.Items.AddRange(new object[] {
            resources.GetString("comboBoxAbilitaScalaturaAnIn1.Items"),
            resources.GetString("comboBoxAbilitaScalaturaAnIn1.Items1")});
            this.comboBoxAbilitaScalaturaAnIn1.Name = "comboBoxAbilitaScalaturaAnIn1";
            this.comboBoxAbilitaScalaturaAnIn1.SelectedIndexChanged += new System.EventHandler(this.comboBoxAbilitaScalaturaAnIn1_SelectedIndexChanged);
            resources.ApplyResources(this.label211, "label211");
            this.label211.ForeColor = System.Drawing.Color.White;
            this.label211.Name = "label211";
            this.groupBoxScalaturaAnIn1.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxScalaturaAnIn1.Controls.Add(this.labelInAn1TecU1);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.textBoxInAn1NomeUnitaTec);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label210);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label203);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label129);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.NumericUpDownInAn1FondoScalaTecnico1Decimali);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label136);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label124);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.TextBoxInAn1Unit1);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label126);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.NumericUpDownInAn1FondoScala2);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.NumericUpDownInAn1FondoScala1);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.labelInAn1TecU2);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label127);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.label131);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.NumericUpDownInAn1FondoScalaTecnico1);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.TextBoxInAn1Unit2);
            this.groupBoxScalaturaAnIn1.Controls.Add(this.NumericUpDownInAn1FondoScalaTecnico2);
            this.groupBoxScalaturaAnIn1.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxScalaturaAnIn1, "groupBoxScalaturaAnIn1");
            this.groupBoxScalaturaAnIn1.Name = "groupBoxScalaturaAnIn1";
            this.groupBoxScalaturaAnIn1.TabStop = false;
            resources.ApplyResources(this.labelInAn1TecU1, "labelInAn1TecU1");
            this.labelInAn1TecU1.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU1.Name = "labelInAn1TecU1";
            resources.ApplyResources(this.textBoxInAn1NomeUnitaTec, "textBoxInAn1NomeUnitaTec");
            this.textBoxInAn1NomeUnitaTec.Name = "textBoxInAn1NomeUnitaTec";
            this.textBoxInAn1NomeUnitaTec.TextChanged += new System.EventHandler(this.textBoxInAn1NomeUnitaTec_TextChanged);
            resources.ApplyResources(this.label210, "label210");
            this.label210.ForeColor = System.Drawing.Color.White;
            this.label210.Name = "label210";
            resources.ApplyResources(this.label203, "label203");
            this.label203.ForeColor = System.Drawing.Color.White;
            this.label203.Name = "label203";
            resources.ApplyResources(this.label129, "label129");
            this.label129.ForeColor = System.Drawing.Color.White;
            this.label129.Name = "label129";
            this.NumericUpDownInAn1FondoScalaTecnico1Decimali.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1FondoScalaTecnico1Decimali, "NumericUpDownInAn1FondoScalaTecnico1Decimali");
            this.NumericUpDownInAn1FondoScalaTecnico1Decimali.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1FondoScalaTecnico1Decimali.Maximum = new decimal(new int[] {
            3,
            0,
            0,
            0});
            this.NumericUpDownInAn1FondoScalaTecnico1Decimali.Name = "NumericUpDownInAn1FondoScalaTecnico1Decimali";
            this.NumericUpDownInAn1FondoScalaTecnico1Decimali.ValueChanged += new System.EventHandler(this.NumericUpDownInAn1FondoScalaTecnico1Decimali_ValueChanged);
            resources.ApplyResources(this.label136, "label136");
            this.label136.ForeColor = System.Drawing.Color.White;
            this.label136.Name = "label136";
            resources.ApplyResources(this.label124, "label124");
            this.label124.ForeColor = System.Drawing.Color.White;
            this.label124.Name = "label124";
            this.TextBoxInAn1Unit1.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.TextBoxInAn1Unit1, "TextBoxInAn1Unit1");
            this.TextBoxInAn1Unit1.Name = "TextBoxInAn1Unit1";
            this.TextBoxInAn1Unit1.ReadOnly = true;
            resources.ApplyResources(this.label126, "label126");
            this.label126.ForeColor = System.Drawing.Color.White;
            this.label126.Name = "label126";
            this.NumericUpDownInAn1FondoScala2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumericUpDownInAn1FondoScala2.DecimalPlaces = 3;
            resources.ApplyResources(this.NumericUpDownInAn1FondoScala2, "NumericUpDownInAn1FondoScala2");
            this.NumericUpDownInAn1FondoScala2.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1FondoScala2.Maximum = new decimal(new int[] {
            20,
            0,
            0,
            0});
            this.NumericUpDownInAn1FondoScala2.Name = "NumericUpDownInAn1FondoScala2";
            this.NumericUpDownInAn1FondoScala1.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumericUpDownInAn1FondoScala1.DecimalPlaces = 3;
            resources.ApplyResources(this.NumericUpDownInAn1FondoScala1, "NumericUpDownInAn1FondoScala1");
            this.NumericUpDownInAn1FondoScala1.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1FondoScala1.Maximum = new decimal(new int[] {
            20,
            0,
            0,
            0});
            this.NumericUpDownInAn1FondoScala1.Name = "NumericUpDownInAn1FondoScala1";
            resources.ApplyResources(this.labelInAn1TecU2, "labelInAn1TecU2");
            this.labelInAn1TecU2.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU2.Name = "labelInAn1TecU2";
            resources.ApplyResources(this.label127, "label127");
            this.label127.ForeColor = System.Drawing.Color.White;
            this.label127.Name = "label127";
            resources.ApplyResources(this.label131, "label131");
            this.label131.ForeColor = System.Drawing.Color.White;
            this.label131.Name = "label131";
            this.NumericUpDownInAn1FondoScalaTecnico1.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1FondoScalaTecnico1, "NumericUpDownInAn1FondoScalaTecnico1");
            this.NumericUpDownInAn1FondoScalaTecnico1.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1FondoScalaTecnico1.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1FondoScalaTecnico1.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1FondoScalaTecnico1.Name = "NumericUpDownInAn1FondoScalaTecnico1";
            this.NumericUpDownInAn1FondoScalaTecnico1.ValueChanged += new System.EventHandler(this.NumericUpDownInAn1FondoScalaTecnico1_ValueChanged);
            this.TextBoxInAn1Unit2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.TextBoxInAn1Unit2, "TextBoxInAn1Unit2");
            this.TextBoxInAn1Unit2.Name = "TextBoxInAn1Unit2";
            this.TextBoxInAn1Unit2.ReadOnly = true;
            this.NumericUpDownInAn1FondoScalaTecnico2.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1FondoScalaTecnico2, "NumericUpDownInAn1FondoScalaTecnico2");
            this.NumericUpDownInAn1FondoScalaTecnico2.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1FondoScalaTecnico2.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1FondoScalaTecnico2.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1FondoScalaTecnico2.Name = "NumericUpDownInAn1FondoScalaTecnico2";
            this.NumericUpDownInAn1FondoScalaTecnico2.ValueChanged += new System.EventHandler(this.NumericUpDownInAn1FondoScalaTecnico2_ValueChanged);
            this.tabControl1.Controls.Add(this.tabPage18);
            this.tabControl1.Controls.Add(this.tabPage19);
            this.tabControl1.Controls.Add(this.tabPage20);
            this.tabControl1.Controls.Add(this.tabPage21);
            this.tabControl1.Controls.Add(this.tabPage55);
            resources.ApplyResources(this.tabControl1, "tabControl1");
            this.tabControl1.Name = "tabControl1";
            this.tabControl1.SelectedIndex = 0;
            this.tabPage18.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage18.Controls.Add(this.GroupBoxAlAnIn1AlHigh);
            this.tabPage18.Controls.Add(this.label156);
            this.tabPage18.Controls.Add(this.ComboBoxInAn1EnableAlHigh);
            resources.ApplyResources(this.tabPage18, "tabPage18");
            this.tabPage18.Name = "tabPage18";
            this.GroupBoxAlAnIn1AlHigh.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.groupBoxInAn1AzioniAlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label220);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label172);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.NumericUpDownInAn1RiarmoAlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label142);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.ButtonInAn1DestinatariAlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.labelInAn1TecU3);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label143);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.CheckBoxInAn1InvioMailAlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label151);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label152);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label153);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.CheckBoxComandoInAn1AlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.CheckBoxInAn1InvioSmsAlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.TextBoxInAn1TestoAlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.NumericUpDownInAn1SogliaAlHigh);
            this.GroupBoxAlAnIn1AlHigh.Controls.Add(this.label155);
            this.GroupBoxAlAnIn1AlHigh.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn1AlHigh, "GroupBoxAlAnIn1AlHigh");
            this.GroupBoxAlAnIn1AlHigh.Name = "GroupBoxAlAnIn1AlHigh";
            this.GroupBoxAlAnIn1AlHigh.TabStop = false;
            this.groupBoxInAn1AzioniAlHigh.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.label666);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.ComboBoxInAn1Comando2AlHigh);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.numericUpDownInAn1ComandoTimer2AlHigh);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.label667);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.label668);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.label669);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.label670);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.label671);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.numericUpDownInAn1ComandoTimer3AlHigh);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.ComboBoxInAn1Comando3AlHigh);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.label672);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.numericUpDownInAn1ComandoTimerAlHigh);
            this.groupBoxInAn1AzioniAlHigh.Controls.Add(this.ComboBoxInAn1ComandoAlHigh);
            this.groupBoxInAn1AzioniAlHigh.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxInAn1AzioniAlHigh, "groupBoxInAn1AzioniAlHigh");
            this.groupBoxInAn1AzioniAlHigh.Name = "groupBoxInAn1AzioniAlHigh";
            this.groupBoxInAn1AzioniAlHigh.TabStop = false;
            resources.ApplyResources(this.label666, "label666");
            this.label666.ForeColor = System.Drawing.Color.White;
            this.label666.Name = "label666";
            this.ComboBoxInAn1Comando2AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando2AlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando2AlHigh, "ComboBoxInAn1Comando2AlHigh");
            this.ComboBoxInAn1Comando2AlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando2AlHigh.FormattingEnabled = true;
            this.ComboBoxInAn1Comando2AlHigh.Name = "ComboBoxInAn1Comando2AlHigh";
            this.ComboBoxInAn1Comando2AlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando2AlHigh_SelectedIndexChanged);
            this.numericUpDownInAn1ComandoTimer2AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer2AlHigh, "numericUpDownInAn1ComandoTimer2AlHigh");
            this.numericUpDownInAn1ComandoTimer2AlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer2AlHigh.Name = "numericUpDownInAn1ComandoTimer2AlHigh";
            this.numericUpDownInAn1ComandoTimer2AlHigh.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            resources.ApplyResources(this.label667, "label667");
            this.label667.ForeColor = System.Drawing.Color.White;
            this.label667.Name = "label667";
            resources.ApplyResources(this.label668, "label668");
            this.label668.ForeColor = System.Drawing.Color.White;
            this.label668.Name = "label668";
            resources.ApplyResources(this.label669, "label669");
            this.label669.ForeColor = System.Drawing.Color.White;
            this.label669.Name = "label669";
            resources.ApplyResources(this.label670, "label670");
            this.label670.ForeColor = System.Drawing.Color.White;
            this.label670.Name = "label670";
            resources.ApplyResources(this.label671, "label671");
            this.label671.ForeColor = System.Drawing.Color.White;
            this.label671.Name = "label671";
            this.numericUpDownInAn1ComandoTimer3AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer3AlHigh, "numericUpDownInAn1ComandoTimer3AlHigh");
            this.numericUpDownInAn1ComandoTimer3AlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer3AlHigh.Name = "numericUpDownInAn1ComandoTimer3AlHigh";
            this.ComboBoxInAn1Comando3AlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando3AlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando3AlHigh, "ComboBoxInAn1Comando3AlHigh");
            this.ComboBoxInAn1Comando3AlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando3AlHigh.FormattingEnabled = true;
            this.ComboBoxInAn1Comando3AlHigh.Name = "ComboBoxInAn1Comando3AlHigh";
            this.ComboBoxInAn1Comando3AlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlHigh_SelectedIndexChanged);
            resources.ApplyResources(this.label672, "label672");
            this.label672.ForeColor = System.Drawing.Color.White;
            this.label672.Name = "label672";
            this.numericUpDownInAn1ComandoTimerAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimerAlHigh, "numericUpDownInAn1ComandoTimerAlHigh");
            this.numericUpDownInAn1ComandoTimerAlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimerAlHigh.Name = "numericUpDownInAn1ComandoTimerAlHigh";
            this.numericUpDownInAn1ComandoTimerAlHigh.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            this.ComboBoxInAn1ComandoAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1ComandoAlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1ComandoAlHigh, "ComboBoxInAn1ComandoAlHigh");
            this.ComboBoxInAn1ComandoAlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1ComandoAlHigh.FormattingEnabled = true;
            this.ComboBoxInAn1ComandoAlHigh.Name = "ComboBoxInAn1ComandoAlHigh";
            this.ComboBoxInAn1ComandoAlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1ComandoAlHigh_SelectedIndexChanged);
            resources.ApplyResources(this.label220, "label220");
            this.label220.ForeColor = System.Drawing.Color.White;
            this.label220.Name = "label220";
            resources.ApplyResources(this.label172, "label172");
            this.label172.ForeColor = System.Drawing.Color.White;
            this.label172.Name = "label172";
            this.NumericUpDownInAn1RiarmoAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1RiarmoAlHigh, "NumericUpDownInAn1RiarmoAlHigh");
            this.NumericUpDownInAn1RiarmoAlHigh.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1RiarmoAlHigh.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn1RiarmoAlHigh.Name = "NumericUpDownInAn1RiarmoAlHigh";
            resources.ApplyResources(this.label142, "label142");
            this.label142.ForeColor = System.Drawing.Color.White;
            this.label142.Name = "label142";
            this.ButtonInAn1DestinatariAlHigh.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn1DestinatariAlHigh, "ButtonInAn1DestinatariAlHigh");
            this.ButtonInAn1DestinatariAlHigh.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn1DestinatariAlHigh.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn1DestinatariAlHigh.Name = "ButtonInAn1DestinatariAlHigh";
            this.ButtonInAn1DestinatariAlHigh.UseVisualStyleBackColor = false;
            this.ButtonInAn1DestinatariAlHigh.Click += new System.EventHandler(this.ButtonInAn1DestinatariAlHigh_Click);
            resources.ApplyResources(this.labelInAn1TecU3, "labelInAn1TecU3");
            this.labelInAn1TecU3.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU3.Name = "labelInAn1TecU3";
            resources.ApplyResources(this.label143, "label143");
            this.label143.ForeColor = System.Drawing.Color.White;
            this.label143.Name = "label143";
            resources.ApplyResources(this.CheckBoxInAn1InvioMailAlHigh, "CheckBoxInAn1InvioMailAlHigh");
            this.CheckBoxInAn1InvioMailAlHigh.Name = "CheckBoxInAn1InvioMailAlHigh";
            this.CheckBoxInAn1InvioMailAlHigh.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.label151, "label151");
            this.label151.ForeColor = System.Drawing.Color.White;
            this.label151.Name = "label151";
            resources.ApplyResources(this.label152, "label152");
            this.label152.ForeColor = System.Drawing.Color.White;
            this.label152.Name = "label152";
            resources.ApplyResources(this.label153, "label153");
            this.label153.ForeColor = System.Drawing.Color.White;
            this.label153.Name = "label153";
            resources.ApplyResources(this.CheckBoxComandoInAn1AlHigh, "CheckBoxComandoInAn1AlHigh");
            this.CheckBoxComandoInAn1AlHigh.Name = "CheckBoxComandoInAn1AlHigh";
            this.CheckBoxComandoInAn1AlHigh.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn1AlHigh.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn1AlHigh_CheckedChanged);
            resources.ApplyResources(this.CheckBoxInAn1InvioSmsAlHigh, "CheckBoxInAn1InvioSmsAlHigh");
            this.CheckBoxInAn1InvioSmsAlHigh.Name = "CheckBoxInAn1InvioSmsAlHigh";
            this.CheckBoxInAn1InvioSmsAlHigh.UseVisualStyleBackColor = true;
            resources.ApplyResources(this.TextBoxInAn1TestoAlHigh, "TextBoxInAn1TestoAlHigh");
            this.TextBoxInAn1TestoAlHigh.Name = "TextBoxInAn1TestoAlHigh";
            this.NumericUpDownInAn1SogliaAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1SogliaAlHigh, "NumericUpDownInAn1SogliaAlHigh");
            this.NumericUpDownInAn1SogliaAlHigh.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1SogliaAlHigh.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1SogliaAlHigh.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1SogliaAlHigh.Name = "NumericUpDownInAn1SogliaAlHigh";
            resources.ApplyResources(this.label155, "label155");
            this.label155.ForeColor = System.Drawing.Color.White;
            this.label155.Name = "label155";
            resources.ApplyResources(this.label156, "label156");
            this.label156.ForeColor = System.Drawing.Color.White;
            this.label156.Name = "label156";
            this.ComboBoxInAn1EnableAlHigh.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1EnableAlHigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1EnableAlHigh, "ComboBoxInAn1EnableAlHigh");
            this.ComboBoxInAn1EnableAlHigh.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1EnableAlHigh.FormattingEnabled = true;
        }
    }
}
