' Event handlers for a setup wizard form that handle one module type. They select the module, send
' counter and digital-output test values over Modbus RTU on a serial port, and keep the analog
' scale and RS-485 settings consistent. Each Modbus handler closes any open port, reopens the port
' picked by ricautComs(ricautIndCom) with fixed settings, binds mRtu to it, writes registers and
' closes the port again. On failure it calls sendModbusError and then tries to close the port. The
' shared flag enablePortCheck is lowered while code sets several scale fields at once, so the
' ValueChanged handlers skip checkScale and checkRS485 does nothing until it is raised again.
Imports System.ComponentModel
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Codice Easy_ZE_4DI2AI2DO"

#Region "Pagina Selezione Modulo"
    ''' <summary>
    ''' Records the chosen module and wizard step 7, disables forward navigation and enables back
    ''' navigation, and only then calls nuovaTab, so that call sees the new state.
    ''' </summary>
    Private Sub btnSelZ4DI2AI2DO_Click(sender As Object, e As EventArgs) Handles btnSelZ4DI2AI2DO.Click
        moduloTipo = moduloZ4DI2AI2DO
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub
#End Region

#Region "Pagina Test Contatore"
    ''' <summary>
    ''' The eight test buttons map to item 0-3 (Tot1-Tot4) and 4-7 (Cnt1-Cnt4). setTotCnt adds 15 to
    ''' the item, so Tot1 writes selector 15 and Cnt4 writes selector 22.
    ''' </summary>
    Private Sub btnTestTot1_Click(sender As Object, e As EventArgs) Handles btnTestTot1.Click
        setTotCnt(0, numTestTot1.Value)
    End Sub

    Private Sub btnTestTot2_Click(sender As Object, e As EventArgs) Handles btnTestTot2.Click
        setTotCnt(1, numTestTot2.Value)
    End Sub

    Private Sub btnTestTot3_Click(sender As Object, e As EventArgs) Handles btnTestTot3.Click
        setTotCnt(2, numTestTot3.Value)
    End Sub

    Private Sub btnTestTot4_Click(sender As Object, e As EventArgs) Handles btnTestTot4.Click
        setTotCnt(3, numTestTot4.Value)
    End Sub

    Private Sub btnTestCnt1_Click(sender As Object, e As EventArgs) Handles btnTestCnt1.Click
        setTotCnt(4, numTestCnt1.Value)
    End Sub

    Private Sub btnTestCnt2_Click(sender As Object, e As EventArgs) Handles btnTestCnt2.Click
        setTotCnt(5, numTestCnt2.Value)
    End Sub

    Private Sub btnTestCnt3_Click(sender As Object, e As EventArgs) Handles btnTestCnt3.Click
        setTotCnt(6, numTestCnt3.Value)
    End Sub

    Private Sub btnTestCnt4_Click(sender As Object, e As EventArgs) Handles btnTestCnt4.Click
        setTotCnt(7, numTestCnt4.Value)
    End Sub

    ''' <summary>
    ''' Writes three consecutive registers starting at 1000: a selector equal to 15 plus item, then
    ''' val split into an upper and a lower 16-bit word. For example, val 100000 gives the words 1
    ''' and 34464, since 1 × 65536 + 34464 = 100000.
    ''' </summary>
    Private Sub setTotCnt(item As Integer, val As Long)
        Try
            ' Closing first means Serial_Open always starts from a closed port, whatever an
            ' earlier handler left open.
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            Dim portComName As String = ricautComs(ricautIndCom)
            ' The link runs at 38400 baud with no parity, 8 data bits, two stop bits and no
            ' handshake. The Modbus layer then talks to slave address 1 with 3 retries and a 1000
            ' timeout.
            mCom.Serial_Open(portComName, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            Dim data(2) As Integer
            Dim retData() As Byte = {}
            data(0) = 15 + item
            ' Integer division by 65536 keeps the upper word, and Mod 65536 keeps the lower word.
            ' Together the two words rebuild val.
            data(1) = val \ &H10000
            data(2) = val Mod &H10000
            retData = mRtu.Write_Multiple_Register(1000, 3, data)


            ' The port is closed after every successful write, so each handler owns the port only
            ' for the length of its own exchange.
            mCom.Serial_Close()
        Catch ex As Exception
            ' The error is reported first. The close that follows sits in its own Try so that a
            ' second failure while closing cannot escape the click handler.
            sendModbusError(ex, True)
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception

            End Try
        End Try
    End Sub
#End Region

#Region "Pagina test DO"

    Private Sub btnTestOut1_Click(sender As Object, e As EventArgs) Handles btnTestOut1.Click
        Try
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            Dim portComName As String = ricautComs(ricautIndCom)
            mCom.Serial_Open(portComName, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            ' A single-register write. Output 1 uses register 8 and output 2 uses register 9.
            Dim data(0) As Integer
            Dim retData() As Byte = {}
            ' The value written is chosen from the text box: exactly "OFF" writes 1, and any other
            ' text, including empty text, writes 0.
            If txtTestOut1.Text = "OFF" Then data(0) = 1 Else data(0) = 0
            retData = mRtu.Write_Multiple_Register(8, 1, data)


            mCom.Serial_Close()
        Catch ex As Exception
            sendModbusError(ex, True)
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception

            End Try
        End Try
    End Sub

    Private Sub btnTestOut2_Click(sender As Object, e As EventArgs) Handles btnTestOut2.Click
        Try
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If
            Dim portComName As String = ricautComs(ricautIndCom)
            mCom.Serial_Open(portComName, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000

            Dim data(0) As Integer
            Dim retData() As Byte = {}
            ' Same rule as output 1, but the value goes to register 9.
            If txtTestOut2.Text = "OFF" Then data(0) = 1 Else data(0) = 0
            retData = mRtu.Write_Multiple_Register(9, 1, data)


            mCom.Serial_Close()
        Catch ex As Exception
            sendModbusError(ex, True)
            Try
                mCom.Serial_Close()
            Catch ex2 As Exception

            End Try
        End Try
    End Sub
#End Region

#Region "Pagina Seriali"
    Private Sub cmbAna1Tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAna1Tipo.SelectedIndexChanged
        ' Index 0 selects microampere units with a 20000 full scale. Any other index selects
        ' millivolt units with a 30000 full scale, matching the caps in checkScale.
        If cmbAna1Tipo.SelectedIndex <> 0 Then
            lblAna1ScalaInizio.Text = "mV"
            lblAna1ScalaFine.Text = "mV"
        Else
            lblAna1ScalaInizio.Text = "uA"
            lblAna1ScalaFine.Text = "uA"
        End If
        ' With the flag lowered, the four assignments below do not each fire checkScale through
        ' the ValueChanged handlers, which could clamp against a half-updated pair. checkScale
        ' then runs once on the final values.
        enablePortCheck = False
        If cmbAna1Tipo.SelectedIndex <> 0 Then
            numAna1scalaEngFine.Value = 30000
            numAna1scalaEngInizio.Value = 0
            numAna1scalaFine.Value = 30000
            numAna1scalaInizio.Value = 0
        Else
            numAna1scalaEngFine.Value = 20000
            numAna1scalaEngInizio.Value = 0
            numAna1scalaFine.Value = 20000
            numAna1scalaInizio.Value = 0
        End If
        enablePortCheck = True
        checkScale()
    End Sub

    Private Sub cmbAna2Tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAna2Tipo.SelectedIndexChanged
        If cmbAna2Tipo.SelectedIndex <> 0 Then
            lblAna2ScalaInizio.Text = "mV"
            lblAna2ScalaFine.Text = "mV"
        Else
            lblAna2ScalaInizio.Text = "uA"
            lblAna2ScalaFine.Text = "uA"
        End If
        enablePortCheck = False
        If cmbAna2Tipo.SelectedIndex <> 0 Then
            numAna2scalaEngFine.Value = 30000
            numAna2scalaEngInizio.Value = 0
            numAna2scalaFine.Value = 30000
            numAna2scalaInizio.Value = 0
        Else
            numAna2scalaEngFine.Value = 20000
            numAna2scalaEngInizio.Value = 0
            numAna2scalaFine.Value = 20000
            numAna2scalaInizio.Value = 0
        End If
        enablePortCheck = True
        checkScale()
    End Sub

    Private Sub cmbOutFail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOutFail.SelectedIndexChanged
        ' Index 0 hides the six fault-related controls. Any other index shows all of them.
        If cmbOutFail.SelectedIndex <> 0 Then
            Label127.Visible = True
            numOutFail.Visible = True
            Label129.Visible = True
            Label132.Visible = True
            cmbOut1Fail.Visible = True
            cmbOut2Fail.Visible = True
        Else
            Label127.Visible = False
            numOutFail.Visible = False
            Label129.Visible = False
            Label132.Visible = False
            cmbOut1Fail.Visible = False
            cmbOut2Fail.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The eight scale ValueChanged handlers below all re-check the scales only when the flag
    ''' allows it. This prevents re-entry while checkScale or a type change is assigning values.
    ''' </summary>
    Private Sub numAna1scalaInizio_ValueChanged(sender As Object, e As EventArgs) Handles numAna1scalaInizio.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    Private Sub numAna1scalaFine_ValueChanged(sender As Object, e As EventArgs) Handles numAna1scalaFine.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    Private Sub numAna1scalaEngInizio_ValueChanged(sender As Object, e As EventArgs) Handles numAna1scalaEngInizio.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    Private Sub numAna1scalaEngFine_ValueChanged(sender As Object, e As EventArgs) Handles numAna1scalaEngFine.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    Private Sub numAna2scalaInizio_ValueChanged(sender As Object, e As EventArgs) Handles numAna2scalaInizio.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    Private Sub numAna2scalaFine_ValueChanged(sender As Object, e As EventArgs) Handles numAna2scalaFine.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    Private Sub numAna2scalaEngInizio_ValueChanged(sender As Object, e As EventArgs) Handles numAna2scalaEngInizio.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    Private Sub numAna2scalaEngFine_ValueChanged(sender As Object, e As EventArgs) Handles numAna2scalaEngFine.ValueChanged
        If enablePortCheck Then
            checkScale()
        End If
    End Sub

    ''' <summary>
    ''' Two passes per channel. The first raises the end of the scale to the start when the start is
    ''' larger; for example, start 5000 and end 3000 becomes end 5000. The second caps only the
    ''' electrical end at 20000 or 30000, depending on the type, and when it caps it also resets the
    ''' start to 0. For example, in mV mode start 1000 and end 32000 becomes end 30000 and start 0.
    ''' The engineering scale is never capped here.
    ''' </summary>
    Private Sub checkScale()
        ' Lowered so the assignments below do not re-enter checkScale through the ValueChanged
        ' handlers. It is raised again at the end.
        enablePortCheck = False
        If numAna1scalaInizio.Value > numAna1scalaFine.Value Then
            numAna1scalaFine.Value = numAna1scalaInizio.Value
        End If
        If numAna1scalaEngInizio.Value > numAna1scalaEngFine.Value Then
            numAna1scalaEngFine.Value = numAna1scalaEngInizio.Value
        End If
        If numAna2scalaInizio.Value > numAna2scalaFine.Value Then
            numAna2scalaFine.Value = numAna2scalaInizio.Value
        End If
        If numAna2scalaEngInizio.Value > numAna2scalaEngFine.Value Then
            numAna2scalaEngFine.Value = numAna2scalaEngInizio.Value
        End If
        If cmbAna1Tipo.SelectedIndex <> 0 Then
            If numAna1scalaFine.Value > 30000 Then
                numAna1scalaFine.Value = 30000
                numAna1scalaInizio.Value = 0
            End If
        Else
            If numAna1scalaFine.Value > 20000 Then
                numAna1scalaFine.Value = 20000
                numAna1scalaInizio.Value = 0
            End If
        End If
        If cmbAna2Tipo.SelectedIndex <> 0 Then
            If numAna2scalaFine.Value > 30000 Then
                numAna2scalaFine.Value = 30000
                numAna2scalaInizio.Value = 0
            End If
        Else
            If numAna2scalaFine.Value > 20000 Then
                numAna2scalaFine.Value = 20000
                numAna2scalaInizio.Value = 0
            End If
        End If
        enablePortCheck = True
    End Sub

    Private Sub cmb485parity1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb485parity1.SelectedIndexChanged
        checkRS485()
    End Sub

    Private Sub cmb485stopBits1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb485stopBits1.SelectedIndexChanged
        checkRS485()
    End Sub

    Private Sub cmb485parity2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb485parity2.SelectedIndexChanged
        checkRS485()
    End Sub

    Private Sub cmb485stopBits2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb485stopBits2.SelectedIndexChanged
        checkRS485()
    End Sub

    ''' <summary>
    ''' When a channel's parity index is not 0, its stop-bit index is forced to 0. Setting
    ''' SelectedIndex raises SelectedIndexChanged, which calls this method again. That second pass
    ''' finds index 0 and changes nothing, so the recursion ends. Nothing is checked while
    ''' enablePortCheck is False.
    ''' </summary>
    Private Sub checkRS485()
        If enablePortCheck Then
            If cmb485parity1.SelectedIndex <> 0 Then
                If cmb485stopBits1.SelectedIndex <> 0 Then
                    cmb485stopBits1.SelectedIndex = 0
                End If
            End If
            If cmb485parity2.SelectedIndex <> 0 Then
                If cmb485stopBits2.SelectedIndex <> 0 Then
                    cmb485stopBits2.SelectedIndex = 0
                End If
            End If
        End If
    End Sub
#End Region

#End Region

    Private Sub Label45_Click(sender As Object, e As EventArgs) Handles Label45.Click
    End Sub

    ''' <summary>
    ''' Releases the designer component container only when called with disposing True, then lets
    ''' the base form release its own resources.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
