Imports System.IO
Imports System.IO.Ports
Imports Controlli

''' <summary>
''' clsModbus contro il sostituto del modulo: letture, scritture, slave muto, risposta d'eccezione.
''' </summary>
Public Class ModbusTests
    Implements IDisposable

    ''' <summary>
    ''' Starts the slave stub with the prova.regs table on /dev/ttyUSB0 at address 1; the
    ''' constructor returns once the port link and the saved table exist.
    ''' </summary>
    Private ReadOnly mDispositivo As New Dispositivo(Path.Combine(Dispositivo.Radice, "tests", "VB", "prova.regs"))
    Private ReadOnly mCom As New clsSeriale()
    Private ReadOnly mRtu As New clsModbus()

    Public Sub New()
        ' The port must be open before Modbus_setSerial hands it to clsModbus.
        mCom.Serial_Open(mDispositivo.Porta, 19200, Parity.None, 8, StopBits.One, 500, Handshake.None)
        mRtu.Modbus_setSerial(mCom)
        mRtu.Timeout = 300
    End Sub

    <Fact>
    Public Sub LetturaFC03()
        Assert.Equal(New Integer() {20, 1, 65535}, mRtu.Read_Holding_Registers(0, 3))
    End Sub

    <Fact>
    Public Sub ScritturaFC06EFC16()
        ' A write reply is an 8-byte frame: address, function, register, value and CRC.
        Assert.Equal(8, mRtu.Write_Single_Register(5, 70000).Length)
        ' Registers hold 16 bits, so 70000 is read back as 70000 - 65536 = 4464.
        Assert.Equal(70000 And &HFFFF, mRtu.Read_Holding_Registers(5, 1)(0))
        Dim dati() As Integer = {7, 8, 9}
        ' Only the first 2 of the 3 values are written, so register 12 stays 0.
        Assert.Equal(8, mRtu.Write_Multiple_Register(10, 2, dati).Length)
        Assert.Equal(New Integer() {7, 8, 0}, mRtu.Read_Holding_Registers(10, 3))
        Assert.Equal(8, mDispositivo.Registro(11))
        ' A count of 4 with only 3 values gives an empty result, not a frame.
        Assert.Empty(mRtu.Write_Multiple_Register(10, 4, dati))
    End Sub

    <Fact>
    Public Sub SlaveMutoDopoNRetryTentativi()
        ' The stub answers only on address 1, so every attempt times out; two attempts of 300 ms
        ' give about 600 ms, inside 550 to 1500.
        mRtu.Address = 7
        mRtu.nRetry = 2
        Dim inizio As DateTime = DateTime.Now
        Assert.Empty(mRtu.Read_Holding_Registers(0, 1))
        Assert.InRange((DateTime.Now - inizio).TotalMilliseconds, 550, 1500)
    End Sub

    <Fact>
    Public Sub EccezioneEPortaChiusa()
        ' The stub's exception replies come back as empty arrays.
        Assert.Empty(mRtu.Read_Holding_Registers(18, 5))
        Assert.Empty(mRtu.Write_Single_Register(500, 1))
        mCom.Serial_Close()
        ' A closed port also gives an empty array rather than an exception.
        Assert.Empty(mRtu.Read_Holding_Registers(0, 1))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mCom.Serial_Close()
        mDispositivo.Dispose()
    End Sub

End Class

''' <summary>
''' clsINI: valori predefiniti, scrittura e rilettura, sostituzione sul posto, chiavi di una sezione.
''' </summary>
Public Class IniTests
    Implements IDisposable

    ''' <summary>
    ''' The path is two folders deep in a unique temp folder, which Dispose deletes whole.
    ''' </summary>
    Private ReadOnly mFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString(), "sub", "prova.ini")

    <Fact>
    Public Sub PredefinitiPerFileSezioneChiaveMancanti()
        Assert.Equal("en", INI_LEGGI(mFile, "Lingua", "cult", "en"))
        Directory.CreateDirectory(Path.GetDirectoryName(mFile))
        ' The ; line hides k, and k2 has spaces around the =.
        File.WriteAllText(mFile, "[A]" & vbCrLf & "; k=commento" & vbCrLf & "k2 = v" & vbCrLf)
        Assert.Equal("ND,0", INI_LEGGI(mFile, "B", "k2", "ND,0"))
        Assert.Equal("0", INI_LEGGI(mFile, "A", "k", "0"))
        ' Sections and keys match regardless of case, and the value is trimmed.
        Assert.Equal("v", clsINI.INI_LEGGI(mFile, "a", "K2", ""))
        Assert.Empty(INI_LEGGI(mFile, "B"))
    End Sub

    <Fact>
    Public Sub ScritturaSostituzioneEChiavi()
        INI_SCRIVI(mFile, "Uno", "a", "1")
        INI_SCRIVI(mFile, "Due", "b", "x = y")
        INI_SCRIVI(mFile, "Uno", "c", Nothing)
        ' Rewrites the existing a line in place with the new casing; Nothing was stored as an
        ' empty value.
        INI_SCRIVI(mFile, "uno", "A", "3")
        Assert.Equal(New String() {"[Uno]", "A=3", "c=", "[Due]", "b=x = y"}, File.ReadAllLines(mFile))
        Assert.Equal("x = y", INI_LEGGI(mFile, "Due", "b", ""))
        Assert.Equal(New String() {"A", "c"}, INI_LEGGI(mFile, "Uno"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Path.GetDirectoryName(Path.GetDirectoryName(mFile)), True)
    End Sub

End Class
