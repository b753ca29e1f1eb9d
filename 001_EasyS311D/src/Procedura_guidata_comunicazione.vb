' Moves a meter configuration between the wizard's controls and two other places: a defaults INI
' file chosen by model and digit count, and a Modbus RTU module on a serial port. sendModbus packs
' the controls into holding registers and receiveModbus unpacks the same layout, so a change to
' one side needs the same change in the other. The module is found first, by a manual, offline or
' Timer3-driven automatic search. That search's probe, checkConnected, records model, ncifre and
' fw and leaves the port, baud, parity and address on the connection page. Every exchange opens
' mCom with those settings and closes it again, and each step change sets stato before calling
' nuovaTab.
Imports Controlli
Imports System.Threading
Imports System.IO.Ports
Imports System.Math

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serial port wrapper shared by every operation here; each operation opens it with its own
    ''' settings and closes it again, whether it succeeds or fails.
    ''' </summary>
    Private mCom As clsSeriale
    ''' <summary>
    ''' Modbus RTU client bound to mCom through Modbus_setSerial; its retries, timeout and slave
    ''' address are set again before each use, so the one-attempt settings of a probe do not carry
    ''' over into a send or read.
    ''' </summary>
    Private mRtu As clsModbus

    ''' <summary>
    ''' Key under which loadCfgDefFromFile reads DP_HI_E from the defaults file.
    ''' </summary>
    Private keyMisHiE_DP As String

    ''' <summary>
    ''' Starts the read of the configuration from the module; setOffline and btnLoadS311A_Click
    ''' enable and disable it.
    ''' </summary>
    Friend WithEvents btnLoadS311A As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button

    'ricerca automatica: porte, porta corrente e posizione nella lista ra_values
    Dim ricautComs() As String
    ''' <summary>
    ''' Index into ricautComs of the port being probed by the automatic search.
    ''' </summary>
    Dim ricautIndCom As Integer
    Dim ra_values() As String
    ''' <summary>
    ''' Entry of ra_values being tried; it goes back to 0 when the search moves on to the next port.
    ''' </summary>
    Dim ra_index As Integer
    ''' <summary>
    ''' Address probed on the next tick, counting up to ra_addr_max, the upper bound of the current
    ''' entry.
    ''' </summary>
    Dim ra_addr As Integer
    Dim ra_addr_max As Integer
    ''' <summary>
    ''' Number of probes in the whole search (ports times the addresses of all entries), the
    ''' denominator of the progress bar.
    ''' </summary>
    Dim ra_total As Integer
    ''' <summary>
    ''' 1-based count of the probe being made, the numerator of the progress bar.
    ''' </summary>
    Dim ra_tent As Integer
    ''' <summary>
    ''' False means the address bounds must be parsed from the current entry on the next tick.
    ''' </summary>
    Dim ra_newAddr As Boolean

    ''' <summary>
    ''' Fills the wizard controls from the defaults INI file that matches the detected model and
    ''' digit count, so a new configuration starts from those values.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            Dim tmpStr As String = ""
            Dim fname As String

            'carico nomefile
            If (model = 1) Then
                fname = defaultINI11
            Else
                ' Model 1 always uses defaultINI11; otherwise 4 and 6 digits have their own files,
                ' and any other digit count falls through to defaultINI8.
                If (ncifre = 4) Then
                    fname = defaultINI4
                ElseIf (ncifre = 6) Then
                    fname = defaultINI6
                Else
                    fname = defaultINI8
                End If
            End If

            'verifico valore model
            tmpStr = INI_LEGGI(fname, sezMain, keyModel, "")
            ' A file made for another model or digit count is refused before any control changes.
            ' The default is empty, so a missing key makes CInt throw and the Catch reports
            ' ErrLoadFileDef instead of ErrLoadFileNotValid.
            If (CInt(tmpStr) <> model) Then
                visualizzaMsgErrore(My.Resources.ErrLoadFileNotValid, Nothing)
                Exit Sub
            End If
            'verifico valore ncifre
            tmpStr = INI_LEGGI(fname, sezMain, keyNcifre, "")
            If (CInt(tmpStr) <> ncifre) Then
                visualizzaMsgErrore(My.Resources.ErrLoadFileNotValid, Nothing)
                Exit Sub
            End If
            'carico values

            decodeCmb(Inpt_type, INI_LEGGI(fname, sezMain, keyMisInput, "ND,0"))
            ' setLimits runs after the input type is set and before the values that must fit its
            ' limits.
            setLimits()
            numInputMedia.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisInputMedia, "1"))
            DP.Value = CDec(INI_LEGGI(fname, sezMain, keyMisDP, "0"))
            oldDP = CInt(DP.Value)
            DP_HI_E.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisHiE_DP, "0"))
            numTotDivisore.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyTotDiv, "1"))
            numInputMedia.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisInputMedia, "1"))
            decodeCmb(cmbTotIncDec, INI_LEGGI(fname, sezMain, keyTotMode, "ND,0"))
            decodeCmb(cmbAllarmeOn1, INI_LEGGI(fname, sezMain, keyAlarm1On, "ND,0"))
            decodeCmb(cmbAllarme1Action, INI_LEGGI(fname, sezMain, keyAlarm1Mode, "ND,0"))
            decodeCmb(cmbAllarme1Rele, INI_LEGGI(fname, sezMain, keyAlarm1Rele, "ND,0"))
            ' setStato10, setStato11 and setStato12 each run after their combos and before the
            ' numbers that follow them, the same order receiveModbus uses.
            setStato10()
            numAllarme1Soglia.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyAlarm1Th, "0"))
            numAllarme1isteresi.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyAlarm1Hy, "0"))
            decodeCmb(cmbAllarme2on, INI_LEGGI(fname, sezMain, keyAlarm2On, "ND,0"))
            decodeCmb(cmbAllarme2action, INI_LEGGI(fname, sezMain, keyAlarm2Mode, "ND,0"))
            decodeCmb(cmbAllarme2rele, INI_LEGGI(fname, sezMain, keyAlarm2Rele, "ND,0"))
            setStato11()
            numAllarme2Soglia.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyAlarm2Th, "0"))
            numAllarme2isteresi.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyAlarm2Hy, "0"))
            decodeCmb(cmbVisAcc, INI_LEGGI(fname, sezMain, keyDisplayTot, "ND,0"))
            decodeCmb(cmbMBon, INI_LEGGI(fname, sezMain, keyMBon, "ND,0"))
            decodeCmb(cmbMBbaud, INI_LEGGI(fname, sezMain, keyMBbaud, "ND,0"))
            decodeCmb(cmbMBparity, INI_LEGGI(fname, sezMain, keyMBparity, "ND,0"))
            numMBaddr.Value = CDec(INI_LEGGI(fname, sezMain, keyMBaddr, "1"))
            numMBdelay.Value = CDec(INI_LEGGI(fname, sezMain, keyMBdelay, "0"))
            decodeCmb(cmbUscitaOn, INI_LEGGI(fname, sezMain, keyOutputOn, "ND,0"))
            decodeCmb(cmbUscitaTipo, INI_LEGGI(fname, sezMain, keyOutputType, "ND,0"))
            setStato12()
            numUscitaMin.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyOutputLow, "0"))
            numUscitaMax.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyOutputHigh, "0"))
            ' The field copies are kept as well as the controls; sendModbus writes newHI_T_S311A
            ' and newLO_T_S311A, so both start equal to the loaded values.
            LO_T_S311A = fromValueStr(INI_LEGGI(fname, sezMain, keyOutputLo_T, "0"))
            HI_T_S311A = fromValueStr(INI_LEGGI(fname, sezMain, keyOutputHi_T, "1000"))
            numLO_T.Value = CDec(LO_T_S311A)
            numHI_T.Value = CDec(HI_T_S311A)
            newLO_T_S311A = LO_T_S311A
            newHI_T_S311A = HI_T_S311A
            DP_T.Value = CDec(INI_LEGGI(fname, sezMain, keyTotDP, "0"))
            decodeCmb(cmbResetTot, INI_LEGGI(fname, sezMain, keyTotReset, "ND,0"))
            numTotDivisore.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyTotDiv, "0"))
            decodeCmb(cmbFunz, INI_LEGGI(fname, sezMain, keyOperatingMode, "ND,0"))
            Filter_level.Value = CInt(fromValueStr(INI_LEGGI(fname, sezMain, keyContrast, "10")))
            decodeCmb(cmbPasswordOn, INI_LEGGI(fname, sezMain, keyMenuPassword, "ND,0"))
            decodeCmb(cmbFiltro, INI_LEGGI(fname, sezMain, keyFilterOn, "ND,0"))
            filter.Value = CInt(fromValueStr(INI_LEGGI(fname, sezMain, keyFilterValue, "10")))
            ' Lo_E is not read from the file and is always reset to 0.
            Lo_E.Value = 0
            Hi_E.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisHiE, "0"))
            Lo_D.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisLoD, "0"))
            Hi_D.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisHiD, "0"))

        Catch ex As Exception
            ' A parse failure stops the load partway, so controls set before the failing key keep
            ' their new values.
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try

    End Sub

    Private Sub btnNuovaCfg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNuovaCfg.Click
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' The defaults are loaded before page 0 is shown.
        loadCfgDefFromFile()
        stato = 0
        nuovaTab()
    End Sub

    Private Sub btnTornaMenuCfg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTornaMenuCfg.Click
        stato = 15
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnModCfg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnModCfg.Click
        stato = 16
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub


    Private Sub btnTestCfg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestCfg.Click
        stato = 21
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        Timer4.Start()

    End Sub

    ''' <summary>
    ''' Writes the whole configuration to the module in blocks of holding registers, moving pBar1 as
    ''' each block is accepted. It returns False at the first block with an empty reply. With sh
    ''' False neither the success nor the error message is shown. The connection page must already
    ''' hold a valid port, baud, parity and address.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            If (mCom.Serial_isOpen()) Then
                mCom.Serial_Close()
            End If
            Dim strTmp As String = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
            ' The baud item text is cut at its first space and the part before it parsed as an
            ' integer, so every item must start with the number followed by a space.
            strTmp = strTmp.Substring(0, strTmp.IndexOf(" "))
            Dim par As Parity
            If (cmbModbusParity.SelectedIndex = 0) Then
                par = Parity.None
            ElseIf (cmbModbusParity.SelectedIndex = 1) Then
                par = Parity.Even
            Else
                par = Parity.Odd
            End If
            ' Any earlier connection was closed above, so this always opens a fresh one: 8 data
            ' bits, one stop bit, no handshake, 300 ms.
            mCom.Serial_Open(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(strTmp), par, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = CInt(numModbusAddr.Value)
            mRtu.Timeout = 300
            Dim reply() As Integer
            Dim bReply() As Byte
            ReDim reply(-1)
            ReDim bReply(-1)

            ReDim reply(4)
            ' Registers 2-6 hold the input type and averaging in register 2, then Hi_D and Lo_D as
            ' 32-bit pairs. E.g. input index 1 with averaging 4 gives 2 x 256 + 4 = 516.
            reply(0) = CInt((Inpt_type.SelectedIndex + 1) * 256 + numInputMedia.Value)
            setLong(reply, 1, CLng(Hi_D.Value))
            setLong(reply, 3, CLng(Lo_D.Value))
            bReply = mRtu.Write_Multiple_Register(2, 5, reply)
            pBar1.Value = 20
            ' An empty reply marks a failed write; the port is closed and the send stops here, and
            ' the blocks before it stay written.
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            ReDim reply(2)
            ' Register 7 packs three decimal-point counts: DP in the high byte, DP_HI_E in bits
            ' 4-7 and DP_T in bits 0-3. E.g. 2, 1 and 3 give 512 + 16 + 3 = 531.
            reply(0) = CInt(DP.Value * 256 + DP_HI_E.Value * 16 + DP_T.Value)
            setLong(reply, 1, CLng(Hi_E.Value))
            bReply = mRtu.Write_Multiple_Register(7, 3, reply)
            pBar1.Value = 40
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim reply(3)
            ' Registers 10-13 hold the alarm 1 threshold and hysteresis as 32-bit pairs after
            ' remDP. Action index 4 converts the threshold with DP_T and any other action with DP.
            ' The hysteresis always uses DP, and receiveModbus mirrors this choice.
            If (cmbAllarme1Action.SelectedIndex = 4) Then 'ALL1 tot sum
                setLong(reply, 0, CLng(remDP(CDbl(numAllarme1Soglia.Value), CInt(DP_T.Value))))
            Else
                setLong(reply, 0, CLng(remDP(CDbl(numAllarme1Soglia.Value), CInt(DP.Value))))
            End If
            setLong(reply, 2, CLng(remDP(CDbl(numAllarme1isteresi.Value), CInt(DP.Value))))
            bReply = mRtu.Write_Multiple_Register(10, 4, reply)
            pBar1.Value = 50
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim reply(3)
            ' Registers 14-17 use the same layout and the same DP_T or DP choice for alarm 2.
            If (cmbAllarme2action.SelectedIndex = 4) Then 'ALL2 tot sum
                setLong(reply, 0, CLng(remDP(CDbl(numAllarme2Soglia.Value), CInt(DP_T.Value))))
            Else
                setLong(reply, 0, CLng(remDP(CDbl(numAllarme2Soglia.Value), CInt(DP.Value))))
            End If

            setLong(reply, 2, CLng(remDP(CDbl(numAllarme2isteresi.Value), CInt(DP.Value))))
            bReply = mRtu.Write_Multiple_Register(14, 4, reply)
            pBar1.Value = 60
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim reply(4)
            ' Register 18 holds, per alarm, the on index x (action index + 1), with alarm 1 in the
            ' high byte and alarm 2 in the low byte. E.g. alarm 1 on with action 2 and alarm 2 off
            ' gives 1 x 3 x 256 = 768. Registers 19-22 then take the new HI_T and LO_T values.
            reply(0) = cmbAllarmeOn1.SelectedIndex * (cmbAllarme1Action.SelectedIndex + 1) * 256 + cmbAllarme2on.SelectedIndex * (cmbAllarme2action.SelectedIndex + 1)
            setLong(reply, 1, CLng(remDP(newHI_T_S311A, CInt(DP.Value))))
            setLong(reply, 3, CLng(remDP(newLO_T_S311A, CInt(DP.Value))))
            bReply = mRtu.Write_Multiple_Register(18, 5, reply)
            pBar1.Value = 70
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim reply(1)
            reply(0) = Filter_level.Value
            If (cmbPasswordOn.SelectedIndex = 0) Then
                ' Register 24 gets 5477 for password index 0 and 0 otherwise; receiveModbus treats
                ' only 5477 as index 0.
                reply(1) = 5477
            Else
                reply(1) = 0
            End If
            bReply = mRtu.Write_Multiple_Register(23, 2, reply)
            pBar1.Value = 80
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim reply(2)
            ' Register 26 holds the relays. Register 27 holds the filter value in the low byte (0
            ' when the filter is off), plus output on x (type + 1) x 256, plus 3840 = 15 x 256
            ' when counting down. E.g. filter 10 on, output on with type 1 and counting down give
            ' 10 + 512 + 3840 = 4362. Register 28 holds the divisor.
            reply(0) = cmbAllarme1Rele.SelectedIndex * 256 + cmbAllarme2rele.SelectedIndex
            'cmbFiltro, filter, cmbUscitaOn, cmbUscitaTipo, cmbTotIncDec
            reply(1) = cmbFiltro.SelectedIndex * filter.Value + cmbUscitaOn.SelectedIndex * ((cmbUscitaTipo.SelectedIndex + 1) * 256) + cmbTotIncDec.SelectedIndex * 3840 'filtro
            reply(2) = CInt(numTotDivisore.Value)
            bReply = mRtu.Write_Multiple_Register(26, 3, reply)
            pBar1.Value = 90
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' Registers 29-30 (address and parity, baud and delay) are written only when cmbMBon
            ' index 1 is chosen.
            If (cmbMBon.SelectedIndex = 1) Then
                ReDim reply(1)

                reply(0) = CInt(numMBaddr.Value * 256 + cmbMBparity.SelectedIndex)
                reply(1) = CInt(cmbMBbaud.SelectedIndex * 256 + numMBdelay.Value)
                bReply = mRtu.Write_Multiple_Register(29, 2, reply)
                If (bReply.Length = 0) Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

            End If

            ' Register 49 gets 171 before the register 39 update and 49568 one second after it.
            ReDim reply(0) 'writing calibration release OK
            reply(0) = 171
            bReply = mRtu.Write_Multiple_Register(49, 1, reply)
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'reset display old value
            reply = mRtu.Read_Holding_Registers(39, 1)
            ' Register 39 is updated by read-modify-write: bits 0-11 are kept from the module and
            ' bits 12-15 are replaced. E.g. a read of 6844 keeps 2748; show total 1, reset 0 and
            ' function 2 then give 2748 + 32768 + 8192 = 43708. An empty read throws at reply(0)
            ' and ends in the Catch.
            reply(0) = reply(0) And 4095

            reply(0) = reply(0) + cmbVisAcc.SelectedIndex * 32768 + cmbResetTot.SelectedIndex * 16384 + cmbFunz.SelectedIndex * 4096
            bReply = mRtu.Write_Multiple_Register(39, 1, reply)
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            ' The reply of the last register 49 write is not checked, so only the earlier writes
            ' decide the result.
            Thread.Sleep(1000)
            ReDim reply(0) 'writing calibration release OK
            reply(0) = 49568
            mRtu.Write_Multiple_Register(49, 1, reply)

            pBar1.Value = 100
            mCom.Serial_Close()
            If (sh) Then
                visualizzaMsg(My.Resources.SendOk)
            End If
            Return True


        Catch ex As Exception
            ' Any exception, including a combo with no selection, closes the port and shows
            ' SendErr when sh is True.
            sendModbusError(ex, sh)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Failure path shared by sendModbus and inviaComando. It closes the port if it is open and
    ''' shows SendErr only when sh is True. ex is Nothing when the failure was an empty reply.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        If (sh) Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

    ''' <summary>
    ''' Opens the port with the connection page's settings, as sendModbus does.
    ''' </summary>
    Private Sub apriSeriale()
        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        Dim strTmp As String = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
        strTmp = strTmp.Substring(0, strTmp.IndexOf(" "))
        Dim par As Parity
        If (cmbModbusParity.SelectedIndex = 0) Then
            par = Parity.None
        ElseIf (cmbModbusParity.SelectedIndex = 1) Then
            par = Parity.Even
        Else
            par = Parity.Odd
        End If
        mCom.Serial_Open(CStr(cmbModbusCom.Items(cmbModbusCom.SelectedIndex)), CInt(strTmp), par, 8, StopBits.One, 300, Handshake.None)
        mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = CInt(numModbusAddr.Value)
        mRtu.Timeout = 300
    End Sub

    ''' <summary>
    ''' Reads registers 2-30 and 39 and undoes, field by field, what sendModbus packs into them. The
    ''' ranges (setLimits, setStato10/11/12) are set before the values that depend on them, in the
    ''' order of loadCfgDefFromFile. A zero "on x (choice + 1)" byte gives off and choice 0.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            apriSeriale()
            ' reply(i) holds register 2 + i
            Dim reply() As Integer = mRtu.Read_Holding_Registers(2, 29)
            pBar2.Value = 40
            ' An empty array is treated as a failed read; either read failing closes the port and
            ' shows ReadErr.
            If (reply.Length = 0) Then
                receiveModbusError(Nothing)
                Return False
            End If
            ' Register 39 is read on its own because the block above ends at register 30.
            Dim reg39() As Integer = mRtu.Read_Holding_Registers(39, 1)
            pBar2.Value = 80
            If (reg39.Length = 0) Then
                receiveModbusError(Nothing)
                Return False
            End If
            ' The port is closed before any control is set, so an exception while decoding only
            ' shows ReadErr.
            mCom.Serial_Close()

            ' This undoes register 2 as sendModbus packs it: 516 gives input index 516 \ 256 - 1 =
            ' 1 and averaging 516 Mod 256 = 4.
            Inpt_type.SelectedIndex = reply(0) \ 256 - 1
            setLimits()
            numInputMedia.Value = reply(0) Mod 256
            ' This undoes register 7: 531 gives DP 531 \ 256 = 2, DP_HI_E (531 Mod 256) \ 16 = 19
            ' \ 16 = 1 and DP_T 531 Mod 16 = 3.
            DP.Value = reply(5) \ 256
            oldDP = CInt(DP.Value)
            DP_HI_E.Value = (reply(5) Mod 256) \ 16
            DP_T.Value = reply(5) Mod 16
            numTotDivisore.Value = reply(26)

            ' register 27: filter in the low byte; output on x (type + 1) in the high byte, plus 15
            ' when the totalizer counts down
            Dim uscita As Integer = reply(25) \ 256
            ' With 4362 in register 27, 4362 \ 256 = 17 is at least 15, so counting down is
            ' chosen. uscita becomes 2, which later gives output on with type index 1.
            If (uscita >= 15) Then
                cmbTotIncDec.SelectedIndex = 1
                uscita = uscita - 15
            Else
                cmbTotIncDec.SelectedIndex = 0
            End If

            ' register 18: alarm 1 in the high byte, alarm 2 in the low byte; register 26: relays
            Dim allarme As Integer = reply(16) \ 256
            ' 768 in register 18 gives a high byte of 3, so alarm 1 is on with action 3 - 1 = 2.
            ' Any nonzero byte reads back as on.
            cmbAllarmeOn1.SelectedIndex = If(allarme = 0, 0, 1)
            cmbAllarme1Action.SelectedIndex = If(allarme = 0, 0, allarme - 1)
            cmbAllarme1Rele.SelectedIndex = reply(24) \ 256
            setStato10()
            ' The action must be set before this test; the threshold is converted with DP_T for
            ' action index 4 and with DP otherwise, matching sendModbus.
            If (cmbAllarme1Action.SelectedIndex = 4) Then
                numAllarme1Soglia.Value = addDP(getLong(reply, 8), CInt(DP_T.Value))
            Else
                numAllarme1Soglia.Value = addDP(getLong(reply, 8), CInt(DP.Value))
            End If
            numAllarme1isteresi.Value = addDP(getLong(reply, 10), CInt(DP.Value))

            allarme = reply(16) Mod 256
            cmbAllarme2on.SelectedIndex = If(allarme = 0, 0, 1)
            cmbAllarme2action.SelectedIndex = If(allarme = 0, 0, allarme - 1)
            cmbAllarme2rele.SelectedIndex = reply(24) Mod 256
            setStato11()
            If (cmbAllarme2action.SelectedIndex = 4) Then
                numAllarme2Soglia.Value = addDP(getLong(reply, 12), CInt(DP_T.Value))
            Else
                numAllarme2Soglia.Value = addDP(getLong(reply, 12), CInt(DP.Value))
            End If
            numAllarme2isteresi.Value = addDP(getLong(reply, 14), CInt(DP.Value))

            ' register 39: bit 15 show totalizer, bit 14 reset from keypad, bits 12-13 function
            cmbVisAcc.SelectedIndex = (reg39(0) \ 32768) Mod 2
            ' registers 29-30: address and parity, baud and delay
            cmbMBbaud.SelectedIndex = reply(28) \ 256
            cmbMBparity.SelectedIndex = reply(27) Mod 256
            numMBaddr.Value = reply(27) \ 256
            numMBdelay.Value = reply(28) Mod 256

            cmbUscitaOn.SelectedIndex = If(uscita = 0, 0, 1)
            cmbUscitaTipo.SelectedIndex = If(uscita = 0, 0, uscita - 1)
            setStato12()
            ' Registers 19-22 hold HI_T and then LO_T. Both the current and the new copies are
            ' set, so a send right after the read writes back the same values.
            HI_T_S311A = addDP(getLong(reply, 17), CInt(DP.Value))
            LO_T_S311A = addDP(getLong(reply, 19), CInt(DP.Value))
            numLO_T.Value = CDec(LO_T_S311A)
            numHI_T.Value = CDec(HI_T_S311A)
            newLO_T_S311A = LO_T_S311A
            newHI_T_S311A = HI_T_S311A

            ' Bits 14 and 12-13 of register 39 undo what sendModbus adds there; bits 0-11 are
            ' ignored.
            cmbResetTot.SelectedIndex = (reg39(0) \ 16384) Mod 2
            cmbFunz.SelectedIndex = (reg39(0) \ 4096) Mod 4
            Filter_level.Value = reply(21)
            cmbPasswordOn.SelectedIndex = If(reply(22) = 5477, 0, 1)
            ' A zero low byte in register 27 reads as filter off and also sets filter.Value to 0,
            ' since sendModbus writes 0 there when the filter is off.
            cmbFiltro.SelectedIndex = If(reply(25) Mod 256 = 0, 0, 1)
            filter.Value = reply(25) Mod 256
            Lo_E.Value = 0
            ' These are 32-bit pairs: Hi_E comes from registers 8-9, Lo_D from 5-6 and Hi_D from
            ' 3-4. Lo_E is not read and is set to 0, as in loadCfgDefFromFile.
            Hi_E.Value = getLong(reply, 6)
            Lo_D.Value = getLong(reply, 3)
            Hi_D.Value = getLong(reply, 1)

            pBar2.Value = 100
            Return True
        Catch ex As Exception
            receiveModbusError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The error message is always shown; ex is Nothing when the failure was an empty reply.
    ''' </summary>
    Private Sub receiveModbusError(ByVal ex As Exception)
        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

    ''' <summary>
    ''' Meter commands of the test page: one value written to register 40.
    ''' </summary>
    Private Sub inviaComando(ByVal comando As Integer)
        Try
            apriSeriale()
            Dim reply() As Integer = {comando}
            ' The port stays open only until the reply: success closes it here, and failure closes
            ' it through sendModbusError, which also shows SendErr.
            If (mRtu.Write_Multiple_Register(40, 1, reply).Length = 0) Then
                sendModbusError(Nothing, True)
            Else
                mCom.Serial_Close()
            End If
        Catch ex As Exception
            sendModbusError(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each test button sends its own command code to register 40 through inviaComando.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click
        inviaComando(1)
    End Sub

    Private Sub btnResetTot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetTot.Click
        inviaComando(2)
    End Sub

    Private Sub btnSetTot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetTot.Click
        inviaComando(3)
    End Sub

    Private Sub ButtonRearmTotALARMS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRearmTotALARMS.Click
        inviaComando(4)
    End Sub

    'ritorna true se il modulo risulta connesso all'interfaccia scelta
    ''' <summary>
    ''' One short probe (one attempt, 300 ms): registers 0-1. The module answers with its code &H31 in
    ''' the high byte of register 0 and its digits in the low byte (11 = model 1, 4 digits); register
    ''' 1 is the firmware. The port is closed afterwards.
    ''' </summary>
    Private Function checkConnected(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Dim par As Parity
            If (p = 0) Then
                par = Parity.None
            ElseIf (p = 1) Then
                par = Parity.Even
            Else
                par = Parity.Odd
            End If
            mCom.Serial_Open(com, baud, par, 8, StopBits.One, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            ' Each probe makes a single attempt, where sendModbus and apriSeriale allow three.
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = addr
            Dim reply() As Integer = mRtu.Read_Holding_Registers(0, 2)
            ' The port is closed before the reply is examined, so every return path leaves it
            ' closed.
            mCom.Serial_Close()
            If ((reply.Length = 2) AndAlso ((reply(0) \ 256) = &H31)) Then
                ' model, ncifre and fw change only on a hit; loadCfgDefFromFile chooses its INI
                ' file from model and ncifre.
                If ((reply(0) Mod 256) = 11) Then
                    model = 1
                    ncifre = 4
                Else
                    model = 0
                    ncifre = reply(0) Mod 256
                End If
                fw = reply(1)
                Return True
            End If
            Return False
        Catch ex1 As Exception
            ' Any failure to open or read counts as not connected, and no message is shown.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Offline send: looks for the module on every port at 2400 baud, no parity, address 1. On a hit
    ''' the connection page takes those settings, which sendModbus then uses, and it returns True.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        ' Ports get the same sort and reverse as in Timer2_action and the automatic search, so the
        ' indexes into cmbModbusCom follow this order.
        Dim coms() As String = mCom.Get_Serial()
        Array.Sort(coms)
        Array.Reverse(coms)
        If coms.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(coms)
            cmbModbusCom.SelectedIndex = 0
            For i As Integer = 0 To coms.Length - 1
                ' Ports are tried in list order and the first one that answers wins. With no hit,
                ' the list stays filled with index 0 selected.
                If checkConnected(coms(i), 2400, 0, 1) Then
                    cmbModbusCom.SelectedIndex = i
                    cmbModbusBaud.SelectedIndex = 0
                    cmbModbusParity.SelectedIndex = 0
                    numModbusAddr.Value = 1
                    Return True
                End If
            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

    ''' <summary>
    ''' In offline mode the test and read buttons are disabled: there is no module to talk to.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        offline = b
        If b Then
            btnTestCfg.Enabled = False
            btnLoadS311A.Enabled = False
        Else
            btnTestCfg.Enabled = True
            btnLoadS311A.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Refills the port list, sorted and reversed, and restores the previous index (not the name).
    ''' </summary>
    Private Sub Timer2_action()
        ' A failed refresh is ignored until the next tick. If the list shrank so that the old
        ' index is past its end, setting SelectedIndex throws and the error is ignored, leaving no
        ' port selected.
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

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' aggiorna la lista com disponibili
        Timer2_action()
    End Sub

    ''' <summary>
    ''' Manual search shows step 20 with parity index 0 and baud index 6 preset; Timer2 keeps
    ''' refreshing the port list while the user picks.
    ''' </summary>
    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        stato = 20
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 6
        ' Runs once right away so the list is filled before the first Timer2 interval passes.
        Timer2_action()
        Timer2.Start()
    End Sub

    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        stato = 22
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        setOffline(True)
    End Sub

    ''' <summary>
    ''' Starts the automatic search: every port, every ra_values entry ("baud index,parity,first-last
    ''' address"), every address, one probe per Timer3 tick. With no serial ports it goes back to
    ''' step 18.
    ''' </summary>
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click
        ' The search needs the module, so offline mode is cleared first; both navigation buttons
        ' stay disabled while Timer3 runs.
        setOffline(False)
        stato = 19
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

        pBarRicercaAut.Value = 0

        ricautComs = mCom.Get_Serial()
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)
        If ricautComs.Length > 0 Then
            ricautIndCom = 0
            ra_index = 0
            ra_newAddr = False

            'determina i tentativi totali
            Dim sub_tot As Integer = 0
            ' This counts the addresses over all entries: "3,1,1-10" is cut to "1-10" and adds 10
            ' - 1 + 1 = 10.
            For i As Integer = 0 To ra_values.Length - 1
                Dim s As String = ra_values(i)
                s = s.Substring(s.IndexOf(",") + 1)
                s = s.Substring(s.IndexOf(",") + 1)
                sub_tot += CInt(s.Substring(s.IndexOf("-") + 1)) - CInt(s.Substring(0, s.IndexOf("-"))) + 1
            Next
            ' Every entry is tried on every port, so e.g. 2 ports and 10 addresses give 20 probes.
            ra_total = ricautComs.Length * sub_tot
            ra_tent = 1
            Timer3.Start()
        Else
            'non ci sono com
            stato = 18
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' One probe per tick: the timer is stopped while the probe runs and started again only when
        ' the search goes on.
        Timer3.Stop()
        ' ra_tent starts at 1, so with 20 probes the first tick shows 1 x 100 / 20 = 5 and the
        ' last shows 100; the quotient is converted to Integer on assignment.
        pBarRicercaAut.Value = (ra_tent * 100) / ra_total
        ra_tent = ra_tent + 1

        Dim ra As String = ra_values(ra_index)
        Dim baud_index As Integer = CInt(ra.Substring(0, ra.IndexOf(",")))
        ra = ra.Substring(ra.IndexOf(",") + 1)
        ' baud_index picks a cmbModbusBaud item whose text before the first space is the baud rate
        ' passed to checkConnected.
        Dim str_baud As String = CStr(cmbModbusBaud.Items(baud_index))
        str_baud = str_baud.Substring(0, str_baud.IndexOf(" "))
        Dim str_parity As String = ra.Substring(0, ra.IndexOf(","))
        ra = ra.Substring(ra.IndexOf(",") + 1)
        ' The address bounds are read when a new ra_values entry starts.
        If (ra_newAddr = False) Then
            ra_addr = CInt(ra.Substring(0, ra.IndexOf("-")))
            ra_addr_max = CInt(ra.Substring(ra.IndexOf("-") + 1))
            ra_newAddr = True
        End If

        ' On a hit, Timer2 is stopped so the port list is no longer refreshed. The list is rebuilt
        ' from ricautComs so that ricautIndCom selects the port that answered. The connection page
        ' then holds the settings that sendModbus and receiveModbus open with.
        If checkConnected(ricautComs(ricautIndCom), CInt(str_baud), CInt(str_parity), ra_addr) Then
            Timer2.Stop()
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(ricautComs)
            cmbModbusCom.SelectedIndex = ricautIndCom
            cmbModbusBaud.SelectedIndex = baud_index
            cmbModbusParity.SelectedIndex = CInt(str_parity)
            numModbusAddr.Value = ra_addr

            stato = 15
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            nuovaTab()

            visualizzaMsg(My.Resources.ConnessoAS311A + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + str_baud + " Parity : " + cmbModbusParity.SelectedItem)
            showStato()
        Else
            ' On a miss the search moves to the next address. Past the last address it moves to
            ' the next entry, and past the last entry to the next port, starting again from entry
            ' 0. Past the last port the search fails on step 18 and Timer3 stays stopped.
            ra_addr = ra_addr + 1
            If ra_addr > ra_addr_max Then
                ra_index = ra_index + 1
                If (ra_index = ra_values.Length) Then
                    ricautIndCom = ricautIndCom + 1
                    If ricautIndCom = ricautComs.Length Then
                        visualizzaMsg(My.Resources.NonConnessoaS311A)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 18
                        nuovaTab()
                        btnIndietro.Enabled = False
                        btnAvanti.Enabled = False
                        Exit Sub
                    Else
                        ra_index = 0
                    End If
                End If
                ' Clearing ra_newAddr makes the next tick parse the bounds of the new entry.
                ra_newAddr = False
            End If
            Timer3.Start()
        End If
    End Sub

    ''' <summary>
    ''' Ends the automatic search and shows step 18 as not connected.
    ''' </summary>
    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        Timer3.Stop()
        stato = 18
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
    End Sub

    ''' <summary>
    ''' Both load buttons stay disabled while receiveModbus runs and are enabled again whatever the
    ''' result; step 17 is shown only when the read succeeded.
    ''' </summary>
    Private Sub btnLoadS311A_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadS311A.Click
        btnLoadFile.Enabled = False
        btnLoadS311A.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        If (receiveModbus()) Then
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
    ''' Builds a single-precision value from two registers, the first holding the high word. The
    ''' bytes are laid out low word first for BitConverter, which reads them in machine byte order.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
        Dim tmpBuf(3) As Byte
        tmpBuf(1) = CByte(reply(ind + 1) \ 256)
        tmpBuf(0) = CByte(reply(ind + 1) Mod 256)
        tmpBuf(3) = CByte(reply(ind + 0) \ 256)
        tmpBuf(2) = CByte(reply(ind + 0) Mod 256)

        Dim val As Single = BitConverter.ToSingle(tmpBuf, 0)
        Return val

    End Function

    ''' <summary>
    ''' Joins two registers, high word first, into a signed 32-bit value; bit 15 of the high word
    ''' marks a negative number, undone by subtracting 2^32. E.g. 65535 and 65531 give 4294967291 -
    ''' 4294967296 = -5.
    ''' </summary>
    Private Function getLong(ByRef reply() As Integer, ByVal ind As Integer) As Long
        Dim val As Long
        If ((reply(ind) And &H8000) <> 0) Then
            val = (CLng(reply(ind)) * 65536 + reply(ind + 1)) - &H100000000
        Else
            val = CLng(reply(ind)) * 65536 + reply(ind + 1)
        End If
        Return val

    End Function

    ''' <summary>
    ''' This is the inverse of getLong: a negative value is first raised by 2^32, then split into
    ''' high and low words. E.g. -5 becomes 4294967291, stored as 65535 and 65531, and 70000 is
    ''' stored as 1 and 4464.
    ''' </summary>
    Private Sub setLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As Long)
        If (v < 0) Then
            v = &H100000000 + v
            reply(ind) = CInt(v \ 65536)
            reply(ind + 1) = CInt(v Mod 65536)
        Else
            reply(ind) = CInt(v \ 65536)
            reply(ind + 1) = CInt(v Mod 65536)
        End If
    End Sub


End Class
