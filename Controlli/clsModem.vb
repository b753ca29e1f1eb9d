Imports System.Text

Namespace Global.Controlli

    ''' <summary>
    ''' Comandi AT verso un modem su una clsSeriale; le risposte si leggono riga per riga.
    ''' </summary>
    Public Class clsModem

        Private mCom As clsSeriale
        Private mRicezione As Boolean
        Private mRighe As New Queue(Of String)
        Private mParziale As String = ""
        Private mUltimoComando As String = ""
        Private mConfig() As String = New String() {"", "", ""}
        Private mTimeout As Integer

        Public Sub Modem_setSerial(ByVal s As clsSeriale)
            mCom = s
        End Sub

        ''' <summary>
        ''' True: svuota la coda e comincia a raccogliere le righe ricevute.
        ''' </summary>
        Public Sub EnableRxHandler(ByVal enable As Boolean)
            mRicezione = enable
            If enable Then
                mRighe.Clear()
                mParziale = ""
            End If
        End Sub

        ''' <summary>
        ''' Memorizza la configurazione; nessun traffico.
        ''' </summary>
        Public Sub Set_Modem_Config(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal timeoutMs As Integer)
            mConfig = New String() {s1, s2, s3}
            mTimeout = timeoutMs
        End Sub

        ''' <summary>
        ''' Invia "AT" &amp; cmd &amp; CR (cmd senza "AT").
        ''' </summary>
        Public Sub Send_AT(ByVal cmd As String)
            mUltimoComando = "AT" & cmd
            mCom.Serial_Send(Encoding.ASCII.GetBytes(mUltimoComando & vbCr))
        End Sub

        ''' <summary>
        ''' La riga ricevuta piu' vecchia ancora in coda, "" se non ce ne sono; l'eco del comando e le righe vuote si scartano.
        ''' </summary>
        Public Function Get_Next_Reply() As String
            If mRicezione AndAlso mCom IsNot Nothing Then
                mParziale &= Encoding.ASCII.GetString(mCom.Serial_Receive())
                Dim fine As Integer = mParziale.LastIndexOfAny(New Char() {ChrW(13), ChrW(10)})
                If fine >= 0 Then
                    For Each riga As String In mParziale.Substring(0, fine).Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
                        If riga.Trim() <> "" AndAlso riga.Trim() <> mUltimoComando Then mRighe.Enqueue(riga.Trim())
                    Next
                    mParziale = mParziale.Substring(fine + 1)
                End If
            End If
            If mRighe.Count = 0 Then Return ""
            Return mRighe.Dequeue()
        End Function

    End Class

End Namespace
