' Moves the wizard's input-channel configuration between the form's controls and a device over
' Modbus RTU on a serial port. sendModbus and receiveModbus each open the port from the selected
' COM, baud and parity entries, attach the shared mCom port to mRtu, and then walk the same
' register map: new address and baud at 44, begin scales at 26, end scales at 34, and one
' six-register block per pair of inputs at 308, 408, 508 and 608. The first empty reply or
' exception closes the port and ends the transfer with False. The button handlers disable their
' buttons and show a progress bar during a transfer, then set stato and call nuovaTab to move the
' wizard on.
Imports Controlli
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Modbus"
    ''' <summary>
    ''' Writes the whole configuration in a fixed order, raising pBar1 after each step (8, 16, 24,
    ''' 36, 42 and on up to 100). The method blocks its caller for the whole run: 17 calls to
    ''' RitardoBloccante at ritardoMs each, plus the Modbus traffic. When sh is False, neither the
    ''' success message nor the error message is shown, and only the Boolean result reports the
    ''' outcome.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            ' Closes any connection left open so that Serial_Open always starts from a closed
            ' port.
            If mCom.Serial_isOpen() Then mCom.Serial_Close()

            Dim Baud As String
            Baud = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            ' Keeps the text before the first space, so an item such as "19200 bps" gives "19200".
            ' An item with no space makes IndexOf return -1, and Substring then throws; the Catch
            ' below reports that as a send error.
            Baud = Baud.Substring(0, Baud.IndexOf(" "))

            Dim Parity As System.IO.Ports.Parity

            ' Index 0 gives None and index 2 gives Even. Every other index, including 1 and -1
            ' when nothing is selected, falls through to Odd.
            If cmbModbusParity.SelectedIndex = 0 Then
                Parity = Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                Parity = Parity.Even
            Else
                Parity = Parity.Odd
            End If
            ' The port uses 8 data bits, one stop bit and no handshake. Only baud and parity come
            ' from the form.
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, 8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None)

            ' The retry count and timeout are set on each call, so the values do not depend on
            ' earlier use of mRtu.
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 3000


            Dim reply() As Integer
            reply = New Integer() {}
            Dim reply2() As Byte
            reply2 = New Byte() {}
            reply = New Integer(2) {}
            reply(0) = NumericUpDownModbusNewAddr.Value
            reply(1) = ComboBoxNewBaud.SelectedIndex
            ' Two registers starting at 44 take the new station address and the selected baud
            ' index. The array has three elements, but only the first two are sent.
            reply2 = mRtu.Write_Multiple_Register(44, 2, reply)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 8
            RitardoBloccante()

            reply = New Integer(7) {}

            ' Each begin scale is computed in millivolts by scaleBegin, then folded into 16 bits.
            ' For example, -500 is sent as 65036.
            reply(0) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(0), inVinizioScala(0), numIN1convHigh.Value, numIN1low.Value))
            reply(1) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(1), inVinizioScala(1), numIN2high.Value, numIN2low.Value))
            reply(2) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(2), inVinizioScala(2), numIN3high.Value, numIN3low.Value))
            reply(3) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(3), inVinizioScala(3), numIN4high.Value, numIN4low.Value))
            reply(4) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(4), inVinizioScala(4), numIN5high.Value, numIN5low.Value))
            reply(5) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(5), inVinizioScala(5), numIN6high.Value, numIN6low.Value))
            reply(6) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(6), inVinizioScala(6), numIN7high.Value, numIN7low.Value))
            reply(7) = Int32_To_UnsignedShort(scaleBegin(inVfineScala(7), inVinizioScala(7), numIN8high.Value, numIN8low.Value))

            ' Registers 26 to 33 hold the eight begin scales, and 34 to 41 hold the end scales.
            ' receiveModbus reads back the same addresses.
            reply2 = mRtu.Write_Multiple_Register(26, 8, reply)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 16
            RitardoBloccante()

            reply = New Integer(7) {}


            reply(0) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(0), inVinizioScala(0), numIN1convHigh.Value, numIN1low.Value))
            reply(1) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(1), inVinizioScala(1), numIN2high.Value, numIN2low.Value))
            reply(2) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(2), inVinizioScala(2), numIN3high.Value, numIN3low.Value))
            reply(3) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(3), inVinizioScala(3), numIN4high.Value, numIN4low.Value))
            reply(4) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(4), inVinizioScala(4), numIN5high.Value, numIN5low.Value))
            reply(5) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(5), inVinizioScala(5), numIN6high.Value, numIN6low.Value))
            reply(6) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(6), inVinizioScala(6), numIN7high.Value, numIN7low.Value))
            reply(7) = Int32_To_UnsignedShort(scaleEnd(inVfineScala(7), inVinizioScala(7), numIN8high.Value, numIN8low.Value))

            reply2 = mRtu.Write_Multiple_Register(34, 8, reply)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            pBar1.Value = 24
            RitardoBloccante()
            ' The result of this first write of 0 is overwritten without being checked. Only the
            ' reply to the following write of 47792 decides success.
            reply2 = mRtu.Write_Single_Register(200, 0)
            RitardoBloccante()

            ' Register 200 gets 0 and then this constant, with a pause between them. Each channel
            ' block below repeats the same 0-then-47792 pair on 306, 406, 506 and 606.
            reply2 = mRtu.Write_Single_Register(200, 47792) ' Valore costante
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 36

            RitardoBloccante()

            ' Block layout: an enable flag for the odd channel and one for the even channel, then
            ' a range selector for each, then the rej and filtro indexes. Tipo index 0 sends
            ' enable 1 with range 0, index 1 sends 1 and 1, and any other index sends 0 and 0.
            reply = New Integer(5) {}

            If cmbIN1tipo.SelectedIndex = 0 Then
                reply(0) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(2) = 0
            ElseIf cmbIN1tipo.SelectedIndex = 1 Then
                reply(0) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(2) = 1
            Else
                reply(0) = 0 ' Disabilitazione della tensione
                reply(2) = 0
            End If


            If cmbIN2tipo.SelectedIndex = 0 Then
                reply(1) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(3) = 0
            ElseIf cmbIN2tipo.SelectedIndex = 1 Then
                reply(1) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(3) = 1
            Else
                reply(1) = 0 ' Disabilitazione della tensione
                reply(3) = 0
            End If


            ' Registers 4 and 5 of each block are filled only from the odd channel's rej and
            ' filtro controls. receiveModbus loads them back into those same controls.
            reply(4) = cmbIN1rej.SelectedIndex
            reply(5) = cmbIN1filtro.SelectedIndex

            ' Registers 308 to 313 cover IN1 and IN2. Blocks 408, 508 and 608 follow the same
            ' layout for IN3/IN4, IN5/IN6 and IN7/IN8.
            reply2 = mRtu.Write_Multiple_Register(308, 6, reply)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 42
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(306, 0)
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(306, 47792)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 48
            RitardoBloccante()

            reply = New Integer(5) {}

            If cmbIN3tipo.SelectedIndex = 0 Then
                reply(0) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(2) = 0
            ElseIf cmbIN3tipo.SelectedIndex = 1 Then
                reply(0) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(2) = 1
            Else
                reply(0) = 0 ' Disabilitazione della tensione
                reply(2) = 0
            End If


            If cmbIN4tipo.SelectedIndex = 0 Then
                reply(1) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(3) = 0
            ElseIf cmbIN4tipo.SelectedIndex = 1 Then
                reply(1) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(3) = 1
            Else
                reply(1) = 0 ' Disabilitazione della tensione
                reply(3) = 0
            End If

            reply(4) = cmbIN3rej.SelectedIndex
            reply(5) = cmbIN3filtro.SelectedIndex

            reply2 = mRtu.Write_Multiple_Register(408, 6, reply)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 56
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(406, 0)
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(406, 47792)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            pBar1.Value = 64
            RitardoBloccante()

            reply = New Integer(5) {}

            If cmbIN5tipo.SelectedIndex = 0 Then
                reply(0) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(2) = 0
            ElseIf cmbIN5tipo.SelectedIndex = 1 Then
                reply(0) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(2) = 1
            Else
                reply(0) = 0 ' Disabilitazione della tensione
                reply(2) = 0
            End If


            If cmbIN6tipo.SelectedIndex = 0 Then
                reply(1) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(3) = 0
            ElseIf cmbIN6tipo.SelectedIndex = 1 Then
                reply(1) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(3) = 1
            Else
                reply(1) = 0 ' Disabilitazione della tensione
                reply(3) = 0
            End If

            reply(4) = cmbIN5rej.SelectedIndex
            reply(5) = cmbIN5filtro.SelectedIndex

            reply2 = mRtu.Write_Multiple_Register(508, 6, reply)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 72
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(506, 0)
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(506, 47792)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 80
            RitardoBloccante()

            reply = New Integer(5) {}

            If cmbIN7tipo.SelectedIndex = 0 Then
                reply(0) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(2) = 0
            ElseIf cmbIN7tipo.SelectedIndex = 1 Then
                reply(0) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(2) = 1
            Else
                reply(0) = 0 ' Disabilitazione della tensione
                reply(2) = 0
            End If


            If cmbIN8tipo.SelectedIndex = 0 Then
                reply(1) = 1 ' Abilitazione della tensione 0-10 VDC
                reply(3) = 0
            ElseIf cmbIN8tipo.SelectedIndex = 1 Then
                reply(1) = 1 ' Abilitazione della tensione 2-10 VDC
                reply(3) = 1
            Else
                reply(1) = 0 ' Disabilitazione della tensione
                reply(3) = 0
            End If

            reply(4) = cmbIN7rej.SelectedIndex
            reply(5) = cmbIN7filtro.SelectedIndex

            reply2 = mRtu.Write_Multiple_Register(608, 6, reply)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 88
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(606, 0)
            RitardoBloccante()
            reply2 = mRtu.Write_Single_Register(606, 47792)
            If reply2.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            pBar1.Value = 100
            RitardoBloccante()

            ' The port is closed here only on success. Every failure path closes it through
            ' sendModbusError instead.
            mCom.Serial_Close()

            If sh Then
                visualizzaMsg(My.Resources.SendOk)
            End If

            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds an IEEE single from two registers, with reply(ind) as the high word and
    ''' reply(ind+1) as the low word. Each word is split into bytes, low byte first, for
    ''' BitConverter. For example, 16256 and 0 give 1.0. A zero-length array returns 0; a non-zero
    ''' Length counts as True here.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
        Dim val() As Byte
        ReDim val(3)
        If reply.Length Then
            val(1) = reply(ind + 1) \ 256
            val(0) = reply(ind + 1) Mod 256
            val(3) = reply(ind + 0) \ 256
            val(2) = reply(ind + 0) Mod 256
            Dim res As Single = BitConverter.ToSingle(val, 0)
            Return res
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Inverse of getFloat. 1.0 is stored as reply(ind) = 16256 (high word) and reply(ind+1) = 0.
    ''' The array must already have room at ind+1.
    ''' </summary>
    Private Sub setFloat(ByRef reply() As Integer, ByVal ind As Integer, ByVal s As Single)
        Dim val() As Byte
        val = BitConverter.GetBytes(s)
        reply(ind + 1) = val(1) * 256 + val(0)
        reply(ind + 0) = val(3) * 256 + val(2)
    End Sub

    ''' <summary>
    ''' ex is Nothing when the device gave an empty reply, and holds the exception when one was
    ''' thrown. The port is closed either way, so the next attempt reopens it from scratch.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If mCom.Serial_isOpen() Then mCom.Serial_Close()

        If sh Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

    ''' <summary>
    ''' Both load buttons stay disabled while receiveModbus runs on the UI thread. They are
    ''' re-enabled on both outcomes. Success moves the wizard to stato 9; failure goes back to stato
    ''' 1 with the not-connected text.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True

        If receiveModbus() Then
            stato = 9
            nuovaTab()
            ' Resets cmbMBon to its first entry after the new tab is shown.
            cmbMBon.SelectedIndex = 0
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
    ''' Joins two 16-bit registers into one value with reply(ind) as the high word. For example, 1
    ''' and 2 give 65538. The Long literal keeps the multiplication out of Integer overflow.
    ''' </summary>
    Private Function getUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer) As ULong
        Return reply(ind) * 65536L + reply(ind + 1)
    End Function

    ''' <summary>
    ''' Reads the same register map that sendModbus writes, in the same order, and fills the form's
    ''' controls from it. Unlike sendModbus, it has no pauses between reads and always shows its
    ''' result message.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            If mCom.Serial_isOpen() Then mCom.Serial_Close()

            Dim Baud As String
            Baud = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
            Baud = Baud.Substring(0, Baud.IndexOf(" "))

            Dim Parity As System.IO.Ports.Parity

            If cmbModbusParity.SelectedIndex = 0 Then
                Parity = Parity.None
            ElseIf cmbModbusParity.SelectedIndex = 2 Then
                Parity = Parity.Even
            Else
                Parity = Parity.Odd
            End If
            mCom.Serial_Open(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), Baud, Parity, 8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None)

            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = numModbusAddr.Value
            mRtu.Timeout = 3000

            Dim i As Integer


            Dim reply() As Integer
            reply = New Integer() {}

            pBar2.Value = 7

            reply = New Integer(2) {}
            ' An out-of-range value here, or in any later SelectedIndex assignment, throws. The
            ' Catch then reports it as a read error.
            reply = mRtu.Read_Holding_Registers(44, 2)
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If
            NumericUpDownModbusNewAddr.Value = reply(0)
            ComboBoxNewBaud.SelectedIndex = reply(1)

            pBar2.Value = 14

            reply = New Integer(6) {}
            reply = mRtu.Read_Holding_Registers(26, 8)
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If

            For i = 0 To 7
                ' Registers hold signed thousandths, so 2500 becomes 2.5 and 65036 becomes -0.5.
                inVinizioScala(i) = getint(reply(i)) / 1000
            Next i

            pBar2.Value = 28

            reply = New Integer(6) {}
            reply = mRtu.Read_Holding_Registers(34, 8)
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If

            For i = 0 To 7
                ' End scales are decoded the same way as the begin scales above.
                inVfineScala(i) = getint(reply(i)) / 1000
            Next i

            ' Resets every low to 0 and every high to 10000. With those values, scaleBegin and
            ' scaleEnd return inizio*1000 and fine*1000, so sending right after a read writes back
            ' the same registers. For example, 2500 becomes 2.5 and is sent again as 2500.
            numIN1low.Value = 0
            numIN2low.Value = 0
            numIN3low.Value = 0
            numIN4low.Value = 0
            numIN5low.Value = 0
            numIN6low.Value = 0
            numIN7low.Value = 0
            numIN8low.Value = 0

            numIN1convHigh.Value = 10000
            numIN2high.Value = 10000
            numIN3high.Value = 10000
            numIN4high.Value = 10000
            numIN5high.Value = 10000
            numIN6high.Value = 10000
            numIN7high.Value = 10000
            numIN8high.Value = 10000

            pBar2.Value = 42

            reply = New Integer(6) {}
            reply = mRtu.Read_Holding_Registers(308, 6)
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If


            ' A non-zero enable flag selects the stored range as the tipo index. A zero flag
            ' selects index 2, which is the reverse of the encoding used in sendModbus.
            If reply(0) Then ' Canale IN1
                cmbIN1tipo.SelectedIndex = reply(2)
            Else
                cmbIN1tipo.SelectedIndex = 2 ' Non usato
            End If

            If reply(1) Then ' Canale IN2
                cmbIN2tipo.SelectedIndex = reply(3)
            Else
                cmbIN2tipo.SelectedIndex = 2 ' Non usato
            End If

            cmbIN1rej.SelectedIndex = reply(4)
            cmbIN1filtro.SelectedIndex = reply(5)

            pBar2.Value = 56


            reply = New Integer(6) {}

            reply = mRtu.Read_Holding_Registers(408, 6)
            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If
            If reply(0) Then ' Canale IN3
                cmbIN3tipo.SelectedIndex = reply(2)
            Else
                cmbIN3tipo.SelectedIndex = 2 ' Non usato
            End If

            If reply(1) Then ' Canale IN4
                cmbIN4tipo.SelectedIndex = reply(3)
            Else
                cmbIN4tipo.SelectedIndex = 2 ' Non usato
            End If

            cmbIN3rej.SelectedIndex = reply(4)
            cmbIN3filtro.SelectedIndex = reply(5)

            pBar2.Value = 70

            reply = New Integer(6) {}

            reply = mRtu.Read_Holding_Registers(508, 6)

            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If
            If reply(0) Then ' Canale IN5
                cmbIN5tipo.SelectedIndex = reply(2)
            Else
                cmbIN5tipo.SelectedIndex = 2 ' Non usato
            End If

            If reply(1) Then ' Canale IN6
                cmbIN6tipo.SelectedIndex = reply(3)
            Else
                cmbIN6tipo.SelectedIndex = 2 ' Non usato
            End If

            cmbIN5rej.SelectedIndex = reply(4)
            cmbIN5filtro.SelectedIndex = reply(5)


            pBar2.Value = 84

            reply = New Integer(6) {}

            reply = mRtu.Read_Holding_Registers(608, 6)

            If reply.Length = 0 Then
                rcvModbusError(Nothing)
                Return False
            End If

            If reply(0) Then ' Canale IN7
                cmbIN7tipo.SelectedIndex = reply(2)
            Else
                cmbIN7tipo.SelectedIndex = 2 ' Non usato
            End If

            If reply(1) Then ' Canale IN8
                cmbIN8tipo.SelectedIndex = reply(3)
            Else
                cmbIN8tipo.SelectedIndex = 2 ' Non usato
            End If

            cmbIN7rej.SelectedIndex = reply(4)
            cmbIN7filtro.SelectedIndex = reply(5)


            pBar2.Value = 100

            mCom.Serial_Close()

            ' The port was closed just before this, so the message appears only after the
            ' connection has been released.
            visualizzaMsg(My.Resources.ReadOk)

            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    Private Sub rcvModbusError(ByVal ex As Exception)
        If mCom.Serial_isOpen() Then mCom.Serial_Close()
        visualizzaMsgErrore(My.Resources.ReadErr, ex)
    End Sub

#End Region

    ''' <summary>
    ''' In offline mode, a failed ricercaOffline sends the wizard back to stato 1 and resets parity
    ''' and baud to their first entries. It then runs Timer2_action once and starts Timer2, and the
    ''' send is skipped.
    ''' </summary>
    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click
        If offline Then
            If Not ricercaOffline() Then
                stato = 1
                txtStato.Text = My.Resources.StNonConnesso
                nuovaTab()
                btnIndietro.Enabled = False
                btnAvanti.Enabled = True
                cmbModbusParity.SelectedIndex = 0
                cmbModbusBaud.SelectedIndex = 0
                Timer2_action()
                Timer2.Start()
                Exit Sub
            End If
        End If

        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True

        ' The Boolean result is not used here. sendModbus shows its own success or error message,
        ' because sh defaults to True.
        sendModbus(pBar3)

        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False
        nuovaTab()
    End Sub
    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click

        ' stato is assigned before setStato3 and nuovaTab are called, the same order the other
        ' handlers use.
        stato = 3
        setStato3()
        nuovaTab()

        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

    End Sub
    ''' <summary>
    ''' Treats the low 16 bits as two's complement. For example, 65036 has bit 15 set and becomes
    ''' 65036 - 65536 = -500, while 2500 is returned unchanged. This is the inverse of
    ''' Int32_To_UnsignedShort for -32768 to 32767.
    ''' </summary>
    Private Function getint(ByVal val As Integer) As Integer
        If val And 32768 Then
            Return val - (65536)
        End If
        Return val
    End Function

    ''' <summary>
    ''' Pausa tra una scrittura e la successiva, perche' il modulo completi la precedente.
    ''' </summary>
    Private ritardoMs As Integer = 1000
    ''' <summary>
    ''' Sleeps the calling thread. When called from a click handler, the form handles no messages
    ''' for ritardoMs each time.
    ''' </summary>
    Private Sub RitardoBloccante()
        System.Threading.Thread.Sleep(ritardoMs)
    End Sub

    ''' <summary>
    ''' Only values from -32768 to 65535 end up inside the 16-bit range. Any value outside it is
    ''' returned without being clamped.
    ''' </summary>
    Private Function Int32_To_UnsignedShort(ByVal val As Int32) As Int32
        ' restituisce valore unsigned a 16 bit per poterlo scrivere in un registro: -1 diventa 65535
        If val < 0 Then
            Return (&H10000 + val)
        Else
            Return (val)
        End If
    End Function

    ''' <summary>
    ''' Inizio scala in mV: l'ingresso a cui il valore convertito vale 0, sulla retta che passa per
    ''' (inizio, low) e (fine, high). Con low 0 e high 10000 vale inizio * 1000.
    ''' </summary>
    Private Function scaleBegin(ByVal fine As Double, ByVal inizio As Double, ByVal high As Double, ByVal low As Double) As Integer
        ' Example: with inizio 2 V, fine 10 V, low 2000 and high 10000, the slope is 8/8000 =
        ' 0.001 V per unit, giving (2 - 2000*0.001)*1000 = 0 mV. If high equals low, the division
        ' yields an infinity or NaN, and CInt then throws.
        Return CInt(Math.Round((inizio - low * (fine - inizio) / (high - low)) * 1000))
    End Function

    ''' <summary>
    ''' Fine scala in mV: l'ingresso a cui il valore convertito vale 10000, sulla stessa retta. Con
    ''' low 0 e high 10000 vale fine * 1000.
    ''' </summary>
    Private Function scaleEnd(ByVal fine As Double, ByVal inizio As Double, ByVal high As Double, ByVal low As Double) As Integer
        ' With the same example, (2 + (10000 - 2000)*0.001)*1000 = 10000 mV. Rounding happens
        ' after scaling to millivolts, so inputs are kept to the nearest millivolt.
        Return CInt(Math.Round((inizio + (10000 - low) * (fine - inizio) / (high - low)) * 1000))
    End Function

End Class
