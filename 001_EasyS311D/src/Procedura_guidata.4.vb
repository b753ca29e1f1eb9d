Imports Controlli
Imports System.Threading
Imports System.IO.Ports
Imports System.Math

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Private mCom As clsSeriale
    Private mRtu As clsModbus

    Private keyMisHiE_DP As String

    Friend WithEvents btnLoadS311A As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button


    ''' <summary>
    ''' Model 1 always uses the 11 file. Other models pick by digit count, and any count other than
    ''' 4 or 6 falls back to the 8 file.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            Dim tmpStr As String = ""
            Dim fname As String

            'carico nomefile
            If (model = 1) Then
                fname = defaultINI11
            Else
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
            ' An empty or non-numeric key makes CInt throw, so the load is reported by the catch
            ' as ErrLoadFileDef, not ErrLoadFileNotValid.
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
            ' NumericUpDown.Value throws when a value is outside Minimum..Maximum, so the limits
            ' are set before any numeric value. One out-of-range entry stops the load, leaving the
            ' earlier fields filled.
            setLimits()
            numInputMedia.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisInputMedia, "1"))
            DP.Value = CDec(INI_LEGGI(fname, sezMain, keyMisDP, "0"))
            ' Keeps the decimal point that was just loaded for later comparison.
            oldDP = CInt(DP.Value)
            DP_HI_E.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisHiE_DP, "0"))
            numTotDivisore.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyTotDiv, "1"))
            numInputMedia.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisInputMedia, "1"))
            decodeCmb(cmbTotIncDec, INI_LEGGI(fname, sezMain, keyTotMode, "ND,0"))
            decodeCmb(cmbAllarmeOn1, INI_LEGGI(fname, sezMain, keyAlarm1On, "ND,0"))
            decodeCmb(cmbAllarme1Action, INI_LEGGI(fname, sezMain, keyAlarm1Mode, "ND,0"))
            decodeCmb(cmbAllarme1Rele, INI_LEGGI(fname, sezMain, keyAlarm1Rele, "ND,0"))
            ' Thresholds are loaded after setStato10 runs on the alarm selections; setStato11 and
            ' setStato12 follow the same order.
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
            LO_T_S311A = fromValueStr(INI_LEGGI(fname, sezMain, keyOutputLo_T, "0"))
            HI_T_S311A = fromValueStr(INI_LEGGI(fname, sezMain, keyOutputHi_T, "1000"))
            numLO_T.Value = CDec(LO_T_S311A)
            numHI_T.Value = CDec(HI_T_S311A)
            ' The new copies start equal to the file values, so a send without edits writes these.
            newLO_T_S311A = LO_T_S311A
            newHI_T_S311A = HI_T_S311A
            DP_T.Value = CDec(INI_LEGGI(fname, sezMain, keyTotDP, "0"))
            decodeCmb(cmbResetTot, INI_LEGGI(fname, sezMain, keyTotReset, "ND,0"))
            ' This overrides the earlier divisor load; a missing key now leaves 0.
            numTotDivisore.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyTotDiv, "0"))
            decodeCmb(cmbFunz, INI_LEGGI(fname, sezMain, keyOperatingMode, "ND,0"))
            Filter_level.Value = CInt(fromValueStr(INI_LEGGI(fname, sezMain, keyContrast, "10")))
            decodeCmb(cmbPasswordOn, INI_LEGGI(fname, sezMain, keyMenuPassword, "ND,0"))
            decodeCmb(cmbFiltro, INI_LEGGI(fname, sezMain, keyFilterOn, "ND,0"))
            filter.Value = CInt(fromValueStr(INI_LEGGI(fname, sezMain, keyFilterValue, "10")))
            ' Lo_E is always 0 whatever the file holds.
            Lo_E.Value = 0
            Hi_E.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisHiE, "0"))
            Lo_D.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisLoD, "0"))
            Hi_D.Value = fromValueStr(INI_LEGGI(fname, sezMain, keyMisHiD, "0"))

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try

    End Sub

    Private Sub btnModCfg_Click(ByVal sender As Object, ByVal e As EventArgs)
        stato = 16
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub


    Private Sub btnTestCfg_Click(ByVal sender As Object, ByVal e As EventArgs)
        stato = 21
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        ' The timer starts only after the test tab has been shown.
        Timer4.Start()

    End Sub

    ''' <summary>
    ''' Each block resizes reply to exactly the register count it writes. Every write except the
    ''' last returns False on an empty reply. With sh False, messages are suppressed but the port is
    ''' still closed.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            ' The port is closed first so it reopens with the settings selected now.
            If (mCom.Serial_isOpen()) Then
                mCom.Serial_Close()
            End If
            Dim strTmp As String = CStr(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex))
            ' Baud items must contain a space after the number. Without one, IndexOf returns -1,
            ' Substring throws, and the catch reports a send error.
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
            Dim reply() As Integer
            Dim bReply() As Byte
            ReDim reply(-1)
            ReDim bReply(-1)

            ReDim reply(4)
            ' Input type index + 1 goes in the high byte and the averaging count in the low byte.
            ' For example, index 0 with count 4 gives 260.
            reply(0) = CInt((Inpt_type.SelectedIndex + 1) * 256 + numInputMedia.Value)
            setLong(reply, 1, CLng(Hi_D.Value))
            setLong(reply, 3, CLng(Lo_D.Value))
            bReply = mRtu.Write_Multiple_Register(2, 5, reply)
            pBar1.Value = 20
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            ReDim reply(2)
            ' This packs the three decimal-point settings into one register. For example, DP=2,
            ' DP_HI_E=1, DP_T=3 gives 512+16+3=531. DP_HI_E and DP_T must stay below 16, or they
            ' spill into the next field.
            reply(0) = CInt(DP.Value * 256 + DP_HI_E.Value * 16 + DP_T.Value)
            setLong(reply, 1, CLng(Hi_E.Value))
            bReply = mRtu.Write_Multiple_Register(7, 3, reply)
            pBar1.Value = 40
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ReDim reply(3)
            ' An action index of 4 makes the threshold compare against the totalizer, so it is
            ' scaled by the totalizer decimal point. Hysteresis always uses the measurement
            ' decimal point.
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
            ' Alarm 1 goes in the high byte and alarm 2 in the low byte. An enable index of 0
            ' zeroes that byte whatever action is chosen; otherwise the byte holds action index +
            ' 1.
            reply(0) = cmbAllarmeOn1.SelectedIndex * (cmbAllarme1Action.SelectedIndex + 1) * 256 + cmbAllarme2on.SelectedIndex * (cmbAllarme2action.SelectedIndex + 1)
            ' HI_T is written before LO_T (registers 19-20, then 21-22). Both are scaled by the
            ' measurement decimal point.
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
            ' The first selection writes the fixed code; any other selection writes 0.
            If (cmbPasswordOn.SelectedIndex = 0) Then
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

            ' Registers 29-30 are written only when index 1 is selected; otherwise the device
            ' keeps its current serial settings.
            If (cmbMBon.SelectedIndex = 1) Then
                ReDim reply(1)

                ' Address in the high byte, parity index in the low byte; the next register holds
                ' baud index and delay packed the same way.
                reply(0) = CInt(numMBaddr.Value * 256 + cmbMBparity.SelectedIndex)
                reply(1) = CInt(cmbMBbaud.SelectedIndex * 256 + numMBdelay.Value)
                bReply = mRtu.Write_Multiple_Register(29, 2, reply)
                If (bReply.Length = 0) Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If

            End If

            ' This write to register 49 comes before register 39. After register 39, a one-second
            ' pause blocks the calling thread before register 49 is written again.
            ReDim reply(0) 'writing calibration release OK
            reply(0) = 171
            bReply = mRtu.Write_Multiple_Register(49, 1, reply)
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'reset display old value
            reply = mRtu.Read_Holding_Registers(39, 1)
            reply(0) = reply(0) And 4095

            reply(0) = reply(0) + cmbVisAcc.SelectedIndex * 32768 + cmbResetTot.SelectedIndex * 16384 + cmbFunz.SelectedIndex * 4096
            bReply = mRtu.Write_Multiple_Register(39, 1, reply)
            If (bReply.Length = 0) Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            Thread.Sleep(1000)
            ' The reply to this last write is not checked, so the progress bar still reaches 100.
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
            sendModbusError(ex, sh)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Closing the port here lets the next attempt reopen it.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If (mCom.Serial_isOpen()) Then
            mCom.Serial_Close()
        End If
        If (sh) Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

    Private Sub btnLoadS311A_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Both load buttons stay disabled while reading so a second read cannot start. They are
        ' re-enabled whether the read succeeds or not.
        btnLoadFile.Enabled = False
        btnLoadS311A.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        ' The tab advances to state 17 only after a successful read.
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
    ''' Reads a float stored as two registers with the high word first. The bytes are reordered for
    ''' BitConverter, which reads in the machine's byte order (little-endian on usual Windows
    ''' hosts).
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
    ''' Joins two consecutive 16-bit registers, high word at ind and low word at ind+1, into a
    ''' signed 32-bit value.
    ''' </summary>
    Private Function getLong(ByRef reply() As Integer, ByVal ind As Integer) As Long
        Dim val As Long
        If ((reply(ind) And &H8000) <> 0) Then
            ' A negative 32-bit value comes back sign-extended. For example, words &HFFFF, &HFFFE
            ' give 4294967294 - 4294967296 = -2.
            val = (CLng(reply(ind)) * 65536 + reply(ind + 1)) - &H100000000
        Else
            val = CLng(reply(ind)) * 65536 + reply(ind + 1)
        End If
        Return val

    End Function

    ''' <summary>
    ''' This is the inverse of getLong. A negative v is stored as its two's complement, so -2
    ''' becomes words 65535, 65534. Values from -2^31 to 2^32-1 give words in 0..65535.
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
