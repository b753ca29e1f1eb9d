' Runs a step-by-step setup wizard for an eight-input module reached over a serial line with
' Modbus. At load every TabPage is moved into the tabs array, and one page is shown at a time: the
' one at index stato, the state that the Next, Back and menu buttons change. A connection is found
' in one of three ways: automatically, by Timer3 stepping through ports, baud/parity entries and
' addresses; manually, with Timer2 keeping the port list fresh; or offline, with no module, until
' a send needs one. checkConnected and check_fw_rel both close and reopen the single shared serial
' object before each use. Language, help keywords and the update source come from an INI file that
' the constructor locates before InitializeComponent.
Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports Controlli


Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTestIN5fondoScala As System.Windows.Forms.TextBox
    Friend WithEvents txtTestIN5inizioScala As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents lblTestIN5 As System.Windows.Forms.Label
    Friend WithEvents pbIN5fault As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' txtIN1 to txtIN8 show the eight measurements that Timer4_Tick reads, in input order.
    ''' </summary>
    Friend WithEvents txtIN8 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN7 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Section and key names for the INI file. sezHelp is followed by the culture name in showHelp,
    ''' giving sections such as "HELP-en".
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"

    ''' <summary>
    ''' Path of a file beside the executable, built once when the type is first used.
    ''' </summary>
    Public Shared default_ini As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.zc8ai")

    ''' <summary>
    ''' Culture name read in the constructor. It preselects the language dialog and completes the
    ''' help section name.
    ''' </summary>
    Dim cult As String
    ''' <summary>
    ''' Full path of the INI file, built in the constructor under the user's Documents folder.
    ''' </summary>
    Public inifile As String

    ''' <summary>
    ''' The one serial object shared by every connection check. Each check closes it and reopens it
    ''' with its own settings, then points mRtu at it.
    ''' </summary>
    Dim mCom As clsSeriale
    Dim mRtu As clsModbus

    ''' <summary>
    ''' Every wizard page, in designer order, removed from the TabControl at Load. tabs(stato) is
    ''' the page on screen, so each value given to stato must be a valid index here.
    ''' </summary>
    Dim tabs As TabPage()
    ''' <summary>
    ''' Current wizard state and index into tabs. The code uses values 0 to 13 and 17.
    ''' </summary>
    Dim stato As Integer
    ''' <summary>
    ''' Ports for the automatic search, sorted in descending order, and the index of the port being
    ''' tried by Timer3.
    ''' </summary>
    Dim ricautComs() As String
    Dim ricautIndCom As Integer
    Dim ricautBaud As Integer
    Dim ricautParity As Integer
    Dim ricautAddr As Integer
    Dim wkdir As String

    ''' <summary>
    ''' Automatic search cursor. ra_index picks the ra_values entry, ra_addr runs up to ra_addr_max,
    ''' ra_tent counts attempts out of ra_total for the progress bar, and a False ra_newAddr makes
    ''' the next tick reload the address range of the current entry.
    ''' </summary>
    Dim ra_values() As String
    Dim ra_index As Integer
    Dim ra_addr As Integer
    Dim ra_addr_max As Integer
    Dim ra_total As Integer
    Dim ra_tent As Integer
    Dim ra_newAddr As Boolean

    ''' <summary>
    ''' True after the Offline button. Sending a configuration or a clone then needs ricercaOffline
    ''' to find a module first.
    ''' </summary>
    Dim offline As Boolean


    ''' <summary>
    ''' Leaves only the File menu item in the menu strip.
    ''' </summary>
    Sub EasySetupInit()
        MenuStrip1.Items.Clear()
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {FileToolStripMenuItem1})
    End Sub
    ''' <summary>
    ''' Shows a dialog of kind 2 and returns True only when it closes with OK.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim f As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        If f.ShowDialog() = DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub visualizzaMsg(ByVal s As String)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
    End Sub


    ''' <summary>
    ''' Shows the message first and then, when an exception is given, its full text in a second
    ''' dialog.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As System.Exception)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
        If Not (ex Is Nothing) Then
            f = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            f.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Order matters here: the serial and Modbus objects, scale arrays, INI key names, search
    ''' table, INI path and culture are all set before InitializeComponent. enChange = True lets the
    ''' input-type combo handlers refresh their pages.
    ''' </summary>
    Public Sub New()
        ' oggetti della seriale e del protocollo Modbus
        mCom = New clsSeriale
        mRtu = New clsModbus
        ' inizio e fine scala per ingresso, indice 0 = IN1
        ReDim inVinizioScala(7)
        ReDim inVfineScala(7)
        stato = 0
        enChange = True

        ' INI section and key names for the configuration. IN2, IN4, IN6 and IN8 have no filter or
        ' rejection keys.
        sezMain = "CONFIGURATION"
        KeyIn1mode = "IN1 MODE"
        KeyIn1inizioScala = "IN1 SCALE BEGIN"
        KeyIn1fineScala = "IN1 SCALE END"
        KeyIn1lowScala = "IN1 LOW"
        KeyIn1highScala = "IN1 HIGH"
        KeyIn1filter = "IN1 FILTER"
        KeyIn1Rej = "IN1 REJECTION"
        KeyIn2mode = "IN2 MODE"
        KeyIn2inizioScala = "IN2 SCALE BEGIN"
        KeyIn2fineScala = "IN2 SCALE END"
        KeyIn2lowScala = "IN2 LOW"
        KeyIn2highScala = "IN2 HIGH"
        KeyIn3mode = "IN3 MODE"
        KeyIn3inizioScala = "IN3 SCALE BEGIN"
        KeyIn3fineScala = "IN3 SCALE END"
        KeyIn3lowScala = "IN3 LOW"
        KeyIn3highScala = "IN3 HIGH"
        KeyIn3filter = "IN3 FILTER"
        KeyIn3Rej = "IN3 REJECTION"
        KeyIn4mode = "IN4 MODE"
        KeyIn4inizioScala = "IN4 SCALE BEGIN"
        KeyIn4fineScala = "IN4 SCALE END"
        KeyIn4lowScala = "IN4 LOW"
        KeyIn4highScala = "IN4 HIGH"
        KeyIn5mode = "IN5 MODE"
        KeyIn5inizioScala = "IN5 SCALE BEGIN"
        KeyIn5fineScala = "IN5 SCALE END"
        KeyIn5lowScala = "IN5 LOW"
        KeyIn5highScala = "IN5 HIGH"
        KeyIn5filter = "IN5 FILTER"
        KeyIn5Rej = "IN5 REJECTION"
        KeyIn6mode = "IN6 MODE"
        KeyIn6inizioScala = "IN6 SCALE BEGIN"
        KeyIn6fineScala = "IN6 SCALE END"
        KeyIn6lowScala = "IN6 LOW"
        KeyIn6highScala = "IN6 HIGH"
        KeyIn7mode = "IN7 MODE"
        KeyIn7inizioScala = "IN7 SCALE BEGIN"
        KeyIn7fineScala = "IN7 SCALE END"
        KeyIn7lowScala = "IN7 LOW"
        KeyIn7highScala = "IN7 HIGH"
        KeyIn7filter = "IN7 FILTER"
        KeyIn7Rej = "IN7 REJECTION"
        KeyIn8mode = "IN8 MODE"
        KeyIn8inizioScala = "IN8 SCALE BEGIN"
        KeyIn8fineScala = "IN8 SCALE END"
        KeyIn8lowScala = "IN8 LOW"
        KeyIn8highScala = "IN8 HIGH"
        keyModConfiguration = "MODBUS CONFIGURATION"
        keyModAddr = "MODBUS ADDRESS"
        keyModBaud = "MODBUS BAUD"

        ' ricerca automatica: "indice baud,parita',indirizzo minimo-massimo"
        ra_values = {"0,0,1-15", "4,0,1-15", "2,0,1-15", "6,0,1-15"}

        ' Documents folder, then two fixed subfolders, then the INI file name.
        inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "Easy_ZC_8AI")
        inifile = Path.Combine(inifile, "Easy_ZC_8AI.ini")
        ' La lingua va impostata prima di InitializeComponent, che carica le risorse della form;
        ' un ini mancante o una lingua non valida danno "en".
        Try
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        ' questa chiamata e' richiesta da progettazione Windows Form.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each pass takes page 0, because removing it shifts the rest down. With three pages, tabs
    ''' ends up holding them in their original order and the control is empty. Only tabs(0) is then
    ''' put back.
    ''' </summary>
    Private Sub Procedura_guidata_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ReDim tabs(tabControl.TabCount - 1)
        For i = 0 To tabControl.TabCount - 1
            tabs(i) = tabControl.TabPages.Item(0)
            tabControl.TabPages.RemoveAt(0)

        Next

        stato = 0

        tabControl.TabPages.Add(tabs(stato))
        ' The caption is cleared, so the tab header shows no page name.
        tabControl.TabPages(0).Text = ""
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True

        ' Index 0 is selected so later reads of Items(SelectedIndex) never use -1.
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0

        txtStato.Text = My.Resources.StNonConnesso

        Dim ver As Version

        ver = Assembly.GetExecutingAssembly.GetName().Version
        ' Minor and Build are joined with no separator, so version 1.2.3 shows as "VER 1.23".
        Label_versione.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)


        ' The working folder defaults to an empty string when the key is missing.
        wkdir = clsINI.INI_LEGGI(inifile, Procedura_guidata.sezGenerale, Procedura_guidata.keyWkDir, "")

    End Sub
    ''' <summary>
    ''' Only writes the chosen culture to the INI file. The constructor applies it before
    ''' InitializeComponent, so it takes effect at the next start. b decides whether the restart
    ''' warning is shown.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim selLingua As New frmSelezioneLinguaggio(cult)

        If selLingua.ShowDialog() = DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, selLingua.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)

        End If
    End Sub

    ''' <summary>
    ''' Packs a string into 16-bit words, two characters each, with the second character in the high
    ''' byte. "AB" gives 66*256+65 = 16961. An odd length is padded with Chr(0), so "ABC" fills two
    ''' words. reply needs room for pos plus half the padded length.
    ''' </summary>
    Private Sub buildWord(ByRef reply() As Integer, ByVal pos As Integer, ByVal s As String)

        If ((s.Length Mod 2) <> 0) Then s = s & Chr(0)

        For k = 0 To s.Length / 2 - 1
            reply(pos + k) = Asc(s(2 * k + 1)) * &H100 + Asc(s(2 * k))

        Next
    End Sub

    ''' <summary>
    ''' Shifts by dividing by 2^nr_bit, so 0x1234 shifted by 8 gives 0x12.
    ''' </summary>
    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Right_Shift = valore \ (2 ^ nr_bit)
    End Function
    ''' <summary>
    ''' Shifts by multiplying by 2^nr_bit. A product above UInt32.MaxValue fails on the conversion
    ''' back to UInt32.
    ''' </summary>
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Left_Shift = valore * (2 ^ nr_bit)
    End Function
    ''' <summary>
    ''' Releases the COM port when the form closes, whichever page is open.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If mCom.Serial_isOpen Then mCom.Serial_Close()
    End Sub

    ''' <summary>
    ''' Forward moves: 0→1, 3→4, 4→5, 5→13, 13→12, 12→6, and 11 tries to connect. The input pages
    ''' therefore run 3, 4, 5, 13, then the protocol page 12 and the switch page 6. Any other state
    ''' keeps its page, which nuovaTab puts back unchanged.
    ''' </summary>
    Private Sub btnAvanti_Click(sender As System.Object, e As System.EventArgs) Handles btnAvanti.Click
        Dim err As Boolean
        If (stato = 0) Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf (stato = 3) Then
            stato = 4
            setStato4()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf (stato = 4) Then
            stato = 5
            setStato5()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        ElseIf (stato = 5) Then
            stato = 13
            setStato13()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf (stato = 12) Then
            stato = 6
            stato6()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf (stato = 13) Then
            stato = 12
            stato12()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True



        ElseIf stato = 11 Then
            ' Before the check, baud and parity go back to their first entries and the address to
            ' 1, so the attempt always uses those settings with the selected port.
            setOffline(False)
            Try

                cmbModbusBaud.SelectedIndex = 0
                cmbModbusParity.SelectedIndex = 0
                numModbusAddr.Value = 1

                Dim strBaud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
                ' The baud rate is the item text before its first space, so "9600 baud" gives
                ' 9600. An item with no space throws, and the handler below reports no connection.
                strBaud = strBaud.Substring(0, strBaud.IndexOf(" "))

                err = checkConnected(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(strBaud), cmbModbusParity.SelectedIndex, numModbusAddr.Value)
                If err = True Then
                    ' checkConnected has already proved the module answers. check_fw_rel fails
                    ' only if an exception is thrown while reading the firmware register.
                    If check_fw_rel(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(strBaud), cmbModbusParity.SelectedIndex, numModbusAddr.Value) = True Then
                        Timer2.Stop()

                        stato = 7
                        btnAvanti.Enabled = False
                        btnIndietro.Enabled = True

                        visualizzaMsg(My.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + strBaud + " Parity : " + cmbModbusParity.SelectedItem)
                        showStatoConnesso()


                    Else
                        visualizzaMsg(My.Resources.FwError)
                        txtStato.Text = My.Resources.StNonConnesso
                        ' On either failure the wizard stays on the manual connection page with
                        ' both buttons enabled.
                        stato = 11
                        btnAvanti.Enabled = True
                        btnIndietro.Enabled = True
                    End If

                Else
                    visualizzaMsg(My.Resources.NonConnessoaZ)
                    txtStato.Text = My.Resources.StNonConnesso
                    stato = 11
                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True
                End If

            Catch ex As Exception
                ' Here stato keeps its value, so the same page is shown again.
                visualizzaMsg(My.Resources.NonConnessoaZ)
                txtStato.Text = My.Resources.StNonConnesso
            End Try



        End If
        ' Runs on every path, so the page always matches stato.
        nuovaTab()
    End Sub
    ''' <summary>
    ''' The protocol group is usable only when cmbMBon is not at index 0.
    ''' </summary>
    Private Sub stato12()
        If cmbMBon.SelectedIndex = 0 Then
            DratefenGroupBoxProtocol.Enabled = False
        Else
            DratefenGroupBoxProtocol.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Pagine degli ingressi IN1-2, IN3-4, IN5-6 e IN7-8: il gruppo di scala di un canale e' attivo
    ''' solo con i tipi 0-10 VDC e 2-10 VDC (indice 0 e 1); l'indice 2 e' "non usato".
    ''' </summary>
    Private Sub setStato3()
        gbIN1.Enabled = (cmbIN1tipo.SelectedIndex = 0 Or cmbIN1tipo.SelectedIndex = 1)
        gbIN2.Enabled = (cmbIN2tipo.SelectedIndex = 0 Or cmbIN2tipo.SelectedIndex = 1)
    End Sub
    Private Sub setStato4()
        gbIN3.Enabled = (cmbIN3tipo.SelectedIndex = 0 Or cmbIN3tipo.SelectedIndex = 1)
        gbIN4.Enabled = (cmbIN4tipo.SelectedIndex = 0 Or cmbIN4tipo.SelectedIndex = 1)
    End Sub
    Private Sub setStato5()
        gbIN5.Enabled = (cmbIN5tipo.SelectedIndex = 0 Or cmbIN5tipo.SelectedIndex = 1)
        gbIN6.Enabled = (cmbIN6tipo.SelectedIndex = 0 Or cmbIN6tipo.SelectedIndex = 1)
    End Sub
    Private Sub setStato13()
        gbIN7.Enabled = (cmbIN7tipo.SelectedIndex = 0 Or cmbIN7tipo.SelectedIndex = 1)
        gbIN8.Enabled = (cmbIN8tipo.SelectedIndex = 0 Or cmbIN8tipo.SelectedIndex = 1)
    End Sub
    Private Sub stato6()
        ' With index 0 of cmbMBon address and baud come from the DIP switches: the two labels take
        ' the place of the switch pictures.
        Dim dip As Boolean = (cmbMBon.SelectedIndex <> 0)
        ' Controls are looked up by name, picSwitchAddr1 to 10 and labelSwitchAddr1 to 10. A name
        ' that is not in the group box gives Nothing and throws.
        For i = 1 To 10
            DratefenGroupBox1.Controls("picSwitchAddr" & i).Visible = dip
            DratefenGroupBox1.Controls("labelSwitchAddr" & i).Visible = dip
        Next
        LabelAddr.Visible = Not dip
        LabelBaud.Visible = Not dip
    End Sub
    ''' <summary>
    ''' The firmware value from check_fw_rel is appended in decimal.
    ''' </summary>
    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        txtStato.Text = txtStato.Text + String.Format("{0}", fw)
    End Sub
    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub
    ''' <summary>
    ''' Keeps exactly one page in the TabControl. The page at index 0 is swapped for tabs(stato), so
    ''' one page must already be present; Load ensures that.
    ''' </summary>
    Private Sub nuovaTab()
        tabControl.TabPages.RemoveAt(0)
        tabControl.TabPages.Add(tabs(stato))
        tabControl.TabPages(0).Text = ""

    End Sub
    ''' <summary>
    ''' Tries each port, in descending order, at 2400 baud with parity code 0 and address 1 only.
    ''' The first port that answers is selected and left open by checkConnected. The baud and parity
    ''' combos go to index 0 and the address to 1.
    ''' </summary>
    Private Function ricercaOffline() As Boolean

        Dim coms() As String
        coms = mCom.Get_Serial()
        Array.Sort(coms)
        Array.Reverse(coms)
        If coms.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(coms)
            cmbModbusCom.SelectedIndex = 0

            For k = 0 To coms.Length - 1


                If (checkConnected(coms(k), 2400, 0, 1)) Then

                    cmbModbusCom.SelectedIndex = k
                    cmbModbusBaud.SelectedIndex = 0
                    cmbModbusParity.SelectedIndex = 0
                    numModbusAddr.Value = 1
                    showStatoConnesso()
                    Return (True)
                End If
            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False

    End Function

    ''' <summary>
    ''' Starts the automatic search on page 2 with both navigation buttons disabled. Each attempt
    ''' then runs in Timer3_Tick.
    ''' </summary>
    Private Sub btnRicercaAut_Click(sender As System.Object, e As System.EventArgs) Handles btnRicercaAut.Click
        stato = 2
        nuovaTab()

        setOffline(False)
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

        pBarRicercaAut.Value = 0

        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0
        ricautComs = mCom.Get_Serial()
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)
        If ricautComs.Length > 0 Then

            ricautIndCom = 0

            ra_index = 0
            ra_newAddr = False

            ' Each entry adds its address count to maxtot. "0,0,1-15" adds 15-1+1 = 15, so the
            ' four entries give 60 and two ports give ra_total = 120.
            Dim maxtot As Integer = 0
            For j = 0 To ra_values.Length - 1

                Dim str_baud As String
                Dim str_addr As String
                Dim ra As String = ra_values(j)
                ' The two cuts drop the baud index and the parity. str_baud then receives the
                ' upper address, after the "-".
                ra = ra.Substring(ra.IndexOf(",") + 1)
                ra = ra.Substring(ra.IndexOf(",") + 1)
                str_addr = ra.Substring(0, ra.IndexOf("-"))
                str_baud = ra.Substring(ra.IndexOf("-") + 1)
                maxtot = maxtot + (CInt(str_baud) - CInt(str_addr)) + 1
            Next
            ra_total = ricautComs.Length * maxtot
            ra_tent = 1
            ' Timer3 makes one attempt per tick, so the form repaints and the stop button works
            ' between attempts.
            Timer3.Start()

        Else
            ' With no serial ports the search ends at once and returns to page 1.
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso

            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

    End Sub

    Private Sub btnStopRicAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRicAut.Click
        ' Stopping the automatic search returns to state 1 with both navigation buttons disabled.
        Timer3.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        nuovaTab()
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
    End Sub

    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        stato = 11
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

        ' Runs once right away so the port list is filled before the first Timer2 interval passes.
        Timer2_action()
        Timer2.Start()

        setOffline(False)
    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick

        Timer2_action()
    End Sub

    ''' <summary>
    ''' Rebuilds the port list in descending order. Any exception is swallowed, so a failed refresh
    ''' leaves the list as it was or empty.
    ''' </summary>
    Private Sub Timer2_action()
        Try
            Dim i, j As Integer
            j = cmbModbusCom.SelectedIndex
            Dim T As String()
            T = mCom.Get_Serial
            System.Array.Sort(T)
            System.Array.Reverse(T)
            cmbModbusCom.Items.Clear()
            For i = 0 To T.Length - 1
                cmbModbusCom.Items.Add(T.GetValue(i))
            Next

            ' The previous index is restored, not the previous port name; an index past the end
            ' throws and leaves nothing selected.
            If T.Length > 0 Then cmbModbusCom.SelectedIndex = j
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes any open port, then opens com with 8 data bits, one stop bit, 1 retry and a 300 ms
    ''' timeout. Parity code 0 is None, 2 is Even and any other value is Odd. The module counts as
    ''' found when register 0 is 0x1D or its high byte is 0x1D; 0x1D07 \ 0x100 = 0x1D passes. The
    ''' port stays open only on success.
    ''' </summary>
    Private Function checkConnected(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Dim pp As Parity

            If p = 0 Then
                pp = Parity.None
            ElseIf p = 2 Then
                pp = Parity.Even
            Else
                pp = Parity.Odd
            End If

            mCom.Serial_Open(com, baud, pp, 8, StopBits.One, 100, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = addr
            Dim r() As Integer
            ReDim r(-1)

            r = mRtu.Read_Holding_Registers(0, 1)
            If (r.Length = 1) Then
                If ((r(0) \ &H100) = (&H1D)) Or ((r(0)) = (&H1D)) Then
                    Return (True)
                End If
            End If

            mCom.Serial_Close()
            Return (False)

        Catch ex As Exception
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Last value read from holding register 1. It keeps its previous value when the read does not
    ''' return exactly one word.
    ''' </summary>
    Private fw As Integer

    ''' <summary>
    ''' Same opening as checkConnected, but with 3 retries and an 800 ms timeout. The port is closed
    ''' afterwards. The result is False only when an exception is thrown; a reply of the wrong
    ''' length still returns True.
    ''' </summary>
    Private Function check_fw_rel(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Dim pp As Parity

            If p = 0 Then
                pp = Parity.None
            ElseIf p = 2 Then
                pp = Parity.Even
            Else
                pp = Parity.Odd
            End If

            mCom.Serial_Open(com, baud, pp, 8, StopBits.One, 100, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Timeout = 800
            mRtu.Address = addr

            Dim rr() As Integer
            ReDim rr(-1)
            rr = mRtu.Read_Holding_Registers(1, 1)
            If (rr.Length = 1) Then
                fw = rr(0)
            End If
            mCom.Serial_Close()
            Return True
        Catch ex As Exception

            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If
            Return (False)
        End Try

    End Function

    ''' <summary>
    ''' Back moves: 1→0, 3→1, 4→3, 5→4, 6→12, 7→1, 8→1, 9→8, 10→7, 11→1, 12→13, 13→5 and 17→9. State
    ''' 0 and any state not listed keep their page. Leaving 10 stops all three polling timers, and
    ''' leaving 11 stops the port refresh.
    ''' </summary>
    Private Sub btnIndietro_Click(sender As System.Object, e As System.EventArgs) Handles btnIndietro.Click
        If (stato = 0) Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True

        ElseIf (stato = 1) Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf (stato = 3) Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf (stato = 4) Then
            stato = 3
            setStato3()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf (stato = 5) Then
            stato = 4
            setStato4()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf (stato = 6) Then
            stato = 12
            stato12()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 7 Then


            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso

        ElseIf stato = 8 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False

            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 9 Then
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False

        ElseIf stato = 10 Then
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()


        ElseIf stato = 11 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()

        ElseIf stato = 12 Then
            stato = 13
            setStato13()

            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 13 Then
            stato = 5
            setStato5()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf stato = 17 Then
            stato = 9
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If

        nuovaTab()
    End Sub

    ''' <summary>
    ''' Opens the configuration menu (state 7) with no module connected.
    ''' </summary>
    Private Sub btnOffline_Click(sender As System.Object, e As System.EventArgs) Handles btnOffline.Click
        stato = 7
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub
    ''' <summary>
    ''' Records the mode and enables the buttons that need a module only when online. btnSendStrum
    ''' is enabled in both modes.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)

        offline = b
        If b Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped first, because an attempt can block for the whole serial timeout. It is
    ''' restarted only while the search goes on. Progress is ra_tent*100/ra_total, so attempt 30 of
    ''' 60 shows 50.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Timer3.Stop()


        pBarRicercaAut.Value = (ra_tent * 100) / ra_total
        ra_tent = ra_tent + 1

        Dim str_baud As String
        Dim str_parity As String
        Dim str_addr As String
        Dim baud_index As Integer
        Dim ra As String = ra_values(ra_index)

        ' The first field is an index into cmbModbusBaud. The baud rate is that item's text before
        ' the space.
        Dim ts As String = ra.Substring(0, ra.IndexOf(","))
        baud_index = Integer.Parse(ts)
        ra = ra.Substring(ra.IndexOf(",") + 1)
        str_baud = cmbModbusBaud.Items(Integer.Parse(ts))
        str_baud = str_baud.Substring(0, str_baud.IndexOf(" "))


        str_parity = ra.Substring(0, ra.IndexOf(","))
        ra = ra.Substring(ra.IndexOf(",") + 1)
        str_addr = ra.Substring(0, ra.IndexOf("-"))
        Dim str_maxaddr As String = ra.Substring(ra.IndexOf("-") + 1)

        ' The address range is read only when an entry starts, so ra_addr keeps counting across
        ' ticks.
        If (ra_newAddr = False) Then
            ra_addr = CInt(str_addr)
            ra_addr_max = CInt(str_maxaddr)
            ra_newAddr = True
        End If

        ' On success the combos and the address take the values found, the wizard moves to the
        ' configuration menu (state 7), and Timer3 stays stopped.
        If checkConnected(ricautComs(ricautIndCom), CInt(str_baud), CInt(str_parity), ra_addr) = True Then
            If check_fw_rel(ricautComs(ricautIndCom), CInt(str_baud), CInt(str_parity), ra_addr) = True Then
                Timer2.Stop()
                cmbModbusCom.Items.Clear()
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom

                cmbModbusBaud.SelectedIndex = baud_index
                cmbModbusParity.SelectedIndex = CInt(str_parity)

                numModbusAddr.Value = ra_addr

                stato = 7
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                nuovaTab()

                visualizzaMsg(My.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + str_baud + " Parity : " + cmbModbusParity.SelectedItem)
                showStatoConnesso()

            Else
                ' A module that answers but fails the firmware read ends the whole search.
                visualizzaMsg(My.Resources.FwError)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                Exit Sub
            End If

        Else
            ' The address advances first, then the entry, then the port. When address 15 of entry
            ' 0 fails, the next tick tries entry 1 from address 1. After the last entry, the next
            ' port starts again at entry 0.
            ra_addr = ra_addr + 1
            If ra_addr > ra_addr_max Then

                ra_index = ra_index + 1

                If (ra_index = ra_values.Length) Then
                    ricautIndCom = ricautIndCom + 1
                    If ricautIndCom = ricautComs.Length Then
                        ' All ports and entries are exhausted, so the search ends without a
                        ' module.
                        visualizzaMsg(My.Resources.NonTrovatoZ)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 1
                        nuovaTab()
                        btnIndietro.Enabled = True
                        btnAvanti.Enabled = False
                        Exit Sub
                    Else
                        ra_index = 0
                    End If
                End If
                ra_newAddr = False

            End If

            Timer3.Start()

        End If
    End Sub

    ''' <summary>
    ''' Loads the default configuration and opens the first input page (state 3).
    ''' </summary>
    Private Sub btnNuovaCfg_Click(sender As System.Object, e As System.EventArgs) Handles btnNuovaCfg.Click
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        loadCfgDefFromFile()
        stato = 3
        setStato3()
        nuovaTab()


    End Sub

    ''' <summary>
    ''' Each input-type change refreshes the page holding that input. enChange lets other code
    ''' suppress these refreshes.
    ''' </summary>
    Private Sub cmbIN1tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN1tipo.SelectedIndexChanged
        If enChange Then setStato3()
    End Sub
    Private Sub cmbIN2tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN2tipo.SelectedIndexChanged
        If enChange Then setStato3()
    End Sub
    Private Sub cmbIN3tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN3tipo.SelectedIndexChanged
        If enChange Then setStato4()
    End Sub
    Private Sub cmbIN4tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN4tipo.SelectedIndexChanged
        If enChange Then setStato4()
    End Sub
    Private Sub cmbIN5tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN5tipo.SelectedIndexChanged
        If enChange Then setStato5()
    End Sub
    Private Sub cmbIN6tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN6tipo.SelectedIndexChanged
        If enChange Then setStato5()
    End Sub
    Private Sub cmbIN7tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN7tipo.SelectedIndexChanged
        If enChange Then setStato13()
    End Sub
    Private Sub cmbIN8tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIN8tipo.SelectedIndexChanged
        If enChange Then setStato13()
    End Sub
    Private Sub cmbMBon_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMBon.SelectedIndexChanged
        If enChange Then stato12()
    End Sub

    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        ' In offline mode a module must first be found; if none is, the wizard goes back to page 1
        ' and COM polling restarts.
        If offline Then
            If Not ricercaOffline() Then
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                If cmbModbusParity.SelectedIndex = -1 Then
                    cmbModbusParity.SelectedIndex = 0
                End If
                If cmbModbusBaud.SelectedIndex = -1 Then
                    cmbModbusBaud.SelectedIndex = 0
                End If
                Timer2_action()
                Timer2.Start()
                Return
            End If
        End If

        ' Both buttons stay disabled while the synchronous send runs.
        btnSaveCfgFile.Enabled = False
        Btn_InviaCfg.Enabled = False
        pBar1.Value = 0
        pBar1.Visible = True
        ' The result of sendModbus is not used here, and the buttons are enabled again either way.
        sendModbus(pBar1, True)
        btnSaveCfgFile.Enabled = True
        Btn_InviaCfg.Enabled = True
        pBar1.Value = 0
        pBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Returns to the configuration menu page.
    ''' </summary>
    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Opens page 8. Back from there returns to page 1.
    ''' </summary>
    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Opens page 17, from which Back leads to page 9.
    ''' </summary>
    Private Sub btnSendMultipleStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMultipleStrum.Click
        stato = 17
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
    End Sub

    ' invia il clone modbus
    Private Sub btn_sendClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sendClone.Click
        ' In offline mode a clone also needs a module found on a port first. Otherwise a message
        ' asks for the Modbus address to be set.
        Dim ok As Boolean
        If offline Then
            If Not ricercaOffline() Then
                visualizzaMsg(My.Resources.impostaAddrModbus1)
                Return
            End If
        End If
        ' The clone goes to the address chosen for the next module, copied into the new-address
        ' field that sendModbus writes.
        NumericUpDownModbusNewAddr.Value = numAddrSendMult.Value
        pBarMult.Value = 0
        pBarMult.Visible = True
        ok = sendModbus(pBarMult, True)
        pBarMult.Value = 0
        pBarMult.Visible = False
        If Not ok Then
            ' After a failed clone the wizard goes to the manual connection page and restarts COM
            ' polling.
            stato = 11
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = 0
            Timer2_action()
            Timer2.Start()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Test dal vivo, una lettura al secondo: HR2 bit 0-7 guasto IN1-8 e bit 15 errore interno,
    ''' HR10-25 le misure (float, parola alta prima), HR26-41 inizio e fine scala in mV.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Try
            Dim tempStr2 As String = cmbModbusBaud.Items.Item(cmbModbusBaud.SelectedIndex)
            tempStr2 = tempStr2.Substring(0, tempStr2.IndexOf(" "))
            pBarReading.Value = 0
            ' checkConnected opens the port and leaves it open for the reads below; it is closed
            ' before the next opening or at exit.
            If Not checkConnected(cmbModbusCom.Items.Item(cmbModbusCom.SelectedIndex), CInt(tempStr2), cmbModbusParity.SelectedIndex, numModbusAddr.Value) Then
                Timer4.Stop()
                visualizzaMsg(My.Resources.CambioParModbus)
                stato = 1
                txtStato.Text = My.Resources.StNonConnesso
                btnAvanti.Enabled = False
                btnIndietro.Enabled = False
                nuovaTab()
                Exit Sub
            End If

            ' The four arrays are indexed by input, so index i is input i+1.
            Dim guasti() As PictureBox = {pbIN1fault, pbIN2fault, pbIN3fault, pbIN4fault, pbIN5fault, pbIN6fault, pbIN7fault, pbIN8fault}
            Dim misure() As TextBox = {txtIN1, txtIN2, txtIN3, txtIN4, txtIN5, txtIN6, txtIN7, txtIN8}
            Dim inizio() As TextBox = {txtTestIN1inizioScala, txtTestIN2inizioScala, txtTestIN3inizioScala, txtTestIN4inizioScala, txtTestIN5inizioScala, txtTestIN6inizioScala, txtTestIN7inizioScala, txtTestIN8inizioScala}
            Dim fondo() As TextBox = {txtTestIN1fondoScala, txtTestIN2fondoScala, txtTestIN3fondoScala, txtTestIN4fondoScala, txtTestIN5fondoScala, txtTestIN6fondoScala, txtTestIN7fondoScala, txtTestIN8fondoScala}
            Dim reply() As Integer

            reply = mRtu.Read_Holding_Registers(2, 1)
            For i = 0 To 7
                ' Bit i of register 2 lights the fault LED of input i+1. The And result counts as
                ' True when it is nonzero, so 0x0005 lights IN1 and IN3.
                If reply(0) And (1 << i) Then
                    guasti(i).BackgroundImage = My.Resources.led_acceso
                Else
                    guasti(i).BackgroundImage = My.Resources.led_spento
                End If
            Next
            If reply(0) And &H8000 Then
                pbErrInt.BackgroundImage = My.Resources.led_acceso
            Else
                pbErrInt.BackgroundImage = My.Resources.led_spento
            End If
            pBarReading.Value = 33

            ' Sixteen registers hold eight floats, two words per input starting at offset 2*i.
            reply = mRtu.Read_Holding_Registers(10, 16)
            For i = 0 To 7
                misure(i).Text = String.Format("{0:0.00}", getFloat(reply, 2 * i))
            Next
            pBarReading.Value = 66

            reply = mRtu.Read_Holding_Registers(26, 16)
            For i = 0 To 7
                ' Begin values are at offsets 0-7 and end values at 8-15. Dividing by 1000 turns
                ' 10000 mV into 10.
                inizio(i).Text = String.Format("{0}", getint(reply(i)) / 1000)
                fondo(i).Text = String.Format("{0}", getint(reply(8 + i)) / 1000)
            Next
            pBarReading.Value = 100
        Catch ex As Exception
            ' The port is closed, but Timer4 keeps running, so the next tick tries again.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stops every polling timer and returns to page 1 with both navigation buttons enabled.
    ''' </summary>
    Private Sub ButtonHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHome.Click
        ' All polling timers are stopped before returning to state 1.
        Timer4.Stop()
        Timer3.Stop()
        Timer2.Stop()
        stato = 1
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        showHelp()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        showHelp()
    End Sub

    ''' <summary>
    ''' The help file lies beside the executable. An exception while reading the keyword or opening
    ''' the index falls back to opening the file with no keyword.
    ''' </summary>
    Private Sub showHelp()
        Dim hfile As String
        Dim kfilter As String
        hfile = IO.Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)

        Try
            ' The keyword of the current page comes from the INI file (section HELP-<language>, key = stato).
            kfilter = clsINI.INI_LEGGI(inifile, sezHelp + cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, hfile, HelpNavigator.KeywordIndex, kfilter)
        Catch ex As Exception
            Help.ShowHelp(Me, hfile)
        End Try
    End Sub

    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click
        checkVersione()
    End Sub

    ''' <summary>
    ''' The string needs at least four characters, or Substring throws. checkVersione's handler
    ''' reports that as an update error.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        Dim r As Version
        ' The character at index 0 is skipped and the next three each become one version part, so
        ' "v123" gives 1.2.3.0.
        r = New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)

        Return r
    End Function

    ''' <summary>
    ''' Reads the update document from the location stored in the INI file, with no XML resolver. It
    ''' keeps the text of the last "version" and "url" elements, compares that version with the
    ''' assembly version, and on confirmation starts the URL.
    ''' </summary>
    Private Sub checkVersione()
        Dim version As Version = Nothing
        Dim url As String = ""
        Dim iVersion As Version
        Dim Link As String
        Dim XmlReader As XmlTextReader = Nothing
        Try
            Link = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            XmlReader = New XmlTextReader(Link)
            XmlReader.XmlResolver = Nothing
            Dim currentNode As String
            XmlReader.MoveToContent()
            currentNode = ""

            ' Only a document whose root element name matches the name stored in the INI file is
            ' searched.
            If XmlReader.NodeType = XmlNodeType.Element And XmlReader.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                ' currentNode holds the most recent element name. Text nodes are matched against
                ' it, and a later value overwrites an earlier one.
                While XmlReader.Read()

                    If XmlReader.NodeType = XmlNodeType.Element Then
                        currentNode = XmlReader.Name

                    ElseIf XmlReader.NodeType = XmlNodeType.Text And XmlReader.HasValue Then
                        If currentNode = "version" Then
                            version = convertVersionDratefen(XmlReader.Value)
                        ElseIf currentNode = "url" Then
                            url = XmlReader.Value
                        End If
                    End If

                End While
            End If
            XmlReader.Close()
            iVersion = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

            ' Version.CompareTo(Nothing) returns 1: with no version read the program reports itself
            ' as up to date.
            If iVersion.CompareTo(version) < 0 Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    System.Diagnostics.Process.Start(url)
                End If

            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        Finally
            ' Also runs when an exception was thrown, so the reader is closed on every path.
            If XmlReader IsNot Nothing Then XmlReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closing the form raises FormClosed, which releases the COM port.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub TabPage35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage35.Click

    End Sub

End Class
