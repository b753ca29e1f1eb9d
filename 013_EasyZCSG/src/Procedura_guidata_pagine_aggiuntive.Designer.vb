Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        RichTextBox53.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox53, "RichTextBox53")
        RichTextBox53.BackgroundImage = Nothing
        RichTextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox53.Name = "RichTextBox53"
        RichTextBox54.AccessibleDescription = Nothing
        RichTextBox54.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox54, "RichTextBox54")
        RichTextBox54.BackgroundImage = Nothing
        RichTextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox54.Name = "RichTextBox54"
        GroupBox24.AccessibleDescription = Nothing
        GroupBox24.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        GroupBox24.BackgroundImage = Nothing
        GroupBox24.Controls.Add(Me.RichTextBox55)
        GroupBox24.Controls.Add(Me.RichTextBox56)
        GroupBox24.Controls.Add(Me.RichTextBox57)
        GroupBox24.Controls.Add(Me.TextBox10)
        GroupBox24.Controls.Add(Me.TrackBar2)
        GroupBox24.Font = Nothing
        GroupBox24.Name = "GroupBox24"
        GroupBox24.TabStop = False
        RichTextBox55.AccessibleDescription = Nothing
        RichTextBox55.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox55, "RichTextBox55")
        RichTextBox55.BackgroundImage = Nothing
        RichTextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox55.Name = "RichTextBox55"
        RichTextBox56.AccessibleDescription = Nothing
        RichTextBox56.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox56, "RichTextBox56")
        RichTextBox56.BackgroundImage = Nothing
        RichTextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox56.Name = "RichTextBox56"
        RichTextBox57.AccessibleDescription = Nothing
        RichTextBox57.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox57, "RichTextBox57")
        RichTextBox57.BackgroundImage = Nothing
        RichTextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox57.Name = "RichTextBox57"
        TextBox10.AccessibleDescription = Nothing
        TextBox10.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        TextBox10.BackColor = System.Drawing.SystemColors.WindowFrame
        TextBox10.BackgroundImage = Nothing
        TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox10.ForeColor = System.Drawing.Color.Red
        TextBox10.Name = "TextBox10"
        TrackBar2.AccessibleDescription = Nothing
        TrackBar2.AccessibleName = Nothing
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        TrackBar2.BackColor = System.Drawing.Color.Red
        TrackBar2.BackgroundImage = Nothing
        TrackBar2.Font = Nothing
        TrackBar2.LargeChange = 1
        TrackBar2.Name = "TrackBar2"
        TrackBar2.Value = 10
        TabPage21.AccessibleDescription = Nothing
        TabPage21.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        TabPage21.BackgroundImage = Nothing
        TabPage21.Controls.Add(Me.GroupBox25)
        TabPage21.Controls.Add(Me.GroupBox26)
        TabPage21.Controls.Add(Me.RichTextBox60)
        TabPage21.Font = Nothing
        TabPage21.Name = "TabPage21"
        TabPage21.UseVisualStyleBackColor = True
        GroupBox25.AccessibleDescription = Nothing
        GroupBox25.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        GroupBox25.BackgroundImage = Nothing
        GroupBox25.Controls.Add(Me.ComboBox22)
        GroupBox25.Controls.Add(Me.RichTextBox58)
        GroupBox25.Font = Nothing
        GroupBox25.Name = "GroupBox25"
        GroupBox25.TabStop = False
        ComboBox22.AccessibleDescription = Nothing
        ComboBox22.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        ComboBox22.BackgroundImage = Nothing
        ComboBox22.FormattingEnabled = True
        ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1")})
        ComboBox22.Name = "ComboBox22"
        RichTextBox58.AccessibleDescription = Nothing
        RichTextBox58.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox58, "RichTextBox58")
        RichTextBox58.BackgroundImage = Nothing
        RichTextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox58.Name = "RichTextBox58"
        GroupBox26.AccessibleDescription = Nothing
        GroupBox26.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        GroupBox26.BackgroundImage = Nothing
        GroupBox26.Controls.Add(Me.ComboBox23)
        GroupBox26.Controls.Add(Me.RichTextBox59)
        GroupBox26.Font = Nothing
        GroupBox26.Name = "GroupBox26"
        GroupBox26.TabStop = False
        ComboBox23.AccessibleDescription = Nothing
        ComboBox23.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        ComboBox23.BackgroundImage = Nothing
        ComboBox23.FormattingEnabled = True
        ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1"), resources.GetString("ComboBox23.Items2")})
        ComboBox23.Name = "ComboBox23"
        RichTextBox59.AccessibleDescription = Nothing
        RichTextBox59.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox59, "RichTextBox59")
        RichTextBox59.BackgroundImage = Nothing
        RichTextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox59.Name = "RichTextBox59"
        RichTextBox60.AccessibleDescription = Nothing
        RichTextBox60.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox60, "RichTextBox60")
        RichTextBox60.BackgroundImage = Nothing
        RichTextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox60.Name = "RichTextBox60"
        TabPage22.AccessibleDescription = Nothing
        TabPage22.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        TabPage22.BackgroundImage = Nothing
        TabPage22.Controls.Add(Me.RichTextBox61)
        TabPage22.Controls.Add(Me.Label32)
        TabPage22.Controls.Add(Me.TextBox11)
        TabPage22.Controls.Add(Me.GroupBox27)
        TabPage22.Controls.Add(Me.GroupBox28)
        TabPage22.Controls.Add(Me.RichTextBox68)
        TabPage22.Font = Nothing
        TabPage22.Name = "TabPage22"
        TabPage22.UseVisualStyleBackColor = True
        RichTextBox61.AccessibleDescription = Nothing
        RichTextBox61.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox61, "RichTextBox61")
        RichTextBox61.BackgroundImage = Nothing
        RichTextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox61.Name = "RichTextBox61"
        Label32.AccessibleDescription = Nothing
        Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Label32.Font = Nothing
        Label32.Name = "Label32"
        TextBox11.AccessibleDescription = Nothing
        TextBox11.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        TextBox11.BackgroundImage = Nothing
        TextBox11.Font = Nothing
        TextBox11.Name = "TextBox11"
        GroupBox27.AccessibleDescription = Nothing
        GroupBox27.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        GroupBox27.BackgroundImage = Nothing
        GroupBox27.Controls.Add(Me.ComboBox24)
        GroupBox27.Controls.Add(Me.RichTextBox62)
        GroupBox27.Controls.Add(Me.RichTextBox63)
        GroupBox27.Controls.Add(Me.TextBox12)
        GroupBox27.Controls.Add(Me.RichTextBox64)
        GroupBox27.Controls.Add(Me.NumericUpDown11)
        GroupBox27.Font = Nothing
        GroupBox27.Name = "GroupBox27"
        GroupBox27.TabStop = False
        ComboBox24.AccessibleDescription = Nothing
        ComboBox24.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        ComboBox24.BackgroundImage = Nothing
        ComboBox24.FormattingEnabled = True
        ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1"), resources.GetString("ComboBox24.Items2"), resources.GetString("ComboBox24.Items3"), resources.GetString("ComboBox24.Items4"), resources.GetString("ComboBox24.Items5"), resources.GetString("ComboBox24.Items6"), resources.GetString("ComboBox24.Items7")})
        ComboBox24.Name = "ComboBox24"
        RichTextBox62.AccessibleDescription = Nothing
        RichTextBox62.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox62, "RichTextBox62")
        RichTextBox62.BackgroundImage = Nothing
        RichTextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox62.Name = "RichTextBox62"
        RichTextBox63.AccessibleDescription = Nothing
        RichTextBox63.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox63, "RichTextBox63")
        RichTextBox63.BackgroundImage = Nothing
        RichTextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox63.Name = "RichTextBox63"
        TextBox12.AccessibleDescription = Nothing
        TextBox12.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        TextBox12.BackColor = System.Drawing.SystemColors.WindowFrame
        TextBox12.BackgroundImage = Nothing
        TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox12.ForeColor = System.Drawing.Color.Red
        TextBox12.Name = "TextBox12"
        RichTextBox64.AccessibleDescription = Nothing
        RichTextBox64.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox64, "RichTextBox64")
        RichTextBox64.BackgroundImage = Nothing
        RichTextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox64.Name = "RichTextBox64"
        NumericUpDown11.AccessibleDescription = Nothing
        NumericUpDown11.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        NumericUpDown11.Name = "NumericUpDown11"
        GroupBox28.AccessibleDescription = Nothing
        GroupBox28.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        GroupBox28.BackgroundImage = Nothing
        GroupBox28.Controls.Add(Me.ComboBox25)
        GroupBox28.Controls.Add(Me.RichTextBox65)
        GroupBox28.Controls.Add(Me.RichTextBox66)
        GroupBox28.Controls.Add(Me.TextBox13)
        GroupBox28.Controls.Add(Me.RichTextBox67)
        GroupBox28.Controls.Add(Me.NumericUpDown12)
        GroupBox28.Font = Nothing
        GroupBox28.Name = "GroupBox28"
        GroupBox28.TabStop = False
        ComboBox25.AccessibleDescription = Nothing
        ComboBox25.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        ComboBox25.BackgroundImage = Nothing
        ComboBox25.FormattingEnabled = True
        ComboBox25.Items.AddRange(New Object() {resources.GetString("ComboBox25.Items"), resources.GetString("ComboBox25.Items1"), resources.GetString("ComboBox25.Items2"), resources.GetString("ComboBox25.Items3"), resources.GetString("ComboBox25.Items4"), resources.GetString("ComboBox25.Items5"), resources.GetString("ComboBox25.Items6"), resources.GetString("ComboBox25.Items7"), resources.GetString("ComboBox25.Items8")})
        ComboBox25.Name = "ComboBox25"
        RichTextBox65.AccessibleDescription = Nothing
        RichTextBox65.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox65, "RichTextBox65")
        RichTextBox65.BackgroundImage = Nothing
        RichTextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox65.Name = "RichTextBox65"
        RichTextBox66.AccessibleDescription = Nothing
        RichTextBox66.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox66, "RichTextBox66")
        RichTextBox66.BackgroundImage = Nothing
        RichTextBox66.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox66.Name = "RichTextBox66"
        TextBox13.AccessibleDescription = Nothing
        TextBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        TextBox13.BackColor = System.Drawing.SystemColors.WindowFrame
        TextBox13.BackgroundImage = Nothing
        TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox13.ForeColor = System.Drawing.Color.Red
        TextBox13.Name = "TextBox13"
        RichTextBox67.AccessibleDescription = Nothing
        RichTextBox67.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox67, "RichTextBox67")
        RichTextBox67.BackgroundImage = Nothing
        RichTextBox67.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox67.Name = "RichTextBox67"
        NumericUpDown12.AccessibleDescription = Nothing
        NumericUpDown12.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        NumericUpDown12.Name = "NumericUpDown12"
        RichTextBox68.AccessibleDescription = Nothing
        RichTextBox68.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox68, "RichTextBox68")
        RichTextBox68.BackgroundImage = Nothing
        RichTextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox68.Name = "RichTextBox68"
        TabPage23.AccessibleDescription = Nothing
        TabPage23.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        TabPage23.BackgroundImage = Nothing
        TabPage23.Controls.Add(Me.GroupBox29)
        TabPage23.Controls.Add(Me.GroupBox30)
        TabPage23.Controls.Add(Me.GroupBox31)
        TabPage23.Controls.Add(Me.GroupBox32)
        TabPage23.Controls.Add(Me.GroupBox33)
        TabPage23.Controls.Add(Me.RichTextBox74)
        TabPage23.Font = Nothing
        TabPage23.Name = "TabPage23"
        TabPage23.UseVisualStyleBackColor = True
        GroupBox29.AccessibleDescription = Nothing
        GroupBox29.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        GroupBox29.BackgroundImage = Nothing
        GroupBox29.Controls.Add(Me.ComboBox26)
        GroupBox29.Controls.Add(Me.RichTextBox69)
        GroupBox29.Font = Nothing
        GroupBox29.Name = "GroupBox29"
        GroupBox29.TabStop = False
        ComboBox26.AccessibleDescription = Nothing
        ComboBox26.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        ComboBox26.BackgroundImage = Nothing
        ComboBox26.FormattingEnabled = True
        ComboBox26.Items.AddRange(New Object() {resources.GetString("ComboBox26.Items"), resources.GetString("ComboBox26.Items1")})
        ComboBox26.Name = "ComboBox26"
        RichTextBox69.AccessibleDescription = Nothing
        RichTextBox69.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox69, "RichTextBox69")
        RichTextBox69.BackgroundImage = Nothing
        RichTextBox69.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox69.Name = "RichTextBox69"
        GroupBox30.AccessibleDescription = Nothing
        GroupBox30.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        GroupBox30.BackgroundImage = Nothing
        GroupBox30.Controls.Add(Me.NumericUpDown13)
        GroupBox30.Controls.Add(Me.RichTextBox70)
        GroupBox30.Font = Nothing
        GroupBox30.Name = "GroupBox30"
        GroupBox30.TabStop = False
        NumericUpDown13.AccessibleDescription = Nothing
        NumericUpDown13.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        NumericUpDown13.BackColor = System.Drawing.Color.Black
        NumericUpDown13.BorderStyle = System.Windows.Forms.BorderStyle.None
        NumericUpDown13.ForeColor = System.Drawing.Color.Red
        NumericUpDown13.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        NumericUpDown13.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        NumericUpDown13.Name = "NumericUpDown13"
        RichTextBox70.AccessibleDescription = Nothing
        RichTextBox70.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox70, "RichTextBox70")
        RichTextBox70.BackgroundImage = Nothing
        RichTextBox70.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox70.Name = "RichTextBox70"
        GroupBox31.AccessibleDescription = Nothing
        GroupBox31.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        GroupBox31.BackgroundImage = Nothing
        GroupBox31.Controls.Add(Me.NumericUpDown14)
        GroupBox31.Controls.Add(Me.RichTextBox71)
        GroupBox31.Font = Nothing
        GroupBox31.Name = "GroupBox31"
        GroupBox31.TabStop = False
        NumericUpDown14.AccessibleDescription = Nothing
        NumericUpDown14.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        NumericUpDown14.BackColor = System.Drawing.Color.Black
        NumericUpDown14.BorderStyle = System.Windows.Forms.BorderStyle.None
        NumericUpDown14.ForeColor = System.Drawing.Color.Red
        NumericUpDown14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        NumericUpDown14.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        NumericUpDown14.Name = "NumericUpDown14"
        RichTextBox71.AccessibleDescription = Nothing
        RichTextBox71.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox71, "RichTextBox71")
        RichTextBox71.BackgroundImage = Nothing
        RichTextBox71.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox71.Name = "RichTextBox71"
        GroupBox32.AccessibleDescription = Nothing
        GroupBox32.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        GroupBox32.BackgroundImage = Nothing
        GroupBox32.Controls.Add(Me.ComboBox27)
        GroupBox32.Controls.Add(Me.RichTextBox72)
        GroupBox32.Font = Nothing
        GroupBox32.Name = "GroupBox32"
        GroupBox32.TabStop = False
        ComboBox27.AccessibleDescription = Nothing
        ComboBox27.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        ComboBox27.BackgroundImage = Nothing
        ComboBox27.FormattingEnabled = True
        ComboBox27.Items.AddRange(New Object() {resources.GetString("ComboBox27.Items"), resources.GetString("ComboBox27.Items1"), resources.GetString("ComboBox27.Items2"), resources.GetString("ComboBox27.Items3")})
        ComboBox27.Name = "ComboBox27"
        RichTextBox72.AccessibleDescription = Nothing
        RichTextBox72.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox72, "RichTextBox72")
        RichTextBox72.BackgroundImage = Nothing
        RichTextBox72.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox72.Name = "RichTextBox72"
        GroupBox33.AccessibleDescription = Nothing
        GroupBox33.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        GroupBox33.BackgroundImage = Nothing
        GroupBox33.Controls.Add(Me.ComboBox28)
        GroupBox33.Controls.Add(Me.RichTextBox73)
        GroupBox33.Font = Nothing
        GroupBox33.Name = "GroupBox33"
        GroupBox33.TabStop = False
        ComboBox28.AccessibleDescription = Nothing
        ComboBox28.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        ComboBox28.BackgroundImage = Nothing
        ComboBox28.FormattingEnabled = True
        ComboBox28.Items.AddRange(New Object() {resources.GetString("ComboBox28.Items"), resources.GetString("ComboBox28.Items1")})
        ComboBox28.Name = "ComboBox28"
        RichTextBox73.AccessibleDescription = Nothing
        RichTextBox73.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox73, "RichTextBox73")
        RichTextBox73.BackgroundImage = Nothing
        RichTextBox73.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox73.Name = "RichTextBox73"
        RichTextBox74.AccessibleDescription = Nothing
        RichTextBox74.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox74, "RichTextBox74")
        RichTextBox74.BackgroundImage = Nothing
        RichTextBox74.BorderStyle = System.Windows.Forms.BorderStyle.None
        RichTextBox74.Name = "RichTextBox74"
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.RichTextBox25)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Font = Nothing
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.DratefenGroupBoxCellFullScale.ResumeLayout(False)
        Me.DratefenGroupBoxCellFullScale.PerformLayout()
        CType(Me.CellFullScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox11.ResumeLayout(False)
        Me.DratefenGroupBox11.PerformLayout()
        Me.DratefenGroupBox10.ResumeLayout(False)
        Me.DratefenGroupBox10.PerformLayout()
        CType(Me.SenseRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxKnownWeight.ResumeLayout(False)
        Me.GroupBoxKnownWeight.PerformLayout()
        CType(Me.KnownWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.DratefenGroupBox12.ResumeLayout(False)
        Me.DratefenGroupBox12.PerformLayout()
        CType(Me.SampleNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBoxNCNO.ResumeLayout(False)
        Me.GroupBoxNCNO.PerformLayout()
        Me.GroupBoxThreshold.ResumeLayout(False)
        Me.GroupBoxThreshold.PerformLayout()
        CType(Me.Threshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDigOutConf.ResumeLayout(False)
        Me.GroupBoxDigOutConf.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        CType(Me.Picture1_SW1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        CType(Me.PictureBoxStable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNegative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOverweight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxContatori.ResumeLayout(False)
        Me.GroupBoxContatori.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.DratefenGroupBox15.ResumeLayout(False)
        Me.DratefenGroupBox15.PerformLayout()
        CType(Me.CANAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox14.ResumeLayout(False)
        Me.DratefenGroupBox14.PerformLayout()
        CType(Me.DTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox13.ResumeLayout(False)
        Me.DratefenGroupBox13.PerformLayout()
        CType(Me.MinShortWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxShortWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.DratefenGroupBox9.ResumeLayout(False)
        Me.DratefenGroupBox9.PerformLayout()
        Me.DratefenGroupBox8.ResumeLayout(False)
        Me.DratefenGroupBox8.PerformLayout()
        Me.DratefenGroupBox5.ResumeLayout(False)
        Me.DratefenGroupBox17.ResumeLayout(False)
        Me.DratefenGroupBox17.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.DratefenGroupBox7.ResumeLayout(False)
        Me.DratefenGroupBox7.PerformLayout()
        Me.DratefenGroupBox1.ResumeLayout(False)
        Me.DratefenGroupBox1.PerformLayout()
        CType(Me.NumericUpDownKnownWeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox6.ResumeLayout(False)
        Me.DratefenGroupBox2.ResumeLayout(False)
        Me.DratefenGroupBox2.PerformLayout()
        Me.DratefenGroupBox3.ResumeLayout(False)
        Me.DratefenGroupBox3.PerformLayout()
        Me.DratefenGroupBox4.ResumeLayout(False)
        Me.DratefenGroupBox4.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
