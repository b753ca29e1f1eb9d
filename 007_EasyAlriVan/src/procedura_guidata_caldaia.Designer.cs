namespace Easy_AlriVan {
    public partial class procedura_guidata : System.Windows.Forms.Form {
        /// <summary>
            /// Required method for Designer support - do not modify
            /// the contents of this method with the code editor.
            /// </summary>
            private void InitializeComponentPart18()
            {
                System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Easy_AlriVan.procedura_guidata));
                System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
                System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
                System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle3 = new System.Windows.Forms.DataGridViewCellStyle();
                System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle4 = new System.Windows.Forms.DataGridViewCellStyle();
                this.comboBoxAckRing.Items.AddRange(new object[] {
            resources.GetString("comboBoxAckRing.Items"),
            resources.GetString("comboBoxAckRing.Items1"),
            resources.GetString("comboBoxAckRing.Items2")});
                this.comboBoxAckRing.Name = "comboBoxAckRing";
                this.comboBoxAckRing.SelectedIndexChanged += new System.EventHandler(this.comboBoxAckRing_SelectedIndexChanged);
                resources.ApplyResources(this.label758, "label758");
                this.label758.ForeColor = System.Drawing.Color.White;
                this.label758.Name = "label758";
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
                resources.ApplyResources(this.label866, "label866");
                this.label866.ForeColor = System.Drawing.Color.White;
                this.label866.Name = "label866";
                resources.ApplyResources(this.label869, "label869");
                this.label869.ForeColor = System.Drawing.Color.White;
                this.label869.Name = "label869";
                resources.ApplyResources(this.label870, "label870");
                this.label870.ForeColor = System.Drawing.Color.White;
                this.label870.Name = "label870";
                resources.ApplyResources(this.label871, "label871");
                this.label871.ForeColor = System.Drawing.Color.White;
                this.label871.Name = "label871";
                resources.ApplyResources(this.label872, "label872");
                this.label872.ForeColor = System.Drawing.Color.White;
                this.label872.Name = "label872";
                resources.ApplyResources(this.label873, "label873");
                this.label873.ForeColor = System.Drawing.Color.White;
                this.label873.Name = "label873";
                this.numericUpDownRingCommand3Time.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownRingCommand3Time, "numericUpDownRingCommand3Time");
                this.numericUpDownRingCommand3Time.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownRingCommand3Time.Name = "numericUpDownRingCommand3Time";
                this.comboBoxRingCommand3.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxRingCommand3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxRingCommand3, "comboBoxRingCommand3");
                this.comboBoxRingCommand3.ForeColor = System.Drawing.Color.Black;
                this.comboBoxRingCommand3.FormattingEnabled = true;
                this.comboBoxRingCommand3.Name = "comboBoxRingCommand3";
                this.comboBoxRingCommand3.SelectedIndexChanged += new System.EventHandler(this.comboBoxRingCommand3_SelectedIndexChanged);
                this.numericUpDownRingCommand2Time.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownRingCommand2Time, "numericUpDownRingCommand2Time");
                this.numericUpDownRingCommand2Time.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownRingCommand2Time.Name = "numericUpDownRingCommand2Time";
                this.numericUpDownRingCommand2Time.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
                this.comboBoxRingCommand2.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxRingCommand2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxRingCommand2, "comboBoxRingCommand2");
                this.comboBoxRingCommand2.ForeColor = System.Drawing.Color.Black;
                this.comboBoxRingCommand2.FormattingEnabled = true;
                this.comboBoxRingCommand2.Name = "comboBoxRingCommand2";
                this.comboBoxRingCommand2.SelectedIndexChanged += new System.EventHandler(this.comboBoxRingCommand2_SelectedIndexChanged);
                this.numericUpDownRingCommand1Time.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownRingCommand1Time, "numericUpDownRingCommand1Time");
                this.numericUpDownRingCommand1Time.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownRingCommand1Time.Name = "numericUpDownRingCommand1Time";
                this.numericUpDownRingCommand1Time.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
                this.comboBoxRingCommand1.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxRingCommand1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxRingCommand1, "comboBoxRingCommand1");
                this.comboBoxRingCommand1.ForeColor = System.Drawing.Color.Black;
                this.comboBoxRingCommand1.FormattingEnabled = true;
                this.comboBoxRingCommand1.Name = "comboBoxRingCommand1";
                this.comboBoxRingCommand1.SelectedIndexChanged += new System.EventHandler(this.comboBoxRingCommand1_SelectedIndexChanged);
                resources.ApplyResources(this.label759, "label759");
                this.label759.ForeColor = System.Drawing.Color.White;
                this.label759.Name = "label759";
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
                resources.ApplyResources(this.label859, "label859");
                this.label859.ForeColor = System.Drawing.Color.White;
                this.label859.Name = "label859";
                resources.ApplyResources(this.label856, "label856");
                this.label856.BackColor = System.Drawing.Color.Transparent;
                this.label856.ForeColor = System.Drawing.Color.White;
                this.label856.Name = "label856";
                this.buttonEditTimer.BackColor = System.Drawing.Color.LightSkyBlue;
                this.buttonEditTimer.Cursor = System.Windows.Forms.Cursors.Hand;
                resources.ApplyResources(this.buttonEditTimer, "buttonEditTimer");
                this.buttonEditTimer.Image = global::Easy_AlriVan.Properties.Resources.ico_edit;
                this.buttonEditTimer.Name = "buttonEditTimer";
                this.buttonEditTimer.UseVisualStyleBackColor = false;
                this.buttonEditTimer.Click += new System.EventHandler(this.buttonEditTimer_Click);
                resources.ApplyResources(this.label857, "label857");
                this.label857.BackColor = System.Drawing.Color.Transparent;
                this.label857.ForeColor = System.Drawing.Color.White;
                this.label857.Name = "label857";
                this.buttonChangeEnableTimer.BackColor = System.Drawing.Color.LightSkyBlue;
                this.buttonChangeEnableTimer.Cursor = System.Windows.Forms.Cursors.Hand;
                resources.ApplyResources(this.buttonChangeEnableTimer, "buttonChangeEnableTimer");
                this.buttonChangeEnableTimer.Image = global::Easy_AlriVan.Properties.Resources.ico_check;
                this.buttonChangeEnableTimer.Name = "buttonChangeEnableTimer";
                this.buttonChangeEnableTimer.UseVisualStyleBackColor = false;
                this.buttonChangeEnableTimer.Click += new System.EventHandler(this.buttonChangeEnableTimer_Click);
                this.dataGridViewTimers.AllowUserToAddRows = false;
                this.dataGridViewTimers.AllowUserToDeleteRows = false;
                this.dataGridViewTimers.AllowUserToResizeColumns = false;
                this.dataGridViewTimers.AllowUserToResizeRows = false;
                this.dataGridViewTimers.BackgroundColor = System.Drawing.Color.LightSteelBlue;
                this.dataGridViewTimers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
                dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
                dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control;
                dataGridViewCellStyle1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
                dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText;
                dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight;
                dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
                dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
                this.dataGridViewTimers.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1;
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
                dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
                dataGridViewCellStyle2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
                this.dataGridViewTimers.RowsDefaultCellStyle = dataGridViewCellStyle2;
                this.dataGridViewTimers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
                resources.ApplyResources(this.dataGridViewTextBoxColumn10, "dataGridViewTextBoxColumn10");
                this.dataGridViewTextBoxColumn10.Name = "dataGridViewTextBoxColumn10";
                this.dataGridViewTextBoxColumn10.ReadOnly = true;
                dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
                this.dataGridViewTextBoxColumn11.DefaultCellStyle = dataGridViewCellStyle3;
                resources.ApplyResources(this.dataGridViewTextBoxColumn11, "dataGridViewTextBoxColumn11");
                this.dataGridViewTextBoxColumn11.Name = "dataGridViewTextBoxColumn11";
                this.dataGridViewTextBoxColumn11.ReadOnly = true;
                this.dataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable;
                resources.ApplyResources(this.dataGridViewTextBoxColumn12, "dataGridViewTextBoxColumn12");
                this.dataGridViewTextBoxColumn12.Name = "dataGridViewTextBoxColumn12";
                this.dataGridViewTextBoxColumn12.ReadOnly = true;
                resources.ApplyResources(this.Column1, "Column1");
                this.Column1.Name = "Column1";
                this.Column1.ReadOnly = true;
                //tabPage51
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
                resources.ApplyResources(this.label887, "label887");
                this.label887.ForeColor = System.Drawing.Color.White;
                this.label887.Name = "label887";
                resources.ApplyResources(this.label888, "label888");
                this.label888.ForeColor = System.Drawing.Color.White;
                this.label888.Name = "label888";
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
                resources.ApplyResources(this.label861, "label861");
                this.label861.ForeColor = System.Drawing.Color.White;
                this.label861.Name = "label861";
                this.comboBoxSensoreCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxSensoreCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxSensoreCaldaia, "comboBoxSensoreCaldaia");
                this.comboBoxSensoreCaldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxSensoreCaldaia.FormattingEnabled = true;
                this.comboBoxSensoreCaldaia.Items.AddRange(new object[] {
            resources.GetString("comboBoxSensoreCaldaia.Items"),
            resources.GetString("comboBoxSensoreCaldaia.Items1")});
                this.comboBoxSensoreCaldaia.Name = "comboBoxSensoreCaldaia";
                resources.ApplyResources(this.label862, "label862");
                this.label862.ForeColor = System.Drawing.Color.White;
                this.label862.Name = "label862";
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
                this.tabControl10.Controls.Add(this.tabPage62);
                this.tabControl10.Controls.Add(this.tabPage60);
                this.tabControl10.Controls.Add(this.tabPage59);
                resources.ApplyResources(this.tabControl10, "tabControl10");
                this.tabControl10.Name = "tabControl10";
                this.tabControl10.SelectedIndex = 0;
                this.tabPage62.BackColor = System.Drawing.Color.DarkBlue;
                this.tabPage62.Controls.Add(this.groupBoxComfortCaldaia);
                this.tabPage62.Controls.Add(this.label858);
                this.tabPage62.Controls.Add(this.comboBoxComfortEnableCaldaia);
                resources.ApplyResources(this.tabPage62, "tabPage62");
                this.tabPage62.Name = "tabPage62";
                this.groupBoxComfortCaldaia.BackColor = System.Drawing.Color.Transparent;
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
                resources.ApplyResources(this.label910, "label910");
                this.label910.ForeColor = System.Drawing.Color.White;
                this.label910.Name = "label910";
                resources.ApplyResources(this.label911, "label911");
                this.label911.ForeColor = System.Drawing.Color.White;
                this.label911.Name = "label911";
                resources.ApplyResources(this.label912, "label912");
                this.label912.ForeColor = System.Drawing.Color.White;
                this.label912.Name = "label912";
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
                resources.ApplyResources(this.label913, "label913");
                this.label913.ForeColor = System.Drawing.Color.White;
                this.label913.Name = "label913";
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
                resources.ApplyResources(this.textBoxUnitaTemp2, "textBoxUnitaTemp2");
                this.textBoxUnitaTemp2.Name = "textBoxUnitaTemp2";
                this.textBoxUnitaTemp2.ReadOnly = true;
                this.numericUpDownIsteresiComfortCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.numericUpDownIsteresiComfortCaldaia.DecimalPlaces = 1;
                resources.ApplyResources(this.numericUpDownIsteresiComfortCaldaia, "numericUpDownIsteresiComfortCaldaia");
                this.numericUpDownIsteresiComfortCaldaia.ForeColor = System.Drawing.Color.Black;
                this.numericUpDownIsteresiComfortCaldaia.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
                this.numericUpDownIsteresiComfortCaldaia.Minimum = new decimal(new int[] {
            1,
            0,
            0,
            0});
                this.numericUpDownIsteresiComfortCaldaia.Name = "numericUpDownIsteresiComfortCaldaia";
                this.numericUpDownIsteresiComfortCaldaia.Value = new decimal(new int[] {
            1,
            0,
            0,
            0});
                resources.ApplyResources(this.label863, "label863");
                this.label863.ForeColor = System.Drawing.Color.White;
                this.label863.Name = "label863";
                resources.ApplyResources(this.textBoxUnitaTemp1, "textBoxUnitaTemp1");
                this.textBoxUnitaTemp1.Name = "textBoxUnitaTemp1";
                this.textBoxUnitaTemp1.ReadOnly = true;
                this.numericUpDownTempComfortCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.numericUpDownTempComfortCaldaia.DecimalPlaces = 1;
                resources.ApplyResources(this.numericUpDownTempComfortCaldaia, "numericUpDownTempComfortCaldaia");
                this.numericUpDownTempComfortCaldaia.ForeColor = System.Drawing.Color.Black;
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
                this.comboBoxComandoSpegnimentoCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxComandoSpegnimentoCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxComandoSpegnimentoCaldaia, "comboBoxComandoSpegnimentoCaldaia");
                this.comboBoxComandoSpegnimentoCaldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxComandoSpegnimentoCaldaia.FormattingEnabled = true;
                this.comboBoxComandoSpegnimentoCaldaia.Name = "comboBoxComandoSpegnimentoCaldaia";
                this.comboBoxComandoSpegnimentoCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxComandoSpegnimentoCaldaia_SelectedIndexChanged);
                resources.ApplyResources(this.label864, "label864");
                this.label864.ForeColor = System.Drawing.Color.White;
                this.label864.Name = "label864";
                resources.ApplyResources(this.label865, "label865");
                this.label865.ForeColor = System.Drawing.Color.White;
                this.label865.Name = "label865";
                resources.ApplyResources(this.label766, "label766");
                this.label766.ForeColor = System.Drawing.Color.White;
                this.label766.Name = "label766";
                this.comboBoxComandoAccensioneCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxComandoAccensioneCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxComandoAccensioneCaldaia, "comboBoxComandoAccensioneCaldaia");
                this.comboBoxComandoAccensioneCaldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxComandoAccensioneCaldaia.FormattingEnabled = true;
                this.comboBoxComandoAccensioneCaldaia.Name = "comboBoxComandoAccensioneCaldaia";
                this.comboBoxComandoAccensioneCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxComandoAccensioneCaldaia_SelectedIndexChanged);
                resources.ApplyResources(this.label858, "label858");
                this.label858.ForeColor = System.Drawing.Color.White;
                this.label858.Name = "label858";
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
                this.tabPage60.BackColor = System.Drawing.Color.DarkBlue;
                this.tabPage60.Controls.Add(this.groupBoxTMaxCaldaia);
                this.tabPage60.Controls.Add(this.label885);
                this.tabPage60.Controls.Add(this.comboBoxTMaxEnableCaldaia);
                resources.ApplyResources(this.tabPage60, "tabPage60");
                this.tabPage60.Name = "tabPage60";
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
                resources.ApplyResources(this.label878, "label878");
                this.label878.ForeColor = System.Drawing.Color.White;
                this.label878.Name = "label878";
                resources.ApplyResources(this.label900, "label900");
                this.label900.ForeColor = System.Drawing.Color.White;
                this.label900.Name = "label900";
                resources.ApplyResources(this.label901, "label901");
                this.label901.ForeColor = System.Drawing.Color.White;
                this.label901.Name = "label901";
                resources.ApplyResources(this.label902, "label902");
                this.label902.ForeColor = System.Drawing.Color.White;
                this.label902.Name = "label902";
                resources.ApplyResources(this.label903, "label903");
                this.label903.ForeColor = System.Drawing.Color.White;
                this.label903.Name = "label903";
                resources.ApplyResources(this.label904, "label904");
                this.label904.ForeColor = System.Drawing.Color.White;
                this.label904.Name = "label904";
                this.numericUpDownTMaxTempoComando3Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownTMaxTempoComando3Caldaia, "numericUpDownTMaxTempoComando3Caldaia");
                this.numericUpDownTMaxTempoComando3Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownTMaxTempoComando3Caldaia.Name = "numericUpDownTMaxTempoComando3Caldaia";
                this.comboBoxTMaxComando3Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMaxComando3Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMaxComando3Caldaia, "comboBoxTMaxComando3Caldaia");
                this.comboBoxTMaxComando3Caldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMaxComando3Caldaia.FormattingEnabled = true;
                this.comboBoxTMaxComando3Caldaia.Name = "comboBoxTMaxComando3Caldaia";
                this.comboBoxTMaxComando3Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMaxComando3Caldaia_SelectedIndexChanged);
                this.numericUpDownTMaxTempoComando2Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownTMaxTempoComando2Caldaia, "numericUpDownTMaxTempoComando2Caldaia");
                this.numericUpDownTMaxTempoComando2Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownTMaxTempoComando2Caldaia.Name = "numericUpDownTMaxTempoComando2Caldaia";
                this.numericUpDownTMaxTempoComando2Caldaia.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
                this.comboBoxTMaxComando2Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMaxComando2Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMaxComando2Caldaia, "comboBoxTMaxComando2Caldaia");
                this.comboBoxTMaxComando2Caldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMaxComando2Caldaia.FormattingEnabled = true;
                this.comboBoxTMaxComando2Caldaia.Name = "comboBoxTMaxComando2Caldaia";
                this.comboBoxTMaxComando2Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMaxComando2Caldaia_SelectedIndexChanged);
                this.numericUpDownTMaxTempoComando1Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownTMaxTempoComando1Caldaia, "numericUpDownTMaxTempoComando1Caldaia");
                this.numericUpDownTMaxTempoComando1Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownTMaxTempoComando1Caldaia.Name = "numericUpDownTMaxTempoComando1Caldaia";
                this.numericUpDownTMaxTempoComando1Caldaia.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
                this.comboBoxTMaxComando1Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMaxComando1Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMaxComando1Caldaia, "comboBoxTMaxComando1Caldaia");
                this.comboBoxTMaxComando1Caldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMaxComando1Caldaia.FormattingEnabled = true;
                this.comboBoxTMaxComando1Caldaia.Name = "comboBoxTMaxComando1Caldaia";
                this.comboBoxTMaxComando1Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMaxComando1Caldaia_SelectedIndexChanged);
                resources.ApplyResources(this.label905, "label905");
                this.label905.ForeColor = System.Drawing.Color.White;
                this.label905.Name = "label905";
                resources.ApplyResources(this.label860, "label860");
                this.label860.ForeColor = System.Drawing.Color.White;
                this.label860.Name = "label860";
                resources.ApplyResources(this.textBoxTMaxTestoCaldaia, "textBoxTMaxTestoCaldaia");
                this.textBoxTMaxTestoCaldaia.Name = "textBoxTMaxTestoCaldaia";
                resources.ApplyResources(this.label876, "label876");
                this.label876.ForeColor = System.Drawing.Color.White;
                this.label876.Name = "label876";
                resources.ApplyResources(this.checkBoxTMaxExeCom1Caldaia, "checkBoxTMaxExeCom1Caldaia");
                this.checkBoxTMaxExeCom1Caldaia.Name = "checkBoxTMaxExeCom1Caldaia";
                this.checkBoxTMaxExeCom1Caldaia.UseVisualStyleBackColor = true;
                this.checkBoxTMaxExeCom1Caldaia.CheckedChanged += new System.EventHandler(this.checkBoxTMaxExeCom1Caldaia_CheckedChanged);
                this.ButtonTMaxDestinatariCaldaia.BackColor = System.Drawing.Color.Transparent;
                resources.ApplyResources(this.ButtonTMaxDestinatariCaldaia, "ButtonTMaxDestinatariCaldaia");
                this.ButtonTMaxDestinatariCaldaia.Cursor = System.Windows.Forms.Cursors.Hand;
                this.ButtonTMaxDestinatariCaldaia.ForeColor = System.Drawing.Color.Black;
                this.ButtonTMaxDestinatariCaldaia.Name = "ButtonTMaxDestinatariCaldaia";
                this.ButtonTMaxDestinatariCaldaia.UseVisualStyleBackColor = false;
                this.ButtonTMaxDestinatariCaldaia.Click += new System.EventHandler(this.ButtonTMaxDestinatariCaldaia_Click);
                resources.ApplyResources(this.label877, "label877");
                this.label877.ForeColor = System.Drawing.Color.White;
                this.label877.Name = "label877";
                resources.ApplyResources(this.checkBoxTMaxInviaMailCaldaia, "checkBoxTMaxInviaMailCaldaia");
                this.checkBoxTMaxInviaMailCaldaia.Name = "checkBoxTMaxInviaMailCaldaia";
                this.checkBoxTMaxInviaMailCaldaia.UseVisualStyleBackColor = true;
                resources.ApplyResources(this.label879, "label879");
                this.label879.ForeColor = System.Drawing.Color.White;
                this.label879.Name = "label879";
                resources.ApplyResources(this.label880, "label880");
                this.label880.ForeColor = System.Drawing.Color.White;
                this.label880.Name = "label880";
                resources.ApplyResources(this.checkBoxTMaxInviaSmsCaldaia, "checkBoxTMaxInviaSmsCaldaia");
                this.checkBoxTMaxInviaSmsCaldaia.Name = "checkBoxTMaxInviaSmsCaldaia";
                this.checkBoxTMaxInviaSmsCaldaia.UseVisualStyleBackColor = true;
                resources.ApplyResources(this.label881, "label881");
                this.label881.ForeColor = System.Drawing.Color.White;
                this.label881.Name = "label881";
                resources.ApplyResources(this.textBoxUnitaTemp4, "textBoxUnitaTemp4");
                this.textBoxUnitaTemp4.Name = "textBoxUnitaTemp4";
                this.textBoxUnitaTemp4.ReadOnly = true;
                this.numericUpDownTMaxIsteresiCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.numericUpDownTMaxIsteresiCaldaia.DecimalPlaces = 1;
                resources.ApplyResources(this.numericUpDownTMaxIsteresiCaldaia, "numericUpDownTMaxIsteresiCaldaia");
                this.numericUpDownTMaxIsteresiCaldaia.ForeColor = System.Drawing.Color.Black;
                this.numericUpDownTMaxIsteresiCaldaia.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
                this.numericUpDownTMaxIsteresiCaldaia.Minimum = new decimal(new int[] {
            5,
            0,
            0,
            65536});
                this.numericUpDownTMaxIsteresiCaldaia.Name = "numericUpDownTMaxIsteresiCaldaia";
                this.numericUpDownTMaxIsteresiCaldaia.Value = new decimal(new int[] {
            5,
            0,
            0,
            65536});
                this.numericUpDownTMaxIsteresiCaldaia.Leave += new System.EventHandler(this.numericUpDownTMaxIsteresiCaldaia_Leave);
                resources.ApplyResources(this.label882, "label882");
                this.label882.ForeColor = System.Drawing.Color.White;
                this.label882.Name = "label882";
                resources.ApplyResources(this.textBoxUnitaTemp3, "textBoxUnitaTemp3");
                this.textBoxUnitaTemp3.Name = "textBoxUnitaTemp3";
                this.textBoxUnitaTemp3.ReadOnly = true;
                this.numericUpDownTMaxSogliaCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.numericUpDownTMaxSogliaCaldaia.DecimalPlaces = 1;
                resources.ApplyResources(this.numericUpDownTMaxSogliaCaldaia, "numericUpDownTMaxSogliaCaldaia");
                this.numericUpDownTMaxSogliaCaldaia.ForeColor = System.Drawing.Color.Black;
                this.numericUpDownTMaxSogliaCaldaia.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
                this.numericUpDownTMaxSogliaCaldaia.Minimum = new decimal(new int[] {
            273,
            0,
            0,
            -2147483648});
                this.numericUpDownTMaxSogliaCaldaia.Name = "numericUpDownTMaxSogliaCaldaia";
                resources.ApplyResources(this.label883, "label883");
                this.label883.ForeColor = System.Drawing.Color.White;
                this.label883.Name = "label883";
                resources.ApplyResources(this.label885, "label885");
                this.label885.ForeColor = System.Drawing.Color.White;
                this.label885.Name = "label885";
                this.comboBoxTMaxEnableCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMaxEnableCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMaxEnableCaldaia, "comboBoxTMaxEnableCaldaia");
                this.comboBoxTMaxEnableCaldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMaxEnableCaldaia.FormattingEnabled = true;
                this.comboBoxTMaxEnableCaldaia.Items.AddRange(new object[] {
            resources.GetString("comboBoxTMaxEnableCaldaia.Items"),
            resources.GetString("comboBoxTMaxEnableCaldaia.Items1")});
                this.comboBoxTMaxEnableCaldaia.Name = "comboBoxTMaxEnableCaldaia";
                this.comboBoxTMaxEnableCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMaxEnableCaldaia_SelectedIndexChanged);
                this.tabPage59.BackColor = System.Drawing.Color.DarkBlue;
                this.tabPage59.Controls.Add(this.groupBoxTMinCaldaia);
                this.tabPage59.Controls.Add(this.label898);
                this.tabPage59.Controls.Add(this.comboBoxTMinEnableCaldaia);
                resources.ApplyResources(this.tabPage59, "tabPage59");
                this.tabPage59.Name = "tabPage59";
                this.groupBoxTMinCaldaia.BackColor = System.Drawing.Color.Transparent;
                this.groupBoxTMinCaldaia.Controls.Add(this.groupBoxAzioniCaldaiaTmin);
                this.groupBoxTMinCaldaia.Controls.Add(this.label886);
                this.groupBoxTMinCaldaia.Controls.Add(this.textBoxTMinTestoCaldaia);
                this.groupBoxTMinCaldaia.Controls.Add(this.label889);
                this.groupBoxTMinCaldaia.Controls.Add(this.checkBoxTMinExeCom1Caldaia);
                this.groupBoxTMinCaldaia.Controls.Add(this.ButtonTMinDestinatariCaldaia);
                this.groupBoxTMinCaldaia.Controls.Add(this.label890);
                this.groupBoxTMinCaldaia.Controls.Add(this.checkBoxTMinInviaMailCaldaia);
                this.groupBoxTMinCaldaia.Controls.Add(this.label892);
                this.groupBoxTMinCaldaia.Controls.Add(this.label893);
                this.groupBoxTMinCaldaia.Controls.Add(this.checkBoxTMinInviaSmsCaldaia);
                this.groupBoxTMinCaldaia.Controls.Add(this.label894);
                this.groupBoxTMinCaldaia.Controls.Add(this.textBoxUnitaTemp6);
                this.groupBoxTMinCaldaia.Controls.Add(this.numericUpDownTMinIsteresiCaldaia);
                this.groupBoxTMinCaldaia.Controls.Add(this.label895);
                this.groupBoxTMinCaldaia.Controls.Add(this.textBoxUnitaTemp5);
                this.groupBoxTMinCaldaia.Controls.Add(this.numericUpDownTMinSogliaCaldaia);
                this.groupBoxTMinCaldaia.Controls.Add(this.label896);
                resources.ApplyResources(this.groupBoxTMinCaldaia, "groupBoxTMinCaldaia");
                this.groupBoxTMinCaldaia.ForeColor = System.Drawing.Color.White;
                this.groupBoxTMinCaldaia.Name = "groupBoxTMinCaldaia";
                this.groupBoxTMinCaldaia.TabStop = false;
                this.groupBoxAzioniCaldaiaTmin.BackColor = System.Drawing.Color.Transparent;
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.label874);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.label875);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.label884);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.label891);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.label906);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.label907);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.numericUpDownTMinTempoComando3Caldaia);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.comboBoxTMinComando3Caldaia);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.numericUpDownTMinTempoComando2Caldaia);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.comboBoxTMinComando2Caldaia);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.numericUpDownTMinTempoComando1Caldaia);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.comboBoxTMinComando1Caldaia);
                this.groupBoxAzioniCaldaiaTmin.Controls.Add(this.label908);
                this.groupBoxAzioniCaldaiaTmin.ForeColor = System.Drawing.Color.White;
                resources.ApplyResources(this.groupBoxAzioniCaldaiaTmin, "groupBoxAzioniCaldaiaTmin");
                this.groupBoxAzioniCaldaiaTmin.Name = "groupBoxAzioniCaldaiaTmin";
                this.groupBoxAzioniCaldaiaTmin.TabStop = false;
                resources.ApplyResources(this.label874, "label874");
                this.label874.ForeColor = System.Drawing.Color.White;
                this.label874.Name = "label874";
                resources.ApplyResources(this.label875, "label875");
                this.label875.ForeColor = System.Drawing.Color.White;
                this.label875.Name = "label875";
                resources.ApplyResources(this.label884, "label884");
                this.label884.ForeColor = System.Drawing.Color.White;
                this.label884.Name = "label884";
                resources.ApplyResources(this.label891, "label891");
                this.label891.ForeColor = System.Drawing.Color.White;
                this.label891.Name = "label891";
                resources.ApplyResources(this.label906, "label906");
                this.label906.ForeColor = System.Drawing.Color.White;
                this.label906.Name = "label906";
                resources.ApplyResources(this.label907, "label907");
                this.label907.ForeColor = System.Drawing.Color.White;
                this.label907.Name = "label907";
                this.numericUpDownTMinTempoComando3Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownTMinTempoComando3Caldaia, "numericUpDownTMinTempoComando3Caldaia");
                this.numericUpDownTMinTempoComando3Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownTMinTempoComando3Caldaia.Name = "numericUpDownTMinTempoComando3Caldaia";
                this.comboBoxTMinComando3Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMinComando3Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMinComando3Caldaia, "comboBoxTMinComando3Caldaia");
                this.comboBoxTMinComando3Caldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMinComando3Caldaia.FormattingEnabled = true;
                this.comboBoxTMinComando3Caldaia.Name = "comboBoxTMinComando3Caldaia";
                this.comboBoxTMinComando3Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMinComando3Caldaia_SelectedIndexChanged);
                this.numericUpDownTMinTempoComando2Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownTMinTempoComando2Caldaia, "numericUpDownTMinTempoComando2Caldaia");
                this.numericUpDownTMinTempoComando2Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownTMinTempoComando2Caldaia.Name = "numericUpDownTMinTempoComando2Caldaia";
                this.numericUpDownTMinTempoComando2Caldaia.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT2_ValueChanged);
                this.comboBoxTMinComando2Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMinComando2Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMinComando2Caldaia, "comboBoxTMinComando2Caldaia");
                this.comboBoxTMinComando2Caldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMinComando2Caldaia.FormattingEnabled = true;
                this.comboBoxTMinComando2Caldaia.Name = "comboBoxTMinComando2Caldaia";
                this.comboBoxTMinComando2Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMinComando2Caldaia_SelectedIndexChanged);
                this.numericUpDownTMinTempoComando1Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                resources.ApplyResources(this.numericUpDownTMinTempoComando1Caldaia, "numericUpDownTMinTempoComando1Caldaia");
                this.numericUpDownTMinTempoComando1Caldaia.Maximum = new decimal(new int[] {
            65535,
            0,
            0,
            0});
                this.numericUpDownTMinTempoComando1Caldaia.Name = "numericUpDownTMinTempoComando1Caldaia";
                this.numericUpDownTMinTempoComando1Caldaia.Leave += new System.EventHandler(this.numericUpDownTempoComandoOUT1_ValueChanged);
                this.comboBoxTMinComando1Caldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMinComando1Caldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMinComando1Caldaia, "comboBoxTMinComando1Caldaia");
                this.comboBoxTMinComando1Caldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMinComando1Caldaia.FormattingEnabled = true;
                this.comboBoxTMinComando1Caldaia.Name = "comboBoxTMinComando1Caldaia";
                this.comboBoxTMinComando1Caldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMinComando1Caldaia_SelectedIndexChanged);
                resources.ApplyResources(this.label908, "label908");
                this.label908.ForeColor = System.Drawing.Color.White;
                this.label908.Name = "label908";
                resources.ApplyResources(this.label886, "label886");
                this.label886.ForeColor = System.Drawing.Color.White;
                this.label886.Name = "label886";
                resources.ApplyResources(this.textBoxTMinTestoCaldaia, "textBoxTMinTestoCaldaia");
                this.textBoxTMinTestoCaldaia.Name = "textBoxTMinTestoCaldaia";
                resources.ApplyResources(this.label889, "label889");
                this.label889.ForeColor = System.Drawing.Color.White;
                this.label889.Name = "label889";
                resources.ApplyResources(this.checkBoxTMinExeCom1Caldaia, "checkBoxTMinExeCom1Caldaia");
                this.checkBoxTMinExeCom1Caldaia.Name = "checkBoxTMinExeCom1Caldaia";
                this.checkBoxTMinExeCom1Caldaia.UseVisualStyleBackColor = true;
                this.checkBoxTMinExeCom1Caldaia.CheckedChanged += new System.EventHandler(this.checkBoxTMinExeCom1Caldaia_CheckedChanged);
                this.ButtonTMinDestinatariCaldaia.BackColor = System.Drawing.Color.Transparent;
                resources.ApplyResources(this.ButtonTMinDestinatariCaldaia, "ButtonTMinDestinatariCaldaia");
                this.ButtonTMinDestinatariCaldaia.Cursor = System.Windows.Forms.Cursors.Hand;
                this.ButtonTMinDestinatariCaldaia.ForeColor = System.Drawing.Color.Black;
                this.ButtonTMinDestinatariCaldaia.Name = "ButtonTMinDestinatariCaldaia";
                this.ButtonTMinDestinatariCaldaia.UseVisualStyleBackColor = false;
                this.ButtonTMinDestinatariCaldaia.Click += new System.EventHandler(this.ButtonTMinDestinatariCaldaia_Click);
                resources.ApplyResources(this.label890, "label890");
                this.label890.ForeColor = System.Drawing.Color.White;
                this.label890.Name = "label890";
                resources.ApplyResources(this.checkBoxTMinInviaMailCaldaia, "checkBoxTMinInviaMailCaldaia");
                this.checkBoxTMinInviaMailCaldaia.Name = "checkBoxTMinInviaMailCaldaia";
                this.checkBoxTMinInviaMailCaldaia.UseVisualStyleBackColor = true;
                resources.ApplyResources(this.label892, "label892");
                this.label892.ForeColor = System.Drawing.Color.White;
                this.label892.Name = "label892";
                resources.ApplyResources(this.label893, "label893");
                this.label893.ForeColor = System.Drawing.Color.White;
                this.label893.Name = "label893";
                resources.ApplyResources(this.checkBoxTMinInviaSmsCaldaia, "checkBoxTMinInviaSmsCaldaia");
                this.checkBoxTMinInviaSmsCaldaia.Name = "checkBoxTMinInviaSmsCaldaia";
                this.checkBoxTMinInviaSmsCaldaia.UseVisualStyleBackColor = true;
                resources.ApplyResources(this.label894, "label894");
                this.label894.ForeColor = System.Drawing.Color.White;
                this.label894.Name = "label894";
                resources.ApplyResources(this.textBoxUnitaTemp6, "textBoxUnitaTemp6");
                this.textBoxUnitaTemp6.Name = "textBoxUnitaTemp6";
                this.textBoxUnitaTemp6.ReadOnly = true;
                this.numericUpDownTMinIsteresiCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.numericUpDownTMinIsteresiCaldaia.DecimalPlaces = 1;
                resources.ApplyResources(this.numericUpDownTMinIsteresiCaldaia, "numericUpDownTMinIsteresiCaldaia");
                this.numericUpDownTMinIsteresiCaldaia.ForeColor = System.Drawing.Color.Black;
                this.numericUpDownTMinIsteresiCaldaia.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
                this.numericUpDownTMinIsteresiCaldaia.Minimum = new decimal(new int[] {
            5,
            0,
            0,
            65536});
                this.numericUpDownTMinIsteresiCaldaia.Name = "numericUpDownTMinIsteresiCaldaia";
                this.numericUpDownTMinIsteresiCaldaia.Value = new decimal(new int[] {
            5,
            0,
            0,
            65536});
                this.numericUpDownTMinIsteresiCaldaia.Leave += new System.EventHandler(this.numericUpDownTMinIsteresiCaldaia_Leave);
                resources.ApplyResources(this.label895, "label895");
                this.label895.ForeColor = System.Drawing.Color.White;
                this.label895.Name = "label895";
                resources.ApplyResources(this.textBoxUnitaTemp5, "textBoxUnitaTemp5");
                this.textBoxUnitaTemp5.Name = "textBoxUnitaTemp5";
                this.textBoxUnitaTemp5.ReadOnly = true;
                this.numericUpDownTMinSogliaCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.numericUpDownTMinSogliaCaldaia.DecimalPlaces = 1;
                resources.ApplyResources(this.numericUpDownTMinSogliaCaldaia, "numericUpDownTMinSogliaCaldaia");
                this.numericUpDownTMinSogliaCaldaia.ForeColor = System.Drawing.Color.Black;
                this.numericUpDownTMinSogliaCaldaia.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
                this.numericUpDownTMinSogliaCaldaia.Minimum = new decimal(new int[] {
            273,
            0,
            0,
            -2147483648});
                this.numericUpDownTMinSogliaCaldaia.Name = "numericUpDownTMinSogliaCaldaia";
                resources.ApplyResources(this.label896, "label896");
                this.label896.ForeColor = System.Drawing.Color.White;
                this.label896.Name = "label896";
                resources.ApplyResources(this.label898, "label898");
                this.label898.ForeColor = System.Drawing.Color.White;
                this.label898.Name = "label898";
                this.comboBoxTMinEnableCaldaia.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxTMinEnableCaldaia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxTMinEnableCaldaia, "comboBoxTMinEnableCaldaia");
                this.comboBoxTMinEnableCaldaia.ForeColor = System.Drawing.Color.Black;
                this.comboBoxTMinEnableCaldaia.FormattingEnabled = true;
                this.comboBoxTMinEnableCaldaia.Items.AddRange(new object[] {
            resources.GetString("comboBoxTMinEnableCaldaia.Items"),
            resources.GetString("comboBoxTMinEnableCaldaia.Items1")});
                this.comboBoxTMinEnableCaldaia.Name = "comboBoxTMinEnableCaldaia";
                this.comboBoxTMinEnableCaldaia.SelectedIndexChanged += new System.EventHandler(this.comboBoxTMinEnableCaldaia_SelectedIndexChanged);
                resources.ApplyResources(this.label899, "label899");
                this.label899.ForeColor = System.Drawing.Color.White;
                this.label899.Name = "label899";

                this.tabPage50.BackColor = System.Drawing.Color.DarkBlue;
                this.tabPage50.Controls.Add(this.label920);
                this.tabPage50.Controls.Add(this.comboBoxEnableSimEstesa);
                this.tabPage50.Controls.Add(this.label919);
                this.tabPage50.Controls.Add(this.dataGridViewSimEstesa);
                this.tabPage50.Controls.Add(this.GroupBoxRubricaEstesa);
                this.tabPage50.Controls.Add(this.ProgressBarSim);
                resources.ApplyResources(this.tabPage50, "tabPage50");
                this.tabPage50.Name = "tabPage50";
                resources.ApplyResources(this.label920, "label920");
                this.label920.ForeColor = System.Drawing.Color.White;
                this.label920.Name = "label920";
                this.comboBoxEnableSimEstesa.BackColor = System.Drawing.Color.LightSkyBlue;
                this.comboBoxEnableSimEstesa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
                resources.ApplyResources(this.comboBoxEnableSimEstesa, "comboBoxEnableSimEstesa");
                this.comboBoxEnableSimEstesa.ForeColor = System.Drawing.Color.Black;
                this.comboBoxEnableSimEstesa.FormattingEnabled = true;
                this.comboBoxEnableSimEstesa.Items.AddRange(new object[] {
            resources.GetString("comboBoxEnableSimEstesa.Items"),
            resources.GetString("comboBoxEnableSimEstesa.Items1")});
                this.comboBoxEnableSimEstesa.Name = "comboBoxEnableSimEstesa";
                this.comboBoxEnableSimEstesa.SelectedIndexChanged += new System.EventHandler(this.comboBoxEnableSimEstesa_SelectedIndexChanged);
                
                resources.ApplyResources(this.label919, "label919");
                this.label919.ForeColor = System.Drawing.Color.White;
                this.label919.Name = "label919";
                this.dataGridViewSimEstesa.AllowUserToAddRows = false;
                this.dataGridViewSimEstesa.AllowUserToDeleteRows = false;
                this.dataGridViewSimEstesa.AllowUserToResizeColumns = false;
                this.dataGridViewSimEstesa.AllowUserToResizeRows = false;
                this.dataGridViewSimEstesa.BackgroundColor = System.Drawing.Color.LightSteelBlue;
                this.dataGridViewSimEstesa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
                dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter;
                dataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control;
                dataGridViewCellStyle4.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
                dataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText;
                dataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight;
                dataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
                dataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.True;
                this.dataGridViewSimEstesa.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle4;
                this.dataGridViewSimEstesa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
                
            }
    }
}
