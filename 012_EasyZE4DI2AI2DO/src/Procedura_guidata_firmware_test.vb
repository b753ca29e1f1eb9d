' Drives the wizard's firmware-update and live-test pages over a serial Modbus RTU link, and holds
' helpers for saving settings to an INI file and for packing names and byte-swapped values into
' 16-bit registers. For a firmware update, btnSelectFWUpdate_Click loads and pads the image into
' firmwareUpdate, btnSendUpdateFw_Click resets firmwareUpdateIndex and starts TimerDwn, and each
' TimerDwn tick sends one 128-byte half of a 256-byte page. The test page is polled by TimerTest,
' which reopens the port on every tick. Both timers share mCom, mRtu and the port chosen by
' ricautComs(ricautIndCom). Each timer stops itself on entry and restarts only after a successful
' exchange, so two exchanges never overlap.
Imports System.Threading
Imports System.IO
Imports Dratefen.Controlli

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the settings of both RS485 ports, the analog time constant, the type and scales of
    ''' both analog channels, the digital type and its four filters, and the output-fail options
    ''' into section sezMain of INI file f, with one key per call. Combo boxes are stored through
    ''' encodeCmb and numeric boxes as CStr of their Value, so any reader of this file has to decode
    ''' them the same way.
    ''' </summary>
    Private Sub saveCFG(ByRef f As String)
        clsINI.INI_SCRIVI(f, sezMain, Key4851baud, encodeCmb(cmb485baud1))
        clsINI.INI_SCRIVI(f, sezMain, Key4851parity, encodeCmb(cmb485parity1))
        clsINI.INI_SCRIVI(f, sezMain, Key4851stopBits, encodeCmb(cmb485stopBits1))
        clsINI.INI_SCRIVI(f, sezMain, Key4851tmo, CStr(num485tmo1.Value))
        clsINI.INI_SCRIVI(f, sezMain, Key4851addr, CStr(num485addr1.Value))

        clsINI.INI_SCRIVI(f, sezMain, Key4852baud, encodeCmb(cmb485baud2))
        clsINI.INI_SCRIVI(f, sezMain, Key4852parity, encodeCmb(cmb485parity2))
        clsINI.INI_SCRIVI(f, sezMain, Key4852stopBits, encodeCmb(cmb485stopBits2))
        clsINI.INI_SCRIVI(f, sezMain, Key4852tmo, CStr(num485tmo2.Value))
        clsINI.INI_SCRIVI(f, sezMain, Key4852addr, CStr(num485addr2.Value))

        clsINI.INI_SCRIVI(f, sezMain, KeyAnaTc, CStr(numAnaTc.Value))

        clsINI.INI_SCRIVI(f, sezMain, KeyAna1Tipo, encodeCmb(cmbAna1Tipo))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna1scalaInizio, CStr(numAna1scalaInizio.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna1scalaFine, CStr(numAna1scalaFine.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna1scalaEngInizio, CStr(numAna1scalaEngInizio.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna1scalaEngFine, CStr(numAna1scalaEngFine.Value))

        clsINI.INI_SCRIVI(f, sezMain, KeyAna2Tipo, encodeCmb(cmbAna2Tipo))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna2scalaInizio, CStr(numAna2scalaInizio.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna2scalaFine, CStr(numAna2scalaFine.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna2scalaEngInizio, CStr(numAna2scalaEngInizio.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyAna2scalaEngFine, CStr(numAna2scalaEngFine.Value))

        clsINI.INI_SCRIVI(f, sezMain, KeyDigTipo, encodeCmb(cmbDigTipo))
        clsINI.INI_SCRIVI(f, sezMain, KeyDig1filter, CStr(numDig1filter.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyDig2filter, CStr(numDig2filter.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyDig3filter, CStr(numDig3filter.Value))
        clsINI.INI_SCRIVI(f, sezMain, KeyDig4filter, CStr(numDig4filter.Value))

        clsINI.INI_SCRIVI(f, sezMain, KeyOutFail, encodeCmb(cmbOutFail))
        clsINI.INI_SCRIVI(f, sezMain, KeyOutFailTmo, CStr(numOutFail.Value))

        clsINI.INI_SCRIVI(f, sezMain, KeyOut1Fail, encodeCmb(cmbOut1Fail))
        clsINI.INI_SCRIVI(f, sezMain, KeyOut2Fail, encodeCmb(cmbOut2Fail))
    End Sub
    Private Sub saveTCPitem(ByRef f As String, ByRef sez As String, ByRef c As clsTCPitem)

    End Sub

    Private Function loadTCPitem(ByRef f As String, ByRef sez As String) As clsTCPitem
        Dim ret As clsTCPitem
        Dim c As frmTCPcfgItem = Nothing

        ret = New clsTCPitem(c)
        Return ret
    End Function

    ''' <summary>
    ''' Sets the flag pair to upload mode before startRicercaAut runs. btnStartTest_Click sets the
    ''' opposite pair.
    ''' </summary>
    Private Sub btnUpdateFirmware_Click(sender As Object, e As EventArgs) Handles btnUpdateFirmware.Click
        uploadFirmware = True
        testMode = False
        startRicercaAut()
    End Sub

    ''' <summary>
    ''' Loads a firmware image chosen by the user into firmwareUpdate and pads it to whole 256-byte
    ''' pages. It then reveals the code label and box and enables the send button, so sending is
    ''' only possible after a file has been loaded here.
    ''' </summary>
    Private Sub btnSelectFWUpdate_Click(sender As Object, e As EventArgs) Handles btnSelectFWUpdate.Click
        Dim openFileDialog As New OpenFileDialog(),
            sep As String()
        Dim p As String
        Dim nomeFileCode As String
        Dim der As Integer
        ' The dialog opens in Documents\Dratefen\Easy_ZE_HW3, and the filter lists only files
        ' named ZE_HW3_*.BIN.
        p = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        p = Path.Combine(p, "Dratefen")
        p = Path.Combine(p, "Easy_ZE_HW3")
        openFileDialog.InitialDirectory = p
        openFileDialog.Filter = "ZE_HW3 bin (ZE_HW3_*.BIN)|ZE_HW3_*.BIN"
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            sep = openFileDialog.FileName.Split("\")
            firmwareUpdate = System.IO.File.ReadAllBytes(openFileDialog.FileName)
            nomeFileCode = Path.GetFileNameWithoutExtension(openFileDialog.FileName)
            ' Drops the first seven characters, which is the length of the filter's ZE_HW3_
            ' prefix. For example, ZE_HW3_105.BIN shows 105.
            txtFwCode.Text = nomeFileCode.Substring(7)
            ' Rounds the length up to the next multiple of 256, because TimerDwn_Tick sends whole
            ' 256-byte pages. For example, 1000 bytes leaves a remainder of 232, so size becomes
            ' (3 + 1) * 256 = 1024, and ReDim Preserve appends 24 zero bytes.
            der = firmwareUpdate.Length Mod 256
            If der <> 0 Then
                Dim size = firmwareUpdate.Length \ 256
                size += 1
                size *= 256
                ReDim Preserve firmwareUpdate(size - 1)
            End If

            lblFwCode.Visible = True
            txtFwCode.Visible = True
            btnSendUpdateFw.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Expects a path that is already split into parts, as by Split("\"). It returns False only
    ''' when the last part is exactly ZE_HW2.BIN.
    ''' </summary>
    Private Function checkFwName(filename) As Boolean
        If filename(filename.Length - 1) = "ZE_HW2.BIN" Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' After the user confirms, this locks the navigation and file buttons so they cannot change
    ''' the image or the page during the transfer, and shows the stop button. Setting
    ''' firmwareUpdateIndex to 0 makes the next TimerDwn tick open the port.
    ''' </summary>
    Private Sub btnSendUpdateFw_Click(sender As Object, e As EventArgs) Handles btnSendUpdateFw.Click
        If visualizzaConfermaMsg(My.Resources.UpdateWarn) Then
            ButtonHome.Enabled = False
            btnAvanti.Enabled = False
            btnIndietro.Enabled = False
            btnSelectFWUpdate.Enabled = False
            btnSendUpdateFw.Enabled = False

            stopUpdate.Visible = True
            TimerDwn.Start()
            firmwareUpdateIndex = 0
        Else
            Return
        End If
    End Sub

    ''' <summary>
    ''' Moves the wizard to state 1 and rebuilds the tab through nuovaTab. Forward is disabled and
    ''' back is enabled.
    ''' </summary>
    Private Sub btnStartConfigurazione_Click(sender As Object, e As EventArgs) Handles btnStartConfigurazione.Click
        stato = 1

        btnAvanti.Enabled = False
        btnIndietro.Enabled = True

        nuovaTab()
    End Sub

    Private Sub btnStartTest_Click(sender As Object, e As EventArgs) Handles btnStartTest.Click
        uploadFirmware = False
        testMode = True
        startRicercaAut()
    End Sub

    ''' <summary>
    ''' Sends one 64-register half page per tick. Blocks are paired so that each 256-byte page fills
    ''' registers 1002 to 1129: the even tick writes the page's second half at 1066, and the odd
    ''' tick then writes registers 1000 and 1001 together with the first half. After the last block,
    ''' a final single write ends the transfer. An empty reply or any exception restores the
    ''' buttons, closes the port and reports UpdateFail without restarting the timer.
    ''' </summary>
    Private Sub TimerDwn_Tick(sender As Object, e As EventArgs) Handles TimerDwn.Tick
        Dim nBlocchi As Integer
        Dim toTick As Long, tick0 As Long
        Dim ris() As Integer
        Dim writeBuffer() As Integer
        Dim ret() As Byte
        Dim i As Integer
        Dim dt As Long
        ' The padded length is a multiple of 256, so the division is exact and the result is even.
        ' For example, 1024 bytes gives 8 blocks, and the last index, 7, is odd.
        nBlocchi = CInt(firmwareUpdate.Length / 128)

        ' The timer is stopped while the Modbus exchange runs, so a slow reply with retries cannot
        ' cause a second tick to start a write on top of it.
        TimerDwn.Stop()

        tick0 = DateTime.Now.Ticks
        Try
            ' The port is opened only on the first tick and stays open across ticks until success,
            ' failure or stop closes it.
            If firmwareUpdateIndex = 0 Then
                If mCom.Serial_isOpen() Then
                    mCom.Serial_Close()
                End If

                Dim com As String
                com = ricautComs(ricautIndCom)
                ' Uses 38400 baud, no parity, 8 data bits and two stop bits. Modbus address 1, a
                ' 1000 timeout and 3 retries are set before the first write.
                mCom.Serial_Open(com, 38400, System.IO.Ports.Parity.None, 8, System.IO.Ports.StopBits.Two, 300, System.IO.Ports.Handshake.None)
                mRtu.Modbus_setSerial(mCom)
                mRtu.nRetry = 3
                mRtu.Address = 1
                mRtu.Timeout = 1000

                barUpdate.Visible = True
            End If
            ' The division gives a Double, which is converted implicitly to Integer. For example,
            ' index 3 of 8 gives 37.5, which becomes 38.
            barUpdate.Value = firmwareUpdateIndex * 100 / nBlocchi

            ReDim writeBuffer(65)
            ' An even index k takes block k + 1, which is the second half of page k \ 2. For
            ' example, k = 0 sends bytes 128 to 255 to registers 1066 to 1129.
            If firmwareUpdateIndex Mod 2 = 0 Then
                For i = 0 To 63
                    ' Each register is built big-endian from two bytes: the byte at the even
                    ' offset is the high byte and the next byte is the low byte.
                    writeBuffer(i) = firmwareUpdate((firmwareUpdateIndex + 1) * 128 + i * 2) * 256
                    writeBuffer(i) += firmwareUpdate((firmwareUpdateIndex + 1) * 128 + (i * 2 + 1))
                Next

                ret = mRtu.Write_Multiple_Register(1000 + 66, 64, writeBuffer)
            Else
                ' An odd index k takes block k - 1, which is the first half of the same page, into
                ' buffer slots 2 to 65. For example, k = 1 sends bytes 0 to 127 into registers
                ' 1002 to 1065.
                For i = 0 To 63
                    writeBuffer(2 + i) = firmwareUpdate((firmwareUpdateIndex - 1) * 128 + i * 2) * 256
                    writeBuffer(2 + i) += firmwareUpdate((firmwareUpdateIndex - 1) * 128 + (i * 2 + 1))
                Next

                ' Register 1000 receives 3 and register 1001 receives the page number k \ 2, for
                ' example page 0 for k = 1 and page 1 for k = 3. Because the odd tick comes
                ' second, these are written only after both halves of the page are in place.
                writeBuffer(0) = &H3
                writeBuffer(1) = firmwareUpdateIndex \ 2

                ret = mRtu.Write_Multiple_Register(1000, 66, writeBuffer)
            End If

            ' An empty reply from the write is treated as a failed transfer.
            If ret.Length = 0 Then
                stopUpdate.Visible = False
                barUpdate.Visible = False
                ButtonHome.Enabled = True
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                btnSelectFWUpdate.Enabled = True
                btnSendUpdateFw.Enabled = True
                mCom.Serial_Close()
                visualizzaMsgErrore(My.Resources.UpdateFail, Nothing)
                Return
            End If

            firmwareUpdateIndex += 1
            ' Since nBlocchi is even, this point is reached right after the odd tick that wrote
            ' the header for the last page.
            If firmwareUpdateIndex = nBlocchi Then
                ' The single write of 4 to register 1000 ends the transfer. Success is reported
                ' only if this write gets a reply.
                ret = mRtu.Write_Single_Register(1000, &H4)
                If ret.Length = 0 Then
                    stopUpdate.Visible = False
                    barUpdate.Visible = False
                    ButtonHome.Enabled = True
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    btnSelectFWUpdate.Enabled = True
                    btnSendUpdateFw.Enabled = True
                    mCom.Serial_Close()
                    visualizzaMsgErrore(My.Resources.UpdateFail, Nothing)
                    Return
                End If
                barUpdate.Value = 100

                mCom.Serial_Close()
                stopUpdate.Visible = False
                ButtonHome.Enabled = True
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                btnSelectFWUpdate.Enabled = True
                btnSendUpdateFw.Enabled = True
                visualizzaConfermaMsg(My.Resources.UpdateOk)
                barUpdate.Visible = False
                Return
            End If
            toTick = DateTime.Now.Ticks - tick0

            ' The timer is restarted only on this success path, so the next block goes out one
            ' timer interval after this one finished.
            TimerDwn.Start()
        Catch ex As Exception
            stopUpdate.Visible = False
            barUpdate.Visible = False
            ButtonHome.Enabled = True
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            btnSelectFWUpdate.Enabled = True
            btnSendUpdateFw.Enabled = True
            ' Closing can itself throw while the port is in a faulted state, and that error is
            ' ignored so the UpdateFail message is still shown.
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception

            End Try
            visualizzaMsgErrore(My.Resources.UpdateFail, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Abort runs between ticks: it stops the timer before any further block is sent, closes the
    ''' port while ignoring close errors, unlocks the buttons and reports UpdateFail.
    ''' firmwareUpdateIndex is not reset here, but btnSendUpdateFw_Click sets it back to 0 before
    ''' the timer starts again.
    ''' </summary>
    Private Sub stopUpdate_Click(sender As Object, e As EventArgs) Handles stopUpdate.Click
        TimerDwn.Stop()
        Try
            mCom.Serial_Close()
        Catch ex As Exception

        End Try
        stopUpdate.Visible = False
        barUpdate.Visible = False
        ButtonHome.Enabled = True
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        btnSelectFWUpdate.Enabled = True
        btnSendUpdateFw.Enabled = True

        visualizzaMsgErrore(My.Resources.UpdateFail, Nothing)
    End Sub

    ''' <summary>
    ''' Polls the module once per tick. Each poll reopens the port with the same settings as the
    ''' firmware transfer. On success the timer restarts. On an empty reply or any exception it does
    ''' not restart, and the wizard goes back home.
    ''' </summary>
    Private Sub TimerTest_Tick(sender As Object, e As EventArgs) Handles TimerTest.Tick
        Dim reading() As Integer
        Dim com As String

        ' The timer is stopped first so the serial exchange below cannot be re-entered, and it is
        ' restarted only at the end of a complete pass.
        TimerTest.Stop()
        Try
            If mCom.Serial_isOpen() Then
                mCom.Serial_Close()
            End If

            com = ricautComs(ricautIndCom)
            mCom.Serial_Open(com, 38400, System.IO.Ports.Parity.None, 8, System.IO.Ports.StopBits.Two, 300, System.IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            ReDim reading(-1)
            pBarTest.Value = 10

            'output falliti
            reading = mRtu.Read_Holding_Registers(31, 12)
            If reading.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If
            pBarTest.Value = 20

            'analogiche 
            reading = mRtu.Read_Holding_Registers(43, 3)
            If reading.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If
            pBarTest.Value = 30

            'digitali 
            reading = mRtu.Read_Holding_Registers(2, 13)
            If reading.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If

            ' Bits of the first register in this block map to indicators: bit 0 is output fail,
            ' bits 1 and 2 are analog input 1 under and over scale, and bits 3 and 4 are the same
            ' for input 2. For example, 6 sets bits 1 and 2, so both input 1 indicators turn red
            ' and the others turn lime.
            If reading(0) And 1 Then
                'out fail
                txtFlagOutFail.BackColor = Color.Red
            Else
                txtFlagOutFail.BackColor = Color.Lime
            End If

            If reading(0) And 2 Then
                txtFlagAin1UnderScale.BackColor = Color.Red
            Else
                txtFlagAin1UnderScale.BackColor = Color.Lime
            End If

            If reading(0) And 4 Then
                txtFlagAin1OverScale.BackColor = Color.Red
            Else
                txtFlagAin1OverScale.BackColor = Color.Lime
            End If

            If reading(0) And 8 Then
                txtFlagAin2UnderScale.BackColor = Color.Red
            Else
                txtFlagAin2UnderScale.BackColor = Color.Lime
            End If

            If reading(0) And 16 Then
                txtFlagAin2OverScale.BackColor = Color.Red
            Else
                txtFlagAin2OverScale.BackColor = Color.Lime
            End If

            ' Registers 3 to 6 hold the analog raw and engineering values of both channels, which
            ' are shown through getint.
            txtTestAna1.Text = String.Format("{0}", getint(reading(1)))
            txtTestAnaEng1.Text = String.Format("{0}", getint(reading(2)))
            txtTestAna2.Text = String.Format("{0}", getint(reading(3)))
            txtTestAnaEng2.Text = String.Format("{0}", getint(reading(4)))

            ' The unit label follows the configured type combo, not a value read from the module:
            ' index 0 shows uA and any other index shows mV.
            If cmbAna1Tipo.SelectedIndex <> 0 Then
                lblTestAin1.Text = "mV"
            Else
                lblTestAin1.Text = "uA"
            End If
            If cmbAna2Tipo.SelectedIndex <> 0 Then
                lblTestAin2.Text = "mV"
            Else
                lblTestAin2.Text = "uA"
            End If

            ' Offsets 6 and 7 are the two outputs, and offsets 9 to 12 are the four digital
            ' inputs. Offsets 5 and 8 are not shown.
            setOut(txtTestOut1, reading(6))
            setOut(txtTestOut2, reading(7))

            setIn(txtTestDin1, reading(9))
            setIn(txtTestDin2, reading(10))
            setIn(txtTestDin3, reading(11))
            setIn(txtTestDin4, reading(12))


            pBarTest.Value = 50

            'conteggi totalizzatori
            reading = mRtu.Read_Holding_Registers(15, 16)
            If reading.Length = 0 Then
                rcvModbusError(Nothing)
                ButtonHome_Click(Nothing, Nothing)
                Return
            End If
            ' Each value is a pair of registers, high word first, multiplied as a Long so that the
            ' product cannot overflow Integer. For example, 2 and 100 give 2 * 65536 + 100 =
            ' 131172. The first eight registers are the four totalizers and the last eight are the
            ' four counters.
            txtTestTot1.Text = String.Format("{0}", reading(0) * 65536L + reading(1))
            txtTestTot2.Text = String.Format("{0}", reading(2) * 65536L + reading(3))
            txtTestTot3.Text = String.Format("{0}", reading(4) * 65536L + reading(5))
            txtTestTot4.Text = String.Format("{0}", reading(6) * 65536L + reading(7))

            txtTestCnt1.Text = String.Format("{0}", reading(8) * 65536L + reading(9))
            txtTestCnt2.Text = String.Format("{0}", reading(10) * 65536L + reading(11))
            txtTestCnt3.Text = String.Format("{0}", reading(12) * 65536L + reading(13))
            txtTestCnt4.Text = String.Format("{0}", reading(14) * 65536L + reading(15))


            pBarTest.Value = 100

            mCom.Serial_Close()
        Catch ex As Exception
            rcvModbusError(ex)
            ' After a read exception the port is closed while ignoring close errors, and then the
            ' wizard returns home without restarting the timer.
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception

            End Try
            ButtonHome_Click(Nothing, Nothing)
            Return
        End Try
        TimerTest.Start()
    End Sub

    ''' <summary>
    ''' Any nonzero register value is treated as True and shows a red ON, and zero shows a lime OFF.
    ''' setIn below applies the same rule to the digital inputs.
    ''' </summary>
    Private Sub setOut(ByRef t As TextBox, ByVal v As Integer)
        If v Then
            t.BackColor = Color.Red
            t.Text = "ON"
        Else
            t.BackColor = Color.Lime
            t.Text = "OFF"
        End If
    End Sub
    Private Sub setIn(ByRef t As TextBox, ByVal v As Integer)
        If v Then
            t.BackColor = Color.Red
            t.Text = "ON"
        Else
            t.BackColor = Color.Lime
            t.Text = "OFF"
        End If

    End Sub


    ''' <summary>
    ''' Looks for c.tcp_reg_addr in a table of 4-register groups: start register, count, byte offset
    ''' into tcpVal, and enable flag. Each of these is byte-swapped first. On a match it sets vs
    ''' from the flag and vf from the value decoded by c.rs485_data_type. The loop does not stop at
    ''' a match, so when ranges overlap the last matching group sets vs and vf. Both are left
    ''' untouched when nothing matches.
    ''' </summary>
    Private Function findTCPreadingStatusVal(c As clsTCPitem, ByRef tcpCfg() As Integer, ByRef tcpVal() As Integer, ByRef vs As Boolean,
                                             ByRef vf As String) As Boolean
        Dim i As Integer
        Dim tcp_reg, n_reg As Integer
        Dim tcp_offset As Integer
        Dim tcp_enabled As Integer

        For i = 0 To (tcpCfg.Length \ 4) - 1
            tcp_reg = swap16(tcpCfg(0 + i * 4))
            n_reg = swap16(tcpCfg(1 + i * 4))
            tcp_offset = swap16(tcpCfg(2 + i * 4))
            ' After swap16 the enable flag is the high byte, which is the low byte of the raw
            ' register. For example, a raw 1 swaps to 256 and gives 1, while a raw 256 swaps to 1
            ' and gives 0.
            tcp_enabled = swap16(tcpCfg(3 + i * 4)) \ 256

            ' The range is half-open. For example, start 100 with count 4 matches addresses 100 to
            ' 103.
            If c.tcp_reg_addr >= tcp_reg And c.tcp_reg_addr < tcp_reg + n_reg Then
                If tcp_enabled Then
                    vs = True
                Else
                    vs = False
                End If
                ' The byte offset is halved to get a register index, so offset 10 reads tcpVal(5).
                ' Types 0 and 1 use one register, as getNregFromDataType also says. Types 2 and 3
                ' use two registers with the first as high word, types 4 and 5 use the same two
                ' with the words reversed, type 6 decodes a float through getFloat, and any other
                ' type uses getFloatSwp.
                If c.rs485_data_type = 0 Then
                    vf = String.Format("{0}", getint(tcpVal(tcp_offset \ 2)))
                ElseIf c.rs485_data_type = 1 Then
                    vf = String.Format("{0}", tcpVal(tcp_offset \ 2))
                ElseIf c.rs485_data_type = 2 Then
                    vf = String.Format("{0}", getint32(tcpVal(tcp_offset \ 2), tcpVal(tcp_offset \ 2 + 1)))
                ElseIf c.rs485_data_type = 3 Then
                    vf = String.Format("{0}", getuint32(tcpVal(tcp_offset \ 2), tcpVal(tcp_offset \ 2 + 1)))
                ElseIf c.rs485_data_type = 4 Then
                    vf = String.Format("{0}", getint32(tcpVal(tcp_offset \ 2 + 1), tcpVal(tcp_offset \ 2)))
                ElseIf c.rs485_data_type = 5 Then
                    vf = String.Format("{0}", getuint32(tcpVal(tcp_offset \ 2 + 1), tcpVal(tcp_offset \ 2)))
                ElseIf c.rs485_data_type = 6 Then
                    vf = String.Format("{0}", getFloat(tcpVal, tcp_offset \ 2))
                Else
                    vf = String.Format("{0}", getFloatSwp(tcpVal, tcp_offset \ 2))
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Reads nitem * bdim holding registers, rounded up to an even count, starting at reg and in
    ''' chunks of at most 120. The result is stored contiguously in dati, which is resized here. For
    ''' example, 25 * 10 = 250 gives (250 + 119) \ 120 = 3 reads of 120, 120 and 10 registers at
    ''' reg, reg + 120 and reg + 240. A count of zero gives an empty dati and returns True without
    ''' any read.
    ''' </summary>
    Private Function letturaBlocchi(reg As Integer, nitem As Integer, bdim As Integer, ByRef dati() As Integer) As Boolean
        Dim tcpRead As Integer, ntcpread As Integer, nbyte, nread As Integer
        Dim tcpCfg() As Integer
        Dim ncod, ncodreg, ncodread As Integer

        ReDim tcpCfg(-1)
        nbyte = nitem * bdim
        If nbyte Mod 2 Then
            nbyte += 1
        End If

        ntcpread = ((nbyte + 119) \ (120))

        ReDim dati(nbyte - 1)
        nread = 0

        tcpRead = reg
        For ncodread = 0 To ntcpread - 1
            If nread + 120 > nbyte Then
                ncodreg = nbyte - nread
            Else
                ncodreg = 120
            End If
            tcpCfg = mRtu.Read_Holding_Registers(tcpRead, ncodreg)
            ' An empty reply ends the read with False, and dati keeps only the chunks that were
            ' already copied.
            If tcpCfg.Length = 0 Then
                Return False
            End If
            For ncod = 0 To ncodreg - 1
                dati(nread + ncod) = tcpCfg(ncod)
            Next
            nread += ncodreg
            tcpRead += ncodreg
        Next
        Return True
    End Function

    Private Sub cmbTCPmode1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTCPmode1.SelectedIndexChanged
        setTCP2onoff()
    End Sub

    Private Sub setTCP2onoff()

    End Sub
    ''' <summary>
    ''' Decodes a zero-terminated name packed two characters per register, high byte first, from at
    ''' most 9 registers, so up to 18 characters. For example, 16706 (65 * 256 + 66) followed by
    ''' 17152 (67 * 256) gives "ABC", because the zero low byte stops the read.
    ''' </summary>
    Private Function extractNome(ByRef b() As Integer, offset As Integer) As String
        Dim ret As String = ""
        Dim i As Integer
        Dim c1, c2 As Integer


        For i = 0 To 8
            c1 = b(offset + i) \ 256
            c2 = b(offset + i) Mod 256
            If (c1 <> 0) Then
                ret += Chr(c1)
            Else
                Return ret
            End If
            If (c2 <> 0) Then
                ret += Chr(c2)
            Else
                Return ret
            End If
        Next

        Return ret
    End Function
    ''' <summary>
    ''' Packs up to 16 characters of s two per register, high byte first, into b starting at offset.
    ''' Characters beyond the sixteenth are dropped. Since nchar always equals c - 1, odd positions
    ''' c start a new register and even positions add the low byte. For example, "ABC" gives 65 *
    ''' 256 + 66 and then 67 * 256.
    ''' </summary>
    Private Sub insertNome(ByRef b() As Integer, offset As Integer, s As String)
        Dim nchar As Integer
        Dim c As Integer

        nchar = 0

        ' Sixteen registers from offset are cleared first, so a shorter new name leaves no
        ' characters of an older one and ends with a zero byte that extractNome stops at. b must
        ' therefore hold at least offset + 16 entries.
        For c = 1 To 16
            b(offset + c - 1) = 0
        Next

        For c = 1 To 16
            If c <= s.Length Then
                If nchar = 0 Then
                    b(offset) = Asc(s(c - 1)) * 256
                Else
                    If nchar Mod 2 = 0 Then
                        b(offset + (c - 1) \ 2) = Asc(s(c - 1)) * 256
                    Else
                        b(offset + (c - 1) \ 2) += Asc(s(c - 1))
                    End If
                End If
            End If
            nchar += 1
        Next
    End Sub

    ''' <summary>
    ''' Data types 0 and 1 take one register, and every other type, including negative values, takes
    ''' two.
    ''' </summary>
    Private Function getNregFromDataType(dt As Integer) As Integer
        If dt >= 0 And dt <= 1 Then
            Return 1
        Else
            Return 2
        End If
    End Function

    ''' <summary>
    ''' Swaps the two bytes of a 16-bit value in the range 0 to 65535. For example, 4660 (0x1234)
    ''' gives 13330 (0x3412). swap16 below computes the same result.
    ''' </summary>
    Private Function tcpSwap(v As Integer) As Integer
        Dim ret As Integer
        ret = v \ 256
        ret += (v Mod 256) * 256
        Return ret

    End Function
    ''' <summary>
    ''' Reports whether p equals any of pp(0) to pp(3) other than the entry at pos, which lets a
    ''' value be checked for duplicates without matching itself. For example, with pp = {1, 2, 3,
    ''' 1}, p = 1 and pos = 0, it returns True through pp(3). pp must have at least four entries.
    ''' </summary>
    Private Function usato(p As Integer, ByRef pp() As Integer, pos As Integer) As Boolean
        Dim i As Integer
        For i = 0 To 3
            If i = pos Then

            ElseIf p = pp(i) Then
                Return True
            End If
        Next

        Return False
    End Function
    ''' <summary>
    ''' Shows or hides the test-page controls according to moduloTipo. ZE2AI hides the digital
    ''' inputs, totalizers, counters and outputs, while ZE4DI2AI2DO shows them all. lblTestOut1 and
    ''' txtFlagOutFail are hidden in every branch.
    ''' </summary>
    Private Sub initStatus()

        If moduloTipo = moduloZE4DI2AI2DO Then
            lblTestIn1.Visible = True
            lblTestIn2.Visible = True
            lblTestIn3.Visible = True
            lblTestIn4.Visible = True
            lblTestIn5.Visible = True
            lblTestIn6.Visible = True
            lblTestIn7.Visible = True

            txtTestDin1.Visible = True
            txtTestDin2.Visible = True
            txtTestDin3.Visible = True
            txtTestDin4.Visible = True

            txtTestTot1.Visible = True
            txtTestTot2.Visible = True
            txtTestTot3.Visible = True
            txtTestTot4.Visible = True
            numTestTot1.Visible = True
            numTestTot2.Visible = True
            numTestTot3.Visible = True
            numTestTot4.Visible = True
            btnTestTot1.Visible = True
            btnTestTot2.Visible = True
            btnTestTot3.Visible = True
            btnTestTot4.Visible = True

            txtTestCnt1.Visible = True
            txtTestCnt2.Visible = True
            txtTestCnt3.Visible = True
            txtTestCnt4.Visible = True
            numTestCnt1.Visible = True
            numTestCnt2.Visible = True
            numTestCnt3.Visible = True
            numTestCnt4.Visible = True
            btnTestCnt1.Visible = True
            btnTestCnt2.Visible = True
            btnTestCnt3.Visible = True
            btnTestCnt4.Visible = True

            lblTestOut1.Visible = False
            lblTestOut2.Visible = True
            lblTestOut3.Visible = True
            txtFlagOutFail.Visible = False
            txtTestOut1.Visible = True
            txtTestOut2.Visible = True
            btnTestOut1.Visible = True
            btnTestOut2.Visible = True

        ElseIf moduloTipo = moduloZE2AI Then
            lblTestIn1.Visible = False
            lblTestIn2.Visible = False
            lblTestIn3.Visible = False
            lblTestIn4.Visible = False
            lblTestIn5.Visible = False
            lblTestIn6.Visible = False
            lblTestIn7.Visible = False

            txtTestDin1.Visible = False
            txtTestDin2.Visible = False
            txtTestDin3.Visible = False
            txtTestDin4.Visible = False

            txtTestTot1.Visible = False
            txtTestTot2.Visible = False
            txtTestTot3.Visible = False
            txtTestTot4.Visible = False
            numTestTot1.Visible = False
            numTestTot2.Visible = False
            numTestTot3.Visible = False
            numTestTot4.Visible = False
            btnTestTot1.Visible = False
            btnTestTot2.Visible = False
            btnTestTot3.Visible = False
            btnTestTot4.Visible = False

            txtTestCnt1.Visible = False
            txtTestCnt2.Visible = False
            txtTestCnt3.Visible = False
            txtTestCnt4.Visible = False
            numTestCnt1.Visible = False
            numTestCnt2.Visible = False
            numTestCnt3.Visible = False
            numTestCnt4.Visible = False
            btnTestCnt1.Visible = False
            btnTestCnt2.Visible = False
            btnTestCnt3.Visible = False
            btnTestCnt4.Visible = False

            lblTestOut1.Visible = False
            lblTestOut2.Visible = False
            lblTestOut3.Visible = False
            txtFlagOutFail.Visible = False
            txtTestOut1.Visible = False
            txtTestOut2.Visible = False
            btnTestOut1.Visible = False
            btnTestOut2.Visible = False
        Else
            lblTestIn1.Visible = True
            lblTestIn2.Visible = True
            lblTestIn3.Visible = True
            lblTestIn4.Visible = True
            lblTestIn5.Visible = True
            lblTestIn6.Visible = True
            lblTestIn7.Visible = True

            txtTestDin1.Visible = True
            txtTestDin2.Visible = True
            txtTestDin3.Visible = True
            txtTestDin4.Visible = True

            txtTestTot1.Visible = True
            txtTestTot2.Visible = True
            txtTestTot3.Visible = True
            txtTestTot4.Visible = True
            numTestTot1.Visible = True
            numTestTot2.Visible = True
            numTestTot3.Visible = True
            numTestTot4.Visible = True
            btnTestTot1.Visible = True
            btnTestTot2.Visible = True
            btnTestTot3.Visible = True
            btnTestTot4.Visible = True

            txtTestCnt1.Visible = True
            txtTestCnt2.Visible = True
            txtTestCnt3.Visible = True
            txtTestCnt4.Visible = True
            numTestCnt1.Visible = True
            numTestCnt2.Visible = True
            numTestCnt3.Visible = True
            numTestCnt4.Visible = True
            btnTestCnt1.Visible = True
            btnTestCnt2.Visible = True
            btnTestCnt3.Visible = True
            btnTestCnt4.Visible = True

            lblTestOut1.Visible = False
            lblTestOut2.Visible = True
            lblTestOut3.Visible = True
            txtFlagOutFail.Visible = False
            txtTestOut1.Visible = True
            txtTestOut2.Visible = True
            btnTestOut1.Visible = True
            btnTestOut2.Visible = True
        End If

    End Sub
    Private Function swap16(v As Integer) As Integer
        Return v \ 256 + (v Mod 256) * 256
    End Function

    ''' <summary>
    ''' Records the chosen module type that initStatus later reads, then moves the wizard to state 7
    ''' through nuovaTab. btnSelZE2AI_Click does the same for ZE2AI.
    ''' </summary>
    Private Sub btnSelZE4DI2AI2DO_Click(sender As Object, e As EventArgs) Handles btnSelZE4DI2AI2DO.Click
        moduloTipo = moduloZE4DI2AI2DO
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnSelZE2AI_Click(sender As Object, e As EventArgs) Handles btnSelZE2AI.Click
        moduloTipo = moduloZE2AI
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
End Class
