' Reads the device configuration over Modbus RTU into the wizard's form controls, loads the same
' settings from an INI file, and handles the wizard's navigation, language, help and update-check
' menu items. The stato field holds the current wizard step: handlers set it and then call
' nuovaTab, and showHelp uses it to pick a help keyword. A device read opens the serial port,
' pulls several holding-register blocks in turn, and spreads their packed values over the controls
' with findBaud and getint. The port is closed on success, and through rcvModbusError on failure.
' enablePortCheck is cleared while a device read or a file load fills the controls, and set again
' afterwards.
Option Strict On
Option Explicit On
Imports System.IO
Imports System.Runtime.InteropServices
Imports Controlli.clsCRC
Imports Controlli.clsSeriale
Imports System.IO.Ports
Imports Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Private mCom As Controlli.clsSeriale = New Controlli.clsSeriale ' classe gestione porta seriale
    Private mRtu As Controlli.clsModbus = New Controlli.clsModbus ' classe Modbus RTU Dratefen
    ''' <summary>
    ''' Starts as an empty array: a bound of -1 gives zero elements.
    ''' </summary>
    Private tabs(-1) As TabPage ' nozione di tab predefiniti
    ''' <summary>
    ''' Wizard step number. In this code it is 0 at home, 1 when not connected, 5, 7 or 8 from the
    ''' configuration buttons, and 9 after a successful device read. Its decimal text is also the
    ''' key showHelp looks up.
    ''' </summary>
    Private stato As Integer = 0 ' stato iniziale non connesso
    ''' <summary>
    ''' Section name and key names of the configuration INI file. loadCfg reads each control's value
    ''' from sezMain under its matching key.
    ''' </summary>
    Dim sezMain As String = "CONFIGURATION"
    Dim KeyDHCP As String = "DHCP"
    Dim KeyIP1 As String = "IP ADDR 1"
    Dim KeyIP2 As String = "IP ADDR 2"
    Dim KeyIP3 As String = "IP ADDR 3"
    Dim KeyIP4 As String = "IP ADDR 4"
    Dim KeyMASK1 As String = "IP MASK 1"
    Dim KeyMASK2 As String = "IP MASK 2"
    Dim KeyMASK3 As String = "IP MASK 3"
    Dim KeyMASK4 As String = "IP MASK 4"
    Dim KeyGAT1 As String = "IP GATEWAY 1"
    Dim KeyGAT2 As String = "IP GATEWAY 2"
    Dim KeyGAT3 As String = "IP GATEWAY 3"
    Dim KeyGAT4 As String = "IP GATEWAY 4"
    Dim KeyTCP1port As String = "TCP1 PORT"
    Dim KeyTCP2port As String = "TCP2 PORT"
    Dim KeyTCP3port As String = "TCP3 PORT"
    Dim KeyTCP4port As String = "TCP4 PORT"
    Dim KeyTCP5port As String = "TCP5 PORT"
    Dim KeyTCP6port As String = "TCP6 PORT"
    Dim KeyTCP7port As String = "TCP7 PORT"
    Dim KeyTCP8port As String = "TCP8 PORT"
    Dim KeyTCP1tmo As String = "TCP1 TMO"
    Dim KeyTCP1addr As String = "TCP1 ADDR"
    Dim KeyTCP2addr As String = "TCP2 ADDR"
    Dim KeyTCP3addr As String = "TCP3 ADDR"
    Dim KeyTCP4addr As String = "TCP4 ADDR"
    Dim KeyTCP5addr As String = "TCP5 ADDR"
    Dim KeyTCP6addr As String = "TCP6 ADDR"
    Dim KeyTCP7addr As String = "TCP7 ADDR"
    Dim KeyTCP8addr As String = "TCP8 ADDR"
    Dim KeyTCP1mode As String = "TCP1 MODE"
    Dim Key4851baud As String = "RS485-1 BAUD"
    Dim Key4851parity As String = "RS485-1 PARITY"
    Dim Key4851stopBits As String = "RS485-1 STOP BITS"
    Dim Key4851tmo As String = "RS485-1 TMO"
    Dim Key4851addr As String = "RS485-1 ADDR"
    Dim Key4852baud As String = "RS485-2 BAUD"
    Dim Key4852parity As String = "RS485-2 PARITY"
    Dim Key4852stopBits As String = "RS485-2 STOP BITS"
    Dim Key4852tmo As String = "RS485-2 TMO"
    Dim Key4852addr As String = "RS485-2 ADDR"
    Dim KeyAnaTc As String = "ANALOG SAMPLE TIME"
    Dim KeyAna1Tipo As String = "ANALOG1 TYPE"
    Dim KeyAna1scalaInizio As String = "ANALOG1 SCALE BEGIN"
    Dim KeyAna1scalaFine As String = "ANALOG1 SCALE END"
    Dim KeyAna1scalaEngInizio As String = "ANALOG1 SCALE ENG BEGIN"
    Dim KeyAna1scalaEngFine As String = "ANALOG1 SCALE ENG END"
    Dim KeyAna1filter As String = "ANALOG1 FILTER"
    Dim KeyAna2Tipo As String = "ANALOG2 TYPE"
    Dim KeyAna2scalaInizio As String = "ANALOG2 SCALE BEGIN"
    Dim KeyAna2scalaFine As String = "ANALOG2 SCALE END"
    Dim KeyAna2scalaEngInizio As String = "ANALOG2 SCALE ENG BEGIN"
    Dim KeyAna2scalaEngFine As String = "ANALOG2 SCALE ENG END"
    Dim KeyAna2filter As String = "ANALOG2 FILTER"
    Dim KeyDigTipo As String = "DIGITAL INPUT TYPE"
    Dim KeyDig1filter As String = "DIGITAL INPUT1 FILTER"
    Dim KeyDig2filter As String = "DIGITAL INPUT2 FILTER"
    Dim KeyDig3filter As String = "DIGITAL INPUT3 FILTER"
    Dim KeyDig4filter As String = "DIGITAL INPUT4 FILTER"
    Dim KeyOutFail As String = "DIGITAL OUTPUT FAIL"
    Dim KeyOutFailTmo As String = "DIGITAL OUTPUT TIMEOUT FAIL"
    Dim KeyOut1Fail As String = "DIGITAL OUTPUT1 FAIL STATE"
    Dim KeyOut2Fail As String = "DIGITAL OUTPUT2 FAIL STATE"
    Dim KeyWebSrvPort As String = "WEBSRV PORT"
    ''' <summary>
    ''' Read from and saved to the application INI file under keyWkDir by the folder menu item.
    ''' </summary>
    Private wkdir As String = "" ' cartella scambio con file
    Private offline As Boolean = False ' se attivo bypassa il dispositivo collegato
    ''' <summary>
    ''' findBaud turns a value read from the device into an index of this table, and that index is
    ''' used directly as cmb485baud1/2.SelectedIndex. The order of these entries must therefore
    ''' match the order of the baud combo items.
    ''' </summary>
    Private baudTable() As Integer = {120, 240, 480, 960, 1920, 3840, 5760, 11520} ' 38400 velocita porta seriale in ricerca automatica
    Private defaultBaudRateIndex1 As Integer = 5 ' velocita di default che sara usata in BR1 dopo i trasferimenti cuavo
    Private lastBaudRateIndex1 As Integer = 5 ' ultima velocita di default usata per la sola ricerca in BR1
    Private defaultBaudRateIndex2 As Integer = 5 ' velocita di default che sara usata in BR2 dopo i trasferimenti cuavo
    Private lastBaudRateIndex2 As Integer = 5 ' ultima velocita di default usata per la sola ricerca in BR2
    Private cmbFunzEnabled As Boolean = True ' serve a selezionare gli indici delle combobox al primo giro senza provocare eventi 
    Private enablePortCheck As Boolean = True


    Public Sub New()
        ' The application INI path is built under the user's Documents folder. It must be set
        ' before the language is read from it below.
        inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = IO.Path.Combine(inifile, "Dratefen")
        inifile = IO.Path.Combine(inifile, "Easy_ZE_HW3")
        inifile = IO.Path.Combine(inifile, "Easy_ZE_HW3.ini")
        Try
            ' The culture is applied before InitializeComponent so that localized resources load
            ' in the chosen language. Any failure, such as an unknown culture name, falls back to
            ' "en".
            cult = INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try
        Call InitializeComponent()
        ' Turns on double-buffered, user-drawn painting to reduce flicker when the wizard redraws.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.EnableNotifyMessage Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        UpdateStyles()

    End Sub
    Private Sub btnLoadStrum_Click(sender As Object, e As EventArgs) Handles btnLoadStrum.Click

        Me.btnLoadFile.Enabled = False
        Me.btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        ' Port checks stay off while receiveModbus fills the controls, and are turned back on
        ' below whatever the result.
        enablePortCheck = False
        ' On success the wizard moves to step 9. On failure it returns to step 1 and shows the
        ' not-connected status. Either way, only Back is left enabled.
        If receiveModbus() Then 'lettura registri
            stato = 9
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
        enablePortCheck = True
        Me.btnLoadFile.Enabled = True
        Me.btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub
    ''' <summary>
    ''' calcola un intero unsigned a 32 bit  da due interi di reply
    ''' </summary>
    ''' <param name="reply"></param>
    ''' <param name="ind"></param>
    ''' <returns></returns>
    Private Function getUnsignedLong(ByRef reply As Int32(), ByVal ind As Integer) As ULong
        ' Joins two 16-bit registers, high word first. For example, reply = {1, 2} at ind 0 gives
        ' 1*65536 + 2 = 65538. ind + 1 must be inside the array. A negative sum makes the
        ' conversion to ULong throw an OverflowException.
        Return CType(reply(ind) * 65536L + reply(ind + 1), ULong)
    End Function


    Private Function receiveModbus() As Boolean
        Try
            ' Any open session is closed first, so the port is always reopened with the fixed
            ' settings below.
            If mCom.Serial_isOpen() Then
                mCom.Serial_Close()
            End If
            Dim cport = ricautComs(ricautIndCom)
            ' Reading always uses 38400 baud, no parity, 8 data bits and two stop bits, whatever
            ' is set in the combo boxes.
            mCom.Serial_Open(cport, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None) 'velocita
            mRtu.Modbus_setSerial(mCom)
            ' Every request goes to slave address 1, with 3 retries and a 1000 timeout value.
            mRtu.nRetry = 3 ' troppo lunghe
            mRtu.Address = 1
            mRtu.Timeout = 1000
            Dim reply() As Int32 = {}
            pBar2.Value = 10
            reply = mRtu.Read_Holding_Registers(122, 7) ' terminali e timeout
            ' An empty reply means the read failed. rcvModbusError closes the port and shows the
            ' error with no exception, and the whole read stops. Controls already filled by
            ' earlier blocks keep their new values.
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            pBar2.Value = 40 ' 9 con porti 4 canali dati e laibilitazioni
            reply = mRtu.Read_Holding_Registers(900, 9) ' terminali e timeout
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If

            pBar2.Value = 60 '7 seriali
            reply = mRtu.Read_Holding_Registers(132, 7) ' terminali e timeout
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            ' The block starting at register 132 packs two values per register in some places.
            ' Register 133 carries parity in its high byte and stop bits in its low byte: 258
            ' (0x0102) selects parity index 1 and stop-bits index 2. A value outside a control's
            ' range throws, and the Catch below reports it as a read error.
            cmb485baud1.SelectedIndex = findBaud(reply(0))
            cmb485parity1.SelectedIndex = reply(1) \ 256
            cmb485stopBits1.SelectedIndex = reply(1) Mod 256
            num485tmo1.Value = reply(2)
            cmb485baud2.SelectedIndex = findBaud(reply(3))
            cmb485parity2.SelectedIndex = reply(4) \ 256
            cmb485stopBits2.SelectedIndex = reply(4) Mod 256
            num485tmo2.Value = reply(5)
            ' Both port addresses share register 138: 2565 (0x0A05) gives address 10 for port 1
            ' and 5 for port 2.
            num485addr1.Value = reply(6) \ 256
            num485addr2.Value = reply(6) Mod 256
            pBar2.Value = 70
            reply = mRtu.Read_Holding_Registers(100, 13) ' 13 analog
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If

            ' In the block starting at register 100, elements 1 and 7 are not applied. Any
            ' non-zero type word selects combo index 1, and zero selects index 0.
            numAnaTc.Value = reply(0)
            If reply(2) <> 0 Then
                cmbAna1Tipo.SelectedIndex = 1
            Else
                cmbAna1Tipo.SelectedIndex = 0
            End If
            numAna1scalaInizio.Value = reply(3)
            numAna1scalaFine.Value = reply(4)
            ' Engineering scale limits are signed 16-bit values, so getint maps 65535 to -1.
            numAna1scalaEngInizio.Value = Me.getint(reply(5))
            numAna1scalaEngFine.Value = Me.getint(reply(6))
            If reply(8) <> 0 Then
                cmbAna2Tipo.SelectedIndex = 1
            Else
                cmbAna2Tipo.SelectedIndex = 0
            End If
            numAna2scalaInizio.Value = reply(9)
            numAna2scalaFine.Value = reply(10)
            numAna2scalaEngInizio.Value = Me.getint(reply(11))
            numAna2scalaEngFine.Value = Me.getint(reply(12))

            pBar2.Value = 80
            reply = mRtu.Read_Holding_Registers(113, 5) ' 5 digital
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            ' The block starting at register 113 holds the four input filters, followed by the
            ' input type flag in element 4.
            numDig1filter.Value = reply(0)
            numDig2filter.Value = reply(1)
            numDig3filter.Value = reply(2)
            numDig4filter.Value = reply(3)
            If reply(4) <> 0 Then
                cmbDigTipo.SelectedIndex = 1
            Else
                cmbDigTipo.SelectedIndex = 0
            End If
            pBar2.Value = 80
            reply = mRtu.Read_Holding_Registers(118, 4) ' 4 out
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return (False)
            End If
            ' The block starting at register 118 holds the fail enable, the fail timeout and the
            ' two output fail states. Each non-zero flag selects combo index 1.
            If reply(0) <> 0 Then
                cmbOutFail.SelectedIndex = 1
            Else
                cmbOutFail.SelectedIndex = 0
            End If
            numOutFail.Value = reply(1)
            If reply(2) <> 0 Then
                cmbOut1Fail.SelectedIndex = 1
            Else
                cmbOut1Fail.SelectedIndex = 0
            End If
            If reply(3) <> 0 Then
                cmbOut2Fail.SelectedIndex = 1
            Else
                cmbOut2Fail.SelectedIndex = 0
            End If
            pBar2.Value = 100
            ' The port is closed after a good read as well, so every exit from this function
            ' leaves it closed.
            mCom.Serial_Close()
            visualizzaMsg(My.Resources.ReadOk)
            Return (True)
        Catch ex As Exception
            ' Any exception, for example a control value out of range, ends the read in the same
            ' way as an empty reply.
            rcvModbusError(ex)
            Return (False)
        End Try

    End Function
    ''' <summary>
    ''' trova l'indice della tabella baudTable dela velocita letta
    ''' </summary>
    ''' <param name="v"></param>
    ''' <returns></returns>
    Private Function findBaud(ByVal v As Integer) As Integer
        ' Linear search. findBaud(3840) returns 5. A value that is not in the table returns 0,
        ' which selects the first baud entry instead of failing.
        For a = 0 To baudTable.Length - 1
            If baudTable(a) = v Then Return (a)
        Next
        Return (0)
    End Function

    Private Sub rcvModbusError(ByVal ex As Exception)

        ' Exceptions from closing are swallowed, so the error message is shown even when closing
        ' fails. ex is Nothing when the cause was an empty reply.
        Try
            If mCom.Serial_isOpen() Then
                mCom.Serial_Close()
            End If
        Catch e As Exception

        End Try
        visualizzaMsgErrore(My.Resources.ReadErr, ex)

    End Sub

    Private Sub btnSendStrum_Click(sender As Object, e As EventArgs) Handles btnSendStrum.Click
        ' Both buttons stay disabled and pBar3 stays visible until sendModbus returns. The wizard
        ' page is then refreshed for the current stato.
        Me.btnChangeCfg.Enabled = False
        Me.btnSendStrum.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True

        sendModbus(pBar3, True) ' fixcheck

        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False
        nuovaTab()
    End Sub


    Private Sub btnChangeCfg_Click(sender As Object, e As EventArgs) Handles btnChangeCfg.Click
        ' Both branches move to step 5, with Back and Next enabled.
        If moduloTipo = moduloZ4DI2AI2DO Then
            stato = 5
        Else
            stato = 5
        End If
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
    End Sub


    Private Sub Procedura_guidata_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Closing is cancelled unless the user confirms. This also applies to the Exit menu item,
        ' since it calls Me.Close.
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then
            e.Cancel = True
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The stored folder is the dialog's starting point. The INI file is written only when the
        ' user confirms with OK.
        wkdir = INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        Dim dlg As New FolderBrowserDialog
        dlg.Description = My.Resources.WorkDir
        dlg.SelectedPath = wkdir
        Dim r As DialogResult = dlg.ShowDialog
        If r = Windows.Forms.DialogResult.OK Then
            wkdir = dlg.SelectedPath
            INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir)
        End If
    End Sub

    Private Sub btnStopRicAut_Click(sender As Object, e As EventArgs) Handles btnStopRicAut.Click
        ' Auto-search stops, and the wizard goes back to the not-connected step with only Back
        ' enabled.
        TimerRA.Stop()

        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
    End Sub

    Private Sub ButtonHome_Click(sender As Object, e As EventArgs) Handles ButtonHome.Click
        ' Both timers are stopped before returning to step 0, with both navigation buttons
        ' disabled.
        TimerRA.Stop()
        TimerTest.Stop()
        stato = 0
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = False
        btnIndietro.Enabled = False
        nuovaTab()
    End Sub

    Private Function convertVersionDratefen(ByVal s As String) As Version
        ' The first character is skipped, and the next three must each be a single digit. "v123"
        ' becomes 1.2.3.0. A shorter string or a non-digit throws, which checkVersione catches.
        Dim b As New Version(CType(s.Substring(1, 1), Integer), CType(s.Substring(2, 1), Integer), CType(s.Substring(3, 1), Integer), 0)
        Return b
    End Function
    Private Sub checkVersione()
        Dim lastVersion As Version = Nothing
        Dim url As String = ""

        Try


            ' The INI value is handed straight to XmlTextReader, so it can be a local path or a
            ' URL.
            Dim versionXmlFile As String = INI_LEGGI(inifile, sezGenerale, keyUpdate, "")

            Using reader As New Xml.XmlTextReader(versionXmlFile)
            ' DTDs are ignored rather than processed while reading the update file.
            reader.DtdProcessing = Xml.DtdProcessing.Ignore

            ' MoveToContent skips the declaration and lands on the root element. That root's name
            ' must equal the name stored under keyUpdateName, or nothing is parsed.
            reader.MoveToContent()

            Dim lastData As String = ""
            ' if the current node is an element
            ' verify the name and display it 

            If reader.NodeType = Xml.XmlNodeType.Element And reader.Name = INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then

                While reader.Read()

                    ' if the node contains element 
                    ' set the data in last data
                    If reader.NodeType = Xml.XmlNodeType.Element Then

                        ' The most recent element name decides which field the next text node
                        ' fills. A later "version" or "url" element overwrites an earlier one.
                        lastData = reader.Name
                    Else

                        'if the node contains text 
                        'get the version
                        If reader.NodeType = Xml.XmlNodeType.Text And reader.HasValue Then

                            If lastData = "version" Then
                                lastVersion = convertVersionDratefen(reader.Value)
                            ElseIf lastData = "url" Then
                                url = reader.Value
                            End If


                        End If

                    End If

                End While
            End If

            reader.Close()
            End Using

            Dim appVersion As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

            ' If no version element was found, lastVersion is Nothing. Version.CompareTo(Nothing)
            ' returns a positive value, so the "up to date" message is shown. url is opened only
            ' when the user confirms.
            If appVersion.CompareTo(lastVersion) < 0 Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    Diagnostics.Process.Start(url)
                End If


            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try

    End Sub


    Private Sub showHelp()
        ' The help file is expected in the executable's folder.
        Dim b As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)
        Dim idx As String

        Try
            ' The help keyword comes from the INI section sezHelp plus the culture, under the
            ' current stato as text. For example, step 9 reads key "9". Any failure opens the help
            ' file without a keyword.
            idx = INI_LEGGI(inifile, sezHelp + cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, b, HelpNavigator.KeywordIndex, idx)
        Catch ex As Exception
            Help.ShowHelp(Me, b)
        End Try

    End Sub

    Private Sub btnModCfg_Click(sender As Object, e As EventArgs) Handles btnModCfg.Click
        ' Both handlers move to a configuration step with only Back enabled: 8 here, 7 below.
        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ButtonTornaMenuCfg_Click(sender As Object, e As EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub


    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()

    End Sub
    Private Sub Btn_InviaCfg_Click(sender As Object, e As EventArgs) Handles Btn_InviaCfg.Click
        pBar1.Value = 0
        pBar1.Visible = True
        ' Same send as the device-send button, but with pBar1. The wizard page is not refreshed
        ' and no buttons are disabled.
        sendModbus(pBar1, True)
        pBar1.Value = 0
        pBar1.Visible = False
    End Sub
    Private Function Int32_To_UnsignedShort(ByVal val As Int32) As Int32
        ' restituisce valore unsigned a 16 bit per poterlo scrivere senza warning in un registro input
        If val < 0 Then
            ' Maps a negative value to its 16-bit two's-complement form: -1 becomes 65535 and
            ' -32768 becomes 32768. Non-negative values pass unchanged.
            Return (&H10000 + val)
        Else
            Return (val)
        End If
    End Function

    Private Function getint(ByVal val As Int32) As Int32

        ' Inverse of Int32_To_UnsignedShort for values 0 to 65535. When bit 15 is set, 65536 is
        ' subtracted, so 65535 gives -1 and 32768 gives -32768.
        If (val And &H8000) <> 0 Then
            Return (val - &H10000)
        Else
            Return (val)
        End If
    End Function
    Private Function getuint32(valmsb As Int32, vallsb As Int32) As Long
        ' High word times 65536 plus low word, computed in Long so it cannot overflow: (1, 0)
        ' gives 65536.
        Return (CLng(valmsb) * 65536 + CLng(vallsb))
    End Function
    Private Function getint32(valmsb As Int32, vallsb As Int32) As Long
        Dim v As Long = getuint32(valmsb, vallsb)
        ' When bit 31 is set, 2^32 is subtracted: (65535, 65535) gives 4294967295, which becomes
        ' -1.
        If (v And &H80000000L) <> 0 Then
            Return (v - &H100000000L)
        Else
            Return (v)
        End If
    End Function

    Private Sub HelpToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        showHelp()
    End Sub
    Private Sub loadCfg(ByRef f As String)
        ' The checks are back on when loading ends, even if a read fails.
        enablePortCheck = False
        Try

        ' Each combo box is set by decodeCmb from its stored text. Numeric controls use CDec,
        ' which parses with the current culture. An empty string or a value outside a control's
        ' range throws. The exception leaves this Sub, and controls set before the failing key
        ' keep their new values.
        decodeCmb(cmb485baud1, INI_LEGGI(f, sezMain, Key4851baud, ""))

        decodeCmb(cmb485parity1, INI_LEGGI(f, sezMain, Key4851parity, ""))

        decodeCmb(cmb485stopBits1, INI_LEGGI(f, sezMain, Key4851stopBits, ""))

        num485tmo1.Value = CDec(INI_LEGGI(f, sezMain, Key4851tmo, ""))
        num485addr1.Value = CDec(INI_LEGGI(f, sezMain, Key4851addr, ""))

        decodeCmb(cmb485baud2, INI_LEGGI(f, sezMain, Key4852baud, ""))

        decodeCmb(cmb485parity2, INI_LEGGI(f, sezMain, Key4852parity, ""))

        decodeCmb(cmb485stopBits2, INI_LEGGI(f, sezMain, Key4852stopBits, ""))

        num485tmo2.Value = CDec(INI_LEGGI(f, sezMain, Key4852tmo, ""))
        num485addr2.Value = CDec(INI_LEGGI(f, sezMain, Key4852addr, ""))
        numAnaTc.Value = CDec(INI_LEGGI(f, sezMain, KeyAnaTc, ""))
        decodeCmb(cmbAna1Tipo, INI_LEGGI(f, sezMain, KeyAna1Tipo, ""))
        numAna1scalaInizio.Value = CDec(INI_LEGGI(f, sezMain, KeyAna1scalaInizio, ""))
        numAna1scalaFine.Value = CDec(INI_LEGGI(f, sezMain, KeyAna1scalaFine, ""))
        numAna1scalaEngInizio.Value = CDec(INI_LEGGI(f, sezMain, KeyAna1scalaEngInizio, ""))
        numAna1scalaEngFine.Value = CDec(INI_LEGGI(f, sezMain, KeyAna1scalaEngFine, ""))
        decodeCmb(cmbAna2Tipo, INI_LEGGI(f, sezMain, KeyAna2Tipo, ""))
        numAna2scalaInizio.Value = CDec(INI_LEGGI(f, sezMain, KeyAna2scalaInizio, ""))
        numAna2scalaFine.Value = CDec(INI_LEGGI(f, sezMain, KeyAna2scalaFine, ""))
        numAna2scalaEngInizio.Value = CDec(INI_LEGGI(f, sezMain, KeyAna2scalaEngInizio, ""))
        numAna2scalaEngFine.Value = CDec(INI_LEGGI(f, sezMain, KeyAna2scalaEngFine, ""))
        decodeCmb(cmbDigTipo, INI_LEGGI(f, sezMain, KeyDigTipo, ""))
        numDig1filter.Value = CDec(INI_LEGGI(f, sezMain, KeyDig1filter, ""))
        numDig2filter.Value = CDec(INI_LEGGI(f, sezMain, KeyDig2filter, ""))
        numDig3filter.Value = CDec(INI_LEGGI(f, sezMain, KeyDig3filter, ""))
        numDig4filter.Value = CDec(INI_LEGGI(f, sezMain, KeyDig4filter, ""))
        decodeCmb(cmbOutFail, INI_LEGGI(f, sezMain, KeyOutFail, ""))
        numOutFail.Value = CDec(INI_LEGGI(f, sezMain, KeyOutFailTmo, ""))
        decodeCmb(cmbOut1Fail, INI_LEGGI(f, sezMain, KeyOut1Fail, ""))
        decodeCmb(cmbOut2Fail, INI_LEGGI(f, sezMain, KeyOut2Fail, ""))

        Finally
            enablePortCheck = True
        End Try
    End Sub

End Class
