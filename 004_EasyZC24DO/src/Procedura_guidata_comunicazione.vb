' Moves one device configuration between this wizard's controls and a Modbus RTU device on a
' serial port, and can also fill the controls from the default INI file. sendModbus packs the CAN
' settings, new Modbus settings, fail mode and 24 error flags into holding registers: block writes
' at 8, 14 and 18, then two writes to register 200. receiveModbus reads registers 14, 10 and 18
' and reverses the same encoding. Both open the port from the cmbModbus selections and close it
' when they finish, and the error helpers close it on failure. The button handlers lock their
' buttons and show a progress bar while a transfer runs, then set stato and call nuovaTab to move
' the wizard.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads each setting from the sezMain section of the default INI file into its control. Combo
    ''' values go through decodeCmb, and numeric values are assigned directly. Everything runs in
    ''' one Try, so the first key that throws stops the loading: controls already set keep their new
    ''' values and later ones keep their old values.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            Dim s As String = default_ini
            decodeCmb(ComboBoxProtType, clsINI.INI_LEGGI(s, sezMain, KeyProtType, ""))
            decodeCmb(ComboBoxParamFrom, clsINI.INI_LEGGI(s, sezMain, KeyProtParFrom, ""))
            decodeCmb(ComboBoxModbusNewBaud, clsINI.INI_LEGGI(s, sezMain, keyNewMBbaud, ""))
            decodeCmb(ComboBoxModbusNewParity, clsINI.INI_LEGGI(s, sezMain, keyNewMBparity, ""))
            ' The INI string is converted implicitly. A string that won't convert, or a number
            ' outside the control's Minimum..Maximum, throws and jumps to the Catch below.
            ModbusNewAddr.Value = clsINI.INI_LEGGI(s, sezMain, keyNewMBaddr, "")
            ModbusNewDelay.Value = clsINI.INI_LEGGI(s, sezMain, keyNewMBdelay, "")
            CANAddr.Value = clsINI.INI_LEGGI(s, sezMain, keyCANAddr, "")
            decodeCmb(ComboBoxCANBaud, clsINI.INI_LEGGI(s, sezMain, keyCANBaud, ""))
            decodeCmb(ComboBoxModbusFailMode, clsINI.INI_LEGGI(s, sezMain, keyModbusOutFailMode, ""))
            TrackBarTimeoutFail.Value = clsINI.INI_LEGGI(s, sezMain, keyModbusOutFailTimeout, "")
            decodeCmb(ComboBoxErrorMode, clsINI.INI_LEGGI(s, sezMain, keyErrorModeOut, ""))
            decodeCmb(ComboBoxError1, clsINI.INI_LEGGI(s, sezMain, keySafeValue1Out, ""))
            decodeCmb(ComboBoxError2, clsINI.INI_LEGGI(s, sezMain, keySafeValue2Out, ""))
            decodeCmb(ComboBoxError3, clsINI.INI_LEGGI(s, sezMain, keySafeValue3Out, ""))
            decodeCmb(ComboBoxError4, clsINI.INI_LEGGI(s, sezMain, keySafeValue4Out, ""))
            decodeCmb(ComboBoxError5, clsINI.INI_LEGGI(s, sezMain, keySafeValue5Out, ""))
            decodeCmb(ComboBoxError6, clsINI.INI_LEGGI(s, sezMain, keySafeValue6Out, ""))
            decodeCmb(ComboBoxError7, clsINI.INI_LEGGI(s, sezMain, keySafeValue7Out, ""))
            decodeCmb(ComboBoxError8, clsINI.INI_LEGGI(s, sezMain, keySafeValue8Out, ""))
            decodeCmb(ComboBoxError9, clsINI.INI_LEGGI(s, sezMain, keySafeValue9Out, ""))
            decodeCmb(ComboBoxError10, clsINI.INI_LEGGI(s, sezMain, keySafeValue10Out, ""))
            decodeCmb(ComboBoxError11, clsINI.INI_LEGGI(s, sezMain, keySafeValue11Out, ""))
            decodeCmb(ComboBoxError12, clsINI.INI_LEGGI(s, sezMain, keySafeValue12Out, ""))
            decodeCmb(ComboBoxError13, clsINI.INI_LEGGI(s, sezMain, keySafeValue13Out, ""))
            decodeCmb(ComboBoxError14, clsINI.INI_LEGGI(s, sezMain, keySafeValue14Out, ""))
            decodeCmb(ComboBoxError15, clsINI.INI_LEGGI(s, sezMain, keySafeValue15Out, ""))
            decodeCmb(ComboBoxError16, clsINI.INI_LEGGI(s, sezMain, keySafeValue16Out, ""))
            decodeCmb(ComboBoxError17, clsINI.INI_LEGGI(s, sezMain, keySafeValue17Out, ""))
            decodeCmb(ComboBoxError18, clsINI.INI_LEGGI(s, sezMain, keySafeValue18Out, ""))
            decodeCmb(ComboBoxError19, clsINI.INI_LEGGI(s, sezMain, keySafeValue19Out, ""))
            decodeCmb(ComboBoxError20, clsINI.INI_LEGGI(s, sezMain, keySafeValue20Out, ""))
            decodeCmb(ComboBoxError21, clsINI.INI_LEGGI(s, sezMain, keySafeValue21Out, ""))
            decodeCmb(ComboBoxError22, clsINI.INI_LEGGI(s, sezMain, keySafeValue22Out, ""))
            decodeCmb(ComboBoxError23, clsINI.INI_LEGGI(s, sezMain, keySafeValue23Out, ""))
            decodeCmb(ComboBoxError24, clsINI.INI_LEGGI(s, sezMain, keySafeValue24Out, ""))
        Catch ex As Exception
            ' Shows the failure once and does not rethrow, so the wizard goes on with whatever was
            ' loaded before the exception.
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the wizard to step 12 with only backward navigation enabled, and starts Timer4.
    ''' </summary>
    Private Sub btnTestCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestCfg.Click
        stato = 12
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        Timer4.Start()
    End Sub


    ''' <summary>
    ''' Splits v into a high and a low 16-bit word over two consecutive slots. For example, 70000
    ''' gives reply(ind) = 1 and reply(ind + 1) = 4464. getUnsignedLong reverses this.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As ULong)
        reply(ind) = v \ 65536
        reply(ind + 1) = v Mod 65536
    End Sub
    ''' <summary>
    ''' Writes the configuration in the controls to the device and returns True only if every
    ''' checked write gets a non-empty reply. sh chooses whether success and error messages are
    ''' shown. Any failure closes the port and skips the writes that come after it.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            If mCom.Serial_isOpen() Then mCom.Serial_Close()
            Dim v As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            ' Keeps only the text before the first space of the selected baud item, so "9600 baud"
            ' becomes "9600". An item with no space makes IndexOf return -1 and Substring throw,
            ' which ends in the Catch.
            v = v.Substring(0, v.IndexOf(" "))
            Dim p As IO.Ports.Parity
            ' Parity index 0 means None and 2 means Even; any other index, including 1, means Odd.
            If cmbModbusParity.SelectedIndex = 0 Then
                p = IO.Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                p = IO.Ports.Parity.Even
            Else
                p = IO.Ports.Parity.Odd
            End If
            ' Opens the port with 8 data bits, one stop bit and no handshake, then hands it to the
            ' RTU layer with 3 retries and the selected slave address.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), v, p, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 1000

            Dim reply(-1) As Integer
            Dim returnbuf(-1) As Byte

            pBar1.Value = 10

            pBar1.Value = 20
            pBar1.Value = 80

            ' Sizes the array at seven elements, though only the first six are passed as register
            ' values at address 8.
            ReDim reply(6)
            ' Error mode index 0 fills the first three words with 255, otherwise they are 0.
            ' receiveModbus reads register 10, the third of these words, and maps exactly 255 back
            ' to index 0.
            If ComboBoxErrorMode.SelectedIndex = 0 Then
                reply(0) = 255 : reply(1) = 255 : reply(2) = 255
            Else
                reply(0) = 0 : reply(1) = 0 : reply(2) = 0
            End If
            ' Each group of eight combos becomes one bit mask, with the combo's SelectedIndex (0
            ' or 1) as one bit. For example, ComboBoxError1 = 1 and ComboBoxError3 = 1, with the
            ' rest 0, give 1 + 4 = 5.
            reply(3) = ComboBoxError1.SelectedIndex + ComboBoxError2.SelectedIndex * 2 + ComboBoxError3.SelectedIndex * 4 + ComboBoxError4.SelectedIndex * 8 + ComboBoxError5.SelectedIndex * 16 + ComboBoxError6.SelectedIndex * 32 + ComboBoxError7.SelectedIndex * 64 + ComboBoxError8.SelectedIndex * 128
            reply(4) = ComboBoxError9.SelectedIndex + ComboBoxError10.SelectedIndex * 2 + ComboBoxError11.SelectedIndex * 4 + ComboBoxError12.SelectedIndex * 8 + ComboBoxError13.SelectedIndex * 16 + ComboBoxError14.SelectedIndex * 32 + ComboBoxError15.SelectedIndex * 64 + ComboBoxError16.SelectedIndex * 128
            reply(5) = ComboBoxError17.SelectedIndex + ComboBoxError18.SelectedIndex * 2 + ComboBoxError19.SelectedIndex * 4 + ComboBoxError20.SelectedIndex * 8 + ComboBoxError21.SelectedIndex * 16 + ComboBoxError22.SelectedIndex * 32 + ComboBoxError23.SelectedIndex * 64 + ComboBoxError24.SelectedIndex * 128
            returnbuf = mRtu.Write_Multiple_Register(8, 6, reply)
            ' An empty reply means the write failed: the helper closes the port, may show the
            ' error, and the method returns False before any later block is sent.
            If returnbuf.Length = 0 Then Call sendModbusError(Nothing, sh) : Return False

            ReDim reply(4)
            reply(0) = CANAddr.Value
            reply(1) = ComboBoxCANBaud.SelectedIndex + 1
            ' Low byte is the parity index and high byte is the new slave address. For example,
            ' address 5 with parity index 2 gives 5 * 256 + 2 = 1282. A parity index or delay of
            ' 256 or more would spill into the other byte and not read back the same.
            reply(2) = ComboBoxModbusNewParity.SelectedIndex + ModbusNewAddr.Value * 256
            ' The baud index is stored one-based in the high byte and the delay in the low byte.
            ' For example, baud index 3 with delay 10 gives 4 * 256 + 10 = 1034.
            reply(3) = (ComboBoxModbusNewBaud.SelectedIndex + 1) * 256 + ModbusNewDelay.Value

            ' Sends CAN address, CAN baud and the two packed words to registers 14 to 17, the same
            ' block receiveModbus reads first.
            returnbuf = mRtu.Write_Multiple_Register(14, 4, reply)
            If returnbuf.Length = 0 Then Call sendModbusError(Nothing, sh) : Return False

            ReDim reply(2)
            ' Fail mode index and trackbar timeout go unchanged into registers 18 and 19.
            reply(0) = ComboBoxModbusFailMode.SelectedIndex
            reply(1) = TrackBarTimeoutFail.Value
            returnbuf = mRtu.Write_Multiple_Register(18, 2, reply)
            If returnbuf.Length = 0 Then Call sendModbusError(Nothing, sh) : Return False

            ' Sends this fixed value to register 200 after all configuration blocks. An empty
            ' reply aborts here like the block writes.
            returnbuf = mRtu.Write_Single_Register(200, 47792)
            If returnbuf.Length = 0 Then Call sendModbusError(Nothing, sh) : Return False

            ' A second fixed value is sent to register 200. Its reply is not inspected, so the
            ' method's result does not depend on it.
            returnbuf = mRtu.Write_Single_Register(200, 49568)

            pBar1.Value = 100
            ' The port is closed on the success path too, so each transfer starts with a fresh
            ' Serial_Open.
            mCom.Serial_Close()
            If sh Then Call visualizzaMsg(My.Resources.SendOk)
            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shared failure path for sendModbus: the port is closed whether or not the message is shown.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen() Then mCom.Serial_Close()
        If sh Then Call visualizzaMsgErrore(My.Resources.SendErr, ex)
    End Sub

    ''' <summary>
    ''' Locks both load buttons while the device is read, so a second click can't start an
    ''' overlapping transfer.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True

        ' Success moves the wizard to step 10. Failure returns it to step 1 marked as not
        ' connected. Either way only backward navigation stays enabled.
        If receiveModbus() Then
            stato = 10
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

        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds a value from a high word and a low word. For example, 1 and 4464 give 65536 + 4464
    ''' = 70000. The 65536L literal keeps the product in Long arithmetic.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer) As ULong
        getUnsignedLong = reply(ind) * 65536L + reply(ind + 1)
    End Function

    ''' <summary>
    ''' Reads the configuration from the device into the controls. Each block updates its controls
    ''' as soon as it arrives, so a failure on a later read leaves the earlier controls already
    ''' changed.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            If mCom.Serial_isOpen() Then mCom.Serial_Close()
            Dim v As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            v = v.Substring(0, v.IndexOf(" "))
            Dim p As IO.Ports.Parity
            If cmbModbusParity.SelectedIndex = 0 Then
                p = IO.Ports.Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                p = IO.Ports.Parity.Even
            Else
                p = IO.Ports.Parity.Odd
            End If
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), v, p, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            ' Uses a 300 ms timeout, shorter than the 1000 ms that sendModbus uses.
            mRtu.Timeout = 300

            Dim reply(-1) As Integer

            ReDim reply(4)

            ' Registers 14 to 17 hold the CAN address, CAN baud and the two packed Modbus words
            ' written by sendModbus.
            reply = mRtu.Read_Holding_Registers(14, 4)
            If reply.Length = 0 Then Call rcvModbusError(Nothing) : Return False

            CANAddr.Value = reply(0)
            ' The baud is stored one-based, so 1 selects index 0. A stored 0 would give -1 and
            ' clear the selection.
            ComboBoxCANBaud.SelectedIndex = reply(1) - 1
            ' Reverses the packing of register 16: 1282 gives address 1282 \ 256 = 5 and parity
            ' 1282 And 255 = 2.
            ModbusNewAddr.Value = reply(2) \ 256 : ComboBoxModbusNewParity.SelectedIndex = reply(2) And 255
            ' Reverses register 17: 1034 gives baud index 4 - 1 = 3 and delay 10.
            ComboBoxModbusNewBaud.SelectedIndex = (reply(3) \ 256) - 1 : ModbusNewDelay.Value = reply(3) And 255

            ReDim reply(4)
            ' Registers 10 to 13 are the error-mode word followed by the three flag masks, that
            ' is, the last four of the six words sendModbus writes at address 8.
            reply = mRtu.Read_Holding_Registers(10, 4)
            If reply.Length = 0 Then Call rcvModbusError(Nothing) : Return False

            ' Only exactly 255 selects index 0, and any other value selects index 1, matching the
            ' 255-or-0 fill on the send side.
            If reply(0) = 255 Then
                ComboBoxErrorMode.SelectedIndex = 0
            Else
                ComboBoxErrorMode.SelectedIndex = 1
            End If

            ' Each bit sets one combo to 1 when it is set and 0 when it is clear. Bit values 1 to
            ' 128 of register 11 drive ComboBoxError1 to 8. Registers 12 and 13 below drive
            ' ComboBoxError9 to 16 and ComboBoxError17 to 24 the same way.
            If reply(1) And 1 Then
                ComboBoxError1.SelectedIndex = 1
            Else
                ComboBoxError1.SelectedIndex = 0
            End If
            If reply(1) And 2 Then
                ComboBoxError2.SelectedIndex = 1
            Else
                ComboBoxError2.SelectedIndex = 0
            End If
            If reply(1) And 4 Then
                ComboBoxError3.SelectedIndex = 1
            Else
                ComboBoxError3.SelectedIndex = 0
            End If
            If reply(1) And 8 Then
                ComboBoxError4.SelectedIndex = 1
            Else
                ComboBoxError4.SelectedIndex = 0
            End If
            If reply(1) And 16 Then
                ComboBoxError5.SelectedIndex = 1
            Else
                ComboBoxError5.SelectedIndex = 0
            End If
            If reply(1) And 32 Then
                ComboBoxError6.SelectedIndex = 1
            Else
                ComboBoxError6.SelectedIndex = 0
            End If
            If reply(1) And 64 Then
                ComboBoxError7.SelectedIndex = 1
            Else
                ComboBoxError7.SelectedIndex = 0
            End If
            If reply(1) And 128 Then
                ComboBoxError8.SelectedIndex = 1
            Else
                ComboBoxError8.SelectedIndex = 0
            End If

            If reply(2) And 1 Then
                ComboBoxError9.SelectedIndex = 1
            Else
                ComboBoxError9.SelectedIndex = 0
            End If
            If reply(2) And 2 Then
                ComboBoxError10.SelectedIndex = 1
            Else
                ComboBoxError10.SelectedIndex = 0
            End If
            If reply(2) And 4 Then
                ComboBoxError11.SelectedIndex = 1
            Else
                ComboBoxError11.SelectedIndex = 0
            End If
            If reply(2) And 8 Then
                ComboBoxError12.SelectedIndex = 1
            Else
                ComboBoxError12.SelectedIndex = 0
            End If
            If reply(2) And 16 Then
                ComboBoxError13.SelectedIndex = 1
            Else
                ComboBoxError13.SelectedIndex = 0
            End If
            If reply(2) And 32 Then
                ComboBoxError14.SelectedIndex = 1
            Else
                ComboBoxError14.SelectedIndex = 0
            End If
            If reply(2) And 64 Then
                ComboBoxError15.SelectedIndex = 1
            Else
                ComboBoxError15.SelectedIndex = 0
            End If
            If reply(2) And 128 Then
                ComboBoxError16.SelectedIndex = 1
            Else
                ComboBoxError16.SelectedIndex = 0
            End If

            If reply(3) And 1 Then
                ComboBoxError17.SelectedIndex = 1
            Else
                ComboBoxError17.SelectedIndex = 0
            End If
            If reply(3) And 2 Then
                ComboBoxError18.SelectedIndex = 1
            Else
                ComboBoxError18.SelectedIndex = 0
            End If
            If reply(3) And 4 Then
                ComboBoxError19.SelectedIndex = 1
            Else
                ComboBoxError19.SelectedIndex = 0
            End If
            If reply(3) And 8 Then
                ComboBoxError20.SelectedIndex = 1
            Else
                ComboBoxError20.SelectedIndex = 0
            End If
            If reply(3) And 16 Then
                ComboBoxError21.SelectedIndex = 1
            Else
                ComboBoxError21.SelectedIndex = 0
            End If
            If reply(3) And 32 Then
                ComboBoxError22.SelectedIndex = 1
            Else
                ComboBoxError22.SelectedIndex = 0
            End If
            If reply(3) And 64 Then
                ComboBoxError23.SelectedIndex = 1
            Else
                ComboBoxError23.SelectedIndex = 0
            End If
            If reply(3) And 128 Then
                ComboBoxError24.SelectedIndex = 1
            Else
                ComboBoxError24.SelectedIndex = 0
            End If

            ReDim reply(2)
            ' Registers 18 and 19 feed the fail mode and timeout directly. A value out of the
            ' trackbar's range throws into the Catch.
            reply = mRtu.Read_Holding_Registers(18, 2)
            If reply.Length = 0 Then Call rcvModbusError(Nothing) : Return False

            ComboBoxModbusFailMode.SelectedIndex = reply(0)
            TrackBarTimeoutFail.Value = reply(1)

            pBar2.Value = 10

            pBar2.Value = 50
            pBar2.Value = 90
            pBar2.Value = 100

            mCom.Serial_Close()

            ' These two combos have no register in the blocks read here, so their selection is
            ' cleared instead of keeping a value that may not match the device.
            ComboBoxProtType.SelectedIndex = -1
            ComboBoxParamFrom.SelectedIndex = -1
            Call visualizzaMsg(My.Resources.ReadOk)
            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Unlike sendModbusError it has no flag: a read failure always closes the port and shows the
    ''' error.
    ''' </summary>
    Private Sub rcvModbusError(ByVal ex As Exception)
        If mCom.Serial_isOpen() Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub
    ''' <summary>
    ''' Sends the configuration to the device, or returns to the first wizard step when an offline
    ''' search fails.
    ''' </summary>
    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click
        ' Offline mode first needs ricercaOffline to succeed. If it fails, the wizard goes back to
        ' step 1 with parity and baud reset to their first entries, Timer2_action runs at once,
        ' and Timer2 keeps running it afterwards.
        If offline AndAlso Not ricercaOffline() Then
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = 0
            Call Timer2_action()
            Timer2.Start()
            Exit Sub
        End If

        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False

        pBar3.Value = 0
        pBar3.Visible = True

        ' The Boolean result is not used here; with sh = True, sendModbus itself shows the success
        ' or error message.
        sendModbus(pBar3, True)

        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True

        pBar3.Value = 0
        pBar3.Visible = False
        nuovaTab()
    End Sub
End Class
