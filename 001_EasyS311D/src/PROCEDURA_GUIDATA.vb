' Guided configuration form for an S311D-family device. The constructor reads the language from an
' INI file in the user's Documents folder and applies it before the controls are built. On load,
' every tab page is detached into tabs and only the page chosen by stato is put back, so one
' wizard page is visible at a time. The form also provides context help keyed on stato, an
' XML-based update check and a language choice that takes effect at the next start. Configuration
' is sent through sendModbus with a progress bar, and the serial port in mCom is closed when the
' form closes.
Imports System.IO
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-created controls are declared WithEvents so that Handles clauses can attach event
    ''' handlers to them.
    ''' </summary>
    Friend WithEvents gboxUscita1 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox39 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage12 As EasyS311D.DratefenTabPage
    Friend WithEvents gBoxAl2_4 As EasyS311D.DratefenGroupBox
    Friend WithEvents gboxAl2_3 As EasyS311D.DratefenGroupBox
    Friend WithEvents gboxAl2_2 As EasyS311D.DratefenGroupBox
    Friend WithEvents gboxAl2_1 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox38 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage11 As EasyS311D.DratefenTabPage
    Friend WithEvents gboxAl1_4 As EasyS311D.DratefenGroupBox
    Friend WithEvents gboxAl1_3 As EasyS311D.DratefenGroupBox
    Friend WithEvents gboxAl1_2 As EasyS311D.DratefenGroupBox
    Friend WithEvents gboxAl1_1 As EasyS311D.DratefenGroupBox
    Friend WithEvents gBoxAl1 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage10 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox11 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox10 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage9 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox9 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox8 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage8 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox7 As EasyS311D.DratefenGroupBox
    Friend WithEvents Contrasto As EasyS311D.DratefenGroupBox
    Friend WithEvents Filter_level As EasyS311D.DratefenTrackBar
    Friend WithEvents TabPage7 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox6 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage6 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox5 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox4 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage5 As EasyS311D.DratefenTabPage
    Friend WithEvents filter As EasyS311D.DratefenTrackBar
    Friend WithEvents TabPage4 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox3 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage3 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox2 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox1 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage2 As EasyS311D.DratefenTabPage
    Friend WithEvents TabPage1 As EasyS311D.DratefenTabPage
    Friend WithEvents TabControl1 As EasyS311D.DratefenTabControl
    Friend WithEvents gBoxUscita As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox46 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox48 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage34 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox49 As EasyS311D.DratefenGroupBox
    Friend WithEvents gboxFiltro As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage30 As EasyS311D.DratefenTabPage
    Friend WithEvents GroupBox12 As EasyS311D.DratefenGroupBox
    Friend WithEvents GroupBox13 As EasyS311D.DratefenGroupBox
    Friend WithEvents TabPage35 As EasyS311D.DratefenTabPage
    Friend WithEvents TabPage36 As EasyS311D.DratefenTabPage
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents numInputMedia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents DP_HI_E As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents cmbTotIncDec As System.Windows.Forms.ComboBox
    Friend WithEvents txtExDP_HI_E As System.Windows.Forms.RichTextBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents btnTornaMenuCfg As System.Windows.Forms.Button
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents btnResetTot As System.Windows.Forms.Button
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents ButtonRearmTotALARMS As System.Windows.Forms.Button
    Friend WithEvents Label146 As System.Windows.Forms.Label

    ''' <summary>
    ''' Section and key names used for the application-wide entries in inifile. They are separate
    ''' from the per-configuration keys assigned in the constructor.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"

    ''' <summary>
    ''' Default configuration files are looked up next to the executable, with one file for each of
    ''' the four extensions.
    ''' </summary>
    Public Shared defaultINI4 As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "default.s311d4")
    Public Shared defaultINI6 As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "default.s311d6")
    Public Shared defaultINI8 As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "default.s311d8")
    Public Shared defaultINI11 As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "default.s311d11")

    ''' <summary>
    ''' Culture name read from inifile. It picks the HELP-&lt;culture&gt; section in showHelp and is
    ''' the starting choice in the language dialog.
    ''' </summary>
    Dim cult As String
    Public inifile As String

    'pagine della procedura: tabs(stato) e' la pagina mostrata
    Dim tabs As TabPage()

    'True quando la configurazione si prepara senza strumento collegato
    Dim offline As Boolean

    ''' <summary>
    ''' The constructor does all its setup before InitializeComponent, because the thread UI culture
    ''' must already be set when the localized control resources are loaded.
    ''' </summary>
    Public Sub New()
        ' complessivamente nel programma lo stato e' memorizzato nella variabile stato
        ReDim tabs(-1)
        ' Start at page 0. Procedura_guidata_Load replaces this with the opening page once the
        ' tabs array has been filled.
        stato = 0

        ' Names of the INI section and keys under which one device configuration is stored.
        sezMain = "CONFIGURATION"

        keyModel = "MODEL"
        keyNcifre = "NCIFRE"
        keyDisplayTot = "DISPLAYTOT"
        keyMBon = "MBON"
        keyMBaddr = "MBADDR"
        keyMBbaud = "MBBAUD"
        keyMBparity = "MBPARITY"
        keyMBdelay = "MBDELAY"
        keyOutputOn = "OUTPUTON"
        keyOutputType = "OUTPUTTYPE"
        keyOutputLow = "OUTPUTLOW"
        keyOutputHigh = "OUTPUTHIGH"
        keyOutputLo_T = "OUTPUTLO_T"
        keyOutputHi_T = "OUTPUTHI_T"
        keyAlarm2On = "ALARM2ON"
        keyAlarm2Mode = "ALARM2MODE"
        keyAlarm2Th = "ALARM2TH"
        keyAlarm2Hy = "ALARM2HY"
        keyAlarm2Rele = "ALARM2RELE"
        keyAlarm1On = "ALARM1ON"
        keyAlarm1Mode = "ALARM1MODE"
        keyAlarm1Th = "ALARM1TH"
        keyAlarm1Hy = "ALARM1HY"
        keyAlarm1Rele = "ALARM1RELE"
        keyTotDP = "TOTDP"
        keyOperatingMode = "OPERATINGMODE"
        keyTotReset = "TOTRESET"
        keyContrast = "CONTRAST"
        keyMenuPassword = "MENUPASSWORD"
        keyFilterOn = "FILTERON"
        keyFilterValue = "FILTERVALUE"
        keyMisDP = "MISDP"
        keyMisLoE = "MISLOE"
        keyMisLoD = "MISLOD"
        keyMisHiE = "MISHIE"
        keyMisHiD = "MISHID"
        keyMisInput = "MISINPUT"
        keyMisInputMedia = "MISINPUTMEDIA"
        keyTotDiv = "TOTDIV"
        keyTotMode = "TOTMODE"
        keyMisHiE_DP = "MISHIE_DP"

        wkdir = ""
        ' ricerca automatica: "indice baud,parita',primo-ultimo indirizzo"
        ra_values = {"0,0,1-15", "4,0,1-15", "2,0,1-15", "6,0,1-15"}
        ' Automatic-search cursors start at zero, so a search begins with the first entry of
        ' ra_values.
        ra_index = 0
        ra_addr = 0
        ra_addr_max = 0
        ra_total = 0
        ra_tent = 0
        ra_newAddr = True
        offline = False

        ' Both communication objects are created here so that Procedura_guidata_FormClosed can
        ' query mCom even if no connection was ever made.
        mCom = New Controlli.clsSeriale
        mRtu = New Controlli.clsModbus

        ' The resulting path has the form <Documents>\Dratefen\EasyS311D\EasyS311D.ini.
        inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "EasyS311D")
        inifile = Path.Combine(inifile, "EasyS311D.ini")
        ' The culture is set before InitializeComponent. A missing INI file or an invalid culture
        ' name falls back to "en".
        Try
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            ' CurrentUICulture decides which My.Resources strings are used, and CurrentCulture
            ' decides number and date formatting. Both are set so that text and formats match.
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        ' questa chiamata e' richiesta da progettazione Windows Form.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the dialog with mode 2 over this form. The function returns True only when the dialog
    ''' closes with OK, so cancelling or closing the window counts as "no".
    ''' </summary>
    Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim FrmMsg As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        If (FrmMsg.ShowDialog() = DialogResult.OK) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Shows a mode 1 dialog and blocks until it is closed. Its result is ignored.
    ''' </summary>
    Sub visualizzaMsg(ByVal s As String)
        Dim FrmMsg As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        FrmMsg.ShowDialog()
    End Sub

    Sub visualizzaMsg2(ByVal s As String)
    End Sub

    ''' <summary>
    ''' The message is shown first. A second dialog with the full ex.ToString text follows only when
    ''' an exception is passed, so callers may pass Nothing for a plain error.
    ''' </summary>
    Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim FrmMsg As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        FrmMsg.ShowDialog()
        If (ex IsNot Nothing) Then
            FrmMsg = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            FrmMsg.ShowDialog()
        End If


    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub cmbComs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Prepares the wizard. It hides the unit selectors, fixes the scale unit to Hz, moves every
    ''' tab page into tabs and shows only the opening page.
    ''' </summary>
    Private Sub Procedura_guidata_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        btnHelp.Enabled = True
        HelpToolStripMenuItem.Enabled = True

        cmbScaleUnit.Visible = False
        cmbTotUnit.Visible = False
        Label1.Visible = False
        Label70.Visible = False

        cmbScaleUnit.Items.Clear()

        cmbScaleUnit.Items.Add("Hz") 'valore sempre fisso
        cmbScaleUnit.SelectedIndex = 0

        'creazione array delle pagine parametro 
        ReDim tabs(TabControl1.TabCount() - 1)
        ' Each pass takes page 0 and removes it, so the remaining pages shift down. This keeps
        ' tabs in designer order, with tabs(i) being the i-th page.
        For i As Integer = 0 To (TabControl1.TabCount() - 1)
            tabs(i) = TabControl1.TabPages(0)
            TabControl1.TabPages.RemoveAt(0)
        Next

        'Attivo il pulsante abilita dopo essermi collegato
        Button2.Enabled = False

        'inserimento della versione corrente
        Dim appversion As System.Version = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
        ' Minor and Build are joined without a separator. For example, version 1.2.3 is shown as
        ' "VER 1.23".
        Label_versione.Text = String.Format("VER {0}.{1}{2}", appversion.Major, appversion.Minor, appversion.Build)

        'Aggiungo la pagina
        stato = 23

        ' The opening page is tabs(23), so the designer must define at least 24 pages, or this
        ' line throws IndexOutOfRangeException.
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""

        ' Going back is not possible from the first page shown.
        btnIndietro.Enabled = False

        txtStato.Text = My.Resources.StNonConnesso

        'LEGGO IL FILE DI DEFAULT:
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

    End Sub

    ''' <summary>
    ''' The chosen culture is only saved to inifile. The constructor applies it, so the new language
    ''' appears at the next start. The restart warning is shown only when b is True.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frmLang As New frmSelezioneLinguaggio(cult)
        If frmLang.ShowDialog() = DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, frmLang.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)

        End If
    End Sub

    Private Sub LinguaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click, HelpToolStripMenuItem.Click
        showHelp()
    End Sub

    ''' <summary>
    ''' Opens the help file named in the resources from the executable folder, positioned on the
    ''' keyword for the current page.
    ''' </summary>
    Private Sub showHelp()
        Dim hfile As String
        Dim kfilter As String
        hfile = IO.Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)

        Try
            ' il filtro della pagina di help viene dal file di configurazione: sezione HELP-<lingua>, chiave = stato
            kfilter = clsINI.INI_LEGGI(inifile, sezHelp + cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, hfile, HelpNavigator.KeywordIndex, kfilter)
        Catch ex As Exception
            ' If reading the keyword or the keyword lookup fails, the help file opens on its
            ' default page.
            Help.ShowHelp(Me, hfile)
        End Try
    End Sub

    ''' <summary>
    ''' The character at index 0 is skipped and the next three each become one version part, so
    ''' "v123" gives 1.2.3.0.
    ''' </summary>
    Private Function convertVersionDratefen(ByVal s As String) As Version
        ' A string shorter than four characters throws ArgumentOutOfRangeException, and a
        ' non-digit throws InvalidCastException. checkVersione catches both and reports an update
        ' error.
        Return New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)
    End Function

    ''' <summary>
    ''' Reads the XML named by [GENERAL] UPDATE, whose root element must be [GENERAL] UPDATE-NAME,
    ''' and offers its url when its version is newer than this program's.
    ''' </summary>
    Private Sub checkVersione()
        Dim version As Version = Nothing
        Dim url As String = ""
        Dim iVersion As Version
        Dim Link As String
        Try
            Link = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            Using XmlReader As New Xml.XmlTextReader(Link)
            ' With no resolver, external resources such as DTDs referenced by the update file are
            ' not fetched.
            XmlReader.XmlResolver = Nothing
            Dim currentNode As String = ""
            XmlReader.MoveToContent()

            ' If the root element name does not match UPDATE-NAME, nothing is read, version stays
            ' Nothing and the program is reported as up to date.
            If XmlReader.NodeType = Xml.XmlNodeType.Element And XmlReader.Name = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "") Then
                ' currentNode remembers the last element opened, so a text node is matched to its
                ' enclosing element. If a tag repeats, the later value wins.
                While XmlReader.Read()
                    If XmlReader.NodeType = Xml.XmlNodeType.Element Then
                        currentNode = XmlReader.Name
                    ElseIf XmlReader.NodeType = Xml.XmlNodeType.Text And XmlReader.HasValue Then
                        If currentNode = "version" Then
                            version = convertVersionDratefen(XmlReader.Value)
                        ElseIf currentNode = "url" Then
                            url = XmlReader.Value
                        End If
                    End If
                End While
            End If
            XmlReader.Close()
            End Using
            iVersion = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

            ' With no version read, CompareTo(Nothing) is 1 and the program counts as up to date.
            If iVersion.CompareTo(version) < 0 Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    System.Diagnostics.Process.Start(url)
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.Aggiornamento, ex)
        End Try
    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click

    End Sub

    Private Sub TabPage36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage36.Click

    End Sub

    Private Sub Label46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label46.Click

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub RichTextBox1_TextChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Sends the current configuration. In offline mode, when ricercaOffline returns False, it
    ''' jumps instead to page 20 and starts polling with Timer2.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Btn_InviaCfg.Click
        'Se ho spostato la variabile offline a True
        If offline AndAlso Not ricercaOffline() Then
            stato = 20
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            ' Default serial settings for the connection page: parity entry 0 and baud entry 6 of
            ' their combo lists.
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = 6

            ' Timer2_action runs once at once, so the page reacts without waiting for the first
            ' Timer2 tick.
            Timer2_action()
            Timer2.Start()
            Return
        End If

        ' The save and send buttons are disabled while sendModbus runs, so the same transfer
        ' cannot start twice. Afterwards they are re-enabled whatever the Boolean result.
        btnSaveCfgFile.Enabled = False
        Btn_InviaCfg.Enabled = False
        pBar1.Value = 0
        pBar1.Visible = True

        sendModbus(pBar1, True)

        btnSaveCfgFile.Enabled = True
        Btn_InviaCfg.Enabled = True
        pBar1.Value = 0
        pBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Sends the configuration with numAddrSendMult as the module's new address (numMBaddr). In
    ''' offline mode with no module found, or when the send fails, the manual connection page opens.
    ''' </summary>
    Private Sub btnSendMultipleS311A_Click(sender As Object, e As EventArgs) Handles btnSendMultipleS311A.Click
        Dim ok As Boolean
        If offline AndAlso Not ricercaOffline() Then
            btnRicercaMan_Click(sender, e)
            Return
        End If
        numMBaddr.Value = numAddrSendMult.Value
        pBarMult.Value = 0
        pBarMult.Visible = True
        ok = sendModbus(pBarMult, True)
        pBarMult.Value = 0
        pBarMult.Visible = False
        If Not ok Then
            txtStato.Text = My.Resources.StNonConnesso
            btnRicercaMan_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Packs s into 16-bit words starting at reply(pos), two characters per word, with the second
    ''' character in the high byte. An odd length is padded with Chr(0). For example, "ABC" gives
    ''' 66*256+65 = 16961, then 0*256+67 = 67. An empty string writes nothing. reply must have room
    ''' for (length+1)\2 words from pos.
    ''' </summary>
    Private Sub buildWord(ByRef reply() As Integer, pos As Integer, ByVal s As String)
        If (s.Length Mod 2 <> 0) Then s &= Chr(0)
        For i As Integer = 0 To s.Length / 2 - 1
            reply(pos + i) = Asc(s.Chars(2 * i + 1)) * 256 + Asc(s.Chars(2 * i))
        Next
    End Sub

    ''' <summary>
    ''' Shifts right by dividing by 2^nr_bit with integer division, discarding the low bits. For
    ''' example, 1000 with nr_bit 3 gives 125.
    ''' </summary>
    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Dim result As UInt32
        result = valore \ (2 ^ nr_bit)
        Return result
    End Function

    ''' <summary>
    ''' Shifts left by multiplying by 2^nr_bit. A product above UInt32.MaxValue raises
    ''' OverflowException on conversion instead of dropping the high bits.
    ''' </summary>
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Dim result As UInt32
        result = valore * (2 ^ nr_bit)
        Return result
    End Function

    Private Sub Filter_level_Scroll(sender As Object, e As EventArgs) Handles Filter_level.Scroll
        setContrasto()
    End Sub
    ''' <summary>
    ''' Updates the contrast preview: sample text formatted for the DP decimals, drawn in a red
    ''' whose intensity follows the slider.
    ''' </summary>
    Private Sub setContrasto()
        Anteprima_contrasto.Text = exampleDP(Convert.ToInt32(DP.Value))
        ' The red value is 35 + 10 × level, so level 0 gives 35 and level 22 gives 255. A level
        ' above 22 makes Color.FromArgb throw ArgumentException.
        Anteprima_contrasto.ForeColor = Color.FromArgb(35 + Filter_level.Value * 10, 0, 0)
    End Sub

    ''' <summary>
    ''' Releases the serial port when the form closes, so it is free for other programs or the next
    ''' session.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If mCom.Serial_isOpen() Then
            mCom.Serial_Close()
        End If
    End Sub

End Class
