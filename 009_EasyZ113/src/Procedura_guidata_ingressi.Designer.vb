Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label204.AccessibleDescription = Nothing
        Me.Label204.AccessibleName = Nothing
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.ForeColor = System.Drawing.Color.White
        Me.Label204.Name = "Label204"
        Me.Label205.AccessibleDescription = Nothing
        Me.Label205.AccessibleName = Nothing
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = System.Drawing.Color.White
        Me.Label205.Name = "Label205"
        Me.TextBox23.AccessibleDescription = Nothing
        Me.TextBox23.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.BackgroundImage = Nothing
        Me.TextBox23.Name = "TextBox23"
        Me.NumericUpDown30.AccessibleDescription = Nothing
        Me.NumericUpDown30.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown30.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label206.AccessibleDescription = Nothing
        Me.Label206.AccessibleName = Nothing
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.Color.White
        Me.Label206.Name = "Label206"
        Me.TextBox24.AccessibleDescription = Nothing
        Me.TextBox24.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.BackgroundImage = Nothing
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.NumericUpDown31.AccessibleDescription = Nothing
        Me.NumericUpDown31.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown31.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.TextBox25.AccessibleDescription = Nothing
        Me.TextBox25.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.BackgroundImage = Nothing
        Me.TextBox25.Name = "TextBox25"
        Me.Label207.AccessibleDescription = Nothing
        Me.Label207.AccessibleName = Nothing
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.Color.White
        Me.Label207.Name = "Label207"
        Me.NumericUpDown32.AccessibleDescription = Nothing
        Me.NumericUpDown32.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown32.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        Me.Label208.AccessibleDescription = Nothing
        Me.Label208.AccessibleName = Nothing
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.ForeColor = System.Drawing.Color.White
        Me.Label208.Name = "Label208"
        Me.ComboBox5.AccessibleDescription = Nothing
        Me.ComboBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox5.BackgroundImage = Nothing
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3")})
        Me.ComboBox5.Name = "ComboBox5"
        Me.Label68.AccessibleDescription = Nothing
        Me.Label68.AccessibleName = Nothing
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        Me.Label81.AccessibleDescription = Nothing
        Me.Label81.AccessibleName = Nothing
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Name = "Label81"
        Me.Label92.AccessibleDescription = Nothing
        Me.Label92.AccessibleName = Nothing
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        Me.Label98.AccessibleDescription = Nothing
        Me.Label98.AccessibleName = Nothing
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        Me.NumericUpDown1.AccessibleDescription = Nothing
        Me.NumericUpDown1.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label108.AccessibleDescription = Nothing
        Me.Label108.AccessibleName = Nothing
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        Me.NumericUpDown2.AccessibleDescription = Nothing
        Me.NumericUpDown2.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextBox1.AccessibleDescription = Nothing
        Me.TextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackgroundImage = Nothing
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.NumericUpDown3.AccessibleDescription = Nothing
        Me.NumericUpDown3.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.TextBox2.AccessibleDescription = Nothing
        Me.TextBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.BackgroundImage = Nothing
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.Label114.AccessibleDescription = Nothing
        Me.Label114.AccessibleName = Nothing
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        Me.NumericUpDown4.AccessibleDescription = Nothing
        Me.NumericUpDown4.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.Label117.AccessibleDescription = Nothing
        Me.Label117.AccessibleName = Nothing
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Name = "Label117"
        Me.Label66.AccessibleDescription = Nothing
        Me.Label66.AccessibleName = Nothing
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        Me.Label70.AccessibleDescription = Nothing
        Me.Label70.AccessibleName = Nothing
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        Me.Label75.AccessibleDescription = Nothing
        Me.Label75.AccessibleName = Nothing
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        Me.Label76.AccessibleDescription = Nothing
        Me.Label76.AccessibleName = Nothing
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        Me.Label80.AccessibleDescription = Nothing
        Me.Label80.AccessibleName = Nothing
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Name = "Label80"
        Me.NumericUpDown15.AccessibleDescription = Nothing
        Me.NumericUpDown15.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown15, "NumericUpDown15")
        Me.NumericUpDown15.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown15.DecimalPlaces = 3
        Me.NumericUpDown15.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown15.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown20.AccessibleDescription = Nothing
        Me.NumericUpDown20.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown20, "NumericUpDown20")
        Me.NumericUpDown20.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown20.DecimalPlaces = 3
        Me.NumericUpDown20.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown20.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.NumericUpDown20.Value = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Label82.AccessibleDescription = Nothing
        Me.Label82.AccessibleName = Nothing
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        Me.Tab.AccessibleDescription = Nothing
        Me.Tab.AccessibleName = Nothing
        resources.ApplyResources(Me.Tab, "Tab")
        Me.Tab.BackgroundImage = Nothing
        Me.Tab.Controls.Add(Me.TabPage35)
        Me.Tab.Controls.Add(Me.TabPage30)
        Me.Tab.Controls.Add(Me.TabPage31)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.Controls.Add(Me.TabPage26)
        Me.Tab.Controls.Add(Me.TabPage27)
        Me.Tab.Controls.Add(Me.TabPage28)
        Me.Tab.Controls.Add(Me.TabPage29)
        Me.Tab.Controls.Add(Me.TabPage33)
        Me.Tab.Controls.Add(Me.TabPage1)
        Me.Tab.Controls.Add(Me.TabPage7)
        Me.Tab.Controls.Add(Me.TabPage5)
        Me.Tab.Controls.Add(Me.TabPage6)
        Me.Tab.Controls.Add(Me.TabPage8)
        Me.Tab.Controls.Add(Me.TabPage9)
        Me.Tab.Controls.Add(Me.TabPage10)
        Me.Tab.Controls.Add(Me.TabPage11)
        Me.Tab.Controls.Add(Me.TabPage12)
        Me.Tab.Controls.Add(Me.TabPage24)
        Me.Tab.Font = Nothing
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.TabPage35.AccessibleDescription = Nothing
        Me.TabPage35.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.BackColor = System.Drawing.Color.Transparent
        Me.TabPage35.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage35.Controls.Add(Me.Label45)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_version)
        Me.TabPage35.Controls.Add(Me.Label123)
        Me.TabPage35.Font = Nothing
        Me.TabPage35.Name = "TabPage35"
        Me.Label45.AccessibleDescription = Nothing
        Me.Label45.AccessibleName = Nothing
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Name = "Label45"
        Me.Label124.AccessibleDescription = Nothing
        Me.Label124.AccessibleName = Nothing
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Name = "Label124"
        Me.Label_version.AccessibleDescription = Nothing
        Me.Label_version.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_version, "Label_version")
        Me.Label_version.ForeColor = System.Drawing.Color.Red
        Me.Label_version.Name = "Label_version"
        Me.Label123.AccessibleDescription = Nothing
        Me.Label123.AccessibleName = Nothing
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Name = "Label123"
        Me.TabPage30.AccessibleDescription = Nothing
        Me.TabPage30.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.BackColor = System.Drawing.Color.Transparent
        Me.TabPage30.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage30.Controls.Add(Me.PictureBox1)
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.Label104)
        Me.TabPage30.Controls.Add(Me.Label102)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Font = Nothing
        Me.TabPage30.ForeColor = System.Drawing.Color.Black
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.ConnessioneZ113
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.Label103.AccessibleDescription = Nothing
        Me.Label103.AccessibleName = Nothing
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        Me.Label104.AccessibleDescription = Nothing
        Me.Label104.AccessibleName = Nothing
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        Me.Label102.AccessibleDescription = Nothing
        Me.Label102.AccessibleName = Nothing
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Name = "Label102"
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        Me.btnOffline.AccessibleDescription = Nothing
        Me.btnOffline.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOffline.BackgroundImage = My.Resources.Resources.offline_trasp_Z
        Me.btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOffline.Font = Nothing
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        Me.btnRicercaAut.AccessibleDescription = Nothing
        Me.btnRicercaAut.AccessibleName = Nothing
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaAut.BackgroundImage = Nothing
        Me.btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaAut.Font = Nothing
        Me.btnRicercaAut.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        Me.TabPage31.AccessibleDescription = Nothing
        Me.TabPage31.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.BackColor = System.Drawing.Color.Transparent
        Me.TabPage31.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.Font = Nothing
        Me.TabPage31.ForeColor = System.Drawing.Color.Black
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        Me.Label107.AccessibleDescription = Nothing
        Me.Label107.AccessibleName = Nothing
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Name = "Label107"
        Me.Label106.AccessibleDescription = Nothing
        Me.Label106.AccessibleName = Nothing
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        Me.btnStopRicAut.AccessibleDescription = Nothing
        Me.btnStopRicAut.AccessibleName = Nothing
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopRicAut.BackgroundImage = Nothing
        Me.btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopRicAut.Font = Nothing
        Me.btnStopRicAut.Image = My.Resources.Resources.stop_trasp
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        Me.pBarRicercaAut.AccessibleDescription = Nothing
        Me.pBarRicercaAut.AccessibleName = Nothing
        resources.ApplyResources(Me.pBarRicercaAut, "pBarRicercaAut")
        Me.pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.pBarRicercaAut.BackgroundImage = Nothing
        Me.pBarRicercaAut.Font = Nothing
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Value = 50
        Me.TabPage2.AccessibleDescription = Nothing
        Me.TabPage2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.Controls.Add(Me.GroupBoxIngresso1)
        Me.TabPage2.Font = Nothing
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.GroupBoxIngresso1.AccessibleDescription = Nothing
        Me.GroupBoxIngresso1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxIngresso1, "GroupBoxIngresso1")
        Me.GroupBoxIngresso1.BackgroundImage = Nothing
        Me.GroupBoxIngresso1.Controls.Add(Me.Label_Filtraggio)
        Me.GroupBoxIngresso1.Controls.Add(Me.DratefenGroupBox_TC_CJ)
        Me.GroupBoxIngresso1.Controls.Add(Me.ComboBox_Reiezione)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label56)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label53)
        Me.GroupBoxIngresso1.Controls.Add(Me.TrackBar_Filtraggio)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label198)
        Me.GroupBoxIngresso1.Controls.Add(Me.CmbBoxInputType)
        Me.GroupBoxIngresso1.Controls.Add(Me.Label8)
        Me.GroupBoxIngresso1.Font = Nothing
        Me.GroupBoxIngresso1.ForeColor = System.Drawing.Color.White
        Me.GroupBoxIngresso1.Name = "GroupBoxIngresso1"
        Me.GroupBoxIngresso1.TabStop = False
        Me.Label_Filtraggio.AccessibleDescription = Nothing
        Me.Label_Filtraggio.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_Filtraggio, "Label_Filtraggio")
        Me.Label_Filtraggio.ForeColor = System.Drawing.Color.White
        Me.Label_Filtraggio.Name = "Label_Filtraggio"
        Me.DratefenGroupBox_TC_CJ.AccessibleDescription = Nothing
        Me.DratefenGroupBox_TC_CJ.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBox_TC_CJ, "DratefenGroupBox_TC_CJ")
        Me.DratefenGroupBox_TC_CJ.BackgroundImage = Nothing
        Me.DratefenGroupBox_TC_CJ.Controls.Add(Me.ComboBox_ColdJunction)
        Me.DratefenGroupBox_TC_CJ.Controls.Add(Me.Label_GiuntoFreddo_CorrenteAttiva)
        Me.DratefenGroupBox_TC_CJ.Font = Nothing
        Me.DratefenGroupBox_TC_CJ.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox_TC_CJ.Name = "DratefenGroupBox_TC_CJ"
        Me.DratefenGroupBox_TC_CJ.TabStop = False
        Me.ComboBox_ColdJunction.AccessibleDescription = Nothing
        Me.ComboBox_ColdJunction.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox_ColdJunction, "ComboBox_ColdJunction")
        Me.ComboBox_ColdJunction.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_ColdJunction.BackgroundImage = Nothing
        Me.ComboBox_ColdJunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ColdJunction.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_ColdJunction.FormattingEnabled = True
        Me.ComboBox_ColdJunction.Items.AddRange(New Object() {resources.GetString("ComboBox_ColdJunction.Items"), resources.GetString("ComboBox_ColdJunction.Items1")})
        Me.ComboBox_ColdJunction.Name = "ComboBox_ColdJunction"
        Me.Label_GiuntoFreddo_CorrenteAttiva.AccessibleDescription = Nothing
        Me.Label_GiuntoFreddo_CorrenteAttiva.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_GiuntoFreddo_CorrenteAttiva, "Label_GiuntoFreddo_CorrenteAttiva")
        Me.Label_GiuntoFreddo_CorrenteAttiva.ForeColor = System.Drawing.Color.White
        Me.Label_GiuntoFreddo_CorrenteAttiva.Name = "Label_GiuntoFreddo_CorrenteAttiva"
        Me.ComboBox_Reiezione.AccessibleDescription = Nothing
        Me.ComboBox_Reiezione.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox_Reiezione, "ComboBox_Reiezione")
        Me.ComboBox_Reiezione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_Reiezione.BackgroundImage = Nothing
        Me.ComboBox_Reiezione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Reiezione.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Reiezione.FormattingEnabled = True
        Me.ComboBox_Reiezione.Items.AddRange(New Object() {resources.GetString("ComboBox_Reiezione.Items"), resources.GetString("ComboBox_Reiezione.Items1")})
        Me.ComboBox_Reiezione.Name = "ComboBox_Reiezione"
        Me.Label56.AccessibleDescription = Nothing
        Me.Label56.AccessibleName = Nothing
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        Me.Label53.AccessibleDescription = Nothing
        Me.Label53.AccessibleName = Nothing
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        Me.TrackBar_Filtraggio.AccessibleDescription = Nothing
        Me.TrackBar_Filtraggio.AccessibleName = Nothing
        resources.ApplyResources(Me.TrackBar_Filtraggio, "TrackBar_Filtraggio")
        Me.TrackBar_Filtraggio.BackColor = System.Drawing.Color.RoyalBlue
        Me.TrackBar_Filtraggio.BackgroundImage = Nothing
        Me.TrackBar_Filtraggio.Font = Nothing
        Me.TrackBar_Filtraggio.LargeChange = 1
        Me.TrackBar_Filtraggio.Maximum = 19
        Me.TrackBar_Filtraggio.Name = "TrackBar_Filtraggio"
        Me.Label198.AccessibleDescription = Nothing
        Me.Label198.AccessibleName = Nothing
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.ForeColor = System.Drawing.Color.White
        Me.Label198.Name = "Label198"
        Me.CmbBoxInputType.AccessibleDescription = Nothing
        Me.CmbBoxInputType.AccessibleName = Nothing
        resources.ApplyResources(Me.CmbBoxInputType, "CmbBoxInputType")
        Me.CmbBoxInputType.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CmbBoxInputType.BackgroundImage = Nothing
        Me.CmbBoxInputType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBoxInputType.ForeColor = System.Drawing.Color.Black
        Me.CmbBoxInputType.FormattingEnabled = True
        Me.CmbBoxInputType.Items.AddRange(New Object() {resources.GetString("CmbBoxInputType.Items"), resources.GetString("CmbBoxInputType.Items1"), resources.GetString("CmbBoxInputType.Items2"), resources.GetString("CmbBoxInputType.Items3"), resources.GetString("CmbBoxInputType.Items4"), resources.GetString("CmbBoxInputType.Items5"), resources.GetString("CmbBoxInputType.Items6"), resources.GetString("CmbBoxInputType.Items7"), resources.GetString("CmbBoxInputType.Items8"), resources.GetString("CmbBoxInputType.Items9"), resources.GetString("CmbBoxInputType.Items10"), resources.GetString("CmbBoxInputType.Items11"), resources.GetString("CmbBoxInputType.Items12"), resources.GetString("CmbBoxInputType.Items13"), resources.GetString("CmbBoxInputType.Items14"), resources.GetString("CmbBoxInputType.Items15"), resources.GetString("CmbBoxInputType.Items16"), resources.GetString("CmbBoxInputType.Items17"), resources.GetString("CmbBoxInputType.Items18"), resources.GetString("CmbBoxInputType.Items19"), resources.GetString("CmbBoxInputType.Items20"), resources.GetString("CmbBoxInputType.Items21"), resources.GetString("CmbBoxInputType.Items22")})
        Me.CmbBoxInputType.Name = "CmbBoxInputType"
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        Me.TabPage3.AccessibleDescription = Nothing
        Me.TabPage3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.GroupBoxBurn)
        Me.TabPage3.Controls.Add(Me.GroupBoxAnalisiRange)
        Me.TabPage3.Controls.Add(Me.ComboBox_BurnAttivo)
        Me.TabPage3.Controls.Add(Me.Label153)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.ComboBoxFail)
        Me.TabPage3.Controls.Add(Me.Label96)
        Me.TabPage3.Font = Nothing
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.GroupBoxBurn.AccessibleDescription = Nothing
        Me.GroupBoxBurn.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxBurn, "GroupBoxBurn")
        Me.GroupBoxBurn.BackgroundImage = Nothing
        Me.GroupBoxBurn.Controls.Add(Me.ComboBoxComportamentoBurn)
        Me.GroupBoxBurn.Controls.Add(Me.Label40)
        Me.GroupBoxBurn.Controls.Add(Me.Label_VienePortatoA)
        Me.GroupBoxBurn.Controls.Add(Me.Label47)
        Me.GroupBoxBurn.Controls.Add(Me.ComboBox6)
        Me.GroupBoxBurn.Controls.Add(Me.Label65)
        Me.GroupBoxBurn.Font = Nothing
        Me.GroupBoxBurn.ForeColor = System.Drawing.Color.White
        Me.GroupBoxBurn.Name = "GroupBoxBurn"
        Me.GroupBoxBurn.TabStop = False
        Me.ComboBoxComportamentoBurn.AccessibleDescription = Nothing
        Me.ComboBoxComportamentoBurn.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxComportamentoBurn, "ComboBoxComportamentoBurn")
        Me.ComboBoxComportamentoBurn.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComportamentoBurn.BackgroundImage = Nothing
        Me.ComboBoxComportamentoBurn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxComportamentoBurn.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComportamentoBurn.FormattingEnabled = True
        Me.ComboBoxComportamentoBurn.Items.AddRange(New Object() {resources.GetString("ComboBoxComportamentoBurn.Items"), resources.GetString("ComboBoxComportamentoBurn.Items1")})
        Me.ComboBoxComportamentoBurn.Name = "ComboBoxComportamentoBurn"
        Me.Label40.AccessibleDescription = Nothing
        Me.Label40.AccessibleName = Nothing
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        Me.Label_VienePortatoA.AccessibleDescription = Nothing
        Me.Label_VienePortatoA.AccessibleName = Nothing
        resources.ApplyResources(Me.Label_VienePortatoA, "Label_VienePortatoA")
        Me.Label_VienePortatoA.ForeColor = System.Drawing.Color.White
        Me.Label_VienePortatoA.Name = "Label_VienePortatoA"
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        Me.ComboBox6.AccessibleDescription = Nothing
        Me.ComboBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox6.BackgroundImage = Nothing
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {resources.GetString("ComboBox6.Items"), resources.GetString("ComboBox6.Items1")})
        Me.ComboBox6.Name = "ComboBox6"
        Me.Label65.AccessibleDescription = Nothing
        Me.Label65.AccessibleName = Nothing
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        Me.GroupBoxAnalisiRange.AccessibleDescription = Nothing
        Me.GroupBoxAnalisiRange.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxAnalisiRange, "GroupBoxAnalisiRange")
        Me.GroupBoxAnalisiRange.BackgroundImage = Nothing
        Me.GroupBoxAnalisiRange.Controls.Add(Me.LabelValoreMinInput)
        Me.GroupBoxAnalisiRange.Controls.Add(Me.LabelValoreMaxInput)
        Me.GroupBoxAnalisiRange.Controls.Add(Me.NumericUpDownStartInputValue)
        Me.GroupBoxAnalisiRange.Controls.Add(Me.NumericUpDownStopInputValue)
        Me.GroupBoxAnalisiRange.Controls.Add(Me.Label121)
        Me.GroupBoxAnalisiRange.Controls.Add(Me.Label122)
        Me.GroupBoxAnalisiRange.Controls.Add(Me.DratefenGroupBoxFailRange)
        Me.GroupBoxAnalisiRange.Controls.Add(Me.Label97)
        Me.GroupBoxAnalisiRange.Font = Nothing
        Me.GroupBoxAnalisiRange.ForeColor = System.Drawing.Color.White
        Me.GroupBoxAnalisiRange.Name = "GroupBoxAnalisiRange"
        Me.GroupBoxAnalisiRange.TabStop = False
        Me.LabelValoreMinInput.AccessibleDescription = Nothing
        Me.LabelValoreMinInput.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreMinInput, "LabelValoreMinInput")
        Me.LabelValoreMinInput.ForeColor = System.Drawing.Color.White
        Me.LabelValoreMinInput.Name = "LabelValoreMinInput"
        Me.LabelValoreMaxInput.AccessibleDescription = Nothing
        Me.LabelValoreMaxInput.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreMaxInput, "LabelValoreMaxInput")
        Me.LabelValoreMaxInput.ForeColor = System.Drawing.Color.White
        Me.LabelValoreMaxInput.Name = "LabelValoreMaxInput"
        Me.NumericUpDownStartInputValue.AccessibleDescription = Nothing
        Me.NumericUpDownStartInputValue.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownStartInputValue, "NumericUpDownStartInputValue")
        Me.NumericUpDownStartInputValue.DecimalPlaces = 3
        Me.NumericUpDownStartInputValue.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownStartInputValue.Name = "NumericUpDownStartInputValue"
        Me.NumericUpDownStopInputValue.AccessibleDescription = Nothing
        Me.NumericUpDownStopInputValue.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownStopInputValue, "NumericUpDownStopInputValue")
        Me.NumericUpDownStopInputValue.DecimalPlaces = 3
        Me.NumericUpDownStopInputValue.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownStopInputValue.Name = "NumericUpDownStopInputValue"
        Me.Label121.AccessibleDescription = Nothing
        Me.Label121.AccessibleName = Nothing
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Name = "Label121"
        Me.Label122.AccessibleDescription = Nothing
        Me.Label122.AccessibleName = Nothing
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.Color.White
        Me.Label122.Name = "Label122"
        Me.DratefenGroupBoxFailRange.AccessibleDescription = Nothing
        Me.DratefenGroupBoxFailRange.AccessibleName = Nothing
        resources.ApplyResources(Me.DratefenGroupBoxFailRange, "DratefenGroupBoxFailRange")
        Me.DratefenGroupBoxFailRange.BackgroundImage = Nothing
        Me.DratefenGroupBoxFailRange.Controls.Add(Me.ComboBoxComportamentoFail)
        Me.DratefenGroupBoxFailRange.Controls.Add(Me.Label48)
        Me.DratefenGroupBoxFailRange.Controls.Add(Me.Label54)
        Me.DratefenGroupBoxFailRange.Controls.Add(Me.Label91)
        Me.DratefenGroupBoxFailRange.Controls.Add(Me.ComboBox8)
        Me.DratefenGroupBoxFailRange.Controls.Add(Me.Label95)
        Me.DratefenGroupBoxFailRange.Font = Nothing
        Me.DratefenGroupBoxFailRange.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBoxFailRange.Name = "DratefenGroupBoxFailRange"
        Me.DratefenGroupBoxFailRange.TabStop = False
        Me.ComboBoxComportamentoFail.AccessibleDescription = Nothing
        Me.ComboBoxComportamentoFail.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxComportamentoFail, "ComboBoxComportamentoFail")
        Me.ComboBoxComportamentoFail.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxComportamentoFail.BackgroundImage = Nothing
        Me.ComboBoxComportamentoFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxComportamentoFail.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxComportamentoFail.FormattingEnabled = True
        Me.ComboBoxComportamentoFail.Items.AddRange(New Object() {resources.GetString("ComboBoxComportamentoFail.Items"), resources.GetString("ComboBoxComportamentoFail.Items1")})
        Me.ComboBoxComportamentoFail.Name = "ComboBoxComportamentoFail"
        Me.Label48.AccessibleDescription = Nothing
        Me.Label48.AccessibleName = Nothing
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        Me.Label54.AccessibleDescription = Nothing
        Me.Label54.AccessibleName = Nothing
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        Me.Label91.AccessibleDescription = Nothing
        Me.Label91.AccessibleName = Nothing
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        Me.ComboBox8.AccessibleDescription = Nothing
        Me.ComboBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox8.BackgroundImage = Nothing
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.ForeColor = System.Drawing.Color.Black
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {resources.GetString("ComboBox8.Items"), resources.GetString("ComboBox8.Items1")})
        Me.ComboBox8.Name = "ComboBox8"
        Me.Label95.AccessibleDescription = Nothing
        Me.Label95.AccessibleName = Nothing
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Name = "Label95"
        Me.Label97.AccessibleDescription = Nothing
        Me.Label97.AccessibleName = Nothing
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Name = "Label97"
        Me.ComboBox_BurnAttivo.AccessibleDescription = Nothing
        Me.ComboBox_BurnAttivo.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox_BurnAttivo, "ComboBox_BurnAttivo")
        Me.ComboBox_BurnAttivo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox_BurnAttivo.BackgroundImage = Nothing
        Me.ComboBox_BurnAttivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_BurnAttivo.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_BurnAttivo.FormattingEnabled = True
        Me.ComboBox_BurnAttivo.Items.AddRange(New Object() {resources.GetString("ComboBox_BurnAttivo.Items"), resources.GetString("ComboBox_BurnAttivo.Items1")})
        Me.ComboBox_BurnAttivo.Name = "ComboBox_BurnAttivo"
        Me.Label153.AccessibleDescription = Nothing
        Me.Label153.AccessibleName = Nothing
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Name = "Label153"
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        Me.ComboBoxFail.AccessibleDescription = Nothing
        Me.ComboBoxFail.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxFail, "ComboBoxFail")
        Me.ComboBoxFail.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFail.BackgroundImage = Nothing
        Me.ComboBoxFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFail.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFail.FormattingEnabled = True
        Me.ComboBoxFail.Items.AddRange(New Object() {resources.GetString("ComboBoxFail.Items"), resources.GetString("ComboBoxFail.Items1")})
        Me.ComboBoxFail.Name = "ComboBoxFail"
        Me.Label96.AccessibleDescription = Nothing
        Me.Label96.AccessibleName = Nothing
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Name = "Label96"
        Me.TabPage4.AccessibleDescription = Nothing
        Me.TabPage4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.ComboBoxAlarmType1)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.GroupBoxUscita1)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Font = Nothing
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.ComboBoxAlarmType1.AccessibleDescription = Nothing
        Me.ComboBoxAlarmType1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxAlarmType1, "ComboBoxAlarmType1")
        Me.ComboBoxAlarmType1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxAlarmType1.BackgroundImage = Nothing
        Me.ComboBoxAlarmType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAlarmType1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxAlarmType1.FormattingEnabled = True
        Me.ComboBoxAlarmType1.Items.AddRange(New Object() {resources.GetString("ComboBoxAlarmType1.Items"), resources.GetString("ComboBoxAlarmType1.Items1"), resources.GetString("ComboBoxAlarmType1.Items2"), resources.GetString("ComboBoxAlarmType1.Items3")})
        Me.ComboBoxAlarmType1.Name = "ComboBoxAlarmType1"
        Me.Label64.AccessibleDescription = Nothing
        Me.Label64.AccessibleName = Nothing
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        Me.GroupBoxUscita1.AccessibleDescription = Nothing
        Me.GroupBoxUscita1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBoxUscita1, "GroupBoxUscita1")
        Me.GroupBoxUscita1.BackgroundImage = Nothing
        Me.GroupBoxUscita1.Controls.Add(Me.Label112)
        Me.GroupBoxUscita1.Controls.Add(Me.NumericUpDownDelayRecovery1)
        Me.GroupBoxUscita1.Controls.Add(Me.Label115)
        Me.GroupBoxUscita1.Controls.Add(Me.Label109)
        Me.GroupBoxUscita1.Controls.Add(Me.NumericUpDownDelayShoot1)
        Me.GroupBoxUscita1.Controls.Add(Me.Label111)
        Me.GroupBoxUscita1.Controls.Add(Me.LabelValoreSogliaLow1)
        Me.GroupBoxUscita1.Controls.Add(Me.LabelValoreSogliaHigh1)
        Me.GroupBoxUscita1.Controls.Add(Me.LabelValoreIsteresi1)
        Me.GroupBoxUscita1.Controls.Add(Me.NumericUpDownSogliaLow1)
        Me.GroupBoxUscita1.Controls.Add(Me.NumericUpDownSogliaHigh1)
        Me.GroupBoxUscita1.Controls.Add(Me.NumericUpDownIsteresi1)
        Me.GroupBoxUscita1.Controls.Add(Me.ComboBoxOutType1)
        Me.GroupBoxUscita1.Controls.Add(Me.LabelSogliaLow1)
        Me.GroupBoxUscita1.Controls.Add(Me.LabelSogliaHigh1)
        Me.GroupBoxUscita1.Controls.Add(Me.Label1)
        Me.GroupBoxUscita1.Controls.Add(Me.LabelIsteresi1)
        Me.GroupBoxUscita1.Font = Nothing
        Me.GroupBoxUscita1.ForeColor = System.Drawing.Color.White
        Me.GroupBoxUscita1.Name = "GroupBoxUscita1"
        Me.GroupBoxUscita1.TabStop = False
        Me.Label112.AccessibleDescription = Nothing
        Me.Label112.AccessibleName = Nothing
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        Me.NumericUpDownDelayRecovery1.AccessibleDescription = Nothing
        Me.NumericUpDownDelayRecovery1.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownDelayRecovery1, "NumericUpDownDelayRecovery1")
        Me.NumericUpDownDelayRecovery1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownDelayRecovery1.Name = "NumericUpDownDelayRecovery1"
        Me.Label115.AccessibleDescription = Nothing
        Me.Label115.AccessibleName = Nothing
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Name = "Label115"
        Me.Label109.AccessibleDescription = Nothing
        Me.Label109.AccessibleName = Nothing
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        Me.NumericUpDownDelayShoot1.AccessibleDescription = Nothing
        Me.NumericUpDownDelayShoot1.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownDelayShoot1, "NumericUpDownDelayShoot1")
        Me.NumericUpDownDelayShoot1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDownDelayShoot1.Name = "NumericUpDownDelayShoot1"
        Me.Label111.AccessibleDescription = Nothing
        Me.Label111.AccessibleName = Nothing
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        Me.LabelValoreSogliaLow1.AccessibleDescription = Nothing
        Me.LabelValoreSogliaLow1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreSogliaLow1, "LabelValoreSogliaLow1")
        Me.LabelValoreSogliaLow1.ForeColor = System.Drawing.Color.White
        Me.LabelValoreSogliaLow1.Name = "LabelValoreSogliaLow1"
        Me.LabelValoreSogliaHigh1.AccessibleDescription = Nothing
        Me.LabelValoreSogliaHigh1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreSogliaHigh1, "LabelValoreSogliaHigh1")
        Me.LabelValoreSogliaHigh1.ForeColor = System.Drawing.Color.White
        Me.LabelValoreSogliaHigh1.Name = "LabelValoreSogliaHigh1"
        Me.LabelValoreIsteresi1.AccessibleDescription = Nothing
        Me.LabelValoreIsteresi1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelValoreIsteresi1, "LabelValoreIsteresi1")
        Me.LabelValoreIsteresi1.ForeColor = System.Drawing.Color.White
        Me.LabelValoreIsteresi1.Name = "LabelValoreIsteresi1"
        Me.NumericUpDownSogliaLow1.AccessibleDescription = Nothing
        Me.NumericUpDownSogliaLow1.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownSogliaLow1, "NumericUpDownSogliaLow1")
        Me.NumericUpDownSogliaLow1.DecimalPlaces = 3
        Me.NumericUpDownSogliaLow1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownSogliaLow1.Name = "NumericUpDownSogliaLow1"
        Me.NumericUpDownSogliaHigh1.AccessibleDescription = Nothing
        Me.NumericUpDownSogliaHigh1.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownSogliaHigh1, "NumericUpDownSogliaHigh1")
        Me.NumericUpDownSogliaHigh1.DecimalPlaces = 3
        Me.NumericUpDownSogliaHigh1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownSogliaHigh1.Name = "NumericUpDownSogliaHigh1"
        Me.NumericUpDownIsteresi1.AccessibleDescription = Nothing
        Me.NumericUpDownIsteresi1.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDownIsteresi1, "NumericUpDownIsteresi1")
        Me.NumericUpDownIsteresi1.DecimalPlaces = 3
        Me.NumericUpDownIsteresi1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDownIsteresi1.Name = "NumericUpDownIsteresi1"
        Me.ComboBoxOutType1.AccessibleDescription = Nothing
        Me.ComboBoxOutType1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBoxOutType1, "ComboBoxOutType1")
        Me.ComboBoxOutType1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOutType1.BackgroundImage = Nothing
        Me.ComboBoxOutType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOutType1.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOutType1.FormattingEnabled = True
        Me.ComboBoxOutType1.Items.AddRange(New Object() {resources.GetString("ComboBoxOutType1.Items"), resources.GetString("ComboBoxOutType1.Items1")})
        Me.ComboBoxOutType1.Name = "ComboBoxOutType1"
        Me.LabelSogliaLow1.AccessibleDescription = Nothing
        Me.LabelSogliaLow1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelSogliaLow1, "LabelSogliaLow1")
        Me.LabelSogliaLow1.ForeColor = System.Drawing.Color.White
        Me.LabelSogliaLow1.Name = "LabelSogliaLow1"
        Me.LabelSogliaHigh1.AccessibleDescription = Nothing
        Me.LabelSogliaHigh1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelSogliaHigh1, "LabelSogliaHigh1")
        Me.LabelSogliaHigh1.ForeColor = System.Drawing.Color.White
        Me.LabelSogliaHigh1.Name = "LabelSogliaHigh1"
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        Me.LabelIsteresi1.AccessibleDescription = Nothing
        Me.LabelIsteresi1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelIsteresi1, "LabelIsteresi1")
        Me.LabelIsteresi1.ForeColor = System.Drawing.Color.White
        Me.LabelIsteresi1.Name = "LabelIsteresi1"
        Me.Label78.AccessibleDescription = Nothing
        Me.Label78.AccessibleName = Nothing
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        Me.TabPage26.AccessibleDescription = Nothing
        Me.TabPage26.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.Font = Nothing
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        Me.TabPage26.Name = "TabPage26"
    End Sub

End Class
