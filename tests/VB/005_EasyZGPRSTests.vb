Imports System.IO
Imports System.Reflection
Imports Easy_Z_GPRS

''' <summary>
''' Easy Z-GPRS (005): i lavori della procedura, dalla finestra com'e' avviata, contro il sostituto del modulo GSM
''' (stubs/modem_zgprs.py) su /dev/ttyUSB7. La cartella utente ~/Dratefen/Easy-Z-GPRS (INI e modelli) si reinstalla
''' a ogni test con 005_EasyZGPRS/installa.sh.
''' </summary>
Public Class EasyZGPRSTests
    Implements IDisposable

    ''' <summary>
    ''' Serial device path shared by the form and by the python3 process that ModuloGsm starts with
    ''' --link. ModuloGsm polls until a file exists at this path before a test goes on.
    ''' </summary>
    Private Const Porta As String = "/dev/ttyUSB7"
    ''' <summary>
    ''' The constructor deletes this folder and installa.sh rebuilds it, so every test starts from
    ''' the same INI and template files. Assertions read the App\&lt;type&gt; subfolders under it,
    ''' and btnReadFiles writes into its root.
    ''' </summary>
    Private ReadOnly mUtente As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Dratefen", "Easy-Z-GPRS")
    ''' <summary>
    ''' The Guid in "N" format, 32 hex digits without hyphens, gives each test instance its own
    ''' folder. The constructor creates it, Dispose deletes it recursively, and the ModuloGsm save
    ''' folder lives inside it.
    ''' </summary>
    Private ReadOnly mTemp As String = Path.Combine(Path.GetTempPath(), "zgprs" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Avvia sets this for the test. Helpers such as Campo, Stato, Offline and Invia read it, and
    ''' Dispose closes it only when it was set.
    ''' </summary>
    Private f As procedura_guidata

    ''' <summary>
    ''' xUnit builds a new instance for every test. The order matters: wipe the user folder,
    ''' reinstall it, create the temp folder, then set the shared default file path before any test
    ''' calls Avvia.
    ''' </summary>
    Public Sub New()
        If Directory.Exists(mUtente) Then Directory.Delete(mUtente, True)
        ' The script path is wrapped in quotes so a space in Dispositivo.Radice does not split the
        ' sh argument. Esegui waits for the script to exit, so the user folder is complete before
        ' the form reads it.
        Esegui("sh", """" & Path.Combine(Dispositivo.Radice, "005_EasyZGPRS", "installa.sh") & """")
        Directory.CreateDirectory(mTemp)
        ' defaultINI is set on the class, not on an instance, so it must point at default.zgprs
        ' beside the assembly that defines procedura_guidata before Avvia creates the form.
        procedura_guidata.defaultINI = Path.Combine(Path.GetDirectoryName(GetType(procedura_guidata).Assembly.Location), "default.zgprs")
    End Sub

    ''' <summary>
    ''' Tests that never call Avvia leave the form field Nothing, so only the temp folder is
    ''' removed. Otherwise debugView is disposed before the form that exposes it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then
            f.debugView.Dispose()
            f.Dispose()
        End If
        Directory.Delete(mTemp, True)
    End Sub

    '------------------------------------------------------------------ pagine

    <Fact>
    Public Sub OgniPaginaMostraISuoiControlliSenzaSovrapposizioni()
        ' Each of the 24 pages in the private "tabs" array is put into TabControl1 and laid out.
        ' Its visible controls must then fit inside the page, must not overlap one another, and
        ' every visible button must have text.
        Avvia()
        Dim pagine() As TabPage = Campo(Of TabPage())("tabs")
        Assert.Equal(24, pagine.Length)
        For Each pagina As TabPage In pagine
            ' Each pass removes the page at index 0 and appends the current one, so the pages
            ' rotate through the control one at a time. DoEvents lets layout and visibility settle
            ' before any bounds are read.
            f.TabControl1.TabPages.RemoveAt(0)
            f.TabControl1.TabPages.Add(pagina)
            Application.DoEvents()
            ' Hidden controls and controls with zero width are left out, so they take part in
            ' neither the containment check nor the overlap check.
            Dim visibili As List(Of Control) = pagina.Controls.Cast(Of Control).Where(Function(c) c.Visible AndAlso c.Width > 0).ToList()
            For Each c As Control In visibili
                ' Rectangle.Contains(Rectangle) holds only when the control lies entirely inside
                ' the client area. The message names the page, the control and its bounds.
                Assert.True(pagina.ClientRectangle.Contains(c.Bounds), pagina.Name & "/" & c.Name & " " & c.Bounds.ToString())
                For Each altro As Control In visibili
                    ' Every pair is compared in both directions, and IsNot skips a control against
                    ' itself. IntersectsWith ignores rectangles that only share an edge, so
                    ' controls placed edge to edge pass.
                    Assert.False(altro IsNot c AndAlso altro.Bounds.IntersectsWith(c.Bounds), pagina.Name & ": " & c.Name & " copre " & altro.Name & c.Bounds.ToString() & altro.Bounds.ToString())
                Next
                If TypeOf c Is Button Then Assert.NotEqual("", c.Text)
            Next
        Next
        ' le combo hanno le voci che gli indici del codice usano
        Assert.Equal(9, f.cmbAsc0Baud.Items.Count)
        ' The item counts pin the indices the form stores. In the tests below, baud index 0 is
        ' shown as 115200 and index 3 as 19200. There are 16 alarms and 8 outputs in the combos.
        Assert.Equal(9, f.cmbCom485baud.Items.Count)
        Assert.Equal(16, f.comboAlarmNum.Items.Count)
        Assert.Equal(8, f.comboOutNum.Items.Count)
        Assert.Equal(9, f.debugView.cmbCombaud.Items.Count)
    End Sub

    '------------------------------------------------------------------ ricerca, connessione

    <Fact>
    Public Sub RicercaAutomaticaTrovaIlModuloEStopLaFerma()
        ' Using ends the python3 process through Dispositivo.Termina even when an assertion fails
        ' inside the block.
        Using m As New ModuloGsm(mTemp)
            Avvia()
            ' From page 0, Avanti reaches the search page, 2. Starting the automatic search and
            ' stopping it at once must leave the page at 2 with Timer1 off.
            f.btnAvanti.PerformClick()
            f.btnRicercaAut.PerformClick()
            f.btnStopRicAut.PerformClick()
            Assert.Equal(2, Stato())
            Assert.False(f.Timer1.Enabled)

            ' The second search runs with Rispondi closing its message boxes. The long limit of
            ' 180000 ms allows the search to finish, and state 5, the menu, marks success.
            Dim testi As List(Of String) = Rispondi(Sub()
                                                       f.btnRicercaAut.PerformClick()
                                                       Assert.True(Finestre.Attendi(Function() Stato() = 5, 180000))
                                                   End Sub)
            Assert.Contains(testi, Function(t) t.Contains("Z-GPRS module found."))
            Assert.Equal(Porta, f.stpAsc0_com)
            ' stpAsc0_baud stores the combo index, not the speed: 0 here, shown as 115200 in
            ' txtStato.
            Assert.Equal(0, f.stpAsc0_baud)
            Assert.Contains(Porta & " 115200 baud", f.txtStato.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Manual search first meets a device that answers Modbus only, so no module is found and the
    ''' page stays at 1. Then a python3 module on the same port is found at the speed index chosen
    ''' in the combo.
    ''' </summary>
    <Fact>
    Public Sub RicercaManualeSullaPortaSceltaENessunModuloGsm()
        ' un modulo Modbus sulla porta non risponde ai comandi AT
        Dim tabella As String = Path.Combine(mTemp, "modbus.regs")
        ' A one-line register table for the Dispositivo started just below. It gives the port a
        ' device that does not answer AT commands.
        File.WriteAllText(tabella, "0 1" & vbLf)
        Using d As New Dispositivo(tabella, 7)
            Avvia()
            f.btnAvanti.PerformClick()
            f.btnRicercaMan.PerformClick()
            Assert.Equal(1, Stato())
            f.cmbCom485.SelectedItem = Porta
            ' Avanti on page 1 probes the chosen port. The "not found" message comes back in
            ' testi, and the page stays at 1 with the status reset to "Not connected".
            Dim testi As List(Of String) = Rispondi(Sub() f.btnAvanti.PerformClick())
            Assert.Equal(1, Stato())
            Assert.Contains(testi, Function(t) t.Contains("No Z-GPRS module was found."))
            Assert.Equal("Not connected", f.txtStato.Text)
        End Using
        ' The form stays open from the first block, so this block starts straight on page 1 with
        ' Porta still selected. Only the process on the port has changed.
        Using m As New ModuloGsm(mTemp)
            ' Index 3 must show up both as stpAsc0_baud = 3 and as "19200 baud" in the status
            ' text.
            f.cmbCom485baud.SelectedIndex = 3
            Rispondi(Sub() f.btnAvanti.PerformClick())
            Assert.Equal(5, Stato())
            Assert.Equal(Porta, f.stpAsc0_com)
            Assert.Equal(3, f.stpAsc0_baud)
            Assert.Contains("19200 baud", f.txtStato.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LavoroOfflineSpegneIComandiVersoIlModulo()
        ' Offline reaches the menu, state 5, with no module. The test button, the button that
        ' reads from the module and both send buttons must then be disabled.
        Avvia()
        Offline()
        Assert.Equal("Offline", f.txtStato.Text)
        Assert.False(f.btnTestCfg.Enabled)
        Assert.False(f.btnLoadS311A.Enabled)
        Assert.False(f.Btn_InviaCfg.Enabled)
        Assert.False(f.Btn_InviaCfgRidotta.Enabled)
    End Sub

    '------------------------------------------------------------------ nuova configurazione

    <Fact>
    Public Sub NuovaConfigurazioneA1ScriveIFileDelTipo()
        ' Path for type A1: menu 5, new configuration 4, SIM/GPRS page 11, users page 12, five
        ' more Avanti to the final page 8. On page 8 the App\a1 files are written.
        Avvia()
        Offline()
        f.btnNuovaCfg.PerformClick()
        Assert.Equal(4, Stato())
        f.btnFwbA1.PerformClick()
        Assert.Equal(11, Stato())
        Assert.Equal("+390000000001", f.txtFwbCS.Text)
        ' Picking operator index 2 refills the service-centre number and the APN. Both change only
        ' through the combo, not through the test.
        f.cmbFwbOperatore.SelectedIndex = 2
        Assert.Equal("+390000000002", f.txtFwbCS.Text)
        Assert.Equal("apn.operator2.example", f.txtFwbGPRSAPN.Text)
        Assert.False(f.txtFwbPIN.Enabled)
        f.chkFwbPIN.Checked = True
        Assert.True(f.txtFwbPIN.Enabled)
        f.txtFwbPIN.Text = "1234"
        ' The PIN is stored in modem.ini only because chkFwbPIN was ticked first, which is what
        ' enables txtFwbPIN.
        f.btnAvanti.PerformClick()

        Assert.Equal(12, Stato())
        Assert.Equal("admin", f.txtAdmPw.Text)
        Aggiungi("+39333111")
        Aggiungi("+39333222")
        Aggiungi("+39333333")
        f.comboUserList.SelectedIndex = 1
        ' Index 1 is the second of the three numbers. After the delete, the list keeps the first
        ' and the third in their order.
        Assert.Contains(Rispondi(Sub() f.btnDelUser.PerformClick()), Function(t) t.Contains("User deleted."))
        Assert.Equal(New String() {"+39333111", "+39333333"}, f.userList.Lines)
        ' Five Avanti from page 12 reach page 8. A2 uses the same number of steps before its
        ' external pages are switched on.
        For i As Integer = 1 To 5
            f.btnAvanti.PerformClick()
        Next

        Assert.Equal(8, Stato())
        Dim a1 As String = Path.Combine(mUtente, "App", "a1")
        ' type.ini holds only the type name, so ReadAllText compares the whole file with "a1".
        Assert.Equal("a1", File.ReadAllText(Path.Combine(a1, "type.ini")))
        Assert.Equal("+390000000002", INI_LEGGI(Path.Combine(a1, "modem.ini"), "MODEM", "txtFwbCS", ""))
        Assert.Equal("1", INI_LEGGI(Path.Combine(a1, "modem.ini"), "MODEM", "chkFwbPIN", ""))
        Assert.Equal("1234", INI_LEGGI(Path.Combine(a1, "modem.ini"), "MODEM", "txtFwbPIN", ""))
        ' Users are renumbered from USER1 after the delete. The third number added, now second in
        ' the list, is USER2, and USER3 is empty.
        Assert.Equal("+39333333", INI_LEGGI(Path.Combine(a1, "users.ini"), "USERS", "USER2", ""))
        Assert.Equal("", INI_LEGGI(Path.Combine(a1, "users.ini"), "USERS", "USER3", ""))
        ' gpioext.ini has 27 lines even for A1, which never visits the external alarm or output
        ' pages.
        Assert.Equal(27, File.ReadAllLines(Path.Combine(a1, "gpioext.ini")).Length)

        ' Back from the final page of A1 lands on page 18, not on the users page where the forward
        ' steps began.
        f.btnIndietro.PerformClick()
        Assert.Equal(18, Stato())
    End Sub

    <Fact>
    Public Sub NuovaConfigurazioneA2ConAllarmiEUsciteEsterni()
        ' Type A2 reaches page 18 like A1. Setting ZC16DI adds the external alarm page, 19, and
        ' the external output page, 20, before page 8.
        Avvia()
        Offline()
        f.btnNuovaCfg.PerformClick()
        f.btnFwbA2.PerformClick()
        For i As Integer = 1 To 5
            f.btnAvanti.PerformClick()
        Next
        Assert.Equal(18, Stato())
        f.ZC16DI = True
        f.btnAvanti.PerformClick()

        Assert.Equal(19, Stato())
        f.checkAbilitatoEst.Checked = True
        f.comboNormaleEst.SelectedIndex = 1
        f.numRitardoEst.Value = 5
        f.txtLabelConfAlarmEst.Text = "Door"
        ' Switching alarm number reloads the editor for that alarm. Alarm 2 shows unticked, with
        ' its delay disabled. Switching back to 0 shows the "Door" label and delay 5 entered
        ' earlier, so each alarm keeps its own values.
        f.comboAlarmNum.SelectedIndex = 2
        Assert.False(f.checkAbilitatoEst.Checked)
        Assert.False(f.numRitardoEst.Enabled)
        f.checkAbilitatoEst.Checked = True
        Assert.True(f.numRitardoEst.Enabled)
        f.numRitardoEst.Value = 7
        f.comboAlarmNum.SelectedIndex = 0
        Assert.Equal("Door", f.txtLabelConfAlarmEst.Text)
        Assert.Equal(5D, f.numRitardoEst.Value)
        f.btnAvanti.PerformClick()

        Assert.Equal(20, Stato())
        f.comboOutNum.SelectedIndex = 1
        ' Each output checkbox enables its own field: close delay, open delay, SMS label. Ticking
        ' and then unticking a box must disable its field again.
        f.checkChiusoOut.Checked = True
        Assert.True(f.numRitardoChiusuraOut.Enabled)
        f.numRitardoChiusuraOut.Value = 300
        f.checkApertoOut.Checked = True
        f.checkApertoOut.Checked = False
        Assert.False(f.numRitardoAperturaOut.Enabled)
        f.checkSmsOut.Checked = True
        f.checkSmsOut.Checked = False
        Assert.False(f.txtLabelOut.Enabled)
        f.btnAvanti.PerformClick()

        Assert.Equal(8, Stato())
        Dim righe() As String = File.ReadAllLines(Path.Combine(mUtente, "App", "a2", "gpioext.ini"))
        Assert.Equal("1,1,5,0,0,Door,,", righe(3))
        Assert.Equal("1,0,7,0,0,,,", righe(5))
        Assert.Equal("1,300,0,0,0,0,", righe(20))
    End Sub

    <Fact>
    Public Sub NuovaConfigurazioneFConLoggingEContatori()
        ' Type F path: three Avanti from page 11 reach logging 16, then alarms 17, outputs 18,
        ' FTP/send page 21, counters 22, and final page 8.
        Avvia()
        Offline()
        f.btnNuovaCfg.PerformClick()
        f.btnFwbF.PerformClick()
        For i As Integer = 1 To 3
            f.btnAvanti.PerformClick()
        Next
        Assert.Equal(16, Stato())
        ' checkSync hides comboLegale and unticking it shows the combo again. This is tested
        ' through Visible, not through Enabled.
        f.checkSync.Checked = True
        Assert.False(f.comboLegale.Visible)
        f.checkSync.Checked = False
        Assert.True(f.comboLegale.Visible)
        f.btnAvanti.PerformClick()

        Assert.Equal(17, Stato())
        f.checkAbilitato1.Checked = True
        f.checkAbilitato1.Checked = False
        Assert.False(f.numRitardo1.Enabled)
        f.checkAbilitato2.Checked = True
        Assert.True(f.comboNormale2.Enabled)
        f.btnAvanti.PerformClick()

        Assert.Equal(18, Stato())
        f.checkChiuso1.Checked = True
        f.checkChiuso1.Checked = False
        Assert.False(f.numRitardoChiusura1.Enabled)
        f.checkAperto2.Checked = True
        f.checkAperto2.Checked = False
        Assert.False(f.numRitardoApertura2.Enabled)
        f.checkComandabileSms1.Checked = True
        f.checkComandabileSms1.Checked = False
        Assert.False(f.txtConfOut1.Enabled)
        f.btnAvanti.PerformClick()

        Assert.Equal(21, Stato())
        Assert.True(f.numOraF.Visible)
        Assert.False(f.comboOrarioInvio.Visible)
        ' The FTP server text is kept in dam.ini even after checkAbilitaFtp is cleared, which only
        ' disables the field.
        f.checkAbilitaFtp.Checked = True
        f.txtFtpServer.Text = "ftp.example.com"
        f.checkAbilitaFtp.Checked = False
        Assert.False(f.txtFtpServer.Enabled)
        f.btnAvanti.PerformClick()

        Assert.Equal(22, Stato())
        f.checkCounter3.Checked = True
        f.numContatore3.Value = 1500
        f.btnAvanti.PerformClick()

        Assert.Equal(8, Stato())
        Dim dam As String = Path.Combine(mUtente, "App", "f", "dam.ini")
        Assert.Equal("ftp.example.com", INI_LEGGI(dam, "DAM", "txtFtpServer", ""))
        ' Counter values and their checkboxes go into a COUNTERS section of dam.ini, apart from
        ' the DAM section used for FTP. A ticked checkbox is stored as "1".
        Assert.Equal("1500", INI_LEGGI(dam, "COUNTERS", "numContatore3", ""))
        Assert.Equal("1", INI_LEGGI(dam, "COUNTERS", "checkCounter3", ""))
    End Sub

    <Fact>
    Public Sub NuovaConfigurazioneB1DratefenECustom()
        ' Three types in a row on one form instance. Home returns to page 0, and Avanti with
        ' Offline reaches the menu again before each new type.
        Avvia()
        Offline()
        ' b1: dopo le uscite la pagina FTP (23), poi la fine
        f.btnNuovaCfg.PerformClick()
        f.btnFwbB1.PerformClick()
        ' For B1, six Avanti from page 11 reach page 23. The B1 FTP field is then stored under DAM
        ' in the b1 folder.
        For i As Integer = 1 To 6
            f.btnAvanti.PerformClick()
        Next
        Assert.Equal(23, Stato())
        f.txtFTPserverB.Text = "ftp.b1.example"
        f.btnAvanti.PerformClick()
        Assert.Equal(8, Stato())
        Assert.Equal("ftp.b1.example", INI_LEGGI(Path.Combine(mUtente, "App", "b1", "dam.ini"), "DAM", "txtFTPserverB", ""))

        ' dratefen: dalla pagina logging all'editor INI (14), poi la fine
        f.btnHome.PerformClick()
        f.btnAvanti.PerformClick()
        f.btnOffline.PerformClick()
        f.btnNuovaCfg.PerformClick()
        f.btnFwbDratefen.PerformClick()
        ' For dratefen, seven Avanti from page 11 lead to the INI editor, 14. dam.ini already
        ' exists when that page is reached.
        For i As Integer = 1 To 7
            f.btnAvanti.PerformClick()
        Next
        Assert.Equal(14, Stato())
        Assert.True(File.Exists(Path.Combine(mUtente, "App", "dratefen", "dam.ini")))
        f.btnAvanti.PerformClick()
        Assert.Equal(8, Stato())

        ' custom: lista degli script (10), editor INI (14), fine
        f.btnHome.PerformClick()
        f.btnAvanti.PerformClick()
        f.btnOffline.PerformClick()
        f.btnNuovaCfg.PerformClick()
        f.btnFwbCustom.PerformClick()
        Assert.Equal(10, Stato())
        ' Node 0 is the project root, so its children are the scripts. Custom starts with none.
        Assert.Equal(0, f.tvPythonFiles.Nodes(0).Nodes.Count)
        f.btnAvanti.PerformClick()
        Assert.Equal(14, Stato())
        f.btnAvanti.PerformClick()
        Assert.Equal(8, Stato())
    End Sub

    <Fact>
    Public Sub ConfigurazioneAvanzataEListaDegliScript()
        ' Two one-line script files outside the user folder, for the file dialog to pick in turn.
        Dim a As String = Path.Combine(mTemp, "a.pyo")
        Dim b As String = Path.Combine(mTemp, "b.pyo")
        File.WriteAllText(a, "a")
        File.WriteAllText(b, "b")
        Avvia()
        Offline()
        ' Advanced configuration is page 9. Avanti from it goes to type selection, 4, and choosing
        ' custom must keep the CMUX and baud indices set on page 9.
        f.btnAdvConf.PerformClick()
        Assert.Equal(9, Stato())
        f.cmbCMux.SelectedIndex = 1
        f.cmbAsc0Baud.SelectedIndex = 2
        f.btnAvanti.PerformClick()
        Assert.Equal(4, Stato())
        f.btnFwbCustom.PerformClick()
        Assert.Equal(10, Stato())
        ' l'avanzata tiene CMUX e velocita' della pagina 9
        Assert.Equal(1, f.cmbCMux.SelectedIndex)
        Assert.Equal(2, f.cmbAsc0Baud.SelectedIndex)

        ' Each add opens a file dialog that Scegli fills in. The chosen file is copied into
        ' App\custom, as the check on b.pyo shows.
        Rispondi(Sub() f.btnPythonAdd.PerformClick(), Scegli(a))
        Rispondi(Sub() f.btnPythonAdd.PerformClick(), Scegli(b))
        Dim nodi As TreeNodeCollection = f.tvPythonFiles.Nodes(0).Nodes
        Assert.Equal(2, nodi.Count)
        Assert.True(File.Exists(Path.Combine(mUtente, "App", "custom", "b.pyo")))
        f.tvPythonFiles.SelectedNode = nodi(1)
        ' pyo_startInd holds the index of the start node, drawn red. Deleting node 0 moves the
        ' start script from index 1 to 0, so the index follows the script, not the position.
        f.btnPythonSetStart.PerformClick()
        Assert.Equal(1, Campo(Of Integer)("pyo_startInd"))
        Assert.Equal(Color.Red, nodi(1).ForeColor)
        f.tvPythonFiles.SelectedNode = nodi(0)
        f.btnPythonDel.PerformClick()
        Assert.Equal(1, nodi.Count)
        Assert.Equal(0, Campo(Of Integer)("pyo_startInd"))
        f.tvPythonFiles.SelectedNode = nodi(0)
        ' The context-menu item does the same as btnPythonSetStart on the selected node.
        f.ImpostaScriptDiAvvioToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Red, nodi(0).ForeColor)
        f.chkPythonProtezione.Checked = True
        Assert.Equal(1, Campo(Of Integer)("pyo_protezione"))
        ' Removing all nodes resets the start index to 0.
        f.btnPythonDelAll.PerformClick()
        Assert.Equal(0, nodi.Count)
        Assert.Equal(0, Campo(Of Integer)("pyo_startInd"))
    End Sub

    <Fact>
    Public Sub EditorIniCreaSalvaECarica()
        ' For custom, one Avanti from the script list reaches the INI editor, page 14.
        Avvia()
        Offline()
        f.btnNuovaCfg.PerformClick()
        f.btnFwbCustom.PerformClick()
        f.btnAvanti.PerformClick()
        Assert.Equal(14, Stato())
        Dim custom As String = Path.Combine(mUtente, "App", "custom")

        ' A name without the .ini extension is refused with a message box, and no file is made.
        ' The valid name then creates the file in App\custom and adds it as the first child node.
        Dim testi As List(Of String) = Rispondi(Sub() f.btnCreaIni.PerformClick(), Scegli(Path.Combine(mTemp, "nota.txt")))
        Assert.Contains(testi, Function(t) t.Contains("Only .ini files"))
        Rispondi(Sub() f.btnCreaIni.PerformClick(), Scegli(Path.Combine(mTemp, "nuovo.ini")))
        Assert.Equal("nuovo.ini", f.txtNameIni.Text)
        Assert.True(File.Exists(Path.Combine(custom, "nuovo.ini")))
        Assert.Equal("nuovo.ini", f.tvPythonFiles.Nodes(0).Nodes(0).Text)
        f.textEditor.Text = "[X]" & vbNewLine & "A=1"
        ' salvaIni writes the editor text into the named file in App\custom. The [X] section with
        ' A=1 can be read back at once.
        Assert.Contains(Rispondi(Sub() f.salvaIni.PerformClick()), Function(t) t.Contains("File saved."))
        Assert.Equal("1", INI_LEGGI(Path.Combine(custom, "nuovo.ini"), "X", "A", ""))

        Dim altro As String = Path.Combine(mTemp, "altro.ini")
        File.WriteAllText(altro, "[Y]" & vbLf & "B=2" & vbLf)
        ' Loading a file from outside App\custom replaces both the shown name and the editor text.
        Rispondi(Sub() f.caricaIni.PerformClick(), Scegli(altro))
        Assert.Equal("altro.ini", f.txtNameIni.Text)
        Assert.Contains("B=2", f.textEditor.Text)
    End Sub

    '------------------------------------------------------------------ progetto su cartella

    <Fact>
    Public Sub SalvaEApriUnProgetto()
        ' Saves the A1 project into a folder of any name, checks that template folders are
        ' refused, and opens it back from the menu.
        Avvia()
        Offline()
        NuovaA1()
        f.txtFwbCS.Text = "+39555"
        For i As Integer = 1 To 6
            f.btnAvanti.PerformClick()
        Next
        Assert.Equal(8, Stato())

        Dim prj As String = Path.Combine(mTemp, "pompa")
        Directory.CreateDirectory(prj)
        Rispondi(Sub() f.btnSaveCfgFile.PerformClick(), Scegli(prj))
        ' The project file name is built from the folder name: for folder "pompa" it is
        ' app_zgprs_pompa.zgprs.
        Dim zgprs As String = Path.Combine(prj, "app_zgprs_pompa.zgprs")
        Assert.Equal("main.pyo", INI_LEGGI(zgprs, "PYTHON-FILES")(0))
        ' Script entries map the file name to a path relative to the project folder, ".\main.pyo".
        ' main.pyo is also copied beside the project file.
        Assert.Equal(".\main.pyo", INI_LEGGI(zgprs, "PYTHON-FILES", "main.pyo", ""))
        Assert.Equal("+39555", INI_LEGGI(Path.Combine(prj, "modem.ini"), "MODEM", "txtFwbCS", ""))
        Assert.True(File.Exists(Path.Combine(prj, "main.pyo")))
        ' le cartelle dei modelli non si sovrascrivono
        Dim testi As List(Of String) = Rispondi(Sub() f.btnSaveCfgFile.PerformClick(), Scegli(Path.Combine(mUtente, "App", "a1")))
        Assert.Contains(testi, Function(t) t.Contains("could not be saved"))

        ' apertura: dal menu, lettura della configurazione, da cartella
        f.btnTornaMenuCfg.PerformClick()
        ' Clearing the field makes the later check prove that the value comes from the loaded
        ' folder.
        f.txtFwbCS.Text = ""
        f.btnModCfg.PerformClick()
        Assert.Equal(6, Stato())
        ' The temp folder has no project file, so loading fails and the page stays at 6. The
        ' project folder loads and moves the page to 7.
        testi = Rispondi(Sub() f.btnLoadFile.PerformClick(), Scegli(mTemp))
        Assert.Contains(testi, Function(t) t.Contains("could not be loaded"))
        Assert.Equal(6, Stato())
        Rispondi(Sub() f.btnLoadFile.PerformClick(), Scegli(prj))
        Assert.Equal(7, Stato())
        Assert.Equal("a1", f.TYPE)
        Assert.Equal("+39555", f.txtFwbCS.Text)
        ' Once loaded, script paths are absolute, inside the chosen folder.
        Assert.Equal(Path.Combine(prj, "main.pyo"), Campo(Of ArrayList)("pyo_files_path")(0))
        Dim script As Integer = 0
        ' The report form is answered inside scelta: the python grid's row count is read, then OK
        ' closes it. Returning True keeps Rispondi from also setting a DialogResult on it.
        Rispondi(Sub() f.btnReport1.PerformClick(),
                 Function(fm)
                     If Not TypeOf fm Is frmReport Then Return False
                     script = Trova(Of DataGridView)(fm).First(Function(g) g.Name = "dsTablePython_DataTable1").Rows.Count
                     DirectCast(fm, frmReport).btnOk.PerformClick()
                     Return True
                 End Function)
        Assert.Equal(7, script)
        Application.DoEvents()
        ' From page 7, changing the configuration opens SIM/GPRS, 11, and Back returns to 7. The
        ' advanced change goes to 9, and Avanti from 9 goes to 11, not to type selection, because
        ' the type is already known.
        f.btnChangeCfg.PerformClick()
        Assert.Equal(11, Stato())
        f.btnIndietro.PerformClick()
        Assert.Equal(7, Stato())
        f.btnChangeAdvCfg.PerformClick()
        Assert.Equal(9, Stato())
        f.btnAvanti.PerformClick()
        Assert.Equal(11, Stato())
    End Sub

    '------------------------------------------------------------------ modulo: lettura e invio

    <Fact>
    Public Sub LeggeLaConfigurazioneDalModulo()
        ' The module is given A1 template files without the project file, plus two changed values.
        ' Reading them back proves they come from the module.
        Dim sulModulo As String = Path.Combine(mTemp, "modulo")
        Directory.CreateDirectory(sulModulo)
        For Each nome As String In Directory.GetFiles(Path.Combine(mUtente, "App", "a1", "default"))
            File.Copy(nome, Path.Combine(sulModulo, Path.GetFileName(nome)))
        Next
        File.Delete(Path.Combine(sulModulo, "app_zgprs_a1.zgprs"))
        INI_SCRIVI(Path.Combine(sulModulo, "modem.ini"), "MODEM", "txtFwbCS", "+39777")
        INI_SCRIVI(Path.Combine(sulModulo, "users.ini"), "USERS", "USER1", "+39888")
        Using m As New ModuloGsm(mTemp, sulModulo)
            Avvia()
            ' Veloce must come after Avvia, since it changes timers of this form instance. The
            ' changed intervals stay for the rest of the test.
            Veloce()
            Connetti()
            ' aggiornamento: la configurazione letta torna al modulo come sole impostazioni
            f.btnUpdateConf.PerformClick()
            Assert.Equal(6, Stato())
            ' The read runs as timer-driven steps, so the page is polled until 7, with message
            ' boxes closed meanwhile.
            Rispondi(Sub()
                         f.btnLoadS311A.PerformClick()
                         Assert.True(Finestre.Attendi(Function() Stato() = 7, 30000))
                     End Sub)
            Assert.Equal("a1", f.TYPE)
            Assert.Equal("+39777", f.txtFwbCS.Text)
            Assert.Equal("+39888", f.userList.Text)
            Assert.Equal("+39777", INI_LEGGI(Path.Combine(mUtente, "App", "a1", "modem.ini"), "MODEM", "txtFwbCS", ""))
            ' A module with type.ini "a1" fills only App\a1. App\custom stays empty.
            Assert.Equal(0, Directory.GetFiles(Path.Combine(mUtente, "App", "custom")).Length)
            File.WriteAllText(Path.Combine(mUtente, "App", "a1", "main.pyo"), "# nuovo" & vbLf)
            INI_SCRIVI(Path.Combine(mUtente, "App", "a1", "modem.ini"), "MODEM", "txtFwbCS", "+39778")
            ' Entered through update, sending from page 6 writes back the changed modem.ini but
            ' not the local main.pyo edit.
            Invia(f.btnSendS311A)
            Assert.Contains("txtFwbCS=+39778", m.File("modem.ini"))
            Assert.DoesNotContain("nuovo", m.File("main.pyo"))

            ' tutti i file del modulo nella cartella dell'INI (btnReadFiles, nascosto all'avvio)
            f.btnReadFiles.Visible = True
            ' stFSM_get reaching 6 is taken as the end of the file read. The files land straight
            ' in the user folder, beside the INI, not under App.
            Dim letti As List(Of String) = Rispondi(Sub()
                                                       f.btnReadFiles.PerformClick()
                                                       Assert.True(Finestre.Attendi(Function() Campo(Of Integer)("stFSM_get") = 6, 10000))
                                                   End Sub)
            Assert.Contains(letti, Function(t) t.Contains("Files read from the module."))
            Assert.Contains("txtFwbCS=+39778", File.ReadAllText(Path.Combine(mUtente, "modem.ini")))
            Assert.True(File.Exists(Path.Combine(mUtente, "main.pyo")))
        End Using

        ' un modulo senza type.ini e' custom: anche gli script si leggono, in App\custom
        Dim custom As String = Path.Combine(mTemp, "custom")
        Directory.CreateDirectory(custom)
        File.WriteAllText(Path.Combine(custom, "x.pyo"), "x" & vbLf)
        File.WriteAllText(Path.Combine(custom, "y.ini"), "[Y]" & vbLf)
        ' The same form goes back to the menu and reads from a new process on the port. The custom
        ' module has only x.pyo and y.ini.
        Using m As New ModuloGsm(mTemp, custom)
            f.btnTornaMenuCfg.PerformClick()
            f.btnModCfg.PerformClick()
            Dim testi As List(Of String) = Rispondi(Sub()
                                                       f.btnLoadS311A.PerformClick()
                                                       Assert.True(Finestre.Attendi(Function() Stato() = 7, 30000))
                                                   End Sub)
            Assert.Contains(testi, Function(t) t.Contains("start script"))
            Assert.Equal("custom", f.TYPE)
            ' The script is listed first. The INI files follow in no fixed order, so they are
            ' sorted before comparing, and type.ini shows up though the module had none.
            Dim nodi As List(Of String) = f.tvPythonFiles.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToList()
            Assert.Equal("x.pyo", nodi(0))
            Assert.Equal(New String() {"type.ini", "y.ini"}, nodi.Skip(1).OrderBy(Function(n) n).ToArray())
            Assert.True(File.Exists(Path.Combine(mUtente, "App", "custom", "x.pyo")))
            ' copiaPyo elenca i file letti come script del progetto, col percorso relativo
            Assert.Contains(Directory.GetFiles(Path.Combine(mUtente, "App", "custom")), Function(x) File.ReadAllLines(x).Contains("x.pyo=.\x.pyo"))
        End Using

        ' un modulo di un tipo senza progetto nella sua cartella: l'errore, e la configurazione non risulta caricata
        Dim senzaProgetto As String = Path.Combine(mTemp, "zz")
        Directory.CreateDirectory(senzaProgetto)
        File.WriteAllText(Path.Combine(senzaProgetto, "type.ini"), "zz" & vbLf)
        Directory.CreateDirectory(Path.Combine(mUtente, "App", "zz"))
        ' Type zz has an empty folder under App, so no project can be found. The wait result is
        ' not asserted; the error text and confCaricata are checked instead.
        Using m As New ModuloGsm(mTemp, senzaProgetto)
            f.btnTornaMenuCfg.PerformClick()
            f.btnModCfg.PerformClick()
            Dim letti As List(Of String) = Rispondi(Sub()
                                                       f.btnLoadS311A.PerformClick()
                                                       Finestre.Attendi(Function() Not f.Timer3.Enabled AndAlso Campo(Of Integer)("stFSM_get") = 6, 30000)
                                                   End Sub)
            Assert.Contains(letti, Function(t) t.Contains("could not be read from the module"))
            Assert.False(f.confCaricata)
        End Using

        ' nessun modulo sulla porta
        f.btnTornaMenuCfg.PerformClick()
        f.btnModCfg.PerformClick()
        Dim errori As List(Of String) = Rispondi(Sub()
                                                    f.btnLoadS311A.PerformClick()
                                                    Finestre.Attendi(Function() Not f.Timer3.Enabled AndAlso Campo(Of Integer)("stFSM_get") = 30, 10000)
                                                End Sub)
        Assert.Contains(errori, Function(t) t.Contains("could not be read from the module"))
        Assert.Equal(6, Stato())
    End Sub

    <Fact>
    Public Sub InviaTuttoOSoloLeImpostazioni()
        ' Files already on the module, old.pyo and old.ini. A full send must leave only the seven
        ' A1 files.
        Dim vecchio As String = Path.Combine(mTemp, "vecchio")
        Directory.CreateDirectory(vecchio)
        File.WriteAllText(Path.Combine(vecchio, "old.pyo"), "old")
        File.WriteAllText(Path.Combine(vecchio, "old.ini"), "[OLD]")
        Using m As New ModuloGsm(mTemp, vecchio)
            Avvia()
            Connetti()
            NuovaA1()
            f.cmbStartPython.SelectedIndex = 2
            f.txtFwbCS.Text = "+39111"
            For i As Integer = 1 To 6
                f.btnAvanti.PerformClick()
            Next
            Assert.Equal(8, Stato())
            ' Invia waits for the send page, 13, and then for page 8. m.Files() is sorted
            ' ordinally, which is the order of the expected array.
            Dim testi As List(Of String) = Invia(f.Btn_InviaCfg)
            Assert.Contains(testi, Function(t) t.Contains("Configuration sent to the module."))
            Assert.Equal(New String() {"gpio.ini", "gpioext.ini", "main.pyo", "modem.ini", "type.ini", "users.ini", "zcmd.ini"}, m.Files())
            Assert.Equal("main.pyo", m.Stato("ESCRIPT"))
            Assert.Equal("2", m.Stato("SELINT"))
            ' Stato returns the text after "KEY=" in stato.txt, so STARTMODESCR compares as the
            ' string "2,10".
            Assert.Equal("2,10", m.Stato("STARTMODESCR"))
            Assert.Contains("txtFwbCS=+39111", m.File("modem.ini"))

            ' solo le impostazioni: i .ini si riscrivono, gli script restano
            Dim pyo As String = Path.Combine(mUtente, "App", "a1", "main.pyo")
            File.WriteAllText(pyo, "# nuovo" & vbLf)
            INI_SCRIVI(Path.Combine(mUtente, "App", "a1", "modem.ini"), "MODEM", "txtFwbCS", "+39222")
            ' The reduced send rewrites modem.ini with +39222 and leaves main.pyo as first sent.
            Invia(f.Btn_InviaCfgRidotta)
            Assert.Contains("txtFwbCS=+39222", m.File("modem.ini"))
            Assert.DoesNotContain("nuovo", m.File("main.pyo"))
            ' dopo, "invia tutto" e' di nuovo completo; con gli script protetti, scritti nascosti e senza verifica
            f.chkPythonProtezione.Checked = True
            testi = Invia(f.Btn_InviaCfg)
            Assert.Contains(testi, Function(t) t.Contains("Configuration sent to the module."))
            Assert.Contains("nuovo", m.File("main.pyo"))
            Assert.Equal("main.pyo", m.Stato("HIDDEN"))

            ' Stop interrompe l'invio
            testi = Rispondi(Sub()
                                 f.Btn_InviaCfg.PerformClick()
                                 Assert.True(Finestre.Attendi(Function() f.btnStopFwb.Visible, 5000))
                                 f.btnStopFwb.PerformClick()
                                 Assert.True(Finestre.Attendi(Function() Stato() = 8, 10000))
                             End Sub)
            Assert.Contains(testi, Function(t) t.Contains("Sending to the module failed."))
        End Using
    End Sub

    '------------------------------------------------------------------ terminale AT

    <Fact>
    Public Sub TerminaleATInviaComandiELeggeFile()
        ' The module starts from the A1 template files, so modem.ini on the module holds the
        ' default service-centre number checked below.
        Using m As New ModuloGsm(mTemp, Path.Combine(mUtente, "App", "a1", "default"))
            Avvia()
            Dim t As frmDebug = f.debugView
            Dim risposte As String = ""
            ' The terminal opens modally from the menu, so the whole session runs inside scelta.
            ' Returning True means Rispondi does not close it; t.Close() does.
            Rispondi(Sub() f.TerminaleToolStripMenuItem2.PerformClick(),
                     Function(finestra)
                         If finestra IsNot t Then Return False
                         t.cmbCom.SelectedItem = Porta
                         t.btnConnetti.PerformClick()
                         t.txtCmd.Text = "AT#ESCRIPT?"
                         t.btnSendCmd.PerformClick()
                         Finestre.Attendi(Function() t.txtAsc0.Text.Contains("OK"), 3000)
                         ' un file del modulo, dal ramo "Read file" (modem.ini)
                         t.tvCmds.SelectedNode = t.tvCmds.Nodes(0).Nodes(0).Nodes(1)
                         ' No public call gives a TreeView double-click, so the private handler is
                         ' invoked by reflection with a left-button, two-click MouseEventArgs.
                         GetType(frmDebug).GetMethod("tvCmds_MouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                             Invoke(t, New Object() {t.tvCmds, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                         ' Waits first for "<<<" and then for a trailing OK, so the file text is
                         ' fully in txtAsc0 before it is copied.
                         Finestre.Attendi(Function() t.txtAsc0.Text.Contains("<<<"), 3000)
                         Finestre.Attendi(Function() t.txtAsc0.Text.TrimEnd().EndsWith("OK"), 3000)
                         risposte = t.txtAsc0.Text
                         t.Close()
                         Return True
                     End Function)
            Assert.Contains("#ESCRIPT: """"", risposte)
            Assert.Contains("txtFwbCS=+390000000001", risposte)
            ' A typed command is stored as CMD0 under CMD-USER in the program INI. After closing,
            ' the terminal is hidden and the main form is enabled again.
            Assert.Equal("AT#ESCRIPT?", INI_LEGGI(f.inifile, "CMD-USER", "CMD0", ""))
            Assert.False(t.Visible)
            Assert.True(f.Enabled)
        End Using
    End Sub

    '------------------------------------------------------------------ report

    <Fact>
    Public Sub ReportConPdfEStampa()
        ' A2 with one user and external alarms enabled: one Avanti to users, four to page 18,
        ' ZC16DI, then 19 and 20 to the final page 8.
        Avvia()
        Offline()
        f.btnNuovaCfg.PerformClick()
        f.btnFwbA2.PerformClick()
        f.btnAvanti.PerformClick()
        Aggiungi("+39333111")
        For i As Integer = 1 To 4
            f.btnAvanti.PerformClick()
        Next
        f.ZC16DI = True
        f.btnAvanti.PerformClick()
        f.checkAbilitatoEst.Checked = True
        f.btnAvanti.PerformClick()
        f.btnAvanti.PerformClick()
        Assert.Equal(8, Stato())

        Dim pdf As String = Path.Combine(mTemp, "report.pdf")
        Dim tabelle As New Dictionary(Of String, Integer)
        ' Every grid of the report form is counted by name. The PDF is saved through a nested
        ' Rispondi whose Scegli fills in the file dialog, then Print and OK are clicked.
        Rispondi(Sub() f.btnReport2.PerformClick(),
                 Function(finestra)
                     If Not TypeOf finestra Is frmReport Then Return False
                     Dim r As frmReport = DirectCast(finestra, frmReport)
                     For Each g As DataGridView In Trova(Of DataGridView)(r)
                         tabelle(g.Name) = g.Rows.Count
                     Next
                     Rispondi(Sub() r.btnPDF.PerformClick(), Scegli(pdf))
                     r.btnPrint.PerformClick()
                     r.btnOk.PerformClick()
                     Return True
                 End Function)
        ' One user row, 16 alarm rows and 8 output rows, matching the combo counts. The general
        ' report table exceeds 100 rows.
        Assert.Equal(1, tabelle("dsTablePython_DataTable2"))
        Assert.Equal(16, tabelle("dsTablePython_DataTable4"))
        Assert.Equal(8, tabelle("dsTablePython_DataTable5"))
        Assert.True(tabelle("Easy_Z_GPRS_clsReportZGPRS") > 100)
        ' The PDF is read as text, so section names, tab-separated rows and numbers must appear
        ' literally.
        Dim testo As String = File.ReadAllText(pdf)
        Assert.Contains("[dsTablePython_DataTable1]", testo)
        Assert.Contains("main.pyo" & vbTab & "start", testo)
        Assert.Contains("+39333111", testo)

        ' nessun utente: nessuna riga vuota nella tabella degli utenti
        For i As Integer = 1 To 7
            f.btnIndietro.PerformClick()
        Next
        Assert.Equal(12, Stato())
        Rispondi(Sub() f.btnRmvAll.PerformClick())
        For i As Integer = 1 To 7
            f.btnAvanti.PerformClick()
        Next
        Assert.Equal(8, Stato())
        Rispondi(Sub() f.btnReport2.PerformClick(),
                 Function(finestra)
                     If Not TypeOf finestra Is frmReport Then Return False
                     tabelle("utenti") = Trova(Of DataGridView)(finestra).First(Function(g) g.Name = "dsTablePython_DataTable2").Rows.Count
                     DirectCast(finestra, frmReport).btnOk.PerformClick()
                     Return True
                 End Function)
        ' With no users, the users grid must have zero rows, not one blank row.
        Assert.Equal(0, tabelle("utenti"))
    End Sub

    '------------------------------------------------------------------ lingua, aiuto, aggiornamenti, navigazione

    <Fact>
    Public Sub LinguaAiutoEAggiornamenti()
        Avvia()
        Dim testi As List(Of String) = Rispondi(Sub() f.LinguaToolStripMenuItem2.PerformClick(),
                 Function(finestra)
                     If Not TypeOf finestra Is frmSelezioneLinguaggio Then Return False
                     ' The OK click is queued with BeginInvoke, so it runs after the Tick handler
                     ' returns and not inside it. The "Riavviare" message that follows is closed
                     ' by Rispondi.
                     finestra.Controls.OfType(Of ComboBox).First().SelectedIndex = 0
                     Dim ok As Button = finestra.Controls.OfType(Of Button).First(Function(b) b.Name = "btnOK")
                     finestra.BeginInvoke(New Action(AddressOf ok.PerformClick))
                     Return True
                 End Function)
        Assert.Equal("it", INI_LEGGI(f.inifile, "GENERAL", "LANGUAGE", ""))
        Assert.True(testi.Any(Function(t) t.Contains("Riavviare")), String.Join("|", testi))

        f.btnHelp.PerformClick()

        testi = Rispondi(Sub() f.VerificaAggiornamentoToolStripMenuItem2.PerformClick())
        Assert.True(testi.Any(Function(t) t.Contains("up to date")), String.Join("|", testi))
        ' Pointing UPDATE at a file that does not exist in the temp folder makes the next check
        ' report failure.
        INI_SCRIVI(f.inifile, "GENERAL", "UPDATE", Path.Combine(mTemp, "manca.xml"))
        testi = Rispondi(Sub() f.VerificaAggiornamentoToolStripMenuItem2.PerformClick())
        Assert.Contains(testi, Function(t) t.Contains("update check failed"))
    End Sub

    <Fact>
    Public Sub NavigazioneEUscitaConConferma()
        ' Page 0 has Back and Home disabled. Avanti goes to 2 and Back returns to 0. Offline goes
        ' to 5 and Home returns to 0.
        Avvia()
        Assert.Equal(0, Stato())
        Assert.False(f.btnIndietro.Enabled)
        f.btnAvanti.PerformClick()
        Assert.Equal(2, Stato())
        f.btnIndietro.PerformClick()
        Assert.Equal(0, Stato())
        f.btnAvanti.PerformClick()
        f.btnOffline.PerformClick()
        Assert.Equal(5, Stato())
        f.btnHome.PerformClick()
        Assert.Equal(0, Stato())
        Assert.False(f.btnHome.Enabled)

        ' Cancel on the exit confirmation keeps the form open. Close then shows the same question,
        ' answered OK by default, and the form is hidden.
        Rispondi(Sub() f.EsciToolStripMenuItem2.PerformClick(), risposta:=DialogResult.Cancel)
        Assert.True(f.Visible)
        Dim testi As List(Of String) = Rispondi(Sub() f.Close())
        Assert.Contains(testi, Function(t) t.Contains("Exit the program?"))
        Assert.False(f.Visible)
    End Sub

    '------------------------------------------------------------------ aiuti

    Private Sub Avvia()
        ' The form is shown without ShowDialog, so the test keeps running. DoEvents processes Load
        ' and the first layout before any control is used.
        f = New procedura_guidata()
        f.Show()
        Application.DoEvents()
    End Sub

    Private Function Stato() As Integer
        ' "stato" is the private page-state field. Every numbered page in these tests is read
        ' through it.
        Return Campo(Of Integer)("stato")
    End Function

    Private Function Campo(Of T)(ByVal nome As String) As T
        ' Reflection over private instance fields of procedura_guidata. A wrong name makes
        ' GetField return Nothing, and the call then fails with NullReferenceException.
        Return CType(GetType(procedura_guidata).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), T)
    End Function

    Private Sub Offline()
        ' From page 0, Avanti reaches the search page and btnOffline skips the module, so the menu
        ' comes up with no connection.
        f.btnAvanti.PerformClick()
        f.btnOffline.PerformClick()
        Assert.Equal(5, Stato())
    End Sub

    ''' <summary>
    ''' Ricerca manuale sulla porta del sostituto, fino al menu (stato 5).
    ''' </summary>
    Private Sub Connetti()
        ' Porta must be selected after btnRicercaMan, on page 1. Rispondi closes the "found"
        ' message box raised by the probe.
        f.btnAvanti.PerformClick()
        f.btnRicercaMan.PerformClick()
        f.cmbCom485.SelectedItem = Porta
        Rispondi(Sub() f.btnAvanti.PerformClick())
        Assert.Equal(5, Stato())
    End Sub

    ''' <summary>
    ''' Dal menu, nuova configurazione A1 fino alla pagina SIM/GPRS (stato 11).
    ''' </summary>
    Private Sub NuovaA1()
        f.btnNuovaCfg.PerformClick()
        f.btnFwbA1.PerformClick()
        Assert.Equal(11, Stato())
    End Sub

    ''' <summary>
    ''' Passi delle sequenze verso il modulo ogni 20 ms invece di 300.
    ''' </summary>
    Private Sub Veloce()
        ' Only Timer2 to Timer5 are changed. Timer1 keeps its interval, and the intervals stay
        ' changed until the form is disposed.
        For Each t As Timer In New Timer() {f.Timer2, f.Timer3, f.Timer4, f.Timer5}
            t.Interval = 20
        Next
    End Sub

    Private Sub Aggiungi(ByVal utente As String)
        f.txtUserNum.Text = utente
        ' btnAddUser always shows a message box, so Rispondi is required, and its text proves the
        ' number was accepted.
        Assert.Contains(Rispondi(Sub() f.btnAddUser.PerformClick()), Function(t) t.Contains("User added."))
    End Sub

    ''' <summary>
    ''' Invio al modulo dalla pagina 8 fino alla fine della sequenza (di nuovo pagina 8).
    ''' </summary>
    Private Function Invia(ByVal b As Button) As List(Of String)
        ' Intervals are lowered first so the send fits the limits: 2000 ms to reach the send page,
        ' 13, and 60000 ms to return to page 8.
        Veloce()
        Return Rispondi(Sub()
                            b.PerformClick()
                            Assert.True(Finestre.Attendi(Function() Stato() = 13, 2000))
                            Assert.True(Finestre.Attendi(Function() Stato() = 8, 60000))
                        End Sub)
    End Function

    ''' <summary>
    ''' Esegue azione rispondendo alle finestre modali che si aprono: scelta gestisce quelle che conosce (True), le altre
    ''' si chiudono con risposta. Restituisce titolo e testi delle finestre chiuse cosi'.
    ''' </summary>
    Private Shared Function Rispondi(ByVal azione As Action, Optional ByVal scelta As Func(Of Form, Boolean) = Nothing,
                                     Optional ByVal risposta As DialogResult = DialogResult.OK) As List(Of String)
        ' testi holds the texts of boxes Rispondi closed itself. gestite stops a form being
        ' handled twice while it is open. viste delays the first touch by one tick.
        Dim testi As New List(Of String)
        Dim gestite As New HashSet(Of Form)
        Dim viste As New HashSet(Of Form)
        ' A WinForms Timer ticks on the UI thread, and it still ticks while azione is blocked
        ' inside ShowDialog, because the modal loop keeps pumping messages.
        Dim t As New Timer() With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The open-forms list is copied first, since answering a form can
                               ' close it and change Application.OpenForms during the loop.
                               For Each fm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not fm.Modal OrElse Not fm.Visible OrElse gestite.Contains(fm) Then Continue For
                                   ' una finestra si tocca dal giro dopo quello in cui appare, quando e' modale del tutto
                                   If viste.Add(fm) Then Continue For
                                   gestite.Add(fm)
                                   ' When scelta returns True it has dealt with the form, so
                                   ' nothing is recorded and no DialogResult is set.
                                   If scelta IsNot Nothing AndAlso scelta(fm) Then Continue For
                                   ' The record is the form title followed by the text of every
                                   ' nested TextBox, joined with spaces. Tests search it for
                                   ' message text.
                                   testi.Add(fm.Text & ": " & String.Join(" ", Trova(Of TextBox)(fm).Select(Function(x) x.Text)))
                                   ' Setting DialogResult on a modal form closes it and makes its
                                   ' ShowDialog return this value.
                                   fm.DialogResult = risposta
                               Next
                               ' Forms that are no longer visible leave both sets, so a reused
                               ' instance such as debugView is handled again the next time it
                               ' opens.
                               gestite.RemoveWhere(Function(fm) Not fm.Visible)
                               viste.RemoveWhere(Function(fm) Not fm.Visible)
                           End Sub
        t.Start()
        ' Finally stops and disposes the timer even when an assertion inside azione throws, so no
        ' ticks are left running on later dialogs.
        Try
            azione()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return testi
    End Function

    ''' <summary>
    ''' Risposta per le finestre di scelta di cartella o file: sceglie percorso.
    ''' </summary>
    Private Shared Function Scegli(ByVal percorso As String) As Func(Of Form, Boolean)
        Return Function(fm)
                   ' Dialog windows are found through a private "owner" field. Forms without that
                   ' field, or with another owner type, return False and get the default answer.
                   Dim campo As FieldInfo = fm.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Dim d As Object = If(campo Is Nothing, Nothing, campo.GetValue(fm))
                   If TypeOf d Is FolderBrowserDialog Then
                       DirectCast(d, FolderBrowserDialog).SelectedPath = percorso
                       fm.DialogResult = DialogResult.OK
                       Return True
                   ElseIf TypeOf d Is FileDialog Then
                       ' The path goes into the editable combo and the Open or Save button is
                       ' clicked through BeginInvoke, so the click runs after the Tick handler
                       ' returns.
                       fm.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = percorso
                       Dim b As Button = fm.Controls.OfType(Of Button).First(Function(x) x.Text = "Open" OrElse x.Text = "Save")
                       fm.BeginInvoke(New Action(AddressOf b.PerformClick))
                       Return True
                   End If
                   Return False
               End Function
    End Function

    ''' <summary>
    ''' Depth-first over all nested children. The starting control itself is never included, and a
    ''' parent comes before its children in the list.
    ''' </summary>
    Private Shared Function Trova(Of T As Control)(ByVal c As Control) As List(Of T)
        Dim res As New List(Of T)
        For Each figlio As Control In c.Controls
            If TypeOf figlio Is T Then res.Add(DirectCast(figlio, T))
            res.AddRange(Trova(Of T)(figlio))
        Next
        Return res
    End Function

    Private Shared Sub Esegui(ByVal programma As String, ByVal argomenti As String)
        ' UseShellExecute False runs the program directly with the given arguments. WaitForExit
        ' blocks until it ends.
        Using p As Process = Process.Start(New ProcessStartInfo(programma, argomenti) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' Il sostituto del modulo GSM su /dev/ttyUSB7: i suoi file iniziali da una cartella; file e impostazioni ricevuti
    ''' si leggono dalla cartella di salvataggio.
    ''' </summary>
    Private Class ModuloGsm
        Implements IDisposable

        ''' <summary>
        ''' The save folder inside the test's temp folder. The process writes stato.txt and a files
        ''' subfolder there, which Stato, Files and File read.
        ''' </summary>
        Private ReadOnly mSalva As String
        Private ReadOnly mProcesso As Process

        Public Sub New(ByVal temp As String, Optional ByVal fileIniziali As String = Nothing)
            mSalva = Path.Combine(temp, "modulo_salvato")
            ' The script path and the save folder are quoted, and Porta is passed to --link.
            ' --files is added only when there are starting files.
            Dim arg As String = String.Format("""{0}"" --link {1} --save ""{2}""", Path.Combine(Dispositivo.Radice, "stubs", "modem_zgprs.py"), Porta, mSalva)
            If fileIniziali IsNot Nothing Then arg &= String.Format(" --files ""{0}""", fileIniziali)
            mProcesso = Process.Start(New ProcessStartInfo("python3", arg) With {.UseShellExecute = False})
            Dim attesa As Integer = 0
            ' Up to 100 waits of 50 ms, 5 seconds in all, for both the port path and stato.txt. On
            ' timeout the loop simply ends and the constructor returns.
            While (Not IO.File.Exists(Porta) OrElse Not IO.File.Exists(Path.Combine(mSalva, "stato.txt"))) AndAlso attesa < 100
                Threading.Thread.Sleep(50)
                attesa += 1
            End While
        End Sub

        Public Function Stato(ByVal chiave As String) As String
            For Each riga As String In IO.File.ReadAllLines(Path.Combine(mSalva, "stato.txt"))
                ' The match includes "=", so a key never matches a longer key with the same start.
                ' Only the first matching line counts, and a missing key gives Nothing.
                If riga.StartsWith(chiave & "=") Then Return riga.Substring(chiave.Length + 1)
            Next
            Return Nothing
        End Function

        Public Function Files() As String()
            ' Only file names are returned, in ordinal order, so tests can compare them with a
            ' fixed array.
            Return Directory.GetFiles(Path.Combine(mSalva, "files")).Select(Function(x) Path.GetFileName(x)).OrderBy(Function(x) x, StringComparer.Ordinal).ToArray()
        End Function

        Public Function File(ByVal nome As String) As String
            Return IO.File.ReadAllText(Path.Combine(mSalva, "files", nome))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Dispositivo.Termina ends the process. Its save folder remains until the test's
            ' Dispose deletes the temp folder.
            Dispositivo.Termina(mProcesso)
        End Sub
    End Class

End Class
