' Loads default settings from an INI file into the wizard's controls, and sends or reads the
' device configuration over Modbus through a serial port. sendModbus packs the control values into
' holding registers 2 to 26 in several writes and then writes register 57. receiveModbus reads
' registers 2 to 26 in one request and unpacks them into the same controls, using the same layout,
' in which many registers carry one field in the high byte and another in the low byte. Signed
' values travel as 16-bit two's complement through ConvertiIntegerToUnsigned and
' ConvertiUnsignedToInteger, and decimal values are scaled by 10^DP with remDP and addDP. The
' button handlers set stato and call nuovaTab to move between wizard pages, and both transfer
' routines close any open port, reopen it from the cmbModbus controls, and close it again on
' success or in their error handlers.
Imports Controlli
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serial port wrapper that each transfer closes, reopens with the selected settings and hands
    ''' to mRtu.
    ''' </summary>
    Private mCom As clsSeriale
    ''' <summary>
    ''' Modbus client; each transfer sets its port, 3 retries, the slave address and a timeout of
    ''' 1000 before the first request.
    ''' </summary>
    Private mRtu As clsModbus
    ''' <summary>
    ''' Wizard page number passed on through nuovaTab; the handlers here set 0, 15, 16, 17 and 21.
    ''' </summary>
    Private stato As Integer
    ''' <summary>
    ''' INI section that loadCfgDefFromFile reads every key from.
    ''' </summary>
    Private sezMain As String

    ''' <summary>
    ''' INI key names read by loadCfgDefFromFile; the MB keys feed the device's own Modbus settings,
    ''' not the PC connection.
    ''' </summary>
    Private keyMBon As String
    Private keyMBaddr As String
    Private keyMBbaud As String
    Private keyMBparity As String
    Private keyMBdelay As String
    Private keyOutputOn As String
    Private keyOutputType As String
    Private keyOutputLow As String
    Private keyOutputHigh As String
    Private keyOutputLo_T As String
    Private keyOutputHi_T As String
    Private keyAlarm1On As String
    Private keyAlarm1Mode As String
    Private keyAlarm1Th As String
    Private keyAlarm1Hy As String
    Private keyAlarm1Rele As String
    Private keyAlarm2On As String
    Private keyAlarm2Mode As String
    Private keyAlarm2Th As String
    Private keyAlarm2Hy As String
    Private keyAlarm2Rele As String
    Private keyAlarm3On As String
    Private keyAlarm3Mode As String
    Private keyAlarm3Th As String
    Private keyAlarm3Hy As String
    Private keyAlarm3Rele As String
    Private keyAlarm4On As String
    Private keyAlarm4Mode As String
    Private keyAlarm4Th As String
    Private keyAlarm4Hy As String
    Private keyAlarm4Rele As String
    Private keyContrast As String
    Private keyMenuPassword As String
    Private keyTempBurn As String
    Private keyTempUnit As String
    Private keyTempTenth As String
    Private keyFilterOn As String
    Private keyFilterValue As String
    Private keyMisDP As String
    Private keyMisLoE As String
    Private keyMisLoD As String
    Private keyMisHiE As String
    Private keyMisHiD As String
    Private keyMisInput As String

    ''' <summary>
    ''' Retransmission scale start and end as last read from the INI file or the device, with the
    ''' decimal point already applied.
    ''' </summary>
    Private LO_T_S311A As Double
    Private HI_T_S311A As Double
    ''' <summary>
    ''' Scale start and end that sendModbus writes to registers 22 and 21; both loaders reset them
    ''' to the values just read.
    ''' </summary>
    Private newLO_T_S311A As Double
    Private newHI_T_S311A As Double
    ''' <summary>
    ''' DP as it was when last loaded from file or device.
    ''' </summary>
    Private oldDP As Integer

    ''' <summary>
    ''' PC-side link settings: port, parity, baud text and slave address used to open the port and
    ''' address the device.
    ''' </summary>
    Friend WithEvents cmbModbusCom As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusBaud As System.Windows.Forms.ComboBox
    Friend WithEvents numModbusAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnLoadS311A As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    ''' <summary>
    ''' Device-side Modbus settings that sendModbus packs into registers 25 and 26.
    ''' </summary>
    Friend WithEvents cmbMBparity As System.Windows.Forms.ComboBox
    Friend WithEvents numMBdelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbMBbaud As System.Windows.Forms.ComboBox
    Friend WithEvents numMBaddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbMBon As System.Windows.Forms.ComboBox
    Friend WithEvents numUscitaMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents numFineScalaRitrasmissione As System.Windows.Forms.NumericUpDown
    Friend WithEvents numUscitaMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents numInizioScalaRitrasmissione As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbUscitaTipo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUscitaOn As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarme2rele As System.Windows.Forms.ComboBox
    Friend WithEvents numAllarme2isteresi As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAllarme2Soglia As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbAllarme2action As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarme2on As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarme1Rele As System.Windows.Forms.ComboBox
    Friend WithEvents numAllarme1isteresi As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAllarme1Soglia As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbAllarme1Action As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarmeOn1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPasswordOn As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempGuasto As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempRis As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents DP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Hi_D As System.Windows.Forms.NumericUpDown
    Friend WithEvents Hi_E As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lo_D As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lo_E As System.Windows.Forms.NumericUpDown
    Friend WithEvents Inpt_type As System.Windows.Forms.ComboBox
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Filter_level holds the value sent in the high byte of register 12 (loaded from keyContrast);
    ''' filter holds the filter amount in the low byte of register 5.
    ''' </summary>
    Friend WithEvents Filter_level As Controlli.DratefenTrackBar
    Friend WithEvents filter As Controlli.DratefenTrackBar

    Private Sub loadCfgDefFromFile()
        ' leggo i parametri da file di default
        Dim sFile As String

        ' Everything runs in one Try: the first key that fails to convert, or that sets a
        ' NumericUpDown outside its Minimum/Maximum, raises an exception, so the remaining keys
        ' are skipped and ErrLoadFileDef is shown, leaving a mix of new and old values.
        Try
            sFile = defaultINI
            ' Input type comes first and setLimits follows, ahead of DP and the measurement
            ' limits, the same order receiveModbus uses.
            decodeCmb(Inpt_type, clsINI.INI_LEGGI(sFile, sezMain, keyMisInput, "ND,0"))
            setLimits()
            DP.Value = CDec(clsINI.INI_LEGGI(sFile, sezMain, keyMisDP, "0"))
            oldDP = Convert.ToInt32(DP.Value)
            ' DP 0 selects the first resolution entry and any other DP the second; decoding
            ' keyTempTenth further down replaces this choice.
            If DP.Value = 0 Then
                cmbTempRis.SelectedIndex = 0
            Else
                cmbTempRis.SelectedIndex = 1
            End If
            decodeCmb(cmbTempUnit, clsINI.INI_LEGGI(sFile, sezMain, keyTempUnit, "ND,0"))
            decodeCmb(cmbAllarmeOn1, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm1On, "ND,0"))
            decodeCmb(cmbAllarme1Action, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm1Mode, "ND,0"))
            decodeCmb(cmbAllarme1Rele, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm1Rele, "ND,0"))
            ' Each alarm's page refresh runs after its combos are decoded and before its threshold
            ' and hysteresis are assigned.
            refreshPaginaAllarme1()
            numAllarme1Soglia.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm1Th, "0")))
            numAllarme1isteresi.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm1Hy, "0")))
            decodeCmb(cmbAllarme2on, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm2On, "ND,0"))
            decodeCmb(cmbAllarme2action, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm2Mode, "ND,0"))
            decodeCmb(cmbAllarme2rele, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm2Rele, "ND,0"))
            refreshPaginaAllarme2()
            numAllarme2Soglia.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm2Th, "0")))
            numAllarme2isteresi.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm2Hy, "0")))
            decodeCmb(cmbAllarme3on, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm3On, "ND,0"))
            decodeCmb(cmbAllarme3Action, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm3Mode, "ND,0"))
            decodeCmb(cmbAllarme3Rele, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm3Rele, "ND,0"))
            refreshPaginaAllarme3()
            numAllarme3Soglia.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm3Th, "0")))
            numAllarme3isteresi.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm3Hy, "0")))
            decodeCmb(cmbAllarme4on, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm4On, "ND,0"))
            decodeCmb(cmbAllarme4Action, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm4Mode, "ND,0"))
            decodeCmb(cmbAllarme4Rele, clsINI.INI_LEGGI(sFile, sezMain, keyAlarm4Rele, "ND,0"))
            refreshPaginaAllarme4()
            numAllarme4Soglia.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm4Th, "0")))
            numAllarme4isteresi.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyAlarm4Hy, "0")))
            decodeCmb(cmbMBon, clsINI.INI_LEGGI(sFile, sezMain, keyMBon, "ND,0"))
            decodeCmb(cmbMBbaud, clsINI.INI_LEGGI(sFile, sezMain, keyMBbaud, "ND,0"))
            decodeCmb(cmbMBparity, clsINI.INI_LEGGI(sFile, sezMain, keyMBparity, "ND,0"))
            ' Address defaults to 1 and delay to 0; these are converted directly, without
            ' fromValueStr.
            numMBaddr.Value = CDec(clsINI.INI_LEGGI(sFile, sezMain, keyMBaddr, "1"))
            numMBdelay.Value = CDec(clsINI.INI_LEGGI(sFile, sezMain, keyMBdelay, "0"))
            decodeCmb(cmbUscitaOn, clsINI.INI_LEGGI(sFile, sezMain, keyOutputOn, "ND,0"))
            decodeCmb(cmbUscitaTipo, clsINI.INI_LEGGI(sFile, sezMain, keyOutputType, "ND,0"))
            refreshPaginaUscita()
            numUscitaMin.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyOutputLow, "0")))
            numUscitaMax.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyOutputHigh, "0")))
            ' Missing scale keys default to 0 and 1000; the new copies start equal, so an
            ' unchanged wizard sends back what was loaded.
            LO_T_S311A = CDbl(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyOutputLo_T, "0")))
            HI_T_S311A = CDbl(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyOutputHi_T, "1000")))
            numInizioScalaRitrasmissione.Value = CDec(LO_T_S311A)
            numFineScalaRitrasmissione.Value = CDec(HI_T_S311A)
            newLO_T_S311A = LO_T_S311A
            newHI_T_S311A = HI_T_S311A
            ' The contrast key feeds Filter_level; like filter it defaults to 10.
            Filter_level.Value = CInt(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyContrast, "10")))
            decodeCmb(cmbPasswordOn, clsINI.INI_LEGGI(sFile, sezMain, keyMenuPassword, "ND,0"))
            decodeCmb(cmbTempGuasto, clsINI.INI_LEGGI(sFile, sezMain, keyTempBurn, "ND,0"))
            decodeCmb(cmbTempRis, clsINI.INI_LEGGI(sFile, sezMain, keyTempTenth, "ND,0"))
            decodeCmb(cmbFiltro, clsINI.INI_LEGGI(sFile, sezMain, keyFilterOn, "ND,0"))
            filter.Value = CInt(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyFilterValue, "10")))
            Lo_E.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyMisLoE, "0")))
            Hi_E.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyMisHiE, "0")))
            Lo_D.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyMisLoD, "0")))
            Hi_D.Value = CDec(fromValueStr(clsINI.INI_LEGGI(sFile, sezMain, keyMisHiD, "0")))
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    Private Sub btnModCfg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        ' Page 16 with Avanti disabled, so only Indietro leads away.
        stato = 16
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnTestCfg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click
        stato = 21
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        ' Timer4 is started after the page switch and the button states.
        Timer4.Start()
    End Sub

    Private Sub btnNuovaCfg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' The defaults are loaded before page 0 is shown.
        loadCfgDefFromFile()
        stato = 0
        nuovaTab()
    End Sub

    Private Sub btnTornaMenuCfg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTornaMenuCfg.Click
        ' Page 15 with Avanti disabled.
        stato = 15
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Scales a raw register count down by 10^dp: addDP(125, 1) = 12.5, and remDP is the inverse,
    ''' remDP(12.5, 1) = 125; dp 0 leaves v unchanged.
    ''' </summary>
    Private Function addDP(ByVal v As Double, ByVal dp As Integer) As Double
        Return v / Math.Pow(10, dp)
    End Function
    Private Function remDP(ByVal v As Double, ByVal dp As Integer) As Double
        Return v * Math.Pow(10, dp)
    End Function

    ''' <summary>
    ''' Turns a signed value into its 16-bit register form: -1 to -32768 map to 65535 down to 32768,
    ''' and 0 to 65535 pass unchanged, so -125 becomes 65411.
    ''' </summary>
    Private Function ConvertiIntegerToUnsigned(val As Integer) As Integer
        Dim retVal As Integer
        If val < 0 Then
            retVal = 65536 + val
        Else
            retVal = val
        End If
        Return retVal
    End Function

    ''' <summary>
    ''' Returns True only if every checked write got a non-empty reply and nothing threw. sh False
    ''' suppresses both the success and the error messages, and the pBar1 argument, not the form
    ''' field of the same name, receives the progress.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional sh As Boolean = True) As Boolean
        'procedura di invio della configurazione via MODBUS
        Dim imp As Parity
        Dim bDati() As Byte
        Dim reply() As Integer
        Dim sBaud As String

        Try
            ' Closing first lets Serial_Open start from a closed port with the settings chosen
            ' now.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            sBaud = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
            ' Keeps the text before the first space as the baud number; an item with no space
            ' makes Substring throw, and the Catch reports it.
            sBaud = sBaud.Substring(0, sBaud.IndexOf(" "))
            ' Parity index 0 is None, 1 is Even, and any other index is Odd.
            If cmbModbusParity.SelectedIndex = 0 Then
                imp = Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 1 Then
                imp = Parity.Even
            Else
                imp = Parity.Odd
            End If
            ' Opens with 8 data bits, one stop bit and no handshake; the port name is the selected
            ' item's text.
            mCom.Serial_Open(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(sBaud), imp, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = Convert.ToInt32(numModbusAddr.Value)
            mRtu.Timeout = 1000

            ReDim reply(0)
            ReDim bDati(0)
            ReDim reply(2)
            ' Register 2: (input index + 1) in the high byte and unit index in the low byte, so
            ' input 1 with unit 0 gives 512.
            reply(0) = (Inpt_type.SelectedIndex + 1) * 256 + cmbTempUnit.SelectedIndex
            ' Hi_E goes to register 3 and Lo_E to register 4, both times 100, so 4.5 is sent as
            ' 450; CInt rounds anything past two decimals.
            reply(2) = CInt(Lo_E.Value * 100)
            reply(1) = CInt(Hi_E.Value * 100)
            ' Writes registers 2 to 4; an empty byte array from the client marks a failed write,
            ' and each failure check returns at once, leaving the later registers unwritten.
            bDati = mRtu.Write_Multiple_Register(2, 3, reply)
            pBar1.Value = 20
            If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False

            ' Registers 5 to 12; the array has nine slots, but only the first eight are sent.
            ReDim reply(8)
            ' High byte is DP, low byte is the filter amount, or 0 when cmbFiltro is at index 0:
            ' DP 1 with filter 10 turned on gives 266.
            reply(0) = CInt(DP.Value * 256 + cmbFiltro.SelectedIndex * filter.Value)
            ' High byte is on * (action + 1), low byte is the relay: on, action 2 and relay 1 give
            ' 1*256*3 + 1 = 769. With on at 0 the action is lost and reads back as the first
            ' entry.
            reply(1) = cmbAllarmeOn1.SelectedIndex * 256 * (cmbAllarme1Action.SelectedIndex + 1)
            reply(1) += cmbAllarme1Rele.SelectedIndex
            reply(2) = cmbAllarme2on.SelectedIndex * 256 * (cmbAllarme2action.SelectedIndex + 1)
            reply(2) += cmbAllarme2rele.SelectedIndex
            reply(3) = cmbAllarme3on.SelectedIndex * 256 * (cmbAllarme3Action.SelectedIndex + 1)
            reply(3) += cmbAllarme3Rele.SelectedIndex
            reply(4) = cmbAllarme4on.SelectedIndex * 256 * (cmbAllarme4Action.SelectedIndex + 1)
            reply(4) += cmbAllarme4Rele.SelectedIndex
            ' Register 10: index 0 sends the fixed value 5477, and any other index sends 0.
            If cmbPasswordOn.SelectedIndex = 0 Then
                reply(5) = 5477
            Else
                reply(5) = 0
            End If
            ' Register 11 uses the same on * (type + 1) high byte, with the probe-fault choice in
            ' the low byte.
            reply(6) = cmbUscitaOn.SelectedIndex * 256 * (cmbUscitaTipo.SelectedIndex + 1)
            reply(6) += cmbTempGuasto.SelectedIndex
            ' Register 12: Filter_level in the high byte and 0 in the low byte.
            reply(7) = Filter_level.Value * 256
            bDati = mRtu.Write_Multiple_Register(5, 8, reply)
            pBar1.Value = 40
            If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False

            ReDim reply(8)
            ' Registers 13 to 20 take threshold then hysteresis for alarms 1 to 4, scaled by DP
            ' and stored as two's complement: -12.5 with DP 1 becomes -125, then 65411.
            reply(0) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme1Soglia.Value), Convert.ToInt32(DP.Value))))
            reply(1) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme1isteresi.Value), Convert.ToInt32(DP.Value))))
            reply(2) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme2Soglia.Value), Convert.ToInt32(DP.Value))))
            reply(3) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme2isteresi.Value), Convert.ToInt32(DP.Value))))
            reply(4) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme3Soglia.Value), Convert.ToInt32(DP.Value))))
            reply(5) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme3isteresi.Value), Convert.ToInt32(DP.Value))))
            reply(6) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme4Soglia.Value), Convert.ToInt32(DP.Value))))
            reply(7) = ConvertiIntegerToUnsigned(CInt(remDP(Convert.ToDouble(numAllarme4isteresi.Value), Convert.ToInt32(DP.Value))))
            bDati = mRtu.Write_Multiple_Register(13, 8, reply)
            pBar1.Value = 50
            If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False

            ' Registers 21 to 24 are written one at a time, end of scale before start; the scale
            ' uses the new values, and the display limits Hi_D and Lo_D go unscaled.
            ReDim reply(0)
            reply(0) = ConvertiIntegerToUnsigned(CInt(remDP(newHI_T_S311A, Convert.ToInt32(DP.Value))))
            bDati = mRtu.Write_Multiple_Register(21, 1, reply)
            If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False
            reply(0) = ConvertiIntegerToUnsigned(CInt(remDP(newLO_T_S311A, Convert.ToInt32(DP.Value))))
            bDati = mRtu.Write_Multiple_Register(22, 1, reply)
            If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False
            reply(0) = ConvertiIntegerToUnsigned(Convert.ToInt32(Hi_D.Value))
            bDati = mRtu.Write_Multiple_Register(23, 1, reply)
            If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False
            reply(0) = ConvertiIntegerToUnsigned(Convert.ToInt32(Lo_D.Value))
            bDati = mRtu.Write_Multiple_Register(24, 1, reply)
            If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False
            ' Registers 25 and 26 are written only when cmbMBon is at index 1; otherwise this
            ' request is not sent.
            If cmbMBon.SelectedIndex = 1 Then
                ReDim reply(1)
                ' Address 5 with parity index 2 gives 5*256 + 2 = 1282; register 26 puts the baud
                ' index in the high byte and the delay in the low byte.
                reply(0) = CInt(numMBaddr.Value * 256 + cmbMBparity.SelectedIndex)
                reply(1) = CInt(cmbMBbaud.SelectedIndex * 256 + numMBdelay.Value)
                bDati = mRtu.Write_Multiple_Register(25, 2, reply)
                If bDati.Length = 0 Then sendModbusError(Nothing, sh) : Return False
            End If

            ' Blocks the calling thread for one second before the last write.
            System.Threading.Thread.Sleep(1000)

            ReDim reply(0)
            ' Fixed value written to register 57; its reply is not examined, so only an exception
            ' from this write can lead to False.
            reply(0) = &HC1A0
            mRtu.Write_Multiple_Register(57, 1, reply)
            pBar1.Value = 100

            mCom.Serial_Close()
            If sh Then visualizzaMsg(My.Resources.SendOk)

            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shared failure path: ex is Nothing when a write returned no data and holds the exception
    ''' otherwise. The port is closed either way, and the message appears only when sh is True.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        If sh Then visualizzaMsgErrore(My.Resources.SendErr, ex)
    End Sub

    ''' <summary>
    ''' Both load buttons stay disabled and pBar2 stays visible during the synchronous read; they
    ''' are restored whatever the result, and only a successful read moves to page 17.
    ''' </summary>
    Private Sub btnLoadS311A_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadS311A.Click
        btnLoadFile.Enabled = False
        btnLoadS311A.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True

        If receiveModbus() Then
            stato = 17
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

        btnLoadFile.Enabled = True
        btnLoadS311A.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

    ''' <summary>
    ''' Reads registers 2 to 26 in one request and undoes each field that sendModbus writes, in the
    ''' order of loadCfgDefFromFile: the input type, the alarm pages and the output page are set up
    ''' before the values that depend on their ranges. Unlike sendModbus it always shows its
    ''' messages. The menu password reads back only as on (5477) or off.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        'procedura di lettura della configurazione via MODBUS
        Dim imp As Parity
        Dim reply() As Integer
        Dim sBaud As String
        Dim nDP As Integer

        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            sBaud = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
            sBaud = sBaud.Substring(0, sBaud.IndexOf(" "))
            If cmbModbusParity.SelectedIndex = 0 Then
                imp = Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 1 Then
                imp = Parity.Even
            Else
                imp = Parity.Odd
            End If
            mCom.Serial_Open(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(sBaud), imp, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = Convert.ToInt32(numModbusAddr.Value)
            mRtu.Timeout = 1000

            ' reply(i) holds register 2 + i.
            reply = mRtu.Read_Holding_Registers(2, 25)
            ' Progress jumps to 50 once the single read request returns.
            pBar2.Value = 50
            ' An empty reply goes to rcvModbusError with no exception, before any control has been
            ' changed.
            If reply.Length = 0 Then rcvModbusError(Nothing) : Return False

            ' Registro 2: tipo di ingresso + 1 (alto) e unita' di temperatura (basso)
            Inpt_type.SelectedIndex = (reply(0) \ 256) - 1
            ' Example: register 2 = 513 selects input index 1 (513 \ 256 - 1) here and unit 1
            ' further down.
            setLimits()
            ' Registro 5: punto decimale (alto) e filtro (basso, 0 = filtro spento)
            nDP = reply(3) \ 256
            ' DP is set before any scaled value, so every addDP below uses the same nDP.
            DP.Value = nDP
            oldDP = nDP
            If DP.Value = 0 Then
                cmbTempRis.SelectedIndex = 0
            Else
                cmbTempRis.SelectedIndex = 1
            End If
            cmbTempUnit.SelectedIndex = reply(0) Mod 256
            ' Registri 6-9: allarmi, alto = on * (azione + 1), basso = rele'; 13-20 soglia e isteresi
            decodeOnIndice(reply(4) \ 256, cmbAllarmeOn1, cmbAllarme1Action)
            ' The low byte of register 6 selects the relay.
            cmbAllarme1Rele.SelectedIndex = reply(4) Mod 256
            refreshPaginaAllarme1()
            ' Register 13 = 65411 with nDP 1 reads as -125, then -12.5.
            numAllarme1Soglia.Value = addDP(ConvertiUnsignedToInteger(reply(11)), nDP)
            numAllarme1isteresi.Value = addDP(ConvertiUnsignedToInteger(reply(12)), nDP)
            decodeOnIndice(reply(5) \ 256, cmbAllarme2on, cmbAllarme2action)
            cmbAllarme2rele.SelectedIndex = reply(5) Mod 256
            refreshPaginaAllarme2()
            numAllarme2Soglia.Value = addDP(ConvertiUnsignedToInteger(reply(13)), nDP)
            numAllarme2isteresi.Value = addDP(ConvertiUnsignedToInteger(reply(14)), nDP)
            decodeOnIndice(reply(6) \ 256, cmbAllarme3on, cmbAllarme3Action)
            cmbAllarme3Rele.SelectedIndex = reply(6) Mod 256
            refreshPaginaAllarme3()
            numAllarme3Soglia.Value = addDP(ConvertiUnsignedToInteger(reply(15)), nDP)
            numAllarme3isteresi.Value = addDP(ConvertiUnsignedToInteger(reply(16)), nDP)
            decodeOnIndice(reply(7) \ 256, cmbAllarme4on, cmbAllarme4Action)
            cmbAllarme4Rele.SelectedIndex = reply(7) Mod 256
            refreshPaginaAllarme4()
            numAllarme4Soglia.Value = addDP(ConvertiUnsignedToInteger(reply(17)), nDP)
            numAllarme4isteresi.Value = addDP(ConvertiUnsignedToInteger(reply(18)), nDP)
            ' Registri 25-26: indirizzo (alto) e parita' (basso); baud (alto) e ritardo (basso)
            cmbMBbaud.SelectedIndex = reply(24) \ 256
            ' Register 25 splits into parity (low byte) and address (high byte); cmbMBon itself is
            ' not set from the device.
            cmbMBparity.SelectedIndex = reply(23) Mod 256
            numMBaddr.Value = reply(23) \ 256
            numMBdelay.Value = reply(24) Mod 256
            ' Registro 11: uscita on * (tipo + 1) (alto) e guasto sonda (basso)
            decodeOnIndice(reply(9) \ 256, cmbUscitaOn, cmbUscitaTipo)
            refreshPaginaUscita()
            ' Registri 21-22: fine e inizio scala della ritrasmissione
            LO_T_S311A = addDP(ConvertiUnsignedToInteger(reply(20)), nDP)
            HI_T_S311A = addDP(ConvertiUnsignedToInteger(reply(19)), nDP)
            ' The scale values are read in the same decimal scaling as the alarms, and the new
            ' copies are reset so an unchanged page sends them back as read.
            numInizioScalaRitrasmissione.Value = CDec(LO_T_S311A)
            numFineScalaRitrasmissione.Value = CDec(HI_T_S311A)
            newLO_T_S311A = LO_T_S311A
            newHI_T_S311A = HI_T_S311A
            ' Registro 12: contrasto (alto); registro 10: password del menu
            Filter_level.Value = reply(10) \ 256
            ' Any value other than 5477 reads as index 1.
            If reply(8) = 5477 Then
                cmbPasswordOn.SelectedIndex = 0
            Else
                cmbPasswordOn.SelectedIndex = 1
            End If
            cmbTempGuasto.SelectedIndex = reply(9) Mod 256
            ' A zero low byte in register 5 selects filter off and leaves the filter track bar as
            ' it was; any other value turns the filter on and sets the amount.
            If reply(3) Mod 256 = 0 Then
                cmbFiltro.SelectedIndex = 0
            Else
                cmbFiltro.SelectedIndex = 1
                filter.Value = reply(3) Mod 256
            End If
            ' Registri 3-4 in centesimi; 23-24 limiti del display
            Lo_E.Value = CDec(reply(2) / 100)
            Hi_E.Value = CDec(reply(1) / 100)
            ' Display limits are signed and not scaled by DP: 65526 reads as -10.
            Lo_D.Value = ConvertiUnsignedToInteger(reply(22))
            Hi_D.Value = ConvertiUnsignedToInteger(reply(21))
            pBar2.Value = 100

            ' Progress reaches 100 and the port is closed only after every control has been set.
            mCom.Serial_Close()
            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A high byte written as "on * (index + 1)" back to its two combos: 0 gives off and the first
    ''' index.
    ''' </summary>
    Private Sub decodeOnIndice(ByVal alto As Integer, ByVal cOn As ComboBox, ByVal cIndice As ComboBox)
        If alto = 0 Then
            cOn.SelectedIndex = 0
            cIndice.SelectedIndex = 0
        Else
            cOn.SelectedIndex = 1
            ' alto 3 gives on with index 2.
            cIndice.SelectedIndex = alto - 1
        End If
    End Sub

    ''' <summary>
    ''' ex is Nothing when the reply was empty; the port is closed before the message is shown.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)
        If mCom.Serial_isOpen Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

    ''' <summary>
    ''' Builds a Single from two registers, with reply(ind) as the high word and reply(ind + 1) as
    ''' the low word, in the byte order BitConverter uses on a little-endian machine; CByte throws
    ''' if a register holds more than 65535.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
        Dim b(3) As Byte
        Dim f As Single
        b(1) = CByte(reply(ind + 1) \ 256)
        b(0) = CByte(reply(ind + 1) Mod 256)
        b(3) = CByte(reply(ind) \ 256)
        b(2) = CByte(reply(ind) Mod 256)
        f = BitConverter.ToSingle(b, 0)
        getFloat = f
    End Function

    ''' <summary>
    ''' Joins reply(ind) as the high word and reply(ind + 1) as the low word into a signed 32-bit
    ''' value, where bit 15 of the high word marks a negative result: 65535, 65535 gives 4294967295
    ''' - 4294967296 = -1, and 1, 0 gives 65536.
    ''' </summary>
    Private Function getLong(ByRef reply() As Integer, ind As Integer) As Long
        Dim retVal As Long
        If (reply(ind) And 32768) <> 0 Then
            retVal = reply(ind) * 65536L + reply(ind + 1) - 4294967296L
        Else
            retVal = reply(ind) * 65536L + reply(ind + 1)
        End If
        getLong = retVal
    End Function

    ''' <summary>
    ''' Inverse of getLong: a negative v is first shifted up by 2^32, so -1 becomes 4294967295 and
    ''' splits into 65535, 65535; after that, both branches split the value the same way.
    ''' </summary>
    Private Sub setLong(ByRef reply() As Integer, ind As Integer, v As Long)
        If v < 0 Then
            v = 4294967296L + v
            reply(ind) = CInt(v \ 65536L)
            reply(ind + 1) = CInt(v Mod 65536L)
        Else
            reply(ind) = CInt(v \ 65536L)
            reply(ind + 1) = CInt(v Mod 65536L)
        End If
    End Sub

    ''' <summary>
    ''' Reads a 16-bit register as two's complement: 32767 stays 32767, 32768 becomes -32768, and
    ''' 65535 becomes -1.
    ''' </summary>
    Private Function ConvertiUnsignedToInteger(val As Integer) As Integer
        Dim retVal As Integer
        If val > 32767 Then
            retVal = val - 65536
        Else
            retVal = val
        End If
        Return retVal
    End Function

End Class
