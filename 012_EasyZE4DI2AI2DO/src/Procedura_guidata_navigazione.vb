' Runs a step-by-step wizard form that finds a module on a serial port, identifies its type, and
' lets the user build, load, save, test or send its configuration. The integer stato selects which
' page from the tabs array is shown. Every navigation handler sets stato and the button enables,
' then calls nuovaTab to swap the single visible page. Port discovery uses checkConnected, either
' on a manual pick or one port per TimerRA tick, and records the port index in ricautIndCom and
' the module type in moduloTipo. sendModbus later reopens that same port and writes the
' configuration as Modbus holding registers, so a successful search must come first.
Imports System.IO.Ports
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' INI section and key names passed to clsINI when reading or writing settings in inifile;
    ''' sezGenerale holds the working directory and the language.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' Values stored in moduloTipo; the branches that choose file filters, default files and status
    ''' text all test these three codes.
    ''' </summary>
    Public Shared moduloZE4DI2AI2DO As Integer = 0
    Public Shared moduloZE2AI As Integer = 1
    Public Shared moduloZ4DI2AI2DO As Integer = 2
    ''' <summary>
    ''' Default configuration file for each module type, under a fixed subfolder of the user's
    ''' Documents folder; loadCfgDefFromFile picks one by moduloTipo.
    ''' </summary>
    Public Shared default_ini_ze4di2ai2do As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Dratefen\\Easy_ZE_HW3\\default.ze4di2ai2dohw3")
    Public Shared default_ini_ze2ai As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Dratefen\\Easy_ZE_HW3\\default.ze2aihw3")
    Public Shared default_ini_z4di2ai2do As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Dratefen\\Easy_ZE_HW3\\default.z4di2ai2dohw3")

    Public Sub EasySetupInit()

        ' Leaves the menu with only the File entry and drops every other item.
        Me.MenuStrip1.Items.Clear()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1})


    End Sub
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        ' The first argument is 2 here and 1 in the plain message methods; the result is True only
        ' when the dialog closes with OK, so any other close counts as no.
        Dim f As New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)
        If (f.ShowDialog() = DialogResult.OK) Then
            Return True
        End If
        Return False
    End Function

    Public Sub visualizzaMsg(ByVal s As String)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
    End Sub
    ''' <summary>
    ''' Shows the message first, then a second dialog with the full exception text, but only when ex
    ''' is not Nothing; sendModbusError passes Nothing for protocol failures, so those produce one
    ''' dialog.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ex As System.Exception)
        Dim f As New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        f.ShowDialog()
        If ex Is Nothing = False Then
            f = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            f.ShowDialog()

        End If

    End Sub

    Private Sub Procedura_guidata_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim version As Version
        ' Moves every page into tabs, in order, and leaves the control empty; the wizard state
        ' number is then the index into tabs, so tabs(5) is the page shown for stato 5.
        ReDim tabs(Tab.TabCount - 1)
        For i = 0 To Tab.TabCount - 1
            ' Always takes index 0 because RemoveAt shifts the remaining pages down.
            tabs(i) = Tab.TabPages(0)
            Tab.TabPages.RemoveAt(0)
        Next i
        ' From here on the control holds exactly one page; nuovaTab relies on that when it removes
        ' index 0.
        stato = 0
        Tab.TabPages.Add(tabs(stato))
        Tab.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

        ButtonHome.Enabled = True

        txtStato.Text = My.Resources.StNonConnesso
        version = System.Reflection.Assembly.GetExecutingAssembly.GetName().Version
        ' Minor and Build are joined with no separator, so version 1.2.3 shows as "VER 1.23".
        Label_version.Text = String.Format("VER {0}.{1}{2}", version.Major, version.Minor, version.Build)
        ' An empty string is the fallback when the key is absent; the open and save dialogs start
        ' in this folder.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")
        gb4851.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Stores the chosen culture in the INI file; when b is True the user is told to restart, since
    ''' nothing here applies the new language to the open form.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim f As New frmSelezioneLinguaggio(cult)
        If (f.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, f.cult)
            If b = True Then
                visualizzaMsg(My.Resources.avvertimentoRestart)
            Else

            End If
        End If

    End Sub


    Private Sub Procedura_guidata_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub


    ''' <summary>
    ''' Forward transitions are 0 to 1, 5 to 12, 12 to 13 (or straight to 6 for a ZE2AI module), 13
    ''' to 14 and 14 to 6. Any other state keeps its number, and nuovaTab just shows the same page
    ''' again.
    ''' </summary>
    Private Sub btnAvanti_Click(sender As Object, e As EventArgs) Handles btnAvanti.Click
        If stato = 0 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False

            txtStato.Text = My.Resources.StNonConnesso

        ElseIf stato = 5 Then
            ' Remembers the chosen baud indices so that btnNuovaCfg can restore them when a new
            ' configuration is started again.
            lastBaudRateIndex1 = cmb485baud1.SelectedIndex
            lastBaudRateIndex2 = cmb485baud2.SelectedIndex
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        ElseIf stato = 12 Then
            ' A ZE2AI module skips pages 13 and 14; btnIndietro_Click mirrors this by going back
            ' from 6 to 12 for that type and to 14 for the others.
            If moduloTipo <> moduloZE2AI Then
                stato = 13
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
            Else
                stato = 6
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
            End If
        ElseIf stato = 13 Then
            stato = 14
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 14 Then
            stato = 6
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        End If


        nuovaTab()

    End Sub
    ''' <summary>
    ''' The status text joins the module type found by checkConnected with the firmware value read
    ''' from the second holding register.
    ''' </summary>
    Private Sub showStatoConnesso()
        If moduloTipo = moduloZE4DI2AI2DO Then
            txtStato.Text = String.Format("{0} FW:{1}", My.Resources.StConnessoZE4DI2AI2DO, fw)
        ElseIf moduloTipo = moduloZE2AI Then
            txtStato.Text = String.Format("{0} FW:{1}", My.Resources.StConnessoZE2AI, fw)
        Else
            txtStato.Text = String.Format("{0} FW:{1}", My.Resources.StConnessoZ4DI2AI2DO, fw)
        End If
    End Sub
    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    ''' <summary>
    ''' Swaps the single visible page for tabs(stato); it needs exactly one page to be present,
    ''' which Procedura_guidata_Load sets up.
    ''' </summary>
    Private Sub nuovaTab()
        Tab.TabPages.RemoveAt(0)
        Tab.TabPages.Add(tabs(stato))
        Tab.TabPages(0).Text = ""

    End Sub
    ''' <summary>
    ''' Probes ports in the same descending order as the automatic search and stops at the first one
    ''' that answers; on every path it leaves the status at not connected and returns False.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        Dim coms() As String
        Dim i As Integer
        ReDim coms(-1)
        coms = mCom.Get_Serial()
        Array.Sort(coms)
        Array.Reverse(coms)
        If coms.Length > 0 Then

            For i = 0 To coms.Length - 1
                If checkConnected(coms(i)) Then

                    txtStato.Text = My.Resources.StNonConnesso
                    Return False
                End If
            Next i
        End If
        txtStato.Text = My.Resources.StNonConnesso
        Return False

    End Function
    ''' <summary>
    ''' Clearing both flags makes a successful search from this button end on page 7 rather than on
    ''' the firmware or test pages.
    ''' </summary>
    Private Sub btnRicercaAut_Click(sender As Object, e As EventArgs) Handles btnRicercaAut.Click
        uploadFirmware = False
        testMode = False
        startRicercaAut()


    End Sub
    Private Sub startRicercaAut()


        stato = 2
        nuovaTab()
        ' Leaving offline mode enables again the buttons that read from and send to a connected
        ' module.
        setOffline(False)

        btnIndietro.Enabled = False
        btnAvanti.Enabled = False

        pBarRicercaAut.Value = 0

        ' Sort followed by Reverse probes ports in descending string order: COM1, COM3 and COM10
        ' sort as COM1, COM10, COM3 and are probed as COM3, COM10, COM1.
        ricautComs = mCom.Get_Serial()
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)


        If ricautComs.Length > 0 Then

            ' With more than ten ports the user picks one in frmRicercaMan instead of probing them
            ' all; with one to ten ports, TimerRA probes them one per tick from index 0.
            If ricautComs.Length > 10 Then
                Dim f As New frmRicercaMan(Me.Location, Me.Size)
                If f.ShowDialog() = DialogResult.OK Then
                    If checkConnected(f.getCom) = False Then

                        visualizzaMsg(My.Resources.NonTrovatoZ)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 1
                        nuovaTab()
                        btnIndietro.Enabled = True
                        btnAvanti.Enabled = False
                    Else
                        ' sendModbus reopens ricautComs(ricautIndCom), so the position of the
                        ' picked port in the list must be stored here.
                        ricautIndCom = Array.IndexOf(ricautComs, f.getCom)
                        If uploadFirmware = True Then
                            stato = 11
                            barUpdate.Visible = False
                            txtFwCode.Visible = False
                            lblFwCode.Visible = False
                            stopUpdate.Visible = False

                            btnSendUpdateFw.Enabled = False
                            txtFWVersion.Text = String.Format("{0}", fw)


                            btnIndietro.Enabled = True
                            btnAvanti.Enabled = False
                            nuovaTab()
                            showStatoConnesso()

                        ElseIf testMode Then

                            ' In test mode the test page opens only after receiveModbus succeeds;
                            ' otherwise the wizard falls back to page 1 as if no module was found.
                            If receiveModbus() Then
                                stato = 10
                                pBarTest.Visible = True


                                btnIndietro.Enabled = True
                                btnAvanti.Enabled = False
                                nuovaTab()

                                showStatoConnesso()
                                initStatus()
                                TimerTest.Start()

                            Else

                                visualizzaMsg(My.Resources.NonTrovatoZ)
                                txtStato.Text = My.Resources.StNonConnesso
                                stato = 1
                                nuovaTab()
                                btnIndietro.Enabled = True
                                btnAvanti.Enabled = False


                            End If
                        Else
                            stato = 7
                            btnIndietro.Enabled = True
                            btnAvanti.Enabled = False
                            nuovaTab()
                            If moduloTipo = moduloZE4DI2AI2DO Then
                                visualizzaMsg(My.Resources.StConnessoZE4DI2AI2DO)
                            ElseIf moduloTipo = moduloZE2AI Then
                                visualizzaMsg(My.Resources.StConnessoZE2AI)
                            Else
                                visualizzaMsg(My.Resources.StConnessoZ4DI2AI2DO)
                            End If
                            showStatoConnesso()
                        End If

                    End If
                Else
                    ' Cancelling the manual pick returns to page 1 without a message.
                    stato = 1
                    txtStato.Text = My.Resources.StNonConnesso
                    nuovaTab()
                    btnIndietro.Enabled = True
                    btnAvanti.Enabled = False
                End If

            Else
                ' Probing starts on the first timer tick, after this handler returns, so page 2
                ' and its progress bar can be drawn before the first blocking port probe.
                ricautIndCom = 0
                TimerRA.Start()
            End If
        Else
            ' With no serial ports at all the wizard goes back to page 1 without a message.
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Reads the same two registers as checkConnected on an mRtu that is already set up, but
    ''' compares the high byte of register 0 with a different set of codes. moduloTipo stays as it
    ''' was when the reply length isn't 2 or no code matches, and the function returns True in every
    ''' case.
    ''' </summary>
    Private Function readVersion(ByVal mRtu) As Object

        Dim reply(-1) As Integer

        reply = mRtu.Read_Holding_Registers(0, 2)
        If reply.Length = 2 Then
            fw = reply(1)


            ' Integer division by 256 keeps the high byte, so a register value of &H8801 gives
            ' &H88.
            If reply(0) \ 256 = &H88 Then

                moduloTipo = moduloZE4DI2AI2DO
            ElseIf reply(0) \ 256 = &H89 Then
                moduloTipo = moduloZE2AI
            ElseIf reply(0) \ 256 = &H87 Then
                moduloTipo = moduloZ4DI2AI2DO
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns True only when the port answers with a recognised type code. The port is closed on
    ''' every path, so callers must reopen it themselves before any further traffic.
    ''' </summary>
    Private Function checkConnected(ByVal com As String) As Boolean
        Dim reply() As Integer


        Try

            If mCom.Serial_isOpen() Then

                mCom.Serial_Close()

            End If

            ' Fixed line settings are 38400 baud, no parity, 8 data bits, two stop bits and no
            ' handshake; one retry with Timeout 1000 keeps each failed port short during the
            ' search.
            mCom.Serial_Open(com, 38400, Parity.None, 8, StopBits.Two, 200, Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 1
            mRtu.Timeout = 1000
            ' Modbus slave address 1 is assumed for every module.
            mRtu.Address = 1

            ReDim reply(-1)
            reply = mRtu.Read_Holding_Registers(0, 2)
            If reply.Length = 2 Then
                ' fw is overwritten from the second register even when the type code turns out to
                ' be unknown.
                fw = reply(1)

                ' The high byte of register 0 selects moduloTipo; the low byte is ignored.
                If reply(0) \ 256 = &H9F Then

                    moduloTipo = moduloZE4DI2AI2DO

                    mCom.Serial_Close()
                    Return True
                ElseIf reply(0) \ 256 = &HA0 Then
                    moduloTipo = moduloZE2AI
                    mCom.Serial_Close()
                    Return True
                ElseIf reply(0) \ 256 = &H9E Then

                    moduloTipo = moduloZ4DI2AI2DO

                    mCom.Serial_Close()
                    Return True
                End If

            End If

            mCom.Serial_Close()


            Return False

        Catch ex As Exception

            ' Any exception during open or read counts as no module; a failure while closing is
            ' swallowed, so the result is still False.
            Try

                If mCom.Serial_isOpen() Then

                    mCom.Serial_Close()

                End If

            Catch ex_1 As Exception
            End Try
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Backward transitions. Leaving pages 7, 10 and 11 resets the status text to not connected,
    ''' and leaving page 10 also stops TimerTest so its ticks end.
    ''' </summary>
    Private Sub btnIndietro_Click(sender As Object, e As EventArgs) Handles btnIndietro.Click
        If stato = 1 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then

            stato = 14
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 4 Then
            stato = 3
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True

        ElseIf stato = 5 Then

            ' Both branches return to page 1; only whether Forward stays enabled depends on the
            ' module type.
            If moduloTipo <> moduloZ4DI2AI2DO Then
                stato = 1
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
            Else
                stato = 1
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True

            End If

        ElseIf stato = 6 Then
            If moduloTipo <> moduloZE2AI Then
                stato = 14
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True

            Else
                stato = 12
                btnAvanti.Enabled = True
                btnIndietro.Enabled = True
            End If

        ElseIf stato = 7 Then
            stato = 1
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso

        ElseIf stato = 8 Then
            stato = 7
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 9 Then
            stato = 8
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 11 Then
            stato = 1
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso


        ElseIf stato = 10 Then
            TimerTest.Stop()
            stato = 1
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso

        ElseIf stato = 12 Then
            stato = 5
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        ElseIf stato = 13 Then
            stato = 12
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        ElseIf stato = 14 Then
            stato = 13
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True

        ElseIf stato = 15 Then
            stato = 1
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True

        End If


        nuovaTab()


    End Sub
    ''' <summary>
    ''' Page 15 is the offline path. No module is probed, and setOffline disables btnLoadStrum and
    ''' Btn_InviaCfg; Back from page 15 returns to page 1.
    ''' </summary>
    Private Sub btnOffline_Click(sender As Object, e As EventArgs) Handles btnOffline.Click

        stato = 15
        nuovaTab()

        btnIndietro.Enabled = True
        btnAvanti.Enabled = False

        setOffline(True)

    End Sub
    Private Sub setOffline(b As Boolean)
        offline = b
        If b = True Then
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped first and restarted only when another port remains, so each tick probes
    ''' exactly one port.
    ''' </summary>
    Private Sub TimerRA_Tick(sender As Object, e As EventArgs) Handles TimerRA.Tick
        TimerRA.Stop()
        ' The / operator gives a Double that is rounded into the bar: at index 1 of 3 ports the
        ' bar shows 33, and it never reaches 100 while probing.
        pBarRicercaAut.Value = (ricautIndCom * 100) / ricautComs.Length
        If checkConnected(ricautComs(ricautIndCom)) = False Then


            ricautIndCom = ricautIndCom + 1
            ' When the last port fails, the search ends on page 1 with the not found message.
            If ricautIndCom = ricautComs.Length Then

                visualizzaMsg(My.Resources.NonTrovatoZ)
                txtStato.Text = My.Resources.StNonConnesso

                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False

            Else

                TimerRA.Start()

            End If

        Else


            ' On success ricautIndCom still points at the answering port, which sendModbus later
            ' reopens. The next page depends on the uploadFirmware and testMode flags, as in the
            ' manual path of startRicercaAut.
            If uploadFirmware = True Then
                stato = 11
                barUpdate.Visible = False
                txtFwCode.Visible = False
                lblFwCode.Visible = False
                stopUpdate.Visible = False

                btnSendUpdateFw.Enabled = False
                txtFWVersion.Text = String.Format("{0}", fw)


                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                nuovaTab()
                showStatoConnesso()

            ElseIf testMode = True Then
                If receiveModbus() Then
                    stato = 10
                    pBarTest.Visible = True


                    btnIndietro.Enabled = True
                    btnAvanti.Enabled = False
                    nuovaTab()

                    showStatoConnesso()
                    initStatus()
                    TimerTest.Start()

                Else

                    visualizzaMsg(My.Resources.NonTrovatoZ)
                    txtStato.Text = My.Resources.StNonConnesso
                    stato = 1
                    nuovaTab()
                    btnIndietro.Enabled = True
                    btnAvanti.Enabled = False


                End If

            Else
                stato = 7
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
                nuovaTab()
                If moduloTipo = moduloZE4DI2AI2DO Then
                    visualizzaMsg(My.Resources.StConnessoZE4DI2AI2DO)
                ElseIf moduloTipo = moduloZE2AI Then
                    visualizzaMsg(My.Resources.StConnessoZE2AI)
                Else
                    visualizzaMsg(My.Resources.StConnessoZ4DI2AI2DO)
                End If
                showStatoConnesso()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Both branches go to page 5, so the module-type check has no effect on the state chosen.
    ''' </summary>
    Private Sub btnNuovaCfg_Click(sender As Object, e As EventArgs) Handles btnNuovaCfg.Click

        If moduloTipo = moduloZ4DI2AI2DO Then
            stato = 5
        Else
            stato = 5
        End If

        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        ' loadCfgDefFromFile reports its own errors and does not rethrow, so the wizard still
        ' moves to page 5 after a failed load.
        loadCfgDefFromFile()
        ' Each IIf yields lastBaudRateIndex whether or not the two values match, so the combos
        ' always get the indices saved when page 5 was last left with Forward.
        cmb485baud1.SelectedIndex = IIf(defaultBaudRateIndex1 = lastBaudRateIndex1, defaultBaudRateIndex1, lastBaudRateIndex1)
        cmb485baud2.SelectedIndex = IIf(defaultBaudRateIndex2 = lastBaudRateIndex2, defaultBaudRateIndex2, lastBaudRateIndex2)
        nuovaTab()

    End Sub

    ''' <summary>
    ''' The file extension filter follows moduloTipo, and the dialog starts in the working directory
    ''' read at load.
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(sender As Object, e As EventArgs) Handles btnSaveCfgFile.Click
        Try

            Dim f As New SaveFileDialog
            f.Title = My.Resources.SelSaveFile
            f.InitialDirectory = wkdir
            If moduloTipo = moduloZE4DI2AI2DO Then
                f.Filter = "(*.ze4di2ai2dohw3) | *.ze4di2ai2dohw3"
            ElseIf moduloTipo = moduloZE2AI Then
                f.Filter = "(*.ze2aihw3) | *.ze2aihw3"
            Else
                f.Filter = "(*.z4di2ai2dohw3) | *.z4di2ai2dohw3"
            End If


            If f.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim filename As String
                Dim i As System.IO.FileStream
                filename = f.FileName

                ' An existing file is deleted and recreated empty, so none of its old content
                ' remains when saveCFG runs.
                If System.IO.File.Exists(filename) Then
                    System.IO.File.Delete(filename)
                End If

                i = System.IO.File.Create(filename)
                i.Close()
                saveCFG(filename)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)


        End Try

    End Sub

    ''' <summary>
    ''' Encodes the selected item as its text, a comma and its index, for example "9600,3";
    ''' decodeCmb reads the text after the first comma back as the index.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String

        s = ""
        s = c.Items(c.SelectedIndex)
        s &= ("," & String.Format("{0}", c.SelectedIndex))

        Return s

    End Function

    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        Dim tmp As String
        ' For "9600,3", tmp is "3", which the implicit String to Integer conversion turns into
        ' SelectedIndex 3; the item text itself is not checked.
        tmp = s.Substring(s.IndexOf(",") + 1)
        c.SelectedIndex = tmp

    End Sub

    Private Sub btnLoadFile_Click(sender As Object, e As EventArgs) Handles btnLoadFile.Click
        Try

            Dim f As New OpenFileDialog
            f.CheckFileExists = True
            f.Multiselect = False
            f.Title = My.Resources.SelLoadFile
            f.InitialDirectory = wkdir
            If moduloTipo = moduloZE4DI2AI2DO Then
                f.Filter = "(*.ze4di2ai2dohw3) | *.ze4di2ai2dohw3"
            ElseIf moduloTipo = moduloZE2AI Then
                f.Filter = "(*.ze2aihw3) | *.ze2aihw3"
            Else
                f.Filter = "(*.z4di2ai2dohw3) | *.z4di2ai2dohw3"
            End If



            ' stato changes only after loadCfg returns, so a load that throws leaves the wizard on
            ' its current page and shows the error.
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim filename As String
                filename = f.FileName

                loadCfg(filename)
                stato = 9
                nuovaTab()

                btnIndietro.Enabled = True
                btnAvanti.Enabled = False

            End If

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)

            Return
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the default file for the current moduloTipo; any exception from loadCfg is shown
    ''' with ErrLoadFileDef and not passed on.
    ''' </summary>
    Private Sub loadCfgDefFromFile()
        Try
            Dim filename As String
            If moduloTipo = moduloZE4DI2AI2DO Then
                filename = default_ini_ze4di2ai2do
            ElseIf moduloTipo = moduloZE2AI Then
                filename = default_ini_ze2ai
            Else
                filename = default_ini_z4di2ai2do

            End If
            loadCfg(filename)

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Opens the test page and starts TimerTest after initStatus; Back from page 10 stops the timer
    ''' again.
    ''' </summary>
    Private Sub btnTestCfg_Click(sender As Object, e As EventArgs) Handles btnTestCfg.Click
        stato = 10
        nuovaTab()
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        pBarTest.Visible = True
        initStatus()
        TimerTest.Start()
    End Sub

    ''' <summary>
    ''' Splits v into two 16-bit register values, high word first: 70000 gives 1 and 4464.
    ''' </summary>
    Private Sub setUnsignedLong(ByRef reply() As Integer, ByVal ind As Integer, ByVal v As ULong)
        reply(ind) = CInt(v \ 65536)
        reply(ind + 1) = CInt(v Mod 65536)

    End Sub

    ''' <summary>
    ''' Writes the configuration from the page controls to the module on the port found by the
    ''' search, in fixed register blocks, and advances pBar1 as it goes; sh controls whether success
    ''' and error messages are shown. The first block whose acknowledgement comes back empty stops
    ''' the sequence and returns False, so later blocks are not written.
    ''' </summary>
    Public Function sendModbus(ByRef pBar1 As System.Windows.Forms.ProgressBar, Optional sh As Boolean = True) As Boolean
        Dim com As String
        Dim reply() As Integer
        Dim ack() As Byte
        Dim addr As Integer

        Try

            If mCom.Serial_isOpen() Then

                mCom.Serial_Close()

            End If

            com = ricautComs(ricautIndCom)


            ' Same line settings as checkConnected, but with three retries for the configuration
            ' writes.
            mCom.Serial_Open(com, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)


            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 1000
            ReDim reply(-1)
            ReDim ack(-1)
            pBar1.Value = 10


            'baudrate ds485 etc
            'indir 132
            ReDim reply(6)
            pBar1.Value = 30
            ReDim reply(6)
            reply(0) = baudTable(cmb485baud1.SelectedIndex)
            ' Parity index goes in the high byte and stop bits index in the low byte: parity 2
            ' with stop bits 1 gives 513.
            reply(1) = cmb485parity1.SelectedIndex * 256 + cmb485stopBits1.SelectedIndex 'grader 1, 2 stop bits
            reply(2) = num485tmo1.Value

            reply(3) = baudTable(cmb485baud2.SelectedIndex)
            reply(4) = cmb485parity2.SelectedIndex * 256 + cmb485stopBits2.SelectedIndex 'grader 1,2 stop bits
            reply(5) = num485tmo2.Value

            ' Both bus addresses share one register, with the first in the high byte: addresses 5
            ' and 7 give 1287.
            reply(6) = num485addr1.Value * 256 + num485addr2.Value

            ack = mRtu.Write_Multiple_Register(132, 7, reply)
            If ack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            'cfg Ingressi anal.
            pBar1.Value = 50
            ' Thirteen registers from 100: numAnaTc, a reserved zero, then type, scale start and
            ' end and engineering start and end for input 1, then another zero and the same five
            ' values for input 2.
            ReDim reply(12)

            reply(0) = numAnaTc.Value
            reply(1) = 0  'reserved
            reply(2) = cmbAna1Tipo.SelectedIndex
            reply(3) = numAna1scalaInizio.Value
            reply(4) = numAna1scalaFine.Value
            reply(5) = Int32_To_UnsignedShort(numAna1scalaEngInizio.Value)
            reply(6) = Int32_To_UnsignedShort(numAna1scalaEngFine.Value)

            reply(7) = 0  'reserved
            reply(8) = cmbAna2Tipo.SelectedIndex
            reply(9) = numAna2scalaInizio.Value
            reply(10) = numAna2scalaFine.Value
            reply(11) = Int32_To_UnsignedShort(numAna2scalaEngInizio.Value)
            reply(12) = Int32_To_UnsignedShort(numAna2scalaEngFine.Value)

            ack = mRtu.Write_Multiple_Register(100, 13, reply)
            If ack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            'cfg parametri ingressi digitali
            pBar1.Value = 60
            ' The four input filter values and the input type go to registers 113 to 117.
            ReDim reply(4)


            reply(0) = numDig1filter.Value
            reply(1) = numDig2filter.Value
            reply(2) = numDig3filter.Value
            reply(3) = numDig4filter.Value

            reply(4) = cmbDigTipo.SelectedIndex

            ack = mRtu.Write_Multiple_Register(113, 5, reply)
            If ack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            'cfg parametri uscite digitali
            pBar1.Value = 80
            ' The fail mode, the fail value and the fail choice of each output go to registers 118
            ' to 121.
            ReDim reply(3)

            reply(0) = cmbOutFail.SelectedIndex
            reply(1) = numOutFail.Value
            reply(2) = cmbOut1Fail.SelectedIndex
            reply(3) = cmbOut2Fail.SelectedIndex

            ack = mRtu.Write_Multiple_Register(118, 4, reply)
            If ack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ' ReDim fills the array with zeros, so this writes a single zero to register 950.
            ReDim reply(8)

            ack = mRtu.Write_Multiple_Register(950, 1, reply)
            If ack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If


            ' Two separate writes to register 1000, first &H1 and then &H5; each must be
            ' acknowledged before the next one is sent.
            ack = mRtu.Write_Single_Register(1000, &H1)

            If ack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If

            ack = mRtu.Write_Single_Register(1000, &H5)
            If ack.Length = 0 Then
                sendModbusError(Nothing, sh)
                Return False
            End If
            ' A failure to close after all writes succeeded is ignored, so the function still
            ' reports success.
            Try

                mCom.Serial_Close()
            Catch ex As Exception
            End Try


            pBar1.Value = 100
            If sh Then
                visualizzaMsg(My.Resources.SendOk)
            End If
            Return True


        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False

        End Try
    End Function
    Public Function sendModbusToBL(Optional sh As Boolean = True) As Boolean


    End Function
    ''' <summary>
    ''' Builds a Single from two registers with the high word first in reply(ind): &amp;H3F80 and
    ''' &amp;H0000 give 1.0 when BitConverter runs on a little-endian machine. It returns 0 for an
    ''' empty array; otherwise ind+1 must be within the array.
    ''' </summary>
    Private Function getFloatSwp(ByRef reply() As Integer, ByVal ind As Integer) As Single
        Dim b(3) As Byte
        If reply.Length = 0 Then
            Return 0
        End If
        b(1) = reply(ind + 1) \ 256
        b(0) = reply(ind + 1) Mod 256

        b(3) = reply(ind + 0) \ 256
        b(2) = reply(ind + 0) Mod 256
        Dim f As Single
        f = BitConverter.ToSingle(b, 0)
        Return f

    End Function
    ''' <summary>
    ''' Same as getFloatSwp but with the low word in reply(ind): &amp;H0000 and &amp;H3F80 give 1.0.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
        Dim b(3) As Byte
        If reply.Length = 0 Then
            Return 0
        End If
        b(3) = reply(ind + 1) \ 256
        b(2) = reply(ind + 1) Mod 256

        b(1) = reply(ind + 0) \ 256
        b(0) = reply(ind + 0) Mod 256
        Dim f As Single
        f = BitConverter.ToSingle(b, 0)
        Return f

    End Function
    ''' <summary>
    ''' Puts the high word in reply(ind) and the low word in reply(ind+1), the layout getFloatSwp
    ''' reads back: 1.0 gives &amp;H3F80 and &amp;H0000.
    ''' </summary>
    Private Sub setFloat(ByRef reply() As Integer, ByVal ind As Integer, ByVal s As Single)
        Dim b As Byte()
        b = BitConverter.GetBytes(s)
        reply(ind + 1) = b(1) * 256 + b(0)
        reply(ind + 0) = b(3) * 256 + b(2)


    End Sub

    ''' <summary>
    ''' Closes the port first and ignores any failure, so a later search or send can reopen it. The
    ''' error dialog appears only when sh is True, and it adds exception details only when ex is not
    ''' Nothing.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As System.Exception, ByVal sh As Boolean)
        Try

            If mCom.Serial_isOpen() Then

                mCom.Serial_Close()

            End If
        Catch ex_1 As Exception
        End Try
        If sh = True Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If

    End Sub

End Class
