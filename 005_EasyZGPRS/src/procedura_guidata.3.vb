Imports System.IO
Imports System.Threading.Thread

Imports Controlli

Imports Easy_Z_GPRS.clsINI

Partial Public Class procedura_guidata
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' These section and key names must match the ones already in saved INI and configuration files.
   ''' Renaming one stops existing values from being read.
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
   ''' The default configuration sits beside the executable, not in the user folder used for the
   ''' INI.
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

   Dim tabs() As TabPage = {}
   Dim stato As Integer = 0
   Dim wkdir As String = ""

   Private offline As Boolean = False

   ''' <summary>
   ''' The order matters, because a stored baud setting is an index into this array, as
   ''' bauds(stpAsc0_baud) is used. Index 0 is 115200.
   ''' </summary>
   Private bauds() As Integer = {115200, 57600, 38400, 19200, 9600, 4800, 2400, 1200, 300}

   Private pyo_files_path As New ArrayList
   Private lsScript As New ArrayList

   Public WithEvents debugView As New frmDebug(Me)

   Public Sub New()
      ' The settings INI is under the user's Documents folder, so each Windows user has their own.
      inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
      inifile = Path.Combine(inifile, "Dratefen")
      inifile = Path.Combine(inifile, "Easy-Z-GPRS")
      inifile = Path.Combine(inifile, "Easy-Z-GPRS.ini")

      Try
         cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
         ' The culture must be set before InitializeComponent so localized resources load in the
         ' chosen language.
         CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
         CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
      Catch ex As Exception
         ' If reading the INI or creating the culture fails, English is used.
         cult = "en"
         CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
         CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
      End Try

      InitializeComponent()

      Dim logfile As String = Path.Combine(Path.GetDirectoryName(inifile), "Easy-Z-GPRS.log")
      ' The log is deleted at every start, so it holds only the current session.
      If File.Exists(logfile) Then
         File.Delete(logfile)
      End If
      mLog = New Controlli.clsLog(100)
      mLog.setLogFile(logfile)

   End Sub

   ''' <summary>
   ''' Two 16-bit registers hold an IEEE 754 single, high word first at ind. BitConverter expects
   ''' little-endian bytes, so the low word fills buff(0..1). Example: 1.0 is reply(ind)=&amp;H3F80,
   ''' reply(ind+1)=0.
   ''' </summary>
   Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
      Dim buff(3) As Byte
      ' Each register must be 0..65535, or the Byte assignments overflow.
      buff(1) = reply(ind + 1) \ 256
      buff(0) = reply(ind + 1) Mod 256
      buff(3) = reply(ind + 0) \ 256
      buff(2) = reply(ind + 0) Mod 256

      Dim flt As Single = BitConverter.ToSingle(buff, 0)

      Return flt
   End Function

   ''' <summary>
   ''' This is the inverse of getFloat: the high word goes to ind and the low word to ind+1.
   ''' </summary>
   Private Sub setFloat(ByRef reply() As Integer, ByVal ind As Integer, ByVal s As Single)
      Dim buff() As Byte = BitConverter.GetBytes(s)

      reply(ind + 1) = buff(1) * &H100 + buff(0)
      reply(ind + 0) = buff(3) * &H100 + buff(2)

   End Sub

   ''' <summary>
   ''' Joins two registers, high word first, into a signed 32-bit value. Example: &amp;HFFFF,
   ''' &amp;HFFFE gives &amp;HFFFFFFFE - &amp;H100000000 = -2.
   ''' </summary>
   Private Function getLong(ByRef reply() As Integer, ByVal ind As Integer) As Long
      Dim lng As Long
      Dim b As Integer
      b = reply(ind + 0) And &H8000
      ' A nonzero result means the sign bit of the high word is set.
      If b Then
         lng = (reply(ind + 0) * &H10000L + reply(ind + 1)) - &H100000000L
      Else
         lng = (reply(ind + 0) * &H10000L + reply(ind + 1))
      End If
      Return lng
   End Function

   ''' <summary>
   ''' v must fit in signed 32 bits so both results stay 16-bit words. Example: -2 becomes
   ''' &amp;HFFFFFFFE, written as 65535 then 65534.
   ''' </summary>
   Private Sub setLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As Long)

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
   ''' Reads an unsigned 16-bit register as signed. Example: 65535 gives -1 and 32768 gives -32768.
   ''' </summary>
   Private Function toInt(ByVal v As Integer) As Integer
      If v > 32767 Then
         Return v - 65536
      End If
      Return v
   End Function

   ''' <summary>
   ''' This is the inverse of toInt. Example: -1 gives 65535.
   ''' </summary>
   Private Function setInt(ByVal v As Integer) As Integer
      If v < 0 Then
         Return &H10000 + v
      End If
      Return v
   End Function

   Function visualizzaConfermaMsg(ByVal s As String) As Boolean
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
   ''' Stores "text,index". A selection must exist, because SelectedIndex -1 makes Items() throw.
   ''' </summary>
   Private Function encodeCmb(ByRef c As ComboBox) As String
      Dim s As String = ""
      s = c.Items(c.SelectedIndex)
      s = s & "," & String.Format("{0}", c.SelectedIndex)
      Return s
   End Function

   ''' <summary>
   ''' Only the part after the first comma is used, converted to an index. The stored text is
   ''' ignored.
   ''' </summary>
   Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
      Dim ss As String = s.Substring(s.IndexOf(",") + 1)
      c.SelectedIndex = ss
   End Sub

   ''' <summary>
   ''' Only one wizard page is ever shown. The current page is swapped for tabs(stato), and its
   ''' caption is cleared.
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
         ' Index 0 every time: each RemoveAt shifts the next page to the front.
         tabs(i) = TabControl1.TabPages(0)
         TabControl1.TabPages.RemoveAt(0)
      Next

      stato = 0
      TabControl1.TabPages.Add(tabs(stato))
      TabControl1.TabPages(0).Text = ""

      btnAvanti.Enabled = True
      ' Step 0 is the first page, so there is nothing to go back to.
      btnIndietro.Enabled = False
      btnHome.Enabled = False

      wkdir = INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

      txtStato.Text = My.Resources.StNonConnesso

      Dim rel As Version = Reflection.Assembly.GetExecutingAssembly().GetName().Version

      ' Minor and build are joined without a dot. Example: version 1.2.3 shows as "1.23".
      Me.Text = String.Format("EASY Z-GPRS {0}.{1}{2}", rel.Major, rel.Minor, rel.Build)
      Label21.Text = String.Format("VER {0}.{1}{2}", rel.Major, rel.Minor, rel.Build)

      setFromINI()

      readTelitCMUX()


   End Sub

   Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Dim prg = Path.GetDirectoryName(Application.ExecutablePath)
      Dim helpFile = Path.Combine(prg, "Easy_Z_GPRS.chm")
      System.Diagnostics.Process.Start(helpFile)
   End Sub

   Private Sub setStatoNonTrovato()
      txtStato.Text = My.Resources.StNonConnesso
   End Sub

   Private Sub setStatoConnesso()
      visualizzaMsg(My.Resources.ConnessoZGPRS)
      txtStato.Text = My.Resources.StConnessoZGPRS & String.Format(" {0} {1} baud", stpAsc0_com, bauds(stpAsc0_baud))
   End Sub

   Private Sub setStatoOffline()
      txtStato.Text = My.Resources.StOffline
   End Sub

   Private Sub finishConfiguration()
      impostaModemParam(p)
      impostaUsersParam()
      impostaZcmdParam()
      impostaGpioParam()
      ' type.ini is written only after all parameter groups have been written to the same folder
      ' p.
      File.WriteAllText(Path.Combine(p, "type.ini"), TYPE)

      setStato8()

   End Sub

   Private Sub readAllParam()
      resetUsers(False)
      readZcmdParam(False)
      readGpioParam(False)
      readGpioextRingParam(False)
      readDamParam(False)
      readModemParam(False)

   End Sub
End Class
