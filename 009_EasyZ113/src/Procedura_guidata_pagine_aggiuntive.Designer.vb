Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.RichTextBox41)
        Me.GroupBox19.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox19.Font = Nothing
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'TextBox8
        '
        Me.TextBox8.AccessibleDescription = Nothing
        Me.TextBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox8.BackgroundImage = Nothing
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.ForeColor = System.Drawing.Color.Red
        Me.TextBox8.Name = "TextBox8"
        '
        'PictureBox7
        '
        Me.PictureBox7.AccessibleDescription = Nothing
        Me.PictureBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.BackgroundImage = Nothing
        Me.PictureBox7.Font = Nothing
        Me.PictureBox7.ImageLocation = Nothing
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'RichTextBox40
        '
        Me.RichTextBox40.AccessibleDescription = Nothing
        Me.RichTextBox40.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox40, "RichTextBox40")
        Me.RichTextBox40.BackgroundImage = Nothing
        Me.RichTextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox40.Name = "RichTextBox40"
        '
        'RichTextBox41
        '
        Me.RichTextBox41.AccessibleDescription = Nothing
        Me.RichTextBox41.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox41, "RichTextBox41")
        Me.RichTextBox41.BackgroundImage = Nothing
        Me.RichTextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox41.Name = "RichTextBox41"
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.AccessibleDescription = Nothing
        Me.NumericUpDown10.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'TabPage17
        '
        Me.TabPage17.AccessibleDescription = Nothing
        Me.TabPage17.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.BackgroundImage = Nothing
        Me.TabPage17.Controls.Add(Me.RichTextBox42)
        Me.TabPage17.Controls.Add(Me.RichTextBox43)
        Me.TabPage17.Controls.Add(Me.RichTextBox44)
        Me.TabPage17.Controls.Add(Me.TrackBar1)
        Me.TabPage17.Controls.Add(Me.RichTextBox45)
        Me.TabPage17.Controls.Add(Me.ComboBox17)
        Me.TabPage17.Controls.Add(Me.Label31)
        Me.TabPage17.Font = Nothing
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'RichTextBox42
        '
        Me.RichTextBox42.AccessibleDescription = Nothing
        Me.RichTextBox42.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox42, "RichTextBox42")
        Me.RichTextBox42.BackgroundImage = Nothing
        Me.RichTextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox42.Name = "RichTextBox42"
        '
        'RichTextBox43
        '
        Me.RichTextBox43.AccessibleDescription = Nothing
        Me.RichTextBox43.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox43, "RichTextBox43")
        Me.RichTextBox43.BackgroundImage = Nothing
        Me.RichTextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox43.Name = "RichTextBox43"
        '
        'RichTextBox44
        '
        Me.RichTextBox44.AccessibleDescription = Nothing
        Me.RichTextBox44.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox44, "RichTextBox44")
        Me.RichTextBox44.BackgroundImage = Nothing
        Me.RichTextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox44.Name = "RichTextBox44"
        '
        'TrackBar1
        '
        Me.TrackBar1.AccessibleDescription = Nothing
        Me.TrackBar1.AccessibleName = Nothing
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.BackColor = System.Drawing.Color.Red
        Me.TrackBar1.BackgroundImage = Nothing
        Me.TrackBar1.Font = Nothing
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Value = 10
        '
        'RichTextBox45
        '
        Me.RichTextBox45.AccessibleDescription = Nothing
        Me.RichTextBox45.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox45, "RichTextBox45")
        Me.RichTextBox45.BackgroundImage = Nothing
        Me.RichTextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox45.Name = "RichTextBox45"
        '
        'ComboBox17
        '
        Me.ComboBox17.AccessibleDescription = Nothing
        Me.ComboBox17.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.BackgroundImage = Nothing
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        Me.ComboBox17.Name = "ComboBox17"
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'TabPage18
        '
        Me.TabPage18.AccessibleDescription = Nothing
        Me.TabPage18.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.BackgroundImage = Nothing
        Me.TabPage18.Controls.Add(Me.GroupBox20)
        Me.TabPage18.Controls.Add(Me.GroupBox21)
        Me.TabPage18.Controls.Add(Me.RichTextBox49)
        Me.TabPage18.Font = Nothing
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.AccessibleDescription = Nothing
        Me.GroupBox20.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.BackgroundImage = Nothing
        Me.GroupBox20.Controls.Add(Me.RichTextBox46)
        Me.GroupBox20.Controls.Add(Me.ComboBox18)
        Me.GroupBox20.Font = Nothing
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'RichTextBox46
        '
        Me.RichTextBox46.AccessibleDescription = Nothing
        Me.RichTextBox46.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox46, "RichTextBox46")
        Me.RichTextBox46.BackgroundImage = Nothing
        Me.RichTextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox46.Name = "RichTextBox46"
        '
        'ComboBox18
        '
        Me.ComboBox18.AccessibleDescription = Nothing
        Me.ComboBox18.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.BackgroundImage = Nothing
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1")})
        Me.ComboBox18.Name = "ComboBox18"
        '
        'GroupBox21
        '
        Me.GroupBox21.AccessibleDescription = Nothing
        Me.GroupBox21.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.BackgroundImage = Nothing
        Me.GroupBox21.Controls.Add(Me.ComboBox19)
        Me.GroupBox21.Controls.Add(Me.RichTextBox47)
        Me.GroupBox21.Controls.Add(Me.TextBox9)
        Me.GroupBox21.Controls.Add(Me.PictureBox8)
        Me.GroupBox21.Controls.Add(Me.RichTextBox48)
        Me.GroupBox21.Font = Nothing
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'ComboBox19
        '
        Me.ComboBox19.AccessibleDescription = Nothing
        Me.ComboBox19.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.BackgroundImage = Nothing
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1")})
        Me.ComboBox19.Name = "ComboBox19"
        '
        'RichTextBox47
        '
        Me.RichTextBox47.AccessibleDescription = Nothing
        Me.RichTextBox47.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox47, "RichTextBox47")
        Me.RichTextBox47.BackgroundImage = Nothing
        Me.RichTextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox47.Name = "RichTextBox47"
        '
        'TextBox9
        '
        Me.TextBox9.AccessibleDescription = Nothing
        Me.TextBox9.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox9.BackgroundImage = Nothing
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.ForeColor = System.Drawing.Color.Red
        Me.TextBox9.Name = "TextBox9"
        '
        'PictureBox8
        '
        Me.PictureBox8.AccessibleDescription = Nothing
        Me.PictureBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.BackgroundImage = Nothing
        Me.PictureBox8.Font = Nothing
        Me.PictureBox8.ImageLocation = Nothing
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'RichTextBox48
        '
        Me.RichTextBox48.AccessibleDescription = Nothing
        Me.RichTextBox48.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox48, "RichTextBox48")
        Me.RichTextBox48.BackgroundImage = Nothing
        Me.RichTextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox48.Name = "RichTextBox48"
        '
        'RichTextBox49
        '
        Me.RichTextBox49.AccessibleDescription = Nothing
        Me.RichTextBox49.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox49, "RichTextBox49")
        Me.RichTextBox49.BackgroundImage = Nothing
        Me.RichTextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox49.Name = "RichTextBox49"
        '
        'TabPage19
        '
        Me.TabPage19.AccessibleDescription = Nothing
        Me.TabPage19.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.BackgroundImage = Nothing
        Me.TabPage19.Controls.Add(Me.GroupBox22)
        Me.TabPage19.Controls.Add(Me.RichTextBox51)
        Me.TabPage19.Font = Nothing
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.AccessibleDescription = Nothing
        Me.GroupBox22.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.BackgroundImage = Nothing
        Me.GroupBox22.Controls.Add(Me.ComboBox20)
        Me.GroupBox22.Controls.Add(Me.RichTextBox50)
        Me.GroupBox22.Font = Nothing
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'ComboBox20
        '
        Me.ComboBox20.AccessibleDescription = Nothing
        Me.ComboBox20.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.BackgroundImage = Nothing
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1")})
        Me.ComboBox20.Name = "ComboBox20"
        '
        'RichTextBox50
        '
        Me.RichTextBox50.AccessibleDescription = Nothing
        Me.RichTextBox50.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox50, "RichTextBox50")
        Me.RichTextBox50.BackgroundImage = Nothing
        Me.RichTextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox50.Name = "RichTextBox50"
        '
        'RichTextBox51
        '
        Me.RichTextBox51.AccessibleDescription = Nothing
        Me.RichTextBox51.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox51, "RichTextBox51")
        Me.RichTextBox51.BackgroundImage = Nothing
        Me.RichTextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox51.Name = "RichTextBox51"
        '
        'TabPage20
        '
        Me.TabPage20.AccessibleDescription = Nothing
        Me.TabPage20.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.BackgroundImage = Nothing
        Me.TabPage20.Controls.Add(Me.GroupBox23)
        Me.TabPage20.Controls.Add(Me.RichTextBox54)
        Me.TabPage20.Controls.Add(Me.GroupBox24)
        Me.TabPage20.Font = Nothing
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.AccessibleDescription = Nothing
        Me.GroupBox23.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.BackgroundImage = Nothing
        Me.GroupBox23.Controls.Add(Me.RichTextBox52)
        Me.GroupBox23.Controls.Add(Me.ComboBox21)
        Me.GroupBox23.Controls.Add(Me.RichTextBox53)
        Me.GroupBox23.Font = Nothing
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'RichTextBox52
        '
        Me.RichTextBox52.AccessibleDescription = Nothing
        Me.RichTextBox52.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox52, "RichTextBox52")
        Me.RichTextBox52.BackgroundImage = Nothing
        Me.RichTextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox52.Name = "RichTextBox52"
        '
        'ComboBox21
        '
        Me.ComboBox21.AccessibleDescription = Nothing
        Me.ComboBox21.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.BackgroundImage = Nothing
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1")})
        Me.ComboBox21.Name = "ComboBox21"
        '
        'RichTextBox53
        '
        Me.RichTextBox53.AccessibleDescription = Nothing
        Me.RichTextBox53.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox53, "RichTextBox53")
        Me.RichTextBox53.BackgroundImage = Nothing
        Me.RichTextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox53.Name = "RichTextBox53"
        '
        'RichTextBox54
        '
        Me.RichTextBox54.AccessibleDescription = Nothing
        Me.RichTextBox54.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox54, "RichTextBox54")
        Me.RichTextBox54.BackgroundImage = Nothing
        Me.RichTextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox54.Name = "RichTextBox54"
        '
        'GroupBox24
        '
        Me.GroupBox24.AccessibleDescription = Nothing
        Me.GroupBox24.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.BackgroundImage = Nothing
        Me.GroupBox24.Controls.Add(Me.RichTextBox55)
        Me.GroupBox24.Controls.Add(Me.RichTextBox56)
        Me.GroupBox24.Controls.Add(Me.RichTextBox57)
        Me.GroupBox24.Controls.Add(Me.TextBox10)
        Me.GroupBox24.Controls.Add(Me.TrackBar2)
        Me.GroupBox24.Font = Nothing
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'RichTextBox55
        '
        Me.RichTextBox55.AccessibleDescription = Nothing
        Me.RichTextBox55.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox55, "RichTextBox55")
        Me.RichTextBox55.BackgroundImage = Nothing
        Me.RichTextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox55.Name = "RichTextBox55"
        '
        'RichTextBox56
        '
        Me.RichTextBox56.AccessibleDescription = Nothing
        Me.RichTextBox56.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox56, "RichTextBox56")
        Me.RichTextBox56.BackgroundImage = Nothing
        Me.RichTextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox56.Name = "RichTextBox56"
        '
        'RichTextBox57
        '
        Me.RichTextBox57.AccessibleDescription = Nothing
        Me.RichTextBox57.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox57, "RichTextBox57")
        Me.RichTextBox57.BackgroundImage = Nothing
        Me.RichTextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox57.Name = "RichTextBox57"
        '
        'TextBox10
        '
        Me.TextBox10.AccessibleDescription = Nothing
        Me.TextBox10.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox10.BackgroundImage = Nothing
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.ForeColor = System.Drawing.Color.Red
        Me.TextBox10.Name = "TextBox10"
        '
        'TrackBar2
        '
        Me.TrackBar2.AccessibleDescription = Nothing
        Me.TrackBar2.AccessibleName = Nothing
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.BackColor = System.Drawing.Color.Red
        Me.TrackBar2.BackgroundImage = Nothing
        Me.TrackBar2.Font = Nothing
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Value = 10
        '
        'TabPage21
        '
        Me.TabPage21.AccessibleDescription = Nothing
        Me.TabPage21.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.BackgroundImage = Nothing
        Me.TabPage21.Controls.Add(Me.GroupBox25)
        Me.TabPage21.Controls.Add(Me.GroupBox26)
        Me.TabPage21.Controls.Add(Me.RichTextBox60)
        Me.TabPage21.Font = Nothing
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.AccessibleDescription = Nothing
        Me.GroupBox25.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.BackgroundImage = Nothing
        Me.GroupBox25.Controls.Add(Me.ComboBox22)
        Me.GroupBox25.Controls.Add(Me.RichTextBox58)
        Me.GroupBox25.Font = Nothing
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'ComboBox22
        '
        Me.ComboBox22.AccessibleDescription = Nothing
        Me.ComboBox22.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.BackgroundImage = Nothing
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1")})
        Me.ComboBox22.Name = "ComboBox22"
        '
        'RichTextBox58
        '
        Me.RichTextBox58.AccessibleDescription = Nothing
        Me.RichTextBox58.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox58, "RichTextBox58")
        Me.RichTextBox58.BackgroundImage = Nothing
        Me.RichTextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox58.Name = "RichTextBox58"
        '
        'GroupBox26
        '
        Me.GroupBox26.AccessibleDescription = Nothing
        Me.GroupBox26.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.BackgroundImage = Nothing
        Me.GroupBox26.Controls.Add(Me.ComboBox23)
        Me.GroupBox26.Controls.Add(Me.RichTextBox59)
        Me.GroupBox26.Font = Nothing
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'ComboBox23
        '
        Me.ComboBox23.AccessibleDescription = Nothing
        Me.ComboBox23.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.BackgroundImage = Nothing
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1"), resources.GetString("ComboBox23.Items2")})
        Me.ComboBox23.Name = "ComboBox23"
        '
        'RichTextBox59
        '
        Me.RichTextBox59.AccessibleDescription = Nothing
        Me.RichTextBox59.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox59, "RichTextBox59")
        Me.RichTextBox59.BackgroundImage = Nothing
        Me.RichTextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox59.Name = "RichTextBox59"
        '
        'RichTextBox60
        '
        Me.RichTextBox60.AccessibleDescription = Nothing
        Me.RichTextBox60.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox60, "RichTextBox60")
        Me.RichTextBox60.BackgroundImage = Nothing
        Me.RichTextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox60.Name = "RichTextBox60"
        '
        'TabPage22
        '
        Me.TabPage22.AccessibleDescription = Nothing
        Me.TabPage22.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.BackgroundImage = Nothing
        Me.TabPage22.Controls.Add(Me.RichTextBox61)
        Me.TabPage22.Controls.Add(Me.Label32)
        Me.TabPage22.Controls.Add(Me.TextBox11)
        Me.TabPage22.Controls.Add(Me.GroupBox27)
        Me.TabPage22.Controls.Add(Me.GroupBox28)
        Me.TabPage22.Controls.Add(Me.RichTextBox68)
        Me.TabPage22.Font = Nothing
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'RichTextBox61
        '
        Me.RichTextBox61.AccessibleDescription = Nothing
        Me.RichTextBox61.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox61, "RichTextBox61")
        Me.RichTextBox61.BackgroundImage = Nothing
        Me.RichTextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox61.Name = "RichTextBox61"
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Font = Nothing
        Me.Label32.Name = "Label32"
        '
        'TextBox11
        '
        Me.TextBox11.AccessibleDescription = Nothing
        Me.TextBox11.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.BackgroundImage = Nothing
        Me.TextBox11.Font = Nothing
        Me.TextBox11.Name = "TextBox11"
        '
        'GroupBox27
        '
        Me.GroupBox27.AccessibleDescription = Nothing
        Me.GroupBox27.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.BackgroundImage = Nothing
        Me.GroupBox27.Controls.Add(Me.ComboBox24)
        Me.GroupBox27.Controls.Add(Me.RichTextBox62)
        Me.GroupBox27.Controls.Add(Me.RichTextBox63)
        Me.GroupBox27.Controls.Add(Me.TextBox12)
        Me.GroupBox27.Controls.Add(Me.RichTextBox64)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox27.Font = Nothing
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'ComboBox24
        '
        Me.ComboBox24.AccessibleDescription = Nothing
        Me.ComboBox24.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.BackgroundImage = Nothing
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1"), resources.GetString("ComboBox24.Items2"), resources.GetString("ComboBox24.Items3"), resources.GetString("ComboBox24.Items4"), resources.GetString("ComboBox24.Items5"), resources.GetString("ComboBox24.Items6"), resources.GetString("ComboBox24.Items7")})
        Me.ComboBox24.Name = "ComboBox24"
        '
        'RichTextBox62
        '
        Me.RichTextBox62.AccessibleDescription = Nothing
        Me.RichTextBox62.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox62, "RichTextBox62")
        Me.RichTextBox62.BackgroundImage = Nothing
        Me.RichTextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox62.Name = "RichTextBox62"
        '
        'RichTextBox63
        '
        Me.RichTextBox63.AccessibleDescription = Nothing
        Me.RichTextBox63.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox63, "RichTextBox63")
        Me.RichTextBox63.BackgroundImage = Nothing
        Me.RichTextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox63.Name = "RichTextBox63"
        '
        'TextBox12
        '
        Me.TextBox12.AccessibleDescription = Nothing
        Me.TextBox12.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox12.BackgroundImage = Nothing
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.ForeColor = System.Drawing.Color.Red
        Me.TextBox12.Name = "TextBox12"
        '
        'RichTextBox64
        '
        Me.RichTextBox64.AccessibleDescription = Nothing
        Me.RichTextBox64.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox64, "RichTextBox64")
        Me.RichTextBox64.BackgroundImage = Nothing
        Me.RichTextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox64.Name = "RichTextBox64"
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.AccessibleDescription = Nothing
        Me.NumericUpDown11.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'GroupBox28
        '
        Me.GroupBox28.AccessibleDescription = Nothing
        Me.GroupBox28.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.BackgroundImage = Nothing
        Me.GroupBox28.Controls.Add(Me.ComboBox25)
        Me.GroupBox28.Controls.Add(Me.RichTextBox65)
        Me.GroupBox28.Controls.Add(Me.RichTextBox66)
        Me.GroupBox28.Controls.Add(Me.TextBox13)
        Me.GroupBox28.Controls.Add(Me.RichTextBox67)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox28.Font = Nothing
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'ComboBox25
        '
        Me.ComboBox25.AccessibleDescription = Nothing
        Me.ComboBox25.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.BackgroundImage = Nothing
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {resources.GetString("ComboBox25.Items"), resources.GetString("ComboBox25.Items1"), resources.GetString("ComboBox25.Items2"), resources.GetString("ComboBox25.Items3"), resources.GetString("ComboBox25.Items4"), resources.GetString("ComboBox25.Items5"), resources.GetString("ComboBox25.Items6"), resources.GetString("ComboBox25.Items7"), resources.GetString("ComboBox25.Items8")})
        Me.ComboBox25.Name = "ComboBox25"
        '
        'RichTextBox65
        '
        Me.RichTextBox65.AccessibleDescription = Nothing
        Me.RichTextBox65.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox65, "RichTextBox65")
        Me.RichTextBox65.BackgroundImage = Nothing
        Me.RichTextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox65.Name = "RichTextBox65"
        '
        'RichTextBox66
        '
        Me.RichTextBox66.AccessibleDescription = Nothing
        Me.RichTextBox66.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox66, "RichTextBox66")
        Me.RichTextBox66.BackgroundImage = Nothing
        Me.RichTextBox66.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox66.Name = "RichTextBox66"
        '
        'TextBox13
        '
        Me.TextBox13.AccessibleDescription = Nothing
        Me.TextBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox13.BackgroundImage = Nothing
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.ForeColor = System.Drawing.Color.Red
        Me.TextBox13.Name = "TextBox13"
        '
        'RichTextBox67
        '
        Me.RichTextBox67.AccessibleDescription = Nothing
        Me.RichTextBox67.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox67, "RichTextBox67")
        Me.RichTextBox67.BackgroundImage = Nothing
        Me.RichTextBox67.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox67.Name = "RichTextBox67"
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.AccessibleDescription = Nothing
        Me.NumericUpDown12.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'RichTextBox68
        '
        Me.RichTextBox68.AccessibleDescription = Nothing
        Me.RichTextBox68.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox68, "RichTextBox68")
        Me.RichTextBox68.BackgroundImage = Nothing
        Me.RichTextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox68.Name = "RichTextBox68"
        '
        'TabPage23
        '
        Me.TabPage23.AccessibleDescription = Nothing
        Me.TabPage23.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.BackgroundImage = Nothing
        Me.TabPage23.Controls.Add(Me.GroupBox29)
        Me.TabPage23.Controls.Add(Me.GroupBox30)
        Me.TabPage23.Controls.Add(Me.GroupBox31)
        Me.TabPage23.Controls.Add(Me.GroupBox32)
        Me.TabPage23.Controls.Add(Me.GroupBox33)
        Me.TabPage23.Controls.Add(Me.RichTextBox74)
        Me.TabPage23.Font = Nothing
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.AccessibleDescription = Nothing
        Me.GroupBox29.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.BackgroundImage = Nothing
        Me.GroupBox29.Controls.Add(Me.ComboBox26)
        Me.GroupBox29.Controls.Add(Me.RichTextBox69)
        Me.GroupBox29.Font = Nothing
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'ComboBox26
        '
        Me.ComboBox26.AccessibleDescription = Nothing
        Me.ComboBox26.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.BackgroundImage = Nothing
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {resources.GetString("ComboBox26.Items"), resources.GetString("ComboBox26.Items1")})
        Me.ComboBox26.Name = "ComboBox26"
        '
        'RichTextBox69
        '
        Me.RichTextBox69.AccessibleDescription = Nothing
        Me.RichTextBox69.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox69, "RichTextBox69")
        Me.RichTextBox69.BackgroundImage = Nothing
        Me.RichTextBox69.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox69.Name = "RichTextBox69"
        '
        'GroupBox30
        '
        Me.GroupBox30.AccessibleDescription = Nothing
        Me.GroupBox30.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.BackgroundImage = Nothing
        Me.GroupBox30.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox30.Controls.Add(Me.RichTextBox70)
        Me.GroupBox30.Font = Nothing
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.AccessibleDescription = Nothing
        Me.NumericUpDown13.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown13.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        '
        'RichTextBox70
        '
        Me.RichTextBox70.AccessibleDescription = Nothing
        Me.RichTextBox70.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox70, "RichTextBox70")
        Me.RichTextBox70.BackgroundImage = Nothing
        Me.RichTextBox70.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox70.Name = "RichTextBox70"
        '
        'GroupBox31
        '
        Me.GroupBox31.AccessibleDescription = Nothing
        Me.GroupBox31.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.BackgroundImage = Nothing
        Me.GroupBox31.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox31.Controls.Add(Me.RichTextBox71)
        Me.GroupBox31.Font = Nothing
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.AccessibleDescription = Nothing
        Me.NumericUpDown14.AccessibleName = Nothing
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumericUpDown14.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'RichTextBox71
        '
        Me.RichTextBox71.AccessibleDescription = Nothing
        Me.RichTextBox71.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox71, "RichTextBox71")
        Me.RichTextBox71.BackgroundImage = Nothing
        Me.RichTextBox71.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox71.Name = "RichTextBox71"
        '
        'GroupBox32
        '
        Me.GroupBox32.AccessibleDescription = Nothing
        Me.GroupBox32.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.BackgroundImage = Nothing
        Me.GroupBox32.Controls.Add(Me.ComboBox27)
        Me.GroupBox32.Controls.Add(Me.RichTextBox72)
        Me.GroupBox32.Font = Nothing
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'ComboBox27
        '
        Me.ComboBox27.AccessibleDescription = Nothing
        Me.ComboBox27.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        Me.ComboBox27.BackgroundImage = Nothing
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {resources.GetString("ComboBox27.Items"), resources.GetString("ComboBox27.Items1"), resources.GetString("ComboBox27.Items2"), resources.GetString("ComboBox27.Items3")})
        Me.ComboBox27.Name = "ComboBox27"
        '
        'RichTextBox72
        '
        Me.RichTextBox72.AccessibleDescription = Nothing
        Me.RichTextBox72.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox72, "RichTextBox72")
        Me.RichTextBox72.BackgroundImage = Nothing
        Me.RichTextBox72.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox72.Name = "RichTextBox72"
        '
        'GroupBox33
        '
        Me.GroupBox33.AccessibleDescription = Nothing
        Me.GroupBox33.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.BackgroundImage = Nothing
        Me.GroupBox33.Controls.Add(Me.ComboBox28)
        Me.GroupBox33.Controls.Add(Me.RichTextBox73)
        Me.GroupBox33.Font = Nothing
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'ComboBox28
        '
        Me.ComboBox28.AccessibleDescription = Nothing
        Me.ComboBox28.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        Me.ComboBox28.BackgroundImage = Nothing
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {resources.GetString("ComboBox28.Items"), resources.GetString("ComboBox28.Items1")})
        Me.ComboBox28.Name = "ComboBox28"
        '
        'RichTextBox73
        '
        Me.RichTextBox73.AccessibleDescription = Nothing
        Me.RichTextBox73.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox73, "RichTextBox73")
        Me.RichTextBox73.BackgroundImage = Nothing
        Me.RichTextBox73.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox73.Name = "RichTextBox73"
        '
        'RichTextBox74
        '
        Me.RichTextBox74.AccessibleDescription = Nothing
        Me.RichTextBox74.AccessibleName = Nothing
        resources.ApplyResources(Me.RichTextBox74, "RichTextBox74")
        Me.RichTextBox74.BackgroundImage = Nothing
        Me.RichTextBox74.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox74.Name = "RichTextBox74"
        '
        'Procedura_guidata
        '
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
        Me.Controls.Add(Me.Tab)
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
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxIngresso1.ResumeLayout(False)
        Me.GroupBoxIngresso1.PerformLayout()
        Me.DratefenGroupBox_TC_CJ.ResumeLayout(False)
        Me.DratefenGroupBox_TC_CJ.PerformLayout()
        CType(Me.TrackBar_Filtraggio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBoxBurn.ResumeLayout(False)
        Me.GroupBoxBurn.PerformLayout()
        Me.GroupBoxAnalisiRange.ResumeLayout(False)
        Me.GroupBoxAnalisiRange.PerformLayout()
        CType(Me.NumericUpDownStartInputValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownStopInputValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxFailRange.ResumeLayout(False)
        Me.DratefenGroupBoxFailRange.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBoxUscita1.ResumeLayout(False)
        Me.GroupBoxUscita1.PerformLayout()
        CType(Me.NumericUpDownDelayRecovery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDelayShoot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSogliaLow1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSogliaHigh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownIsteresi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        CType(Me.picLedErroreRangeDOWN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxErroreNTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAllarme2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxErroreEeeprom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAllarme1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTestConf1.ResumeLayout(False)
        Me.gbTestConf1.PerformLayout()
        CType(Me.PictureBoxErroreBurn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLedErroreRangeUP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBoxUscita2.ResumeLayout(False)
        Me.GroupBoxUscita2.PerformLayout()
        CType(Me.NumericUpDownDelayRecovery2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDelayShoot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSogliaLow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSogliaHigh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownIsteresi2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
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
