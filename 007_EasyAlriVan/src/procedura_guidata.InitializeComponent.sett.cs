/*
 * Lays out WinForms tab pages, wiring handlers and resource-stored text and layout.
 */
namespace Easy_AlriVan
{
    public partial class procedura_guidata
    {
        /// <summary>
        /// Numeric ranges are 0 to 65535, or -32767 to 32767 where Minimum's sign bit is set.
        /// </summary>
        private void InitializeComponentPart6()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            // ComboBoxInAn1EnableAlHigh
            this.ComboBoxInAn1EnableAlHigh.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn1EnableAlHigh.Items"),
            resources.GetString("ComboBoxInAn1EnableAlHigh.Items1")});
            this.ComboBoxInAn1EnableAlHigh.Name = "ComboBoxInAn1EnableAlHigh";
            this.ComboBoxInAn1EnableAlHigh.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1EnableAlHigh_SelectedIndexChanged);
            // tabPage19
            this.tabPage19.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage19.Controls.Add(this.GroupBoxAlAnIn1AlLow);
            this.tabPage19.Controls.Add(this.label171);
            this.tabPage19.Controls.Add(this.ComboBoxInAn1EnableAlLow);
            resources.ApplyResources(this.tabPage19, "tabPage19");
            this.tabPage19.Name = "tabPage19";
            // GroupBoxAlAnIn1AlLow
            this.GroupBoxAlAnIn1AlLow.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.groupBoxInAn1AzioniAlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label165);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label158);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.NumericUpDownInAn1RiarmoAlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label163);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.labelInAn1TecU6);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.ButtonInAn1DestinatariAlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label159);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.CheckBoxInAn1InvioMailAlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label167);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label168);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.CheckBoxComandoInAn1AlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.CheckBoxInAn1InvioSmsAlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label169);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.TextBoxInAn1TestoAlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.NumericUpDownInAn1SogliaAlLow);
            this.GroupBoxAlAnIn1AlLow.Controls.Add(this.label170);
            this.GroupBoxAlAnIn1AlLow.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn1AlLow, "GroupBoxAlAnIn1AlLow");
            this.GroupBoxAlAnIn1AlLow.Name = "GroupBoxAlAnIn1AlLow";
            this.GroupBoxAlAnIn1AlLow.TabStop = false;
            // groupBoxInAn1AzioniAlLow
            this.groupBoxInAn1AzioniAlLow.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.label145);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.ComboBoxInAn1Comando2AlLow);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.numericUpDownInAn1ComandoTimer2AlLow);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.label146);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.label673);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.label674);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.label675);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.label676);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.numericUpDownInAn1ComandoTimer3AlLow);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.ComboBoxInAn1Comando3AlLow);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.label677);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.numericUpDownInAn1ComandoTimerAlLow);
            this.groupBoxInAn1AzioniAlLow.Controls.Add(this.ComboBoxInAn1ComandoAlLow);
            resources.ApplyResources(this.groupBoxInAn1AzioniAlLow, "groupBoxInAn1AzioniAlLow");
            this.groupBoxInAn1AzioniAlLow.ForeColor = System.Drawing.Color.White;
            this.groupBoxInAn1AzioniAlLow.Name = "groupBoxInAn1AzioniAlLow";
            this.groupBoxInAn1AzioniAlLow.TabStop = false;
            // label145
            resources.ApplyResources(this.label145, "label145");
            this.label145.ForeColor = System.Drawing.Color.White;
            this.label145.Name = "label145";
            // ComboBoxInAn1Comando2AlLow
            this.ComboBoxInAn1Comando2AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando2AlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando2AlLow, "ComboBoxInAn1Comando2AlLow");
            this.ComboBoxInAn1Comando2AlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando2AlLow.FormattingEnabled = true;
            this.ComboBoxInAn1Comando2AlLow.Name = "ComboBoxInAn1Comando2AlLow";
            this.ComboBoxInAn1Comando2AlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando2AlLow_SelectedIndexChanged);
            this.ComboBoxInAn1Comando2AlLow.BackColorChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlLow_BackColorChanged);
            // numericUpDownInAn1ComandoTimer2AlLow
            this.numericUpDownInAn1ComandoTimer2AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer2AlLow, "numericUpDownInAn1ComandoTimer2AlLow");
            this.numericUpDownInAn1ComandoTimer2AlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer2AlLow.Name = "numericUpDownInAn1ComandoTimer2AlLow";
            this.numericUpDownInAn1ComandoTimer2AlLow.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // label146
            resources.ApplyResources(this.label146, "label146");
            this.label146.ForeColor = System.Drawing.Color.White;
            this.label146.Name = "label146";
            // label673
            resources.ApplyResources(this.label673, "label673");
            this.label673.ForeColor = System.Drawing.Color.White;
            this.label673.Name = "label673";
            // label674
            resources.ApplyResources(this.label674, "label674");
            this.label674.ForeColor = System.Drawing.Color.White;
            this.label674.Name = "label674";
            // label675
            resources.ApplyResources(this.label675, "label675");
            this.label675.ForeColor = System.Drawing.Color.White;
            this.label675.Name = "label675";
            // label676
            resources.ApplyResources(this.label676, "label676");
            this.label676.ForeColor = System.Drawing.Color.White;
            this.label676.Name = "label676";
            // numericUpDownInAn1ComandoTimer3AlLow
            this.numericUpDownInAn1ComandoTimer3AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer3AlLow, "numericUpDownInAn1ComandoTimer3AlLow");
            this.numericUpDownInAn1ComandoTimer3AlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer3AlLow.Name = "numericUpDownInAn1ComandoTimer3AlLow";
            // ComboBoxInAn1Comando3AlLow
            this.ComboBoxInAn1Comando3AlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando3AlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando3AlLow, "ComboBoxInAn1Comando3AlLow");
            this.ComboBoxInAn1Comando3AlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando3AlLow.FormattingEnabled = true;
            this.ComboBoxInAn1Comando3AlLow.Name = "ComboBoxInAn1Comando3AlLow";
            this.ComboBoxInAn1Comando3AlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlLow_BackColorChanged);
            this.ComboBoxInAn1Comando3AlLow.BackColorChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlLow_BackColorChanged);
            // label677
            resources.ApplyResources(this.label677, "label677");
            this.label677.ForeColor = System.Drawing.Color.White;
            this.label677.Name = "label677";
            // numericUpDownInAn1ComandoTimerAlLow
            this.numericUpDownInAn1ComandoTimerAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimerAlLow, "numericUpDownInAn1ComandoTimerAlLow");
            this.numericUpDownInAn1ComandoTimerAlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimerAlLow.Name = "numericUpDownInAn1ComandoTimerAlLow";
            this.numericUpDownInAn1ComandoTimerAlLow.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // ComboBoxInAn1ComandoAlLow
            this.ComboBoxInAn1ComandoAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1ComandoAlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1ComandoAlLow, "ComboBoxInAn1ComandoAlLow");
            this.ComboBoxInAn1ComandoAlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1ComandoAlLow.FormattingEnabled = true;
            this.ComboBoxInAn1ComandoAlLow.Name = "ComboBoxInAn1ComandoAlLow";
            this.ComboBoxInAn1ComandoAlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1ComandoAlLow_SelectedIndexChanged);
            this.ComboBoxInAn1ComandoAlLow.BackColorChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlLow_BackColorChanged);
            // label165
            resources.ApplyResources(this.label165, "label165");
            this.label165.ForeColor = System.Drawing.Color.White;
            this.label165.Name = "label165";
            // label158
            resources.ApplyResources(this.label158, "label158");
            this.label158.ForeColor = System.Drawing.Color.White;
            this.label158.Name = "label158";
            // NumericUpDownInAn1RiarmoAlLow
            this.NumericUpDownInAn1RiarmoAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1RiarmoAlLow, "NumericUpDownInAn1RiarmoAlLow");
            this.NumericUpDownInAn1RiarmoAlLow.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1RiarmoAlLow.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn1RiarmoAlLow.Name = "NumericUpDownInAn1RiarmoAlLow";
            // label163
            resources.ApplyResources(this.label163, "label163");
            this.label163.ForeColor = System.Drawing.Color.White;
            this.label163.Name = "label163";
            // labelInAn1TecU6
            resources.ApplyResources(this.labelInAn1TecU6, "labelInAn1TecU6");
            this.labelInAn1TecU6.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU6.Name = "labelInAn1TecU6";
            // ButtonInAn1DestinatariAlLow
            this.ButtonInAn1DestinatariAlLow.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn1DestinatariAlLow, "ButtonInAn1DestinatariAlLow");
            this.ButtonInAn1DestinatariAlLow.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn1DestinatariAlLow.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn1DestinatariAlLow.Name = "ButtonInAn1DestinatariAlLow";
            this.ButtonInAn1DestinatariAlLow.UseVisualStyleBackColor = false;
            this.ButtonInAn1DestinatariAlLow.Click += new System.EventHandler(this.ButtonInAn1DestinatariAlLow_Click);
            // label159
            resources.ApplyResources(this.label159, "label159");
            this.label159.ForeColor = System.Drawing.Color.White;
            this.label159.Name = "label159";
            // CheckBoxInAn1InvioMailAlLow
            resources.ApplyResources(this.CheckBoxInAn1InvioMailAlLow, "CheckBoxInAn1InvioMailAlLow");
            this.CheckBoxInAn1InvioMailAlLow.Name = "CheckBoxInAn1InvioMailAlLow";
            this.CheckBoxInAn1InvioMailAlLow.UseVisualStyleBackColor = true;
            // label167
            resources.ApplyResources(this.label167, "label167");
            this.label167.ForeColor = System.Drawing.Color.White;
            this.label167.Name = "label167";
            // label168
            resources.ApplyResources(this.label168, "label168");
            this.label168.ForeColor = System.Drawing.Color.White;
            this.label168.Name = "label168";
            // CheckBoxComandoInAn1AlLow
            resources.ApplyResources(this.CheckBoxComandoInAn1AlLow, "CheckBoxComandoInAn1AlLow");
            this.CheckBoxComandoInAn1AlLow.Name = "CheckBoxComandoInAn1AlLow";
            this.CheckBoxComandoInAn1AlLow.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn1AlLow.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn1AlLow_CheckedChanged);
            this.CheckBoxComandoInAn1AlLow.BackColorChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlLow_BackColorChanged);
            // CheckBoxInAn1InvioSmsAlLow
            resources.ApplyResources(this.CheckBoxInAn1InvioSmsAlLow, "CheckBoxInAn1InvioSmsAlLow");
            this.CheckBoxInAn1InvioSmsAlLow.Name = "CheckBoxInAn1InvioSmsAlLow";
            this.CheckBoxInAn1InvioSmsAlLow.UseVisualStyleBackColor = true;
            // label169
            resources.ApplyResources(this.label169, "label169");
            this.label169.ForeColor = System.Drawing.Color.White;
            this.label169.Name = "label169";
            // TextBoxInAn1TestoAlLow
            resources.ApplyResources(this.TextBoxInAn1TestoAlLow, "TextBoxInAn1TestoAlLow");
            this.TextBoxInAn1TestoAlLow.Name = "TextBoxInAn1TestoAlLow";
            // NumericUpDownInAn1SogliaAlLow
            this.NumericUpDownInAn1SogliaAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1SogliaAlLow, "NumericUpDownInAn1SogliaAlLow");
            this.NumericUpDownInAn1SogliaAlLow.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1SogliaAlLow.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1SogliaAlLow.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1SogliaAlLow.Name = "NumericUpDownInAn1SogliaAlLow";
            // label170
            resources.ApplyResources(this.label170, "label170");
            this.label170.ForeColor = System.Drawing.Color.White;
            this.label170.Name = "label170";
            // label171
            resources.ApplyResources(this.label171, "label171");
            this.label171.ForeColor = System.Drawing.Color.White;
            this.label171.Name = "label171";
            // ComboBoxInAn1EnableAlLow
            this.ComboBoxInAn1EnableAlLow.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1EnableAlLow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1EnableAlLow, "ComboBoxInAn1EnableAlLow");
            this.ComboBoxInAn1EnableAlLow.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1EnableAlLow.FormattingEnabled = true;
            this.ComboBoxInAn1EnableAlLow.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn1EnableAlLow.Items"),
            resources.GetString("ComboBoxInAn1EnableAlLow.Items1")});
            this.ComboBoxInAn1EnableAlLow.Name = "ComboBoxInAn1EnableAlLow";
            this.ComboBoxInAn1EnableAlLow.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1EnableAlLow_SelectedIndexChanged);
            // tabPage20
            this.tabPage20.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage20.Controls.Add(this.GroupBoxAlAnIn1AlMax);
            this.tabPage20.Controls.Add(this.label185);
            this.tabPage20.Controls.Add(this.ComboBoxInAn1EnableAlMax);
            resources.ApplyResources(this.tabPage20, "tabPage20");
            this.tabPage20.Name = "tabPage20";
            // GroupBoxAlAnIn1AlMax
            this.GroupBoxAlAnIn1AlMax.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.groupBoxInAn1AzioniAlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label827);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label173);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.NumericUpDownInAn1RiarmoAlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label177);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.labelInAn1TecU7);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.ButtonInAn1DestinatariAlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label174);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.CheckBoxInAn1InvioMailAlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label181);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label182);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.CheckBoxComandoInAn1AlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.CheckBoxInAn1InvioSmsAlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label183);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.TextBoxInAn1TestoAlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.NumericUpDownInAn1SogliaAlMax);
            this.GroupBoxAlAnIn1AlMax.Controls.Add(this.label184);
            this.GroupBoxAlAnIn1AlMax.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn1AlMax, "GroupBoxAlAnIn1AlMax");
            this.GroupBoxAlAnIn1AlMax.Name = "GroupBoxAlAnIn1AlMax";
            this.GroupBoxAlAnIn1AlMax.TabStop = false;
            // groupBoxInAn1AzioniAlMax
            this.groupBoxInAn1AzioniAlMax.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.label161);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.ComboBoxInAn1Comando2AlMax);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.numericUpDownInAn1ComandoTimer2AlMax);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.label162);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.label175);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.label176);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.label180);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.label189);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.numericUpDownInAn1ComandoTimer3AlMax);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.ComboBoxInAn1Comando3AlMax);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.label190);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.numericUpDownInAn1ComandoTimerAlMax);
            this.groupBoxInAn1AzioniAlMax.Controls.Add(this.ComboBoxInAn1ComandoAlMax);
            resources.ApplyResources(this.groupBoxInAn1AzioniAlMax, "groupBoxInAn1AzioniAlMax");
            this.groupBoxInAn1AzioniAlMax.ForeColor = System.Drawing.Color.White;
            this.groupBoxInAn1AzioniAlMax.Name = "groupBoxInAn1AzioniAlMax";
            this.groupBoxInAn1AzioniAlMax.TabStop = false;
            // label161
            resources.ApplyResources(this.label161, "label161");
            this.label161.ForeColor = System.Drawing.Color.White;
            this.label161.Name = "label161";
            // ComboBoxInAn1Comando2AlMax
            this.ComboBoxInAn1Comando2AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando2AlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando2AlMax, "ComboBoxInAn1Comando2AlMax");
            this.ComboBoxInAn1Comando2AlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando2AlMax.FormattingEnabled = true;
            this.ComboBoxInAn1Comando2AlMax.Name = "ComboBoxInAn1Comando2AlMax";
            this.ComboBoxInAn1Comando2AlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando2AlMax_SelectedIndexChanged);
            // numericUpDownInAn1ComandoTimer2AlMax
            this.numericUpDownInAn1ComandoTimer2AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer2AlMax, "numericUpDownInAn1ComandoTimer2AlMax");
            this.numericUpDownInAn1ComandoTimer2AlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer2AlMax.Name = "numericUpDownInAn1ComandoTimer2AlMax";
            // label162
            resources.ApplyResources(this.label162, "label162");
            this.label162.ForeColor = System.Drawing.Color.White;
            this.label162.Name = "label162";
            // label175
            resources.ApplyResources(this.label175, "label175");
            this.label175.ForeColor = System.Drawing.Color.White;
            this.label175.Name = "label175";
            // label176
            resources.ApplyResources(this.label176, "label176");
            this.label176.ForeColor = System.Drawing.Color.White;
            this.label176.Name = "label176";
            // label180
            resources.ApplyResources(this.label180, "label180");
            this.label180.ForeColor = System.Drawing.Color.White;
            this.label180.Name = "label180";
            // label189
            resources.ApplyResources(this.label189, "label189");
            this.label189.ForeColor = System.Drawing.Color.White;
            this.label189.Name = "label189";
            // numericUpDownInAn1ComandoTimer3AlMax
            this.numericUpDownInAn1ComandoTimer3AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer3AlMax, "numericUpDownInAn1ComandoTimer3AlMax");
            this.numericUpDownInAn1ComandoTimer3AlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer3AlMax.Name = "numericUpDownInAn1ComandoTimer3AlMax";
            // ComboBoxInAn1Comando3AlMax
            this.ComboBoxInAn1Comando3AlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando3AlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando3AlMax, "ComboBoxInAn1Comando3AlMax");
            this.ComboBoxInAn1Comando3AlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando3AlMax.FormattingEnabled = true;
            this.ComboBoxInAn1Comando3AlMax.Name = "ComboBoxInAn1Comando3AlMax";
            this.ComboBoxInAn1Comando3AlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlMax_SelectedIndexChanged);
            // label190
            resources.ApplyResources(this.label190, "label190");
            this.label190.ForeColor = System.Drawing.Color.White;
            this.label190.Name = "label190";
            // numericUpDownInAn1ComandoTimerAlMax
            this.numericUpDownInAn1ComandoTimerAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimerAlMax, "numericUpDownInAn1ComandoTimerAlMax");
            this.numericUpDownInAn1ComandoTimerAlMax.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimerAlMax.Name = "numericUpDownInAn1ComandoTimerAlMax";
            // ComboBoxInAn1ComandoAlMax
            this.ComboBoxInAn1ComandoAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1ComandoAlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1ComandoAlMax, "ComboBoxInAn1ComandoAlMax");
            this.ComboBoxInAn1ComandoAlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1ComandoAlMax.FormattingEnabled = true;
            this.ComboBoxInAn1ComandoAlMax.Name = "ComboBoxInAn1ComandoAlMax";
            this.ComboBoxInAn1ComandoAlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1ComandoAlMax_SelectedIndexChanged);
            // label827
            resources.ApplyResources(this.label827, "label827");
            this.label827.ForeColor = System.Drawing.Color.White;
            this.label827.Name = "label827";
            // label173
            resources.ApplyResources(this.label173, "label173");
            this.label173.ForeColor = System.Drawing.Color.White;
            this.label173.Name = "label173";
            // NumericUpDownInAn1RiarmoAlMax
            this.NumericUpDownInAn1RiarmoAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1RiarmoAlMax, "NumericUpDownInAn1RiarmoAlMax");
            this.NumericUpDownInAn1RiarmoAlMax.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1RiarmoAlMax.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1RiarmoAlMax.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1RiarmoAlMax.Name = "NumericUpDownInAn1RiarmoAlMax";
            // label177
            resources.ApplyResources(this.label177, "label177");
            this.label177.ForeColor = System.Drawing.Color.White;
            this.label177.Name = "label177";
            // labelInAn1TecU7
            resources.ApplyResources(this.labelInAn1TecU7, "labelInAn1TecU7");
            this.labelInAn1TecU7.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU7.Name = "labelInAn1TecU7";
            // ButtonInAn1DestinatariAlMax
            this.ButtonInAn1DestinatariAlMax.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn1DestinatariAlMax, "ButtonInAn1DestinatariAlMax");
            this.ButtonInAn1DestinatariAlMax.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn1DestinatariAlMax.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn1DestinatariAlMax.Name = "ButtonInAn1DestinatariAlMax";
            this.ButtonInAn1DestinatariAlMax.UseVisualStyleBackColor = false;
            this.ButtonInAn1DestinatariAlMax.Click += new System.EventHandler(this.ButtonInAn1DestinatariAlMax_Click);
            // label174
            resources.ApplyResources(this.label174, "label174");
            this.label174.ForeColor = System.Drawing.Color.White;
            this.label174.Name = "label174";
            // CheckBoxInAn1InvioMailAlMax
            resources.ApplyResources(this.CheckBoxInAn1InvioMailAlMax, "CheckBoxInAn1InvioMailAlMax");
            this.CheckBoxInAn1InvioMailAlMax.Name = "CheckBoxInAn1InvioMailAlMax";
            this.CheckBoxInAn1InvioMailAlMax.UseVisualStyleBackColor = true;
            // label181
            resources.ApplyResources(this.label181, "label181");
            this.label181.ForeColor = System.Drawing.Color.White;
            this.label181.Name = "label181";
            // label182
            resources.ApplyResources(this.label182, "label182");
            this.label182.ForeColor = System.Drawing.Color.White;
            this.label182.Name = "label182";
            // CheckBoxComandoInAn1AlMax
            resources.ApplyResources(this.CheckBoxComandoInAn1AlMax, "CheckBoxComandoInAn1AlMax");
            this.CheckBoxComandoInAn1AlMax.Name = "CheckBoxComandoInAn1AlMax";
            this.CheckBoxComandoInAn1AlMax.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn1AlMax.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn1AlMax_CheckedChanged);
            // CheckBoxInAn1InvioSmsAlMax
            resources.ApplyResources(this.CheckBoxInAn1InvioSmsAlMax, "CheckBoxInAn1InvioSmsAlMax");
            this.CheckBoxInAn1InvioSmsAlMax.Name = "CheckBoxInAn1InvioSmsAlMax";
            this.CheckBoxInAn1InvioSmsAlMax.UseVisualStyleBackColor = true;
            // label183
            resources.ApplyResources(this.label183, "label183");
            this.label183.ForeColor = System.Drawing.Color.White;
            this.label183.Name = "label183";
            // TextBoxInAn1TestoAlMax
            resources.ApplyResources(this.TextBoxInAn1TestoAlMax, "TextBoxInAn1TestoAlMax");
            this.TextBoxInAn1TestoAlMax.Name = "TextBoxInAn1TestoAlMax";
            // NumericUpDownInAn1SogliaAlMax
            this.NumericUpDownInAn1SogliaAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1SogliaAlMax, "NumericUpDownInAn1SogliaAlMax");
            this.NumericUpDownInAn1SogliaAlMax.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1SogliaAlMax.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1SogliaAlMax.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1SogliaAlMax.Name = "NumericUpDownInAn1SogliaAlMax";
            // label184
            resources.ApplyResources(this.label184, "label184");
            this.label184.ForeColor = System.Drawing.Color.White;
            this.label184.Name = "label184";
            // label185
            resources.ApplyResources(this.label185, "label185");
            this.label185.ForeColor = System.Drawing.Color.White;
            this.label185.Name = "label185";
            // ComboBoxInAn1EnableAlMax
            this.ComboBoxInAn1EnableAlMax.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1EnableAlMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1EnableAlMax, "ComboBoxInAn1EnableAlMax");
            this.ComboBoxInAn1EnableAlMax.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1EnableAlMax.FormattingEnabled = true;
            this.ComboBoxInAn1EnableAlMax.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn1EnableAlMax.Items"),
            resources.GetString("ComboBoxInAn1EnableAlMax.Items1")});
            this.ComboBoxInAn1EnableAlMax.Name = "ComboBoxInAn1EnableAlMax";
            this.ComboBoxInAn1EnableAlMax.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1EnableAlMax_SelectedIndexChanged);
            // tabPage21
            this.tabPage21.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage21.Controls.Add(this.GroupBoxAlAnIn1AlMin);
            this.tabPage21.Controls.Add(this.label198);
            this.tabPage21.Controls.Add(this.ComboBoxInAn1EnableAlMin);
            resources.ApplyResources(this.tabPage21, "tabPage21");
            this.tabPage21.Name = "tabPage21";
            // GroupBoxAlAnIn1AlMin
            this.GroupBoxAlAnIn1AlMin.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.groupBoxInAn1AzioniAlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label193);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label187);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.NumericUpDownInAn1RiarmoAlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label191);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.labelInAn1TecU8);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.ButtonInAn1DestinatariAlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label188);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.CheckBoxInAn1InvioMailAlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label194);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label195);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.CheckBoxComandoInAn1AlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.CheckBoxInAn1InvioSmsAlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label196);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.TextBoxInAn1TestoAlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.NumericUpDownInAn1SogliaAlMin);
            this.GroupBoxAlAnIn1AlMin.Controls.Add(this.label197);
            this.GroupBoxAlAnIn1AlMin.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.GroupBoxAlAnIn1AlMin, "GroupBoxAlAnIn1AlMin");
            this.GroupBoxAlAnIn1AlMin.Name = "GroupBoxAlAnIn1AlMin";
            this.GroupBoxAlAnIn1AlMin.TabStop = false;
            // groupBoxInAn1AzioniAlMin
            this.groupBoxInAn1AzioniAlMin.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.label678);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.ComboBoxInAn1Comando2AlMin);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.numericUpDownInAn1ComandoTimer2AlMin);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.label679);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.label680);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.label681);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.label682);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.label683);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.numericUpDownInAn1ComandoTimer3AlMin);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.ComboBoxInAn1Comando3AlMin);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.label684);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.numericUpDownInAn1ComandoTimerAlMin);
            this.groupBoxInAn1AzioniAlMin.Controls.Add(this.ComboBoxInAn1ComandoAlMin);
            this.groupBoxInAn1AzioniAlMin.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxInAn1AzioniAlMin, "groupBoxInAn1AzioniAlMin");
            this.groupBoxInAn1AzioniAlMin.Name = "groupBoxInAn1AzioniAlMin";
            this.groupBoxInAn1AzioniAlMin.TabStop = false;
            // label678
            resources.ApplyResources(this.label678, "label678");
            this.label678.ForeColor = System.Drawing.Color.White;
            this.label678.Name = "label678";
            // ComboBoxInAn1Comando2AlMin
            this.ComboBoxInAn1Comando2AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando2AlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando2AlMin, "ComboBoxInAn1Comando2AlMin");
            this.ComboBoxInAn1Comando2AlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando2AlMin.FormattingEnabled = true;
            this.ComboBoxInAn1Comando2AlMin.Name = "ComboBoxInAn1Comando2AlMin";
            this.ComboBoxInAn1Comando2AlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando2AlMin_SelectedIndexChanged);
            // numericUpDownInAn1ComandoTimer2AlMin
            this.numericUpDownInAn1ComandoTimer2AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer2AlMin, "numericUpDownInAn1ComandoTimer2AlMin");
            this.numericUpDownInAn1ComandoTimer2AlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer2AlMin.Name = "numericUpDownInAn1ComandoTimer2AlMin";
            this.numericUpDownInAn1ComandoTimer2AlMin.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
            // label679
            resources.ApplyResources(this.label679, "label679");
            this.label679.ForeColor = System.Drawing.Color.White;
            this.label679.Name = "label679";
            // label680
            resources.ApplyResources(this.label680, "label680");
            this.label680.ForeColor = System.Drawing.Color.White;
            this.label680.Name = "label680";
            // label681
            resources.ApplyResources(this.label681, "label681");
            this.label681.ForeColor = System.Drawing.Color.White;
            this.label681.Name = "label681";
            // label682
            resources.ApplyResources(this.label682, "label682");
            this.label682.ForeColor = System.Drawing.Color.White;
            this.label682.Name = "label682";
            // label683
            resources.ApplyResources(this.label683, "label683");
            this.label683.ForeColor = System.Drawing.Color.White;
            this.label683.Name = "label683";
            // numericUpDownInAn1ComandoTimer3AlMin
            this.numericUpDownInAn1ComandoTimer3AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimer3AlMin, "numericUpDownInAn1ComandoTimer3AlMin");
            this.numericUpDownInAn1ComandoTimer3AlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimer3AlMin.Name = "numericUpDownInAn1ComandoTimer3AlMin";
            // ComboBoxInAn1Comando3AlMin
            this.ComboBoxInAn1Comando3AlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Comando3AlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Comando3AlMin, "ComboBoxInAn1Comando3AlMin");
            this.ComboBoxInAn1Comando3AlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Comando3AlMin.FormattingEnabled = true;
            this.ComboBoxInAn1Comando3AlMin.Name = "ComboBoxInAn1Comando3AlMin";
            this.ComboBoxInAn1Comando3AlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Comando3AlMin_SelectedIndexChanged);
            // label684
            resources.ApplyResources(this.label684, "label684");
            this.label684.ForeColor = System.Drawing.Color.White;
            this.label684.Name = "label684";
            // numericUpDownInAn1ComandoTimerAlMin
            this.numericUpDownInAn1ComandoTimerAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownInAn1ComandoTimerAlMin, "numericUpDownInAn1ComandoTimerAlMin");
            this.numericUpDownInAn1ComandoTimerAlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.numericUpDownInAn1ComandoTimerAlMin.Name = "numericUpDownInAn1ComandoTimerAlMin";
            this.numericUpDownInAn1ComandoTimerAlMin.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
            // ComboBoxInAn1ComandoAlMin
            this.ComboBoxInAn1ComandoAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1ComandoAlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1ComandoAlMin, "ComboBoxInAn1ComandoAlMin");
            this.ComboBoxInAn1ComandoAlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1ComandoAlMin.FormattingEnabled = true;
            this.ComboBoxInAn1ComandoAlMin.Name = "ComboBoxInAn1ComandoAlMin";
            this.ComboBoxInAn1ComandoAlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1ComandoAlMin_SelectedIndexChanged);
            // label193
            resources.ApplyResources(this.label193, "label193");
            this.label193.ForeColor = System.Drawing.Color.White;
            this.label193.Name = "label193";
            // label187
            resources.ApplyResources(this.label187, "label187");
            this.label187.ForeColor = System.Drawing.Color.White;
            this.label187.Name = "label187";
            // NumericUpDownInAn1RiarmoAlMin
            this.NumericUpDownInAn1RiarmoAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1RiarmoAlMin, "NumericUpDownInAn1RiarmoAlMin");
            this.NumericUpDownInAn1RiarmoAlMin.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1RiarmoAlMin.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
            this.NumericUpDownInAn1RiarmoAlMin.Name = "NumericUpDownInAn1RiarmoAlMin";
            // label191
            resources.ApplyResources(this.label191, "label191");
            this.label191.ForeColor = System.Drawing.Color.White;
            this.label191.Name = "label191";
            // labelInAn1TecU8
            resources.ApplyResources(this.labelInAn1TecU8, "labelInAn1TecU8");
            this.labelInAn1TecU8.ForeColor = System.Drawing.Color.White;
            this.labelInAn1TecU8.Name = "labelInAn1TecU8";
            // ButtonInAn1DestinatariAlMin
            this.ButtonInAn1DestinatariAlMin.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.ButtonInAn1DestinatariAlMin, "ButtonInAn1DestinatariAlMin");
            this.ButtonInAn1DestinatariAlMin.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonInAn1DestinatariAlMin.ForeColor = System.Drawing.Color.Black;
            this.ButtonInAn1DestinatariAlMin.Name = "ButtonInAn1DestinatariAlMin";
            this.ButtonInAn1DestinatariAlMin.UseVisualStyleBackColor = false;
            this.ButtonInAn1DestinatariAlMin.Click += new System.EventHandler(this.ButtonInAn1DestinatariAlMin_Click);
            // label188
            resources.ApplyResources(this.label188, "label188");
            this.label188.ForeColor = System.Drawing.Color.White;
            this.label188.Name = "label188";
            // CheckBoxInAn1InvioMailAlMin
            resources.ApplyResources(this.CheckBoxInAn1InvioMailAlMin, "CheckBoxInAn1InvioMailAlMin");
            this.CheckBoxInAn1InvioMailAlMin.Name = "CheckBoxInAn1InvioMailAlMin";
            this.CheckBoxInAn1InvioMailAlMin.UseVisualStyleBackColor = true;
            // label194
            resources.ApplyResources(this.label194, "label194");
            this.label194.ForeColor = System.Drawing.Color.White;
            this.label194.Name = "label194";
            // label195
            resources.ApplyResources(this.label195, "label195");
            this.label195.ForeColor = System.Drawing.Color.White;
            this.label195.Name = "label195";
            // CheckBoxComandoInAn1AlMin
            resources.ApplyResources(this.CheckBoxComandoInAn1AlMin, "CheckBoxComandoInAn1AlMin");
            this.CheckBoxComandoInAn1AlMin.Name = "CheckBoxComandoInAn1AlMin";
            this.CheckBoxComandoInAn1AlMin.UseVisualStyleBackColor = true;
            this.CheckBoxComandoInAn1AlMin.CheckedChanged += new System.EventHandler(this.CheckBoxComandoInAn1AlMin_CheckedChanged);
            // CheckBoxInAn1InvioSmsAlMin
            resources.ApplyResources(this.CheckBoxInAn1InvioSmsAlMin, "CheckBoxInAn1InvioSmsAlMin");
            this.CheckBoxInAn1InvioSmsAlMin.Name = "CheckBoxInAn1InvioSmsAlMin";
            this.CheckBoxInAn1InvioSmsAlMin.UseVisualStyleBackColor = true;
            // label196
            resources.ApplyResources(this.label196, "label196");
            this.label196.ForeColor = System.Drawing.Color.White;
            this.label196.Name = "label196";
            // TextBoxInAn1TestoAlMin
            resources.ApplyResources(this.TextBoxInAn1TestoAlMin, "TextBoxInAn1TestoAlMin");
            this.TextBoxInAn1TestoAlMin.Name = "TextBoxInAn1TestoAlMin";
            // NumericUpDownInAn1SogliaAlMin
            this.NumericUpDownInAn1SogliaAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.NumericUpDownInAn1SogliaAlMin, "NumericUpDownInAn1SogliaAlMin");
            this.NumericUpDownInAn1SogliaAlMin.ForeColor = System.Drawing.Color.Black;
            this.NumericUpDownInAn1SogliaAlMin.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumericUpDownInAn1SogliaAlMin.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumericUpDownInAn1SogliaAlMin.Name = "NumericUpDownInAn1SogliaAlMin";
            // label197
            resources.ApplyResources(this.label197, "label197");
            this.label197.ForeColor = System.Drawing.Color.White;
            this.label197.Name = "label197";
            // label198
            resources.ApplyResources(this.label198, "label198");
            this.label198.ForeColor = System.Drawing.Color.White;
            this.label198.Name = "label198";
            // ComboBoxInAn1EnableAlMin
            this.ComboBoxInAn1EnableAlMin.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1EnableAlMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1EnableAlMin, "ComboBoxInAn1EnableAlMin");
            this.ComboBoxInAn1EnableAlMin.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1EnableAlMin.FormattingEnabled = true;
            this.ComboBoxInAn1EnableAlMin.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn1EnableAlMin.Items"),
            resources.GetString("ComboBoxInAn1EnableAlMin.Items1")});
            this.ComboBoxInAn1EnableAlMin.Name = "ComboBoxInAn1EnableAlMin";
            this.ComboBoxInAn1EnableAlMin.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1EnableAlMin_SelectedIndexChanged);
            // tabPage55
            this.tabPage55.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage55.Controls.Add(this.checkBoxRientroInAn1Max);
            this.tabPage55.Controls.Add(this.checkBoxRientroInAn1Min);
            this.tabPage55.Controls.Add(this.groupBoxRientroInAn1High);
            this.tabPage55.Controls.Add(this.groupBoxRientroInAn1Low);
            this.tabPage55.Controls.Add(this.checkBoxRientroInAn1Low);
            this.tabPage55.Controls.Add(this.groupBoxRientroInAn1Max);
            this.tabPage55.Controls.Add(this.groupBoxRientroInAn1Min);
            this.tabPage55.Controls.Add(this.checkBoxRientroInAn1High);
            this.tabPage55.Controls.Add(this.label927);
            resources.ApplyResources(this.tabPage55, "tabPage55");
            this.tabPage55.Name = "tabPage55";
            // checkBoxRientroInAn1Max
            resources.ApplyResources(this.checkBoxRientroInAn1Max, "checkBoxRientroInAn1Max");
            this.checkBoxRientroInAn1Max.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn1Max.Name = "checkBoxRientroInAn1Max";
            this.checkBoxRientroInAn1Max.UseVisualStyleBackColor = true;
            this.checkBoxRientroInAn1Max.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn1Max_CheckedChanged);
            // checkBoxRientroInAn1Min
            resources.ApplyResources(this.checkBoxRientroInAn1Min, "checkBoxRientroInAn1Min");
            this.checkBoxRientroInAn1Min.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn1Min.Name = "checkBoxRientroInAn1Min";
            this.checkBoxRientroInAn1Min.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn1Min_CheckedChanged);
            // groupBoxRientroInAn1High
            this.groupBoxRientroInAn1High.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn1High.Controls.Add(this.label936);
            this.groupBoxRientroInAn1High.Controls.Add(this.textBoxRientroInAn1High);
            this.groupBoxRientroInAn1High.Controls.Add(this.label937);
            resources.ApplyResources(this.groupBoxRientroInAn1High, "groupBoxRientroInAn1High");
            this.groupBoxRientroInAn1High.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn1High.Name = "groupBoxRientroInAn1High";
            this.groupBoxRientroInAn1High.TabStop = false;
            // label936
            resources.ApplyResources(this.label936, "label936");
            this.label936.ForeColor = System.Drawing.Color.White;
            this.label936.Name = "label936";
            // textBoxRientroInAn1High
            resources.ApplyResources(this.textBoxRientroInAn1High, "textBoxRientroInAn1High");
            this.textBoxRientroInAn1High.Name = "textBoxRientroInAn1High";
            // label937
            resources.ApplyResources(this.label937, "label937");
            this.label937.ForeColor = System.Drawing.Color.White;
            this.label937.Name = "label937";
            // groupBoxRientroInAn1Low
            this.groupBoxRientroInAn1Low.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn1Low.Controls.Add(this.label931);
            this.groupBoxRientroInAn1Low.Controls.Add(this.textBoxRientroInAn1Low);
            this.groupBoxRientroInAn1Low.Controls.Add(this.label932);
            resources.ApplyResources(this.groupBoxRientroInAn1Low, "groupBoxRientroInAn1Low");
            this.groupBoxRientroInAn1Low.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn1Low.Name = "groupBoxRientroInAn1Low";
            this.groupBoxRientroInAn1Low.TabStop = false;
            // label931
            resources.ApplyResources(this.label931, "label931");
            this.label931.ForeColor = System.Drawing.Color.White;
            this.label931.Name = "label931";
            // textBoxRientroInAn1Low
            resources.ApplyResources(this.textBoxRientroInAn1Low, "textBoxRientroInAn1Low");
            this.textBoxRientroInAn1Low.Name = "textBoxRientroInAn1Low";
            // label932
            resources.ApplyResources(this.label932, "label932");
            this.label932.ForeColor = System.Drawing.Color.White;
            this.label932.Name = "label932";
            // checkBoxRientroInAn1Low
            resources.ApplyResources(this.checkBoxRientroInAn1Low, "checkBoxRientroInAn1Low");
            this.checkBoxRientroInAn1Low.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn1Low.Name = "checkBoxRientroInAn1Low";
            this.checkBoxRientroInAn1Low.UseVisualStyleBackColor = true;
            this.checkBoxRientroInAn1Low.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn1Low_CheckedChanged);
            // groupBoxRientroInAn1Max
            this.groupBoxRientroInAn1Max.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn1Max.Controls.Add(this.label928);
            this.groupBoxRientroInAn1Max.Controls.Add(this.textBoxRientroInAn1Max);
            this.groupBoxRientroInAn1Max.Controls.Add(this.label929);
            resources.ApplyResources(this.groupBoxRientroInAn1Max, "groupBoxRientroInAn1Max");
            this.groupBoxRientroInAn1Max.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn1Max.Name = "groupBoxRientroInAn1Max";
            this.groupBoxRientroInAn1Max.TabStop = false;
            // label928
            resources.ApplyResources(this.label928, "label928");
            this.label928.ForeColor = System.Drawing.Color.White;
            this.label928.Name = "label928";
            // textBoxRientroInAn1Max
            resources.ApplyResources(this.textBoxRientroInAn1Max, "textBoxRientroInAn1Max");
            this.textBoxRientroInAn1Max.Name = "textBoxRientroInAn1Max";
            // label929
            resources.ApplyResources(this.label929, "label929");
            this.label929.ForeColor = System.Drawing.Color.White;
            this.label929.Name = "label929";
            // groupBoxRientroInAn1Min
            this.groupBoxRientroInAn1Min.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxRientroInAn1Min.Controls.Add(this.label934);
            this.groupBoxRientroInAn1Min.Controls.Add(this.textBoxRientroInAn1Min);
            this.groupBoxRientroInAn1Min.Controls.Add(this.label935);
            resources.ApplyResources(this.groupBoxRientroInAn1Min, "groupBoxRientroInAn1Min");
            this.groupBoxRientroInAn1Min.ForeColor = System.Drawing.Color.White;
            this.groupBoxRientroInAn1Min.Name = "groupBoxRientroInAn1Min";
            this.groupBoxRientroInAn1Min.TabStop = false;
            // label934
            resources.ApplyResources(this.label934, "label934");
            this.label934.ForeColor = System.Drawing.Color.White;
            this.label934.Name = "label934";
            // textBoxRientroInAn1Min
            resources.ApplyResources(this.textBoxRientroInAn1Min, "textBoxRientroInAn1Min");
            this.textBoxRientroInAn1Min.Name = "textBoxRientroInAn1Min";
            // label935
            resources.ApplyResources(this.label935, "label935");
            this.label935.ForeColor = System.Drawing.Color.White;
            this.label935.Name = "label935";
            // checkBoxRientroInAn1High
            resources.ApplyResources(this.checkBoxRientroInAn1High, "checkBoxRientroInAn1High");
            this.checkBoxRientroInAn1High.ForeColor = System.Drawing.Color.White;
            this.checkBoxRientroInAn1High.Name = "checkBoxRientroInAn1High";
            this.checkBoxRientroInAn1High.UseVisualStyleBackColor = true;
            this.checkBoxRientroInAn1High.CheckedChanged += new System.EventHandler(this.checkBoxRientroInAn1High_CheckedChanged);
            // label927
            resources.ApplyResources(this.label927, "label927");
            this.label927.ForeColor = System.Drawing.Color.White;
            this.label927.Name = "label927";
            // checkBoxInAn1MediaMobile
            resources.ApplyResources(this.checkBoxInAn1MediaMobile, "checkBoxInAn1MediaMobile");
            this.checkBoxInAn1MediaMobile.Name = "checkBoxInAn1MediaMobile";
            this.checkBoxInAn1MediaMobile.UseVisualStyleBackColor = true;
            // label137
            resources.ApplyResources(this.label137, "label137");
            this.label137.ForeColor = System.Drawing.Color.White;
            this.label137.Name = "label137";
            // ComboBoxInAn1Tipo
            this.ComboBoxInAn1Tipo.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxInAn1Tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxInAn1Tipo, "ComboBoxInAn1Tipo");
            this.ComboBoxInAn1Tipo.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxInAn1Tipo.FormattingEnabled = true;
            this.ComboBoxInAn1Tipo.Items.AddRange(new object[] {
            resources.GetString("ComboBoxInAn1Tipo.Items"),
            resources.GetString("ComboBoxInAn1Tipo.Items1")});
            this.ComboBoxInAn1Tipo.Name = "ComboBoxInAn1Tipo";
            this.ComboBoxInAn1Tipo.SelectedIndexChanged += new System.EventHandler(this.ComboBoxInAn1Tipo_SelectedIndexChanged);
            // label199
            resources.ApplyResources(this.label199, "label199");
            this.label199.ForeColor = System.Drawing.Color.White;
            this.label199.Name = "label199";
            // label200
            resources.ApplyResources(this.label200, "label200");
            this.label200.ForeColor = System.Drawing.Color.White;
            this.label200.Name = "label200";
            // tabPage14
            this.tabPage14.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage14.Controls.Add(this.groupBoxTestCfg);
            this.tabPage14.Controls.Add(this.pBarTest);
            this.tabPage14.Controls.Add(this.label20);
            resources.ApplyResources(this.tabPage14, "tabPage14");
            this.tabPage14.Name = "tabPage14";
            // groupBoxTestCfg
            this.groupBoxTestCfg.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxTestCfg.Controls.Add(this.groupBox11);
            this.groupBoxTestCfg.Controls.Add(this.groupBox5);
            this.groupBoxTestCfg.Controls.Add(this.groupBox22);
            this.groupBoxTestCfg.Controls.Add(this.groupBox24);
            this.groupBoxTestCfg.Controls.Add(this.groupBox23);
            this.groupBoxTestCfg.Controls.Add(this.DratefenGroupBox49);
            this.groupBoxTestCfg.Controls.Add(this.DratefenGroupBox48);
            this.groupBoxTestCfg.Controls.Add(this.label26);
            this.groupBoxTestCfg.Controls.Add(this.groupBoxTemperaturaTest);
            this.groupBoxTestCfg.Controls.Add(this.buttonCleanLog);
            this.groupBoxTestCfg.Controls.Add(this.groupBox21);
            this.groupBoxTestCfg.Controls.Add(this.groupBox13);
            this.groupBoxTestCfg.Controls.Add(this.groupBox7);
            this.groupBoxTestCfg.Controls.Add(this.groupBox8);
            this.groupBoxTestCfg.Controls.Add(this.groupBox9);
            this.groupBoxTestCfg.Controls.Add(this.groupBox12);
            this.groupBoxTestCfg.Controls.Add(this.groupBox10);
            resources.ApplyResources(this.groupBoxTestCfg, "groupBoxTestCfg");
            this.groupBoxTestCfg.ForeColor = System.Drawing.Color.White;
            this.groupBoxTestCfg.Name = "groupBoxTestCfg";
            this.groupBoxTestCfg.TabStop = false;
            // groupBox11
            this.groupBox11.BackColor = System.Drawing.Color.Transparent;
            this.groupBox11.Controls.Add(this.textBoxPWTest);
            this.groupBox11.Controls.Add(this.buttonResetPassword);
            this.groupBox11.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox11, "groupBox11");
            this.groupBox11.Name = "groupBox11";
            this.groupBox11.TabStop = false;
            // textBoxPWTest
            resources.ApplyResources(this.textBoxPWTest, "textBoxPWTest");
            this.textBoxPWTest.Name = "textBoxPWTest";
            this.textBoxPWTest.ReadOnly = true;
            // buttonResetPassword
            this.buttonResetPassword.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.buttonResetPassword, "buttonResetPassword");
            this.buttonResetPassword.Cursor = System.Windows.Forms.Cursors.Hand;
            this.buttonResetPassword.ForeColor = System.Drawing.Color.Black;
            this.buttonResetPassword.Name = "buttonResetPassword";
            this.buttonResetPassword.UseVisualStyleBackColor = false;
            this.buttonResetPassword.Click += new System.EventHandler(this.buttonResetPassword_Click);
            // groupBox5
            this.groupBox5.BackColor = System.Drawing.Color.Transparent;
            this.groupBox5.Controls.Add(this.textBoxIMEI);
            this.groupBox5.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox5, "groupBox5");
            this.groupBox5.Name = "groupBox5";
            this.groupBox5.TabStop = false;
            // textBoxIMEI
            resources.ApplyResources(this.textBoxIMEI, "textBoxIMEI");
            this.textBoxIMEI.Name = "textBoxIMEI";
            this.textBoxIMEI.ReadOnly = true;
            // groupBox22
            this.groupBox22.BackColor = System.Drawing.Color.Transparent;
            this.groupBox22.Controls.Add(this.label647);
            this.groupBox22.Controls.Add(this.label648);
            this.groupBox22.Controls.Add(this.label649);
            this.groupBox22.Controls.Add(this.label650);
            this.groupBox22.Controls.Add(this.PictureBoxLedRing);
            this.groupBox22.Controls.Add(this.PictureBoxLedCredit);
            this.groupBox22.Controls.Add(this.PictureBoxLedRegistrazione);
            this.groupBox22.Controls.Add(this.PictureBoxLedSMS);
            resources.ApplyResources(this.groupBox22, "groupBox22");
            this.groupBox22.ForeColor = System.Drawing.Color.White;
            this.groupBox22.Name = "groupBox22";
            this.groupBox22.TabStop = false;
            // label647
            resources.ApplyResources(this.label647, "label647");
            this.label647.ForeColor = System.Drawing.Color.White;
            this.label647.Name = "label647";
            // label648
            resources.ApplyResources(this.label648, "label648");
            this.label648.ForeColor = System.Drawing.Color.White;
            this.label648.Name = "label648";
            // label649
            resources.ApplyResources(this.label649, "label649");
            this.label649.ForeColor = System.Drawing.Color.White;
            this.label649.Name = "label649";
            // label650
            resources.ApplyResources(this.label650, "label650");
            this.label650.ForeColor = System.Drawing.Color.White;
            this.label650.Name = "label650";
            // PictureBoxLedRing
            resources.ApplyResources(this.PictureBoxLedRing, "PictureBoxLedRing");
            this.PictureBoxLedRing.Name = "PictureBoxLedRing";
            this.PictureBoxLedRing.TabStop = false;
            // PictureBoxLedCredit
            resources.ApplyResources(this.PictureBoxLedCredit, "PictureBoxLedCredit");
            this.PictureBoxLedCredit.Name = "PictureBoxLedCredit";
            this.PictureBoxLedCredit.TabStop = false;
            // PictureBoxLedRegistrazione
            resources.ApplyResources(this.PictureBoxLedRegistrazione, "PictureBoxLedRegistrazione");
            this.PictureBoxLedRegistrazione.Name = "PictureBoxLedRegistrazione";
            this.PictureBoxLedRegistrazione.TabStop = false;
            // PictureBoxLedSMS
            resources.ApplyResources(this.PictureBoxLedSMS, "PictureBoxLedSMS");
            this.PictureBoxLedSMS.Name = "PictureBoxLedSMS";
            this.PictureBoxLedSMS.TabStop = false;
            // groupBox24
            this.groupBox24.BackColor = System.Drawing.Color.Transparent;
            this.groupBox24.Controls.Add(this.labelAnIn2Misura);
            this.groupBox24.Controls.Add(this.label663);
            this.groupBox24.Controls.Add(this.label664);
            this.groupBox24.Controls.Add(this.NumBoxAnIn2Tecnica);
            this.groupBox24.Controls.Add(this.NumBoxAnIn2);
            this.groupBox24.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox24, "groupBox24");
            this.groupBox24.Name = "groupBox24";
            this.groupBox24.TabStop = false;
            // labelAnIn2Misura
            resources.ApplyResources(this.labelAnIn2Misura, "labelAnIn2Misura");
            this.labelAnIn2Misura.ForeColor = System.Drawing.Color.White;
            this.labelAnIn2Misura.Name = "labelAnIn2Misura";
            // label663
            resources.ApplyResources(this.label663, "label663");
            this.label663.ForeColor = System.Drawing.Color.White;
            this.label663.Name = "label663";
            // label664
            resources.ApplyResources(this.label664, "label664");
            this.label664.ForeColor = System.Drawing.Color.White;
            this.label664.Name = "label664";
            // NumBoxAnIn2Tecnica
            this.NumBoxAnIn2Tecnica.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumBoxAnIn2Tecnica.DecimalPlaces = 3;
            resources.ApplyResources(this.NumBoxAnIn2Tecnica, "NumBoxAnIn2Tecnica");
            this.NumBoxAnIn2Tecnica.ForeColor = System.Drawing.Color.Black;
            this.NumBoxAnIn2Tecnica.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumBoxAnIn2Tecnica.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumBoxAnIn2Tecnica.Name = "NumBoxAnIn2Tecnica";
            this.NumBoxAnIn2Tecnica.ReadOnly = true;
            // NumBoxAnIn2
            this.NumBoxAnIn2.BackColor = System.Drawing.Color.LightSkyBlue;
            this.NumBoxAnIn2.DecimalPlaces = 3;
            resources.ApplyResources(this.NumBoxAnIn2, "NumBoxAnIn2");
            this.NumBoxAnIn2.ForeColor = System.Drawing.Color.Black;
            this.NumBoxAnIn2.Maximum = new decimal(new int[] {
            32767,
            0,
            0,
            0});
            this.NumBoxAnIn2.Minimum = new decimal(new int[] {
            32767,
            0,
            0,
            -2147483648});
            this.NumBoxAnIn2.Name = "NumBoxAnIn2";
            this.NumBoxAnIn2.ReadOnly = true;
            // groupBox23
            this.groupBox23.BackColor = System.Drawing.Color.Transparent;
            this.groupBox23.Controls.Add(this.NumBoxAnIn1);
            this.groupBox23.Controls.Add(this.NumBoxAnIn1Tecnica);
            this.groupBox23.Controls.Add(this.label22);
            this.groupBox23.Controls.Add(this.label25);
            this.groupBox23.Controls.Add(this.labelAnIn1Misura);
            this.groupBox23.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox23, "groupBox23");
        }
    }
}
