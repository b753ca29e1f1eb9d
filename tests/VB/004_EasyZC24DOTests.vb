Imports System.IO
Imports System.Reflection
Imports EasyZC24DO

''' <summary>
''' Easy ZC-24DO (004): i lavori della procedura guidata, dalla finestra come la crea il suo avvio, contro il
''' sostituto del modulo su /dev/ttyUSB2 (stubs/devices/004.regs).
''' </summary>
Public Class EasyZC24DOTests
    Implements IDisposable

    Private Const N As Integer = 2
    Private ReadOnly mCartella As String = Path.Combine(Path.GetTempPath(), "004_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mForm As Procedura_guidata
    Private mModulo As Dispositivo

    Public Sub New()
        Directory.CreateDirectory(mCartella)
        ' La configurazione predefinita distribuita con la parte.
        Procedura_guidata.default_ini = Path.Combine(Dispositivo.Radice, "004_EasyZC24DO", "src", "default.zc24do")
        mForm = New Procedura_guidata()
        ' inifile is reachable here without reflection. It is set before Show, so the form's
        ' settings stay in the temporary folder.
        mForm.inifile = Path.Combine(mCartella, "Easy_ZC_24DO.ini")
        mForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form's serial connection is closed before the form is disposed. Then the stub is
        ' released and the temporary folder deleted.
        mForm.mCom.Serial_Close()
        mForm.Dispose()
        If mModulo IsNot Nothing Then mModulo.Dispose()
        Directory.Delete(mCartella, True)
    End Sub

#Region "Aiuti"
    ''' <summary>Controllo (campo WithEvents) della finestra.</summary>
    Private Function C(ByVal nome As String) As Object
        Return GetType(Procedura_guidata).GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm, Nothing)
    End Function

    ''' <summary>Lo stato della procedura (la pagina mostrata e' tabs(stato)).</summary>
    Private Function Stato() As Integer
        ' stato is the wizard's own page index, and tabs maps it to a TabPage. The assert makes
        ' every Stato() call also check that the page in slot 0 of the tab control is tabs(stato).
        Dim s As Integer = CInt(GetType(Procedura_guidata).GetField("stato", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm))
        Dim tabs() As TabPage = GetType(Procedura_guidata).GetField("tabs", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm)
        Assert.Same(tabs(s), C("TabControl1").TabPages(0))
        Return s
    End Function

    Private Sub Clic(ParamArray nomi() As String)
        For Each nome As String In nomi
            ' Clicks go straight to PerformClick in the given order, without moving the focus
            ' first.
            C(nome).PerformClick()
        Next
    End Sub

    Private Sub Modulo(Optional ByVal tabella As String = "004.regs", Optional ByVal indirizzo As Integer = 1)
        If mModulo IsNot Nothing Then mModulo.Dispose()
        ' indirizzo is the Modbus address the stub answers. Tests pass 2 or 3 when the wizard,
        ' searching at address 1, must get no reply.
        mModulo = New Dispositivo(tabella, N, indirizzo)
    End Sub

    ''' <summary>La tabella di 004 con alcune righe cambiate, in un file del test.</summary>
    Private Function Tabella(ParamArray righe() As String) As String
        ' A new GUID-named file is made on each call, so one test can create several tables
        ' without overwriting them.
        Dim f As String = Path.Combine(mCartella, Guid.NewGuid().ToString("N") & ".regs")
        File.WriteAllText(f, File.ReadAllText(Path.Combine(Dispositivo.Radice, "stubs", "devices", "004.regs")) & String.Join(vbLf, righe) & vbLf)
        Return f
    End Function

    Private Function Porte() As List(Of String)
        ' The items are cast to String, so the port list holds only strings, which is what
        ' Contains compares.
        Return CType(C("cmbModbusCom"), ComboBox).Items.Cast(Of String).ToList()
    End Function

    ''' <summary>Connessione manuale alla porta del modulo: pagina 4, poi Avanti; restituisce i messaggi.</summary>
    Private Function Connetti() As List(Of String)
        ' Page 4 is the manual port choice. The port is selected there, and the dialogs of the
        ' final Avanti are returned.
        Clic("btnAvanti", "btnRicercaMan")
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        Return ConDialoghi(Sub() Clic("btnAvanti"))
    End Function

    ''' <summary>Il LED dell'uscita n e' acceso (immagine verde).</summary>
    Private Function Acceso(ByVal n As Integer) As Boolean
        ' Only the top-left pixel is checked: a green channel of exactly 200 means the LED image
        ' is lit.
        Return CType(C("PictureOUT" & n).BackgroundImage, Bitmap).GetPixel(0, 0).G = 200
    End Function

    Private Function Ini(ByVal chiave As String) As String
        ' "(manca)" is returned for a missing key, so tests can tell an unset key from one written
        ' with any value.
        Return INI_LEGGI(mForm.inifile, "GENERAL", chiave, "(manca)")
    End Function

    ''' <summary>
    ''' Esegue azione rispondendo alle finestre modali: la scelta di un file riceve percorso, quelle che gestore
    ''' tratta (True) restano a lui, le altre ricevono OK. Restituisce i testi delle altre, in ordine.
    ''' </summary>
    Private Function Rispondi(ByVal azione As Action, Optional ByVal percorso As String = Nothing, Optional ByVal gestore As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim testi As New List(Of String)
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not (f.Modal AndAlso f.Visible) Then Continue For
                                   Dim nome As ComboBox = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                                   Dim apri As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text = "Open" OrElse x.Text = "Save")
                                   ' The file-dialog branch needs percorso. Without it, a file
                                   ' dialog is handled like any other modal form.
                                   If percorso IsNot Nothing AndAlso nome IsNot Nothing AndAlso apri IsNot Nothing Then
                                       nome.Text = percorso
                                       apri.PerformClick()
                                   ElseIf gestore Is Nothing OrElse Not gestore(f) Then
                                       ' TextBoxBase covers TextBox and RichTextBox alike, so
                                       ' message text shown in either is recorded.
                                       testi.Add(f.Text & ": " & String.Join(" ", f.Controls.OfType(Of TextBoxBase).Select(Function(x) x.Text)))
                                       f.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            ' The Finally stops and disposes the timer even when azione throws, so no tick answers
            ' dialogs after this call.
            azione()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return testi
    End Function
#End Region

    <Fact>
    Public Sub AvantiIndietroEHome()
        ' The whole walk runs inside ConDialoghi, and the final Assert.Empty proves that plain
        ' navigation opens no dialog.
        Dim testi As List(Of String) = ConDialoghi(
            Sub()
                Clic("btnAvanti")
                Assert.Equal(1, Stato())
                Clic("btnIndietro")
                Assert.Equal(0, Stato())
                ' The offline path from page 1 skips connecting, and a new configuration starts on
                ' page 6.
                Clic("btnAvanti", "btnOffline", "btnNuovaCfg")
                Assert.Equal(6, Stato())
                Dim strada As New List(Of Integer)
                For i As Integer = 1 To 3
                    Clic("btnAvanti")
                    strada.Add(Stato())
                Next
                For i As Integer = 1 To 3
                    Clic("btnIndietro")
                    strada.Add(Stato())
                Next
                ' Forward from 6 goes 13, 14, 7, and back retraces 14, 13, 6.
                Assert.Equal(New Integer() {13, 14, 7, 14, 13, 6}, strada)
                ' CANopen salta la pagina 14, anche tornando indietro.
                C("ComboBoxProtType").SelectedIndex = 1
                ' With protocol index 1, two Avanti from page 6 reach 7, and back from 7 gives 13.
                Clic("btnAvanti", "btnAvanti")
                Assert.Equal(7, Stato())
                Clic("btnIndietro")
                Assert.Equal(13, Stato())
                ' ButtonHome returns to page 1, the choice between search modes.
                Clic("ButtonHome")
                Assert.Equal(1, Stato())
            End Sub)
        Assert.Empty(testi)
    End Sub

    <Fact>
    Public Sub RicercaAutomaticaEStop()
        Modulo()
        Clic("btnAvanti", "btnRicercaAut")
        Assert.Equal(2, Stato())
        Clic("btnStopRicAut")
        ' The condition is never true, so this just waits 200 ms for the stopped search to settle
        ' before page and timer are checked.
        Attendi(Function() False, 200)
        Assert.Equal(1, Stato())
        Assert.False(C("Timer3").Enabled)

        Dim testi As List(Of String) = ConDialoghi(Sub()
                                                       Clic("btnRicercaAut")
                                                       ' The automatic search may try many ports and
                                                       ' settings, so up to 120 s is allowed for it to
                                                       ' reach page 8.
                                                       Attendi(Function() Stato() = 8, 120000)
                                                   End Sub)
        Assert.Equal(8, Stato())
        ' The single dialog reports the port, address 1, 2400 baud and no parity, where the stub
        ' was found.
        Assert.Contains("Connected to ZC-24DO : " & mModulo.Porta & " Addr : 1 Baud : 2400 Parity : None", Assert.Single(testi))
        Assert.Equal("Connected, FW 100", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub ConnessioneManualeConPorteAggiornate()
        Clic("btnAvanti", "btnRicercaMan")
        Assert.Equal(4, Stato())
        Assert.DoesNotContain("/dev/ttyUSB" & N, Porte())
        ' Il modulo collegato dopo compare nell'elenco al giro seguente (ogni 3 s).
        Modulo()
        ' The stub created after page 4 opened must appear in the list within 5 s, through the
        ' periodic refresh.
        Assert.True(Attendi(Function() Porte().Contains(mModulo.Porta), 5000))
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Equal(8, Stato())
        Assert.Contains("ZC-24DO found", Assert.Single(testi))
        Assert.Equal("Connected, FW 100", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub ProvaRifiutaAltroIdEModuloMuto()
        ' Un modulo con un altro ID, poi il modulo giusto a un altro indirizzo: nessuno e' accettato.
        Modulo(Tabella("0 0x2200"))
        Assert.Contains("No ZC-24DO answers", Assert.Single(Connetti()))
        Assert.Equal(4, Stato())
        Assert.Equal("Not connected", CStr(C("txtStato").Text))
        ' The right table at address 2 is not found either, because the wizard asks address 1.
        Modulo("004.regs", 2)
        Assert.Contains("No ZC-24DO answers", Assert.Single(ConDialoghi(Sub() Clic("btnAvanti"))))
        Assert.Equal(4, Stato())
    End Sub

    <Fact>
    Public Sub OfflineLaSpedizioneCercaPrimaIlModulo()
        ' Register 16 starts at 0, so the send can be seen writing 256 into it.
        Modulo(Tabella("16 0"))
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnAvanti", "btnOffline"))
        ' Offline, the test and read buttons are disabled, since there is no module to talk to.
        Assert.False(C("btnTestCfg").Enabled)
        Assert.False(C("btnLoadStrum").Enabled)
        ' Sending from the offline path first looks for the module. The stub is found, its port
        ' selected and the status updated, then the configuration is written.
        testi = ConDialoghi(Sub() Clic("btnNuovaCfg", "btnAvanti", "btnAvanti", "btnAvanti", "Btn_InviaCfg"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        Assert.Equal(256, mModulo.Registro(16))
        Assert.Equal(49568, mModulo.Registro(200))
        Assert.Equal(mModulo.Porta, CStr(C("cmbModbusCom").SelectedItem))
        Assert.Equal("Connected, FW 100", CStr(C("txtStato").Text))

        ' Nessun modulo a 2400 baud, indirizzo 1: niente spedito, si torna alla pagina 1 con l'elenco porte.
        Modulo("004.regs", 3)
        testi = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Empty(testi)
        Assert.Equal(1, Stato())
        Assert.True(C("Timer2").Enabled)
        Assert.Equal(0, mModulo.Registro(200))
    End Sub

    <Fact>
    Public Sub NuovaConfigurazioneSpeditaDalRiepilogo()
        Modulo()
        Connetti()
        Assert.Empty(ConDialoghi(Sub() Clic("btnNuovaCfg")))
        Assert.Equal(1D, CDec(C("ModbusNewAddr").Value))
        C("ModbusNewAddr").Value = 5D
        C("ComboBoxModbusNewParity").SelectedIndex = 2
        C("ComboBoxModbusNewBaud").SelectedIndex = 3
        C("ModbusNewDelay").Value = 10D
        C("CANAddr").Value = 7D
        C("ComboBoxCANBaud").SelectedIndex = 2
        Clic("btnAvanti")
        C("ComboBoxError1").SelectedIndex = 1
        C("ComboBoxError3").SelectedIndex = 1
        C("ComboBoxError24").SelectedIndex = 1
        Clic("btnAvanti")
        C("TrackBarTimeoutFail").Value = 25
        C("ComboBoxModbusFailMode").SelectedIndex = 1
        ' The timeout trackbar value 25 is shown divided by 10.
        Assert.Equal("2.5", CStr(C("TextBoxTimeout").Text))
        Clic("btnAvanti")
        Assert.Equal(7, Stato())
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        ' These are the expected values of registers 8 through 19 in order. Register 16 packs
        ' address 5 in the high byte with parity index 2, and register 19 holds the trackbar value
        ' 25.
        Dim attesi() As Integer = {255, 255, 255, 5, 0, 128, 7, 3, 5 * 256 + 2, 4 * 256 + 10, 1, 25}
        Assert.Equal(attesi, Enumerable.Range(8, 12).Select(Function(r) mModulo.Registro(r)).ToArray())
        Assert.Equal(49568, mModulo.Registro(200))
        Clic("ButtonTornaMenuCfg")
        ' From the summary page, ButtonTornaMenuCfg returns to the menu, page 8.
        Assert.Equal(8, Stato())
    End Sub

    <Fact>
    Public Sub LePagineSeguonoLeScelte()
        ConDialoghi(Sub() Clic("btnAvanti", "btnOffline", "btnNuovaCfg"))
        ' Pagina 6: parametri dai DIP switch, nessun gruppo; da software, quello del protocollo.
        C("ComboBoxParamFrom").SelectedIndex = 0
        ' With ParamFrom index 0 both protocol groups are disabled. Index 1 enables only the group
        ' of the protocol chosen in ComboBoxProtType.
        Assert.False(C("DratefenGroupBoxModbusProt").Enabled)
        Assert.False(C("DratefenGroupBoxCANProt").Enabled)
        C("ComboBoxParamFrom").SelectedIndex = 1
        Assert.True(C("DratefenGroupBoxModbusProt").Enabled)
        C("ComboBoxProtType").SelectedIndex = 1
        Assert.False(C("DratefenGroupBoxModbusProt").Enabled)
        Assert.True(C("DratefenGroupBoxCANProt").Enabled)
        C("ComboBoxProtType").SelectedIndex = 0
        ' Pagina 13 e 14: i gruppi seguono subito la scelta.
        Clic("btnAvanti")
        C("ComboBoxErrorMode").SelectedIndex = 1
        ' Error mode index 1 disables DratefenGroupBoxValoriSicurezza, and fail mode index 1
        ' enables the timeout group. Both react as soon as the combo changes.
        Assert.False(C("DratefenGroupBoxValoriSicurezza").Enabled)
        C("ComboBoxErrorMode").SelectedIndex = 0
        Assert.True(C("DratefenGroupBoxValoriSicurezza").Enabled)
        Clic("btnAvanti")
        C("ComboBoxModbusFailMode").SelectedIndex = 1
        Assert.True(C("DratefenGroupBoxTimeout").Enabled)
        C("ComboBoxModbusFailMode").SelectedIndex = 0
        Assert.False(C("DratefenGroupBoxTimeout").Enabled)
        ' Pagina 7: da software si vede SW1; dai DIP switch le due scritte al suo posto.
        Clic("btnAvanti")
        Assert.True(C("Picture1_SW1").Visible)
        Assert.False(C("Label_addr_sw1").Visible)
        ' Three pages back reach page 6. After ParamFrom changes there, three pages forward land
        ' on 7 again, where the switch pictures are updated.
        Clic("btnIndietro", "btnIndietro", "btnIndietro")
        C("ComboBoxParamFrom").SelectedIndex = 0
        Clic("btnAvanti", "btnAvanti", "btnAvanti")
        Assert.Equal(7, Stato())
        Assert.False(C("Picture1_SW1").Visible)
        Assert.True(C("Label_addr_sw1").Visible)
        Assert.True(C("Label_baud_sw1").Visible)
    End Sub

    <Fact>
    Public Sub SalvaEApriUnFile()
        Dim cfg As String = Path.Combine(mCartella, "prova.zc24do")
        ConDialoghi(Sub() Clic("btnAvanti", "btnOffline", "btnNuovaCfg"))
        C("ModbusNewAddr").Value = 9D
        C("ComboBoxCANBaud").SelectedIndex = 6
        Clic("btnAvanti")
        C("ComboBoxError5").SelectedIndex = 1
        Clic("btnAvanti", "btnAvanti")
        Assert.Empty(Rispondi(Sub() Clic("btnSaveCfgFile"), cfg))
        ' The address is saved as a plain number and list choices as "text,index", such as "ON,1".
        Assert.Equal("9", INI_LEGGI(cfg, "CONFIGURATION", "MODBUS ADDR", ""))
        Assert.Equal("ON,1", INI_LEGGI(cfg, "CONFIGURATION", "SAFE VALUE5 OUT", ""))
        ' Only lines containing "=" are counted, so section headers and blank lines do not change
        ' the total of 35.
        Assert.Equal(35, File.ReadAllLines(cfg).Count(Function(r) r.Contains("=")))

        ' Riaperto dopo una configurazione nuova: i valori del file tornano, pagina 10.
        Clic("ButtonTornaMenuCfg", "btnNuovaCfg")
        Assert.Equal(1D, CDec(C("ModbusNewAddr").Value))
        Clic("btnIndietro", "btnOffline", "btnModCfg")
        ' Modify in the offline menu leads to page 9, and a file that loads moves on to page 10.
        Assert.Equal(9, Stato())
        Assert.Empty(Rispondi(Sub() Clic("btnLoadFile"), cfg))
        Assert.Equal(10, Stato())
        Assert.Equal(9D, CDec(C("ModbusNewAddr").Value))
        Assert.Equal(6, CInt(C("ComboBoxCANBaud").SelectedIndex))
        Assert.Equal(1, CInt(C("ComboBoxError5").SelectedIndex))

        ' Un file con un indirizzo fuori campo non si carica.
        INI_SCRIVI(cfg, "CONFIGURATION", "MODBUS ADDR", "999")
        Clic("btnIndietro", "btnModCfg")
        Dim testi As List(Of String) = Rispondi(Sub() Clic("btnLoadFile"), cfg)
        Assert.Contains("Error loading the configuration file", testi(0))
        Assert.Equal(9, Stato())
    End Sub

    <Fact>
    Public Sub LeggiDalModuloEInviaDaPagina10()
        ' The rows come back through the wizard: 0x0A02 in register 16 as address 10 with parity
        ' 2, 7 in register 14 as CAN address 7, and 25 in register 19 as the timeout trackbar.
        Modulo(Tabella("10 0", "11 5", "14 7", "15 3", "16 0x0A02", "17 0x040A", "18 1", "19 25"))
        Connetti()
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnModCfg", "btnLoadStrum"))
        Assert.Contains("Configuration read", Assert.Single(testi))
        Assert.Equal(10, Stato())
        Assert.Equal(1, CInt(C("ComboBoxErrorMode").SelectedIndex))
        Assert.Equal(New Integer() {1, 0, 1, 0}, {1, 2, 3, 9}.Select(Function(n) CInt(C("ComboBoxError" & n).SelectedIndex)).ToArray())
        Assert.Equal(7D, CDec(C("CANAddr").Value))
        Assert.Equal(2, CInt(C("ComboBoxCANBaud").SelectedIndex))
        Assert.Equal(10D, CDec(C("ModbusNewAddr").Value))
        Assert.Equal(2, CInt(C("ComboBoxModbusNewParity").SelectedIndex))
        Assert.Equal(3, CInt(C("ComboBoxModbusNewBaud").SelectedIndex))
        Assert.Equal(10D, CDec(C("ModbusNewDelay").Value))
        Assert.Equal(1, CInt(C("ComboBoxModbusFailMode").SelectedIndex))
        Assert.Equal(25, CInt(C("TrackBarTimeoutFail").Value))

        ' Rispedita da pagina 10: il modo errore "senza valori" scrive 0 nei registri 8-10.
        testi = ConDialoghi(Sub() Clic("btnSendStrum"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        Assert.Equal(0, mModulo.Registro(8))
        ' Register 16 keeps the 0x0A02 read earlier, because the controls still hold the values
        ' loaded from the module.
        Assert.Equal(&HA02, mModulo.Registro(16))
        Assert.Equal(49568, mModulo.Registro(200))
    End Sub

    <Fact>
    Public Sub LetturaConTimeoutFuoriCampoTornaAllaPagina1()
        ' Register 19 set to 0 makes the read fail. An error dialog comes up, the wizard returns
        ' to page 1, and the status shows "Not connected".
        Modulo(Tabella("19 0"))
        Connetti()
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnModCfg", "btnLoadStrum"))
        Assert.Contains("Error reading", testi(0))
        Assert.Equal(1, Stato())
        Assert.Equal("Not connected", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub ClonaConNuovoIndirizzo()
        Modulo()
        Connetti()
        ' The configuration is read first and then the clone page, 11, is opened; the dialogs of
        ' these steps are not checked.
        ConDialoghi(Sub() Clic("btnModCfg", "btnLoadStrum", "btnSendMultipleStrum"))
        Assert.Equal(11, Stato())
        C("numAddrSendMult").Value = 9D
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btn_sendClone"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        ' Cloning to address 9 writes 9 in the high byte of register 16: 9 * 256 = 2304.
        Assert.Equal(9 * 256, mModulo.Registro(16))

        ' Il modulo non risponde piu': si torna alla scelta manuale della porta.
        Modulo("004.regs", 3)
        testi = ConDialoghi(Sub() Clic("btn_sendClone"))
        Assert.Contains("Error sending", testi(0))
        Assert.Equal(4, Stato())
        Assert.True(C("Timer2").Enabled)
    End Sub

    <Fact>
    Public Sub ProvaDelle24Uscite()
        ' Each bit of registers 2 to 4 is one output. 0x01 in register 2 is output 1, 0x04 in
        ' register 3 is output 8 + 3 = 11, and 0x80 in register 4 is output 16 + 8 = 24.
        Modulo(Tabella("2 0x01", "3 0x04", "4 0x80"))
        Connetti()
        Clic("btnTestCfg")
        Assert.Equal(12, Stato())
        ' The test waits up to 3 s until the page has painted LED 2 off, that is, until the state
        ' read from the stub is shown.
        Assert.True(Attendi(Function() Not Acceso(2), 3000))
        Assert.Equal(New Integer() {1, 11, 24}, Enumerable.Range(1, 24).Where(Function(n) Acceso(n)).ToArray())
        For n As Integer = 1 To 24
            Clic("ButtonOut" & n)
        Next
        ' Each button is clicked once, flipping every output, so each register becomes the
        ' complement of its low byte: 0x01 to 0xFE, 0x04 to 0xFB, 0x80 to 0x7F.
        Assert.Equal(New Integer() {&HFE, &HFB, &H7F}, {2, 3, 4}.Select(Function(r) mModulo.Registro(r)).ToArray())
        Assert.Equal(Enumerable.Range(1, 24).Except({1, 11, 24}).ToArray(), Enumerable.Range(1, 24).Where(Function(n) Acceso(n)).ToArray())

        ' Il modulo smette di rispondere: messaggio, pagina 1, prova ferma.
        Dim testi As List(Of String) = ConDialoghi(Sub()
                                                       ' The stub moves to address 3 while the test page is
                                                       ' polling. The page notices the missing reply, shows
                                                       ' one dialog and returns to page 1.
                                                       Modulo("004.regs", 3)
                                                       Attendi(Function() Stato() = 1, 5000)
                                                   End Sub)
        Assert.Contains("does not answer", Assert.Single(testi))
        Assert.False(C("Timer4").Enabled)
    End Sub

    <Fact>
    Public Sub LinguaCartellaEAggiornamenti()
        ' Lingua: scelto l'italiano, resta nel file INI e si avvisa di riavviare.
        Dim italiano As Func(Of Form, Boolean) = Function(f)
                                                     If Not TypeOf f Is Easy_Z_GPRS.frmSelezioneLinguaggio Then Return False
                                                     ' The language form has one combo box, and index 0
                                                     ' is Italian. The form is handled here, so Rispondi
                                                     ' neither records nor closes it.
                                                     f.Controls.OfType(Of ComboBox).Single().SelectedIndex = 0
                                                     CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                                                     Return True
                                                 End Function
        Dim testi As List(Of String) = Rispondi(Sub() C("LinguaToolStripMenuItem1").PerformClick(), gestore:=italiano)
        Assert.Equal("it", Ini("LANGUAGE"))
        Assert.Contains("Restart", Assert.Single(testi))

        ' Answering Cancel leaves WORKING DIR unset, and the default answer writes it.
        ConDialoghi(Sub() C("ToolStripMenuItem1").PerformClick(), DialogResult.Cancel)
        Assert.Equal("(manca)", Ini("WORKING DIR"))
        ConDialoghi(Sub() C("ToolStripMenuItem1").PerformClick())
        Assert.NotEqual("(manca)", Ini("WORKING DIR"))

        ' Aggiornamenti: il file di stubs/ annuncia una versione piu' nuova; un'altra radice no; un file che manca e' un errore.
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", Path.Combine(Dispositivo.Radice, "stubs", "update", "004.xml"))
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE-NAME", "EasyZC24DO")
        testi = ConDialoghi(Sub() C("ControllaAggiornamentoToolStripMenuItem1").PerformClick(), DialogResult.Cancel)
        Assert.Contains("new version", Assert.Single(testi))
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE-NAME", "Altro")
        testi = ConDialoghi(Sub() C("ControllaAggiornamentoToolStripMenuItem1").PerformClick())
        Assert.Contains("up to date", Assert.Single(testi))
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", Path.Combine(mCartella, "manca.xml"))
        testi = ConDialoghi(Sub() C("ControllaAggiornamentoToolStripMenuItem1").PerformClick())
        Assert.Contains("Error while checking", testi(0))
    End Sub

    <Fact>
    Public Sub UscitaConConfermaEAvvioInEasySetup()
        ' Cancel on the exit confirmation keeps the form alive, and the default answer disposes it
        ' after the "Exit the program?" dialog.
        ConDialoghi(Sub() C("ExitToolStripMenuItem").PerformClick(), DialogResult.Cancel)
        Assert.False(mForm.IsDisposed)
        Dim testi As List(Of String) = ConDialoghi(Sub() C("ExitToolStripMenuItem").PerformClick())
        Assert.Contains("Exit the program?", Assert.Single(testi))
        Assert.True(mForm.IsDisposed)

        Using f As New Procedura_guidata()
            ' A second form is created after the first was disposed. After EasySetupInit, its menu
            ' holds a single item, File.
            f.EasySetupInit()
            Dim menu As MenuStrip = GetType(Procedura_guidata).GetProperty("MenuStrip1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f, Nothing)
            Assert.Equal("File", Assert.Single(menu.Items.Cast(Of ToolStripItem)).Text)
        End Using
    End Sub

End Class
