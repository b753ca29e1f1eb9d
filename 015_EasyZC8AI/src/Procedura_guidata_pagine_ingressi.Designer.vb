Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.numIN2high.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN2high.Name = "numIN2high"
        Me.numIN2high.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.lblIN2fineScala, "lblIN2fineScala")
        Me.lblIN2fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN2fineScala.Name = "lblIN2fineScala"
        Me.numIN2fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN2fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN2fineScala, "numIN2fineScala")
        Me.numIN2fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN2fineScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN2fineScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN2fineScala.Name = "numIN2fineScala"
        Me.numIN2fineScala.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        Me.numIN2low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN2low, "numIN2low")
        Me.numIN2low.ForeColor = System.Drawing.Color.Black
        Me.numIN2low.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN2low.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN2low.Name = "numIN2low"
        Me.numIN2low.Value = New Decimal(New Integer() {30000, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.lblIN2inizioScala, "lblIN2inizioScala")
        Me.lblIN2inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN2inizioScala.Name = "lblIN2inizioScala"
        Me.numIN2inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN2inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN2inizioScala, "numIN2inizioScala")
        Me.numIN2inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN2inizioScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN2inizioScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN2inizioScala.Name = "numIN2inizioScala"
        Me.numIN2inizioScala.Value = New Decimal(New Integer() {10, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        Me.cmbIN1tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN1tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN1tipo, "cmbIN1tipo")
        Me.cmbIN1tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbIN1tipo.FormattingEnabled = True
        Me.cmbIN1tipo.Items.AddRange(New Object() {resources.GetString("cmbIN1tipo.Items"), resources.GetString("cmbIN1tipo.Items1"), resources.GetString("cmbIN1tipo.Items2")})
        Me.cmbIN1tipo.Name = "cmbIN1tipo"
        Me.gbIN1.Controls.Add(Me.numIN1convHigh)
        Me.gbIN1.Controls.Add(Me.lblIN1fineScala)
        Me.gbIN1.Controls.Add(Me.numIN1fineScala)
        Me.gbIN1.Controls.Add(Me.Label65)
        Me.gbIN1.Controls.Add(Me.Label66)
        Me.gbIN1.Controls.Add(Me.numIN1low)
        Me.gbIN1.Controls.Add(Me.lblIN1inizioScala)
        Me.gbIN1.Controls.Add(Me.numIN1inizioScala)
        Me.gbIN1.Controls.Add(Me.Label12)
        Me.gbIN1.Controls.Add(Me.Label8)
        Me.gbIN1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbIN1, "gbIN1")
        Me.gbIN1.Name = "gbIN1"
        Me.gbIN1.TabStop = False
        Me.numIN1convHigh.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN1convHigh, "numIN1convHigh")
        Me.numIN1convHigh.ForeColor = System.Drawing.Color.Black
        Me.numIN1convHigh.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN1convHigh.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN1convHigh.Name = "numIN1convHigh"
        Me.numIN1convHigh.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.lblIN1fineScala, "lblIN1fineScala")
        Me.lblIN1fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN1fineScala.Name = "lblIN1fineScala"
        Me.numIN1fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN1fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN1fineScala, "numIN1fineScala")
        Me.numIN1fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN1fineScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN1fineScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN1fineScala.Name = "numIN1fineScala"
        Me.numIN1fineScala.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        Me.numIN1low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN1low, "numIN1low")
        Me.numIN1low.ForeColor = System.Drawing.Color.Black
        Me.numIN1low.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN1low.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN1low.Name = "numIN1low"
        Me.numIN1low.Value = New Decimal(New Integer() {30000, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.lblIN1inizioScala, "lblIN1inizioScala")
        Me.lblIN1inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN1inizioScala.Name = "lblIN1inizioScala"
        Me.numIN1inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN1inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN1inizioScala, "numIN1inizioScala")
        Me.numIN1inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN1inizioScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN1inizioScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN1inizioScala.Name = "numIN1inizioScala"
        Me.numIN1inizioScala.Value = New Decimal(New Integer() {10, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        Me.cmbIN1filtro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN1filtro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN1filtro, "cmbIN1filtro")
        Me.cmbIN1filtro.ForeColor = System.Drawing.Color.Black
        Me.cmbIN1filtro.FormattingEnabled = True
        Me.cmbIN1filtro.Items.AddRange(New Object() {resources.GetString("cmbIN1filtro.Items"), resources.GetString("cmbIN1filtro.Items1"), resources.GetString("cmbIN1filtro.Items2"), resources.GetString("cmbIN1filtro.Items3"), resources.GetString("cmbIN1filtro.Items4"), resources.GetString("cmbIN1filtro.Items5"), resources.GetString("cmbIN1filtro.Items6"), resources.GetString("cmbIN1filtro.Items7")})
        Me.cmbIN1filtro.Name = "cmbIN1filtro"
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Name = "Label147"
        Me.cmbIN1rej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN1rej.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN1rej, "cmbIN1rej")
        Me.cmbIN1rej.ForeColor = System.Drawing.Color.Black
        Me.cmbIN1rej.FormattingEnabled = True
        Me.cmbIN1rej.Items.AddRange(New Object() {resources.GetString("cmbIN1rej.Items"), resources.GetString("cmbIN1rej.Items1")})
        Me.cmbIN1rej.Name = "cmbIN1rej"
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Name = "Label130"
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Controls.Add(Me.cmbIN4tipo)
        Me.TabPage3.Controls.Add(Me.gbIN4)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.cmbIN3tipo)
        Me.TabPage3.Controls.Add(Me.gbIN3)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.cmbIN3filtro)
        Me.TabPage3.Controls.Add(Me.cmbIN3rej)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.Label70)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        Me.cmbIN4tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN4tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN4tipo, "cmbIN4tipo")
        Me.cmbIN4tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbIN4tipo.FormattingEnabled = True
        Me.cmbIN4tipo.Items.AddRange(New Object() {resources.GetString("cmbIN4tipo.Items"), resources.GetString("cmbIN4tipo.Items1"), resources.GetString("cmbIN4tipo.Items2")})
        Me.cmbIN4tipo.Name = "cmbIN4tipo"
        Me.gbIN4.Controls.Add(Me.numIN4high)
        Me.gbIN4.Controls.Add(Me.lblIN4fineScala)
        Me.gbIN4.Controls.Add(Me.numIN4fineScala)
        Me.gbIN4.Controls.Add(Me.Label78)
        Me.gbIN4.Controls.Add(Me.Label79)
        Me.gbIN4.Controls.Add(Me.numIN4low)
        Me.gbIN4.Controls.Add(Me.lblIN4inizioScala)
        Me.gbIN4.Controls.Add(Me.numIN4inizioScala)
        Me.gbIN4.Controls.Add(Me.Label82)
        Me.gbIN4.Controls.Add(Me.Label83)
        Me.gbIN4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbIN4, "gbIN4")
        Me.gbIN4.Name = "gbIN4"
        Me.gbIN4.TabStop = False
        Me.numIN4high.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN4high, "numIN4high")
        Me.numIN4high.ForeColor = System.Drawing.Color.Black
        Me.numIN4high.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN4high.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN4high.Name = "numIN4high"
        Me.numIN4high.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.lblIN4fineScala, "lblIN4fineScala")
        Me.lblIN4fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN4fineScala.Name = "lblIN4fineScala"
        Me.numIN4fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN4fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN4fineScala, "numIN4fineScala")
        Me.numIN4fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN4fineScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN4fineScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN4fineScala.Name = "numIN4fineScala"
        Me.numIN4fineScala.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        Me.numIN4low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN4low, "numIN4low")
        Me.numIN4low.ForeColor = System.Drawing.Color.Black
        Me.numIN4low.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN4low.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN4low.Name = "numIN4low"
        Me.numIN4low.Value = New Decimal(New Integer() {30000, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.lblIN4inizioScala, "lblIN4inizioScala")
        Me.lblIN4inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN4inizioScala.Name = "lblIN4inizioScala"
        Me.numIN4inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN4inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN4inizioScala, "numIN4inizioScala")
        Me.numIN4inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN4inizioScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN4inizioScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN4inizioScala.Name = "numIN4inizioScala"
        Me.numIN4inizioScala.Value = New Decimal(New Integer() {10, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        Me.cmbIN3tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN3tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN3tipo, "cmbIN3tipo")
        Me.cmbIN3tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbIN3tipo.FormattingEnabled = True
        Me.cmbIN3tipo.Items.AddRange(New Object() {resources.GetString("cmbIN3tipo.Items"), resources.GetString("cmbIN3tipo.Items1"), resources.GetString("cmbIN3tipo.Items2")})
        Me.cmbIN3tipo.Name = "cmbIN3tipo"
        Me.gbIN3.Controls.Add(Me.numIN3high)
        Me.gbIN3.Controls.Add(Me.lblIN3fineScala)
        Me.gbIN3.Controls.Add(Me.numIN3fineScala)
        Me.gbIN3.Controls.Add(Me.Label57)
        Me.gbIN3.Controls.Add(Me.Label58)
        Me.gbIN3.Controls.Add(Me.numIN3low)
        Me.gbIN3.Controls.Add(Me.lblIN3inizioScala)
        Me.gbIN3.Controls.Add(Me.numIN3inizioScala)
        Me.gbIN3.Controls.Add(Me.Label71)
        Me.gbIN3.Controls.Add(Me.Label72)
        Me.gbIN3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbIN3, "gbIN3")
        Me.gbIN3.Name = "gbIN3"
        Me.gbIN3.TabStop = False
        Me.numIN3high.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN3high, "numIN3high")
        Me.numIN3high.ForeColor = System.Drawing.Color.Black
        Me.numIN3high.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN3high.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN3high.Name = "numIN3high"
        Me.numIN3high.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.lblIN3fineScala, "lblIN3fineScala")
        Me.lblIN3fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN3fineScala.Name = "lblIN3fineScala"
        Me.numIN3fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN3fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN3fineScala, "numIN3fineScala")
        Me.numIN3fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN3fineScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN3fineScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN3fineScala.Name = "numIN3fineScala"
        Me.numIN3fineScala.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        Me.numIN3low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN3low, "numIN3low")
        Me.numIN3low.ForeColor = System.Drawing.Color.Black
        Me.numIN3low.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN3low.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN3low.Name = "numIN3low"
        Me.numIN3low.Value = New Decimal(New Integer() {30000, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.lblIN3inizioScala, "lblIN3inizioScala")
        Me.lblIN3inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN3inizioScala.Name = "lblIN3inizioScala"
        Me.numIN3inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN3inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN3inizioScala, "numIN3inizioScala")
        Me.numIN3inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN3inizioScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN3inizioScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN3inizioScala.Name = "numIN3inizioScala"
        Me.numIN3inizioScala.Value = New Decimal(New Integer() {10, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        Me.cmbIN3filtro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN3filtro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN3filtro, "cmbIN3filtro")
        Me.cmbIN3filtro.ForeColor = System.Drawing.Color.Black
        Me.cmbIN3filtro.FormattingEnabled = True
        Me.cmbIN3filtro.Items.AddRange(New Object() {resources.GetString("cmbIN3filtro.Items"), resources.GetString("cmbIN3filtro.Items1"), resources.GetString("cmbIN3filtro.Items2"), resources.GetString("cmbIN3filtro.Items3"), resources.GetString("cmbIN3filtro.Items4"), resources.GetString("cmbIN3filtro.Items5"), resources.GetString("cmbIN3filtro.Items6"), resources.GetString("cmbIN3filtro.Items7")})
        Me.cmbIN3filtro.Name = "cmbIN3filtro"
        Me.cmbIN3rej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN3rej.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN3rej, "cmbIN3rej")
        Me.cmbIN3rej.ForeColor = System.Drawing.Color.Black
        Me.cmbIN3rej.FormattingEnabled = True
        Me.cmbIN3rej.Items.AddRange(New Object() {resources.GetString("cmbIN3rej.Items"), resources.GetString("cmbIN3rej.Items1")})
        Me.cmbIN3rej.Name = "cmbIN3rej"
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.Label108)
        Me.TabPage4.Controls.Add(Me.cmbIN6tipo)
        Me.TabPage4.Controls.Add(Me.gbIN6)
        Me.TabPage4.Controls.Add(Me.Label88)
        Me.TabPage4.Controls.Add(Me.cmbIN5tipo)
        Me.TabPage4.Controls.Add(Me.gbIN5)
        Me.TabPage4.Controls.Add(Me.Label96)
        Me.TabPage4.Controls.Add(Me.cmbIN5filtro)
        Me.TabPage4.Controls.Add(Me.cmbIN5rej)
        Me.TabPage4.Controls.Add(Me.Label99)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Name = "Label45"
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        Me.cmbIN6tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN6tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN6tipo, "cmbIN6tipo")
        Me.cmbIN6tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbIN6tipo.FormattingEnabled = True
        Me.cmbIN6tipo.Items.AddRange(New Object() {resources.GetString("cmbIN6tipo.Items"), resources.GetString("cmbIN6tipo.Items1"), resources.GetString("cmbIN6tipo.Items2")})
        Me.cmbIN6tipo.Name = "cmbIN6tipo"
        Me.gbIN6.Controls.Add(Me.numIN6high)
        Me.gbIN6.Controls.Add(Me.lblIN6fineScala)
        Me.gbIN6.Controls.Add(Me.numIN6fineScala)
        Me.gbIN6.Controls.Add(Me.Label118)
        Me.gbIN6.Controls.Add(Me.Label120)
        Me.gbIN6.Controls.Add(Me.numIN6low)
        Me.gbIN6.Controls.Add(Me.lblIN6inizioScala)
        Me.gbIN6.Controls.Add(Me.numIN6inizioScala)
        Me.gbIN6.Controls.Add(Me.Label126)
        Me.gbIN6.Controls.Add(Me.Label127)
        Me.gbIN6.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbIN6, "gbIN6")
        Me.gbIN6.Name = "gbIN6"
        Me.gbIN6.TabStop = False
        Me.numIN6high.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN6high, "numIN6high")
        Me.numIN6high.ForeColor = System.Drawing.Color.Black
        Me.numIN6high.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN6high.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN6high.Name = "numIN6high"
        Me.numIN6high.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.lblIN6fineScala, "lblIN6fineScala")
        Me.lblIN6fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN6fineScala.Name = "lblIN6fineScala"
        Me.numIN6fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN6fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN6fineScala, "numIN6fineScala")
        Me.numIN6fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN6fineScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN6fineScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN6fineScala.Name = "numIN6fineScala"
        Me.numIN6fineScala.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.Color.White
        Me.Label120.Name = "Label120"
        Me.numIN6low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN6low, "numIN6low")
        Me.numIN6low.ForeColor = System.Drawing.Color.Black
        Me.numIN6low.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN6low.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN6low.Name = "numIN6low"
        Me.numIN6low.Value = New Decimal(New Integer() {30000, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.lblIN6inizioScala, "lblIN6inizioScala")
        Me.lblIN6inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN6inizioScala.Name = "lblIN6inizioScala"
        Me.numIN6inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN6inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN6inizioScala, "numIN6inizioScala")
        Me.numIN6inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN6inizioScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN6inizioScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN6inizioScala.Name = "numIN6inizioScala"
        Me.numIN6inizioScala.Value = New Decimal(New Integer() {10, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Name = "Label126"
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Name = "Label127"
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        Me.cmbIN5tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN5tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN5tipo, "cmbIN5tipo")
        Me.cmbIN5tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbIN5tipo.FormattingEnabled = True
        Me.cmbIN5tipo.Items.AddRange(New Object() {resources.GetString("cmbIN5tipo.Items"), resources.GetString("cmbIN5tipo.Items1"), resources.GetString("cmbIN5tipo.Items2")})
        Me.cmbIN5tipo.Name = "cmbIN5tipo"
        Me.gbIN5.Controls.Add(Me.numIN5high)
        Me.gbIN5.Controls.Add(Me.lblIN5fineScala)
        Me.gbIN5.Controls.Add(Me.numIN5fineScala)
        Me.gbIN5.Controls.Add(Me.Label92)
        Me.gbIN5.Controls.Add(Me.Label93)
        Me.gbIN5.Controls.Add(Me.numIN5low)
        Me.gbIN5.Controls.Add(Me.lblIN5inizioScala)
        Me.gbIN5.Controls.Add(Me.numIN5inizioScala)
        Me.gbIN5.Controls.Add(Me.Label97)
        Me.gbIN5.Controls.Add(Me.Label98)
        Me.gbIN5.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbIN5, "gbIN5")
        Me.gbIN5.Name = "gbIN5"
        Me.gbIN5.TabStop = False
        Me.numIN5high.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN5high, "numIN5high")
        Me.numIN5high.ForeColor = System.Drawing.Color.Black
        Me.numIN5high.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN5high.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN5high.Name = "numIN5high"
        Me.numIN5high.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.lblIN5fineScala, "lblIN5fineScala")
        Me.lblIN5fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN5fineScala.Name = "lblIN5fineScala"
        Me.numIN5fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN5fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN5fineScala, "numIN5fineScala")
        Me.numIN5fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN5fineScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN5fineScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN5fineScala.Name = "numIN5fineScala"
        Me.numIN5fineScala.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Name = "Label93"
        Me.numIN5low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN5low, "numIN5low")
        Me.numIN5low.ForeColor = System.Drawing.Color.Black
        Me.numIN5low.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN5low.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN5low.Name = "numIN5low"
        Me.numIN5low.Value = New Decimal(New Integer() {30000, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.lblIN5inizioScala, "lblIN5inizioScala")
        Me.lblIN5inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN5inizioScala.Name = "lblIN5inizioScala"
        Me.numIN5inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN5inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN5inizioScala, "numIN5inizioScala")
        Me.numIN5inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN5inizioScala.Maximum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                0})
        Me.numIN5inizioScala.Minimum = New Decimal(New Integer() {32000, _
                0, _
                0, _
                -2147483648})
        Me.numIN5inizioScala.Name = "numIN5inizioScala"
        Me.numIN5inizioScala.Value = New Decimal(New Integer() {10, _
                0, _
                0, _
                -2147483648})
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Name = "Label97"
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Name = "Label96"
        Me.cmbIN5filtro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN5filtro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN5filtro, "cmbIN5filtro")
        Me.cmbIN5filtro.ForeColor = System.Drawing.Color.Black
        Me.cmbIN5filtro.FormattingEnabled = True
        Me.cmbIN5filtro.Items.AddRange(New Object() {resources.GetString("cmbIN5filtro.Items"), resources.GetString("cmbIN5filtro.Items1"), resources.GetString("cmbIN5filtro.Items2"), resources.GetString("cmbIN5filtro.Items3"), resources.GetString("cmbIN5filtro.Items4"), resources.GetString("cmbIN5filtro.Items5"), resources.GetString("cmbIN5filtro.Items6"), resources.GetString("cmbIN5filtro.Items7")})
        Me.cmbIN5filtro.Name = "cmbIN5filtro"
        Me.cmbIN5rej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN5rej.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN5rej, "cmbIN5rej")
        Me.cmbIN5rej.ForeColor = System.Drawing.Color.Black
        Me.cmbIN5rej.FormattingEnabled = True
        Me.cmbIN5rej.Items.AddRange(New Object() {resources.GetString("cmbIN5rej.Items"), resources.GetString("cmbIN5rej.Items1")})
        Me.cmbIN5rej.Name = "cmbIN5rej"
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Name = "Label74"
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Controls.Add(Me.DratefenGroupBox1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label162)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        Me.pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        Me.DratefenGroupBox1.Controls.Add(Me.LabelBaud)
        Me.DratefenGroupBox1.Controls.Add(Me.LabelAddr)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr3)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr8)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr2)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr9)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr1)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr7)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr10)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr4)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr6)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr5)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr9)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr6)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr5)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr7)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr10)
        Me.DratefenGroupBox1.Controls.Add(Me.picSwitchAddr8)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr4)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr1)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr3)
        Me.DratefenGroupBox1.Controls.Add(Me.labelSwitchAddr2)
        Me.DratefenGroupBox1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox1, "DratefenGroupBox1")
        Me.DratefenGroupBox1.Name = "DratefenGroupBox1"
        Me.DratefenGroupBox1.TabStop = False
        resources.ApplyResources(Me.LabelBaud, "LabelBaud")
        Me.LabelBaud.BackColor = System.Drawing.Color.Transparent
        Me.LabelBaud.ForeColor = System.Drawing.Color.White
        Me.LabelBaud.Name = "LabelBaud"
        resources.ApplyResources(Me.LabelAddr, "LabelAddr")
        Me.LabelAddr.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddr.ForeColor = System.Drawing.Color.White
        Me.LabelAddr.Name = "LabelAddr"
        Me.picSwitchAddr3.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr3, "picSwitchAddr3")
        Me.picSwitchAddr3.Name = "picSwitchAddr3"
        Me.picSwitchAddr3.TabStop = False
        resources.ApplyResources(Me.labelSwitchAddr8, "labelSwitchAddr8")
        Me.labelSwitchAddr8.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr8.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr8.Name = "labelSwitchAddr8"
        Me.picSwitchAddr2.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr2, "picSwitchAddr2")
        Me.picSwitchAddr2.Name = "picSwitchAddr2"
        Me.picSwitchAddr2.TabStop = False
        Me.picSwitchAddr9.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr9, "picSwitchAddr9")
        Me.picSwitchAddr9.Name = "picSwitchAddr9"
        Me.picSwitchAddr9.TabStop = False
        Me.picSwitchAddr1.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr1, "picSwitchAddr1")
        Me.picSwitchAddr1.Name = "picSwitchAddr1"
        Me.picSwitchAddr1.TabStop = False
        resources.ApplyResources(Me.labelSwitchAddr7, "labelSwitchAddr7")
        Me.labelSwitchAddr7.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr7.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr7.Name = "labelSwitchAddr7"
        Me.picSwitchAddr10.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr10, "picSwitchAddr10")
        Me.picSwitchAddr10.Name = "picSwitchAddr10"
        Me.picSwitchAddr10.TabStop = False
        Me.picSwitchAddr4.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr4, "picSwitchAddr4")
        Me.picSwitchAddr4.Name = "picSwitchAddr4"
        Me.picSwitchAddr4.TabStop = False
        resources.ApplyResources(Me.labelSwitchAddr6, "labelSwitchAddr6")
        Me.labelSwitchAddr6.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr6.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr6.Name = "labelSwitchAddr6"
        Me.picSwitchAddr5.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr5, "picSwitchAddr5")
        Me.picSwitchAddr5.Name = "picSwitchAddr5"
        Me.picSwitchAddr5.TabStop = False
        resources.ApplyResources(Me.labelSwitchAddr9, "labelSwitchAddr9")
        Me.labelSwitchAddr9.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr9.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr9.Name = "labelSwitchAddr9"
        Me.picSwitchAddr6.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr6, "picSwitchAddr6")
        Me.picSwitchAddr6.Name = "picSwitchAddr6"
        Me.picSwitchAddr6.TabStop = False
        resources.ApplyResources(Me.labelSwitchAddr5, "labelSwitchAddr5")
        Me.labelSwitchAddr5.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr5.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr5.Name = "labelSwitchAddr5"
        Me.picSwitchAddr7.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr7, "picSwitchAddr7")
        Me.picSwitchAddr7.Name = "picSwitchAddr7"
        Me.picSwitchAddr7.TabStop = False
        resources.ApplyResources(Me.labelSwitchAddr10, "labelSwitchAddr10")
        Me.labelSwitchAddr10.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr10.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr10.Name = "labelSwitchAddr10"
        Me.picSwitchAddr8.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.picSwitchAddr8, "picSwitchAddr8")
        Me.picSwitchAddr8.Name = "picSwitchAddr8"
        Me.picSwitchAddr8.TabStop = False
        resources.ApplyResources(Me.labelSwitchAddr4, "labelSwitchAddr4")
        Me.labelSwitchAddr4.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr4.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr4.Name = "labelSwitchAddr4"
        resources.ApplyResources(Me.labelSwitchAddr1, "labelSwitchAddr1")
        Me.labelSwitchAddr1.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr1.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr1.Name = "labelSwitchAddr1"
        resources.ApplyResources(Me.labelSwitchAddr3, "labelSwitchAddr3")
        Me.labelSwitchAddr3.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr3.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr3.Name = "labelSwitchAddr3"
        resources.ApplyResources(Me.labelSwitchAddr2, "labelSwitchAddr2")
        Me.labelSwitchAddr2.BackColor = System.Drawing.Color.Transparent
        Me.labelSwitchAddr2.ForeColor = System.Drawing.Color.White
        Me.labelSwitchAddr2.Name = "labelSwitchAddr2"
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Name = "Label162"
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        Me.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        Me.TabPage27.BackColor = System.Drawing.Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label10)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        Me.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCfg.Image = My.Resources.Resources.prova_conf_trasp
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        Me.TabPage28.BackColor = System.Drawing.Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
    End Sub

End Class
