Partial Public Class procedura_guidata
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(procedura_guidata))
        Me.ComboBox10.Items.AddRange(New Object() {resources.GetString("ComboBox10.Items"), resources.GetString("ComboBox10.Items1"), resources.GetString("ComboBox10.Items2"), resources.GetString("ComboBox10.Items3"), resources.GetString("ComboBox10.Items4"), resources.GetString("ComboBox10.Items5"), resources.GetString("ComboBox10.Items6"), resources.GetString("ComboBox10.Items7"), resources.GetString("ComboBox10.Items8"), resources.GetString("ComboBox10.Items9"), resources.GetString("ComboBox10.Items10"), resources.GetString("ComboBox10.Items11"), resources.GetString("ComboBox10.Items12"), resources.GetString("ComboBox10.Items13"), resources.GetString("ComboBox10.Items14"), resources.GetString("ComboBox10.Items15"), resources.GetString("ComboBox10.Items16"), resources.GetString("ComboBox10.Items17"), resources.GetString("ComboBox10.Items18"), resources.GetString("ComboBox10.Items19"), resources.GetString("ComboBox10.Items20"), resources.GetString("ComboBox10.Items21"), resources.GetString("ComboBox10.Items22"), resources.GetString("ComboBox10.Items23"), resources.GetString("ComboBox10.Items24"), resources.GetString("ComboBox10.Items25"), resources.GetString("ComboBox10.Items26"), resources.GetString("ComboBox10.Items27"), resources.GetString("ComboBox10.Items28"), resources.GetString("ComboBox10.Items29"), resources.GetString("ComboBox10.Items30"), resources.GetString("ComboBox10.Items31"), resources.GetString("ComboBox10.Items32"), resources.GetString("ComboBox10.Items33")})
        Me.ComboBox10.Name = "ComboBox10"
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Name = "Label74"
        Me.ComboBox11.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.ForeColor = System.Drawing.Color.Black
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {resources.GetString("ComboBox11.Items"), resources.GetString("ComboBox11.Items1")})
        Me.ComboBox11.Name = "ComboBox11"
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        Me.TextBox7.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox8.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox9.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.Name = "TextBox9"
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        Me.ComboBox12.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.ForeColor = System.Drawing.Color.Black
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {resources.GetString("ComboBox12.Items"), resources.GetString("ComboBox12.Items1")})
        Me.ComboBox12.Name = "ComboBox12"
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Name = "Label80"
        Me.Button5.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Name = "Label81"
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        Me.Button6.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
        Me.ComboBox13.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.ForeColor = System.Drawing.Color.Black
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        Me.ComboBox13.Name = "ComboBox13"
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Name = "Label84"
        Me.ComboBox14.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.ForeColor = System.Drawing.Color.Black
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1")})
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox15.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {resources.GetString("ComboBox15.Items"), resources.GetString("ComboBox15.Items1"), resources.GetString("ComboBox15.Items2"), resources.GetString("ComboBox15.Items3"), resources.GetString("ComboBox15.Items4"), resources.GetString("ComboBox15.Items5"), resources.GetString("ComboBox15.Items6"), resources.GetString("ComboBox15.Items7"), resources.GetString("ComboBox15.Items8"), resources.GetString("ComboBox15.Items9"), resources.GetString("ComboBox15.Items10"), resources.GetString("ComboBox15.Items11"), resources.GetString("ComboBox15.Items12"), resources.GetString("ComboBox15.Items13"), resources.GetString("ComboBox15.Items14"), resources.GetString("ComboBox15.Items15"), resources.GetString("ComboBox15.Items16"), resources.GetString("ComboBox15.Items17"), resources.GetString("ComboBox15.Items18"), resources.GetString("ComboBox15.Items19"), resources.GetString("ComboBox15.Items20"), resources.GetString("ComboBox15.Items21"), resources.GetString("ComboBox15.Items22"), resources.GetString("ComboBox15.Items23"), resources.GetString("ComboBox15.Items24"), resources.GetString("ComboBox15.Items25"), resources.GetString("ComboBox15.Items26"), resources.GetString("ComboBox15.Items27"), resources.GetString("ComboBox15.Items28"), resources.GetString("ComboBox15.Items29"), resources.GetString("ComboBox15.Items30"), resources.GetString("ComboBox15.Items31"), resources.GetString("ComboBox15.Items32"), resources.GetString("ComboBox15.Items33")})
        Me.ComboBox15.Name = "ComboBox15"
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        Me.Timer3.Interval = 300
        Me.Timer4.Interval = 300
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Name = "Label154"
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Name = "Label155"
        Me.ComboBox16.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.ForeColor = System.Drawing.Color.Black
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1")})
        Me.ComboBox16.Name = "ComboBox16"
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Name = "Label156"
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Name = "Label157"
        Me.TextBox10.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox11.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox12.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.Name = "TextBox12"
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Name = "Label158"
        Me.ComboBox17.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.ForeColor = System.Drawing.Color.Black
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        Me.ComboBox17.Name = "ComboBox17"
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Name = "Label162"
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.Color.White
        Me.Label165.Name = "Label165"
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.ForeColor = System.Drawing.Color.White
        Me.Label166.Name = "Label166"
        Me.Button7.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Name = "Label167"
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        Me.Button8.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.ForeColor = System.Drawing.Color.White
        Me.Label169.Name = "Label169"
        Me.ComboBox18.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.ForeColor = System.Drawing.Color.Black
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1"), resources.GetString("ComboBox18.Items2")})
        Me.ComboBox18.Name = "ComboBox18"
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Name = "Label170"
        Me.ComboBox19.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.ForeColor = System.Drawing.Color.Black
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1")})
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox20.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1"), resources.GetString("ComboBox20.Items2"), resources.GetString("ComboBox20.Items3"), resources.GetString("ComboBox20.Items4"), resources.GetString("ComboBox20.Items5"), resources.GetString("ComboBox20.Items6"), resources.GetString("ComboBox20.Items7"), resources.GetString("ComboBox20.Items8"), resources.GetString("ComboBox20.Items9"), resources.GetString("ComboBox20.Items10"), resources.GetString("ComboBox20.Items11"), resources.GetString("ComboBox20.Items12"), resources.GetString("ComboBox20.Items13"), resources.GetString("ComboBox20.Items14"), resources.GetString("ComboBox20.Items15"), resources.GetString("ComboBox20.Items16"), resources.GetString("ComboBox20.Items17"), resources.GetString("ComboBox20.Items18"), resources.GetString("ComboBox20.Items19"), resources.GetString("ComboBox20.Items20"), resources.GetString("ComboBox20.Items21"), resources.GetString("ComboBox20.Items22"), resources.GetString("ComboBox20.Items23"), resources.GetString("ComboBox20.Items24"), resources.GetString("ComboBox20.Items25"), resources.GetString("ComboBox20.Items26"), resources.GetString("ComboBox20.Items27"), resources.GetString("ComboBox20.Items28"), resources.GetString("ComboBox20.Items29"), resources.GetString("ComboBox20.Items30"), resources.GetString("ComboBox20.Items31"), resources.GetString("ComboBox20.Items32"), resources.GetString("ComboBox20.Items33")})
        Me.ComboBox20.Name = "ComboBox20"
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Name = "Label171"
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Name = "Label172"
        Me.ComboBox21.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1"), resources.GetString("ComboBox21.Items2"), resources.GetString("ComboBox21.Items3"), resources.GetString("ComboBox21.Items4"), resources.GetString("ComboBox21.Items5"), resources.GetString("ComboBox21.Items6")})
        Me.ComboBox21.Name = "ComboBox21"
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.ForeColor = System.Drawing.Color.White
        Me.Label176.Name = "Label176"
        Me.ComboBox22.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1")})
        Me.ComboBox22.Name = "ComboBox22"
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.ForeColor = System.Drawing.Color.White
        Me.Label177.Name = "Label177"
        Me.ComboBox23.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1")})
        Me.ComboBox23.Name = "ComboBox23"
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Name = "Label178"
        Me.ComboBox24.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1")})
        Me.ComboBox24.Name = "ComboBox24"
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.ForeColor = System.Drawing.Color.White
        Me.Label183.Name = "Label183"
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.ForeColor = System.Drawing.Color.White
        Me.Label187.Name = "Label187"
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.ForeColor = System.Drawing.Color.White
        Me.Label193.Name = "Label193"
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.ForeColor = System.Drawing.Color.White
        Me.Label194.Name = "Label194"
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.ForeColor = System.Drawing.Color.White
        Me.Label195.Name = "Label195"
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.ForeColor = System.Drawing.Color.White
        Me.Label196.Name = "Label196"
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.ForeColor = System.Drawing.Color.White
        Me.Label197.Name = "Label197"
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.ForeColor = System.Drawing.Color.White
        Me.Label198.Name = "Label198"
        Me.ComboBox25.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.ForeColor = System.Drawing.Color.Black
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {resources.GetString("ComboBox25.Items"), resources.GetString("ComboBox25.Items1")})
        Me.ComboBox25.Name = "ComboBox25"
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        Me.Panel2.BackColor = System.Drawing.Color.Red
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.ForeColor = System.Drawing.Color.White
        Me.Label199.Name = "Label199"
        Me.Panel3.BackColor = System.Drawing.Color.Violet
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label200)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.ForeColor = System.Drawing.Color.Black
        Me.Label200.Name = "Label200"
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.ForeColor = System.Drawing.Color.White
        Me.Label201.Name = "Label201"
        Me.Panel4.BackColor = System.Drawing.Color.Red
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.ForeColor = System.Drawing.Color.White
        Me.Label202.Name = "Label202"
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.ForeColor = System.Drawing.Color.White
        Me.Label203.Name = "Label203"
        Me.Panel5.BackColor = System.Drawing.Color.Red
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.ForeColor = System.Drawing.Color.White
        Me.Label204.Name = "Label204"
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = System.Drawing.Color.White
        Me.Label205.Name = "Label205"
        Me.Panel6.BackColor = System.Drawing.Color.Red
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.Color.White
        Me.Label206.Name = "Label206"
        Me.Panel7.BackColor = System.Drawing.Color.Red
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        Me.Panel8.BackColor = System.Drawing.Color.Red
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        Me.Panel9.BackColor = System.Drawing.Color.Red
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel9, "Panel9")
        Me.Panel9.Name = "Panel9"
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.Color.White
        Me.Label207.Name = "Label207"
        Me.Panel10.BackColor = System.Drawing.Color.Red
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel10, "Panel10")
        Me.Panel10.Name = "Panel10"
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.ForeColor = System.Drawing.Color.White
        Me.Label208.Name = "Label208"
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Value = 35
        Me.Button9.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.Name = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        Me.TextBox13.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.ForeColor = System.Drawing.Color.Black
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.ForeColor = System.Drawing.Color.White
        Me.Label209.Name = "Label209"
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.ForeColor = System.Drawing.Color.White
        Me.Label210.Name = "Label210"
        Me.TextBox14.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.ForeColor = System.Drawing.Color.Black
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.ForeColor = System.Drawing.Color.White
        Me.Label211.Name = "Label211"
        Me.TextBox15.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox15, "TextBox15")
        Me.TextBox15.ForeColor = System.Drawing.Color.Black
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.ForeColor = System.Drawing.Color.White
        Me.Label212.Name = "Label212"
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.ForeColor = System.Drawing.Color.White
        Me.Label213.Name = "Label213"
        Me.TextBox16.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.ForeColor = System.Drawing.Color.Black
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.ForeColor = System.Drawing.Color.White
        Me.Label214.Name = "Label214"
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.ForeColor = System.Drawing.Color.White
        Me.Label215.Name = "Label215"
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.ForeColor = System.Drawing.Color.White
        Me.Label216.Name = "Label216"
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.ForeColor = System.Drawing.Color.White
        Me.Label217.Name = "Label217"
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.ForeColor = System.Drawing.Color.White
        Me.Label218.Name = "Label218"
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.ForeColor = System.Drawing.Color.White
        Me.Label219.Name = "Label219"
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.ForeColor = System.Drawing.Color.White
        Me.Label220.Name = "Label220"
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.ForeColor = System.Drawing.Color.White
        Me.Label221.Name = "Label221"
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.ForeColor = System.Drawing.Color.White
        Me.Label222.Name = "Label222"
        Me.ComboBox26.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.ForeColor = System.Drawing.Color.Black
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {resources.GetString("ComboBox26.Items"), resources.GetString("ComboBox26.Items1")})
        Me.ComboBox26.Name = "ComboBox26"
        Me.Panel11.BackColor = System.Drawing.Color.Red
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel11, "Panel11")
        Me.Panel11.Name = "Panel11"
        Me.Panel12.BackColor = System.Drawing.Color.Red
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel12, "Panel12")
        Me.Panel12.Name = "Panel12"
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.ForeColor = System.Drawing.Color.White
        Me.Label223.Name = "Label223"
        Me.Panel13.BackColor = System.Drawing.Color.Violet
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label224)
        resources.ApplyResources(Me.Panel13, "Panel13")
        Me.Panel13.Name = "Panel13"
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.ForeColor = System.Drawing.Color.Black
        Me.Label224.Name = "Label224"
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.ForeColor = System.Drawing.Color.White
        Me.Label225.Name = "Label225"
        Me.Panel15.BackColor = System.Drawing.Color.Red
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel15, "Panel15")
        Me.Panel15.Name = "Panel15"
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.ForeColor = System.Drawing.Color.White
        Me.Label226.Name = "Label226"
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.ForeColor = System.Drawing.Color.White
        Me.Label227.Name = "Label227"
        Me.Panel16.BackColor = System.Drawing.Color.Red
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel16, "Panel16")
        Me.Panel16.Name = "Panel16"
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.ForeColor = System.Drawing.Color.White
        Me.Label228.Name = "Label228"
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.ForeColor = System.Drawing.Color.White
        Me.Label229.Name = "Label229"
        Me.Panel17.BackColor = System.Drawing.Color.Red
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel17, "Panel17")
        Me.Panel17.Name = "Panel17"
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.ForeColor = System.Drawing.Color.White
        Me.Label230.Name = "Label230"
        Me.Panel18.BackColor = System.Drawing.Color.Red
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel18, "Panel18")
        Me.Panel18.Name = "Panel18"
        Me.Panel19.BackColor = System.Drawing.Color.Red
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel19, "Panel19")
        Me.Panel19.Name = "Panel19"
        Me.Panel20.BackColor = System.Drawing.Color.Red
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel20, "Panel20")
        Me.Panel20.Name = "Panel20"
        resources.ApplyResources(Me.Label231, "Label231")
        Me.Label231.ForeColor = System.Drawing.Color.White
        Me.Label231.Name = "Label231"
        Me.Panel21.BackColor = System.Drawing.Color.Red
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Panel21, "Panel21")
        Me.Panel21.Name = "Panel21"
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.ForeColor = System.Drawing.Color.White
        Me.Label232.Name = "Label232"
        resources.ApplyResources(Me.ProgressBar2, "ProgressBar2")
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Value = 35
        Me.Button10.BackgroundImage = My.Resources.Resources.sfondo_pulsanti
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.Name = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        Me.TextBox17.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox17, "TextBox17")
        Me.TextBox17.ForeColor = System.Drawing.Color.Black
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.ForeColor = System.Drawing.Color.White
        Me.Label233.Name = "Label233"
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.ForeColor = System.Drawing.Color.White
        Me.Label234.Name = "Label234"
        Me.TextBox18.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.ForeColor = System.Drawing.Color.Black
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        resources.ApplyResources(Me.Label235, "Label235")
        Me.Label235.ForeColor = System.Drawing.Color.White
        Me.Label235.Name = "Label235"
        Me.TextBox19.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.ForeColor = System.Drawing.Color.Black
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        resources.ApplyResources(Me.Label236, "Label236")
        Me.Label236.ForeColor = System.Drawing.Color.White
        Me.Label236.Name = "Label236"
        resources.ApplyResources(Me.Label237, "Label237")
        Me.Label237.ForeColor = System.Drawing.Color.White
        Me.Label237.Name = "Label237"
        Me.TextBox20.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.ForeColor = System.Drawing.Color.Black
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        resources.ApplyResources(Me.Label238, "Label238")
        Me.Label238.ForeColor = System.Drawing.Color.White
        Me.Label238.Name = "Label238"
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.ForeColor = System.Drawing.Color.White
        Me.Label239.Name = "Label239"
        resources.ApplyResources(Me.Label240, "Label240")
        Me.Label240.ForeColor = System.Drawing.Color.White
        Me.Label240.Name = "Label240"
        Me.Timer5.Interval = 300
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ImpostaScriptDiAvvioToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        Me.ToolStripMenuItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        Me.ToolStripMenuItem5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        Me.ImpostaScriptDiAvvioToolStripMenuItem.Name = "ImpostaScriptDiAvvioToolStripMenuItem"
        resources.ApplyResources(Me.ImpostaScriptDiAvvioToolStripMenuItem, "ImpostaScriptDiAvvioToolStripMenuItem")
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        resources.ApplyResources(Me.FileToolStripMenuItem1, "FileToolStripMenuItem1")
        Me.EsciToolStripMenuItem1.Name = "EsciToolStripMenuItem1"
        resources.ApplyResources(Me.EsciToolStripMenuItem1, "EsciToolStripMenuItem1")
        Me.LinguaToolStripMenuItem1.Name = "LinguaToolStripMenuItem1"
        resources.ApplyResources(Me.LinguaToolStripMenuItem1, "LinguaToolStripMenuItem1")
        Me.StToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TerminaleToolStripMenuItem1})
        Me.StToolStripMenuItem.Name = "StToolStripMenuItem"
        resources.ApplyResources(Me.StToolStripMenuItem, "StToolStripMenuItem")
        Me.TerminaleToolStripMenuItem1.Name = "TerminaleToolStripMenuItem1"
        resources.ApplyResources(Me.TerminaleToolStripMenuItem1, "TerminaleToolStripMenuItem1")
        Me.InformazioniToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpT121ToolStripMenuItem1, Me.VerificaAggiornamentoToolStripMenuItem1})
        Me.InformazioniToolStripMenuItem1.Name = "InformazioniToolStripMenuItem1"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem1, "InformazioniToolStripMenuItem1")
        Me.HelpT121ToolStripMenuItem1.Name = "HelpT121ToolStripMenuItem1"
        resources.ApplyResources(Me.HelpT121ToolStripMenuItem1, "HelpT121ToolStripMenuItem1")
        Me.VerificaAggiornamentoToolStripMenuItem1.Name = "VerificaAggiornamentoToolStripMenuItem1"
        resources.ApplyResources(Me.VerificaAggiornamentoToolStripMenuItem1, "VerificaAggiornamentoToolStripMenuItem1")
        Me.FileToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem2})
        Me.FileToolStripMenuItem2.Name = "FileToolStripMenuItem2"
        resources.ApplyResources(Me.FileToolStripMenuItem2, "FileToolStripMenuItem2")
        Me.EsciToolStripMenuItem2.Name = "EsciToolStripMenuItem2"
        resources.ApplyResources(Me.EsciToolStripMenuItem2, "EsciToolStripMenuItem2")
        Me.LinguaToolStripMenuItem2.Name = "LinguaToolStripMenuItem2"
        resources.ApplyResources(Me.LinguaToolStripMenuItem2, "LinguaToolStripMenuItem2")
        Me.SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TerminaleToolStripMenuItem2})
        Me.SToolStripMenuItem.Name = "SToolStripMenuItem"
        resources.ApplyResources(Me.SToolStripMenuItem, "SToolStripMenuItem")
        Me.TerminaleToolStripMenuItem2.Name = "TerminaleToolStripMenuItem2"
        resources.ApplyResources(Me.TerminaleToolStripMenuItem2, "TerminaleToolStripMenuItem2")
        Me.InformazioniToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerificaAggiornamentoToolStripMenuItem2})
        Me.InformazioniToolStripMenuItem2.Name = "InformazioniToolStripMenuItem2"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem2, "InformazioniToolStripMenuItem2")
        Me.VerificaAggiornamentoToolStripMenuItem2.Name = "VerificaAggiornamentoToolStripMenuItem2"
        resources.ApplyResources(Me.VerificaAggiornamentoToolStripMenuItem2, "VerificaAggiornamentoToolStripMenuItem2")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem2, Me.LinguaToolStripMenuItem2, Me.SToolStripMenuItem, Me.InformazioniToolStripMenuItem2})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage16)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage19)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Controls.Add(Me.TabPage21)
        Me.TabControl1.Controls.Add(Me.TabPage22)
        Me.TabControl1.Controls.Add(Me.TabPage23)
        Me.TabControl1.Controls.Add(Me.TabPage24)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabPage1.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label124)
        Me.TabPage1.Controls.Add(Me.Label123)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.DeepPink
        Me.Label26.Name = "Label26"
        Me.PictureBox2.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.DeepPink
        Me.Label21.Name = "Label21"
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Name = "Label124"
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Name = "Label123"
        Me.TabPage2.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage2.Controls.Add(Me.pbRicMan)
        Me.TabPage2.Controls.Add(Me.PictureBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.pbRicMan, "pbRicMan")
        Me.pbRicMan.Name = "pbRicMan"
        Me.pbRicMan.Value = 35
        Me.PictureBox4.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbCom485baud)
        Me.GroupBox1.Controls.Add(Me.cmbCom485)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        Me.cmbCom485baud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbCom485baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCom485baud, "cmbCom485baud")
        Me.cmbCom485baud.ForeColor = System.Drawing.Color.Black
        Me.cmbCom485baud.FormattingEnabled = True
        Me.cmbCom485baud.Items.AddRange(New Object() {resources.GetString("cmbCom485baud.Items"), resources.GetString("cmbCom485baud.Items1"), resources.GetString("cmbCom485baud.Items2"), resources.GetString("cmbCom485baud.Items3"), resources.GetString("cmbCom485baud.Items4"), resources.GetString("cmbCom485baud.Items5"), resources.GetString("cmbCom485baud.Items6"), resources.GetString("cmbCom485baud.Items7"), resources.GetString("cmbCom485baud.Items8")})
        Me.cmbCom485baud.Name = "cmbCom485baud"
        Me.cmbCom485.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbCom485.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbCom485, "cmbCom485")
        Me.cmbCom485.ForeColor = System.Drawing.Color.Black
        Me.cmbCom485.FormattingEnabled = True
        Me.cmbCom485.Name = "cmbCom485"
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        Me.TabPage3.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.btnRicercaMan)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.Label104)
        Me.TabPage3.Controls.Add(Me.Label103)
        Me.TabPage3.Controls.Add(Me.Label102)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.btnOffline)
        Me.TabPage3.Controls.Add(Me.btnRicercaAut)
        Me.TabPage3.Controls.Add(Me.PictureBox9)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        Me.btnRicercaMan.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaMan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaMan.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        resources.ApplyResources(Me.btnRicercaMan, "btnRicercaMan")
        Me.btnRicercaMan.Name = "btnRicercaMan"
        Me.btnRicercaMan.UseVisualStyleBackColor = False
        Me.PictureBox3.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Name = "Label102"
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        Me.btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOffline.Image = My.Resources.Resources.offline_trasp_K_T
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        Me.btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaAut.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        Me.PictureBox9.Image = My.Resources.Resources.CollegamentoZGPRSprg
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        Me.TabPage4.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage4.Controls.Add(Me.PictureBox5)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.btnStopRicAut)
        Me.TabPage4.Controls.Add(Me.pbRicAut)
        Me.TabPage4.Controls.Add(Me.Label9)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.PictureBox5.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        Me.btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopRicAut.Image = My.Resources.Resources.stop_trasp
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.pbRicAut, "pbRicAut")
        Me.pbRicAut.Name = "pbRicAut"
        Me.pbRicAut.Value = 35
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        Me.TabPage5.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage5.Controls.Add(Me.Label291)
        Me.TabPage5.Controls.Add(Me.btnFwbDratefen)
        Me.TabPage5.Controls.Add(Me.btnFwbF)
        Me.TabPage5.Controls.Add(Me.btnFwbCustom)
        Me.TabPage5.Controls.Add(Me.btnFwbB2)
        Me.TabPage5.Controls.Add(Me.btnFwbA2)
        Me.TabPage5.Controls.Add(Me.btnFwbC)
        Me.TabPage5.Controls.Add(Me.btnFwbB1)
        Me.TabPage5.Controls.Add(Me.Label105)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Controls.Add(Me.Label29)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.Label7)
        Me.TabPage5.Controls.Add(Me.Label32)
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.btnFwbA1)
        Me.TabPage5.Controls.Add(Me.PictureBox13)
        Me.TabPage5.Controls.Add(Me.Label22)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label291, "Label291")
        Me.Label291.ForeColor = System.Drawing.Color.White
        Me.Label291.Name = "Label291"
        Me.btnFwbDratefen.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnFwbDratefen, "btnFwbDratefen")
        Me.btnFwbDratefen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFwbDratefen.Name = "btnFwbDratefen"
        Me.btnFwbDratefen.UseVisualStyleBackColor = False
        Me.btnFwbF.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnFwbF, "btnFwbF")
        Me.btnFwbF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFwbF.Name = "btnFwbF"
        Me.btnFwbF.UseVisualStyleBackColor = False
        Me.btnFwbCustom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnFwbCustom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFwbCustom.Image = My.Resources.Resources.modifica_trasp
        resources.ApplyResources(Me.btnFwbCustom, "btnFwbCustom")
        Me.btnFwbCustom.Name = "btnFwbCustom"
        Me.btnFwbCustom.UseVisualStyleBackColor = False
        Me.btnFwbB2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnFwbB2, "btnFwbB2")
        Me.btnFwbB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFwbB2.Name = "btnFwbB2"
        Me.btnFwbB2.UseVisualStyleBackColor = False
        Me.btnFwbA2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnFwbA2, "btnFwbA2")
        Me.btnFwbA2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFwbA2.Name = "btnFwbA2"
        Me.btnFwbA2.UseVisualStyleBackColor = False
        Me.btnFwbC.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnFwbC.BackgroundImage = My.Resources.Resources.modifica_trasp
        resources.ApplyResources(Me.btnFwbC, "btnFwbC")
        Me.btnFwbC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFwbC.Name = "btnFwbC"
        Me.btnFwbC.UseVisualStyleBackColor = False
        Me.btnFwbB1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnFwbB1.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnFwbB1, "btnFwbB1")
        Me.btnFwbB1.Name = "btnFwbB1"
        Me.btnFwbB1.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Name = "Label105"
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Name = "Label30"
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Name = "Label29"
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Name = "Label28"
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Name = "Label32"
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        Me.btnFwbA1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnFwbA1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFwbA1.Image = My.Resources.Resources.modifica_trasp
        resources.ApplyResources(Me.btnFwbA1, "btnFwbA1")
        Me.btnFwbA1.Name = "btnFwbA1"
        Me.btnFwbA1.UseVisualStyleBackColor = False
        Me.PictureBox13.Image = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Name = "Label22"
        Me.TabPage6.BackgroundImage = My.Resources.Resources.loop_programmer_sfondo
        Me.TabPage6.Controls.Add(Me.btnUpdateConf)
        Me.TabPage6.Controls.Add(Me.Label292)
        Me.TabPage6.Controls.Add(Me.btnAdvConf)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.PictureBox6)
        Me.TabPage6.Controls.Add(Me.Label125)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.Label10)
    End Sub

End Class
