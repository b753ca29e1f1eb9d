Imports System.IO
Imports System.Reflection
Imports EasyS312A

''' <summary>
''' Easy S312A (002): i lavori della procedura guidata, dalla finestra come la crea il suo avvio, contro il
''' sostituto del modulo su /dev/ttyUSB5 (stubs/devices/002.regs).
''' </summary>
Public Class EasyS312ATests
    Implements IDisposable

    Private Const N As Integer = 5
    Private ReadOnly mCartella As String = Path.Combine(Path.GetTempPath(), "002_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mForm As Procedura_guidata
    Private mModulo As Dispositivo

    Public Sub New()
        Directory.CreateDirectory(mCartella)
        ' The path is Shared, so it is set before the form is constructed.
        ' NuovaConfigurazioneDalFileDiDefault later points it at a file of its own, and the form
        ' reads it again each time btnNuovaCfg is clicked.
        Procedura_guidata.defaultINI = Path.Combine(Dispositivo.Radice, "002_EasyS312A", "src", "default.s312a")
        mForm = New Procedura_guidata()
        ' The private inifile field is replaced after construction but before Show, so any
        ' settings the form writes once shown go into the temporary folder. CambiaLingua relies on
        ' this file not existing until a language is confirmed.
        GetType(Procedura_guidata).GetField("inifile", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(mForm, Path.Combine(mCartella, "EasyS312A.ini"))
        ' Show, not ShowDialog, so the constructor returns and the tests drive the form from the
        ' same thread.
        mForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed first, then the stub, and the folder is deleted last, recursively,
        ' together with every INI, table and configuration file a test wrote there.
        mForm.Dispose()
        If mModulo IsNot Nothing Then mModulo.Dispose()
        Directory.Delete(mCartella, True)
    End Sub

#Region "Aiuti"
    ''' <summary>Controllo (campo WithEvents) della finestra.</summary>
    Private Function C(ByVal nome As String) As Object
        ' Designer controls declared WithEvents are exposed as non-public properties over hidden
        ' fields, so they are reached with GetProperty rather than GetField. The result is
        ' returned as Object and the tests call its members late-bound.
        Return GetType(Procedura_guidata).GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm, Nothing)
    End Function

    Private Function Campo(ByVal nome As String) As Object
        ' Reads plain private fields rather than controls, such as inifile or newHI_T_S311A, so a
        ' test can check state that no control shows.
        Return GetType(Procedura_guidata).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm)
    End Function

    ''' <summary>Passo della pagina mostrata (TabPage(n + 1) e' la pagina del passo n).</summary>
    Private Function Passo() As Integer
        ' Only page 0 of the tab control is read, so the wizard keeps exactly its current page in
        ' that slot. A page named "TabPage21" gives 21 - 1 = 20, the port page.
        Return CInt(CStr(C("TabControl1").TabPages(0).Name).Substring("TabPage".Length)) - 1
    End Function

    ''' <summary>Come un clic del mouse: il pulsante prende il fuoco, poi il clic.</summary>
    Private Sub Clic(ParamArray nomi() As String)
        For Each nome As String In nomi
            Dim b As Object = C(nome)
            ' Focusing first makes the previously focused control lose focus, so it can commit or
            ' validate an edited value before the click handler reads it, as with a real mouse
            ' click. Menu items are not Controls and are clicked without the focus step.
            If TypeOf b Is Control Then b.Focus()
            ' With several names, the clicks run in order and each can change the page, so
            ' Clic("btnIndietro", "btnTestCfg") clicks two buttons on two different pages.
            b.PerformClick()
        Next
    End Sub

    Private Sub Modulo(Optional ByVal tabella As String = "002.regs")
        ' Only one stub exists at a time: the previous one is released before a new table is
        ' loaded on the same device number N.
        If mModulo IsNot Nothing Then mModulo.Dispose()
        ' tabella is either a table name resolved by Dispositivo or the full path returned by
        ' Tabella.
        mModulo = New Dispositivo(tabella, N)
    End Sub

    ''' <summary>La tabella del modulo con alcuni registri cambiati.</summary>
    Private Function Tabella(ByVal ParamArray righe() As String) As String
        ' The file name is the same on every call, so a second call in the same test overwrites
        ' the first table.
        Dim nomeFile As String = Path.Combine(mCartella, "modulo.regs")
        ' The rows are appended after the whole base table, joined with LF and ending with LF,
        ' each in the form "register value". LeggiDalModulo reads these values back through the
        ' wizard.
        File.WriteAllText(nomeFile, File.ReadAllText(Path.Combine(Dispositivo.Radice, "stubs", "devices", "002.regs")) & String.Join(vbLf, righe) & vbLf)
        Return nomeFile
    End Function

    ''' <summary>Dalla pagina iniziale alla porta del modulo (passo 20) e al menu (passo 15).</summary>
    Private Sub Connetti()
        Clic("btnAvanti")
        ' The port is chosen on page 20, between the two clicks. mModulo must already exist,
        ' because its Porta is what gets selected.
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        ' The second Avanti connects to the selected port and leads to the menu, page 15, which
        ' every caller expects next.
        Clic("btnAvanti")
    End Sub

    ''' <summary>Connessione, nuova configurazione e passi avanti fino a ultimo.</summary>
    Private Sub NuovaFinoA(ByVal ultimo As Integer)
        Connetti()
        Clic("btnNuovaCfg")
        ' From page 0 each Avanti moves exactly one page, so ultimo is also the page number
        ' reached. The assert makes a test fail here, rather than later, if that sequence changes.
        For i As Integer = 1 To ultimo
            Clic("btnAvanti")
        Next
        Assert.Equal(ultimo, Passo())
    End Sub

    ''' <summary>
    ''' Esegue azione rispondendo alle finestre modali: la scelta di un file riceve percorso, la scelta della
    ''' lingua riceve lingua (indice, -1 = Annulla), le altre ricevono OK. Restituisce i testi delle altre.
    ''' </summary>
    Private Function Rispondi(ByVal azione As Action, Optional ByVal percorso As String = Nothing, Optional ByVal lingua As Integer = -1) As List(Of String)
        Dim testi As New List(Of String)
        ' A WinForms timer ticks on the UI thread. While a dialog opened inside azione runs its
        ' own modal message loop, the ticks still arrive and can answer it.
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The open-forms collection is copied first, because closing a
                               ' dialog while enumerating it would change the collection.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' Only visible modal windows are answered, so the wizard itself
                                   ' and forms already closing are left alone.
                                   If Not (f.Modal AndAlso f.Visible) Then Continue For
                                   ' A file dialog is recognised by an editable combo box for the
                                   ' file name together with a button captioned Open or Save.
                                   Dim nome As ComboBox = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                                   Dim apri As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text = "Open" OrElse x.Text = "Save")
                                   If TypeOf f Is Easy_Z_GPRS.frmSelezioneLinguaggio Then
                                       If lingua < 0 Then
                                           ' A negative lingua presses btnExit, so no language is
                                           ' saved. Zero or more selects that item in cmbL and
                                           ' confirms with btnOK.
                                           CType(f.Controls.Find("btnExit", True)(0), Button).PerformClick()
                                       Else
                                           CType(f.Controls.Find("cmbL", True)(0), ComboBox).SelectedIndex = lingua
                                           CType(f.Controls.Find("btnOK", True)(0), Button).PerformClick()
                                       End If
                                   ElseIf nome IsNot Nothing AndAlso apri IsNot Nothing Then
                                       ' This branch is taken whenever a dialog looks like a file
                                       ' dialog, whatever percorso holds.
                                       nome.Text = percorso
                                       apri.PerformClick()
                                   Else
                                       ' The title and the text of every TextBox are recorded
                                       ' before the form is closed, so tests can search the
                                       ' message. Setting DialogResult on a modal form closes it.
                                       testi.Add(f.Text & ": " & String.Join(" ", f.Controls.OfType(Of TextBox).Select(Function(x) x.Text)))
                                       f.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            ' Dialogs opened by azione are answered by the ticks until azione returns. The Finally
            ' stops and disposes the timer even when an assert inside azione throws, so no tick
            ' runs after this call ends.
            azione()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        ' The texts are in the order the dialogs were answered, which is why tests check testi(0)
        ' for the first message.
        Return testi
    End Function
#End Region

    <Fact>
    Public Sub AvantiIndietroEMenu()
        Modulo()
        ' The freshly shown wizard starts on page 23, with btnIndietro disabled because there is
        ' no earlier page.
        Assert.Equal(23, Passo())
        Assert.False(C("btnIndietro").Enabled)
        Clic("btnAvanti")
        Assert.Equal(20, Passo())
        ' Defaults of the port page: baud index 6 and parity index 0.
        Assert.Equal(6, CInt(C("cmbModbusBaud").SelectedIndex))
        Assert.Equal(0, CInt(C("cmbModbusParity").SelectedIndex))
        Clic("btnIndietro")
        Assert.Equal(23, Passo())
        Assert.False(C("btnIndietro").Enabled)
        ' Timer2 runs only while the port page is shown. It is off on page 23 and on the menu, and
        ' on again once the test returns to page 20 at the end.
        Assert.False(C("Timer2").Enabled)
        Connetti()
        Assert.Equal(15, Passo())
        Assert.False(C("btnAvanti").Enabled)
        Assert.False(C("Timer2").Enabled)

        ' Nuova configurazione: i passi 0-10 uno per volta, Avanti spento sull'ultimo; poi indietro.
        Dim strada As New List(Of Integer)
        Clic("btnNuovaCfg")
        strada.Add(Passo())
        ' Avanti is clicked until it turns itself off, collecting every page reached. The result
        ' must be 0 through 10, one page per click.
        While C("btnAvanti").Enabled
            Clic("btnAvanti")
            strada.Add(Passo())
        End While
        Assert.Equal(Enumerable.Range(0, 11), strada)
        strada.Clear()
        For i As Integer = 1 To 11
            Clic("btnIndietro")
            strada.Add(Passo())
        Next
        ' Going back from page 10 visits 9 down to 0, and from page 0 it returns to the menu, page
        ' 15, not to the port page.
        Assert.Equal(New Integer() {9, 8, 7, 6, 5, 4, 3, 2, 1, 0, 15}, strada)

        ' Dal passo 10 il menu; modifica (16), apri / leggi; test (21) col suo timer; indietro al menu e alla porta.
        Clic("btnNuovaCfg")
        For i As Integer = 1 To 10
            Clic("btnAvanti")
        Next
        Clic("btnTornaMenuCfg")
        Assert.Equal(15, Passo())
        Clic("btnModCfg")
        Assert.Equal(16, Passo())
        Clic("btnIndietro", "btnTestCfg")
        Assert.Equal(21, Passo())
        ' Timer4 belongs to the test page 21. It starts on entering that page and stops when going
        ' back to the menu.
        Assert.True(C("Timer4").Enabled)
        Clic("btnIndietro")
        Assert.Equal(15, Passo())
        Assert.False(C("Timer4").Enabled)
        Clic("btnIndietro")
        Assert.Equal(20, Passo())
        Assert.True(C("Timer2").Enabled)
    End Sub

    <Fact>
    Public Sub LaListaDellePorteSiAggiorna()
        Clic("btnAvanti")
        Assert.Equal(20, Passo())
        Assert.False(C("cmbModbusCom").Items.Contains("/dev/ttyUSB" & N))
        Modulo()
        ' Attendi polls for up to 5000 ms. A stub created after page 20 opened must show up in the
        ' port list without leaving the page.
        Assert.True(Attendi(Function() C("cmbModbusCom").Items.Contains(mModulo.Porta), 5000))
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        Clic("btnAvanti")
        Assert.Equal(15, Passo())
        Assert.False(C("Timer2").Enabled)
    End Sub

    <Fact>
    Public Sub NuovaConfigurazioneDalFileDiDefault()
        Modulo()
        Dim def As String = Path.Combine(mCartella, "default.s312a")
        ' List choices are written as "text,index", and the number after the comma is the index
        ' selected. For example "0-20 mA,1" gives Inpt_type index 1 and "Action 3,2" gives
        ' cmbAllarme3Action index 2.
        File.WriteAllLines(def, {"[CONFIGURATION]", "MISINPUT=0-20 mA,1", "MISDP=1", "MISHIE=20", "MISLOE=4", "MISHID=2000",
                                 "ALARM3ON=On,1", "ALARM3MODE=Action 3,2", "ALARM3TH=-55.5", "OUTPUTON=On,1", "OUTPUTTYPE=4-20 mA,1", "OUTPUTLOW=4", "OUTPUTHIGH=20",
                                 "OUTPUTLO_T=-10.5", "OUTPUTHI_T=500.5", "CONTRAST=15", "FILTERON=On,1", "FILTERVALUE=7"})
        Procedura_guidata.defaultINI = def
        Dim testi As List(Of String) = Rispondi(Sub()
                                                   Connetti()
                                                   Clic("btnNuovaCfg")
                                               End Sub)
        ' A valid default file loads without any dialog, and the wizard opens on page 0 with both
        ' navigation buttons enabled.
        Assert.Empty(testi)
        Assert.Equal(0, Passo())
        Assert.True(C("btnIndietro").Enabled AndAlso C("btnAvanti").Enabled)
        Assert.Equal(1, CInt(C("Inpt_type").SelectedIndex))
        Assert.Equal(20D, CDec(C("Hi_E").Value))
        Assert.Equal(4D, CDec(C("Lo_E").Value))
        Assert.Equal(2000D, CDec(C("Hi_D").Value))
        Assert.Equal(2, CInt(C("cmbAllarme3Action").SelectedIndex))
        Assert.Equal(-55.5D, CDec(C("numAllarme3Soglia").Value))
        ' ALARM3ON=On enables the alarm 3 group, while alarm 1, absent from the file, keeps its
        ' group disabled.
        Assert.True(C("gBoxAl3_2").Enabled)
        Assert.False(C("gboxAl1_2").Enabled)
        Assert.Equal(500.5D, CDec(C("numFineScalaRitrasmissione").Value))
        Assert.Equal(-10.5D, CDec(C("numInizioScalaRitrasmissione").Value))
        Assert.Equal(4D, CDec(C("numUscitaMin").Value))
        ' CONTRAST=15 goes into the trackbar Filter_level, and FILTERVALUE=7 goes into filter.
        Assert.Equal(15, CInt(C("Filter_level").Value))
        Assert.Equal(7, CInt(C("filter").Value))

        ' Un valore fuori scala nel file: il messaggio d'errore, poi la pagina 0 comunque.
        File.WriteAllLines(def, {"[CONFIGURATION]", "MISDP=9"})
        ' Going back to the menu and starting a new configuration reads the default file again,
        ' now with the bad value.
        testi = Rispondi(Sub() Clic("btnIndietro", "btnNuovaCfg"))
        Assert.Contains("Error loading the default configuration", testi(0))
        Assert.Equal(0, Passo())
    End Sub

    <Fact>
    Public Sub TipoDiIngressoImpostaLimitiEValori()
        Modulo()
        NuovaFinoA(0)
        C("Inpt_type").SelectedIndex = 1
        ' Each input type sets Lo_E, Hi_E and the Hi_E maximum together, plus the unit labels.
        ' Index 1 gives 4 and 20 mA, index 2 gives 0 and 99.99 %, and index 0 gives 0 and 10 V.
        Assert.Equal(New Decimal() {4D, 20D, 20D}, {CDec(C("Lo_E").Value), CDec(C("Hi_E").Value), CDec(C("Hi_E").Maximum)})
        Assert.Equal("mA", C("lbl_Lo_E").Text)
        Assert.Equal("mA", C("lbl_Hi_E").Text)
        C("Inpt_type").SelectedIndex = 2
        Assert.Equal(New Decimal() {0D, 99.99D, 99.99D}, {CDec(C("Lo_E").Value), CDec(C("Hi_E").Value), CDec(C("Hi_E").Maximum)})
        Assert.Equal("%", C("lbl_Hi_E").Text)
        C("Inpt_type").SelectedIndex = 0
        Assert.Equal(New Decimal() {0D, 10D, 10D}, {CDec(C("Lo_E").Value), CDec(C("Hi_E").Value), CDec(C("Hi_E").Maximum)})
        Assert.Equal("V", C("lbl_Lo_E").Text)
        ' sensore di temperatura: solo i limiti (quelli del %), i valori restano
        C("Inpt_type").SelectedIndex = 3
        ' Index 3 raises the maximum to 99.99 but keeps the values 0 and 10 left by the previous
        ' choice, 0-10 V.
        Assert.Equal(New Decimal() {0D, 10D, 99.99D}, {CDec(C("Lo_E").Value), CDec(C("Hi_E").Value), CDec(C("Hi_E").Maximum)})
    End Sub

    <Fact>
    Public Sub PagineAllarmiUscitaEContrasto()
        Modulo()
        NuovaFinoA(1)
        ' DP 2 sets the threshold range seen on page 3: -19.99 to 99.99 in steps of 0.01, and
        ' later two decimals for the hysteresis.
        C("DP").Value = 2D
        Clic("btnAvanti", "btnAvanti")
        ' allarme 1: spento, gruppi disattivi; portata dal DP
        Assert.Equal(3, Passo())
        Assert.False(C("gboxAl1_1").Enabled)
        Assert.Equal(New Decimal() {-19.99D, 99.99D, 0.01D}, {CDec(C("numAllarme1Soglia").Minimum), CDec(C("numAllarme1Soglia").Maximum), CDec(C("numAllarme1Soglia").Increment)})
        C("cmbAllarmeOn1").SelectedIndex = 1
        ' Going forward and back re-enters page 3. The alarm 1 groups change only on entering the
        ' page, while those of alarms 3 and 4 below follow the combo at once.
        Clic("btnAvanti", "btnIndietro")
        Assert.True(C("gboxAl1_4").Enabled)
        Assert.Equal(2, CInt(C("numAllarme1isteresi").DecimalPlaces))
        Clic("btnAvanti")
        Assert.False(C("gboxAl2_3").Enabled)
        Assert.Equal(99.99D, CDec(C("numAllarme2isteresi").Maximum))
        ' allarmi 3 e 4: i gruppi seguono subito la scelta
        Clic("btnAvanti")
        Assert.Equal(5, Passo())
        Assert.False(C("gBoxAl3_2").Enabled)
        C("cmbAllarme3on").SelectedIndex = 1
        Assert.True(C("gBoxAl3_2").Enabled)
        Clic("btnAvanti")
        C("cmbAllarme4on").SelectedIndex = 1
        Assert.True(C("gBoxAl4_3").Enabled)
        C("cmbAllarme4on").SelectedIndex = 0
        Assert.False(C("gBoxAl4_3").Enabled)
        Assert.Equal(-19.99D, CDec(C("numAllarme4Soglia").Minimum))

        ' uscita: spenta, poi 4-20 mA e timer
        Clic("btnAvanti")
        Assert.Equal(7, Passo())
        Assert.False(C("gboxUscita1").Enabled)
        Assert.Equal(99.99D, CDec(C("numFineScalaRitrasmissione").Maximum))
        C("cmbUscitaOn").SelectedIndex = 1
        C("cmbUscitaTipo").SelectedIndex = 1
        ' As with alarm 1, the output groups are refreshed on re-entering page 7. Type index 1
        ' then shows 4 to 20 with the mA unit.
        Clic("btnIndietro", "btnAvanti")
        Assert.True(C("gboxUscita3").Enabled)
        Assert.Equal(New Decimal() {4D, 20D}, {CDec(C("numUscitaMin").Value), CDec(C("numUscitaMax").Value)})
        Assert.Equal("mA", C("txtUscitaMax").Text)
        C("cmbUscitaTipo").SelectedIndex = 3
        Clic("btnIndietro", "btnAvanti")
        Assert.True(C("gboxUscita1").Enabled)
        Assert.False(C("gboxUscita2").Enabled)
        ' Output type index 3 leaves gboxUscita1 enabled, disables gboxUscita2 and sets
        ' numUscitaMax to 0.
        Assert.Equal(0D, CDec(C("numUscitaMax").Value))

        ' contrasto: anteprima all'ingresso della pagina e allo scorrimento
        C("Filter_level").Value = 5
        Clic("btnAvanti")
        Assert.Equal(8, Passo())
        Assert.Equal("88.88", C("Anteprima_contrasto").Text)
        ' The preview colour follows the trackbar: contrast 5 gives a red channel of 85, and
        ' contrast 22 gives 255.
        Assert.Equal(85, CInt(C("Anteprima_contrasto").ForeColor.R))
        C("Filter_level").Value = 22
        ' Setting TrackBar.Value raises ValueChanged but not Scroll. The protected OnScroll is
        ' called through reflection so the Scroll handler runs as it would for a user drag.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C("Filter_level"), {EventArgs.Empty})
        Assert.Equal(255, CInt(C("Anteprima_contrasto").ForeColor.R))
    End Sub

    <Fact>
    Public Sub InviaConfigurazione()
        Modulo()
        NuovaFinoA(0)
        C("Inpt_type").SelectedIndex = 1
        C("cmbTempUnit").SelectedIndex = 1
        C("cmbTempGuasto").SelectedIndex = 1
        Clic("btnAvanti")
        C("DP").Value = 1D
        C("Lo_D").Value = -100D
        Clic("btnAvanti")
        C("cmbFiltro").SelectedIndex = 1
        C("filter").Value = 7
        Clic("btnAvanti")
        C("cmbAllarmeOn1").SelectedIndex = 1
        C("cmbAllarme1Action").SelectedIndex = 2
        C("cmbAllarme1Rele").SelectedIndex = 1
        C("numAllarme1Soglia").Value = -12.5D
        Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        ' la scala di ritrasmissione scelta sul passo 7 e' quella inviata
        C("cmbUscitaOn").SelectedIndex = 1
        C("cmbUscitaTipo").SelectedIndex = 2
        C("numInizioScalaRitrasmissione").Value = -20.5D
        C("numFineScalaRitrasmissione").Value = 300.2D
        Clic("btnAvanti")
        C("Filter_level").Value = 12
        C("cmbPasswordOn").SelectedIndex = 1
        Clic("btnAvanti", "btnAvanti")
        Assert.Equal(10, Passo())

        Dim testi As List(Of String) = Rispondi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        ' After the send, register 2 holds 2 in the high byte and 1 in the low byte, 2 * 256 + 1 =
        ' 513.
        Assert.Equal(2 * 256 + 1, mModulo.Registro(2))
        Assert.Equal(2000, mModulo.Registro(3))
        Assert.Equal(400, mModulo.Registro(4))
        ' The filter on (index 1) is in the high byte and the value 7 in the low byte: 256 + 7 =
        ' 263.
        Assert.Equal(256 + 7, mModulo.Registro(5))
        Assert.Equal(3 * 256 + 1, mModulo.Registro(6))
        Assert.Equal(0, mModulo.Registro(10))
        Assert.Equal(3 * 256 + 1, mModulo.Registro(11))
        ' Contrast 12 is in the high byte: 12 * 256 = 3072.
        Assert.Equal(12 * 256, mModulo.Registro(12))
        ' The threshold -12.5 with DP 1 becomes -125, stored as a 16-bit two's complement: 65536 -
        ' 125 = 65411.
        Assert.Equal(65536 - 125, mModulo.Registro(13))
        ' The retransmission scale is sent times 10: 300.2 gives 3002, and -20.5 gives -205, that
        ' is 65536 - 205, in register 22. Lo_D -100 appears as 65536 - 100 in register 24.
        Assert.Equal(3002, mModulo.Registro(21))
        Assert.Equal(65536 - 205, mModulo.Registro(22))
        Assert.Equal(65536 - 100, mModulo.Registro(24))
        Assert.Equal(49568, mModulo.Registro(57))
        ' le impostazioni RS485 del modulo solo con "Write"
        Assert.Equal(256, mModulo.Registro(25))
        Clic("btnIndietro")
        C("cmbMBon").SelectedIndex = 1
        C("numMBaddr").Value = 5D
        C("cmbMBparity").SelectedIndex = 2
        C("cmbMBbaud").SelectedIndex = 3
        C("numMBdelay").Value = 10D
        Clic("btnAvanti")
        Assert.Contains("Configuration sent", Assert.Single(Rispondi(Sub() Clic("Btn_InviaCfg"))))
        ' Address 5 goes in the high byte with parity index 2 in the low byte. Register 26 holds
        ' baud index 3 and delay 10.
        Assert.Equal(5 * 256 + 2, mModulo.Registro(25))
        Assert.Equal(3 * 256 + 10, mModulo.Registro(26))
        ' After a send the button is enabled again and the progress bar is hidden.
        Assert.True(C("Btn_InviaCfg").Enabled)
        Assert.False(C("pBar1").Visible)
    End Sub

    <Fact>
    Public Sub InvioSenzaRispostaOSenzaPorta()
        Modulo()
        NuovaFinoA(10)
        ' il modulo non risponde a un altro indirizzo
        C("numModbusAddr").Value = 2D
        Dim testi As List(Of String) = Rispondi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Error sending the configuration", Assert.Single(testi))
        Assert.Equal(0, mModulo.Registro(57))
        Assert.True(C("Btn_InviaCfg").Enabled AndAlso C("btnSaveCfgFile").Enabled)
        Assert.False(C("pBar1").Visible)
        ' nessuna porta scelta: il messaggio e poi l'eccezione
        C("cmbModbusCom").SelectedIndex = -1
        testi = Rispondi(Sub() Clic("Btn_InviaCfg"))
        ' With no port selected, two dialogs come up in order: the send error, then one whose text
        ' names ArgumentOutOfRangeException.
        Assert.Equal(2, testi.Count)
        Assert.Contains("Error sending the configuration", testi(0))
        Assert.Contains("ArgumentOutOfRangeException", testi(1))
    End Sub

    <Fact>
    Public Sub SalvaEApriFile()
        Modulo()
        Dim nomeFile As String = Path.Combine(mCartella, "prova.s312a")
        NuovaFinoA(1)
        C("DP").Value = 1D
        Clic("btnAvanti", "btnAvanti")
        C("cmbAllarmeOn1").SelectedIndex = 1
        C("numAllarme1Soglia").Value = 123.4D
        Clic("btnAvanti", "btnAvanti", "btnAvanti", "btnAvanti")
        C("numFineScalaRitrasmissione").Value = 250.5D
        Clic("btnAvanti", "btnAvanti", "btnAvanti")
        Assert.Empty(Rispondi(Sub() Clic("btnSaveCfgFile"), nomeFile))
        ' The file holds 45 lines. Decimals are written with a dot, and list choices are written
        ' as "text,index", as MISINPUT shows.
        Assert.Equal(45, File.ReadAllLines(nomeFile).Length)
        Assert.Equal("1", INI_LEGGI(nomeFile, "CONFIGURATION", "MISDP", ""))
        Assert.Equal("On,1", INI_LEGGI(nomeFile, "CONFIGURATION", "ALARM1ON", ""))
        Assert.Equal("123.4", INI_LEGGI(nomeFile, "CONFIGURATION", "ALARM1TH", ""))
        Assert.Equal("250.5", INI_LEGGI(nomeFile, "CONFIGURATION", "OUTPUTHI_T", ""))
        Assert.Equal("0-10 V,0", INI_LEGGI(nomeFile, "CONFIGURATION", "MISINPUT", ""))

        ' una nuova configurazione, poi Modifica > Apri file: tornano i valori salvati (passo 17)
        Clic("btnTornaMenuCfg", "btnNuovaCfg")
        Assert.Equal(0D, CDec(C("DP").Value))
        Clic("btnIndietro", "btnModCfg")
        Assert.Empty(Rispondi(Sub() Clic("btnLoadFile"), nomeFile))
        ' A file that loads leads to page 17, with Avanti disabled there.
        Assert.Equal(17, Passo())
        Assert.False(C("btnAvanti").Enabled)
        Assert.Equal(1D, CDec(C("DP").Value))
        Assert.Equal(123.4D, CDec(C("numAllarme1Soglia").Value))
        Assert.Equal(250.5D, CDec(C("numFineScalaRitrasmissione").Value))
        ' Loading also sets the private field newHI_T_S311A from the file, not only the control
        ' showing it.
        Assert.Equal(250.5, CDbl(Campo("newHI_T_S311A")))

        ' un file che non si carica: il messaggio d'errore, si resta sul passo 16
        File.WriteAllLines(nomeFile, {"[CONFIGURATION]", "MISINPUT=0-10 V,0", "MISDP=uno"})
        Clic("btnIndietro")
        Dim testi As List(Of String) = Rispondi(Sub() Clic("btnLoadFile"), nomeFile)
        Assert.Contains("Error loading the file", testi(0))
        Assert.Equal(16, Passo())
    End Sub

    <Fact>
    Public Sub LeggiDalModulo()
        ' Each row overrides one register. For example, 3 1500 and 4 250 come back as Hi_E 15 and
        ' Lo_E 2.5, and 0xFF38 (-200) is the threshold -20 with DP 1. Also, 0xFFF6 (-10) is -1.0
        ' and 1234 is 123.4, while 0x1102 gives address 17 with parity 2 and 0x0403 gives baud
        ' index 4 with delay 3.
        Modulo(Tabella("2 0x0301", "3 1500", "4 250", "5 0x0105", "6 0x0201", "9 0x0400", "10 5477", "11 0x0301", "12 0x1400",
                       "13 0xFF38", "14 15", "20 300", "21 1234", "22 0xFFF6", "23 5000", "24 0xFF9C", "25 0x1102", "26 0x0403"))
        Connetti()
        Clic("btnModCfg")
        Dim testi As List(Of String) = Rispondi(Sub() Clic("btnLoadS311A"))
        Assert.Empty(testi)
        ' A successful read leads to page 17 with no dialog, and the read progress bar pBar2 is
        ' hidden afterwards.
        Assert.Equal(17, Passo())
        Assert.Equal(2, CInt(C("Inpt_type").SelectedIndex))
        Assert.Equal(1, CInt(C("cmbTempUnit").SelectedIndex))
        Assert.Equal(New Decimal() {15D, 2.5D, 1D}, {CDec(C("Hi_E").Value), CDec(C("Lo_E").Value), CDec(C("DP").Value)})
        Assert.Equal(1, CInt(C("cmbFiltro").SelectedIndex))
        Assert.Equal(5, CInt(C("filter").Value))
        Assert.Equal(New Integer() {1, 1, 1}, {CInt(C("cmbAllarmeOn1").SelectedIndex), CInt(C("cmbAllarme1Action").SelectedIndex), CInt(C("cmbAllarme1Rele").SelectedIndex)})
        Assert.Equal(New Decimal() {-20D, 1.5D}, {CDec(C("numAllarme1Soglia").Value), CDec(C("numAllarme1isteresi").Value)})
        Assert.Equal(0, CInt(C("cmbAllarme2on").SelectedIndex))
        Assert.Equal(New Integer() {1, 3}, {CInt(C("cmbAllarme4on").SelectedIndex), CInt(C("cmbAllarme4Action").SelectedIndex)})
        Assert.Equal(30D, CDec(C("numAllarme4isteresi").Value))
        Assert.Equal(0, CInt(C("cmbPasswordOn").SelectedIndex))
        Assert.Equal(New Integer() {1, 2, 1}, {CInt(C("cmbUscitaOn").SelectedIndex), CInt(C("cmbUscitaTipo").SelectedIndex), CInt(C("cmbTempGuasto").SelectedIndex)})
        Assert.Equal(20, CInt(C("Filter_level").Value))
        Assert.Equal(New Decimal() {123.4D, -1D}, {CDec(C("numFineScalaRitrasmissione").Value), CDec(C("numInizioScalaRitrasmissione").Value)})
        Assert.Equal(-1.0, CDbl(Campo("newLO_T_S311A")))
        Assert.Equal(New Decimal() {5000D, -100D}, {CDec(C("Hi_D").Value), CDec(C("Lo_D").Value)})
        Assert.Equal(New Decimal() {17D, 3D}, {CDec(C("numMBaddr").Value), CDec(C("numMBdelay").Value)})
        Assert.Equal(New Integer() {2, 4}, {CInt(C("cmbMBparity").SelectedIndex), CInt(C("cmbMBbaud").SelectedIndex)})
        Assert.False(C("pBar2").Visible)

        ' il modulo non risponde: il messaggio, si resta sul passo 16 coi pulsanti attivi
        Clic("btnIndietro")
        ' No stub answers at address 9, so one error dialog comes up, the page stays 16, and both
        ' load buttons are enabled again.
        C("numModbusAddr").Value = 9D
        testi = Rispondi(Sub() Clic("btnLoadS311A"))
        Assert.Contains("Error reading the module", Assert.Single(testi))
        Assert.Equal(16, Passo())
        Assert.True(C("btnLoadS311A").Enabled AndAlso C("btnLoadFile").Enabled)
    End Sub

    <Fact>
    Public Sub CambiaLingua()
        ' This is the temporary path the constructor put into the field.
        Dim ini As String = CStr(Campo("inifile"))
        ' Annulla: nulla di scritto, nessun avviso
        Assert.Empty(Rispondi(Sub() C("LinguaToolStripMenuItem").PerformClick(), lingua:=-1))
        ' Cancelling the language choice writes nothing, so the INI file is still absent.
        Assert.False(File.Exists(ini))
        ' Italiano: la lingua nel file e l'avviso di riavvio
        Dim testi As List(Of String) = Rispondi(Sub() C("LinguaToolStripMenuItem").PerformClick(), lingua:=0)
        Assert.Contains("Restart the program", Assert.Single(testi))
        ' Index 0 is saved as "it" under GENERAL / LANGUAGE, and a single dialog asks to restart.
        Assert.Equal("it", INI_LEGGI(ini, "GENERAL", "LANGUAGE", ""))
    End Sub

End Class
