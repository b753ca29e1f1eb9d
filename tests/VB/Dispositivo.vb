Imports System.IO

' I test non girano in parallelo: condividono le porte /dev/ttyUSB<N> e lo schermo.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Avvia il sostituto del modulo (stubs/modbus_slave.py) con una tabella di registri su /dev/ttyUSB&lt;n&gt;
''' e lo ferma a Dispose; Registro legge la tabella salvata dopo le scritture.
''' </summary>
Public Class Dispositivo
    Implements IDisposable

    Public ReadOnly Porta As String
    Private ReadOnly mSalvataggio As String = Path.GetTempFileName()
    Private ReadOnly mProcesso As Process
    Private mFermato As Boolean

    Public Shared ReadOnly Property Radice() As String
        Get
            Return GetType(Dispositivo).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyMetadataAttribute), False).
                Cast(Of Reflection.AssemblyMetadataAttribute).First(Function(a) a.Key = "Radice").Value
        End Get
    End Property

    Public Sub New(ByVal tabella As String, Optional ByVal n As Integer = 0, Optional ByVal indirizzo As Integer = 1)
        Porta = "/dev/ttyUSB" & n
        Dim tabellaFile As String = If(IO.File.Exists(tabella), tabella, Path.Combine(Radice, "stubs", "devices", tabella))
        mProcesso = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" --table ""{1}"" --link {2} --address {3} --save ""{4}""",
            Path.Combine(Radice, "stubs", "modbus_slave.py"), tabellaFile, Porta, indirizzo, mSalvataggio)) With {.UseShellExecute = False})
        Dim attesa As Integer = 0
        While (Not IO.File.Exists(Porta) OrElse New FileInfo(mSalvataggio).Length = 0) AndAlso attesa < 100
            Threading.Thread.Sleep(50)
            attesa += 1
        End While
    End Sub

    ''' <summary>
    ''' Valore del registro nella tabella salvata dal sostituto (-1 se manca).
    ''' </summary>
    Public Function Registro(ByVal indirizzo As Integer) As Integer
        For Each riga As String In File.ReadAllLines(mSalvataggio)
            Dim campi() As String = riga.Split(" "c)
            If CInt(campi(0)) = indirizzo Then Return CInt(campi(1))
        Next
        Return -1
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If mFermato Then Return
        mFermato = True
        Termina(mProcesso)
        File.Delete(mSalvataggio)
    End Sub

    ' Segnali e collegamenti con le chiamate di sistema: un processo "kill" o "ln" per ognuno, a centinaia in una
    ' esecuzione, a volte fa cadere l'host dei test sotto Mono.
    Private Declare Function kill Lib "libc" (ByVal pid As Integer, ByVal sig As Integer) As Integer
    Private Declare Function symlink Lib "libc" (ByVal origine As String, ByVal collegamento As String) As Integer
    Private Declare Function unlink Lib "libc" (ByVal percorso As String) As Integer

    ''' <summary>
    ''' Ferma un sostituto con SIGTERM (toglie il suo collegamento /dev/ttyUSB&lt;n&gt; e salva) e ne attende la fine.
    ''' </summary>
    Public Shared Sub Termina(ByVal p As Process)
        If Not p.HasExited Then
            kill(p.Id, 15)
            p.WaitForExit(3000)
        End If
        p.Dispose()
    End Sub

    ''' <summary>
    ''' Crea (o rifa') il collegamento simbolico collegamento -&gt; origine.
    ''' </summary>
    Public Shared Sub Collega(ByVal origine As String, ByVal collegamento As String)
        unlink(collegamento)
        symlink(origine, collegamento)
    End Sub

End Class
