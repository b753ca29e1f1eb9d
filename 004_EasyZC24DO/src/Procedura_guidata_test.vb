' Drives a wizard form that talks Modbus RTU over a serial port to a device with 24 outputs, and
' moves between pages by setting the shared stato value and calling nuovaTab. Timer4 polls holding
' registers 2 to 4 and shows one LED picture per bit for OUT1-OUT24. Each ButtonOutN handler
' pauses that poll, flips one bit in the matching register with a read-modify-write, and then
' resumes it. mCom carries the serial link and mRtu sends Modbus requests over it once Timer4_Tick
' has joined them. Language, working folder, help keywords and the update location all come from
' one INI file whose path the constructor builds.
Imports Controlli
Imports System.Threading

Imports System.Xml
Imports System.IO
Imports System.Globalization
Partial Public Class Procedura_guidata
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Each tick reopens the serial port from the combo settings and checks that the device answers.
   ''' It then reads holding registers 2, 3 and 4 and maps their low eight bits onto OUT1-OUT24. Any
   ''' exception ends the tick in the catch block without stopping the timer, so polling keeps
   ''' firing.
   ''' </summary>
   Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
      Try
         Dim pari As System.IO.Ports.Parity
         ' Baud items are expected to hold the rate followed by a space, and only the part before
         ' the first space is kept, e.g. "9600 baud" becomes "9600". An item with no space makes
         ' IndexOf return -1, so Substring throws and the catch block ends the tick.
         Dim tempStr2 As String = cmbModbusBaud.Items.Item(cmbModbusBaud.SelectedIndex)
         tempStr2 = tempStr2.Substring(0, tempStr2.IndexOf(" "))
         pBarReading.Value = 0
         ' se la combo è selezionata con l'indice 0 è none, 1 odd, 2 even
         If cmbModbusParity.SelectedIndex = 0 Then
            pari = Ports.Parity.None
         ElseIf cmbModbusParity.SelectedIndex = 2 Then
            pari = Ports.Parity.Even
         Else
            ' Any other index, including -1 when nothing is selected, falls through to Odd parity.
            pari = Ports.Parity.Odd
         End If
         ' The port name and rate come from the combos; the line is opened with 8 data bits, one
         ' stop bit and no handshake.
         mCom.Serial_Open(cmbModbusCom.Items.Item(cmbModbusCom.SelectedIndex), CInt(tempStr2), pari, 8, Ports.StopBits.One, 300, Ports.Handshake.None)
         ' mRtu must be bound to the freshly opened mCom before the register reads below, which
         ' all go through it. The retry count, timeout and slave address are set again on every
         ' tick, so they always follow the current controls.
         mRtu.Modbus_setSerial(mCom)
         mRtu.nRetry = 3
         mRtu.Address = numModbusAddr.Value
         mRtu.Timeout = 1000
         ' When the device does not answer, polling stops and the wizard goes back to state 1 (not
         ' connected). Both navigation buttons are disabled, and nuovaTab shows that page.
         If Not checkConnected(cmbModbusCom.Items.Item(cmbModbusCom.SelectedIndex), CInt(tempStr2), pari, numModbusAddr.Value) Then
            Timer4.Stop()
            visualizzaMsg(My.Resources.CambioParModbus)
            txtStato.Text = My.Resources.StNonConnesso
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            btnAvanti.Enabled = False
            btnIndietro.Enabled = False
            nuovaTab()
         End If
         pBarReading.Value = 0

         pBarReading.Value = 20


         Dim retArray(2) As Integer
         ' Reads three consecutive holding registers starting at 2: element 0 drives OUT1-8,
         ' element 1 drives OUT9-16 and element 2 drives OUT17-24. Each test converts the masked
         ' Integer to Boolean, so any nonzero result lights the LED. For example, retArray(0) = 5
         ' (binary 101) lights OUT1 and OUT3 and turns OUT2 and OUT4-8 off.
         retArray = mRtu.Read_Holding_Registers(2, 3)
         '----------- leggo le casse per i terminali---------------------
         If (retArray(0) And 1) Then
            PictureOUT1.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT1.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(0) And 2) Then
            PictureOUT2.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT2.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(0) And 4) Then
            PictureOUT3.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT3.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(0) And 8) Then
            PictureOUT4.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT4.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(0) And 16) Then
            PictureOUT5.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT5.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(0) And 32) Then
            PictureOUT6.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT6.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(0) And 64) Then
            PictureOUT7.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT7.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(0) And 128) Then
            PictureOUT8.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT8.BackgroundImage = My.Resources.led_spento
         End If
         ' Register 3 uses the same masks 1 to 128 for bits 0-7, mapped to OUT9-OUT16.
         If (retArray(1) And 1) Then
            PictureOUT9.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT9.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(1) And 2) Then
            PictureOUT10.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT10.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(1) And 4) Then
            PictureOUT11.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT11.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(1) And 8) Then
            PictureOUT12.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT12.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(1) And 16) Then
            PictureOUT13.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT13.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(1) And 32) Then
            PictureOUT14.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT14.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(1) And 64) Then
            PictureOUT15.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT15.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(1) And 128) Then
            PictureOUT16.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT16.BackgroundImage = My.Resources.led_spento
         End If
         '------- leggo i terminali di uscita
         If (retArray(2) And 1) Then
            ' Register 4 bits 0-7 drive OUT17-OUT24 with the same eight masks.
            PictureOUT17.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT17.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(2) And 2) Then
            PictureOUT18.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT18.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(2) And 4) Then
            PictureOUT19.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT19.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(2) And 8) Then
            PictureOUT20.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT20.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(2) And 16) Then
            PictureOUT21.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT21.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(2) And 32) Then
            PictureOUT22.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT22.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(2) And 64) Then
            PictureOUT23.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT23.BackgroundImage = My.Resources.led_spento
         End If
         If (retArray(2) And 128) Then
            PictureOUT24.BackgroundImage = My.Resources.led_acceso
         Else
            PictureOUT24.BackgroundImage = My.Resources.led_spento
         End If

         pBarReading.Value = 40


         pBarReading.Value = 60
         pBarReading.Value = 100
      Catch ex As Exception
         ' A failure while opening, checking or reading lands here. The port is closed only if
         ' mCom reports it open, and the exception is otherwise discarded.
         If mCom.Serial_isOpen Then mCom.Serial_Close()

      End Try

   End Sub

   ''' <summary>
   ''' Every close request, including Me.Close from the Exit menu, asks for confirmation. Declining
   ''' sets e.Cancel, which keeps the form open.
   ''' </summary>
   Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then
         e.Cancel = True
      End If
   End Sub
   ''' <summary>
   ''' Serial port wrapper shared by the polling timer and the button handlers; Timer4_Tick opens it
   ''' on every tick and hands it to mRtu.
   ''' </summary>
   Public mCom As New clsSeriale
   ''' <summary>
   ''' Modbus client used for every register read and write on this form; Timer4_Tick binds it to
   ''' mCom through Modbus_setSerial.
   ''' </summary>
   Public mRtu As New clsModbus


   ''' <summary>
   ''' Cuts the menu bar down to the single FileToolStripMenuItem1 entry, removing every other
   ''' top-level item added by the designer.
   ''' </summary>
   Public Sub EasySetupInit()
      MenuStrip1.Items.Clear()
      MenuStrip1.Items.AddRange(New ToolStripItem() {FileToolStripMenuItem1})
   End Sub
   ''' <summary>
   ''' Sets the wizard's starting state, the INI key names and empty working arrays, and builds the
   ''' INI path. The saved language is applied before InitializeComponent runs.
   ''' </summary>
   Public Sub New()
      ' complessivamente nel programma lo stato è memorizzato nella variabile stato 
      ReDim tabs(-1)
      ' stato = 0 mostra il messaggio iniziale e richiama la configurazione manuale
      stato = 0


      ' Section and key strings used to look up values in the INI file by name, so their spelling
      ' must match entries already written with them.
      sezMain = "CONFIGURATION"

      KeyProtType = "PROTOCOL TYPE"
      KeyProtParFrom = "PROTOCOL PARAM FROM"

      keyNewMBaddr = "MODBUS ADDR"
      keyNewMBbaud = "MODBUS BAUD"
      keyNewMBparity = "MODBUS PARITY"
      keyNewMBdelay = "MODBUS DELAY"
      keyCANAddr = "CANOPEN ADDRESS"
      keyCANBaud = "CANOPEN BAUD"

      keyModbusOutFailMode = "MODBUS OUT FAIL MODE"
      keyModbusOutFailTimeout = "MODBUS OUT FAIL TIMEOUT"

      keyErrorModeOut = "ERROR MODE CAN/MODBUS OUT"
      keySafeValue1Out = "SAFE VALUE1 OUT"
      keySafeValue2Out = "SAFE VALUE2 OUT"
      keySafeValue3Out = "SAFE VALUE3 OUT"
      keySafeValue4Out = "SAFE VALUE4 OUT"
      keySafeValue5Out = "SAFE VALUE5 OUT"
      keySafeValue6Out = "SAFE VALUE6 OUT"
      keySafeValue7Out = "SAFE VALUE7 OUT"
      keySafeValue8Out = "SAFE VALUE8 OUT"
      keySafeValue9Out = "SAFE VALUE9 OUT"
      keySafeValue10Out = "SAFE VALUE10 OUT"

      keySafeValue11Out = "SAFE VALUE11 OUT"
      keySafeValue12Out = "SAFE VALUE12 OUT"
      keySafeValue13Out = "SAFE VALUE13 OUT"
      keySafeValue14Out = "SAFE VALUE14 OUT"
      keySafeValue15Out = "SAFE VALUE15 OUT"
      keySafeValue16Out = "SAFE VALUE16 OUT"
      keySafeValue17Out = "SAFE VALUE17 OUT"
      keySafeValue18Out = "SAFE VALUE18 OUT"
      keySafeValue19Out = "SAFE VALUE19 OUT"
      keySafeValue20Out = "SAFE VALUE20 OUT"
      keySafeValue21Out = "SAFE VALUE21 OUT"
      keySafeValue22Out = "SAFE VALUE22 OUT"
      keySafeValue23Out = "SAFE VALUE23 OUT"
      keySafeValue24Out = "SAFE VALUE24 OUT"

      ' VALIs starts as an empty array, and dimVALIS is reset to 0 alongside it.
      ReDim VALIs(-1)
      dimVALIS = 0
      wkdir = ""
      ' ra_values holds four comma-separated presets; ra_index 0 selects the first one, and the
      ' counters below all start at zero.
      ra_values = {"0,0,1-15", "4,0,1-15", "2,0,1-15", "6,0,1-15"}
      ra_index = 0
      ra_addr = 0
      ra_addr_max = 0
      ra_total = 0
      ra_tent = 0
      ra_newAddr = True
      ' With offline False, the send handlers skip the ricercaOffline check before sending.
      offline = False
      ' The INI file lives under the user's Documents folder in Dratefen\Easy_ZC_24DO, shared by
      ' all settings read and written by this form.
      inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
      inifile = Path.Combine(inifile, "Dratefen")
      inifile = Path.Combine(inifile, "Easy_ZC_24DO")
      inifile = Path.Combine(inifile, "Easy_ZC_24DO.ini")
      Try
         ' The language code defaults to "en" when the key is absent. It must be applied before
         ' InitializeComponent, because designer code loads localized resources using
         ' CurrentUICulture. If reading the INI or creating the culture throws, for example on an
         ' unknown code, the catch falls back to "en".
         cult = INI_LEGGI(inifile, sezGenerale, keyLang, "en")
         Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult)
         Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult)
      Catch ex As Exception
         cult = "en"
         Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(cult)
         Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(cult)
      End Try

      ' questa chiamata è richiesta da progettazione Windows Form.
      InitializeComponent()

      ' aggiunge qualsiasi codice di inizializzazione dopo la chiamata InitializeComponent().
      Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.EnableNotifyMessage, True)
      ' AllPaintingInWmPaint, UserPaint and OptimizedDoubleBuffer make the form paint through a
      ' double buffer. UpdateStyles applies the new flags to the already created window.
      Me.UpdateStyles()
   End Sub

   ''' <summary>
   ''' Lets the user pick a working folder, starting from the one saved in the INI. The choice is
   ''' written back only when the dialog returns OK, so Cancel leaves the file unchanged.
   ''' </summary>
   Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
      wkdir = INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
      Dim fbd As New FolderBrowserDialog
      fbd.Description = My.Resources.WorkDir
      fbd.SelectedPath = wkdir
      If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
         wkdir = fbd.SelectedPath
         INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
      End If


   End Sub


   ''' <summary>
   ''' Stops the automatic search timer and returns to state 1 (not connected) with both navigation
   ''' buttons disabled.
   ''' </summary>
   Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
      Timer3.Stop()
      stato = 1
      txtStato.Text = My.Resources.StNonConnesso
      nuovaTab()
      btnIndietro.Enabled = False
      btnAvanti.Enabled = False
   End Sub

   ''' <summary>
   ''' stato_11 is called after stato is set and before nuovaTab switches to the state 11 page; only
   ''' Back is enabled there.
   ''' </summary>
   Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMultipleStrum.Click
      stato = 11
      stato_11()
      nuovaTab()
      btnIndietro.Enabled = True
      btnAvanti.Enabled = False
   End Sub

   ''' <summary>
   ''' Both help entries share showHelp, which chooses the topic from the current stato.
   ''' </summary>
   Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
      showHelp()
   End Sub

   Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
      showHelp()
   End Sub

   ''' <summary>
   ''' Home returns from any page to state 1. All three timers are stopped first so no poll, search
   ''' or port scan keeps running behind the start page, and both navigation buttons are enabled.
   ''' </summary>
   Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
      Timer4.Stop()
      Timer3.Stop()
      Timer2.Stop()
      stato = 1
      txtStato.Text = My.Resources.StNonConnesso
      btnAvanti.Enabled = True
      btnIndietro.Enabled = True
      nuovaTab()
   End Sub


   ''' <summary>
   ''' Builds a Version from the characters at positions 1, 2 and 3 and ignores the first character;
   ''' for example "x123" gives 1.2.3.0. Each component is one digit. CInt throws on a non-digit,
   ''' and Substring throws on a string shorter than four characters; both errors reach the catch in
   ''' checkVersione.
   ''' </summary>
   Private Function convertVersionDratefen(ByVal s As String) As Version
      Dim r As Version
      r = New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)

      Return r
   End Function

   ''' <summary>
   ''' Reads an XML document from the address stored in the INI and checks that its root element has
   ''' the name given by another INI value. It collects the text of the version and url elements. If
   ''' the remote version is newer than the running assembly, the user may open the url; otherwise
   ''' an up-to-date message appears. Any failure, including an unreachable address, is reported
   ''' through visualizzaMsgErrore.
   ''' </summary>
   Private Sub checkVersione()
      Dim version As Version = Nothing
      Dim url As String = ""
      Dim iVersion As Version
      Dim Link As String
      Dim XmlReader As XmlTextReader = Nothing
      Try
         Link = INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
         XmlReader = New XmlTextReader(Link)
         ' With XmlResolver set to Nothing, the reader does not fetch external DTDs or entities
         ' referenced by the document.
         XmlReader.XmlResolver = Nothing
         Dim currentNode As String
         XmlReader.MoveToContent()
         currentNode = ""


         ' Child elements are scanned only when the root name matches the configured one.
         ' Otherwise version stays Nothing and url stays empty.
         If XmlReader.NodeType = XmlNodeType.Element And XmlReader.Name = INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
            While XmlReader.Read()

               ' currentNode remembers the last element opened, so the next text node is credited
               ' to it. A later element with the same name overwrites the earlier value.
               If XmlReader.NodeType = XmlNodeType.Element Then
                  currentNode = XmlReader.Name

               ElseIf XmlReader.NodeType = XmlNodeType.Text And XmlReader.HasValue Then
                  If currentNode = "version" Then
                     version = convertVersionDratefen(XmlReader.Value)


                  ElseIf currentNode = "url" Then
                     url = XmlReader.Value
                  End If
               End If

            End While
         End If
         XmlReader.Close()
         iVersion = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

         ' Version.CompareTo returns a positive value when given Nothing, so a document without a
         ' version element leads to the up-to-date message.
         If iVersion.CompareTo(version) < 0 Then
            If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
               System.Diagnostics.Process.Start(url)
            End If

         Else
            visualizzaMsg(My.Resources.versioneAggiornata)
         End If
      Catch ex As Exception
         visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
      Finally
         ' Closing in Finally also covers exceptions thrown before the Close call in the Try
         ' block.
         If XmlReader IsNot Nothing Then XmlReader.Close()
      End Try
   End Sub


   ''' <summary>
   ''' Opens the help file next to the executable at a keyword read from the INI. The section is
   ''' sezHelp followed by the culture code, and the key is the current stato number, e.g. key "9"
   ''' on state 9. A missing entry passes an empty keyword, and if ShowHelp throws, the file opens
   ''' with no keyword.
   ''' </summary>
   Private Sub showHelp()
      Dim hfile As String
      Dim kfilter As String
      hfile = IO.Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)

      Try
         ' anche se la funzione help permette di forzare il filtro attivo, proprio ottenre il filtro dal file di configurazione
         ' così se l'utente decide di cambiare i filtri, non sta lì a cambiare tutte le finestre di help ma è sufficente cambiare la voce nell'ini
         kfilter = INI_LEGGI(inifile, sezHelp + cult, String.Format("{0}", stato), "")
         Help.ShowHelp(Me, hfile, HelpNavigator.KeywordIndex, kfilter)
      Catch ex As Exception
         Help.ShowHelp(Me, hfile)
      End Try
   End Sub

   ''' <summary>
   ''' Refreshes the COM port list, sorting and then reversing it so names appear in descending text
   ''' order. Because the comparison is textual, COM3 comes before COM2 and COM2 before COM10. The
   ''' old selection index is reapplied and picks whatever port now sits there. If that index is
   ''' past the end of the new list, the assignment throws and the empty catch leaves nothing
   ''' selected.
   ''' </summary>
   Private Sub Timer2_action()
      Try
         Dim i, j As Integer
         j = cmbModbusCom.SelectedIndex
         Dim T As String()
         T = mCom.Get_Serial
         System.Array.Sort(T)
         System.Array.Reverse(T)
         cmbModbusCom.Items.Clear()
         For i = 0 To T.Length - 1
            cmbModbusCom.Items.Add(T.GetValue(i))
         Next

         If T.Length > 0 Then cmbModbusCom.SelectedIndex = j
      Catch ex As Exception

      End Try
   End Sub

   ''' <summary>
   ''' Thin tick wrapper; the refresh itself is in Timer2_action so that handlers can also run it
   ''' right away before starting Timer2.
   ''' </summary>
   Private Sub Timer2_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
      ' aggiorna la lista com disponibili
      Timer2_action()
   End Sub

   ''' <summary>
   ''' Sends the configuration through sendModbus. In offline mode ricercaOffline must find the
   ''' device first. If it does not, the wizard returns to the state 1 page, gives each port combo
   ''' its first entry when none is chosen, refreshes the port list at once and starts Timer2 to
   ''' keep it current.
   ''' </summary>
   Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
      If offline Then
         ' mando con il seriale
         If Not ricercaOffline() Then
            stato = 1
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            If cmbModbusParity.SelectedIndex = -1 Then
               cmbModbusParity.SelectedIndex = 0
            End If
            If cmbModbusBaud.SelectedIndex = -1 Then
               cmbModbusBaud.SelectedIndex = 0
            End If
            Timer2_action()
            Timer2.Start()
            Return
         End If
      End If

      ' Both buttons stay disabled while sendModbus runs, so a second click cannot start another
      ' send. Afterwards the bar is reset and hidden, whatever sendModbus returned.
      btnSaveCfgFile.Enabled = False

      Btn_InviaCfg.Enabled = False
      pBar1.Value = 0
      pBar1.Visible = True
      sendModbus(pBar1, True)
      btnSaveCfgFile.Enabled = True
      Btn_InviaCfg.Enabled = True
      pBar1.Value = 0
      pBar1.Visible = False
   End Sub

   ''' <summary>
   ''' Opens the state 9 page with only Back enabled.
   ''' </summary>
   Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
      stato = 9
      btnAvanti.Enabled = False
      btnIndietro.Enabled = True
      nuovaTab()
   End Sub

   ' invia il clone modbus
   Private Sub btn_sendClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendClone.Click
      Dim ok As Boolean
      ' In offline mode the device must be found first. If it is not, the user is asked to set the
      ' Modbus address and nothing is sent.
      If offline Then
         If Not ricercaOffline() Then
            visualizzaMsg(My.Resources.impostaAddrModbus1)
            Return
         End If
      End If
      ' The clone is sent with the address from numAddrSendMult, which is copied into
      ' ModbusNewAddr before the send starts.
      ModbusNewAddr.Value = numAddrSendMult.Value
      pBarMult.Value = 0
      pBarMult.Visible = True
      ok = sendModbus(pBarMult, True)
      pBarMult.Value = 0
      pBarMult.Visible = False
      If Not ok Then
         ' After a failed clone the wizard returns to the manual port page (state 4) with fixed
         ' parity and baud selections and restarts COM polling.
         stato = 4
         txtStato.Text = My.Resources.StNonConnesso
         nuovaTab()
         btnIndietro.Enabled = True
         btnAvanti.Enabled = True
         cmbModbusParity.SelectedIndex = 0
         cmbModbusBaud.SelectedIndex = 6
         Timer2_action()
         Timer2.Start()
         Return
      End If
   End Sub

   ''' <summary>
   ''' Returns to the state 8 page with only Back enabled.
   ''' </summary>
   Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
      stato = 8
      btnAvanti.Enabled = False
      btnIndietro.Enabled = True
      nuovaTab()
   End Sub

   ''' <summary>
   ''' Both protocol combos re-run Stato6 on every selection change. The error-mode and fail-mode
   ''' combos below likewise re-run stato13 and stato14.
   ''' </summary>
   Private Sub ComboBoxProtType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxProtType.SelectedIndexChanged
      Stato6()
   End Sub

   Private Sub ComboBoxParamFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxParamFrom.SelectedIndexChanged
      Stato6()
   End Sub

   Private Sub ComboBoxErrorMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxErrorMode.SelectedIndexChanged
      stato13()
   End Sub

   Private Sub ComboBoxModbusFailMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxModbusFailMode.SelectedIndexChanged
      stato14()
   End Sub


   Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click
      checkVersione()
   End Sub

   Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
      cambiaLingua(True)
   End Sub


#Region "SETUP"

   ''' <summary>
   ''' Me.Close goes through Procedura_guidata_FormClosing, so the exit confirmation still applies.
   ''' </summary>
   Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
      Me.Close()
   End Sub

   ''' <summary>
   ''' Moving the fail timeout slider re-runs stato14, the same routine used by the fail-mode combo.
   ''' </summary>
   Private Sub TrackBarTimeoutFail_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarTimeoutFail.Scroll
      stato14()
   End Sub
#End Region

#Region "OUT BUTTON"
   ''' <summary>
   ''' Toggles OUT1, which is bit 0 of holding register 2. Timer4 is stopped first so its poll
   ''' cannot send requests on the same link between this read and write. It is restarted only after
   ''' both requests return without an exception. The LED image follows the toggled value before the
   ''' write is sent.
   ''' </summary>
   Private Sub ButtonOut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut1.Click

      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 1 Then
         ' &HFFFFFFFE is the Integer -2, with every bit set except bit 0, so And clears only OUT1;
         ' e.g. 5 (OUT1 and OUT3 on) becomes 4. The Or branch sets the bit instead, so 4 becomes 5
         ' again.
         readArray(0) = readArray(0) And &HFFFFFFFE
         PictureOUT1.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 1
         PictureOUT1.BackgroundImage = My.Resources.led_acceso
      End If
      ' The whole register is written back, so OUT2-OUT8 keep the states just read.
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Same read-modify-write as ButtonOut1, applied to bit 1 (mask 2) of register 2; &amp;HFFFFFFFD
   ''' clears only that bit.
   ''' </summary>
   Private Sub ButtonOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut2.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 2 Then
         readArray(0) = readArray(0) And &HFFFFFFFD
         PictureOUT2.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 2
         PictureOUT2.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 2 of register 2 (mask 4); e.g. a read of 6 becomes 2 when OUT3 is switched off.
   ''' </summary>
   Private Sub ButtonOut3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut3.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 4 Then
         readArray(0) = readArray(0) And &HFFFFFFFB
         PictureOUT3.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 4
         PictureOUT3.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 3 of register 2 (mask 8); &amp;HFFFFFFF7 keeps every other output unchanged.
   ''' </summary>
   Private Sub ButtonOut4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut4.Click
      Dim readArray(1) As Integer
      Dim z(0) As Object
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 8 Then
         readArray(0) = readArray(0) And &HFFFFFFF7
         PictureOUT4.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 8
         PictureOUT4.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 4 of register 2 (mask 16); e.g. a read of 0 becomes 16 when OUT5 is switched on.
   ''' </summary>
   Private Sub ButtonOut5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut5.Click
      Dim readArray(1) As Integer
      Dim z(0) As Object
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 16 Then
         readArray(0) = readArray(0) And &HFFFFFFEF
         PictureOUT5.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 16
         PictureOUT5.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()

   End Sub

   ''' <summary>
   ''' Bit 5 of register 2 (mask 32), cleared with &amp;HFFFFFFDF.
   ''' </summary>
   Private Sub ButtonOut6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut6.Click
      Dim readArray(1) As Integer
      Dim z(0) As Object
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 32 Then
         readArray(0) = readArray(0) And &HFFFFFFDF
         PictureOUT6.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 32
         PictureOUT6.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 6 of register 2 (mask 64), cleared with &amp;HFFFFFFBF.
   ''' </summary>
   Private Sub ButtonOut7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut7.Click
      Dim readArray(1) As Integer
      Dim z(0) As Object
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 64 Then
         readArray(0) = readArray(0) And &HFFFFFFBF
         PictureOUT7.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 64
         PictureOUT7.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 7 of register 2 (mask 128), the highest of the eight bits that the poll displays for this
   ''' register.
   ''' </summary>
   Private Sub ButtonOut8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut8.Click
      Dim readArray(1) As Integer
      Dim z(0) As Object
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(2, 1)
      If readArray(0) And 128 Then
         readArray(0) = readArray(0) And &HFFFFFF7F
         PictureOUT8.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 128
         PictureOUT8.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(2, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' OUT9-OUT16 live in register 3, so the masks restart at 1 for bit 0 and the write goes back to
   ''' register 3.
   ''' </summary>
   Private Sub ButtonOut9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut9.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 1 Then
         readArray(0) = readArray(0) And &HFFFFFFFE
         PictureOUT9.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 1
         PictureOUT9.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 1 of register 3 (mask 2); OUT9 and OUT11-OUT16 are written back as read.
   ''' </summary>
   Private Sub ButtonOut10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut10.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 2 Then
         readArray(0) = readArray(0) And &HFFFFFFFD
         PictureOUT10.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 2
         PictureOUT10.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 2 of register 3 (mask 4); e.g. a read of 255 becomes 251 when OUT11 is switched off.
   ''' </summary>
   Private Sub ButtonOut11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut11.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 4 Then
         readArray(0) = readArray(0) And &HFFFFFFFB
         PictureOUT11.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 4
         PictureOUT11.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 3 of register 3 (mask 8), cleared with &amp;HFFFFFFF7.
   ''' </summary>
   Private Sub ButtonOut12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut12.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 8 Then
         readArray(0) = readArray(0) And &HFFFFFFF7
         PictureOUT12.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 8
         PictureOUT12.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 4 of register 3 (mask 16), cleared with &amp;HFFFFFFEF.
   ''' </summary>
   Private Sub ButtonOut13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut13.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 16 Then
         readArray(0) = readArray(0) And &HFFFFFFEF
         PictureOUT13.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 16
         PictureOUT13.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 5 of register 3 (mask 32), cleared with &amp;HFFFFFFDF.
   ''' </summary>
   Private Sub ButtonOut14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut14.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 32 Then
         readArray(0) = readArray(0) And &HFFFFFFDF
         PictureOUT14.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 32
         PictureOUT14.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 6 of register 3 (mask 64), cleared with &amp;HFFFFFFBF.
   ''' </summary>
   Private Sub ButtonOut15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut15.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 64 Then
         readArray(0) = readArray(0) And &HFFFFFFBF
         PictureOUT15.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 64
         PictureOUT15.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 7 of register 3 (mask 128); e.g. a read of 1 becomes 129 when OUT16 is switched on.
   ''' </summary>
   Private Sub ButtonOut16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut16.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(3, 1)
      If readArray(0) And 128 Then
         readArray(0) = readArray(0) And &HFFFFFF7F
         PictureOUT16.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 128
         PictureOUT16.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(3, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Toggles OUT17 with the same pause, read, toggle, write and resume steps as the other output
   ''' buttons.
   ''' </summary>
   Private Sub ButtonOut17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut17.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      ' OUT17-24 live in register 4, so the bit masks restart at 1 here.
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 1 Then
         readArray(0) = readArray(0) And &HFFFFFFFE
         PictureOUT17.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 1
         PictureOUT17.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 1 of register 4 (mask 2), cleared with &amp;HFFFFFFFD.
   ''' </summary>
   Private Sub ButtonOut18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut18.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 2 Then
         readArray(0) = readArray(0) And &HFFFFFFFD
         PictureOUT18.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 2
         PictureOUT18.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 2 of register 4 (mask 4), cleared with &amp;HFFFFFFFB.
   ''' </summary>
   Private Sub ButtonOut19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut19.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 4 Then
         readArray(0) = readArray(0) And &HFFFFFFFB
         PictureOUT19.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 4
         PictureOUT19.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 3 of register 4 (mask 8); e.g. a read of 8 becomes 0 when OUT20 is switched off.
   ''' </summary>
   Private Sub ButtonOut20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut20.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 8 Then
         readArray(0) = readArray(0) And &HFFFFFFF7
         PictureOUT20.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 8
         PictureOUT20.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 4 of register 4 (mask 16), cleared with &amp;HFFFFFFEF.
   ''' </summary>
   Private Sub ButtonOut21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut21.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 16 Then
         readArray(0) = readArray(0) And &HFFFFFFEF
         PictureOUT21.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 16
         PictureOUT21.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 5 of register 4 (mask 32), cleared with &amp;HFFFFFFDF.
   ''' </summary>
   Private Sub ButtonOut22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut22.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 32 Then
         readArray(0) = readArray(0) And &HFFFFFFDF
         PictureOUT22.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 32
         PictureOUT22.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 6 of register 4 (mask 64), cleared with &amp;HFFFFFFBF.
   ''' </summary>
   Private Sub ButtonOut23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut23.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 64 Then
         readArray(0) = readArray(0) And &HFFFFFFBF
         PictureOUT23.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 64
         PictureOUT23.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

   ''' <summary>
   ''' Bit 7 of register 4 (mask 128), the last of the 24 outputs; e.g. a read of 127 becomes 255
   ''' when OUT24 is switched on.
   ''' </summary>
   Private Sub ButtonOut24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOut24.Click
      Dim readArray(1) As Integer
      Timer4.Stop()
      readArray = mRtu.Read_Holding_Registers(4, 1)
      If readArray(0) And 128 Then
         readArray(0) = readArray(0) And &HFFFFFF7F
         PictureOUT24.BackgroundImage = My.Resources.led_spento
      Else
         readArray(0) = readArray(0) Or 128
         PictureOUT24.BackgroundImage = My.Resources.led_acceso
      End If
      mRtu.Write_Single_Register(4, readArray(0))
      Timer4.Start()
   End Sub

#End Region

End Class
