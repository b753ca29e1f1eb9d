' Holds the parameter side of the setup wizard form. The constructor sets the UI culture from a
' per-user INI file and starts a fresh log. The Load handler detaches every tab page into tabs,
' then shows one page at a time, picked by stato. The helpers convert 32-bit and 16-bit values to
' and from register words. The module configuration region maps arrays of controls to INI keys:
' scriviParam writes them and leggiParam reads them back from p or from its default subfolder.
' External alarms and outputs live in memory as comma-separated lines, and gpioext.ini is
' rewritten whenever one of them is saved.
Imports System.IO
Imports System.Threading.Thread

Imports Controlli

Imports Easy_Z_GPRS.clsINI

Partial Public Class procedura_guidata
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Section and key names, shared so every part of the class reads and writes the same INI
   ''' entries; the GENERAL section of the per-user INI holds the language, working folder and
   ''' multiplexer program path.
   ''' </summary>
   Public Shared sezGenerale As String = "GENERAL"
   Public Shared sezHelp As String = "HELP-"
   Public Shared keyUpdate As String = "UPDATE"
   Public Shared keyUpdateName As String = "UPDATE-NAME"
   Public Shared keyAppUpdate As String = "UPDATE-APP"
   Public Shared keyAppUpdateName As String = "UPDATE-APP-NAME"
   Public Shared keyAppVersion As String = "UPDATE-APP-VERSION"
   Public Shared keyWkDir As String = "WORKING DIR"
   Public Shared keyLang As String = "LANGUAGE"
   Public Shared keyCMUX As String = "PRGCMUX"
   Public Shared keyAsc0 As String = "ASC0-COMPORT"
   Public Shared key485 As String = "485-COMPORT"
   Public Shared key485baud As String = "485-BAUD"


   ''' <summary>
   ''' Resolved once, from the folder that holds the executable, when the class is first used.
   ''' </summary>
   Public Shared defaultINI As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.zgprs")

   Public Shared sezPython As String = "PYTHON-FILES"
   Public Shared keyCfgCMUX_enable As String = "CMUX-ENABLED"
   Public Shared keyCfgCMUX_Baud As String = "CMUX-BAUD"
   Public Shared keyCfgStartMode As String = "START-MODE"
   Public Shared keyCfgStartDelay As String = "START-DELAY"
   Public Shared keyCfgPythonFile As String = "FILE"
   Public Shared keyCfgPythonStartFile As String = "START-FILE"
   Public Shared keyCfgPythonProtezione As String = "PYTHON-PROTECTION"

   Public Shared sezCmdTelit As String = "CMD-TELIT"
   Public Shared sezCmdDigitati As String = "CMD-USER"
   Public Shared sezCentroServizi As String = "CENTRO SERVIZI OPERATORI TELEFONICI"
   Public Shared sezGPRS As String = "GPRS OPERATORI TELEFONICI"
   Public Shared sezADM As String = "PASSWORD DEFAULT AMMINISTRATORE"

   ''' <summary>
   ''' Compared without its extension, because process names carry no ".exe".
   ''' </summary>
   Public Shared nomeTelitCMUX As String = "TelitSerialPortMux.exe"

   ' lista degli INI da caricare nella configurazione desiderata
   Private lsIniDaCaricare As New ArrayList
   Private mCom As New clsSeriale
   Private mCom485 As New clsSeriale
   Private mSerials() As String = {}
   Private mComCMUX1 As New clsSeriale
   Private mComCMUX2 As New clsSeriale
   Private mComCMUX3 As New clsSeriale
   Private mComCMUX4 As New clsSeriale
   Private mRtu As New clsModbus
   Private mModem As New clsModem

   ''' <summary>
   ''' tabs keeps every page detached at load; stato is the index in tabs of the single page
   ''' currently shown.
   ''' </summary>
   Dim tabs() As TabPage = {}
   Dim stato As Integer = 0
   Dim wkdir As String = ""

   Private offline As Boolean = False

   ''' <summary>
   ''' Indexed by position, so setStatoConnesso shows bauds(0) = 115200 when stpAsc0_baud is 0.
   ''' </summary>
   Friend bauds() As Integer = {115200, 57600, 38400, 19200, 9600, 4800, 2400, 1200, 300}

   Private pyo_files_path As New ArrayList
   Private lsScript As New ArrayList

   Public WithEvents debugView As New frmDebug(Me)

   Public Sub New()
      ' The per-user INI sits under the user's Documents folder, in two nested subfolders.
      inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
      inifile = Path.Combine(inifile, "Dratefen")
      inifile = Path.Combine(inifile, "Easy-Z-GPRS")
      inifile = Path.Combine(inifile, "Easy-Z-GPRS.ini")

      ' The culture is set before InitializeComponent, so localized resources load in the chosen
      ' language.
      Try
         cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
         CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
         CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
      Catch ex As Exception
         cult = "en"
         CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
         CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
      End Try

      InitializeComponent()

      Dim logfile As String = Path.Combine(Path.GetDirectoryName(inifile), "Easy-Z-GPRS.log")
      ' Deleting the old log on every start means it holds only the current session.
      If File.Exists(logfile) Then
         File.Delete(logfile)
      End If
      mLog = New Controlli.clsLog(100)
      mLog.setLogFile(logfile)

   End Sub

   ''' <summary>
   ''' Rebuilds a Single from two 16-bit words: word ind+1 supplies the low two bytes and word ind
   ''' the high two. Example: reply(ind)=&amp;H3F80 and reply(ind+1)=0 give bytes
   ''' {0,0,&amp;H80,&amp;H3F}, which is 1.0 on a little-endian machine.
   ''' </summary>
   Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
      Dim buff(3) As Byte
      buff(1) = reply(ind + 1) \ 256
      buff(0) = reply(ind + 1) Mod 256
      buff(3) = reply(ind + 0) \ 256
      buff(2) = reply(ind + 0) Mod 256

      Dim flt As Single = BitConverter.ToSingle(buff, 0)

      Return flt
   End Function

   ''' <summary>
   ''' Inverse of getFloat: 1.0 gives bytes {0,0,&amp;H80,&amp;H3F}, so reply(ind+1)=0 and
   ''' reply(ind)=&amp;H3F80.
   ''' </summary>
   Private Sub setFloat(ByRef reply() As Integer, ByVal ind As Integer, ByVal s As Single)
      Dim buff() As Byte = BitConverter.GetBytes(s)

      reply(ind + 1) = buff(1) * &H100 + buff(0)
      reply(ind + 0) = buff(3) * &H100 + buff(2)

   End Sub

   ''' <summary>
   ''' High word first, with bit 15 of the high word as the sign. Example: &amp;HFFFF,&amp;HFFFF
   ''' gives &amp;HFFFFFFFF - &amp;H100000000 = -1.
   ''' </summary>
   Private Function getLong(ByRef reply() As Integer, ByVal ind As Integer) As Long
      Dim lng As Long
      Dim b As Integer
      b = reply(ind + 0) And &H8000
      If b Then
         lng = (reply(ind + 0) * &H10000L + reply(ind + 1)) - &H100000000L
      Else
         lng = (reply(ind + 0) * &H10000L + reply(ind + 1))
      End If
      Return lng
   End Function

   Private Sub setLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As Long)

      ' A negative value is moved into the range 0 to 2^32-1 first: -1 becomes &HFFFFFFFF, which
      ' splits into &HFFFF and &HFFFF. After that, both branches split the same way.
      If v < 0 Then
         v = &H100000000L + v
         reply(ind + 0) = v \ &H10000L
         reply(ind + 1) = v Mod &H10000L
      Else
         reply(ind + 0) = v \ &H10000L
         reply(ind + 1) = v Mod &H10000L
      End If
   End Sub

   ''' <summary>
   ''' Reads a 16-bit word as signed: 65535 gives -1 and 32768 gives -32768.
   ''' </summary>
   Private Function toInt(ByVal v As Integer) As Integer
      If v > 32767 Then
         Return v - 65536
      End If
      Return v
   End Function

   ''' <summary>
   ''' Inverse of toInt: -1 gives 65535, and values of 0 or more are returned as they are.
   ''' </summary>
   Private Function setInt(ByVal v As Integer) As Integer
      If v < 0 Then
         Return &H10000 + v
      End If
      Return v
   End Function

   Function visualizzaConfermaMsg(ByVal s As String) As Boolean
      ' The first argument picks the dialog kind (2 confirm, 1 information, 0 error), and the
      ' form's location and size position it. The result is True only when the user presses OK.
      Dim f As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
      If f.ShowDialog = Windows.Forms.DialogResult.OK Then
         Return True
      End If
      Return False
   End Function

   Public Sub visualizzaMsg(ByVal s As String)
      Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
      f.ShowDialog()
   End Sub

   Public Sub visualizzaMsgErrore(ByVal s As String)
      Dim f As New frmVisualizzaMessaggio(0, s, Me.Location, Me.Size)
      f.ShowDialog()
   End Sub

   ''' <summary>
   ''' Produces "text,index", for example "9600,4". The combo needs a selection, because Items(-1)
   ''' throws.
   ''' </summary>
   Private Function encodeCmb(ByRef c As ComboBox) As String
      Dim s As String = ""
      s = c.Items(c.SelectedIndex)
      s = s & "," & String.Format("{0}", c.SelectedIndex)
      Return s
   End Function

   Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
      ' Uses only what follows the first comma: "9600,4" sets SelectedIndex to 4 through implicit
      ' conversion.
      Dim ss As String = s.Substring(s.IndexOf(",") + 1)
      c.SelectedIndex = ss
   End Sub

   ''' <summary>
   ''' The caller sets stato first. The one visible page is swapped for tabs(stato), and its caption
   ''' is cleared so no tab title shows.
   ''' </summary>
   Private Sub nuovaTab()
      TabControl1.TabPages.RemoveAt(0)
      TabControl1.TabPages.Add(tabs(stato))
      TabControl1.TabPages(0).Text = ""
   End Sub

   Private Sub FormProceduraGuidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      confCaricata = False

      btnReadFiles.Visible = False

      ' memorizzo le maschere
      ReDim tabs(TabControl1.TabCount - 1)
      For i As Integer = 0 To TabControl1.TabCount - 1
         tabs(i) = TabControl1.TabPages(0)
         TabControl1.TabPages.RemoveAt(0)
      Next

      stato = 0
      TabControl1.TabPages.Add(tabs(stato))
      TabControl1.TabPages(0).Text = ""

      btnAvanti.Enabled = True
      btnIndietro.Enabled = False
      btnHome.Enabled = False

      ' wkdir stays "" when the key is missing.
      wkdir = INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

      txtStato.Text = My.Resources.StNonConnesso

      Dim rel As Version = Reflection.Assembly.GetExecutingAssembly().GetName().Version

      ' Minor and Build are joined with no separator: version 1.2.3 shows as "1.23".
      Me.Text = String.Format("EASY Z-GPRS {0}.{1}{2}", rel.Major, rel.Minor, rel.Build)
      Label21.Text = String.Format("VER {0}.{1}{2}", rel.Major, rel.Minor, rel.Build)

      setFromINI()

      readTelitCMUX()


   End Sub

   ''' <summary>
   ''' Path of the TelitSerialPortMux program (GENERAL/PRGCMUX), "" when not set.
   ''' </summary>
   Private Sub readTelitCMUX()
      mPathTelitCMUX = INI_LEGGI(inifile, sezGenerale, keyCMUX, "")
   End Sub

   Private Function isRunningTelitCMUX() As Boolean
      ' True while any process with that name runs, including one not started by this form.
      Return Process.GetProcessesByName(Path.GetFileNameWithoutExtension(nomeTelitCMUX)).Length > 0
   End Function

   Private Sub stopTelitCMUX()
      ' Stops every running instance, whoever started it.
      For Each pr As Process In Process.GetProcessesByName(Path.GetFileNameWithoutExtension(nomeTelitCMUX))
         pr.Kill()
      Next
   End Sub

   Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Dim prg = Path.GetDirectoryName(Application.ExecutablePath)
      Dim helpFile = Path.Combine(prg, "Easy_Z_GPRS.chm")
      ' Process.Start on a file path opens it with the program associated with .chm files.
      System.Diagnostics.Process.Start(helpFile)
   End Sub

   Private Sub setStatoNonTrovato()
      txtStato.Text = My.Resources.StNonConnesso
   End Sub

   Private Sub setStatoConnesso()
      visualizzaMsg(My.Resources.ConnessoZGPRS)
      ' Shows the port and the baud rate looked up in bauds, for example "COM3 115200 baud" when
      ' stpAsc0_baud is 0.
      txtStato.Text = My.Resources.StConnessoZGPRS & String.Format(" {0} {1} baud", stpAsc0_com, bauds(stpAsc0_baud))
   End Sub

   Private Sub setStatoOffline()
      txtStato.Text = My.Resources.StOffline
   End Sub

   ''' <summary>
   ''' Writes modem.ini, users.ini, zcmd.ini, gpio.ini and type.ini into p before moving on with
   ''' setStato8; dam.ini and gpioext.ini are written by their own routines.
   ''' </summary>
   Private Sub finishConfiguration()
      impostaModemParam(p)
      impostaUsersParam()
      impostaZcmdParam()
      impostaGpioParam()
      File.WriteAllText(Path.Combine(p, "type.ini"), TYPE)

      setStato8()

   End Sub

   Private Sub readAllParam()
      ' False everywhere, so every value is loaded from the default subfolder rather than from p
      ' itself.
      resetUsers(False)
      readZcmdParam(False)
      readGpioParam(False)
      readGpioextRingParam(False)
      readDamParam(False)
      readModemParam(False)

   End Sub
#Region "Module configuration files"

   ' External alarms (16) and outputs (8) of gpioext.ini, one line each, comma-separated fields:
   ' alarm enabled,normal,delay,return,inhibit,name,onText,offText; output close,closeDelay,open,openDelay,sms,invert,name
   Private allarmiEst() As String = Enumerable.Repeat("0,0,0,0,0,,,", 16).ToArray()
   Private usciteEst() As String = Enumerable.Repeat("0,0,0,0,0,0,", 8).ToArray()

   ''' <summary>
   ''' Folder the module files are read from: p (True) or its factory default p\default (False).
   ''' </summary>
   Private Function cartellaParam(ByVal b As Boolean) As String
      If b Then Return p
      Return Path.Combine(p, "default")
   End Function

   ''' <summary>
   ''' One key per control, named after the control: the text, 0/1 for check boxes, the index for combos, the integer
   ''' for numbers.
   ''' </summary>
   Private Sub scriviParam(ByVal file As String, ByVal sezione As String, ByVal controlli() As Control)
      ' Each key is the control's Name, so renaming a control in the designer leaves its stored
      ' value unread.
      For Each c As Control In controlli
         Dim v As String = c.Text
         If TypeOf c Is CheckBox Then
            v = If(DirectCast(c, CheckBox).Checked, "1", "0")
         ElseIf TypeOf c Is ComboBox Then
            v = CStr(DirectCast(c, ComboBox).SelectedIndex)
         ElseIf TypeOf c Is NumericUpDown Then
            ' CInt rounds the Decimal to the nearest integer, using banker's rounding at .5.
            v = CStr(CInt(DirectCast(c, NumericUpDown).Value))
         End If
         INI_SCRIVI(file, sezione, c.Name, v)
      Next
   End Sub

   ''' <summary>
   ''' Reads back what scriviParam wrote; a missing file or key or a bad value leaves the control as it is.
   ''' </summary>
   Private Sub leggiParam(ByVal file As String, ByVal sezione As String, ByVal controlli() As Control)
      For Each c As Control In controlli
         Try
            ' With Nothing as the default, the check below skips keys that are not found, and the
            ' control keeps its value.
            Dim v As String = INI_LEGGI(file, sezione, c.Name, Nothing)
            If v Is Nothing Then Continue For
            If TypeOf c Is CheckBox Then
               DirectCast(c, CheckBox).Checked = (v = "1")
            ElseIf TypeOf c Is ComboBox Then
               ' An index past the list end is ignored; "-1" clears the selection.
               If CInt(v) < DirectCast(c, ComboBox).Items.Count Then DirectCast(c, ComboBox).SelectedIndex = CInt(v)
            ElseIf TypeOf c Is NumericUpDown Then
               impostaNum(DirectCast(c, NumericUpDown), v)
            Else
               c.Text = v
            End If
         Catch ex As Exception
         End Try
      Next
   End Sub

   ''' <summary>
   ''' The number in s, brought within the control's Minimum and Maximum.
   ''' </summary>
   Private Sub impostaNum(ByVal n As NumericUpDown, ByVal s As String)
      ' Val takes the leading number ("12abc" gives 12, "abc" gives 0), then the result is
      ' clamped: 500 with Maximum 255 becomes 255.
      n.Value = Math.Min(n.Maximum, Math.Max(n.Minimum, CDec(Val(s))))
   End Sub

   ' page 11: SIM, GPRS, SMTP (modem.ini); the operator first, as choosing it rewrites service centre and APN
   Private Function parametriModem() As Control()
      Return New Control() {cmbFwbOperatore, chkFwbPIN, txtFwbPIN, txtFwbCS, txtFwbGPRSAPN, txtFwbGPRSIP, txtFwbSMTPserver, txtFwbSMTPsender, txtFwbSMTPuser, txtFwbSMTPpsw}
   End Function

   ' pages 15 and 16: texts, clock and NTP (zcmd.ini)
   Private Function parametriZcmd() As Control()
      Return New Control() {txtlabel1, txtlabel2, txtlabel3, txtlabel4, txtlabel5, txtlabel6, txtlabel7, txtlabel8, txtlabel9, txtlabel10,
                            checkSms, checkSync, ntpServer, comboGiorniSync, comboGMT, comboLegale, checkSyncBoot, checkAbilitaZC, comboUscitaN, comboAzione}
   End Function

   ' pages 17 and 18: alarms and outputs 1-2 (gpio.ini)
   Private Function parametriGpio() As Control()
      Return New Control() {checkAbilitato1, comboNormale1, numRitardo1, checkRitorno1, numInib1, txtLabelConf1, txtLabelOn1, txtLabelOff1,
                            checkAbilitato2, comboNormale2, numRitardo2, checkRitorno2, numInib2, txtLabelConf2, txtLabelOn2, txtLabelOff2,
                            checkChiuso1, numRitardoChiusura1, checkAperto1, numRitardoApertura1, checkComandabileSms1, checkInversa1, txtConfOut1,
                            checkChiuso2, numRitardoChiusura2, checkAperto2, numRitardoApertura2, checkComandabileSms2, checkInversa2, txtConfOut2}
   End Function

   ' page 21: logging and FTP (dam.ini, types c, f, dratefen)
   Private Function parametriLogging() As Control()
      Return New Control() {comboCampionamento, txtLabelCampionamento, checkAbilitaFtp, comboOrarioInvio, numOraF, numMinutiF, txtLabelOrario,
                            txtFtpServer, numFtpPorta, txtFtpUtente, txtFtpPassword, txtPercorsoFile, txtMailOggetto}
   End Function

   ' page 23: FTP of types b1 and b2 (dam.ini)
   Private Function parametriFtpB() As Control()
      Return New Control() {txtFTPserverB, numFTPport, txtFTPuserB, txtFTPpswB, cmbModeB, numTsB, txtFTPfileB}
   End Function

   ' page 22: counters of type f (dam.ini, section COUNTERS)
   Private Function parametriContatori() As Control()
      Return New Control() {checkSmsGiornaliero, checkCounter1, numContatore1, checkCounter2, numContatore2, checkCounter3, numContatore3,
                            checkCounter4, numContatore4, checkCounter5, numContatore5}
   End Function

   Private Sub impostaModemParam(ByVal cartella As String)
      scriviParam(Path.Combine(cartella, "modem.ini"), "MODEM", parametriModem())
   End Sub

   Private Sub readModemParam(ByVal b As Boolean)
      leggiParam(Path.Combine(cartellaParam(b), "modem.ini"), "MODEM", parametriModem())
   End Sub

   ''' <summary>
   ''' users.ini: ADMPW, ADMNUM and USER1..n, one per line of userList; the file is written anew.
   ''' </summary>
   Private Sub impostaUsersParam()
      ' Deleting first keeps keys of removed users from surviving: with four users left, an old
      ' USER5 would otherwise remain.
      Dim f As String = Path.Combine(p, "users.ini")
      If File.Exists(f) Then File.Delete(f)
      INI_SCRIVI(f, "USERS", "ADMPW", txtAdmPw.Text)
      INI_SCRIVI(f, "USERS", "ADMNUM", txtAdmNum.Text)
      Dim u As List(Of String) = utenti()
      For i As Integer = 0 To u.Count - 1
         INI_SCRIVI(f, "USERS", "USER" & (i + 1), u(i))
      Next
   End Sub

   ''' <summary>
   ''' Empties the user list and fills it from users.ini.
   ''' </summary>
   Private Sub resetUsers(ByVal b As Boolean)
      Dim u As New List(Of String)
      Dim f As String = Path.Combine(cartellaParam(b), "users.ini")
      ' Takes every key of the section that starts with USER, in the order INI_LEGGI lists them;
      ' ADMPW and ADMNUM do not match.
      For Each k As String In INI_LEGGI(f, "USERS")
         If k.StartsWith("USER", StringComparison.OrdinalIgnoreCase) Then u.Add(INI_LEGGI(f, "USERS", k, ""))
      Next
      ' The current text is passed as the default, so a missing key leaves the box as it is.
      txtAdmPw.Text = INI_LEGGI(f, "USERS", "ADMPW", txtAdmPw.Text)
      txtAdmNum.Text = INI_LEGGI(f, "USERS", "ADMNUM", txtAdmNum.Text)
      impostaUtenti(u)
   End Sub

   ''' <summary>
   ''' The non-empty lines of userList.
   ''' </summary>
   Private Function utenti() As List(Of String)
      ' Blank lines are dropped, so users are numbered USER1..n with no gaps.
      Return userList.Lines.Where(Function(r) r.Trim() <> "").ToList()
   End Function

   ''' <summary>
   ''' userList (one line per user) and comboUserList, where the user to delete is chosen.
   ''' </summary>
   Private Sub impostaUtenti(ByVal u As List(Of String))
      ' Both controls are filled from the same list in the same order, which lets btnDelUser use
      ' the combo index as an index into utenti().
      userList.Text = String.Join(vbNewLine, u)
      comboUserList.Items.Clear()
      comboUserList.Items.AddRange(u.ToArray())
   End Sub

   Private Sub btnAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
      ' An empty or blank number adds nothing and shows no message.
      If txtUserNum.Text.Trim() = "" Then Exit Sub
      Dim u As List(Of String) = utenti()
      u.Add(txtUserNum.Text.Trim())
      impostaUtenti(u)
      txtUserNum.Text = ""
      visualizzaMsg(My.Resources.UtenteAggiunto)
   End Sub

   Private Sub btnDelUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelUser.Click
      If comboUserList.SelectedIndex < 0 Then Exit Sub
      Dim u As List(Of String) = utenti()
      u.RemoveAt(comboUserList.SelectedIndex)
      impostaUtenti(u)
      visualizzaMsg(My.Resources.UtenteEliminato)
   End Sub

   Private Sub btnRmvAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRmvAll.Click
      impostaUtenti(New List(Of String))
      visualizzaMsg(My.Resources.UtentiEliminati)
   End Sub

   Private Sub impostaZcmdParam()
      scriviParam(Path.Combine(p, "zcmd.ini"), "ZCMD", parametriZcmd())
   End Sub

   Private Sub readZcmdParam(ByVal b As Boolean)
      leggiParam(Path.Combine(cartellaParam(b), "zcmd.ini"), "ZCMD", parametriZcmd())
   End Sub

   Private Sub impostaGpioParam()
      scriviParam(Path.Combine(p, "gpio.ini"), "GPIO", parametriGpio())
   End Sub

   Private Sub readGpioParam(ByVal b As Boolean)
      leggiParam(Path.Combine(cartellaParam(b), "gpio.ini"), "GPIO", parametriGpio())
   End Sub

   ''' <summary>
   ''' dam.ini: the FTP page for b1 and b2, the logging/FTP page for the other types.
   ''' </summary>
   Private Sub impostaDamParam()
      ' Both control sets go to the same DAM section, but their key names differ, so one type's
      ' values do not overwrite the other's.
      If TYPE = "b1" Or TYPE = "b2" Then
         scriviParam(Path.Combine(p, "dam.ini"), "DAM", parametriFtpB())
      Else
         scriviParam(Path.Combine(p, "dam.ini"), "DAM", parametriLogging())
      End If
   End Sub

   Private Sub impostaCounterparam()
      scriviParam(Path.Combine(p, "dam.ini"), "COUNTERS", parametriContatori())
   End Sub

   Private Sub readDamParam(ByVal b As Boolean)
      Dim f As String = Path.Combine(cartellaParam(b), "dam.ini")
      ' All sets are read whatever TYPE is, so the unused page also gets any values the file
      ' holds.
      leggiParam(f, "DAM", parametriFtpB())
      leggiParam(f, "DAM", parametriLogging())
      leggiParam(f, "COUNTERS", parametriContatori())
   End Sub

   ''' <summary>
   ''' gpioext.ini: three header lines, then the 16 external alarms and the 8 external outputs.
   ''' </summary>
   Private Sub impostaGpioExtRingParam()
      Dim righe As New List(Of String) From {"[GPIOEXT]", "; alarms: enabled,normal,delay,return,inhibit,name,onText,offText", "; outputs: close,closeDelay,open,openDelay,sms,invert,name"}
      righe.AddRange(allarmiEst)
      righe.AddRange(usciteEst)
      File.WriteAllLines(Path.Combine(p, "gpioext.ini"), righe.ToArray())
   End Sub

   Private Sub readGpioextRingParam(ByVal b As Boolean)
      Try
         Dim righe() As String = File.ReadAllLines(Path.Combine(cartellaParam(b), "gpioext.ini"))
         ' A shorter file is ignored and the arrays keep their values; lines past the 27th are not
         ' read.
         If righe.Length >= 27 Then
            Array.Copy(righe, 3, allarmiEst, 0, 16)
            Array.Copy(righe, 19, usciteEst, 0, 8)
         End If
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' External alarm alarmNo (1-16) on page 19; saving it rewrites gpioext.ini (first written at page 18).
   ''' </summary>
   Private Sub readAlarmA2()
      ' The padding guarantees at least eight fields: "1,0" leaves c(2) to c(7) empty, and
      ' impostaNum turns an empty string into 0 within the control's range.
      Dim c() As String = (allarmiEst(alarmNo - 1) & ",,,,,,,").Split(","c)
      checkAbilitatoEst.Checked = (c(0) = "1")
      ' Any value other than "1" selects index 0.
      comboNormaleEst.SelectedIndex = If(c(1) = "1", 1, 0)
      impostaNum(numRitardoEst, c(2))
      checkRitornoEst.Checked = (c(3) = "1")
      impostaNum(numInibizioneEst, c(4))
      txtLabelConfAlarmEst.Text = c(5)
      txtLabelOnEst.Text = c(6)
      txtLabelOffEst.Text = c(7)
   End Sub

   Private Sub saveAlarmA2()
      ' Math.Max turns a missing selection (-1) into "0", so the line always has eight fields.
      allarmiEst(alarmNo - 1) = String.Join(",", New String() {If(checkAbilitatoEst.Checked, "1", "0"), CStr(Math.Max(0, comboNormaleEst.SelectedIndex)),
         CStr(CInt(numRitardoEst.Value)), If(checkRitornoEst.Checked, "1", "0"), CStr(CInt(numInibizioneEst.Value)),
         txtLabelConfAlarmEst.Text, txtLabelOnEst.Text, txtLabelOffEst.Text})
      ' The whole file is rewritten on every save, including all other alarms and outputs from
      ' memory.
      impostaGpioExtRingParam()
   End Sub

   ''' <summary>
   ''' External output outNo (1-8) on page 20.
   ''' </summary>
   Private Sub readoutA2()
      ' Padding guarantees the seven output fields even when the stored line is shorter.
      Dim c() As String = (usciteEst(outNo - 1) & ",,,,,,").Split(","c)
      checkChiusoOut.Checked = (c(0) = "1")
      impostaNum(numRitardoChiusuraOut, c(1))
      checkApertoOut.Checked = (c(2) = "1")
      impostaNum(numRitardoAperturaOut, c(3))
      checkSmsOut.Checked = (c(4) = "1")
      checkInversaOut.Checked = (c(5) = "1")
      txtLabelOut.Text = c(6)
   End Sub

   Private Sub saveoutA2()
      usciteEst(outNo - 1) = String.Join(",", New String() {If(checkChiusoOut.Checked, "1", "0"), CStr(CInt(numRitardoChiusuraOut.Value)),
         If(checkApertoOut.Checked, "1", "0"), CStr(CInt(numRitardoAperturaOut.Value)), If(checkSmsOut.Checked, "1", "0"),
         If(checkInversaOut.Checked, "1", "0"), txtLabelOut.Text})
      ' Rewrites gpioext.ini in full, the same as saveAlarmA2.
      impostaGpioExtRingParam()
   End Sub

#End Region
End Class
