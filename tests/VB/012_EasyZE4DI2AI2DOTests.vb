Imports System.IO
Imports System.Reflection
Imports Easy_ZE_4DI2AI2DO

''' <summary>
''' Easy ZE HW3 (012): i lavori della procedura guidata, dalla finestra come la crea il suo avvio, contro il
''' sostituto del modulo su /dev/ttyUSB1 (stubs/devices/012.regs).
''' </summary>
Public Class EasyZE4DI2AI2DOTests
    Implements IDisposable

    ''' <summary>
    ''' Number put after /dev/ttyUSB when the extra port names are built, and passed to every
    ''' Dispositivo the tests create.
    ''' </summary>
    Private Const N As Integer = 1
    ''' <summary>
    ''' A fresh GUID-named temporary folder for each test instance, so copied defaults and saved
    ''' files from different tests do not clash; Dispose deletes it with everything inside.
    ''' </summary>
    Private ReadOnly mCartella As String = Path.Combine(Path.GetTempPath(), "012_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mForm As Procedura_guidata
    ''' <summary>
    ''' Stays Nothing until a test calls Modulo, and is replaced rather than reused each time Modulo
    ''' runs.
    ''' </summary>
    Private mModulo As Dispositivo

    Public Sub New()
        ' Le configurazioni predefinite distribuite con la parte, copiate nella cartella del test.
        Directory.CreateDirectory(mCartella)
        For Each f As String In Directory.GetFiles(Path.Combine(Dispositivo.Radice, "012_EasyZE4DI2AI2DO", "src", "Dratefen", "Easy_ZE_HW3"), "default.*")
            File.Copy(f, Path.Combine(mCartella, Path.GetFileName(f)))
        Next
        ' The three Shared paths are set before the form is created and point into the test
        ' folder, so INI_SCRIVI in the tests edits copies, not the files under Dispositivo.Radice;
        ' being Shared, they outlive the instance, which is why every test's constructor sets them
        ' again.
        Procedura_guidata.default_ini_ze4di2ai2do = Path.Combine(mCartella, "default.ze4di2ai2dohw3")
        Procedura_guidata.default_ini_ze2ai = Path.Combine(mCartella, "default.ze2aihw3")
        Procedura_guidata.default_ini_z4di2ai2do = Path.Combine(mCartella, "default.z4di2ai2dohw3")
        mForm = New Procedura_guidata()
        ' inifile is set before Show, so the settings the menu tests read and write live in the
        ' test folder; that file is not among the copied defaults, so Ini returns its (manca)
        ' default for any key not yet written.
        mForm.inifile = Path.Combine(mCartella, "Easy_ZE_HW3.ini")
        mForm.Show()
    End Sub

    ''' <summary>
    ''' The form is disposed before its folder is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mForm.Dispose()
        If mModulo IsNot Nothing Then mModulo.Dispose()
        Directory.Delete(mCartella, True)
    End Sub

#Region "Aiuti"
    ''' <summary>Controllo (campo WithEvents) della finestra.</summary>
    Private Function C(ByVal nome As String) As Object
        ' Controls declared WithEvents are reached as non-public instance properties, not fields;
        ' the result is Object, so PerformClick, Text, SelectedIndex and the like are resolved at
        ' run time, and a misspelled name makes GetProperty return Nothing and GetValue throw.
        Return GetType(Procedura_guidata).GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm, Nothing)
    End Function

    Private Function Campo(ByVal nome As String) As Object
        ' For plain private fields such as tabs, wkdir and firmwareUpdateIndex, which are not
        ' reached as properties.
        Return GetType(Procedura_guidata).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm)
    End Function

    ''' <summary>Nome della pagina mostrata.</summary>
    Private Function Pagina() As String
        ' Reads the first tab page, assuming the form keeps only the current page inside Tab, the
        ' same way OgniPaginaMostraISuoiControlli swaps pages in by clearing Tab and adding one.
        Return C("Tab").TabPages(0).Name
    End Function

    Private Sub Clic(ParamArray nomi() As String)
        For Each nome As String In nomi
            ' Clicks run in the given order, each finishing before the next; a click that opens a
            ' modal dialog blocks until the dialog closes, which is why clicks that raise dialogs
            ' are wrapped in Rispondi or ConDialoghi.
            C(nome).PerformClick()
        Next
    End Sub

    Private Sub Modulo(Optional ByVal tabella As String = "012.regs", Optional ByVal indirizzo As Integer = 1)
        ' Disposing the previous module first keeps only one at a time; tests call Modulo again
        ' with address 7 to get a module that no longer answers at address 1.
        If mModulo IsNot Nothing Then mModulo.Dispose()
        mModulo = New Dispositivo(tabella, N, indirizzo)
    End Sub

    ''' <summary>Pagina 1 e ricerca automatica fino alla pagina 7 (modulo trovato).</summary>
    Private Function Connetti() As List(Of String)
        Clic("btnStartConfigurazione")
        ' The wait sits inside the action handed to ConDialoghi, so dialogs raised during the
        ' search are answered while it runs, and the list ConDialoghi returns is passed back to
        ' the caller.
        Return ConDialoghi(Sub()
                               Clic("btnRicercaAut")
                               Attendi(Function() Pagina() = "TabPage27")
                           End Sub)
    End Function

    ''' <summary>
    ''' Esegue azione rispondendo alle finestre modali: la scelta di un file riceve percorso (se dato), quelle che
    ''' gestore tratta (True) restano a lui, le altre ricevono risposta. Restituisce i testi delle altre, in ordine.
    ''' </summary>
    Private Function Rispondi(ByVal azione As Action, Optional ByVal risposta As DialogResult = DialogResult.OK,
                              Optional ByVal percorso As String = Nothing, Optional ByVal gestore As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim testi As New List(Of String)
        ' A Windows Forms Timer ticks on the UI thread, and its ticks still arrive while a modal
        ' dialog runs its own message loop; that is how dialogs opened inside azione get answered
        ' while azione is blocked.
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' OpenForms is copied with ToList because closing a form during the
                               ' loop would change the collection being enumerated.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' Only visible modal forms are touched, which leaves the main
                                   ' window and hidden forms alone.
                                   If Not (f.Modal AndAlso f.Visible) Then Continue For
                                   Dim nome As ComboBox = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                                   Dim apri As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text = "Open" OrElse x.Text = "Save")
                                   ' A modal form with an editable ComboBox and an Open or Save
                                   ' button is treated as a file chooser: the path is typed and
                                   ' confirmed, and nothing is recorded, so a chooser answered
                                   ' this way never shows up in the returned texts.
                                   If percorso IsNot Nothing AndAlso nome IsNot Nothing AndAlso apri IsNot Nothing Then
                                       nome.Text = percorso
                                       apri.PerformClick()
                                   ElseIf gestore Is Nothing OrElse Not gestore(f) Then
                                       ' Recorded as the title, a colon, and the text of every
                                       ' TextBox on the form joined by spaces; tests match
                                       ' messages with Contains or StartsWith on this string.
                                       testi.Add(f.Text & ": " & String.Join(" ", f.Controls.OfType(Of TextBox).Select(Function(x) x.Text)))
                                       ' Setting DialogResult on a modal form closes it and makes
                                       ' its ShowDialog return that value.
                                       f.DialogResult = risposta
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            ' Stopping and disposing in Finally keeps the handler from answering dialogs of later
            ' steps, even when azione throws or an assertion inside it fails.
            t.Stop()
            t.Dispose()
        End Try
        Return testi
    End Function

    Private Function Ini(ByVal chiave As String) As String
        ' Reads the GENERAL section of the settings file, giving (manca) for an absent key.
        Return INI_LEGGI(mForm.inifile, "GENERAL", chiave, "(manca)")
    End Function
#End Region

    <Fact>
    Public Sub NavigazioneEModuloSceltoOffline()
        ' Avanti, Indietro e Home lungo le pagine; ogni tipo di modulo scelto senza modulo, con la sua strada.
        Dim testi As List(Of String) = ConDialoghi(
            Sub()
                Clic("btnStartConfigurazione")
                ' From the home page the start button leads to TabPage30, and Back returns to
                ' TabPage35, the page Home also shows.
                Assert.Equal("TabPage30", Pagina())
                Clic("btnIndietro")
                Assert.Equal("TabPage35", Pagina())
                ' Offline with ZE-4DI-2AI-2DO chosen lands on TabPage27, the same page a
                ' successful search reaches, and a new configuration then opens on TabPage4.
                Clic("btnStartConfigurazione", "btnOffline", "btnSelZE4DI2AI2DO")
                Assert.Equal("TabPage27", Pagina())
                Clic("btnNuovaCfg")
                Assert.Equal("TabPage4", Pagina())
                Dim strada As New List(Of String)
                ' Four steps forward from TabPage4 walk the three Dratefen pages and stop at
                ' TabPage26.
                For i As Integer = 1 To 4
                    Clic("btnAvanti")
                    strada.Add(Pagina())
                Next
                Assert.Equal(New String() {"DratefenTabPage1", "DratefenTabPage2", "DratefenTabPage3", "TabPage26"}, strada)
                Clic("btnIndietro")
                Assert.Equal("DratefenTabPage3", Pagina())
                ' ButtonTornaMenuCfg on TabPage26 returns to TabPage27, and Home then leads to
                ' TabPage35, where Back is disabled.
                Clic("btnAvanti", "ButtonTornaMenuCfg")
                Assert.Equal("TabPage27", Pagina())
                Clic("ButtonHome")
                Assert.Equal("TabPage35", Pagina())
                Assert.False(C("btnIndietro").Enabled)

                ' ZE-2AI salta le pagine 13 e 14, anche tornando indietro
                Clic("btnStartConfigurazione", "btnOffline", "btnSelZE2AI", "btnNuovaCfg", "btnAvanti", "btnAvanti")
                ' Two steps from TabPage4 reach TabPage26 directly, and Back from there lands on
                ' DratefenTabPage1.
                Assert.Equal("TabPage26", Pagina())
                Clic("btnIndietro")
                Assert.Equal("DratefenTabPage1", Pagina())

                ' Z4DI2AI2DO keeps the full path: two steps from TabPage4 reach DratefenTabPage2,
                ' as with ZE-4DI-2AI-2DO.
                Clic("ButtonHome", "btnStartConfigurazione", "btnOffline", "btnSelZ4DI2AI2DO", "btnNuovaCfg", "btnAvanti", "btnAvanti")
                Assert.Equal("DratefenTabPage2", Pagina())
            End Sub)
        ' Offline navigation raises no dialog at all.
        Assert.Empty(testi)
    End Sub

    <Fact>
    Public Sub RicercaAutomaticaEStop()
        Modulo()
        Clic("btnStartConfigurazione", "btnRicercaAut")
        ' The click returns while the search is still running, with TabPage31 shown.
        Assert.Equal("TabPage31", Pagina())
        Clic("btnStopRicAut")
        ' A condition that is never met, so the call only lets 200 ms pass before the page is
        ' checked.
        Attendi(Function() False, 200)
        Assert.Equal("TabPage30", Pagina())
        ' Stopping returns to TabPage30 and disables the search timer.
        Assert.False(C("TimerRA").Enabled)

        ' A second search after a stop still works: it reaches TabPage27 with exactly one dialog,
        ' and the status shows the firmware version read from the module.
        Dim testi As List(Of String) = ConDialoghi(Sub()
                                                       Clic("btnRicercaAut")
                                                       Attendi(Function() Pagina() = "TabPage27")
                                                   End Sub)
        Assert.Equal("TabPage27", Pagina())
        Assert.Contains("Connected to ZE-4DI-2AI-2DO", Assert.Single(testi))
        Assert.Equal("Connected to ZE-4DI-2AI-2DO FW:12", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub RicercaManualeConPiuDi10Porte()
        Modulo()
        ' Ten extra entries named after the port base plus -012-0 to -012-9, so that more than ten
        ' ports exist and the program asks for a manual choice.
        Dim collegamenti As List(Of String) = Enumerable.Range(0, 10).Select(Function(i) "/dev/ttyUSB" & N & "-012-" & i).ToList()
        ' File.Delete raises no error for a missing file, so togli can run more than once,
        ' including in Finally.
        Dim togli As Action = Sub() collegamenti.ForEach(Sub(l) File.Delete(l))
        For Each l As String In collegamenti
            Dispositivo.Collega("/dev/null", l)
        Next
        Try
            ' La scelta manuale: si sceglie la porta del modulo, poi la procedura legge da quella.
            Dim scelta As Func(Of Form, Boolean) = Function(f)
                                                       If Not TypeOf f Is frmRicercaMan Then Return False
                                                       ' The extra entries are removed before the choice is
                                                       ' confirmed; the handler then picks the module's
                                                       ' port and presses OK, and returns True so Rispondi
                                                       ' does not also answer the form.
                                                       togli()
                                                       f.Controls.OfType(Of ComboBox).Single().SelectedItem = mModulo.Porta
                                                       f.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick()
                                                       Return True
                                                   End Function
            Clic("btnStartConfigurazione")
            Dim testi As List(Of String) = Rispondi(Sub() Clic("btnRicercaAut"), gestore:=scelta)
            Assert.Equal("TabPage27", Pagina())
            Assert.Contains("Connected to ZE-4DI-2AI-2DO", Assert.Single(testi))
            ' The connection made through the manual choice is then used to read the
            ' configuration, which reaches TabPage29.
            testi = Rispondi(Sub() Clic("btnModCfg", "btnLoadStrum"))
            Assert.Equal("TabPage29", Pagina())
            Assert.Contains("Configuration read from the module", Assert.Single(testi))

            ' Annullata la scelta, si torna alla pagina 1.
            For Each l As String In collegamenti
                Dispositivo.Collega("/dev/null", l)
            Next
            Clic("ButtonHome", "btnStartConfigurazione")
            ' Cancel answers every dialog in this search, the manual choice included; togli runs
            ' only after the click returns, that is after those dialogs have closed.
            testi = Rispondi(Sub()
                                 Clic("btnRicercaAut")
                                 togli()
                             End Sub, DialogResult.Cancel)
            Assert.Equal("TabPage30", Pagina())
            ' After cancelling, the single recorded dialog has a title starting with Serial port,
            ' and the page is back on TabPage30.
            Assert.StartsWith("Serial port", Assert.Single(testi))
        Finally
            togli()
        End Try
    End Sub

    <Fact>
    Public Sub RicercaSenzaModuloGiusto()
        ' Un modulo con un altro ID, poi un modulo che non risponde all'indirizzo 1: nessuno viene scelto.
        Dim altroId As String = Path.Combine(mCartella, "altro.regs")
        ' A two-line register table written into the test folder; its full path is handed to
        ' Modulo in place of the usual table name.
        File.WriteAllText(altroId, "0 0x8801" & vbLf & "1 3" & vbLf)
        For Each prova As Tuple(Of String, Integer) In {Tuple.Create(altroId, 1), Tuple.Create("012.regs", 7)}
            Modulo(prova.Item1, prova.Item2)
            Clic("ButtonHome", "btnStartConfigurazione")
            Dim testi As List(Of String) = ConDialoghi(Sub()
                                                           Clic("btnRicercaAut")
                                                           ' Up to 20 s is allowed for the search to give up
                                                           ' and return to TabPage30.
                                                           Attendi(Function() Pagina() = "TabPage30", 20000)
                                                       End Sub)
            Assert.Equal("TabPage30", Pagina())
            Assert.Contains("Module not found", Assert.Single(testi))
            Assert.Equal("Not connected", CStr(C("txtStato").Text))
        Next
    End Sub

    <Fact>
    Public Sub NuovaConfigurazioneEPagineCoerenti()
        Dim file As String = Procedura_guidata.default_ini_ze4di2ai2do
        ' Values in the default file are text,index pairs, and the number after the comma becomes
        ' the combo's SelectedIndex. Example: Even,2 gives cmb485parity1 index 2, and 2,1 gives
        ' cmb485stopBits1 index 1.
        INI_SCRIVI(file, "CONFIGURATION", "RS485-1 PARITY", "Even,2")
        INI_SCRIVI(file, "CONFIGURATION", "RS485-1 STOP BITS", "2,1")
        INI_SCRIVI(file, "CONFIGURATION", "ANALOG1 TYPE", "Voltage mV,1")
        INI_SCRIVI(file, "CONFIGURATION", "ANALOG1 SCALE END", "25000")
        INI_SCRIVI(file, "CONFIGURATION", "DIGITAL OUTPUT FAIL", "On,1")
        INI_SCRIVI(file, "CONFIGURATION", "DIGITAL OUTPUT TIMEOUT FAIL", "42")
        ' Loading the edited defaults raises no dialog and fills TabPage4 from them.
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnStartConfigurazione", "btnOffline", "btnSelZE4DI2AI2DO", "btnNuovaCfg"))
        Assert.Empty(testi)
        Assert.Equal("TabPage4", Pagina())
        Assert.Equal(2, CInt(C("cmb485parity1").SelectedIndex))
        Assert.Equal(1, CInt(C("cmb485stopBits1").SelectedIndex))
        Assert.Equal("mV", CStr(C("lblAna1ScalaFine").Text))
        Assert.Equal(25000D, CDec(C("numAna1scalaFine").Value))
        Assert.Equal(42D, CDec(C("numOutFail").Value))

        ' RS-485: con la parita' resta un solo bit di stop.
        C("cmb485parity1").SelectedIndex = 1
        ' Choosing a parity (index 1) forces the stop bits back to index 0, undoing the index 1
        ' loaded from the file.
        Assert.Equal(0, CInt(C("cmb485stopBits1").SelectedIndex))
        ' Channel 2 is set in the opposite order, stop bits first, and the parity change still
        ' resets them.
        C("cmb485stopBits2").SelectedIndex = 1
        C("cmb485parity2").SelectedIndex = 1
        Assert.Equal(0, CInt(C("cmb485stopBits2").SelectedIndex))

        ' Analogici: il tipo sceglie unita' e limiti; la fine segue l'inizio entro il limite.
        C("cmbAna1Tipo").SelectedIndex = 0
        ' Index 0 switches the unit to uA and lowers the scale end from 25000 to the 20000 limit
        ' of this type.
        Assert.Equal("uA", CStr(C("lblAna1ScalaInizio").Text))
        Assert.Equal(20000D, CDec(C("numAna1scalaFine").Value))
        ' A start of 25000 exceeds that limit, so the start is reset to 0 instead of pushing the
        ' end past 20000.
        C("numAna1scalaInizio").Value = 25000D
        Assert.Equal(20000D, CDec(C("numAna1scalaFine").Value))
        Assert.Equal(0D, CDec(C("numAna1scalaInizio").Value))
        ' The engineering end of input 2 follows its start up to 25000.
        C("numAna2scalaEngInizio").Value = 25000D
        Assert.Equal(25000D, CDec(C("numAna2scalaEngFine").Value))
        ' With type index 1 the limit is 30000, so a requested end of 40000 is clamped to 30000.
        C("cmbAna2Tipo").SelectedIndex = 1
        C("numAna2scalaFine").Value = 40000D
        Assert.Equal(30000D, CDec(C("numAna2scalaFine").Value))

        ' Fail-safe delle uscite: i suoi campi solo se attivo.
        Clic("btnAvanti", "btnAvanti", "btnAvanti")
        Assert.Equal("DratefenTabPage3", Pagina())
        Assert.True(C("numOutFail").Visible)
        ' Index 0 turns fail-safe off, hiding numOutFail and cmbOut2Fail.
        C("cmbOutFail").SelectedIndex = 0
        Assert.False(C("numOutFail").Visible)
        Assert.False(C("cmbOut2Fail").Visible)

        ' Senza il file predefinito: l'errore, poi la pagina 5 comunque.
        Procedura_guidata.default_ini_z4di2ai2do = Path.Combine(mCartella, "manca.z4di2ai2dohw3")
        testi = ConDialoghi(Sub() Clic("ButtonHome", "btnStartConfigurazione", "btnOffline", "btnSelZ4DI2AI2DO", "btnNuovaCfg"))
        ' The error dialog comes first, and the wizard still opens TabPage4.
        Assert.Contains("Error loading the default configuration", testi(0))
        Assert.Equal("TabPage4", Pagina())
        ' Dopo l'errore la fine segue ancora l'inizio.
        C("numAna1scalaInizio").Value = 25000D
        Assert.Equal(0D, CDec(C("numAna1scalaInizio").Value))
    End Sub

    <Fact>
    Public Sub InvioConfigurazioneDalRiepilogoEDaQuellaCaricata()
        Modulo()
        ' Modulo must run before Connetti, since the search needs a module to find.
        Connetti()
        ' After connecting, btnNuovaCfg on TabPage27 opens TabPage4 just as in offline mode.
        Clic("btnNuovaCfg")
        C("num485addr1").Value = 10D
        C("num485addr2").Value = 5D
        C("cmb485parity2").SelectedIndex = 2
        C("numAnaTc").Value = 200D
        C("cmbAna2Tipo").SelectedIndex = 1
        C("numAna1scalaEngInizio").Value = -100D
        C("numDig3filter").Value = 33D
        C("cmbDigTipo").SelectedIndex = 1
        C("cmbOutFail").SelectedIndex = 1
        C("numOutFail").Value = 7D
        C("cmbOut2Fail").SelectedIndex = 1
        ' Four steps reach the summary page TabPage26, from which Btn_InviaCfg sends.
        Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        Assert.Equal("TabPage26", Pagina())
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Configuration sent to the module", Assert.Single(testi))
        ' Several expected values are traced from the inputs above: 138 = 10 * 256 + 5 = 2565 puts
        ' address 1 in the high byte and address 2 in the low byte, 105 = 65436 is -100 as an
        ' unsigned 16-bit value (65536 - 100), and 100 = 200, 115 = 33 and 119 = 7 carry numAnaTc,
        ' numDig3filter and numOutFail.
        Dim attesi As New Dictionary(Of Integer, Integer) From {
            {132, 3840}, {133, 0}, {134, 1000}, {135, 3840}, {136, 512}, {138, 10 * 256 + 5},
            {100, 200}, {102, 0}, {105, 65436}, {106, 20000}, {108, 1}, {110, 30000},
            {115, 33}, {117, 1}, {118, 1}, {119, 7}, {120, 0}, {121, 1}, {1000, 5}}
        For Each a As KeyValuePair(Of Integer, Integer) In attesi
            ' Assert.True with a message is used so a failure names the register and the value
            ' actually found.
            Assert.True(a.Value = mModulo.Registro(a.Key), "registro " & a.Key & ": " & mModulo.Registro(a.Key))
        Next

        ' Dalla configurazione letta dal modulo (pagina 9).
        testi = ConDialoghi(Sub() Clic("ButtonTornaMenuCfg", "btnModCfg", "btnLoadStrum"))
        Assert.Equal("TabPage29", Pagina())
        C("num485tmo1").Value = 777D
        testi = ConDialoghi(Sub() Clic("btnSendStrum"))
        Assert.Contains("Configuration sent to the module", Assert.Single(testi))
        ' Only the first RS-485 timeout was changed, so register 134 moves from the 1000 of the
        ' first send to 777.
        Assert.Equal(777, mModulo.Registro(134))
        ' The progress bar is back at 0 once the send finishes.
        Assert.Equal(0, CInt(C("pBar1").Value))
        ' Register 138 still holds 2565: the addresses read back from the module are sent again
        ' unchanged.
        Assert.Equal(10 * 256 + 5, mModulo.Registro(138))
    End Sub

    <Fact>
    Public Sub LetturaDalModuloECambio()
        Modulo()
        Connetti()
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnModCfg", "btnLoadStrum"))
        Assert.Contains("Configuration read from the module", Assert.Single(testi))
        Assert.Equal("TabPage29", Pagina())
        Assert.Equal("19200", CStr(C("cmb485baud1").Text))
        ' Several combos are compared as one array, and the order of each expected array matches
        ' the order of the controls listed after it.
        Assert.Equal(New Integer() {0, 1, 2, 0}, New Integer() {C("cmb485parity1").SelectedIndex, C("cmb485stopBits1").SelectedIndex, C("cmb485parity2").SelectedIndex, C("cmb485stopBits2").SelectedIndex})
        Assert.Equal(New Decimal() {500, 1000, 10, 5}, New Decimal() {C("num485tmo1").Value, C("num485tmo2").Value, C("num485addr1").Value, C("num485addr2").Value})
        Assert.Equal(New Integer() {0, 1, 1, 1, 1, 0}, New Integer() {C("cmbAna1Tipo").SelectedIndex, C("cmbAna2Tipo").SelectedIndex, C("cmbDigTipo").SelectedIndex, C("cmbOutFail").SelectedIndex, C("cmbOut1Fail").SelectedIndex, C("cmbOut2Fail").SelectedIndex})
        Assert.Equal(New Decimal() {100, 20000, 10000, -1000, 40, 5}, New Decimal() {C("numAnaTc").Value, C("numAna1scalaFine").Value, C("numAna2scalaFine").Value, C("numAna2scalaEngInizio").Value, C("numDig4filter").Value, C("numOutFail").Value})

        ' btnChangeCfg moves from the read-out page to TabPage4, with Avanti enabled for editing.
        Clic("btnChangeCfg")
        Assert.Equal("TabPage4", Pagina())
        Assert.True(C("btnAvanti").Enabled)
    End Sub

    <Fact>
    Public Sub InvioELetturaConModuloCheNonRisponde()
        Modulo()
        Connetti()
        Clic("btnNuovaCfg", "btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        ' The module is replaced by one at address 7 after the connection is made, so the
        ' program's later requests get no reply.
        Modulo("012.regs", 7)
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Error sending to the module", Assert.Single(testi))
        testi = ConDialoghi(Sub() Clic("ButtonTornaMenuCfg", "btnModCfg", "btnLoadStrum"))
        ' A failed read drops the connection, setting the status to Not connected and going back
        ' to TabPage30.
        Assert.Contains("Error reading from the module", Assert.Single(testi))
        Assert.Equal("TabPage30", Pagina())
        Assert.Equal("Not connected", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub SalvaSuFileEApriFile()
        Dim salvato As String = Path.Combine(mCartella, "prova.ze4di2ai2dohw3")
        ConDialoghi(Sub() Clic("btnStartConfigurazione", "btnOffline", "btnSelZE4DI2AI2DO", "btnNuovaCfg"))
        C("num485tmo1").Value = 1234D
        C("cmbAna1Tipo").SelectedIndex = 1
        Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        ' The file chooser gets the path and is not recorded, so an empty list means no other
        ' dialog appeared.
        Assert.Empty(Rispondi(Sub() Clic("btnSaveCfgFile"), percorso:=salvato))
        Assert.Equal("1234", INI_LEGGI(salvato, "CONFIGURATION", "RS485-1 TMO", ""))
        ' The type is saved in the same text,index form the defaults use.
        Assert.Equal("Voltage mV,1", INI_LEGGI(salvato, "CONFIGURATION", "ANALOG1 TYPE", ""))
        ' The two-argument INI_LEGGI result for CONFIGURATION is expected to have 30 entries.
        Assert.Equal(30, INI_LEGGI(salvato, "CONFIGURATION").Length)

        ' The controls are changed first, so the checks after loading show the values came from
        ' the file.
        C("num485tmo1").Value = 1D
        C("cmbAna1Tipo").SelectedIndex = 0
        Assert.Empty(Rispondi(Sub() Clic("ButtonTornaMenuCfg", "btnModCfg", "btnLoadFile"), percorso:=salvato))
        Assert.Equal("TabPage29", Pagina())
        Assert.Equal(1234D, CDec(C("num485tmo1").Value))
        Assert.Equal(1, CInt(C("cmbAna1Tipo").SelectedIndex))

        ' Un file a cui mancano chiavi: l'errore, e si resta alla pagina 8.
        Dim rotto As String = Path.Combine(mCartella, "rotto.ze4di2ai2dohw3")
        File.WriteAllText(rotto, "[CONFIGURATION]" & vbLf & "RS485-1 BAUD=38400,5" & vbLf)
        ' Back goes from TabPage29 to TabPage28 before loading; a file holding only the baud key
        ' is rejected and the page stays on TabPage28.
        Dim testi As List(Of String) = Rispondi(Sub() Clic("btnIndietro", "btnLoadFile"), percorso:=rotto)
        Assert.Contains("Error loading the file", testi(0))
        Assert.Equal("TabPage28", Pagina())
    End Sub

    <Fact>
    Public Sub ProvaDalVivo()
        Modulo()
        Dim testi As List(Of String) = ConDialoghi(Sub()
                                                       ' btnStartTest reads the configuration, hence one
                                                       ' dialog, and then opens TabPage33.
                                                       Clic("btnStartTest")
                                                       Attendi(Function() Pagina() = "TabPage33")
                                                   End Sub)
        Assert.Contains("Configuration read from the module", Assert.Single(testi))
        ' The fields stay empty until the first periodic reading, so the test waits for the total
        ' to appear.
        Assert.True(Attendi(Function() CStr(C("txtTestTot1").Text) <> "", 3000))
        ' One array assertion over fifteen fields; Select keeps their order, so a mismatch points
        ' at the field's position.
        Assert.Equal(New String() {"65538", "0", "7", "ON", "OFF", "ON", "OFF", "12000", "1200", "5000", "-10", "OFF", "ON", "uA", "mV"},
                     {"txtTestTot1", "txtTestTot2", "txtTestCnt1", "txtTestDin1", "txtTestDin2", "txtTestDin3", "txtTestDin4", "txtTestAna1", "txtTestAnaEng1",
                      "txtTestAna2", "txtTestAnaEng2", "txtTestOut1", "txtTestOut2", "lblTestAin1", "lblTestAin2"}.Select(Function(n) CStr(C(n).Text)).ToArray())
        Assert.Equal(Color.Red, CType(C("txtFlagAin1OverScale").BackColor, Color))
        Assert.Equal(Color.Lime, CType(C("txtFlagAin1UnderScale").BackColor, Color))
        ' The reading timer runs while TabPage33 is shown, and leaving with Back stops it.
        Assert.True(C("TimerTest").Enabled)
        Clic("btnIndietro")
        Assert.False(C("TimerTest").Enabled)
    End Sub

    <Fact>
    Public Sub UsciteEPreimpostazioniDallaProva()
        Modulo()
        ConDialoghi(Sub()
                        Clic("btnStartTest")
                        Attendi(Function() Pagina() = "TabPage33")
                    End Sub)
        ' The click must come after the first reading, because the values written are the opposite
        ' of the states shown: Out1 shown OFF writes 1 to register 8, and Out2 shown ON writes 0
        ' to register 9.
        Assert.True(Attendi(Function() C("txtTestOut1").Text = "OFF", 3000))
        Clic("btnTestOut1", "btnTestOut2")
        Assert.Equal(1, mModulo.Registro(8))
        Assert.Equal(0, mModulo.Registro(9))
        ' la lettura di ogni secondo mostra le uscite cambiate
        Assert.True(Attendi(Function() C("txtTestOut1").Text = "ON" AndAlso C("txtTestOut2").Text = "OFF", 3000))

        C("numTestTot2").Value = 70000D
        Clic("btnTestTot2")
        ' 70000 does not fit 16 bits and is split: 1001 = 70000 \ 65536 = 1 and 1002 = 70000 -
        ' 65536 = 4464, with 16 written to 1000 for this preset.
        Assert.Equal(New Integer() {16, 1, 4464}, New Integer() {mModulo.Registro(1000), mModulo.Registro(1001), mModulo.Registro(1002)})
        C("numTestCnt4").Value = 5D
        Clic("btnTestCnt4")
        ' A value of 5 fits the low word, so 1001 = 0 and 1002 = 5, while register 1000 holds 22
        ' for this preset.
        Assert.Equal(New Integer() {22, 0, 5}, New Integer() {mModulo.Registro(1000), mModulo.Registro(1001), mModulo.Registro(1002)})
    End Sub

    <Fact>
    Public Sub ProvaDalMenuEModuloCheSmetteDiRispondere()
        ' btnTestCfg (pagina 7) avvia la lettura; quando il modulo tace: un solo errore, poi Home.
        Modulo()
        Connetti()
        ' The click is made outside ConDialoghi, so it must reach TabPage33 without any modal
        ' dialog, which would block the test.
        Clic("btnTestCfg")
        Assert.Equal("TabPage33", Pagina())
        Assert.True(Attendi(Function() C("txtTestTot1").Text = "65538", 3000))
        ' Once the first reading is seen, the module moves to address 7, so the next periodic
        ' readings get no reply.
        Modulo("012.regs", 7)
        ' Up to 10 s is allowed for the failure to send the wizard Home, and exactly one error
        ' dialog is expected.
        Dim testi As List(Of String) = ConDialoghi(Sub() Attendi(Function() Pagina() = "TabPage35", 10000))
        Assert.Equal("TabPage35", Pagina())
        Assert.Contains("Error reading from the module", Assert.Single(testi))
        Assert.False(C("TimerTest").Enabled)
    End Sub

    <Fact>
    Public Sub AggiornamentoFirmwareEStop()
        Modulo()
        ' A 1000-byte image with varied bytes ((i * 7 + 3) Mod 256), so each register checked
        ' below gets a distinct, predictable value.
        Dim immagine(999) As Byte
        For i As Integer = 0 To immagine.Length - 1
            immagine(i) = CByte((i * 7 + 3) Mod 256)
        Next
        Dim bin As String = Path.Combine(mCartella, "ZE_HW3_0105.BIN")
        File.WriteAllBytes(bin, immagine)
        Clic("btnStartConfigurazione", "btnUpdateFirmware")
        ' The version read from the module (12) appears on TabPage6, and sending stays disabled
        ' until an image is chosen.
        Assert.True(Attendi(Function() Pagina() = "TabPage6"))
        Assert.Equal("12", CStr(C("txtFWVersion").Text))
        Assert.False(C("btnSendUpdateFw").Enabled)
        Assert.Empty(Rispondi(Sub() Clic("btnSelectFWUpdate"), percorso:=bin))
        ' txtFwCode shows the four digits in the chosen file's name.
        Assert.Equal("0105", CStr(C("txtFwCode").Text))

        Dim testi As List(Of String) = Rispondi(Sub()
                                                    Clic("btnSendUpdateFw")
                                                    ' ButtonHome is disabled while the transfer runs, so
                                                    ' its being enabled again marks the end.
                                                    Attendi(Function() C("ButtonHome").Enabled)
                                                End Sub)
        Assert.Equal(2, testi.Count)
        Assert.Contains("Firmware updated", testi(1))
        ' 4 pagine da 256 byte (1000 + 24 di riempimento); l'ultima: 1001 = 3, 1002.. = byte 768..
        Assert.Equal(New Integer() {4, 3, immagine(768) * 256 + immagine(769), immagine(896) * 256 + immagine(897), 0},
                     New Integer() {mModulo.Registro(1000), mModulo.Registro(1001), mModulo.Registro(1002), mModulo.Registro(1066), mModulo.Registro(1129)})

        ' Stop durante l'invio di un'immagine lunga.
        File.WriteAllBytes(bin, New Byte(65535) {})
        ' A 65536-byte image takes 256 pages, long enough to be stopped; the stop is pressed once
        ' firmwareUpdateIndex, a plain field read through Campo, reaches 4.
        Rispondi(Sub() Clic("btnSelectFWUpdate"), percorso:=bin)
        testi = Rispondi(Sub()
                             Clic("btnSendUpdateFw")
                             Attendi(Function() CInt(Campo("firmwareUpdateIndex")) >= 4)
                             Clic("stopUpdate")
                         End Sub)
        ' Stopping ends like a failure: the last dialog reports it, the download timer stops and
        ' Home is usable again.
        Assert.Contains("Firmware update failed", testi.Last())
        Assert.False(C("TimerDwn").Enabled)
        Assert.True(C("ButtonHome").Enabled)
        Assert.Equal(3, mModulo.Registro(1000))
    End Sub

    <Fact>
    Public Sub CambioLingua()
        Dim italiano As Func(Of Form, Boolean) = Function(f)
                                                     If f.Name <> "frmSelezioneLinguaggio" Then Return False
                                                     ' The handler picks index 0 in the language form and
                                                     ' presses OK, returning True so Rispondi leaves the
                                                     ' form alone.
                                                     f.Controls.OfType(Of ComboBox).Single().SelectedIndex = 0
                                                     f.Controls.OfType(Of Button).Single(Function(b) b.Name = "btnOK").PerformClick()
                                                     Return True
                                                 End Function
        Dim testi As List(Of String) = Rispondi(Sub() Clic("LinguaToolStripMenuItem"), gestore:=italiano)
        ' Index 0 of the language list is stored as it, and a single Restart message follows.
        Assert.Equal("it", Ini("LANGUAGE"))
        Assert.Contains("Restart the program", Assert.Single(testi))
        INI_SCRIVI(mForm.inifile, "GENERAL", "LANGUAGE", "en")
        ' Cancelling the language form leaves the stored value untouched.
        testi = Rispondi(Sub() Clic("LinguaToolStripMenuItem"), DialogResult.Cancel)
        Assert.Equal("en", Ini("LANGUAGE"))
    End Sub

    <Fact>
    Public Sub ControlloAggiornamenti()
        ' UPDATE points at an XML file and UPDATE-NAME gives its root element name; the file under
        ' Dispositivo.Radice reports the program as up to date.
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", Path.Combine(Dispositivo.Radice, "stubs", "update", "012.xml"))
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE-NAME", "ROOT")
        Assert.Contains("The program is up to date", Assert.Single(ConDialoghi(Sub() Clic("ControllaAggiornamentoToolStripMenuItem"))))

        Dim nuova As String = Path.Combine(mCartella, "nuova.xml")
        ' A version of x200 in a new file produces the new-version offer, which is answered with
        ' Cancel.
        File.WriteAllText(nuova, "<ROOT><version>x200</version><url>https://update.invalid/</url></ROOT>")
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", nuova)
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("ControllaAggiornamentoToolStripMenuItem"), DialogResult.Cancel)
        Assert.Contains("A new version is available", Assert.Single(testi))

        ' A path to a file that does not exist gives the error message as the first dialog.
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", Path.Combine(mCartella, "manca.xml"))
        Assert.Contains("Error checking for updates", ConDialoghi(Sub() Clic("ControllaAggiornamentoToolStripMenuItem"))(0))
    End Sub

    <Fact>
    Public Sub CartellaDiLavoroEAiuto()
        ' Cancelling the folder choice writes nothing, so WORKING DIR is still absent.
        ConDialoghi(Sub() Clic("ToolStripMenuItem1"), DialogResult.Cancel)
        Assert.Equal("(manca)", Ini("WORKING DIR"))
        INI_SCRIVI(mForm.inifile, "GENERAL", "WORKING DIR", mCartella)
        ' With a folder stored, OK accepts it: the single dialog is the folder browser, and the
        ' folder goes both into the settings file and into the wkdir field.
        Assert.StartsWith("Browse For Folder", Assert.Single(ConDialoghi(Sub() Clic("ToolStripMenuItem1"))))
        Assert.Equal(mCartella, Ini("WORKING DIR"))
        Assert.Equal(mCartella, Campo("wkdir"))
        ' l'aiuto (.chm) non apre nulla qui e non da' errori
        Assert.Empty(ConDialoghi(Sub() Clic("HelpToolStripMenuItem")))
    End Sub

    <Fact>
    Public Sub UscitaConConferma()
        ' Cancel on the confirmation keeps the form open, and answering OK closes and disposes it.
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("ExitToolStripMenuItem"), DialogResult.Cancel)
        Assert.Contains("Exit the program?", Assert.Single(testi))
        Assert.False(mForm.IsDisposed)
        ConDialoghi(Sub() Clic("ExitToolStripMenuItem"))
        Assert.True(mForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub EasySetupInitLasciaSoloFile()
        Dim menu As MenuStrip = C("MenuStrip1")
        Assert.Equal(3, menu.Items.Count)
        ' EasySetupInit is public and is called directly, leaving FileToolStripMenuItem1 as the
        ' only top-level item.
        mForm.EasySetupInit()
        Assert.Same(C("FileToolStripMenuItem1"), Assert.Single(menu.Items.Cast(Of ToolStripItem)()))
    End Sub

    <Fact>
    Public Sub OgniPaginaMostraISuoiControlli()
        ' tabs holds the pages the wizard moves between, and below each one is placed alone in
        ' Tab, the way Pagina expects the current page to be.
        Dim tabs() As TabPage = Campo("tabs")
        Assert.Equal(16, tabs.Length)
        ' controlla is declared first and assigned afterwards so the lambda can call itself for
        ' controls nested in a GroupBox.
        Dim controlla As Action(Of Control) = Nothing
        controlla = Sub(p)
                        For Each c As Control In p.Controls
                            ' Each control must lie inside its parent's client area and overlap no
                            ' sibling; nested controls are checked against their GroupBox, not the
                            ' page.
                            Assert.True(p.ClientRectangle.Contains(c.Bounds), p.Name & "/" & c.Name & " " & c.Bounds.ToString())
                            For Each altro As Control In p.Controls
                                Assert.False(altro IsNot c AndAlso altro.Bounds.IntersectsWith(c.Bounds), c.Name & " copre " & altro.Name)
                            Next
                            ' Buttons, labels and group boxes must not have blank text.
                            If TypeOf c Is Button OrElse TypeOf c Is Label OrElse TypeOf c Is GroupBox Then Assert.NotEqual("", c.Text)
                            If TypeOf c Is GroupBox Then controlla(c)
                        Next
                    End Sub
        For Each pagina As TabPage In tabs
            C("Tab").TabPages.Clear()
            C("Tab").TabPages.Add(pagina)
            ' DoEvents lets the newly added page be laid out before its bounds are measured.
            Application.DoEvents()
            controlla(pagina)
        Next
    End Sub

End Class
