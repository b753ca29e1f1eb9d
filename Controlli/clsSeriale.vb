Imports System.IO.Ports

Namespace Global.Controlli

    ''' <summary>
    ''' Porta seriale: apertura, chiusura, invio e ricezione su un System.IO.Ports.SerialPort.
    ''' </summary>
    Public Class clsSeriale

        Private mPort As SerialPort
        Private mLog As clsLog

        Public Sub New()
        End Sub

        ''' <summary>
        ''' La porta aperta, per clsModbus e clsModem (Nothing finche' non si apre).
        ''' </summary>
        Friend ReadOnly Property Port() As SerialPort
            Get
                Return mPort
            End Get
        End Property

        ''' <summary>
        ''' Nomi delle porte seriali presenti; mai Nothing.
        ''' </summary>
        Public Function Get_Serial() As String()
            Dim nomi() As String = SerialPort.GetPortNames()
            If nomi Is Nothing Then Return New String() {}
            Return nomi
        End Function

        ''' <summary>
        ''' Chiude la porta aperta e apre quella richiesta; lancia un'eccezione se non si apre.
        ''' </summary>
        Public Sub Serial_Open(ByVal port As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer, ByVal stopBits As StopBits, ByVal timeoutMs As Integer, ByVal handshake As Handshake)
            Serial_Close()
            mPort = New SerialPort(port, baud, parity, dataBits, stopBits)
            mPort.Handshake = handshake
            mPort.ReadTimeout = timeoutMs
            mPort.WriteTimeout = timeoutMs
            mPort.Open()
        End Sub

        Public Function Serial_isOpen() As Boolean
            Return mPort IsNot Nothing AndAlso mPort.IsOpen
        End Function

        ''' <summary>
        ''' Chiude la porta se aperta; non lancia eccezioni.
        ''' </summary>
        Public Sub Serial_Close()
            Try
                If Serial_isOpen() Then mPort.Close()
            Catch ex As Exception
            End Try
        End Sub

        Public Sub setDTR(ByVal value As Boolean)
            mPort.DtrEnable = value
        End Sub

        Public Sub setRTS(ByVal value As Boolean)
            mPort.RtsEnable = value
        End Sub

        ''' <summary>
        ''' Da qui in poi ogni invio e ricezione finisce nel log (TX / RX e i byte in esadecimale).
        ''' </summary>
        Public Sub setLog(ByVal log As clsLog)
            mLog = log
        End Sub

        Public Sub Serial_Send(ByVal data() As Byte)
            mPort.Write(data, 0, data.Length)
            Registra("TX", data)
        End Sub

        ''' <summary>
        ''' I byte ricevuti finora; vuoto se non ce ne sono. Non attende.
        ''' </summary>
        Public Function Serial_Receive() As Byte()
            If Not Serial_isOpen() Then Return New Byte() {}
            Dim n As Integer = mPort.BytesToRead
            Dim dati(n - 1) As Byte
            If n > 0 Then n = mPort.Read(dati, 0, n)
            If n < dati.Length Then ReDim Preserve dati(n - 1)
            Registra("RX", dati)
            Return dati
        End Function

        Friend Sub Registra(ByVal verso As String, ByVal dati() As Byte)
            If mLog Is Nothing OrElse dati.Length = 0 Then Return
            mLog.Add(verso & " " & BitConverter.ToString(dati).Replace("-", " "))
        End Sub

    End Class

End Namespace
