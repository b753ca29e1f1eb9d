Imports System.IO.Ports

Namespace Global.Controlli

    ''' <summary>
    ''' Master Modbus RTU (FC03, FC06, FC16) su una clsSeriale. Ogni richiesta blocca il chiamante;
    ''' in caso di errore restituisce un array vuoto, senza eccezioni.
    ''' </summary>
    Public Class clsModbus

        Private mCom As clsSeriale

        ''' <summary>Tentativi per richiesta (almeno uno).</summary>
        Public Property nRetry As Integer = 3
        ''' <summary>Indirizzo dello slave.</summary>
        Public Property Address As Integer = 1
        ''' <summary>Attesa della risposta in ms.</summary>
        Public Property Timeout As Integer = 1000

        Public Sub New()
        End Sub

        Public Sub Modbus_setSerial(ByRef s As clsSeriale)
            mCom = s
        End Sub

        ''' <summary>
        ''' FC03: count valori 0..65535, oppure un array vuoto.
        ''' </summary>
        Public Function Read_Holding_Registers(ByVal address As Long, ByVal count As Integer) As Integer()
            If address < 0 OrElse address > 65535 OrElse count < 1 OrElse count > 125 Then Return New Integer() {}
            Dim risposta() As Byte = Richiesta(New Byte() {3, CByte(address >> 8), CByte(address And &HFF), CByte(count >> 8), CByte(count And &HFF)}, 5 + 2 * count)
            If risposta.Length = 0 OrElse risposta(2) <> 2 * count Then Return New Integer() {}
            Dim valori(count - 1) As Integer
            For i As Integer = 0 To count - 1
                valori(i) = CInt(risposta(3 + 2 * i)) * 256 + risposta(4 + 2 * i)
            Next
            Return valori
        End Function

        ''' <summary>
        ''' FC06 dei 16 bit bassi di value: la risposta (eco della richiesta), oppure un array vuoto.
        ''' </summary>
        Public Function Write_Single_Register(ByVal address As Long, ByVal value As Integer) As Byte()
            If address < 0 OrElse address > 65535 Then Return New Byte() {}
            Return Richiesta(New Byte() {6, CByte(address >> 8), CByte(address And &HFF), CByte((value >> 8) And &HFF), CByte(value And &HFF)}, 8)
        End Function

        ''' <summary>
        ''' FC16 di data(0..count-1), 16 bit bassi ciascuno: la risposta di 8 byte, oppure un array vuoto.
        ''' </summary>
        Public Function Write_Multiple_Register(ByVal address As Long, ByVal count As Integer, ByRef data() As Integer) As Byte()
            If address < 0 OrElse address > 65535 OrElse count < 1 OrElse count > 123 OrElse data Is Nothing OrElse data.Length < count Then Return New Byte() {}
            Dim pdu(5 + 2 * count) As Byte
            pdu(0) = 16
            pdu(1) = CByte(address >> 8)
            pdu(2) = CByte(address And &HFF)
            pdu(3) = CByte(count >> 8)
            pdu(4) = CByte(count And &HFF)
            pdu(5) = CByte(2 * count)
            For i As Integer = 0 To count - 1
                pdu(6 + 2 * i) = CByte((data(i) >> 8) And &HFF)
                pdu(7 + 2 * i) = CByte(data(i) And &HFF)
            Next
            Return Richiesta(pdu, 8)
        End Function

        ''' <summary>
        ''' Invia indirizzo + pdu + CRC e attende lunghezzaAttesa byte; fino a nRetry tentativi.
        ''' </summary>
        Private Function Richiesta(ByVal pdu() As Byte, ByVal lunghezzaAttesa As Integer) As Byte()
            Dim frame(pdu.Length + 2) As Byte
            frame(0) = CByte(Address And &HFF)
            Array.Copy(pdu, 0, frame, 1, pdu.Length)
            Dim crc As UShort = clsCRC.CRC16(frame, frame.Length - 2)
            frame(frame.Length - 2) = CByte(crc And &HFF)
            frame(frame.Length - 1) = CByte(crc >> 8)
            For tentativo As Integer = 1 To Math.Max(1, nRetry)
                Try
                    Dim risposta() As Byte = Scambio(frame, lunghezzaAttesa)
                    If risposta.Length = lunghezzaAttesa AndAlso risposta(0) = frame(0) AndAlso risposta(1) = frame(1) AndAlso CrcValido(risposta) Then Return risposta
                Catch ex As Exception
                End Try
            Next
            Return New Byte() {}
        End Function

        ''' <summary>
        ''' Un invio e la sua risposta: si ferma alla lunghezza attesa, a una risposta d'eccezione (5 byte) o al Timeout.
        ''' </summary>
        Private Function Scambio(ByVal frame() As Byte, ByVal lunghezzaAttesa As Integer) As Byte()
            If mCom Is Nothing OrElse Not mCom.Serial_isOpen() Then Return New Byte() {}
            Dim porta As SerialPort = mCom.Port
            porta.DiscardInBuffer()
            porta.Write(frame, 0, frame.Length)
            mCom.Registra("TX", frame)
            Dim ricevuti As New List(Of Byte)
            Dim scadenza As DateTime = DateTime.Now.AddMilliseconds(Timeout)
            While ricevuti.Count < lunghezzaAttesa AndAlso DateTime.Now < scadenza
                Dim n As Integer = porta.BytesToRead
                If n > 0 Then
                    Dim buf(n - 1) As Byte
                    n = porta.Read(buf, 0, n)
                    For i As Integer = 0 To n - 1
                        ricevuti.Add(buf(i))
                    Next
                    If ricevuti.Count >= 5 AndAlso (ricevuti(1) And &H80) <> 0 Then Exit While
                Else
                    Threading.Thread.Sleep(2)
                End If
            End While
            mCom.Registra("RX", ricevuti.ToArray())
            Return ricevuti.ToArray()
        End Function

        Private Shared Function CrcValido(ByVal r() As Byte) As Boolean
            Dim crc As UShort = clsCRC.CRC16(r, r.Length - 2)
            Return r(r.Length - 2) = (crc And &HFF) AndAlso r(r.Length - 1) = (crc >> 8)
        End Function

    End Class

End Namespace
