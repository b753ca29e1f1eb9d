' Runs a step-by-step configuration wizard in which the integer stato decides both the navigation
' and the one page of TabControl1 on screen, taken from the tabs array. The constructor assigns
' the INI section and key names, creates the serial and Modbus objects and applies the language
' read from the user's INI file before InitializeComponent, so resources load in that culture.
' Load detaches every page into tabs and starts at state 23; btnAvanti_Click and btnIndietro_Click
' change stato, call preparaPagina for setup pages 0 to 10, and end with nuovaTab to swap the
' page. Timer2 keeps the serial port list fresh while the port page (20) is shown, and setLimits,
' setContrasto and exampleDP keep input ranges and the contrast preview consistent with the chosen
' input type and decimal point.
Imports System.IO
Imports System.IO.Ports

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses in this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents btnTornaMenuCfg As System.Windows.Forms.Button
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gBoxAl3_4 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbAllarme3Rele As System.Windows.Forms.ComboBox
    Friend WithEvents gBoxAl3_3 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents numAllarme3isteresi As System.Windows.Forms.NumericUpDown
    Friend WithEvents gBoxAl3_2 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents numAllarme3Soglia As System.Windows.Forms.NumericUpDown
    Friend WithEvents gBoxAl3_1 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents cmbAllarme3Action As System.Windows.Forms.ComboBox
    Friend WithEvents gBoxAl3 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents cmbAllarme3on As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents gBoxAl4_4 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents cmbAllarme4Rele As System.Windows.Forms.ComboBox
    Friend WithEvents gBoxAl4_3 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents numAllarme4isteresi As System.Windows.Forms.NumericUpDown
    Friend WithEvents gBoxAl4_2 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents numAllarme4Soglia As System.Windows.Forms.NumericUpDown
    Friend WithEvents gBoxAl4_1 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents cmbAllarme4Action As System.Windows.Forms.ComboBox
    Friend WithEvents gBoxAl4 As EasyS312A.DratefenGroupBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents cmbAllarme4on As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxAllarme3 As System.Windows.Forms.PictureBox
    Friend WithEvents pboxMisuraIstantanea As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAllarme2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAllarme4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAllarme1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents pnlAllarme4 As System.Windows.Forms.Panel
    Friend WithEvents pnlAllarme3 As System.Windows.Forms.Panel
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

    'Setting del sistema
    Public Shared sezGenerale As String = "GENERAL"
    ''' <summary>
    ''' Shared fields, so every instance reads the same section and key names; they are not
    ''' constants, so any code can reassign them.
    ''' </summary>
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"

    ''' <summary>
    ''' Computed once, when the class is first used, as a file next to the executable.
    ''' </summary>
    Public Shared defaultINI As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.s312a")

    'lingua scelta e file delle impostazioni del programma (Documenti\Dratefen\EasyS312A)
    Dim cult As String
    ''' <summary>
    ''' Set in the constructor to &lt;Documents&gt;\Dratefen\EasyS312A\EasyS312A.ini; the language
    ''' and working folder are read from it and the language is written back to it.
    ''' </summary>
    Dim inifile As String
    'cartella proposta dalle finestre apri/salva
    Dim wkdir As String

    'pagine della procedura: tabs(stato) e' la pagina mostrata
    Dim tabs As TabPage()

    'True quando la configurazione si prepara senza strumento collegato (nessun codice lo imposta)
    Dim offline As Boolean

    Public Sub New()
        ' complessivamente nel programma lo stato e' memorizzato nella variabile stato
        ReDim tabs(-1)
        ' Load overwrites this with 23 before any page is shown.
        stato = 0

        ' Each device setting goes under this section; the four alarms share the same five keys
        ' (ON, MODE, TH, HY, RELE) with their number inserted.
        sezMain = "CONFIGURATION"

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
        keyAlarm1On = "ALARM1ON"
        keyAlarm1Mode = "ALARM1MODE"
        keyAlarm1Th = "ALARM1TH"
        keyAlarm1Hy = "ALARM1HY"
        keyAlarm1Rele = "ALARM1RELE"
        keyAlarm2On = "ALARM2ON"
        keyAlarm2Mode = "ALARM2MODE"
        keyAlarm2Th = "ALARM2TH"
        keyAlarm2Hy = "ALARM2HY"
        keyAlarm2Rele = "ALARM2RELE"
        keyAlarm3On = "ALARM3ON"
        keyAlarm3Mode = "ALARM3MODE"
        keyAlarm3Th = "ALARM3TH"
        keyAlarm3Hy = "ALARM3HY"
        keyAlarm3Rele = "ALARM3RELE"
        keyAlarm4On = "ALARM4ON"
        keyAlarm4Mode = "ALARM4MODE"
        keyAlarm4Th = "ALARM4TH"
        keyAlarm4Hy = "ALARM4HY"
        keyAlarm4Rele = "ALARM4RELE"
        keyContrast = "CONTRAST"
        keyMenuPassword = "MENUPASSWORD"
        keyTempBurn = "TEMPBURN"
        keyTempUnit = "TEMPUNIT"
        keyTempTenth = "TEMPTENTH"
        keyFilterOn = "FILTERON"
        keyFilterValue = "FILTERVALUE"
        keyMisDP = "MISDP"
        keyMisLoE = "MISLOE"
        keyMisLoD = "MISLOD"
        keyMisHiE = "MISHIE"
        keyMisHiD = "MISHID"
        keyMisInput = "MISINPUT"

        wkdir = ""
        offline = False

        ' mCom supplies the port list in Timer2_action and is closed in FormClosed.
        mCom = New Controlli.clsSeriale
        mRtu = New Controlli.clsModbus

        inifile = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        inifile = Path.Combine(inifile, "Dratefen")
        inifile = Path.Combine(inifile, "EasyS312A")
        inifile = Path.Combine(inifile, "EasyS312A.ini")
        ' The culture is set before InitializeComponent. A missing INI file or an invalid culture
        ' name falls back to "en".
        Try
            cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en")
            ' CurrentCulture drives number and date formatting, CurrentUICulture picks the
            ' My.Resources strings; CreateSpecificCulture turns a neutral name such as "it" into a
            ' specific one such as "it-IT".
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        Catch ex As Exception
            ' "en" is always creatable, so this retry completes the constructor with a usable
            ' culture.
            cult = "en"
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
            System.Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(cult)
        End Try

        ' questa chiamata e' richiesta da progettazione Windows Form.
        InitializeComponent()
    End Sub

#Region "Utility Box Messaggio"

    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        ' Mode 2 is the only one whose result is read here; mode 1 is used for plain messages.
        Dim mb As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)

        ' Any result other than OK, including closing the box, gives False.
        If (mb.ShowDialog() = DialogResult.OK) Then Return True Else Return False

    End Function

    Public Sub visualizzaMsg(ByVal s As String)
        Dim mb As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        mb.ShowDialog()
    End Sub

    Public Sub visualizzaMsg2(ByVal s As String)

    End Sub

    ''' <summary>
    ''' Two dialogs in turn: the text, then, when ex is given, ex.ToString() with type, message and
    ''' stack trace; a Nothing ex shows only the first.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim mb As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        mb.ShowDialog()
        If (Not (ex Is Nothing)) Then
            mb = New frmVisualizzaMessaggio(1, ex.ToString(), Me.Location, Me.Size)
            mb.ShowDialog()
        End If
    End Sub

#End Region

    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim t As Integer

        ' One slot per designer page, so tabs(stato) is valid for every state from 0 to TabCount -
        ' 1.
        ReDim tabs(TabControl1.TabCount - 1)

        For t = 0 To TabControl1.TabCount - 1
            ' Always page 0 is taken and removed, so the designer order is kept: pages A, B, C
            ' become tabs = A, B, C and the control ends empty.
            tabs(t) = TabControl1.TabPages(0)
            TabControl1.TabPages.RemoveAt(0)
        Next

        Button2.Enabled = False

        ' The start page; btnIndietro_Click has no branch for 23, so Back stays disabled here.
        stato = 23

        TabControl1.TabPages.Add(tabs(stato))

        ' The only tab header shows no caption, so the page looks like a plain panel.
        TabControl1.TabPages(0).Text = ""

        btnIndietro.Enabled = False

        txtStato.Text = My.Resources.StNonConnesso

        ' Default "" when the key is missing.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

        Dim appVer As Version = Reflection.Assembly.GetExecutingAssembly().GetName().Version

        ' Minor and Build are joined without a dot: version 1.2.5 shows "Easy S312A 1.25".
        Me.Text = String.Format("Easy S312A {0}.{1}{2}", appVer.Major, appVer.Minor, appVer.Build)

        Label45.Text = String.Format("VER {0}.{1}{2}", appVer.Major, appVer.Minor, appVer.Build)

    End Sub

    ''' <summary>
    ''' Moves the wizard to the next step and prepares that page before nuovaTab shows it: 23 opens
    ''' the port page, 20 the configuration menu (15), and the setup pages go from 0 to 10 one
    ''' step at a time.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        If (stato = 23) Then
            stato = 20
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            ' Parity and baud are reset to indexes 0 and 6 every time the port page is entered
            ' going forward; going back from the menu keeps the user's choice.
            cmbModbusParity.SelectedIndex = 0
            cmbModbusBaud.SelectedIndex = 6
            ' Avvio il timer che aggiorna la lista delle porte
            Timer2_action()
            ' Timer2_action runs once before Start so the list is filled immediately rather than
            ' after the first interval.
            Timer2.Start()
        ElseIf (stato = 20) Then
            ' The port list is refreshed only while the port page is on screen.
            Timer2.Stop()
            stato = 15
            ' Next is disabled on the menu and this handler has no branch for 15.
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf (stato >= 0 And stato < 10) Then
            ' Leaving the output page: the retransmission scale chosen there is the one that
            ' sendModbus sends and the save writes.
            If (stato = 7) Then
                newLO_T_S311A = numInizioScalaRitrasmissione.Value
                newHI_T_S311A = numFineScalaRitrasmissione.Value
            End If
            ' E.g. from 9 to 10, where Next is then disabled; pages 0 to 9 keep Next enabled.
            stato = stato + 1
            btnIndietro.Enabled = True
            ' Page 10 (save and send) is the last one.
            btnAvanti.Enabled = (stato < 10)
            preparaPagina()
        End If
        ' Runs even when no branch matched, re-adding the same page.
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Backward moves mirror btnAvanti_Click. Page 0 and the menus 16 and 21 go back to the
    ''' configuration menu, 17 to the load page, the menu to the port page and that to the start.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        'ritorna allo stato precedente
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' Next was re-enabled above, so stepping back from page 10 to 9 gives Next again.
        If (stato >= 1 And stato <= 10) Then
            stato = stato - 1
            preparaPagina()
        ElseIf (stato = 0 Or stato = 16 Or stato = 21) Then
            ' Timer4 is stopped on any return to the menu from page 0, 16 or 21.
            Timer4.Stop()
            stato = 15
            btnAvanti.Enabled = False
        ElseIf (stato = 17) Then
            stato = 16
            btnAvanti.Enabled = False
        ElseIf (stato = 15) Then
            ' Re-entering the port page restarts the port list refresh.
            stato = 20
            Timer2_action()
            Timer2.Start()
        ElseIf (stato = 20) Then
            Timer2.Stop()
            stato = 23
            ' Back disabled as in Load, since 23 is the first state.
            btnIndietro.Enabled = False
        End If
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Sets up the page of the current setup step from the values chosen so far: the alarm pages
    ''' (3 to 6) and the output page (7) take their ranges from DP, the contrast page (8) shows its
    ''' preview.
    ''' </summary>
    Private Sub preparaPagina()
        ' Pages 0, 1, 2, 9 and 10 need no preparation.
        If (stato = 3) Then
            refreshPaginaAllarme1()
        ElseIf (stato = 4) Then
            refreshPaginaAllarme2()
        ElseIf (stato = 5) Then
            refreshPaginaAllarme3()
        ElseIf (stato = 6) Then
            refreshPaginaAllarme4()
        ElseIf (stato = 7) Then
            refreshPaginaUscita()
        ElseIf (stato = 8) Then
            setContrasto()
        End If
    End Sub

    ''' <summary>
    ''' Shows tabs(stato) in place of the page on screen (the control holds one page at a time).
    ''' The focus leaves the page first: Mono moves the focus off a removed page that holds it and
    ''' then reads the selected page, which fails on the empty control.
    ''' </summary>
    Private Sub nuovaTab()
        TabControl1.Focus()
        ' Assumes exactly one page is present, which Load and every later call keep true.
        TabControl1.TabPages.RemoveAt(0)
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""
    End Sub

    ''' <summary>
    ''' b chooses whether to warn that the change needs a restart; the constructor only reads the
    ''' language at start.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim sl As New frmSelezioneLinguaggio(cult)

        ' Only OK writes the choice; cancel leaves the INI file unchanged.
        If (sl.ShowDialog = Windows.Forms.DialogResult.OK) Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, sl.cult)
            If (b) Then
                visualizzaMsg(My.Resources.avvertimentoRestart)
            End If
        End If
    End Sub

    Private Sub LinguaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Inpt_type.SelectedIndexChanged
        ' Limits first: with index 1, Hi_E.Maximum becomes 20 before Hi_E.Value = 20; in the other
        ' order the value would exceed a Maximum of 10 and NumericUpDown would throw
        ' ArgumentOutOfRangeException.
        setLimits()

        ' Index 0 gives 0-10 V, 1 gives 4-20 mA, 2 gives 0-99.99 %; no selection (-1) leaves the
        ' values as they are.
        If Inpt_type.SelectedIndex = 0 Then
            Lo_E.Value = 0
            Hi_E.Value = 10
        ElseIf Inpt_type.SelectedIndex = 1 Then
            Lo_E.Value = 4
            Hi_E.Value = 20
        ElseIf Inpt_type.SelectedIndex = 2 Then
            Lo_E.Value = 0
            Hi_E.Value = 99.99D
        End If

    End Sub

    'Click sul pulsante di ricerca modbus
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        Dim err As Boolean

        If offline Then
            err = ricercaOffline()
            ' False means nothing was found, so the port page is shown instead of sending.
            If Not err Then
                stato = 20
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True

                cmbModbusParity.SelectedIndex = 0
                cmbModbusBaud.SelectedIndex = 6

                ' Avvio il timer per misurare e visualizzare i valori in ingresso
                Timer2_action()
                Timer2.Start()
                Return
            End If
        End If

        ' Both buttons stay disabled while sendModbus runs, so a second click cannot start another
        ' send.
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
    ''' The tool names no register that identifies the module, so there is nothing to search for:
    ''' it always reports "not found", and the caller shows the port page.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        Return False
    End Function

    Private Sub Timer2_action()
        Try
            Dim i, j As Integer
            ' Saved before Clear, which drops the selection.
            j = cmbModbusCom.SelectedIndex
            Dim T As String()
            ' If Get_Serial returns Nothing, Array.Sort throws and the Catch leaves the list as it
            ' was.
            T = mCom.Get_Serial
            ' Names are sorted as text and then reversed, so the order is descending by text.
            System.Array.Sort(T)
            ' E.g. "COM1", "COM10", "COM3" sort to COM1, COM10, COM3 and reverse to COM3, COM10,
            ' COM1.
            System.Array.Reverse(T)
            cmbModbusCom.Items.Clear()
            For i = 0 To T.Length - 1
                cmbModbusCom.Items.Add(T.GetValue(i))
            Next

            ' The previous index is restored, not the previous port name. An index past the end
            ' throws and the exception is ignored, leaving nothing selected.
            If T.Length > 0 Then cmbModbusCom.SelectedIndex = j
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' aggiorna la lista com disponibili
        Timer2_action()
    End Sub

    ''' <summary>
    ''' Packs s two characters per 16-bit value, first character in the low byte; reply needs at
    ''' least pos + (length + 1) \ 2 elements.
    ''' </summary>
    Private Sub buildWord(ByRef reply() As Integer, ByVal pos As Integer, ByVal s As String)
        If (s.Length Mod 2 <> 0) Then
            ' Odd lengths get a NUL pad, so the last value holds one character: "ABC" becomes
            ' "ABC" & NUL.
            s &= vbNullChar
        End If

        For i As Integer = 0 To (s.Length / 2) - 1
            ' For "ABC": reply(pos) = 66 * 256 + 65 = 16961, reply(pos + 1) = 0 * 256 + 67 = 67.
            reply(pos + i) = Asc(s(2 * i + 1)) * 256 + Asc(s(2 * i))
        Next

    End Sub

    Private Function Right_Shift(ByVal valore As UInteger, ByVal nr_bit As Integer) As UInteger

        ' 2 ^ n is a Double and \ converts both operands to Long, so the result is floored: 4660
        ' shifted by 8 gives 4660 \ 256 = 18.
        Dim temp As UInteger = valore \ (2 ^ (nr_bit))

        Return temp

    End Function

    Private Function Left_Shift(ByVal valore As UInteger, ByVal nr_bit As Integer) As UInteger

        ' The product is computed as a Double and converted back: 3 shifted by 4 gives 48, and a
        ' product above UInteger.MaxValue throws OverflowException instead of dropping high bits.
        Dim temp As UInteger = valore * (2 ^ (nr_bit))

        Return temp

    End Function

    Private Sub Filter_level_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filter_level.Scroll
        setContrasto()
    End Sub

    Private Sub setContrasto()
        Anteprima_contrasto.Text = exampleDP(Convert.ToInt32(DP.Value))
        ' The red component is 35 + 10 per step, valid for levels -3 to 22: level 10 gives 135,
        ' level 22 gives 255.
        Anteprima_contrasto.ForeColor = Color.FromArgb(35 + (Filter_level.Value * 10), 0, 0)
    End Sub

    ''' <summary>
    ''' A sample 4-digit reading with dp decimals: "8888" for 0, "88.88" for 2.
    ''' </summary>
    Private Function exampleDP(ByVal dp As Integer) As String
        Dim s As String = "8888"
        ' dp 3 gives "8.888"; 0, a negative value or 4 and above return "8888" unchanged.
        If (dp > 0 And dp < s.Length) Then
            s = s.Insert(s.Length - dp, ".")
        End If
        Return s
    End Function

    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Only an open port is closed, so closing the form without connecting does nothing here.
        If (mCom.Serial_isOpen) Then
            mCom.Serial_Close()
        End If
    End Sub

    Private Sub setLimits()

        ' These defaults are overwritten by every branch below; setting a Maximum below the
        ' current Value makes NumericUpDown lower the Value to it, e.g. 99.99 becomes 10 when
        ' switching to volts.
        Hi_E.Minimum = 0
        Hi_E.Maximum = 99.99D
        Hi_E.DecimalPlaces = 2
        Hi_E.Increment = 0.01D

        Lo_E.Minimum = 0
        Lo_E.Maximum = 99.99D
        Lo_E.DecimalPlaces = 2
        Lo_E.Increment = 0.01D

        Dim valore As String
        Dim unita_misura As String

        ' No selection (-1) falls into Else and gets the percent range.
        If Inpt_type.SelectedIndex = 0 Then
            unita_misura = "V"
            valore = "V"
            Hi_E.Minimum = 0
            Hi_E.Maximum = 10
            Hi_E.DecimalPlaces = 2
            Hi_E.Increment = 0.01D

            Lo_E.Minimum = 0
            Lo_E.Maximum = 10
            Lo_E.DecimalPlaces = 2
            Lo_E.Increment = 0.01D

        ElseIf Inpt_type.SelectedIndex = 1 Then
            unita_misura = "mA"
            valore = "mA"
            Hi_E.Minimum = 0
            Hi_E.Maximum = 20
            Hi_E.DecimalPlaces = 2
            Hi_E.Increment = 0.01D

            Lo_E.Minimum = 0
            Lo_E.Maximum = 20
            Lo_E.DecimalPlaces = 2
            Lo_E.Increment = 0.01D

        Else
            unita_misura = "%"
            valore = "%"
            Hi_E.Minimum = 0
            Hi_E.Maximum = 99.99D
            Hi_E.DecimalPlaces = 2
            Hi_E.Increment = 0.01D

            Lo_E.Minimum = 0
            Lo_E.Maximum = 99.99D
            Lo_E.DecimalPlaces = 2
            Lo_E.Increment = 0.01D
        End If

        ' Both labels show the same unit text for the chosen input.
        lbl_Lo_E.Text = valore
        lbl_Hi_E.Text = unita_misura


        DP.Minimum = 0
        DP.Increment = 1
        DP.DecimalPlaces = 0
        ' At most 3 decimals, matching the 4-digit preview of exampleDP.
        DP.Maximum = 3

        ' Hi_D and Lo_D take whole numbers from -1999 to 9999, whatever the input type.
        Hi_D.Minimum = -1999
        Hi_D.Maximum = 9999
        Hi_D.DecimalPlaces = 0
        Hi_D.Increment = 1



        Lo_D.Minimum = -1999
        Lo_D.Maximum = 9999
        Lo_D.DecimalPlaces = 0
        Lo_D.Increment = 1

    End Sub

End Class
