' Drives a step-by-step wizard for finding and configuring a module over a Modbus RTU serial link.
' The field stato picks the step: it indexes the tabs array, which Load fills with every tab page,
' and nuovaTab shows one page from it at a time. btnAvanti_Click and btnIndietro_Click move stato
' forward and back, set the two navigation buttons and call the matching stato* helper before
' swapping the page. Connection probing goes through checkConnected, which leaves the port in mCom
' open only when a module answered. Settings are read from and written to an INI file through
' clsINI, using the section and key names held in the shared fields.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared section and key names used with clsINI.INI_LEGGI and INI_SCRIVI, so every reader and
    ''' writer of the INI file uses the same spelling.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' Built once, when the class is first used: a file named default.zc24do in the same folder as
    ''' the running executable.
    ''' </summary>
    Public Shared default_ini As String = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), "default.zc24do")
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        ' The dialog gets this form's Location and Size so it can place itself over the wizard;
        ' the answer counts as confirmed only when it closes with DialogResult.OK.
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
    ''' Shows the message first, then, when an exception is given, a second dialog with ex.ToString,
    ''' which includes the exception type and stack trace.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
        If ex IsNot Nothing Then
            f = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            f.ShowDialog()
        End If
    End Sub
    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'salva i tabs
        ReDim tabs(TabControl1.TabCount - 1)
        ' Each pass takes TabPages(0), because removing page 0 shifts the rest down; at the end
        ' the control is empty and tabs(i) keeps the pages in their design order.
        For i As Integer = 0 To TabControl1.TabCount - 1
            tabs(i) = TabControl1.TabPages(0)
            TabControl1.TabPages.RemoveAt(0)
        Next

        ' From here on the control holds exactly one page, which nuovaTab depends on.
        stato = 0
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True

        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0

        txtStato.Text = My.Resources.StNonConnesso
        Dim ver As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Minor and Build are joined with no separator, so version 1.2.3 shows as "VER 1.23".
        Label_versione.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)

        ' An empty string comes back when the key is missing.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

    End Sub

    Private Sub cambiaLingua(ByVal b As Boolean)
        ' The chosen culture is saved only when the dialog ends with OK; b decides whether the
        ' restart notice is shown.
        Dim f As New frmSelezioneLinguaggio(cult)
        If f.ShowDialog = DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, f.cult)
            If b Then visualizzaMsg(My.Resources.avvertimentoRestart)
        End If
    End Sub

    ''' <summary>
    ''' Packs s into 16-bit values, two characters each, the first in the low byte and the second in
    ''' the high byte; an odd length is padded with Chr(0). Example: "ABC" becomes "ABC"+Chr(0), so
    ''' reply(pos)=66*256+65=16961 and reply(pos+1)=0*256+67=67. reply must have at least pos +
    ''' (length+1)\2 elements.
    ''' </summary>
    Private Sub buildWord(ByRef reply() As Integer, ByVal pos As Integer, ByVal s As String)

        If (s.Length Mod 2) <> 0 Then
            s &= Chr(0)
        End If
        For i As Integer = 0 To (s.Length / 2) - 1
            reply(pos + i) = Asc(s.Chars((2 * i) + 1)) * 256 + Asc(s.Chars(2 * i))
        Next
    End Sub

#Region "MATEMATICHE"
    'shift a dx di nr_bit, eseguito con la divisione per 2 potenza nr_bit
    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        ' Example: Right_Shift(1000, 3) = 1000 \ 8 = 125.
        Dim tmp As UInt32 = CType(valore \ (2 ^ (nr_bit)), UInt32)
        Return tmp
    End Function

    'shift a sx di nr_bit, eseguito con la moltiplicazione per 2 potenza nr_bit
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        ' Example: Left_Shift(5, 4) = 5 * 16 = 80; a product above UInt32.MaxValue makes the CType
        ' throw an OverflowException.
        Dim tmp As UInt32 = CType(valore * (2 ^ nr_bit), UInt32)
        Return tmp
    End Function

#End Region

    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the serial port that checkConnected may have left open.
        If mCom.Serial_isOpen Then mCom.Serial_Close()
    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        'uscita stato 0
        If stato = 0 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 4 Then
            setOffline(False)
            Try
                ' The baud number is the text of the selected item up to its first space, e.g.
                ' "9600 x" gives 9600. An item with no space, or no selection in a combo, throws;
                ' the Catch then reports the module as not found.
                Dim tmp As String = CType(cmbModbusBaud.Items.Item(cmbModbusBaud.SelectedIndex), String)
                tmp = tmp.Substring(0, tmp.IndexOf(" "))
                If checkConnected( _
                                    CType(cmbModbusCom.Items.Item(cmbModbusCom.SelectedIndex), String), _
                                    CType(tmp, Integer), _
                                    cmbModbusParity.SelectedIndex, _
                                    Convert.ToInt32(Me.numModbusAddr.Value)) Then
                    visualizzaMsg(My.Resources.TrovatoZC_24DO)
                    showStatoConnesso()
                    ' On success the wizard jumps straight to step 8, with Forward disabled.
                    stato = 8
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                Else
                    visualizzaMsg(My.Resources.NonConnessoaZC24DO)
                    showStatoDisconnesso()
                End If
            Catch ex As Exception
                visualizzaMsg(My.Resources.NonConnessoaZC24DO)
                showStatoDisconnesso()
            End Try
        ElseIf stato = 6 Then
            stato = 13
            stato13()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 13 Then
            ' Index 0 of ComboBoxProtType is Modbus, which goes through the timeout step 14 before
            ' 7; CAN skips it.
            If ComboBoxProtType.SelectedIndex = 0 Then
                'modbus
                stato = 14
                stato14()
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
            Else
                'CAN
                stato = 7
                stato7()
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
            End If
        ElseIf stato = 14 Then
            'modbus
            stato = 7
            stato7()
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If

        ' Runs for every stato, so steps with no branch above reload the same page.
        nuovaTab()

    End Sub

    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        ' Appends the value checkConnected stored from register 1 of the last successful reply.
        txtStato.Text &= String.Format("{0}", fw)
    End Sub

    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    Private Sub Stato6()
        ' With ComboBoxParamFrom at index 0, both protocol group boxes are disabled; otherwise
        ' only the box for the chosen protocol is enabled.
        If ComboBoxParamFrom.SelectedIndex = 0 Then
            DratefenGroupBoxModbusProt.Enabled = False
            DratefenGroupBoxCANProt.Enabled = False
        Else
            If ComboBoxProtType.SelectedIndex = 0 Then
                'modbus
                DratefenGroupBoxCANProt.Enabled = False
                DratefenGroupBoxModbusProt.Enabled = True
            Else
                'CAN
                DratefenGroupBoxModbusProt.Enabled = False
                DratefenGroupBoxCANProt.Enabled = True
            End If
        End If
    End Sub

    Private Sub stato7()
        ' The SW2 and SW4 pictures show off for Modbus and on for CAN.
        If ComboBoxProtType.SelectedIndex = 0 Then
            'modbus
            Picture1_SW2.BackgroundImage = My.Resources.dip1_off_new
            Picture1_SW4.BackgroundImage = My.Resources.dip1_off_new
        Else
            'CAN
            Picture1_SW2.BackgroundImage = My.Resources.dip1_on_new
            Picture1_SW4.BackgroundImage = My.Resources.dip1_on_new
        End If

        ' Index 0 shows the address and baud labels in place of the SW1 picture; any other index
        ' does the reverse.
        If ComboBoxParamFrom.SelectedIndex = 0 Then
            Picture1_SW1.Visible = False
            Label_addr_sw1.Visible = True
            Label_baud_sw1.Visible = True
        Else
            Picture1_SW1.Visible = True
            Label_addr_sw1.Visible = False
            Label_baud_sw1.Visible = False
        End If
    End Sub

    Private Sub stato13()
        If ComboBoxErrorMode.SelectedIndex = 0 Then
            DratefenGroupBoxValoriSicurezza.Enabled = True
        Else
            DratefenGroupBoxValoriSicurezza.Enabled = False
        End If
    End Sub

    Private Sub stato14()
        ' The track bar holds tenths, so a value of 25 shows as 2.5, written with the current
        ' culture's decimal separator.
        TextBoxTimeout.Text = String.Format("{0}", TrackBarTimeoutFail.Value / 10)
        If ComboBoxModbusFailMode.SelectedIndex = 0 Then
            'KEEP LAST VALUE
            DratefenGroupBoxTimeout.Enabled = False
        Else
            'SET TIMEOUTVALUES
            DratefenGroupBoxTimeout.Enabled = True
        End If
    End Sub

    Private Sub stato_11()
        'visualizza la grafica (SW2,SW4) corrette
        If ComboBoxProtType.SelectedIndex = 0 Then
            'Modbus
            PictureBoxClonaSW2.BackgroundImage = My.Resources.dip1_off_new
            PictureBoxClonaSW4.BackgroundImage = My.Resources.dip1_off_new
        Else
            'CAN
            PictureBoxClonaSW2.BackgroundImage = My.Resources.dip1_on_new
            PictureBoxClonaSW4.BackgroundImage = My.Resources.dip1_on_new
        End If
    End Sub

    Private Sub nuovaTab()
        ' Swaps the single visible page for tabs(stato), so stato must stay inside the range of
        ' saved tabs.
        TabControl1.TabPages.RemoveAt(0)
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""
    End Sub

    Private Function ricercaOffline() As Boolean
        Dim coms() As String = New String() {}
        coms = mCom.Get_Serial()

        ' Sort then Reverse gives descending text order, e.g. COM1, COM3, COM10 are tried as COM3,
        ' COM10, COM1.
        Array.Sort(coms)
        Array.Reverse(coms)
        If coms.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(coms)
            cmbModbusCom.SelectedIndex = 0
            For i As Integer = 0 To coms.Length - 1
                ' Each port is probed at 2400 baud, no parity and address 1; the loop stops at the
                ' first port that answers.
                If checkConnected(coms(i), 2400, 0, 1) Then
                    ' The module that answered is selected with the probe settings, so the send
                    ' that follows uses them.
                    cmbModbusCom.SelectedIndex = i
                    cmbModbusBaud.SelectedIndex = 0
                    cmbModbusParity.SelectedIndex = 0
                    numModbusAddr.Value = 1
                    showStatoConnesso()
                    Return True
                End If
            Next
        End If
        ' Reached when there are no ports or none answered.
        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function


    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click

        setOffline(False)
        stato = 2
        Me.nuovaTab()

        setOffline(False)
        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

        pBarRicercaAut.Value = 0

        ' The search always starts from address 1, baud index 0, parity index 0 and the first port
        ' in descending order.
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

            'determina i loops totali
            Dim sub_tot As Integer = 0
            ' Each ra_values entry is expected to hold a start-end range after its second comma;
            ' e.g. "a,b,1-10" adds 10 to sub_tot. An entry without those commas or a dash makes
            ' the Substring calls throw.
            For i As Integer = 0 To ra_values.Length - 1
                Dim s As String = ra_values(i)
                s = s.Substring(s.IndexOf(",") + 1)
                s = s.Substring(s.IndexOf(",") + 1)
                Dim start As String = s.Substring(0, s.IndexOf("-"))
                Dim _end As String = s.Substring(s.IndexOf("-") + 1)
                sub_tot += (CType(_end, Integer) - CType(start, Integer) + 1)
            Next
            ' Total probe count for the progress bar: with 2 ports and sub_tot 10, ra_total is 20.
            ra_total = ricautComs.Length * sub_tot
            ra_tent = 1

            ' Only the starting state is set here; Timer3 is started and neither navigation button
            ' is enabled.
            Timer3.Start()
        Else
            'non ci sono com
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            Me.nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If

    End Sub


    Private Sub btnRicercaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaMan.Click
        stato = 4
        Me.nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

        ' Called once directly so the first run does not wait for the first timer interval.
        Timer2_action()
        Timer2.Start()

        setOffline(False)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2_action()
    End Sub

    'ritorna true se il modulo risulta connesso all'interfaccia scelta
    Private Function checkConnected(ByVal com As String, ByVal baud As Integer, ByVal p As Integer, ByVal addr As Integer) As Boolean
        Try
            ' mCom holds one port at a time, so any earlier connection is closed before opening
            ' another.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Dim parity As IO.Ports.Parity
            ' Parity index 0 is None and 2 is Even; any other value, including 1, is Odd.
            If p = 0 Then
                parity = IO.Ports.Parity.None
            ElseIf p = 2 Then
                parity = IO.Ports.Parity.Even
            Else
                parity = IO.Ports.Parity.Odd
            End If

            mCom.Serial_Open(com, baud, parity, 8, IO.Ports.StopBits.One, 100, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 300
            mRtu.Address = addr
            Dim reply() As Integer = New Integer() {}
            ' Reads two holding registers from address 0, with a single retry and a timeout of
            ' 300.
            reply = mRtu.Read_Holding_Registers(0, 2)

            ' Accepted only with exactly two values and 33 in the high byte of the first; e.g.
            ' reply(0)=8450 gives 8450\256=33. On success the port stays open for later reads and
            ' writes.
            If ((reply.Length = 2) AndAlso (((reply(0) \ 256) = 33))) Then
                fw = reply(1)
                Return True
            Else
                mCom.Serial_Close()
                Return False
            End If
        Catch ex1 As Exception
            ' Any failure while opening or reading leaves the port closed and counts as not
            ' connected.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        'ritorna allo stato precedente
        If stato = 0 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 4 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 6 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 7 Then
            ' Mirrors the forward path: from step 7, Modbus returns to the timeout step 14 and CAN
            ' returns to 13.
            If ComboBoxProtType.SelectedIndex = 0 Then
                'modbus
                stato = 14
                stato14()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            Else
                stato = 13
                stato13()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
            End If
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
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 11 Then
            stato = 10
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 12 Then
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            ' Leaving step 12 stops all three timers.
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()
        ElseIf stato = 14 Then
            stato = 13
            stato13()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 13 Then
            stato = 6
            Stato6()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        End If
        nuovaTab()
    End Sub


    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click
        ' Goes to step 8 with no connection check.
        stato = 8
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False

        setOffline(True)
    End Sub

    ''' <summary>
    ''' The two send buttons are enabled in both modes; offline mode disables only btnTestCfg and
    ''' btnLoadStrum.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        offline = b
        If b Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = True
        Else
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = True
        End If
    End Sub

End Class
