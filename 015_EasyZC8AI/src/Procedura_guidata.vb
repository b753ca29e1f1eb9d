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
    Friend WithEvents txtIN8 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN7 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIN1 As System.Windows.Forms.TextBox

    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"

    ''' <summary>
    ''' The default configuration file sits next to the executable.
    ''' </summary>
    Public Shared default_ini As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.zc8ai")

    Dim cult As String
    Public inifile As String

    Dim mCom As clsSeriale
    Dim mRtu As clsModbus

    Dim tabs As TabPage()
    Dim stato As Integer
    Dim ricautComs() As String
    Dim ricautIndCom As Integer
    Dim ricautBaud As Integer
    Dim ricautParity As Integer
    Dim ricautAddr As Integer
    Dim wkdir As String

    Dim ra_values() As String
    Dim ra_index As Integer
    Dim ra_addr As Integer
    Dim ra_addr_max As Integer
    Dim ra_total As Integer
    Dim ra_tent As Integer
    Dim ra_newAddr As Boolean

    Dim offline As Boolean


    Sub EasySetupInit()
        MenuStrip1.Items.Clear()
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {FileToolStripMenuItem1})
    End Sub
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim f As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        ' True only when the dialog closes with OK.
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


    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As System.Exception)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
        ' The full exception text, including the stack trace, is shown in a second dialog after
        ' the message.
        If Not (ex Is Nothing) Then
            f = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            f.ShowDialog()
        End If

    End Sub

    Private Sub Procedura_guidata_Load(sender As System.Object, e As System.EventArgs)
        ' Each page is taken from index 0 and removed, so tabs(i) ends up holding page i and the
        ' control is left empty; from here on stato is the index into tabs and exactly one page is
        ' shown at a time.
        ReDim tabs(tabControl.TabCount - 1)
        For i = 0 To tabControl.TabCount - 1
            tabs(i) = tabControl.TabPages.Item(0)
            tabControl.TabPages.RemoveAt(0)

        Next

        stato = 0

        tabControl.TabPages.Add(tabs(stato))
        tabControl.TabPages(0).Text = ""
        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True

        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0

        txtStato.Text = My.Resources.StNonConnesso

        Dim ver As Version

        ver = Assembly.GetExecutingAssembly.GetName().Version
        ' Minor and Build are joined with no separator, so version 1.2.3 shows as "VER 1.23".
        Label_versione.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)


        wkdir = clsINI.INI_LEGGI(inifile, Procedura_guidata.sezGenerale, Procedura_guidata.keyWkDir, "")

    End Sub
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim selLingua As New frmSelezioneLinguaggio(cult)

        If selLingua.ShowDialog() = DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, selLingua.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)

        End If
    End Sub

    ''' <summary>
    ''' Packs two characters into each 16-bit register, first character in the low byte. "ABC"
    ''' becomes "ABC" plus Chr(0), giving reply(pos) = &amp;H4241 and reply(pos + 1) = &amp;H0043.
    ''' An empty string writes nothing. reply must have room for pos + Length / 2 entries.
    ''' </summary>
    Private Sub buildWord(ByRef reply() As Integer, ByVal pos As Integer, ByVal s As String)

        ' Padding makes the length even, so s.Length / 2 below is exact.
        If ((s.Length Mod 2) <> 0) Then s = s & Chr(0)

        For k = 0 To s.Length / 2 - 1
            reply(pos + k) = Asc(s(2 * k + 1)) * &H100 + Asc(s(2 * k))

        Next
    End Sub

    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        ' Integer division by a power of two, e.g. Right_Shift(&H1234, 8) = &H12.
        Right_Shift = valore \ (2 ^ nr_bit)
    End Function
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        ' The product is a Double converted back to UInt32 on return; a result above
        ' UInt32.MaxValue throws OverflowException. Left_Shift(&H12, 8) = &H1200.
        Left_Shift = valore * (2 ^ nr_bit)
    End Function
    Private Sub Procedura_guidata_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs)
        ' checkConnected leaves the port open after a successful probe, so it is closed here on
        ' exit.
        If mCom.Serial_isOpen Then mCom.Serial_Close()
    End Sub

    Private Sub btnAvanti_Click(sender As System.Object, e As System.EventArgs) Handles btnAvanti.Click
        Dim err As Boolean
        ' Forward order of pages: 0 to 1, 3 to 4 to 5 to 13 to 12 to 6; 11 leads to 7 once
        ' connected.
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
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True



        ElseIf stato = 11 Then
            setOffline(False)
            Try

                ' A manual connect always uses the first baud and parity entries and address 1,
                ' and makes a single attempt on the selected port.
                cmbModbusBaud.SelectedIndex = 0
                cmbModbusParity.SelectedIndex = 0
                numModbusAddr.Value = 1

                Dim strBaud As String = cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex)
                strBaud = strBaud.Substring(0, strBaud.IndexOf(" "))

                err = checkConnected(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), CInt(strBaud), cmbModbusParity.SelectedIndex, numModbusAddr.Value)
                If err = True Then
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
                visualizzaMsg(My.Resources.NonConnessoaZ)
                txtStato.Text = My.Resources.StNonConnesso
            End Try



        End If
        ' Runs for every branch; when stato is unchanged the same page is shown again.
        nuovaTab()
    End Sub
    Private Sub stato12()
        ' Index 0 of cmbMBon disables the protocol settings group.
        If cmbMBon.SelectedIndex = 0 Then
            DratefenGroupBoxProtocol.Enabled = False
        Else
            DratefenGroupBoxProtocol.Enabled = True
        End If
    End Sub
    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        ' fw is appended as a decimal integer, e.g. &H0102 shows as 258.
        txtStato.Text = txtStato.Text + String.Format("{0}", fw)
    End Sub
    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub
    Private Sub nuovaTab()
        ' Relies on the control holding exactly one page, the one added at load or by the previous
        ' call.
        tabControl.TabPages.RemoveAt(0)
        tabControl.TabPages.Add(tabs(stato))
        tabControl.TabPages(0).Text = ""

    End Sub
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


                ' Probes each port only at 2400 baud, no parity, address 1.
                If (checkConnected(coms(k), 2400, 0, 1)) Then

                    txtStato.Text = My.Resources.StNonConnesso
                    Return (False)
                End If
            Next
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False

    End Function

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
        ' String sort then reverse, so COM3, COM10, COM1 is scanned as COM3, COM10, COM1, not in
        ' numeric order.
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)
        ' With no serial ports the scan never starts and the wizard goes back to page 1.
        If ricautComs.Length > 0 Then

            ricautIndCom = 0

            ra_index = 0
            ra_newAddr = False

            Dim maxtot As Integer = 0
            ' Each ra_values entry reads "baudIndex,parity,minAddr-maxAddr"; after skipping two
            ' commas, str_baud here holds the upper address. For "0,0,1-10" and "1,2,1-5" maxtot
            ' is 10 + 5 = 15, and with 3 ports ra_total is 45.
            For j = 0 To ra_values.Length - 1

                Dim str_baud As String
                Dim str_addr As String
                Dim ra As String = ra_values(j)
                ra = ra.Substring(ra.IndexOf(",") + 1)
                ra = ra.Substring(ra.IndexOf(",") + 1)
                str_addr = ra.Substring(0, ra.IndexOf("-"))
                str_baud = ra.Substring(ra.IndexOf("-") + 1)
                maxtot = maxtot + (CInt(str_baud) - CInt(str_addr)) + 1
            Next
            ra_total = ricautComs.Length * maxtot
            ra_tent = 1
            Timer3.Start()

        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso

            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs)

        Timer2_action()
    End Sub

    Private Function checkConnected(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            ' mCom handles one port at a time, so any port left open is closed before opening the
            ' new one.
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Dim pp As Parity

            ' 0 maps to None, 2 to Even, and every other value to Odd.
            If p = 0 Then
                pp = Parity.None
            ElseIf p = 2 Then
                pp = Parity.Even
            Else
                pp = Parity.Odd
            End If

            mCom.Serial_Open(com, baud, pp, 8, StopBits.One, 100, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            ' One retry and a short timeout keep each attempt of the scan brief.
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = addr
            Dim r() As Integer
            ReDim r(-1)

            r = mRtu.Read_Holding_Registers(0, 1)
            If (r.Length = 1) Then
                ' Accepts the device when either the high byte or the whole register is 0x1D.
                If ((r(0) \ &H100) = (&H1D)) Or ((r(0)) = (&H1D)) Then
                    Return (True)
                End If
            End If

            ' On success the port is left open; it is closed only on the failing paths.
            mCom.Serial_Close()
            Return (False)

        Catch ex As Exception
            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If

            Return False

        End Try

    End Function

    Private fw As Integer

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
            ' More retries and a longer timeout than the probe, since this read follows a
            ' confirmed reply.
            mRtu.nRetry = 3
            mRtu.Timeout = 800
            mRtu.Address = addr

            Dim rr() As Integer
            ReDim rr(-1)
            ' fw is updated only when exactly one register comes back; otherwise it keeps its
            ' previous value and True is still returned. False comes only from an exception.
            rr = mRtu.Read_Holding_Registers(1, 1)
            If (rr.Length = 1) Then
                fw = rr(0)
            End If
            ' The port is always closed here, so later device operations must reopen it.
            mCom.Serial_Close()
            Return True
        Catch ex As Exception

            If (mCom.Serial_isOpen) Then
                mCom.Serial_Close()
            End If
            Return (False)
        End Try

    End Function

    Private Sub btnIndietro_Click(sender As System.Object, e As System.EventArgs) Handles btnIndietro.Click
        ' Backward steps mirror the forward order; 10 and 11 also stop the scan timers.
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
            ' Stops every timer so no scan or poll keeps running after leaving the page.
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

    Private Sub btnOffline_Click(sender As System.Object, e As System.EventArgs) Handles btnOffline.Click
        stato = 7
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)
    End Sub
    Private Sub setOffline(ByVal b As Boolean)

        offline = b
        ' Offline only sending stays enabled; every action that talks to the device is disabled.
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

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        ' Stopped first so a slow attempt, which can block for the serial timeouts, never overlaps
        ' a new tick; it is restarted only at the end when the scan goes on, so each tick makes
        ' one attempt and the UI stays responsive.
        Timer3.Stop()


        ' Progress as a percentage of all attempts, e.g. attempt 9 of 45 gives 20; ra_tent reaches
        ' ra_total only on the last attempt, so the value stays within 100.
        pBarRicercaAut.Value = (ra_tent * 100) / ra_total
        ra_tent = ra_tent + 1

        Dim str_baud As String
        Dim str_parity As String
        Dim str_addr As String
        Dim baud_index As Integer
        Dim ra As String = ra_values(ra_index)

        Dim ts As String = ra.Substring(0, ra.IndexOf(","))
        baud_index = Integer.Parse(ts)
        ra = ra.Substring(ra.IndexOf(",") + 1)
        ' The baud item text must start with the number followed by a space, e.g. "9600 baud"
        ' gives 9600; with no space Substring throws.
        str_baud = cmbModbusBaud.Items(Integer.Parse(ts))
        str_baud = str_baud.Substring(0, str_baud.IndexOf(" "))


        str_parity = ra.Substring(0, ra.IndexOf(","))
        ra = ra.Substring(ra.IndexOf(",") + 1)
        str_addr = ra.Substring(0, ra.IndexOf("-"))
        Dim str_maxaddr As String = ra.Substring(ra.IndexOf("-") + 1)

        ' The address bounds are read only when a new ra_values entry starts; the address is the
        ' innermost loop, then the entry, then the port.
        If (ra_newAddr = False) Then
            ra_addr = CInt(str_addr)
            ra_addr_max = CInt(str_maxaddr)
            ra_newAddr = True
        End If

        If checkConnected(ricautComs(ricautIndCom), CInt(str_baud), CInt(str_parity), ra_addr) = True Then
            If check_fw_rel(ricautComs(ricautIndCom), CInt(str_baud), CInt(str_parity), ra_addr) = True Then
                Timer2.Stop()
                cmbModbusCom.Items.Clear()
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom

                cmbModbusBaud.SelectedIndex = baud_index
                ' The parity code from ra_values is used both as the code for checkConnected and
                ' as the combo index, so the combo order must match 0 None, 1 Odd, 2 Even.
                cmbModbusParity.SelectedIndex = CInt(str_parity)

                numModbusAddr.Value = ra_addr

                stato = 7
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                nuovaTab()

                visualizzaMsg(My.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + str_baud + " Parity : " + cmbModbusParity.SelectedItem)
                showStatoConnesso()

            Else
                visualizzaMsg(My.Resources.FwError)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                Exit Sub
            End If

        Else
            ra_addr = ra_addr + 1
            If ra_addr > ra_addr_max Then

                ra_index = ra_index + 1

                If (ra_index = ra_values.Length) Then
                    ricautIndCom = ricautIndCom + 1
                    If ricautIndCom = ricautComs.Length Then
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

    Private Sub btnNuovaCfg_Click(sender As System.Object, e As System.EventArgs) Handles btnNuovaCfg.Click
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' Defaults are loaded before page 3 is set up, so the page shows them.
        loadCfgDefFromFile()
        stato = 3
        setStato3()
        nuovaTab()


    End Sub


End Class
