Imports System.IO
Imports System.Reflection
Imports EasyS311D

''' <summary>
''' Easy S311D (001): i lavori della procedura guidata, dalla finestra come la crea il suo avvio, contro il
''' sostituto del modulo su /dev/ttyUSB4 (stubs/devices/001.regs).
''' </summary>
Public Class EasyS311DTests
    Implements IDisposable

    ''' <summary>
    ''' Drives the wizard form through its own buttons and controls, and drives a Dispositivo that
    ''' serves a register table on a port, reading its registers back to check what the form wrote.
    ''' The constructor builds a fresh form for each test, with its ini file in a temporary folder
    ''' and the shared default-configuration paths reset, while a guard timer cancels modal dialogs
    ''' that stay open. The helpers reach private controls and the tab array by reflection, and they
    ''' answer dialogs while an action runs. Tests call Modulo before Connetti, and they dispose the
    ''' module and set it to Nothing to make it stop replying. N is passed as the second argument to
    ''' every Dispositivo.
    ''' </summary>
    Private Const N As Integer = 4
    ''' <summary>
    ''' A new GUID-named folder per instance keeps the ini, the register table and saved files of
    ''' one test away from the others; Dispose deletes it recursively.
    ''' </summary>
    Private ReadOnly mCartella As String = Path.Combine(Path.GetTempPath(), "001_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly mForm As Procedura_guidata
    Private mModulo As Dispositivo
    ''' <summary>
    ''' Runs for the whole test alongside any Rispondi timer, so a handler that keeps a dialog open
    ''' for long can still have it cancelled here.
    ''' </summary>
    Private ReadOnly mGuardia As New Timer() With {.Interval = 3000}
    Private ReadOnly mAperti As New List(Of Form)

    Public Sub New()
        ' Una finestra modale che nessuno attendeva (ancora aperta dopo 3 s) si chiude, perche' il test fallisca
        ' invece di restare fermo.
        AddHandler mGuardia.Tick, Sub()
                                      ' A dialog is cancelled only on the second tick that sees
                                      ' it, so it survives between 3 and 6 seconds depending on
                                      ' when it opened relative to the tick.
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                          If mAperti.Contains(f) Then f.DialogResult = DialogResult.Cancel Else mAperti.Add(f)
                                      Next
                                  End Sub
        mGuardia.Start()
        ' Le configurazioni predefinite distribuite con la parte; l'ini dell'utente in una cartella del test.
        Directory.CreateDirectory(mCartella)
        ' Default files come from the part's source folder under Dispositivo.Radice, while the
        ' user ini at 356 goes to the temporary folder, so a test that writes the ini never
        ' touches shared files.
        Dim src As String = Path.Combine(Dispositivo.Radice, "001_EasyS311D", "src")
        ' These are Shared fields; xUnit builds a new instance per test, so resetting them here
        ' undoes SalvaEApriFile pointing defaultINI4 at a missing file.
        Procedura_guidata.defaultINI4 = Path.Combine(src, "default.s311d4")
        Procedura_guidata.defaultINI6 = Path.Combine(src, "default.s311d6")
        Procedura_guidata.defaultINI8 = Path.Combine(src, "default.s311d8")
        Procedura_guidata.defaultINI11 = Path.Combine(src, "default.s311d11")
        mForm = New Procedura_guidata()
        mForm.inifile = Path.Combine(mCartella, "EasyS311D.ini")
        mForm.Show()
    End Sub

    ''' <summary>
    ''' The guard stops first so it cannot tick against a disposed form; mModulo is Nothing when a
    ''' test already disposed it, which avoids a second Dispose.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mGuardia.Dispose()
        mForm.Dispose()
        If mModulo IsNot Nothing Then mModulo.Dispose()
        Directory.Delete(mCartella, True)
    End Sub

#Region "Aiuti"
    ''' <summary>Controllo (campo WithEvents) della finestra.</summary>
    Private Function C(ByVal nome As String) As Object
        ' Reads the control as a non-public instance property and returns Object, so callers use
        ' late binding; a wrong name makes GetProperty return Nothing and the call throws
        ' NullReferenceException.
        Return GetType(Procedura_guidata).GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm, Nothing)
    End Function

    ''' <summary>Passo mostrato: la posizione della pagina visibile in tabs().</summary>
    Private Function Passo() As Integer
        ' Array.IndexOf gives -1 when the page shown as TabPages(0) is not in tabs, so a wrong
        ' page fails the Assert.Equal calls rather than throwing.
        Dim tabs() As TabPage = GetType(Procedura_guidata).GetField("tabs", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(mForm)
        Return Array.IndexOf(tabs, C("TabControl1").TabPages(0))
    End Function

    Private Sub Clic(ParamArray nomi() As String)
        For Each nome As String In nomi
            ' Late-bound PerformClick raises Click even on a disabled button's handlers only if
            ' the control allows it, so the Enabled asserts in the tests check state separately
            ' from clicks.
            C(nome).PerformClick()
        Next
    End Sub

    ''' <summary>Avanti n volte; restituisce i passi attraversati.</summary>
    Private Function Avanti(ByVal n As Integer) As List(Of Integer)
        Dim passi As New List(Of Integer)
        For i As Integer = 1 To n
            Clic("btnAvanti")
            ' Records the step after each click, so a skipped page shows as a gap, e.g. 4 followed
            ' by 8.
            passi.Add(Passo())
        Next
        Return passi
    End Function

    ''' <summary>Avvia il sostituto con 001.regs e le righe date in piu' (una riga ripetuta vince).</summary>
    Private Sub Modulo(Optional ByVal indirizzo As Integer = 1, Optional ByVal righe As String = "")
        ' Only one device at a time holds the port, so the previous one is disposed before a new
        ' table is written and a new device is started.
        If mModulo IsNot Nothing Then mModulo.Dispose()
        Dim tabella As String = Path.Combine(mCartella, "001.regs")
        ' Extra lines go after the base table with a newline on each side, so a line like "0
        ' 0x2104" is never joined to the last base line, and being later it overrides the same
        ' register.
        File.WriteAllText(tabella, File.ReadAllText(Path.Combine(Dispositivo.Radice, "stubs", "devices", "001.regs")) & vbLf & righe & vbLf)
        mModulo = New Dispositivo(tabella, N, indirizzo)
    End Sub

    ''' <summary>Connessione manuale al sostituto (indirizzo 1), fino al menu della configurazione (passo 15).</summary>
    Private Function Connetti() As List(Of String)
        ' From the start page these two clicks reach page 20, the manual-connection page, as
        ' ConnessioneManualeEModuliDiversi asserts.
        Clic("btnAvanti", "btnRicercaMan")
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        ' The returned texts carry the connection message so callers can check the address and
        ' baud shown.
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Equal(15, Passo())
        Return testi
    End Function

    ''' <summary>
    ''' Esegue azione rispondendo alle finestre modali: la scelta di un file riceve percorso, quelle che gestore
    ''' tratta (True) restano a lui, le altre ricevono risposta. Restituisce i testi delle altre, in ordine.
    ''' </summary>
    Private Function Rispondi(ByVal azione As Action, Optional ByVal risposta As DialogResult = DialogResult.OK,
                              Optional ByVal percorso As String = Nothing, Optional ByVal gestore As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim testi As New List(Of String)
        ' Ticks every 100 ms on the same loop as the dialogs, so forms opened by azione are
        ' answered while azione is still blocked inside ShowDialog.
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not (f.Modal AndAlso f.Visible) Then Continue For
                                   ' A file dialog is recognised by an editable combo box and an
                                   ' Open or Save button; a modal form without both is treated as
                                   ' an ordinary dialog even when percorso is set.
                                   Dim nome As ComboBox = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                                   Dim apri As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text = "Open" OrElse x.Text = "Save")
                                   If percorso IsNot Nothing AndAlso nome IsNot Nothing AndAlso apri IsNot Nothing Then
                                       nome.Text = percorso
                                       apri.PerformClick()
                                   ElseIf gestore Is Nothing OrElse Not gestore(f) Then
                                       ' The text is the window title, a colon, then every text
                                       ' box's text joined by spaces, which is what the tests
                                       ' search with Assert.Contains.
                                       testi.Add(f.Text & ": " & String.Join(" ", f.Controls.OfType(Of TextBox).Select(Function(x) x.Text)))
                                       f.DialogResult = risposta
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return testi
    End Function
#End Region

    <Fact>
    Public Sub NavigazioneAvantiIndietroHome()
        ' Fuori linea: Avanti e Indietro lungo le pagine, la funzione senza totalizzatore salta la 9, Home torna alla 18.
        Dim testi As List(Of String) = ConDialoghi(
            Sub()
                ' The form opens on page 23 with Button2 disabled; Avanti leads to 18.
                Assert.Equal(23, Passo())
                Assert.False(C("Button2").Enabled)
                Clic("btnAvanti")
                Assert.Equal(18, Passo())
                Clic("btnOffline")
                Assert.Equal(22, Passo())
                ' Back from 22 to 18, then the offline choice and Avanti land on menu page 15,
                ' where test and load-from-module are disabled without a connection.
                Clic("btnIndietro", "btnOffline", "btnAvanti")
                Assert.Equal(15, Passo())
                Assert.False(C("btnTestCfg").Enabled)
                Assert.False(C("btnLoadS311A").Enabled)
                Clic("btnNuovaCfg")
                Assert.Equal(0, Passo())
                ' Pages 5 and 6 are never visited, and page 7 comes after 13 and before 14; Avanti
                ' is disabled on the last page, 14.
                Assert.Equal(New Integer() {1, 2, 3, 4, 8, 9, 10, 11, 12, 13, 7, 14}, Avanti(12))
                Assert.False(C("btnAvanti").Enabled)
                Dim indietro As New List(Of Integer)
                For i As Integer = 1 To 14
                    Clic("btnIndietro")
                    indietro.Add(Passo())
                Next
                ' The fourteen backward steps retrace the same path, and after page 0 they pass
                ' the menu (15) and end at 18.
                Assert.Equal(New Integer() {7, 13, 12, 11, 10, 9, 8, 4, 3, 2, 1, 0, 15, 18}, indietro)

                Clic("btnOffline", "btnAvanti", "btnNuovaCfg")
                Avanti(5)
                ' With cmbFunz at index 1, the next step from 8 is 10, skipping the totalizer page
                ' 9, and going back from 10 returns to 8.
                C("cmbFunz").SelectedIndex = 1
                Assert.Equal(New Integer() {10}, Avanti(1))
                Clic("btnIndietro")
                Assert.Equal(8, Passo())
                ' Button2 returns to page 18 from the middle of the configuration, with both
                ' navigation buttons disabled there.
                Clic("Button2")
                Assert.Equal(18, Passo())
                Assert.False(C("btnIndietro").Enabled)
                Assert.False(C("btnAvanti").Enabled)
            End Sub)
        Assert.Empty(testi)
    End Sub

    <Fact>
    Public Sub ParametriIntervalliEAnteprime()
        ' 6 cifre: intervalli dal modello, anteprime dei decimali, allarme sul totalizzatore, scala di uscita, contrasto.
        Dim testi As List(Of String) = ConDialoghi(
            Sub()
                Clic("btnAvanti", "btnOffline")
                ' Index 1 selects the six-digit model, so the limits below are 999999 and -199999,
                ' with up to 5 decimals.
                C("cmbOffline").SelectedIndex = 1
                Clic("btnAvanti", "btnNuovaCfg")
                Avanti(2)
                Assert.Equal(999999D, CDec(C("Hi_D").Maximum))
                Assert.Equal(-199999D, CDec(C("Lo_D").Minimum))
                Assert.Equal(5D, CDec(C("DP").Maximum))
                C("DP").Value = 2
                C("DP_HI_E").Value = 1
                Avanti(1)
                ' Six digits shown as 8s with DP 2 gives "8888.88", and DP_HI_E 1 gives "88888.8".
                Assert.Equal("8888.88", CStr(C("txtExDp").Text))
                Assert.Equal("88888.8", CStr(C("txtExDP_HI_E").Text))
                Avanti(3)
                Assert.Equal(9, Passo())
                C("DP_T").Value = 3
                C("cmbVisAcc").SelectedIndex = 1
                ' DP_T 3 on six digits gives "888.888" once cmbVisAcc shows the totalizer.
                Assert.Equal("888.888", CStr(C("txtTotPreview").Text))
                Avanti(1)
                C("cmbAllarmeOn1").SelectedIndex = 1
                C("cmbAllarme1Action").SelectedIndex = 4
                Avanti(1)
                Clic("btnIndietro")
                ' Going back re-enters the alarm page, so the enabled and visible state is checked
                ' as computed on entry.
                Assert.True(C("gboxAl1_1").Enabled)
                Assert.False(C("gboxAl1_3").Visible)
                ' With the alarm on the totalizer, the threshold follows DP_T 3 over six digits:
                ' at most 999.999 with 3 decimals.
                Assert.Equal(999.999D, CDec(C("numAllarme1Soglia").Maximum))
                Assert.Equal(3, CInt(C("numAllarme1Soglia").DecimalPlaces))
                Avanti(2)
                Assert.Equal(12, Passo())
                ' The output scale follows DP 2 over six digits, so numHI_T tops out at 9999.99.
                Assert.Equal(9999.99D, CDec(C("numHI_T").Maximum))
                Avanti(2)
                Assert.Equal(7, Passo())
                Assert.Equal("8888.88", CStr(C("Anteprima_contrasto").Text))
                C("Filter_level").Value = 20
                ' Setting Value from code does not raise Scroll, so OnScroll is invoked by
                ' reflection to run the handler that recolours the preview.
                GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C("Filter_level"), New Object() {EventArgs.Empty})
                Assert.Equal(235, CInt(C("Anteprima_contrasto").ForeColor.R))

                ' Modello 1: 4 cifre fisse, fino a 3 decimali, 6 sul totalizzatore.
                Clic("Button2", "btnOffline")
                C("cmbOffline").SelectedIndex = 3
                Clic("btnAvanti")
                ' Model 1 keeps four digits whatever the choice, so Hi_D stops at 9999 and DP at
                ' 3, while DP_T still allows 6.
                Assert.Equal(9999D, CDec(C("Hi_D").Maximum))
                Assert.Equal(3D, CDec(C("DP").Maximum))
                Assert.Equal(6D, CDec(C("DP_T").Maximum))
            End Sub)
        Assert.Empty(testi)
    End Sub

    <Fact>
    Public Sub RicercaAutomaticaEStop()
        Modulo(indirizzo:=3)
        Clic("btnAvanti", "btnRicercaAut")
        Assert.Equal(19, Passo())
        Clic("btnStopRicAut")
        Assert.Equal(18, Passo())
        ' Stopping the search must also stop Timer3, or the search would go on after returning to
        ' page 18.
        Assert.False(C("Timer3").Enabled)

        ' Gli indirizzi 1 e 2 non rispondono; il modulo e' all'indirizzo 3.
        Dim testi As List(Of String) = ConDialoghi(Sub()
                                                       Clic("btnRicercaAut")
                                                       ' Addresses 1 and 2 are tried and time out before 3
                                                       ' answers, hence the 60-second wait for page 15.
                                                       Attendi(Function() Passo() = 15, 60000)
                                                   End Sub)
        Assert.Equal(15, Passo())
        Assert.Contains("Connected to S311D : /dev/ttyUSB4 Addr : 3", Assert.Single(testi))
        Assert.Equal("S311D 4 digits connected, fw 100", CStr(C("txtStato").Text))
        Assert.Equal(3D, CDec(C("numModbusAddr").Value))
    End Sub

    <Fact>
    Public Sub ConnessioneManualeEModuliDiversi()
        Modulo()
        Clic("btnAvanti", "btnRicercaMan")
        Assert.Equal(20, Passo())
        ' The port served by the device must be among the listed ports, and the baud rate defaults
        ' to 115200.
        Assert.Contains(mModulo.Porta, CType(C("cmbModbusCom"), ComboBox).Items.Cast(Of String)())
        Assert.Equal("115200 baud", CStr(C("cmbModbusBaud").Text))

        ' Un indirizzo che non risponde: si resta alla pagina 20.
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        ' Address 2 gets no reply, so the form stays on page 20 and the status stays "Not
        ' connected".
        C("numModbusAddr").Value = 2
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Contains("S311D not found", Assert.Single(testi))
        Assert.Equal(20, Passo())
        Assert.Equal("Not connected", CStr(C("txtStato").Text))

        C("numModbusAddr").Value = 1
        testi = ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Contains("Connected to S311D : /dev/ttyUSB4 Addr : 1 Baud : 115200 Parity : None", Assert.Single(testi))
        Assert.Equal(15, Passo())
        Assert.Equal("S311D 4 digits connected, fw 100", CStr(C("txtStato").Text))

        ' Un altro modulo (codice &H21) non e' un S311D; il registro 0 = &H310B e' il modello 1.
        Modulo(righe:="0 0x2104")
        ' Back from menu 15 goes to 18, then manual search returns to 20, with the port chosen
        ' again for the new device.
        Clic("btnIndietro", "btnRicercaMan")
        C("cmbModbusCom").SelectedItem = mModulo.Porta
        testi = ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Contains("S311D not found", Assert.Single(testi))
        Modulo(righe:="0 0x310B")
        ConDialoghi(Sub() Clic("btnAvanti"))
        Assert.Equal("S311D model 1 connected, fw 100", CStr(C("txtStato").Text))
    End Sub

    <Fact>
    Public Sub InvioConfigurazioneEScalaDiUscita()
        Modulo()
        Connetti()
        Clic("btnNuovaCfg")
        ' From page 0 two steps reach page 2, where Hi_D and Lo_D are set; seven more pass 3, 4,
        ' 8, 9, 10, 11 and end at 12.
        Avanti(2)
        C("Hi_D").Value = 1234
        C("Lo_D").Value = -5
        Avanti(7)
        Assert.Equal(12, Passo())
        C("cmbUscitaOn").SelectedIndex = 1
        C("numLO_T").Value = 10
        C("numHI_T").Value = 500
        ' Three steps go 13, 7, 14, reaching the page with Btn_InviaCfg.
        Avanti(3)
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        Assert.Equal(1234, mModulo.Registro(4))
        ' Lo_D -5 as a 32-bit two's complement value is FFFFFFFB, split into high word 65535
        ' (register 5) and low word 65531 (register 6); Hi_D 1234 fits in the low word, register
        ' 4.
        Assert.Equal(65535, mModulo.Registro(5))
        Assert.Equal(65531, mModulo.Registro(6))
        ' La scala scelta alla pagina 12 e' quella inviata (registri 19-20 alto, 21-22 basso).
        Assert.Equal(500, mModulo.Registro(20))
        Assert.Equal(10, mModulo.Registro(22))
        Assert.Equal(256, mModulo.Registro(27))
        Assert.Equal(5477, mModulo.Registro(24))
        Assert.Equal(49568, mModulo.Registro(49))

        ' Il modulo non risponde piu'.
        mModulo.Dispose()
        mModulo = Nothing
        testi = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        ' Only the first text is checked because a failed send may show more than one dialog; the
        ' button is enabled again so the user can retry.
        Assert.Contains("Error sending the configuration", testi(0))
        Assert.True(C("Btn_InviaCfg").Enabled)
    End Sub

    <Fact>
    Public Sub InvioFuoriLinea()
        ' Senza modulo l'invio porta alla connessione manuale; con il modulo lo trova da se' e invia.
        Clic("btnAvanti", "btnOffline", "btnAvanti", "btnNuovaCfg")
        ' Twelve steps from page 0 reach page 14, as in NavigazioneAvantiIndietroHome.
        Avanti(12)
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        ' With no device on the port, the send shows no dialog and goes to manual connection, page
        ' 20.
        Assert.Empty(testi)
        Assert.Equal(20, Passo())

        Modulo()
        Clic("btnIndietro", "btnOffline", "btnAvanti", "btnNuovaCfg")
        Avanti(12)
        testi = ConDialoghi(Sub() Clic("Btn_InviaCfg"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        ' With the device running, the send finds its port on its own and selects it in
        ' cmbModbusCom.
        Assert.Equal(mModulo.Porta, CStr(C("cmbModbusCom").SelectedItem))
        Assert.Equal(513, mModulo.Registro(2))
    End Sub

    <Fact>
    Public Sub LetturaDalModuloEInvioAPiuModuli()
        ' Registri impacchettati come li scrive sendModbus: ogni campo torna al suo controllo.
        Dim registri As New Dictionary(Of Integer, Integer) From {
            {2, &H105}, {3, &HFFFF}, {4, &HFFFE}, {7, &H213}, {10, 0}, {11, 1234}, {12, 0}, {13, 7}, {14, 0}, {15, 4500},
            {18, &H105}, {19, 0}, {20, 900}, {21, 0}, {22, 100}, {23, 5}, {24, 5477}, {26, &H100}, {27, &H1206},
            {28, 10}, {30, &H305}, {39, &HD00F}}
        ' Register 29 is added apart from the dictionary because the multi-module send changes it,
        ' so the loop at 682 skips it and 680 checks it on its own.
        Modulo(righe:=String.Join(vbLf, registri.Select(Function(r) r.Key & " " & r.Value)) & vbLf & "29 0x0902")
        Connetti()
        Clic("btnModCfg")
        Assert.Equal(16, Passo())
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnLoadS311A"))
        Assert.Empty(testi)
        Assert.Equal(17, Passo())
        Assert.Equal(0, CInt(C("Inpt_type").SelectedIndex))
        Assert.Equal(5D, CDec(C("numInputMedia").Value))
        ' Registers 3 and 4 hold FFFF and FFFE, which as one 32-bit two's complement value is -2,
        ' the same packing the send test shows for Lo_D.
        Assert.Equal(-2D, CDec(C("Hi_D").Value))
        ' Register 7 holds &H213, whose hex digits 2, 1, 3 match the values expected for DP,
        ' DP_HI_E and DP_T.
        Assert.Equal(New Decimal() {2, 1, 3}, New Decimal() {C("DP").Value, C("DP_HI_E").Value, C("DP_T").Value})
        Assert.Equal(0, CInt(C("cmbAllarme1Action").SelectedIndex))
        ' The raw values match these decimals: 1234 with DP 2 is 12.34, 7 is 0.07, 4500 with DP_T
        ' 3 is 4.5, and 900 and 100 below become 9 and 1.
        Assert.Equal(12.34D, CDec(C("numAllarme1Soglia").Value))
        Assert.Equal(0.07D, CDec(C("numAllarme1isteresi").Value))
        Assert.Equal(1, CInt(C("cmbAllarmeOn1").SelectedIndex))
        Assert.Equal(4, CInt(C("cmbAllarme2action").SelectedIndex))
        Assert.Equal(4.5D, CDec(C("numAllarme2Soglia").Value))
        Assert.Equal(New Integer() {1, 0, 1, 1, 2, 1}, New Integer() {C("cmbAllarme1Rele").SelectedIndex, C("cmbAllarme2rele").SelectedIndex,
                                                                   C("cmbTotIncDec").SelectedIndex, C("cmbUscitaOn").SelectedIndex,
                                                                   C("cmbUscitaTipo").SelectedIndex, C("cmbFiltro").SelectedIndex})
        Assert.Equal(9D, CDec(C("numHI_T").Value))
        Assert.Equal(1D, CDec(C("numLO_T").Value))
        Assert.Equal(New Integer() {9, 3, 5}, New Integer() {C("numMBaddr").Value, C("cmbMBbaud").SelectedIndex, C("numMBdelay").Value})
        Assert.Equal(New Integer() {1, 1, 1, 0}, New Integer() {C("cmbVisAcc").SelectedIndex, C("cmbResetTot").SelectedIndex,
                                                             C("cmbFunz").SelectedIndex, C("cmbPasswordOn").SelectedIndex})

        ' Invio a piu' moduli: la stessa configurazione con il nuovo indirizzo scelto.
        C("cmbMBon").SelectedIndex = 1
        C("numAddrSendMult").Value = 7
        testi = ConDialoghi(Sub() Clic("btnSendMultipleS311A"))
        Assert.Contains("Configuration sent", Assert.Single(testi))
        ' Register 29 started as &H0902 and was read with numMBaddr 9; after the send it is
        ' 7*256+2 = 1794, so the new address replaces the high byte and the low byte 2 is kept.
        Assert.Equal(7 * 256 + 2, mModulo.Registro(29))
        ' Letti e rinviati, i registri non cambiano.
        For Each r As KeyValuePair(Of Integer, Integer) In registri
            ' The message names the register and the value actually found, so a failure shows
            ' which packed field changed.
            Assert.True(r.Value = mModulo.Registro(r.Key), "registro " & r.Key & ": " & mModulo.Registro(r.Key))
        Next
        Assert.Equal(49568, mModulo.Registro(49))

        ' Il modulo non risponde: la lettura fallisce e si resta alla pagina 16; l'invio torna alla connessione.
        mModulo.Dispose()
        mModulo = Nothing
        testi = ConDialoghi(Sub() Clic("btnSendMultipleS311A"))
        Assert.Contains("Error sending the configuration", testi(0))
        Assert.Equal(20, Passo())
        Assert.Equal("Not connected", CStr(C("txtStato").Text))
        ' Back from page 20, then reconnecting, so the read failure is tested on page 16 with a
        ' connection the device no longer answers.
        Clic("btnIndietro")
        Modulo()
        Connetti()
        mModulo.Dispose()
        mModulo = Nothing
        Clic("btnModCfg")
        testi = ConDialoghi(Sub() Clic("btnLoadS311A"))
        Assert.Contains("Error reading the module", testi(0))
        Assert.Equal(16, Passo())
    End Sub

    <Fact>
    Public Sub SalvaEApriFile()
        Dim file As String = Path.Combine(mCartella, "prova.s311d4")
        ' Offline with no changes keeps the four-digit model, so the saved file must report NCIFRE
        ' 4 and MODEL 0.
        Dim testi As List(Of String) = ConDialoghi(Sub() Clic("btnAvanti", "btnOffline", "btnAvanti", "btnNuovaCfg"))
        Avanti(2)
        C("DP").Value = 1
        C("Hi_D").Value = 4321
        Avanti(10)
        ' percorso makes Rispondi type the path into the save dialog and confirm it; any other
        ' dialog would be recorded and fail Assert.Empty.
        testi.AddRange(Rispondi(Sub() Clic("btnSaveCfgFile"), percorso:=file))
        Assert.Empty(testi)
        Assert.Equal("4321", INI_LEGGI(file, "CONFIGURATION", "MISHID", ""))
        Assert.Equal("0", INI_LEGGI(file, "CONFIGURATION", "MODEL", ""))
        Assert.Equal("4", INI_LEGGI(file, "CONFIGURATION", "NCIFRE", ""))

        ' Riaperto dopo una modifica: tornano i valori salvati.
        Clic("btnTornaMenuCfg", "btnModCfg")
        ' Hi_D is cleared first so that 4321 after loading can only come from the file.
        C("Hi_D").Value = 0
        testi = Rispondi(Sub() Clic("btnLoadFile"), percorso:=file)
        Assert.Empty(testi)
        Assert.Equal(17, Passo())
        Assert.Equal(4321D, CDec(C("Hi_D").Value))
        Assert.Equal(1D, CDec(C("DP").Value))
        Assert.Equal(1, CInt(C("cmbTempRis").SelectedIndex))

        ' Un file di un altro modello e' rifiutato; uno a cui manca una chiave non si carica.
        Clic("btnIndietro")
        ' Changing only NCIFRE makes the file belong to the six-digit model, which is refused with
        ' a single message.
        INI_SCRIVI(file, "CONFIGURATION", "NCIFRE", "6")
        testi = Rispondi(Sub() Clic("btnLoadFile"), percorso:=file)
        Assert.Contains("The file does not fit this model", Assert.Single(testi))
        INI_SCRIVI(file, "CONFIGURATION", "NCIFRE", "4")
        ' An empty MISDP makes loading fail; only the first dialog text is checked, and the form
        ' stays on page 16.
        INI_SCRIVI(file, "CONFIGURATION", "MISDP", "")
        testi = Rispondi(Sub() Clic("btnLoadFile"), percorso:=file)
        Assert.Contains("Error loading the file", testi(0))
        Assert.Equal(16, Passo())

        ' Senza il file delle configurazioni predefinite.
        Procedura_guidata.defaultINI4 = Path.Combine(mCartella, "manca.s311d4")
        testi = ConDialoghi(Sub() Clic("btnIndietro", "btnNuovaCfg"))
        Assert.Contains("Error loading the default configuration", testi(0))
    End Sub

    <Fact>
    Public Sub ComandiDellaPaginaDiTest()
        Modulo()
        Connetti()
        Clic("btnTestCfg")
        Assert.Equal(21, Passo())
        Dim testi As New List(Of String)
        Dim comandi() As String = {"btnReset", "btnResetTot", "btnSetTot", "ButtonRearmTotALARMS"}
        For i As Integer = 0 To 3
            testi.AddRange(ConDialoghi(Sub() Clic(comandi(i))))
            ' Each command writes its own value to register 40, in order btnReset 1, btnResetTot
            ' 2, btnSetTot 3, ButtonRearmTotALARMS 4.
            Assert.Equal(i + 1, mModulo.Registro(40))
        Next
        Assert.Empty(testi)

        mModulo.Dispose()
        mModulo = Nothing
        testi = ConDialoghi(Sub() Clic("btnReset"))
        Assert.Contains("Error sending the configuration", testi(0))
        Clic("btnIndietro")
        Assert.Equal(15, Passo())
        ' Leaving the test page must stop Timer4, or it would keep polling a device that is gone.
        Assert.False(C("Timer4").Enabled)
    End Sub

    <Fact>
    Public Sub LinguaAiutoAggiornamentiUscita()
        ' Lingua: scelto l'italiano, salvato nell'ini, con l'avviso di riavvio.
        Dim italiano As Func(Of Form, Boolean) =
            Function(f)
                ' Any other dialog returns False, so Rispondi records it and closes it with OK;
                ' this is how the restart message is captured.
                If Not TypeOf f Is Easy_Z_GPRS.frmSelezioneLinguaggio Then Return False
                f.Controls.OfType(Of ComboBox).Single().SelectedIndex = 0
                ' btnOK is private, so it is reached by reflection like the form's own controls;
                ' the click closes the dialog itself, as required when returning True.
                f.GetType().GetProperty("btnOK", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f, Nothing).PerformClick()
                Return True
            End Function
        Dim testi As List(Of String) = Rispondi(Sub() C("LinguaToolStripMenuItem").PerformClick(), gestore:=italiano)
        Assert.Equal("it", INI_LEGGI(mForm.inifile, "GENERAL", "LANGUAGE", ""))
        Assert.Contains("Restart the program", Assert.Single(testi))

        ' Aiuto: sotto Mono non apre niente e non si ferma.
        testi = ConDialoghi(Sub() Clic("btnHelp"))
        Assert.Empty(testi)

        ' Aggiornamenti: versione uguale, piu' nuova (si rinuncia a scaricarla), file che manca.
        Dim xml As String = Path.Combine(mCartella, "update.xml")
        ' The update source is read from the ini, so it is pointed at a local XML file written by
        ' the test.
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE", xml)
        INI_SCRIVI(mForm.inifile, "GENERAL", "UPDATE-NAME", "EasyS311D")
        File.WriteAllText(xml, "<EasyS311D><version>v100</version><url>https://update.invalid/EasyS311D</url></EasyS311D>")
        testi = ConDialoghi(Sub() C("ControllaAggiornamentoToolStripMenuItem").PerformClick())
        Assert.Contains("The program is up to date", Assert.Single(testi))
        File.WriteAllText(xml, "<EasyS311D><version>v900</version><url>https://update.invalid/EasyS311D</url></EasyS311D>")
        ' Cancel answers the download question, so the newer version is reported but never
        ' downloaded.
        testi = ConDialoghi(Sub() C("ControllaAggiornamentoToolStripMenuItem").PerformClick(), DialogResult.Cancel)
        Assert.Contains("A new version is available", Assert.Single(testi))
        File.Delete(xml)
        ' After the file is deleted, the check reports an error; only the first text is checked.
        testi = ConDialoghi(Sub() C("ControllaAggiornamentoToolStripMenuItem").PerformClick())
        Assert.Contains("Error while checking for updates", testi(0))

        ' Esci chiude la finestra.
        C("EsciToolStripMenuItem").PerformClick()
        ' Exit disposes the form; the later mForm.Dispose call in Dispose then acts on an already
        ' disposed form.
        Assert.True(mForm.IsDisposed)
    End Sub

End Class
