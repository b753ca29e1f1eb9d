using System;
using System.Windows.Forms;
namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        private void InitializeComponentPart19()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(procedura_guidata));
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle155 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle156 = new System.Windows.Forms.DataGridViewCellStyle();
            this.dataGridViewSimEstesa.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.dataGridViewTextBoxColumn5,
            this.dataGridViewTextBoxColumn7,
            this.Column2});
            this.dataGridViewSimEstesa.GridColor = System.Drawing.Color.Black;
            resources.ApplyResources(this.dataGridViewSimEstesa, "dataGridViewSimEstesa");
            this.dataGridViewSimEstesa.Name = "dataGridViewSimEstesa";
            this.dataGridViewSimEstesa.ReadOnly = true;
            this.dataGridViewSimEstesa.RowHeadersVisible = false;
            dataGridViewCellStyle155.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
            dataGridViewCellStyle155.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.dataGridViewSimEstesa.RowsDefaultCellStyle = dataGridViewCellStyle155;
            this.dataGridViewSimEstesa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            // 
            // dataGridViewTextBoxColumn5
            // 
            resources.ApplyResources(this.dataGridViewTextBoxColumn5, "dataGridViewTextBoxColumn5");
            this.dataGridViewTextBoxColumn5.Name = "dataGridViewTextBoxColumn5";
            this.dataGridViewTextBoxColumn5.ReadOnly = true;
            // 
            // dataGridViewTextBoxColumn7
            // 
            dataGridViewCellStyle156.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
            this.dataGridViewTextBoxColumn7.DefaultCellStyle = dataGridViewCellStyle156;
            resources.ApplyResources(this.dataGridViewTextBoxColumn7, "dataGridViewTextBoxColumn7");
            this.dataGridViewTextBoxColumn7.Name = "dataGridViewTextBoxColumn7";
            this.dataGridViewTextBoxColumn7.ReadOnly = true;
            this.dataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
            // 
            // Column2
            // 
            resources.ApplyResources(this.Column2, "Column2");
            this.Column2.Name = "Column2";
            this.Column2.ReadOnly = true;
            // 
            // GroupBoxRubricaEstesa
            // 
            this.GroupBoxRubricaEstesa.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxRubricaEstesa.Controls.Add(this.GroupBoxAggiungereRubrica);
            this.GroupBoxRubricaEstesa.Controls.Add(this.GroupBoxRubricaEstesaNumeri);
            this.GroupBoxRubricaEstesa.Controls.Add(this.label924);
            this.GroupBoxRubricaEstesa.Controls.Add(this.label922);
            this.GroupBoxRubricaEstesa.Controls.Add(this.label925);
            this.GroupBoxRubricaEstesa.Controls.Add(this.btnCancellaTuttaRubrica);
            this.GroupBoxRubricaEstesa.Controls.Add(this.ButtonEsportaRubrica);
            this.GroupBoxRubricaEstesa.Controls.Add(this.btnLeggiTuttaRubrica);
            resources.ApplyResources(this.GroupBoxRubricaEstesa, "GroupBoxRubricaEstesa");
            this.GroupBoxRubricaEstesa.ForeColor = System.Drawing.Color.White;
            this.GroupBoxRubricaEstesa.Name = "GroupBoxRubricaEstesa";
            this.GroupBoxRubricaEstesa.TabStop = false;
            // 
            // GroupBoxAggiungereRubrica
            // 
            this.GroupBoxAggiungereRubrica.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxAggiungereRubrica.Controls.Add(this.txtCodiceInternazionaleRubrica);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.label923);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.label916);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.label917);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.label914);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.txtNumeroAggiungereRubrica);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.ButtonImportaRubrica);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.label918);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.ComboBoxPaeseRubrica);
            this.GroupBoxAggiungereRubrica.Controls.Add(this.btnAggiungiRubrica);
            resources.ApplyResources(this.GroupBoxAggiungereRubrica, "GroupBoxAggiungereRubrica");
            this.GroupBoxAggiungereRubrica.ForeColor = System.Drawing.Color.White;
            this.GroupBoxAggiungereRubrica.Name = "GroupBoxAggiungereRubrica";
            this.GroupBoxAggiungereRubrica.TabStop = false;
            // 
            // txtCodiceInternazionaleRubrica
            // 
            this.txtCodiceInternazionaleRubrica.Cursor = System.Windows.Forms.Cursors.Arrow;
            resources.ApplyResources(this.txtCodiceInternazionaleRubrica, "txtCodiceInternazionaleRubrica");
            this.txtCodiceInternazionaleRubrica.Name = "txtCodiceInternazionaleRubrica";
            this.txtCodiceInternazionaleRubrica.ReadOnly = true;
            // 
            // label923
            // 
            resources.ApplyResources(this.label923, "label923");
            this.label923.ForeColor = System.Drawing.Color.White;
            this.label923.Name = "label923";
            // 
            // label916
            // 
            resources.ApplyResources(this.label916, "label916");
            this.label916.ForeColor = System.Drawing.Color.White;
            this.label916.Name = "label916";
            // 
            // label917
            // 
            resources.ApplyResources(this.label917, "label917");
            this.label917.ForeColor = System.Drawing.Color.White;
            this.label917.Name = "label917";
            // 
            // label914
            // 
            resources.ApplyResources(this.label914, "label914");
            this.label914.ForeColor = System.Drawing.Color.White;
            this.label914.Name = "label914";
            // 
            // txtNumeroAggiungereRubrica
            // 
            resources.ApplyResources(this.txtNumeroAggiungereRubrica, "txtNumeroAggiungereRubrica");
            this.txtNumeroAggiungereRubrica.Name = "txtNumeroAggiungereRubrica";
            // 
            // ButtonImportaRubrica
            // 
            this.ButtonImportaRubrica.BackColor = System.Drawing.Color.LightBlue;
            resources.ApplyResources(this.ButtonImportaRubrica, "ButtonImportaRubrica");
            this.ButtonImportaRubrica.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonImportaRubrica.ForeColor = System.Drawing.Color.Black;
            this.ButtonImportaRubrica.Image = global::Easy_AlriVan.Properties.Resources.ico_import;
            this.ButtonImportaRubrica.Name = "ButtonImportaRubrica";
            this.ButtonImportaRubrica.UseVisualStyleBackColor = false;
            this.ButtonImportaRubrica.Click += new System.EventHandler(this.ButtonImportaRubrica_Click);
            // 
            // label918
            // 
            resources.ApplyResources(this.label918, "label918");
            this.label918.ForeColor = System.Drawing.Color.White;
            this.label918.Name = "label918";
            // 
            // ComboBoxPaeseRubrica
            // 
            this.ComboBoxPaeseRubrica.BackColor = System.Drawing.Color.LightSkyBlue;
            this.ComboBoxPaeseRubrica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.ComboBoxPaeseRubrica, "ComboBoxPaeseRubrica");
            this.ComboBoxPaeseRubrica.ForeColor = System.Drawing.Color.Black;
            this.ComboBoxPaeseRubrica.FormattingEnabled = true;
            this.ComboBoxPaeseRubrica.Name = "ComboBoxPaeseRubrica";
            this.ComboBoxPaeseRubrica.SelectedIndexChanged += new System.EventHandler(this.ComboBoxPaeseRubrica_SelectedIndexChanged);
            // 
            // btnAggiungiRubrica
            // 
            this.btnAggiungiRubrica.BackColor = System.Drawing.Color.LightBlue;
            resources.ApplyResources(this.btnAggiungiRubrica, "btnAggiungiRubrica");
            this.btnAggiungiRubrica.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnAggiungiRubrica.ForeColor = System.Drawing.Color.Black;
            this.btnAggiungiRubrica.Image = global::Easy_AlriVan.Properties.Resources.ico_add;
            this.btnAggiungiRubrica.Name = "btnAggiungiRubrica";
            this.btnAggiungiRubrica.UseVisualStyleBackColor = false;
            this.btnAggiungiRubrica.Click += new System.EventHandler(this.btnAggiungiRubrica_Click);
            // 
            // GroupBoxRubricaEstesaNumeri
            // 
            this.GroupBoxRubricaEstesaNumeri.BackColor = System.Drawing.Color.Transparent;
            this.GroupBoxRubricaEstesaNumeri.Controls.Add(this.label921);
            this.GroupBoxRubricaEstesaNumeri.Controls.Add(this.btnCancellaRubrica);
            resources.ApplyResources(this.GroupBoxRubricaEstesaNumeri, "GroupBoxRubricaEstesaNumeri");
            this.GroupBoxRubricaEstesaNumeri.ForeColor = System.Drawing.Color.White;
            this.GroupBoxRubricaEstesaNumeri.Name = "GroupBoxRubricaEstesaNumeri";
            this.GroupBoxRubricaEstesaNumeri.TabStop = false;
            // 
            // label921
            // 
            resources.ApplyResources(this.label921, "label921");
            this.label921.ForeColor = System.Drawing.Color.White;
            this.label921.Name = "label921";
            // 
            // btnCancellaRubrica
            // 
            this.btnCancellaRubrica.BackColor = System.Drawing.Color.LightBlue;
            resources.ApplyResources(this.btnCancellaRubrica, "btnCancellaRubrica");
            this.btnCancellaRubrica.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnCancellaRubrica.ForeColor = System.Drawing.Color.Black;
            this.btnCancellaRubrica.Image = global::Easy_AlriVan.Properties.Resources.ico_minus;
            this.btnCancellaRubrica.Name = "btnCancellaRubrica";
            this.btnCancellaRubrica.UseVisualStyleBackColor = false;
            this.btnCancellaRubrica.Click += new System.EventHandler(this.btnCancellaRubrica_Click);
            // 
            // label924
            // 
            resources.ApplyResources(this.label924, "label924");
            this.label924.ForeColor = System.Drawing.Color.White;
            this.label924.Name = "label924";
            // 
            // label922
            // 
            resources.ApplyResources(this.label922, "label922");
            this.label922.ForeColor = System.Drawing.Color.White;
            this.label922.Name = "label922";
            // 
            // label925
            // 
            resources.ApplyResources(this.label925, "label925");
            this.label925.ForeColor = System.Drawing.Color.White;
            this.label925.Name = "label925";
            // 
            // btnCancellaTuttaRubrica
            // 
            this.btnCancellaTuttaRubrica.BackColor = System.Drawing.Color.LightBlue;
            resources.ApplyResources(this.btnCancellaTuttaRubrica, "btnCancellaTuttaRubrica");
            this.btnCancellaTuttaRubrica.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnCancellaTuttaRubrica.ForeColor = System.Drawing.Color.Black;
            this.btnCancellaTuttaRubrica.Image = global::Easy_AlriVan.Properties.Resources.ico_del;
            this.btnCancellaTuttaRubrica.Name = "btnCancellaTuttaRubrica";
            this.btnCancellaTuttaRubrica.UseVisualStyleBackColor = false;
            this.btnCancellaTuttaRubrica.Click += new System.EventHandler(this.btnCancellaTuttaRubrica_Click);
            // 
            // ButtonEsportaRubrica
            // 
            this.ButtonEsportaRubrica.BackColor = System.Drawing.Color.LightBlue;
            resources.ApplyResources(this.ButtonEsportaRubrica, "ButtonEsportaRubrica");
            this.ButtonEsportaRubrica.Cursor = System.Windows.Forms.Cursors.Hand;
            this.ButtonEsportaRubrica.ForeColor = System.Drawing.Color.Black;
            this.ButtonEsportaRubrica.Image = global::Easy_AlriVan.Properties.Resources.ico_export;
            this.ButtonEsportaRubrica.Name = "ButtonEsportaRubrica";
            this.ButtonEsportaRubrica.UseVisualStyleBackColor = false;
            this.ButtonEsportaRubrica.Click += new System.EventHandler(this.ButtonEsportaRubrica_Click);
            // 
            // btnLeggiTuttaRubrica
            // 
            this.btnLeggiTuttaRubrica.BackColor = System.Drawing.Color.LightBlue;
            resources.ApplyResources(this.btnLeggiTuttaRubrica, "btnLeggiTuttaRubrica");
            this.btnLeggiTuttaRubrica.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnLeggiTuttaRubrica.ForeColor = System.Drawing.Color.Black;
            this.btnLeggiTuttaRubrica.Image = global::Easy_AlriVan.Properties.Resources.ico_rubrica;
            this.btnLeggiTuttaRubrica.Name = "btnLeggiTuttaRubrica";
            this.btnLeggiTuttaRubrica.UseVisualStyleBackColor = false;
            this.btnLeggiTuttaRubrica.Click += new System.EventHandler(this.btnLeggiTuttaRubrica_Click);
            // 
            // ProgressBarSim
            // 
            this.ProgressBarSim.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.ProgressBarSim, "ProgressBarSim");
            this.ProgressBarSim.Name = "ProgressBarSim";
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
            this.groupBoxControlloPiscina.Controls.Add(this.label1089);
            this.groupBoxControlloPiscina.Controls.Add(this.groupBox32);
            this.groupBoxControlloPiscina.Controls.Add(this.comboBoxUscitaPompaPiscina);
            this.groupBoxControlloPiscina.Controls.Add(this.groupBox33);
            resources.ApplyResources(this.groupBoxControlloPiscina, "groupBoxControlloPiscina");
            this.groupBoxControlloPiscina.ForeColor = System.Drawing.Color.White;
            this.groupBoxControlloPiscina.Name = "groupBoxControlloPiscina";
            this.groupBoxControlloPiscina.TabStop = false;
            // 
            // groupBox31
            // 
            this.groupBox31.Controls.Add(this.label1081);
            this.groupBox31.Controls.Add(this.label1082);
            this.groupBox31.Controls.Add(this.label1083);
            this.groupBox31.Controls.Add(this.numericUpDownStartScalaAmperePiscina);
            this.groupBox31.Controls.Add(this.numericUpDownStartcalaGradiPiscina);
            this.groupBox31.Controls.Add(this.label1084);
            this.groupBox31.Controls.Add(this.label1085);
            this.groupBox31.Controls.Add(this.numericUpDownStopScalaGradiPiscina);
            this.groupBox31.Controls.Add(this.label1086);
            this.groupBox31.Controls.Add(this.label1087);
            this.groupBox31.Controls.Add(this.numericUpDownStopScalaAmperePiscina);
            this.groupBox31.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox31, "groupBox31");
            this.groupBox31.Name = "groupBox31";
            this.groupBox31.TabStop = false;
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
            // numericUpDownStartcalaGradiPiscina
            // 
            this.numericUpDownStartcalaGradiPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownStartcalaGradiPiscina, "numericUpDownStartcalaGradiPiscina");
            this.numericUpDownStartcalaGradiPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownStartcalaGradiPiscina.Minimum = new decimal(new int[] {
            50,
            0,
            0,
            -2147483648});
            this.numericUpDownStartcalaGradiPiscina.Name = "numericUpDownStartcalaGradiPiscina";
            this.numericUpDownStartcalaGradiPiscina.Value = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            // 
            // label1084
            // 
            resources.ApplyResources(this.label1084, "label1084");
            this.label1084.ForeColor = System.Drawing.Color.White;
            this.label1084.Name = "label1084";
            // 
            // label1085
            // 
            resources.ApplyResources(this.label1085, "label1085");
            this.label1085.ForeColor = System.Drawing.Color.White;
            this.label1085.Name = "label1085";
            // 
            // numericUpDownStopScalaGradiPiscina
            // 
            this.numericUpDownStopScalaGradiPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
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
            // label1086
            // 
            resources.ApplyResources(this.label1086, "label1086");
            this.label1086.ForeColor = System.Drawing.Color.White;
            this.label1086.Name = "label1086";
            // 
            // label1087
            // 
            resources.ApplyResources(this.label1087, "label1087");
            this.label1087.ForeColor = System.Drawing.Color.White;
            this.label1087.Name = "label1087";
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
            // label1089
            // 
            resources.ApplyResources(this.label1089, "label1089");
            this.label1089.ForeColor = System.Drawing.Color.White;
            this.label1089.Name = "label1089";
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
            this.groupBox33.Controls.Add(this.numericUpDown94);
            this.groupBox33.Controls.Add(this.numericUpDown95);
            this.groupBox33.Controls.Add(this.numericUpDown93);
            this.groupBox33.Controls.Add(this.numericUpDown92);
            this.groupBox33.Controls.Add(this.tableLayoutPanel6);
            this.groupBox33.Controls.Add(this.tableLayoutPanel5);
            this.groupBox33.Controls.Add(this.tableLayoutPanel3);
            this.groupBox33.Controls.Add(this.tableLayoutPanel4);
            this.groupBox33.Controls.Add(this.label1095);
            this.groupBox33.Controls.Add(this.numericUpDownSogliaHighPiscina);
            this.groupBox33.Controls.Add(this.label1096);
            this.groupBox33.Controls.Add(this.label1097);
            this.groupBox33.Controls.Add(this.numericUpDownSogliaLowPiscina);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensioneMidPiscina);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensioneLowPiscina);
            this.groupBox33.Controls.Add(this.numericUpDownOreAccensioneHighPiscina);
            this.groupBox33.Controls.Add(this.label1098);
            this.groupBox33.Controls.Add(this.tableLayoutPanel2);
            resources.ApplyResources(this.groupBox33, "groupBox33");
            this.groupBox33.ForeColor = System.Drawing.Color.White;
            this.groupBox33.Name = "groupBox33";
            this.groupBox33.TabStop = false;
            // 
            // numericUpDown94
            // 
            resources.ApplyResources(this.numericUpDown94, "numericUpDown94");
            this.numericUpDown94.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDown94.DecimalPlaces = 1;
            this.numericUpDown94.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown94.Maximum = new decimal(new int[] {
            50,
            0,
            0,
            0});
            this.numericUpDown94.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            this.numericUpDown94.Name = "numericUpDown94";
            this.numericUpDown94.Value = new decimal(new int[] {
            28,
            0,
            0,
            0});
            // 
            // numericUpDown95
            // 
            resources.ApplyResources(this.numericUpDown95, "numericUpDown95");
            this.numericUpDown95.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDown95.DecimalPlaces = 1;
            this.numericUpDown95.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown95.Maximum = new decimal(new int[] {
            50,
            0,
            0,
            0});
            this.numericUpDown95.Minimum = new decimal(new int[] {
            10,
            0,
            0,
            -2147483648});
            this.numericUpDown95.Name = "numericUpDown95";
            this.numericUpDown95.Value = new decimal(new int[] {
            18,
            0,
            0,
            0});
            // 
            // numericUpDown93
            // 
            resources.ApplyResources(this.numericUpDown93, "numericUpDown93");
            this.numericUpDown93.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDown93.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown93.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDown93.Name = "numericUpDown93";
            this.numericUpDown93.Value = new decimal(new int[] {
            6,
            0,
            0,
            0});
            // 
            // numericUpDown92
            // 
            resources.ApplyResources(this.numericUpDown92, "numericUpDown92");
            this.numericUpDown92.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDown92.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown92.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDown92.Name = "numericUpDown92";
            this.numericUpDown92.Value = new decimal(new int[] {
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
            12,
            0,
            0,
            0});
            // 
            // numericUpDownOreAccensioneMidPiscina
            // 
            resources.ApplyResources(this.numericUpDownOreAccensioneMidPiscina, "numericUpDownOreAccensioneMidPiscina");
            this.numericUpDownOreAccensioneMidPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensioneMidPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensioneMidPiscina.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensioneMidPiscina.Name = "numericUpDownOreAccensioneMidPiscina";
            this.numericUpDownOreAccensioneMidPiscina.Value = new decimal(new int[] {
            3,
            0,
            0,
            0});
            // 
            // numericUpDownOreAccensioneLowPiscina
            // 
            resources.ApplyResources(this.numericUpDownOreAccensioneLowPiscina, "numericUpDownOreAccensioneLowPiscina");
            this.numericUpDownOreAccensioneLowPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensioneLowPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensioneLowPiscina.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensioneLowPiscina.Name = "numericUpDownOreAccensioneLowPiscina";
            this.numericUpDownOreAccensioneLowPiscina.Value = new decimal(new int[] {
            2,
            0,
            0,
            0});
            // 
            // numericUpDownOreAccensioneHighPiscina
            // 
            resources.ApplyResources(this.numericUpDownOreAccensioneHighPiscina, "numericUpDownOreAccensioneHighPiscina");
            this.numericUpDownOreAccensioneHighPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.numericUpDownOreAccensioneHighPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreAccensioneHighPiscina.Maximum = new decimal(new int[] {
            24,
            0,
            0,
            0});
            this.numericUpDownOreAccensioneHighPiscina.Name = "numericUpDownOreAccensioneHighPiscina";
            this.numericUpDownOreAccensioneHighPiscina.Value = new decimal(new int[] {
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
            // tabPage64
            // 
            this.tabPage64.BackColor = System.Drawing.Color.DarkBlue;
            this.tabPage64.Controls.Add(this.comboBoxMeseSpegnimentoControlloPiscina);
            this.tabPage64.Controls.Add(this.comboBoxMeseAccensioneControlloPiscina);
            this.tabPage64.Controls.Add(this.numericUpDownGiornoSpegnimentoControlloPiscina);
            this.tabPage64.Controls.Add(this.label1100);
            this.tabPage64.Controls.Add(this.label1101);
            this.tabPage64.Controls.Add(this.numericUpDownGiornoAccensioneControlloPiscina);
            this.tabPage64.Controls.Add(this.label1102);
            this.tabPage64.Controls.Add(this.label1103);
            this.tabPage64.Controls.Add(this.numericUpDownMinutiStopControlloPiscina);
            this.tabPage64.Controls.Add(this.numericUpDownOraStopControlloPiscina);
            this.tabPage64.Controls.Add(this.label1104);
            this.tabPage64.Controls.Add(this.label1105);
            this.tabPage64.Controls.Add(this.numericUpDownMinutiStartControlloPiscina);
            this.tabPage64.Controls.Add(this.numericUpDownOraStartControlloPiscina);
            this.tabPage64.Controls.Add(this.label1106);
            this.tabPage64.Controls.Add(this.label1107);
            this.tabPage64.Controls.Add(this.label1108);
            this.tabPage64.Controls.Add(this.label1109);
            this.tabPage64.Controls.Add(this.comboBoxAbilitaControlloPiscina);
            this.tabPage64.Controls.Add(this.label1110);
            this.tabPage64.Controls.Add(this.groupBoxControlloPiscina2);
            this.tabPage64.Controls.Add(this.label1130);
            resources.ApplyResources(this.tabPage64, "tabPage64");
            this.tabPage64.Name = "tabPage64";
            // 
            // comboBoxMeseSpegnimentoControlloPiscina
            // 
            this.comboBoxMeseSpegnimentoControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxMeseSpegnimentoControlloPiscina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxMeseSpegnimentoControlloPiscina, "comboBoxMeseSpegnimentoControlloPiscina");
            this.comboBoxMeseSpegnimentoControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.comboBoxMeseSpegnimentoControlloPiscina.FormattingEnabled = true;
            this.comboBoxMeseSpegnimentoControlloPiscina.Items.AddRange(new object[] {
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items1"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items2"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items3"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items4"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items5"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items6"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items7"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items8"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items9"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items10"),
            resources.GetString("comboBoxMeseSpegnimentoControlloPiscina.Items11")});
            this.comboBoxMeseSpegnimentoControlloPiscina.Name = "comboBoxMeseSpegnimentoControlloPiscina";
            // 
            // comboBoxMeseAccensioneControlloPiscina
            // 
            this.comboBoxMeseAccensioneControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxMeseAccensioneControlloPiscina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxMeseAccensioneControlloPiscina, "comboBoxMeseAccensioneControlloPiscina");
            this.comboBoxMeseAccensioneControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.comboBoxMeseAccensioneControlloPiscina.FormattingEnabled = true;
            this.comboBoxMeseAccensioneControlloPiscina.Items.AddRange(new object[] {
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items1"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items2"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items3"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items4"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items5"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items6"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items7"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items8"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items9"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items10"),
            resources.GetString("comboBoxMeseAccensioneControlloPiscina.Items11")});
            this.comboBoxMeseAccensioneControlloPiscina.Name = "comboBoxMeseAccensioneControlloPiscina";
            // 
            // numericUpDownGiornoSpegnimentoControlloPiscina
            // 
            this.numericUpDownGiornoSpegnimentoControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownGiornoSpegnimentoControlloPiscina, "numericUpDownGiornoSpegnimentoControlloPiscina");
            this.numericUpDownGiornoSpegnimentoControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownGiornoSpegnimentoControlloPiscina.Maximum = new decimal(new int[] {
            31,
            0,
            0,
            0});
            this.numericUpDownGiornoSpegnimentoControlloPiscina.Name = "numericUpDownGiornoSpegnimentoControlloPiscina";
            this.numericUpDownGiornoSpegnimentoControlloPiscina.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // label1100
            // 
            resources.ApplyResources(this.label1100, "label1100");
            this.label1100.ForeColor = System.Drawing.Color.White;
            this.label1100.Name = "label1100";
            // 
            // label1101
            // 
            resources.ApplyResources(this.label1101, "label1101");
            this.label1101.ForeColor = System.Drawing.Color.White;
            this.label1101.Name = "label1101";
            // 
            // numericUpDownGiornoAccensioneControlloPiscina
            // 
            this.numericUpDownGiornoAccensioneControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownGiornoAccensioneControlloPiscina, "numericUpDownGiornoAccensioneControlloPiscina");
            this.numericUpDownGiornoAccensioneControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownGiornoAccensioneControlloPiscina.Maximum = new decimal(new int[] {
            31,
            0,
            0,
            0});
            this.numericUpDownGiornoAccensioneControlloPiscina.Name = "numericUpDownGiornoAccensioneControlloPiscina";
            this.numericUpDownGiornoAccensioneControlloPiscina.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
            // 
            // label1102
            // 
            resources.ApplyResources(this.label1102, "label1102");
            this.label1102.ForeColor = System.Drawing.Color.White;
            this.label1102.Name = "label1102";
            // 
            // label1103
            // 
            resources.ApplyResources(this.label1103, "label1103");
            this.label1103.ForeColor = System.Drawing.Color.White;
            this.label1103.Name = "label1103";
            // 
            // numericUpDownMinutiStopControlloPiscina
            // 
            this.numericUpDownMinutiStopControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownMinutiStopControlloPiscina, "numericUpDownMinutiStopControlloPiscina");
            this.numericUpDownMinutiStopControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownMinutiStopControlloPiscina.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.numericUpDownMinutiStopControlloPiscina.Name = "numericUpDownMinutiStopControlloPiscina";
            // 
            // numericUpDownOraStopControlloPiscina
            // 
            this.numericUpDownOraStopControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownOraStopControlloPiscina, "numericUpDownOraStopControlloPiscina");
            this.numericUpDownOraStopControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOraStopControlloPiscina.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.numericUpDownOraStopControlloPiscina.Name = "numericUpDownOraStopControlloPiscina";
            this.numericUpDownOraStopControlloPiscina.Value = new decimal(new int[] {
            12,
            0,
            0,
            0});
            // 
            // label1104
            // 
            resources.ApplyResources(this.label1104, "label1104");
            this.label1104.ForeColor = System.Drawing.Color.White;
            this.label1104.Name = "label1104";
            // 
            // label1105
            // 
            resources.ApplyResources(this.label1105, "label1105");
            this.label1105.ForeColor = System.Drawing.Color.White;
            this.label1105.Name = "label1105";
            // 
            // numericUpDownMinutiStartControlloPiscina
            // 
            this.numericUpDownMinutiStartControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownMinutiStartControlloPiscina, "numericUpDownMinutiStartControlloPiscina");
            this.numericUpDownMinutiStartControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownMinutiStartControlloPiscina.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.numericUpDownMinutiStartControlloPiscina.Name = "numericUpDownMinutiStartControlloPiscina";
            // 
            // numericUpDownOraStartControlloPiscina
            // 
            this.numericUpDownOraStartControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownOraStartControlloPiscina, "numericUpDownOraStartControlloPiscina");
            this.numericUpDownOraStartControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOraStartControlloPiscina.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.numericUpDownOraStartControlloPiscina.Name = "numericUpDownOraStartControlloPiscina";
            this.numericUpDownOraStartControlloPiscina.Value = new decimal(new int[] {
            12,
            0,
            0,
            0});
            // 
            // label1106
            // 
            resources.ApplyResources(this.label1106, "label1106");
            this.label1106.ForeColor = System.Drawing.Color.White;
            this.label1106.Name = "label1106";
            // 
            // label1107
            // 
            resources.ApplyResources(this.label1107, "label1107");
            this.label1107.ForeColor = System.Drawing.Color.White;
            this.label1107.Name = "label1107";
            // 
            // label1108
            // 
            resources.ApplyResources(this.label1108, "label1108");
            this.label1108.ForeColor = System.Drawing.Color.White;
            this.label1108.Name = "label1108";
            // 
            // label1109
            // 
            resources.ApplyResources(this.label1109, "label1109");
            this.label1109.ForeColor = System.Drawing.Color.White;
            this.label1109.Name = "label1109";
            // 
            // comboBoxAbilitaControlloPiscina
            // 
            this.comboBoxAbilitaControlloPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxAbilitaControlloPiscina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxAbilitaControlloPiscina, "comboBoxAbilitaControlloPiscina");
            this.comboBoxAbilitaControlloPiscina.ForeColor = System.Drawing.Color.Black;
            this.comboBoxAbilitaControlloPiscina.FormattingEnabled = true;
            this.comboBoxAbilitaControlloPiscina.Items.AddRange(new object[] {
            resources.GetString("comboBoxAbilitaControlloPiscina.Items"),
            resources.GetString("comboBoxAbilitaControlloPiscina.Items1")});
            this.comboBoxAbilitaControlloPiscina.Name = "comboBoxAbilitaControlloPiscina";
            // 
            // label1110
            // 
            resources.ApplyResources(this.label1110, "label1110");
            this.label1110.ForeColor = System.Drawing.Color.White;
            this.label1110.Name = "label1110";
            // 
            // groupBoxControlloPiscina2
            // 
            this.groupBoxControlloPiscina2.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxControlloPiscina2.Controls.Add(this.groupBox82);
            this.groupBoxControlloPiscina2.Controls.Add(this.groupBox79);
            this.groupBoxControlloPiscina2.Controls.Add(this.comboBoxUscitaLuciPiscina);
            this.groupBoxControlloPiscina2.Controls.Add(this.label1121);
            this.groupBoxControlloPiscina2.Controls.Add(this.groupBox70);
            this.groupBoxControlloPiscina2.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxControlloPiscina2, "groupBoxControlloPiscina2");
            this.groupBoxControlloPiscina2.Name = "groupBoxControlloPiscina2";
            this.groupBoxControlloPiscina2.TabStop = false;
            // 
            // groupBox82
            // 
            this.groupBox82.BackColor = System.Drawing.Color.Transparent;
            this.groupBox82.Controls.Add(this.groupBoxOffset_luci_off);
            this.groupBox82.Controls.Add(this.groupBoxOra_luci_off);
            this.groupBox82.Controls.Add(this.label1115);
            this.groupBox82.Controls.Add(this.comboBox_luci_off);
            this.groupBox82.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox82, "groupBox82");
            this.groupBox82.Name = "groupBox82";
            this.groupBox82.TabStop = false;
            // 
            // groupBoxOffset_luci_off
            // 
            this.groupBoxOffset_luci_off.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxOffset_luci_off.Controls.Add(this.label1111);
            this.groupBoxOffset_luci_off.Controls.Add(this.label1112);
            this.groupBoxOffset_luci_off.Controls.Add(this.numericUpDown96);
            this.groupBoxOffset_luci_off.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxOffset_luci_off, "groupBoxOffset_luci_off");
            this.groupBoxOffset_luci_off.Name = "groupBoxOffset_luci_off";
            this.groupBoxOffset_luci_off.TabStop = false;
            // 
            // label1111
            // 
            resources.ApplyResources(this.label1111, "label1111");
            this.label1111.ForeColor = System.Drawing.Color.White;
            this.label1111.Name = "label1111";
            // 
            // label1112
            // 
            resources.ApplyResources(this.label1112, "label1112");
            this.label1112.ForeColor = System.Drawing.Color.White;
            this.label1112.Name = "label1112";
            // 
            // numericUpDown96
            // 
            this.numericUpDown96.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDown96, "numericUpDown96");
            this.numericUpDown96.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown96.Maximum = new decimal(new int[] {
            12,
            0,
            0,
            0});
            this.numericUpDown96.Minimum = new decimal(new int[] {
            12,
            0,
            0,
            -2147483648});
            this.numericUpDown96.Name = "numericUpDown96";
            // 
            // groupBoxOra_luci_off
            // 
            this.groupBoxOra_luci_off.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxOra_luci_off.Controls.Add(this.numericUpDown98);
            this.groupBoxOra_luci_off.Controls.Add(this.label1113);
            this.groupBoxOra_luci_off.Controls.Add(this.label1114);
            this.groupBoxOra_luci_off.Controls.Add(this.numericUpDown99);
            this.groupBoxOra_luci_off.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxOra_luci_off, "groupBoxOra_luci_off");
            this.groupBoxOra_luci_off.Name = "groupBoxOra_luci_off";
            this.groupBoxOra_luci_off.TabStop = false;
            // 
            // numericUpDown98
            // 
            this.numericUpDown98.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDown98, "numericUpDown98");
            this.numericUpDown98.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown98.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.numericUpDown98.Name = "numericUpDown98";
            // 
            // label1113
            // 
            resources.ApplyResources(this.label1113, "label1113");
            this.label1113.ForeColor = System.Drawing.Color.White;
            this.label1113.Name = "label1113";
            // 
            // label1114
            // 
            resources.ApplyResources(this.label1114, "label1114");
            this.label1114.ForeColor = System.Drawing.Color.White;
            this.label1114.Name = "label1114";
            // 
            // numericUpDown99
            // 
            this.numericUpDown99.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDown99, "numericUpDown99");
            this.numericUpDown99.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown99.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.numericUpDown99.Name = "numericUpDown99";
            this.numericUpDown99.Value = new decimal(new int[] {
            4,
            0,
            0,
            0});
            // 
            // label1115
            // 
            resources.ApplyResources(this.label1115, "label1115");
            this.label1115.ForeColor = System.Drawing.Color.White;
            this.label1115.Name = "label1115";
            // 
            // comboBox_luci_off
            // 
            this.comboBox_luci_off.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBox_luci_off.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBox_luci_off, "comboBox_luci_off");
            this.comboBox_luci_off.ForeColor = System.Drawing.Color.Black;
            this.comboBox_luci_off.FormattingEnabled = true;
            this.comboBox_luci_off.Items.AddRange(new object[] {
            resources.GetString("comboBox_luci_off.Items"),
            resources.GetString("comboBox_luci_off.Items1"),
            resources.GetString("comboBox_luci_off.Items2")});
            this.comboBox_luci_off.Name = "comboBox_luci_off";
            // 
            // groupBox79
            // 
            this.groupBox79.BackColor = System.Drawing.Color.Transparent;
            this.groupBox79.Controls.Add(this.groupBoxOffset_luci_on);
            this.groupBox79.Controls.Add(this.groupBoxOra_luci_on);
            this.groupBox79.Controls.Add(this.label1120);
            this.groupBox79.Controls.Add(this.comboBox_luci_on);
            this.groupBox79.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox79, "groupBox79");
            this.groupBox79.Name = "groupBox79";
            this.groupBox79.TabStop = false;
            // 
            // groupBoxOffset_luci_on
            // 
            this.groupBoxOffset_luci_on.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxOffset_luci_on.Controls.Add(this.label1116);
            this.groupBoxOffset_luci_on.Controls.Add(this.label1117);
            this.groupBoxOffset_luci_on.Controls.Add(this.numericUpDown97);
            this.groupBoxOffset_luci_on.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxOffset_luci_on, "groupBoxOffset_luci_on");
            this.groupBoxOffset_luci_on.Name = "groupBoxOffset_luci_on";
            this.groupBoxOffset_luci_on.TabStop = false;
            // 
            // label1116
            // 
            resources.ApplyResources(this.label1116, "label1116");
            this.label1116.ForeColor = System.Drawing.Color.White;
            this.label1116.Name = "label1116";
            // 
            // label1117
            // 
            resources.ApplyResources(this.label1117, "label1117");
            this.label1117.ForeColor = System.Drawing.Color.White;
            this.label1117.Name = "label1117";
            // 
            // numericUpDown97
            // 
            this.numericUpDown97.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDown97, "numericUpDown97");
            this.numericUpDown97.ForeColor = System.Drawing.Color.Black;
            this.numericUpDown97.Maximum = new decimal(new int[] {
            12,
            0,
            0,
            0});
            this.numericUpDown97.Minimum = new decimal(new int[] {
            12,
            0,
            0,
            -2147483648});
            this.numericUpDown97.Name = "numericUpDown97";
            // 
            // groupBoxOra_luci_on
            // 
            this.groupBoxOra_luci_on.BackColor = System.Drawing.Color.Transparent;
            this.groupBoxOra_luci_on.Controls.Add(this.numericUpDownMinLuciPiscina);
            this.groupBoxOra_luci_on.Controls.Add(this.label1118);
            this.groupBoxOra_luci_on.Controls.Add(this.label1119);
            this.groupBoxOra_luci_on.Controls.Add(this.numericUpDownOreLuciPiscina);
            this.groupBoxOra_luci_on.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBoxOra_luci_on, "groupBoxOra_luci_on");
            this.groupBoxOra_luci_on.Name = "groupBoxOra_luci_on";
            this.groupBoxOra_luci_on.TabStop = false;
            // 
            // numericUpDownMinLuciPiscina
            // 
            this.numericUpDownMinLuciPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownMinLuciPiscina, "numericUpDownMinLuciPiscina");
            this.numericUpDownMinLuciPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownMinLuciPiscina.Maximum = new decimal(new int[] {
            59,
            0,
            0,
            0});
            this.numericUpDownMinLuciPiscina.Name = "numericUpDownMinLuciPiscina";
            // 
            // label1118
            // 
            resources.ApplyResources(this.label1118, "label1118");
            this.label1118.ForeColor = System.Drawing.Color.White;
            this.label1118.Name = "label1118";
            // 
            // label1119
            // 
            resources.ApplyResources(this.label1119, "label1119");
            this.label1119.ForeColor = System.Drawing.Color.White;
            this.label1119.Name = "label1119";
            // 
            // numericUpDownOreLuciPiscina
            // 
            this.numericUpDownOreLuciPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            resources.ApplyResources(this.numericUpDownOreLuciPiscina, "numericUpDownOreLuciPiscina");
            this.numericUpDownOreLuciPiscina.ForeColor = System.Drawing.Color.Black;
            this.numericUpDownOreLuciPiscina.Maximum = new decimal(new int[] {
            23,
            0,
            0,
            0});
            this.numericUpDownOreLuciPiscina.Name = "numericUpDownOreLuciPiscina";
            this.numericUpDownOreLuciPiscina.Value = new decimal(new int[] {
            19,
            0,
            0,
            0});
            // 
            // label1120
            // 
            resources.ApplyResources(this.label1120, "label1120");
            this.label1120.ForeColor = System.Drawing.Color.White;
            this.label1120.Name = "label1120";
            // 
            // comboBox_luci_on
            // 
            this.comboBox_luci_on.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBox_luci_on.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBox_luci_on, "comboBox_luci_on");
            this.comboBox_luci_on.ForeColor = System.Drawing.Color.Black;
            this.comboBox_luci_on.FormattingEnabled = true;
            this.comboBox_luci_on.Items.AddRange(new object[] {
            resources.GetString("comboBox_luci_on.Items"),
            resources.GetString("comboBox_luci_on.Items1")});
            this.comboBox_luci_on.Name = "comboBox_luci_on";
            // 
            // comboBoxUscitaLuciPiscina
            // 
            this.comboBoxUscitaLuciPiscina.BackColor = System.Drawing.Color.LightSkyBlue;
            this.comboBoxUscitaLuciPiscina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            resources.ApplyResources(this.comboBoxUscitaLuciPiscina, "comboBoxUscitaLuciPiscina");
            this.comboBoxUscitaLuciPiscina.ForeColor = System.Drawing.Color.Black;
            this.comboBoxUscitaLuciPiscina.FormattingEnabled = true;
            this.comboBoxUscitaLuciPiscina.Items.AddRange(new object[] {
            resources.GetString("comboBoxUscitaLuciPiscina.Items"),
            resources.GetString("comboBoxUscitaLuciPiscina.Items1")});
            this.comboBoxUscitaLuciPiscina.Name = "comboBoxUscitaLuciPiscina";
            // 
            // label1121
            // 
            resources.ApplyResources(this.label1121, "label1121");
            this.label1121.ForeColor = System.Drawing.Color.White;
            this.label1121.Name = "label1121";
            // 
            // groupBox70
            // 
            this.groupBox70.BackColor = System.Drawing.Color.Transparent;
            this.groupBox70.Controls.Add(this.checkBoxLunTimerLuciPiscina);
            this.groupBox70.Controls.Add(this.checkBoxDomTimerLuciPiscina);
            this.groupBox70.Controls.Add(this.label1122);
            this.groupBox70.Controls.Add(this.checkBoxSabTimerLuciPiscina);
            this.groupBox70.Controls.Add(this.label1123);
            this.groupBox70.Controls.Add(this.checkBoxVenTimerLuciPiscina);
            this.groupBox70.Controls.Add(this.label1124);
            this.groupBox70.Controls.Add(this.checkBoxGioTimerLuciPiscina);
            this.groupBox70.Controls.Add(this.label1125);
            this.groupBox70.Controls.Add(this.checkBoxMerTimerLuciPiscina);
            this.groupBox70.Controls.Add(this.label1126);
            this.groupBox70.Controls.Add(this.checkBoxMarTimerLuciPiscina);
            this.groupBox70.Controls.Add(this.label1127);
            this.groupBox70.Controls.Add(this.label1128);
            this.groupBox70.Controls.Add(this.label1129);
            this.groupBox70.ForeColor = System.Drawing.Color.White;
            resources.ApplyResources(this.groupBox70, "groupBox70");
            this.groupBox70.Name = "groupBox70";
            this.groupBox70.TabStop = false;
            // 
            // checkBoxLunTimerLuciPiscina
            // 
            resources.ApplyResources(this.checkBoxLunTimerLuciPiscina, "checkBoxLunTimerLuciPiscina");
            this.checkBoxLunTimerLuciPiscina.Name = "checkBoxLunTimerLuciPiscina";
            this.checkBoxLunTimerLuciPiscina.UseVisualStyleBackColor = true;
            // 
            // checkBoxDomTimerLuciPiscina
            // 
            resources.ApplyResources(this.checkBoxDomTimerLuciPiscina, "checkBoxDomTimerLuciPiscina");
        }
    }
}
