Imports System.IO
Imports System.Reflection
Imports EasyZC8AI

''' <summary>
''' Easy ZC-8AI (015): i lavori della procedura guidata, dalla finestra come la crea il suo avvio, contro il
''' sostituto del modulo su /dev/ttyUSB3 (stubs/devices/015.regs).
''' </summary>
Public Class EasyZC8AITests
    Implements IDisposable

    ''' <summary>
    ''' Passed as the second argument of every Dispositivo the tests create.
    ''' </summary>
    Private Const N As Integer = 3
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own temporary folder,
    ''' which Dispose removes.
    ''' </summary>
    Private ReadOnly mCartella As String = Path.Combine(Path.GetTempPath(), "015_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mForm As Procedura_guidata
    ''' <summary>
    ''' Set by Modulo; tests that make the module stop answering dispose it and set this to Nothing,
    ''' so Dispose skips it.
    ''' </summary>
    Private mModulo As Dispositivo

    Public Sub New()
        Directory.CreateDirectory(mCartella)
        ' default_ini is Shared, so each test restores it here; one test later points it at a
        ' missing file.
        Procedura_guidata.default_ini = Path.Combine(Dispositivo.Radice, "015_EasyZC8AI", "src", "default.zc8ai")
        mForm = New Procedura_guidata()
        ' The language and update keys written by the tests land in this file, which Dispose
        ' deletes along with the folder.
        mForm.inifile = Path.Combine(mCartella, "Easy_ZC_8AI.ini")
        ' Nessuna pausa tra le scritture dell'invio: il sostituto non ne ha bisogno.
        GetType(Procedura_guidata).GetField("ritardoMs", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(mForm, 0)
        ' The form must be shown so that its controls are created and their Visible reads true.
        mForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form goes first, then the module if one is still open, and only then the folder with
        ' every file the test wrote.
        mForm.Dispose()
        If mModulo IsNot Nothing Then mModulo.Dispose()
        Directory.Delete(mCartella, True)
    End Sub

#Region "Aiuti"
    ''' <summary>Controllo (campo WithEvents) della finestra.</summary>
    Private Function C(ByVal nome As String) As Object
        ' VB exposes WithEvents fields as non-public properties, so controls are found through
        ' GetProperty. An unknown name gives Nothing, and then GetValue throws
        ' NullReferenceException. The Object result is used late-bound, as in
        ' C(nome).PerformClick().
        Return GetType(Procedura_guidata).GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm, Nothing)
    End Function

    Private Function Campo(ByVal nome As String) As Object
        ' Plain private fields such as inVinizioScala have no property, so they are read through
        ' GetField.
        Return GetType(Procedura_guidata).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm)
    End Function

    ''' <summary>Nome della pagina mostrata.</summary>
    Private Function Pagina() As String
        ' The tests treat the first page of tabControl as the one shown, so navigation is checked
        ' by the name at index 0.
        Return C("tabControl").TabPages(0).Name
    End Function

    Private Sub Clic(ParamArray nomi() As String)
        For Each nome As String In nomi
            ' Handlers run synchronously and in the order given. A click that opens a modal window
            ' blocks until something answers it, so tests wrap such clicks in ConDialoghi or
            ' Rispondi.
            C(nome).PerformClick()
        Next
    End Sub

    Private Sub Modulo(Optional ByVal tabella As String = "015.regs")
        ' Only one module exists at a time: the previous one is disposed before a new one is built
        ' from tabella.
        If mModulo IsNot Nothing Then mModulo.Dispose()
        mModulo = New Dispositivo(tabella, N)
    End Sub

    ''' <summary>La tabella del modulo con alcuni registri cambiati.</summary>
    Private Function Tabella(ByVal ParamArray righe() As String) As String
        Dim nomeFile As String = Path.Combine(mCartella, "modulo.regs")
        ' Each given line is a register and a value, such as "0 0x1E00", and the lines are
        ' appended after a copy of 015.regs. The file name is fixed, so each call overwrites the
        ' previous table.
        File.WriteAllText(nomeFile, File.ReadAllText(Path.Combine(Dispositivo.Radice, "stubs", "devices", "015.regs")) & String.Join(vbLf, righe) & vbLf)
        Return nomeFile
    End Function

    ''' <summary>Pagina 1 e collegamento manuale alla porta del modulo, fino al menu (pagina 7).</summary>
    Private Function Connetti() As List(Of String)
        ' Next leads from the start page to TabPage30, and manual search opens TabPage1; choosing
        ' the module's port and pressing Next then connects and reaches the menu.
        Clic("btnAvanti", "btnRicercaMan")
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        Return ConDialoghi(Sub() Clic("btnAvanti"))
    End Function

    ''' <summary>
    ''' Esegue azione rispondendo alle finestre modali: la scelta di un file riceve percorso, quelle che gestore
    ''' tratta (True) restano a lui, le altre ricevono risposta. Restituisce i testi delle altre, in ordine.
    ''' </summary>
    Private Function Rispondi(ByVal azione As Action, ByVal percorso As String, Optional ByVal risposta As DialogResult = DialogResult.OK,
                              Optional ByVal gestore As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim testi As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread. A modal window runs its own message loop,
        ' so the ticks keep firing while azione is blocked inside ShowDialog.
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The list is copied first because closing a window changes
                               ' Application.OpenForms during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' The main form is not modal, so only windows opened during
                                   ' azione are handled.
                                   If Not (f.Modal AndAlso f.Visible) Then Continue For
                                   ' A file dialog is recognised by an editable combo box together
                                   ' with an Open or Save button; every file dialog receives the
                                   ' same percorso.
                                   Dim nome As ComboBox = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                                   Dim apri As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text = "Open" OrElse x.Text = "Save")
                                   ' A file dialog is filled only when percorso is given.
                                   ' Otherwise the window is recorded and closed, unless gestore
                                   ' returns True to claim it.
                                   If percorso IsNot Nothing AndAlso nome IsNot Nothing AndAlso apri IsNot Nothing Then
                                       nome.Text = percorso
                                       apri.PerformClick()
                                   ElseIf gestore Is Nothing OrElse Not gestore(f) Then
                                       ' The record is the title, a colon, then the texts of the
                                       ' window's TextBox controls joined by spaces: a window
                                       ' titled Error with one box reading x gives "Error: x".
                                       testi.Add(f.Text & ": " & String.Join(" ", f.Controls.OfType(Of TextBox).Select(Function(x) x.Text)))
                                       ' Setting DialogResult on a modal form closes it and makes
                                       ' ShowDialog return risposta.
                                       f.DialogResult = risposta
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            ' Stopping in Finally keeps the timer from answering windows after an assertion inside
            ' azione fails.
            t.Stop()
            t.Dispose()
        End Try
        Return testi
    End Function

    ''' <summary>Colore del led (il primo pixel della sua immagine).</summary>
    Private Function Led(ByVal nome As String) As Color
        ' Only the top-left pixel is read; callers compare it by ARGB value.
        Return CType(C(nome).BackgroundImage, Bitmap).GetPixel(0, 0)
    End Function
#End Region

    <Fact>
    Public Sub NavigazioneOfflineAvantiIndietroHome()
        ' The whole walk runs inside ConDialoghi and ends by asserting that no window appeared.
        Dim testi As List(Of String) = ConDialoghi(
            Sub()
                Assert.Equal("TabPage35", Pagina())
                Clic("btnAvanti")
                Assert.Equal("TabPage30", Pagina())
                Clic("btnIndietro")
                Assert.Equal("TabPage35", Pagina())
                ' Offline reaches the menu TabPage27 without a module, so the three actions that
                ' need one stay disabled.
                Clic("btnAvanti", "btnOffline")
                Assert.Equal("TabPage27", Pagina())
                Assert.False(C("btnTestCfg").Enabled)
                Assert.False(C("btnLoadStrum").Enabled)
                Assert.False(C("Btn_InviaCfg").Enabled)
                Clic("btnNuovaCfg")
                Dim strada As New List(Of String) From {Pagina()}
                For i As Integer = 1 To 5
                    Clic("btnAvanti")
                    strada.Add(Pagina())
                Next
                ' Five Nexts from TabPage2 skip TabPage6 and end on the summary, TabPage26.
                Assert.Equal(New String() {"TabPage2", "TabPage3", "TabPage4", "TabPage5", "TabPage7", "TabPage26"}, strada)
                ' riepilogo: indirizzo e baud dai dip switch (indice 0), niente immagini dei dip
                Assert.False(C("DratefenGroupBoxProtocol").Enabled)
                Assert.True(C("LabelAddr").Visible)
                Assert.False(C("picSwitchAddr1").Visible)
                strada.Clear()
                For i As Integer = 1 To 5
                    Clic("btnIndietro")
                    strada.Add(Pagina())
                Next
                ' Going back retraces the same pages in reverse and stops on TabPage2.
                Assert.Equal(New String() {"TabPage7", "TabPage5", "TabPage4", "TabPage3", "TabPage2"}, strada)
                ' Five Nexts return to the summary, ButtonTornaMenuCfg then leads to the menu, and
                ' ButtonHome leads to TabPage30.
                Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti", "ButtonTornaMenuCfg")
                Assert.Equal("TabPage27", Pagina())
                Clic("ButtonHome")
                Assert.Equal("TabPage30", Pagina())
            End Sub)
        Assert.Empty(testi)
    End Sub

    <Fact>
    Public Sub TipiDegliIngressiEProtocolloAggiornanoLePagine()
        ConDialoghi(Sub() Clic("btnAvanti", "btnOffline", "btnNuovaCfg"))
        ' A new configuration starts input 1 at type index 0, with low 0 and converted high 10000.
        Assert.Equal(0, CInt(C("cmbIN1tipo").SelectedIndex))
        Assert.Equal(0D, CDec(C("numIN1low").Value))
        Assert.Equal(10000D, CDec(C("numIN1convHigh").Value))
        For i As Integer = 1 To 8
            ' For all eight inputs, type index 2 disables the input's group box and index 1
            ' enables it again.
            C("cmbIN" & i & "tipo").SelectedIndex = 2
            Assert.False(C("gbIN" & i).Enabled, "IN" & i)
            C("cmbIN" & i & "tipo").SelectedIndex = 1
            Assert.True(C("gbIN" & i).Enabled, "IN" & i)
        Next
        ' cmbMBon index 1 enables the protocol group box, and index 0 disables it.
        C("cmbMBon").SelectedIndex = 1
        Assert.True(C("DratefenGroupBoxProtocol").Enabled)
        C("cmbMBon").SelectedIndex = 0
        Assert.False(C("DratefenGroupBoxProtocol").Enabled)

        ' Senza il file predefinito: l'errore, poi la pagina 3 comunque.
        Procedura_guidata.default_ini = Path.Combine(mCartella, "manca.zc8ai")
        ' ButtonHome returns to TabPage30 so that Offline and New configuration can be pressed
        ' again; the first window recorded carries the error.
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("ButtonHome", "btnOffline", "btnNuovaCfg"))
        Assert.Contains("Error loading the default configuration", testi(0))
        Assert.Equal("TabPage2", Pagina())
        ' Dopo l'errore il tipo d'ingresso aggiorna ancora la pagina.
        C("cmbIN1tipo").SelectedIndex = 2
        Assert.False(C("gbIN1").Enabled)
    End Sub

    <Fact>
    Public Sub SalvaEApriFile()
        ' The save dialog writes this file, and later the open dialog reads it back.
        Dim nomeFile As String = Path.Combine(mCartella, "prova.zc8ai")
        ConDialoghi(Sub() Clic("btnAvanti", "btnOffline", "btnNuovaCfg"))
        C("cmbIN2tipo").SelectedIndex = 2
        C("cmbIN7filtro").SelectedIndex = 5
        C("numIN8high").Value = 5000D
        C("cmbMBon").SelectedIndex = 1
        C("NumericUpDownModbusNewAddr").Value = 17D
        C("ComboBoxNewBaud").SelectedIndex = 4
        ' Five Nexts reach the summary page, where the save button is.
        Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        ' Rispondi types nomeFile into the save dialog; any other window would make the list
        ' non-empty.
        Assert.Empty(Rispondi(Sub() Clic("btnSaveCfgFile"), nomeFile))
        Assert.Equal(52, File.ReadAllLines(nomeFile).Length)
        ' A combo box is stored as its text and index ("Not used,2" for index 2), and a numeric
        ' box as the bare number, as in IN8 HIGH and MODBUS ADDRESS.
        Assert.Equal("Not used,2", INI_LEGGI(nomeFile, "CONFIGURATION", "IN2 MODE", ""))
        Assert.Equal("Filter 5,5", INI_LEGGI(nomeFile, "CONFIGURATION", "IN7 FILTER", ""))
        Assert.Equal("5000", INI_LEGGI(nomeFile, "CONFIGURATION", "IN8 HIGH", ""))
        Assert.Equal("17", INI_LEGGI(nomeFile, "CONFIGURATION", "MODBUS ADDRESS", ""))
        ' cmbMBon index 1 is saved as "Software,1".
        Assert.Equal("Software,1", INI_LEGGI(nomeFile, "CONFIGURATION", "MODBUS CONFIGURATION", ""))

        ' Nuova configurazione, poi Modifica > Apri file: tornano i valori salvati (pagina 9).
        Clic("ButtonTornaMenuCfg", "btnNuovaCfg")
        ' The fresh configuration puts IN2 back at index 0, so the values checked after loading
        ' can only come from the file.
        Assert.Equal(0, CInt(C("cmbIN2tipo").SelectedIndex))
        ' Modify configuration from the offline menu opens TabPage28, and a successful load moves
        ' on to TabPage29.
        Clic("ButtonHome", "btnOffline", "btnModCfg")
        Assert.Equal("TabPage28", Pagina())
        Assert.Empty(Rispondi(Sub() Clic("btnLoadFile"), nomeFile))
        Assert.Equal("TabPage29", Pagina())
        Assert.Equal(2, CInt(C("cmbIN2tipo").SelectedIndex))
        Assert.Equal(5, CInt(C("cmbIN7filtro").SelectedIndex))
        Assert.Equal(5000D, CDec(C("numIN8high").Value))
        Assert.Equal(4, CInt(C("ComboBoxNewBaud").SelectedIndex))

        ' Da qui Cambia configurazione: con il protocollo caricato da file la pagina 12 lo segue anche venendo da 13.
        Clic("btnChangeCfg")
        ' IN2 type index 2, loaded from the file, keeps its group box disabled.
        Assert.False(C("gbIN2").Enabled)
        ' Four Nexts reach TabPage7, where the protocol box is enabled because the file held
        ' "Software,1".
        Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        Assert.Equal("TabPage7", Pagina())
        Assert.True(C("DratefenGroupBoxProtocol").Enabled)

        ' Un file a cui manca una chiave: l'errore, e si resta sulla pagina 8.
        File.WriteAllLines(nomeFile, File.ReadAllLines(nomeFile).Where(Function(r) Not r.StartsWith("IN5 LOW")))
        Clic("ButtonHome", "btnOffline", "btnModCfg")
        ' Without the IN5 LOW key the load fails: the first window is the error, and the wizard
        ' stays on TabPage28.
        Dim testi As List(Of String) = Rispondi(Sub() Clic("btnLoadFile"), nomeFile)
        Assert.Contains("Error loading the file", testi(0))
        Assert.Equal("TabPage28", Pagina())
        ' Dopo l'errore il tipo d'ingresso aggiorna ancora la pagina.
        C("cmbIN2tipo").SelectedIndex = 1
        Assert.True(C("gbIN2").Enabled)
    End Sub

    <Fact>
    Public Sub RicercaAutomaticaEStop()
        Modulo()
        ' Automatic search shows TabPage31; Stop returns to TabPage30 and turns Timer3 off.
        Clic("btnAvanti", "btnRicercaAut")
        Assert.Equal("TabPage31", Pagina())
        Clic("btnStopRicAut")
        Assert.Equal("TabPage30", Pagina())
        Assert.False(C("Timer3").Enabled)

        Dim testi As List(Of String) = ConDialoghi(Sub()
                                                       Clic("btnRicercaAut")
                                                       ' The second search runs to the end, waiting up to
                                                       ' 60000 ms for the menu; exactly one window, the
                                                       ' connection message, must appear.
                                                       Attendi(Function() Pagina() = "TabPage27", 60000)
                                                   End Sub)
        Assert.Equal("TabPage27", Pagina())
        Assert.Contains("Connected to ZC-8AI : " & mModulo.Porta & " Addr : 1 Baud : 2400 Parity : None", Assert.Single(testi))
        ' The status box shows the firmware reported by the module.
        Assert.Equal("Connected, FW 100", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub CollegamentoManuale()
        Modulo(Tabella("0 0x1E00"))
        Clic("btnAvanti", "btnRicercaMan")
        ' Manual search opens TabPage1 and starts Timer2, and the port list already holds the
        ' module's port.
        Assert.Equal("TabPage1", Pagina())
        Assert.True(C("Timer2").Enabled)
        Assert.Contains(mModulo.Porta, CType(C("cmbModbusCom").Items, IEnumerable).Cast(Of String))
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        ' Un modulo con un altro ID non viene preso.
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Contains("ZC-8AI not connected", Assert.Single(testi))
        ' The rejected connection leaves the wizard on TabPage1.
        Assert.Equal("TabPage1", Pagina())

        ' A new module with the unchanged table replaces the rejected one, and its port is
        ' selected again.
        Modulo()
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        C("cmbModbusBaud").SelectedIndex = 3
        testi = ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Contains("Connected to ZC-8AI : " & mModulo.Porta & " Addr : 1 Baud : 2400", Assert.Single(testi))
        Assert.Equal("TabPage27", Pagina())
        ' Once connected, Timer2 stops and the actions that need a module are enabled.
        Assert.False(C("Timer2").Enabled)
        Assert.True(C("btnTestCfg").Enabled)
    End Sub

    <Fact>
    Public Sub InvioDalRiepilogoETornaAlMenu()
        Modulo()
        Connetti()
        Clic("btnNuovaCfg")
        C("cmbIN2tipo").SelectedIndex = 2
        C("cmbIN3tipo").SelectedIndex = 1
        C("cmbIN5rej").SelectedIndex = 1
        C("cmbIN7filtro").SelectedIndex = 6
        ' IN1: 0 V vale 2000 e 10 V vale 10000, quindi 0 a -2500 mV e 10000 a 10000 mV
        C("numIN1low").Value = 2000D
        C("NumericUpDownModbusNewAddr").Value = 9D
        C("ComboBoxNewBaud").SelectedIndex = 2
        Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        Assert.Equal("TabPage26", Pagina())
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        ' These are the expected register values after sending. Register 44 takes the new address
        ' 9 and register 45 the baud index 2. Register 26 holds −2500 as an unsigned 16-bit value:
        ' 65536 − 2500 = 63036.
        Dim attesi As New Dictionary(Of Integer, Integer) From {
            {44, 9}, {45, 2}, {26, 65536 - 2500}, {34, 10000}, {27, 0}, {35, 10000}, {200, 47792},
            {308, 1}, {309, 0}, {310, 0}, {306, 47792}, {408, 1}, {409, 1}, {410, 1}, {406, 47792},
            {512, 1}, {506, 47792}, {613, 6}, {606, 47792}}
        For Each a As KeyValuePair(Of Integer, Integer) In attesi
            ' On failure, the message shows the value actually found in the register.
            Assert.True(a.Value = mModulo.Registro(a.Key), "registro " & a.Key & ": " & mModulo.Registro(a.Key))
        Next
        ' After a successful send the button stays enabled for another send.
        Assert.True(C("Btn_InviaCfg").Enabled)

        Clic("ButtonTornaMenuCfg")
        Assert.Equal("TabPage27", Pagina())

        ' Il modulo non risponde piu': l'errore d'invio.
        Clic("btnNuovaCfg", "btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        mModulo.Dispose()
        ' Clearing the field keeps Dispose from disposing the module a second time.
        mModulo = Nothing
        testi = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Error sending the configuration", testi(0))
    End Sub

    <Fact>
    Public Sub LetturaDalModuloEInvioDaPagina9()
        ' 0xFE0C is 65036, which is −500 as a signed 16-bit value.
        Modulo(Tabella("26 0xFE0C", "34 20000", "44 7", "45 3", "309 0", "312 1", "313 5", "610 1"))
        Connetti()
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnModCfg", "btnLoadStrum"))
        Assert.Contains("Configuration read", Assert.Single(testi))
        Assert.Equal("TabPage29", Pagina())
        Assert.Equal(7D, CDec(C("NumericUpDownModbusNewAddr").Value))
        Assert.Equal(3, CInt(C("ComboBoxNewBaud").SelectedIndex))
        Assert.Equal(0, CInt(C("cmbIN1tipo").SelectedIndex))
        Assert.Equal(2, CInt(C("cmbIN2tipo").SelectedIndex))
        Assert.Equal(1, CInt(C("cmbIN7tipo").SelectedIndex))
        Assert.Equal(1, CInt(C("cmbIN1rej").SelectedIndex))
        Assert.Equal(5, CInt(C("cmbIN1filtro").SelectedIndex))
        ' IN1's start of scale comes from register 26 (−500 read as −0.5), and its end of scale
        ' from register 34 (20000 read as 20.0).
        Assert.Equal(-0.5, CType(Campo("inVinizioScala"), Double())(0))
        Assert.Equal(20.0, CType(Campo("inVfineScala"), Double())(0))

        ' Lo stesso inviato dalla pagina 9: tornano gli stessi registri.
        testi = ConDialoghi(Sub() Clic("btnSendStrum"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        ' Sending writes back what was read: 65036 in register 26, the same value set through
        ' 0xFE0C.
        Assert.Equal(65036, mModulo.Registro(26))
        Assert.Equal(20000, mModulo.Registro(34))
        Assert.Equal(7, mModulo.Registro(44))
        Assert.Equal(0, mModulo.Registro(309))
        Assert.Equal(1, mModulo.Registro(610))
        Assert.Equal("TabPage29", Pagina())

        ' Il modulo non risponde: l'errore di lettura e la pagina 1.
        mModulo.Dispose()
        mModulo = Nothing
        ' Back from TabPage29 returns to TabPage28; reading again with no module ends on TabPage30
        ' after the error.
        Clic("btnIndietro")
        Assert.Equal("TabPage28", Pagina())
        testi = ConDialoghi(Sub() Clic("btnLoadStrum"))
        Assert.Contains("Error reading the configuration", testi(0))
        Assert.Equal("TabPage30", Pagina())
    End Sub

    <Fact>
    Public Sub InvioOfflineCercaPrimaIlModulo()
        Dim nomeFile As String = Path.Combine(mCartella, "prova.zc8ai")
        File.Copy(Procedura_guidata.default_ini, nomeFile)
        ' The copied default file gets MODBUS ADDRESS 12, which later appears in register 44.
        INI_SCRIVI(nomeFile, "CONFIGURATION", "MODBUS ADDRESS", "12")
        ' Senza modulo: si torna alla pagina 1 e la lista delle porte riparte.
        Clic("btnAvanti", "btnOffline", "btnModCfg")
        ' Both clicks run inside Rispondi so that the open dialog gets nomeFile. With no module,
        ' the send shows no window and returns to TabPage30 with Timer2 running.
        Dim testi As List(Of String) = Rispondi(Sub() Clic("btnLoadFile", "btnSendStrum"), nomeFile)
        Assert.Empty(testi)
        Assert.Equal("TabPage30", Pagina())
        Assert.True(C("Timer2").Enabled)

        Modulo()
        ' From TabPage30, Offline and Modify configuration lead back to the load page.
        Clic("btnOffline", "btnModCfg")
        testi = Rispondi(Sub() Clic("btnLoadFile", "btnSendStrum"), nomeFile)
        Assert.Contains("Configuration sent", Assert.Single(testi))
        Assert.Equal(12, mModulo.Registro(44))
        Assert.Equal(47792, mModulo.Registro(606))
        ' The send found the module on its own, and that module's port is now selected in
        ' cmbModbusCom.
        Assert.Equal(mModulo.Porta, CStr(C("cmbModbusCom").SelectedItem))
        Assert.Equal("Connected, FW 0", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub InvioAPiuModuli()
        Modulo()
        Connetti()
        ' The configuration is first read from the module, so there is something to clone.
        ConDialoghi(Sub() Clic("btnModCfg", "btnLoadStrum"))
        Clic("btnSendMultipleStrum")
        Assert.Equal("TabPage10", Pagina())
        ' The address 5 set here ends up in register 44 of the module.
        C("numAddrSendMult").Value = 5D
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btn_sendClone"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        Assert.Equal(5, mModulo.Registro(44))
        Assert.Equal("TabPage10", Pagina())

        ' Il modulo non risponde: la pagina del collegamento manuale, con la lista delle porte che riparte.
        mModulo.Dispose()
        mModulo = Nothing
        testi = ConDialoghi(Sub() Clic("btn_sendClone"))
        Assert.Contains("Error sending the configuration", testi(0))
        Assert.Equal("TabPage1", Pagina())
        Assert.True(C("Timer2").Enabled)
    End Sub

    <Fact>
    Public Sub ProvaDalVivo()
        ' Register 27 gets −500 (0xFE0C) and register 36 gets 5000; they appear as −0.5 for IN2's
        ' start of scale and 5 for IN3's end of scale.
        Modulo(Tabella("2 0x8005", "27 0xFE0C", "36 5000"))
        Connetti()
        Clic("btnTestCfg")
        Assert.Equal("TabPage33", Pagina())
        ' Live values arrive after the first reading, so the test waits up to 5000 ms for txtIN8
        ' to be filled.
        Assert.True(Attendi(Function() CStr(C("txtIN8").Text) <> "", 5000))
        ' Expected texts are formatted with the current culture, so the decimal separator matches
        ' the form's.
        Assert.Equal(1.25.ToString("0.00"), CStr(C("txtIN1").Text))
        Assert.Equal(10.ToString("0.00"), CStr(C("txtIN8").Text))
        Assert.Equal((-0.5).ToString(), CStr(C("txtTestIN2inizioScala").Text))
        Assert.Equal(5.ToString(), CStr(C("txtTestIN3fondoScala").Text))
        ' The IN1 fault led is green (0, 200, 0). IN2's led must differ from it, while IN3's led
        ' and the internal error led share its colour.
        Assert.Equal(Color.FromArgb(0, 200, 0).ToArgb(), Led("pbIN1fault").ToArgb())
        Assert.NotEqual(Led("pbIN1fault").ToArgb(), Led("pbIN2fault").ToArgb())
        Assert.Equal(Led("pbIN1fault").ToArgb(), Led("pbIN3fault").ToArgb())
        Assert.Equal(Led("pbIN1fault").ToArgb(), Led("pbErrInt").ToArgb())

        ' Il modulo smette di rispondere: la prova si ferma con il messaggio, pagina 1.
        mModulo.Dispose()
        mModulo = Nothing
        ' The wait runs inside ConDialoghi, so the no-answer message is answered while polling for
        ' TabPage30.
        Dim testi As List(Of String) = ConDialoghi(Sub() Attendi(Function() Pagina() = "TabPage30", 5000))
        Assert.Contains("The module does not answer", Assert.Single(testi))
        ' Timer4 is off once the test stops.
        Assert.False(C("Timer4").Enabled)
    End Sub

    <Fact>
    Public Sub LinguaAiutoAggiornamentiEUscita()
        ' Lingua: la scelta (Italiano) va nell'ini, poi l'avviso di riavvio.
        Dim lingua As Func(Of Form, Boolean) = Function(f)
                                                    ' The language window is handled by picking the
                                                    ' first entry and pressing OK, and it returns True
                                                    ' so it is not recorded. Any other window returns
                                                    ' False and is answered as usual.
                                                    If Not TypeOf f Is Easy_Z_GPRS.frmSelezioneLinguaggio Then Return False
                                                    CType(f.Controls.Find("cmbL", True)(0), ComboBox).SelectedIndex = 0
                                                    CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                                                    Return True
                                                End Function
        Dim testi As List(Of String) = Rispondi(Sub() Clic("LinguaToolStripMenuItem1"), Nothing, gestore:=lingua)
        Assert.Contains("Restart the program", Assert.Single(testi))
        ' The first entry is written to the ini as "it".
        Assert.Equal("it", INI_LEGGI(mForm.inifile, "GENERAL", "LANGUAGE", ""))

        ' Aiuto: nessun file di aiuto sotto Mono, e nessun errore.
        Assert.Empty(ConDialoghi(Sub() Clic("btnHelp", "HelpToolStripMenuItem1")))

        ' Aggiornamenti: il file di stubs/ (stessa versione), una versione nuova (annullata), un file che manca.
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", Path.Combine(Dispositivo.Radice, "stubs", "update", "015.xml"))
        ' UPDATE names the XML file to check and UPDATE-NAME its root element, which is ROOT in
        ' both files used here.
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE-NAME", "ROOT")
        Assert.Contains("up to date", Assert.Single(ConDialoghi(Sub() Clic("ControllaAggiornamentoToolStripMenuItem1"))))
        Dim xml As String = Path.Combine(mCartella, "agg.xml")
        ' Version x900 is reported as new, and that window is answered with Cancel.
        File.WriteAllText(xml, "<ROOT><version>x900</version><url>https://update.invalid/x</url></ROOT>")
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", xml)
        Assert.Contains("new version", Assert.Single(ConDialoghi(Sub() Clic("ControllaAggiornamentoToolStripMenuItem1"), DialogResult.Cancel)))
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", Path.Combine(mCartella, "manca.xml"))
        ' A missing update file gives an error as the first window.
        Assert.Contains("Error checking for updates", ConDialoghi(Sub() Clic("ControllaAggiornamentoToolStripMenuItem1"))(0))

        ' Dentro EasySetup resta solo il menu File; Esci chiude la finestra.
        mForm.EasySetupInit()
        ' EasySetupInit reduces the main menu to the single File item.
        Assert.Equal("File", Assert.Single(mForm.MainMenuStrip.Items.Cast(Of ToolStripItem)).Text)
        ' Exit hides the form, so Visible reads False afterwards.
        Clic("ExitToolStripMenuItem")
        Assert.False(mForm.Visible)
    End Sub

End Class
