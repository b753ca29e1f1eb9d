Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.Label100.Name = "Label100"
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        Me.pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        Me.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        Me.TabPage29.BackColor = System.Drawing.Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label168)
        Me.TabPage29.Controls.Add(Me.btnSendMultipleStrum)
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        Me.btnSendMultipleStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendMultipleStrum, "btnSendMultipleStrum")
        Me.btnSendMultipleStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendMultipleStrum.Image = My.Resources.Resources.invia_a_z_multipli_trasp
        Me.btnSendMultipleStrum.Name = "btnSendMultipleStrum"
        Me.btnSendMultipleStrum.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        Me.pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        Me.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        Me.TabPage33.BackColor = System.Drawing.Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.txtIN8)
        Me.TabPage33.Controls.Add(Me.txtIN7)
        Me.TabPage33.Controls.Add(Me.txtIN6)
        Me.TabPage33.Controls.Add(Me.txtIN5)
        Me.TabPage33.Controls.Add(Me.txtIN4)
        Me.TabPage33.Controls.Add(Me.txtIN3)
        Me.TabPage33.Controls.Add(Me.txtIN2)
        Me.TabPage33.Controls.Add(Me.txtIN1)
        Me.TabPage33.Controls.Add(Me.lblTestIN7)
        Me.TabPage33.Controls.Add(Me.lblTestIN6)
        Me.TabPage33.Controls.Add(Me.txtTestIN8fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN8inizioScala)
        Me.TabPage33.Controls.Add(Me.Label61)
        Me.TabPage33.Controls.Add(Me.lblTestIN8)
        Me.TabPage33.Controls.Add(Me.pbIN8fault)
        Me.TabPage33.Controls.Add(Me.txtTestIN7fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN7inizioScala)
        Me.TabPage33.Controls.Add(Me.Label76)
        Me.TabPage33.Controls.Add(Me.pbIN7fault)
        Me.TabPage33.Controls.Add(Me.txtTestIN6fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN6inizioScala)
        Me.TabPage33.Controls.Add(Me.Label77)
        Me.TabPage33.Controls.Add(Me.pbIN6fault)
        Me.TabPage33.Controls.Add(Me.txtTestIN5fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN5inizioScala)
        Me.TabPage33.Controls.Add(Me.Label80)
        Me.TabPage33.Controls.Add(Me.lblTestIN5)
        Me.TabPage33.Controls.Add(Me.pbIN5fault)
        Me.TabPage33.Controls.Add(Me.lblTestIN3)
        Me.TabPage33.Controls.Add(Me.lblTestIN2)
        Me.TabPage33.Controls.Add(Me.txtTestIN4fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN4inizioScala)
        Me.TabPage33.Controls.Add(Me.Label55)
        Me.TabPage33.Controls.Add(Me.lblTestIN4)
        Me.TabPage33.Controls.Add(Me.pbIN4fault)
        Me.TabPage33.Controls.Add(Me.txtTestIN3fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN3inizioScala)
        Me.TabPage33.Controls.Add(Me.Label9)
        Me.TabPage33.Controls.Add(Me.pbIN3fault)
        Me.TabPage33.Controls.Add(Me.txtTestIN2fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN2inizioScala)
        Me.TabPage33.Controls.Add(Me.Label3)
        Me.TabPage33.Controls.Add(Me.pbIN2fault)
        Me.TabPage33.Controls.Add(Me.Label11)
        Me.TabPage33.Controls.Add(Me.Label4)
        Me.TabPage33.Controls.Add(Me.Label1)
        Me.TabPage33.Controls.Add(Me.txtTestIN1fondoScala)
        Me.TabPage33.Controls.Add(Me.txtTestIN1inizioScala)
        Me.TabPage33.Controls.Add(Me.Label47)
        Me.TabPage33.Controls.Add(Me.pbErrInt)
        Me.TabPage33.Controls.Add(Me.Label2)
        Me.TabPage33.Controls.Add(Me.lblTestIN1)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Controls.Add(Me.Label87)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.pbIN1fault)
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        Me.txtIN8.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN8, "txtIN8")
        Me.txtIN8.ForeColor = System.Drawing.Color.Black
        Me.txtIN8.Name = "txtIN8"
        Me.txtIN8.ReadOnly = True
        Me.txtIN7.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN7, "txtIN7")
        Me.txtIN7.ForeColor = System.Drawing.Color.Black
        Me.txtIN7.Name = "txtIN7"
        Me.txtIN7.ReadOnly = True
        Me.txtIN6.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN6, "txtIN6")
        Me.txtIN6.ForeColor = System.Drawing.Color.Black
        Me.txtIN6.Name = "txtIN6"
        Me.txtIN6.ReadOnly = True
        Me.txtIN5.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN5, "txtIN5")
        Me.txtIN5.ForeColor = System.Drawing.Color.Black
        Me.txtIN5.Name = "txtIN5"
        Me.txtIN5.ReadOnly = True
        Me.txtIN4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN4, "txtIN4")
        Me.txtIN4.ForeColor = System.Drawing.Color.Black
        Me.txtIN4.Name = "txtIN4"
        Me.txtIN4.ReadOnly = True
        Me.txtIN3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN3, "txtIN3")
        Me.txtIN3.ForeColor = System.Drawing.Color.Black
        Me.txtIN3.Name = "txtIN3"
        Me.txtIN3.ReadOnly = True
        Me.txtIN2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN2, "txtIN2")
        Me.txtIN2.ForeColor = System.Drawing.Color.Black
        Me.txtIN2.Name = "txtIN2"
        Me.txtIN2.ReadOnly = True
        Me.txtIN1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtIN1, "txtIN1")
        Me.txtIN1.ForeColor = System.Drawing.Color.Black
        Me.txtIN1.Name = "txtIN1"
        Me.txtIN1.ReadOnly = True
        resources.ApplyResources(Me.lblTestIN7, "lblTestIN7")
        Me.lblTestIN7.ForeColor = System.Drawing.Color.White
        Me.lblTestIN7.Name = "lblTestIN7"
        resources.ApplyResources(Me.lblTestIN6, "lblTestIN6")
        Me.lblTestIN6.ForeColor = System.Drawing.Color.White
        Me.lblTestIN6.Name = "lblTestIN6"
        Me.txtTestIN8fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN8fondoScala, "txtTestIN8fondoScala")
        Me.txtTestIN8fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN8fondoScala.Name = "txtTestIN8fondoScala"
        Me.txtTestIN8fondoScala.ReadOnly = True
        Me.txtTestIN8inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN8inizioScala, "txtTestIN8inizioScala")
        Me.txtTestIN8inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN8inizioScala.Name = "txtTestIN8inizioScala"
        Me.txtTestIN8inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        resources.ApplyResources(Me.lblTestIN8, "lblTestIN8")
        Me.lblTestIN8.ForeColor = System.Drawing.Color.White
        Me.lblTestIN8.Name = "lblTestIN8"
        Me.pbIN8fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN8fault, "pbIN8fault")
        Me.pbIN8fault.Name = "pbIN8fault"
        Me.pbIN8fault.TabStop = False
        Me.txtTestIN7fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN7fondoScala, "txtTestIN7fondoScala")
        Me.txtTestIN7fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN7fondoScala.Name = "txtTestIN7fondoScala"
        Me.txtTestIN7fondoScala.ReadOnly = True
        Me.txtTestIN7inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN7inizioScala, "txtTestIN7inizioScala")
        Me.txtTestIN7inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN7inizioScala.Name = "txtTestIN7inizioScala"
        Me.txtTestIN7inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        Me.pbIN7fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN7fault, "pbIN7fault")
        Me.pbIN7fault.Name = "pbIN7fault"
        Me.pbIN7fault.TabStop = False
        Me.txtTestIN6fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN6fondoScala, "txtTestIN6fondoScala")
        Me.txtTestIN6fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN6fondoScala.Name = "txtTestIN6fondoScala"
        Me.txtTestIN6fondoScala.ReadOnly = True
        Me.txtTestIN6inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN6inizioScala, "txtTestIN6inizioScala")
        Me.txtTestIN6inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN6inizioScala.Name = "txtTestIN6inizioScala"
        Me.txtTestIN6inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        Me.pbIN6fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN6fault, "pbIN6fault")
        Me.pbIN6fault.Name = "pbIN6fault"
        Me.pbIN6fault.TabStop = False
        Me.txtTestIN5fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN5fondoScala, "txtTestIN5fondoScala")
        Me.txtTestIN5fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN5fondoScala.Name = "txtTestIN5fondoScala"
        Me.txtTestIN5fondoScala.ReadOnly = True
        Me.txtTestIN5inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN5inizioScala, "txtTestIN5inizioScala")
        Me.txtTestIN5inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN5inizioScala.Name = "txtTestIN5inizioScala"
        Me.txtTestIN5inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Name = "Label80"
        resources.ApplyResources(Me.lblTestIN5, "lblTestIN5")
        Me.lblTestIN5.ForeColor = System.Drawing.Color.White
        Me.lblTestIN5.Name = "lblTestIN5"
        Me.pbIN5fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN5fault, "pbIN5fault")
        Me.pbIN5fault.Name = "pbIN5fault"
        Me.pbIN5fault.TabStop = False
        resources.ApplyResources(Me.lblTestIN3, "lblTestIN3")
        Me.lblTestIN3.ForeColor = System.Drawing.Color.White
        Me.lblTestIN3.Name = "lblTestIN3"
        resources.ApplyResources(Me.lblTestIN2, "lblTestIN2")
        Me.lblTestIN2.ForeColor = System.Drawing.Color.White
        Me.lblTestIN2.Name = "lblTestIN2"
        Me.txtTestIN4fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN4fondoScala, "txtTestIN4fondoScala")
        Me.txtTestIN4fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN4fondoScala.Name = "txtTestIN4fondoScala"
        Me.txtTestIN4fondoScala.ReadOnly = True
        Me.txtTestIN4inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN4inizioScala, "txtTestIN4inizioScala")
        Me.txtTestIN4inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN4inizioScala.Name = "txtTestIN4inizioScala"
        Me.txtTestIN4inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        resources.ApplyResources(Me.lblTestIN4, "lblTestIN4")
        Me.lblTestIN4.ForeColor = System.Drawing.Color.White
        Me.lblTestIN4.Name = "lblTestIN4"
        Me.pbIN4fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN4fault, "pbIN4fault")
        Me.pbIN4fault.Name = "pbIN4fault"
        Me.pbIN4fault.TabStop = False
        Me.txtTestIN3fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN3fondoScala, "txtTestIN3fondoScala")
        Me.txtTestIN3fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN3fondoScala.Name = "txtTestIN3fondoScala"
        Me.txtTestIN3fondoScala.ReadOnly = True
        Me.txtTestIN3inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN3inizioScala, "txtTestIN3inizioScala")
        Me.txtTestIN3inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN3inizioScala.Name = "txtTestIN3inizioScala"
        Me.txtTestIN3inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        Me.pbIN3fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN3fault, "pbIN3fault")
        Me.pbIN3fault.Name = "pbIN3fault"
        Me.pbIN3fault.TabStop = False
        Me.txtTestIN2fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN2fondoScala, "txtTestIN2fondoScala")
        Me.txtTestIN2fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN2fondoScala.Name = "txtTestIN2fondoScala"
        Me.txtTestIN2fondoScala.ReadOnly = True
        Me.txtTestIN2inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN2inizioScala, "txtTestIN2inizioScala")
        Me.txtTestIN2inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN2inizioScala.Name = "txtTestIN2inizioScala"
        Me.txtTestIN2inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        Me.pbIN2fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN2fault, "pbIN2fault")
        Me.pbIN2fault.Name = "pbIN2fault"
        Me.pbIN2fault.TabStop = False
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        Me.txtTestIN1fondoScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN1fondoScala, "txtTestIN1fondoScala")
        Me.txtTestIN1fondoScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN1fondoScala.Name = "txtTestIN1fondoScala"
        Me.txtTestIN1fondoScala.ReadOnly = True
        Me.txtTestIN1inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.txtTestIN1inizioScala, "txtTestIN1inizioScala")
        Me.txtTestIN1inizioScala.ForeColor = System.Drawing.Color.Black
        Me.txtTestIN1inizioScala.Name = "txtTestIN1inizioScala"
        Me.txtTestIN1inizioScala.ReadOnly = True
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        Me.pbErrInt.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbErrInt, "pbErrInt")
        Me.pbErrInt.Name = "pbErrInt"
        Me.pbErrInt.TabStop = False
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        resources.ApplyResources(Me.lblTestIN1, "lblTestIN1")
        Me.lblTestIN1.ForeColor = System.Drawing.Color.White
        Me.lblTestIN1.Name = "lblTestIN1"
        Me.pBarReading.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarReading, "pBarReading")
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Value = 35
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Name = "Label87"
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        Me.pbIN1fault.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.pbIN1fault, "pbIN1fault")
        Me.pbIN1fault.Name = "pbIN1fault"
        Me.pbIN1fault.TabStop = False
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage1.Controls.Add(Me.Label116)
        Me.TabPage1.Controls.Add(Me.DratefenGroupBox18)
        Me.TabPage1.Controls.Add(Me.cmbModbusCom)
        Me.TabPage1.Controls.Add(Me.Label109)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        Me.DratefenGroupBox18.Controls.Add(Me.Label112)
        Me.DratefenGroupBox18.Controls.Add(Me.Label111)
        Me.DratefenGroupBox18.Controls.Add(Me.Label110)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusParity)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusBaud)
        Me.DratefenGroupBox18.Controls.Add(Me.numModbusAddr)
        Me.DratefenGroupBox18.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox18, "DratefenGroupBox18")
        Me.DratefenGroupBox18.Name = "DratefenGroupBox18"
        Me.DratefenGroupBox18.TabStop = False
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        Me.cmbModbusParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusParity, "cmbModbusParity")
        Me.cmbModbusParity.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {resources.GetString("cmbModbusParity.Items"), resources.GetString("cmbModbusParity.Items1"), resources.GetString("cmbModbusParity.Items2")})
        Me.cmbModbusParity.Name = "cmbModbusParity"
        Me.cmbModbusBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusBaud, "cmbModbusBaud")
        Me.cmbModbusBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {resources.GetString("cmbModbusBaud.Items"), resources.GetString("cmbModbusBaud.Items1"), resources.GetString("cmbModbusBaud.Items2"), resources.GetString("cmbModbusBaud.Items3"), resources.GetString("cmbModbusBaud.Items4"), resources.GetString("cmbModbusBaud.Items5"), resources.GetString("cmbModbusBaud.Items6")})
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        Me.numModbusAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numModbusAddr, "numModbusAddr")
        Me.numModbusAddr.ForeColor = System.Drawing.Color.Black
        Me.numModbusAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddr.Name = "numModbusAddr"
        Me.numModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cmbModbusCom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusCom, "cmbModbusCom")
        Me.cmbModbusCom.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Name = "cmbModbusCom"
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage7.Controls.Add(Me.Label119)
        Me.TabPage7.Controls.Add(Me.NumericUpDownModbusDelayResponse)
        Me.TabPage7.Controls.Add(Me.GroupBox43)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBoxProtocol)
        Me.TabPage7.Controls.Add(Me.Label89)
        Me.TabPage7.Controls.Add(Me.Label133)
        Me.TabPage7.Controls.Add(Me.ComboBoxNewParity)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        Me.NumericUpDownModbusDelayResponse.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownModbusDelayResponse, "NumericUpDownModbusDelayResponse")
        Me.NumericUpDownModbusDelayResponse.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownModbusDelayResponse.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownModbusDelayResponse.Name = "NumericUpDownModbusDelayResponse"
        Me.NumericUpDownModbusDelayResponse.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GroupBox43.Controls.Add(Me.Label148)
        Me.GroupBox43.Controls.Add(Me.cmbMBon)
        Me.GroupBox43.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox43, "GroupBox43")
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.TabStop = False
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        Me.cmbMBon.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbMBon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMBon, "cmbMBon")
        Me.cmbMBon.ForeColor = System.Drawing.Color.Black
        Me.cmbMBon.FormattingEnabled = True
        Me.cmbMBon.Items.AddRange(New Object() {resources.GetString("cmbMBon.Items"), resources.GetString("cmbMBon.Items1")})
        Me.cmbMBon.Name = "cmbMBon"
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownModbusNewAddr)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label139)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label138)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewBaud)
        Me.DratefenGroupBoxProtocol.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxProtocol, "DratefenGroupBoxProtocol")
        Me.DratefenGroupBoxProtocol.Name = "DratefenGroupBoxProtocol"
        Me.DratefenGroupBoxProtocol.TabStop = False
        Me.NumericUpDownModbusNewAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownModbusNewAddr, "NumericUpDownModbusNewAddr")
        Me.NumericUpDownModbusNewAddr.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownModbusNewAddr.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Name = "NumericUpDownModbusNewAddr"
        Me.NumericUpDownModbusNewAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        Me.ComboBoxNewBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewBaud, "ComboBoxNewBaud")
        Me.ComboBoxNewBaud.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewBaud.FormattingEnabled = True
        Me.ComboBoxNewBaud.Items.AddRange(New Object() {resources.GetString("ComboBoxNewBaud.Items"), resources.GetString("ComboBoxNewBaud.Items1"), resources.GetString("ComboBoxNewBaud.Items2"), resources.GetString("ComboBoxNewBaud.Items3"), resources.GetString("ComboBoxNewBaud.Items4"), resources.GetString("ComboBoxNewBaud.Items5"), resources.GetString("ComboBoxNewBaud.Items6")})
        Me.ComboBoxNewBaud.Name = "ComboBoxNewBaud"
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        Me.ComboBoxNewParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewParity, "ComboBoxNewParity")
        Me.ComboBoxNewParity.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewParity.FormattingEnabled = True
        Me.ComboBoxNewParity.Items.AddRange(New Object() {resources.GetString("ComboBoxNewParity.Items"), resources.GetString("ComboBoxNewParity.Items1"), resources.GetString("ComboBoxNewParity.Items2")})
        Me.ComboBoxNewParity.Name = "ComboBoxNewParity"
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage5.Controls.Add(Me.Label53)
        Me.TabPage5.Controls.Add(Me.Label159)
        Me.TabPage5.Controls.Add(Me.cmbIN8tipo)
        Me.TabPage5.Controls.Add(Me.gbIN8)
        Me.TabPage5.Controls.Add(Me.Label131)
        Me.TabPage5.Controls.Add(Me.cmbIN7tipo)
        Me.TabPage5.Controls.Add(Me.gbIN7)
        Me.TabPage5.Controls.Add(Me.Label154)
        Me.TabPage5.Controls.Add(Me.cmbIN7filtro)
        Me.TabPage5.Controls.Add(Me.cmbIN7rej)
        Me.TabPage5.Controls.Add(Me.Label157)
        Me.TabPage5.Controls.Add(Me.Label86)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        Me.cmbIN8tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN8tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN8tipo, "cmbIN8tipo")
        Me.cmbIN8tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbIN8tipo.FormattingEnabled = True
        Me.cmbIN8tipo.Items.AddRange(New Object() {resources.GetString("cmbIN8tipo.Items"), resources.GetString("cmbIN8tipo.Items1"), resources.GetString("cmbIN8tipo.Items2")})
        Me.cmbIN8tipo.Name = "cmbIN8tipo"
        Me.gbIN8.Controls.Add(Me.numIN8high)
        Me.gbIN8.Controls.Add(Me.lblIN8fineScala)
        Me.gbIN8.Controls.Add(Me.numIN8fineScala)
        Me.gbIN8.Controls.Add(Me.Label163)
        Me.gbIN8.Controls.Add(Me.Label164)
        Me.gbIN8.Controls.Add(Me.numIN8low)
        Me.gbIN8.Controls.Add(Me.lblIN8inizioScala)
        Me.gbIN8.Controls.Add(Me.numIN8inizioScala)
        Me.gbIN8.Controls.Add(Me.Label167)
        Me.gbIN8.Controls.Add(Me.Label171)
        Me.gbIN8.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbIN8, "gbIN8")
        Me.gbIN8.Name = "gbIN8"
        Me.gbIN8.TabStop = False
        Me.numIN8high.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN8high, "numIN8high")
        Me.numIN8high.ForeColor = System.Drawing.Color.Black
        Me.numIN8high.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN8high.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN8high.Name = "numIN8high"
        Me.numIN8high.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.lblIN8fineScala, "lblIN8fineScala")
        Me.lblIN8fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN8fineScala.Name = "lblIN8fineScala"
        Me.numIN8fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN8fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN8fineScala, "numIN8fineScala")
        Me.numIN8fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN8fineScala.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN8fineScala.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN8fineScala.Name = "numIN8fineScala"
        Me.numIN8fineScala.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Name = "Label163"
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.ForeColor = System.Drawing.Color.White
        Me.Label164.Name = "Label164"
        Me.numIN8low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN8low, "numIN8low")
        Me.numIN8low.ForeColor = System.Drawing.Color.Black
        Me.numIN8low.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN8low.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN8low.Name = "numIN8low"
        Me.numIN8low.Value = New Decimal(New Integer() {30000, 0, 0, -2147483648})
        resources.ApplyResources(Me.lblIN8inizioScala, "lblIN8inizioScala")
        Me.lblIN8inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN8inizioScala.Name = "lblIN8inizioScala"
        Me.numIN8inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN8inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN8inizioScala, "numIN8inizioScala")
        Me.numIN8inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN8inizioScala.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN8inizioScala.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN8inizioScala.Name = "numIN8inizioScala"
        Me.numIN8inizioScala.Value = New Decimal(New Integer() {10, 0, 0, -2147483648})
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Name = "Label167"
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Name = "Label171"
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Name = "Label131"
        Me.cmbIN7tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN7tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN7tipo, "cmbIN7tipo")
        Me.cmbIN7tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbIN7tipo.FormattingEnabled = True
        Me.cmbIN7tipo.Items.AddRange(New Object() {resources.GetString("cmbIN7tipo.Items"), resources.GetString("cmbIN7tipo.Items1"), resources.GetString("cmbIN7tipo.Items2")})
        Me.cmbIN7tipo.Name = "cmbIN7tipo"
        Me.gbIN7.Controls.Add(Me.numIN7high)
        Me.gbIN7.Controls.Add(Me.lblIN7fineScala)
        Me.gbIN7.Controls.Add(Me.numIN7fineScala)
        Me.gbIN7.Controls.Add(Me.Label151)
        Me.gbIN7.Controls.Add(Me.Label152)
        Me.gbIN7.Controls.Add(Me.numIN7low)
        Me.gbIN7.Controls.Add(Me.lblIN7inizioScala)
        Me.gbIN7.Controls.Add(Me.numIN7inizioScala)
        Me.gbIN7.Controls.Add(Me.Label155)
        Me.gbIN7.Controls.Add(Me.Label156)
        Me.gbIN7.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbIN7, "gbIN7")
        Me.gbIN7.Name = "gbIN7"
        Me.gbIN7.TabStop = False
        Me.numIN7high.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN7high, "numIN7high")
        Me.numIN7high.ForeColor = System.Drawing.Color.Black
        Me.numIN7high.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN7high.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN7high.Name = "numIN7high"
        Me.numIN7high.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.lblIN7fineScala, "lblIN7fineScala")
        Me.lblIN7fineScala.ForeColor = System.Drawing.Color.White
        Me.lblIN7fineScala.Name = "lblIN7fineScala"
        Me.numIN7fineScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN7fineScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN7fineScala, "numIN7fineScala")
        Me.numIN7fineScala.ForeColor = System.Drawing.Color.Black
        Me.numIN7fineScala.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN7fineScala.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN7fineScala.Name = "numIN7fineScala"
        Me.numIN7fineScala.Value = New Decimal(New Integer() {1, 0, 0, 0})
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.ForeColor = System.Drawing.Color.White
        Me.Label151.Name = "Label151"
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Name = "Label152"
        Me.numIN7low.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIN7low, "numIN7low")
        Me.numIN7low.ForeColor = System.Drawing.Color.Black
        Me.numIN7low.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN7low.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN7low.Name = "numIN7low"
        Me.numIN7low.Value = New Decimal(New Integer() {30000, 0, 0, -2147483648})
        resources.ApplyResources(Me.lblIN7inizioScala, "lblIN7inizioScala")
        Me.lblIN7inizioScala.ForeColor = System.Drawing.Color.White
        Me.lblIN7inizioScala.Name = "lblIN7inizioScala"
        Me.numIN7inizioScala.BackColor = System.Drawing.Color.LightSkyBlue
        Me.numIN7inizioScala.DecimalPlaces = 3
        resources.ApplyResources(Me.numIN7inizioScala, "numIN7inizioScala")
        Me.numIN7inizioScala.ForeColor = System.Drawing.Color.Black
        Me.numIN7inizioScala.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.numIN7inizioScala.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.numIN7inizioScala.Name = "numIN7inizioScala"
        Me.numIN7inizioScala.Value = New Decimal(New Integer() {10, 0, 0, -2147483648})
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Name = "Label155"
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Name = "Label156"
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Name = "Label154"
        Me.cmbIN7filtro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN7filtro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN7filtro, "cmbIN7filtro")
        Me.cmbIN7filtro.ForeColor = System.Drawing.Color.Black
        Me.cmbIN7filtro.FormattingEnabled = True
        Me.cmbIN7filtro.Items.AddRange(New Object() {resources.GetString("cmbIN7filtro.Items"), resources.GetString("cmbIN7filtro.Items1"), resources.GetString("cmbIN7filtro.Items2"), resources.GetString("cmbIN7filtro.Items3"), resources.GetString("cmbIN7filtro.Items4"), resources.GetString("cmbIN7filtro.Items5"), resources.GetString("cmbIN7filtro.Items6"), resources.GetString("cmbIN7filtro.Items7")})
        Me.cmbIN7filtro.Name = "cmbIN7filtro"
        Me.cmbIN7rej.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbIN7rej.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbIN7rej, "cmbIN7rej")
        Me.cmbIN7rej.ForeColor = System.Drawing.Color.Black
        Me.cmbIN7rej.FormattingEnabled = True
        Me.cmbIN7rej.Items.AddRange(New Object() {resources.GetString("cmbIN7rej.Items"), resources.GetString("cmbIN7rej.Items1")})
        Me.cmbIN7rej.Name = "cmbIN7rej"
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Name = "Label157"
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TabPage8.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.TabPage9.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.TabPage10.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage10.Controls.Add(Me.DratefenGroupBox4)
        Me.TabPage10.Controls.Add(Me.btn_sendClone)
        Me.TabPage10.Controls.Add(Me.Label169)
        Me.TabPage10.Controls.Add(Me.Label170)
        Me.TabPage10.Controls.Add(Me.Label173)
        Me.TabPage10.Controls.Add(Me.Label175)
        Me.TabPage10.Controls.Add(Me.Label176)
        Me.TabPage10.Controls.Add(Me.Label177)
        Me.TabPage10.Controls.Add(Me.Label178)
        Me.TabPage10.Controls.Add(Me.pBarMult)
        Me.TabPage10.Controls.Add(Me.Label179)
        Me.TabPage10.Controls.Add(Me.Label180)
        Me.TabPage10.Controls.Add(Me.Label181)
        Me.TabPage10.Controls.Add(Me.numAddrSendMult)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox15)
        Me.DratefenGroupBox4.Controls.Add(Me.Label132)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox16)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox17)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox18)
        Me.DratefenGroupBox4.Controls.Add(Me.Label134)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox19)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox20)
        Me.DratefenGroupBox4.Controls.Add(Me.Label135)
        Me.DratefenGroupBox4.Controls.Add(Me.Label140)
        Me.DratefenGroupBox4.Controls.Add(Me.Label141)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox23)
        Me.DratefenGroupBox4.Controls.Add(Me.Label142)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox24)
        Me.DratefenGroupBox4.Controls.Add(Me.Label143)
        Me.DratefenGroupBox4.Controls.Add(Me.Label144)
        Me.DratefenGroupBox4.Controls.Add(Me.Label145)
        Me.DratefenGroupBox4.Controls.Add(Me.Label146)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox22)
        Me.DratefenGroupBox4.Controls.Add(Me.PictureBox21)
        Me.DratefenGroupBox4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox4, "DratefenGroupBox4")
        Me.DratefenGroupBox4.Name = "DratefenGroupBox4"
        Me.DratefenGroupBox4.TabStop = False
        Me.PictureBox15.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Name = "Label132"
        Me.PictureBox16.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        Me.PictureBox17.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        Me.PictureBox18.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Name = "Label134"
        Me.PictureBox19.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        Me.PictureBox20.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox20, "PictureBox20")
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabStop = False
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Name = "Label135"
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Name = "Label140"
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Name = "Label141"
        Me.PictureBox23.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox23, "PictureBox23")
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.TabStop = False
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Name = "Label142"
        Me.PictureBox24.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox24, "PictureBox24")
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.TabStop = False
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Name = "Label143"
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Name = "Label144"
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.ForeColor = System.Drawing.Color.White
        Me.Label145.Name = "Label145"
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Name = "Label146"
        Me.PictureBox22.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox22, "PictureBox22")
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabStop = False
        Me.PictureBox21.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox21, "PictureBox21")
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.TabStop = False
        Me.btn_sendClone.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btn_sendClone, "btn_sendClone")
        Me.btn_sendClone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sendClone.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btn_sendClone.Name = "btn_sendClone"
        Me.btn_sendClone.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.ForeColor = System.Drawing.Color.White
        Me.Label169.Name = "Label169"
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Name = "Label170"
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.ForeColor = System.Drawing.Color.White
        Me.Label173.Name = "Label173"
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.ForeColor = System.Drawing.Color.White
        Me.Label175.Name = "Label175"
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.ForeColor = System.Drawing.Color.White
        Me.Label176.Name = "Label176"
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.ForeColor = System.Drawing.Color.White
        Me.Label177.Name = "Label177"
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Name = "Label178"
        Me.pBarMult.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarMult, "pBarMult")
        Me.pBarMult.Name = "pBarMult"
        Me.pBarMult.Value = 35
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Name = "Label179"
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Name = "Label180"
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.Name = "Label181"
    End Sub

End Class
