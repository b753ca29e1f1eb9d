' Drives a multi-page Windows Forms wizard for configuring Z-GPRS modules, where the integer stato
' selects the current page and the Next and Back handlers move between pages through setStato
' routines, saving some page data first. A timer-driven state machine (stFSM_ric) scans every
' serial port in mSerials at each rate in bauds: it opens the port, checks CMUX, clears the start
' file and reboots, then checks the start mode; the manual search runs the same checks once on the
' chosen port. Projects are .zgprs INI files plus a type.ini whose first line names the module
' type, and that type decides which pages follow. loadCfgDaFile loads a project into the form,
' saveCfgFile writes it back, and other handlers send it to or read it from the module with
' progress bars.
Imports System.IO


Partial Public Class procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "VARIABILI GLOBALI"

    'Variabili usate nella ricerca degli z gprs

    'Connessione

    'usato per loader file pyo
    'usato per visuallizzare il log sulla comunicazione ad un utente base


    'Sezione INI ed impostazione predefinita usati per caricare e salvare i file .ZGPRS

#End Region

#Region "GESTIONE Avanti/Indietro/CONN AUTOMATICA/CONN OFFLINE"


    ''' <summary>
    ''' Dispatches on stato; pages with no branch here (for example 2 to 8 and 13) ignore Next, so
    ''' those pages move on through their own buttons.
    ''' </summary>
    Private Sub btnAvanti_Click(sender As Object, e As EventArgs) Handles btnAvanti.Click
        If stato = 0 Then
            setStato2()
        ElseIf stato = 1 Then
            saveStato1()
            ricercaMan()
        ElseIf stato = 9 Then  'sono in caricamento di un progetto
            ' A project loaded from a folder (confCaricata) goes by its type.ini: custom to config
            ' page 10, any other type to loader page 11. Without a loaded project the wizard goes
            ' to page 4.
            If confCaricata Then 'Carcio per vedere se è un modulo predefinito
                Dim sp() As String

                Try
                    sp = File.ReadAllLines(Path.Combine(p, "type.ini"))
                Catch ex As Exception
                    ' A missing or unreadable type.ini counts as custom. ReDim sp(1) gives two
                    ' slots and only sp(0) is compared.
                    ReDim sp(1)
                    sp(0) = "custom"
                End Try
                If Object.Equals(sp(0), "custom") Then
                    setStato10() 'vado al config 
                Else
                    setStato11(False) 'vado al loader
                End If
            Else
                setStato4() 'sono in caricamento diretto non ho caricato nessun file
            End If
            'CONFIGURATOR
        ElseIf stato = 10 Then
            setstato14() 'Caricato con succeso
        ElseIf stato = 11 Then
            setstato12() 'Caricato con successo
        ElseIf stato = 12 Then
            setstato15() 'Caricato con successo
        ElseIf stato = 14 Then
            ' Leaving page 14 forward clears textEditor, as Back from 14 also does.
            setStato8()
            textEditor.Text = ""
        ElseIf stato = 15 Then
            setstato16()
        ElseIf stato = 16 Then
            setstato17()
        ElseIf stato = 17 Then
            setstato18()
        ElseIf stato = 18 Then
            Dim sp() As String
            ' The project's own type.ini wins, and the factory copy under p\default is read only
            ' if that fails.
            Try
                sp = File.ReadAllLines(Path.Combine(p, "type.ini")) 'Cerco il tipo
            Catch ex As Exception
                sp = File.ReadAllLines(Path.Combine(Path.Combine(p, "default"), "type.ini")) 'default di fabbirca
            End Try
            ' The type picks how the sequence ends. a1 finishes at once. a2 finishes at once
            ' unless ZC16DI is set, which adds pages 19 and 20. b1 and b2 go to page 23. Every
            ' other type continues on page 21.
            If Object.Equals(sp(0), "a1") Then
                impostaGpioExtRingParam()
                finishConfiguration()
            ElseIf Object.Equals(sp(0), "a2") Then
                impostaGpioExtRingParam()
                If ZC16DI Then '2 dig + out che lampeggia
                    setstato19()
                Else
                    finishConfiguration()
                End If
            ElseIf (Object.Equals(sp(0), "b1") Or Object.Equals(sp(0), "b2")) Then 'b1 o b2
                setstato23() 'statopero

            Else
                setstato21() 'setto la seconda parte per c f
            End If
        ElseIf stato = 19 Then
            ' saveAlarmA2 also runs when leaving page 19 with Back, so edits there are kept in
            ' both directions; saveoutA2 does the same for page 20.
            saveAlarmA2()
            setstato20()
        ElseIf stato = 20 Then
            saveoutA2()
            finishConfiguration()
        ElseIf stato = 21 Then
            Dim sp() As String
            Try
                ' Here the order is the reverse of page 18: the factory type.ini under p\default
                ' is read first, and the project copy only if that fails.
                sp = File.ReadAllLines(Path.Combine(Path.Combine(p, "default"), "type.ini")) 'Identifico il tipo di modulo GPRS
            Catch ex As Exception
                sp = File.ReadAllLines(Path.Combine(p, "type.ini")) 'Identifico il tipo di modulo GPRS
            End Try

            ' Type f adds counter page 22. dratefen finishes and lands on page 14. Any other type
            ' reaching here (such as c) finishes directly.
            If (Object.Equals(sp(0), "f")) Then
                setstato22()
            ElseIf Object.Equals(sp(0), "dratefen") Then 'faccio cosi per la rimozione della lettera nella procedura guidata 
                impostaDamParam()
                finishConfiguration()
                ' After finishing, dratefen returns to page 14, which is also where Back leads from
                ' page 14 to 21 for this type.
                setstato14()
            Else
                impostaDamParam()
                finishConfiguration()
            End If
        ElseIf stato = 22 Then
            ' Page 22 (type f) applies both the DAM and the counter parameters; page 23 (b1, b2)
            ' applies only the DAM ones.
            impostaDamParam()
            impostaCounterparam()
            finishConfiguration()
        ElseIf stato = 23 Then
            impostaDamParam()

            finishConfiguration()
        End If
    End Sub

    ''' <summary>
    ''' Maps each page to its predecessor. Pages 1, 2 and 5 set stato and call nuovaTab directly and
    ''' fix the buttons themselves; the others rely on a setStato routine.
    ''' </summary>
    Private Sub btnIndietro_Click(sender As Object, e As EventArgs) Handles btnIndietro.Click
        If stato = 1 Then
            ' Page 1's fields are saved before leaving, as on Next. Page 2 has Next disabled, so
            ' the user must choose a search mode again.
            saveStato1()

            stato = 2
            nuovaTab()

            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            btnHome.Enabled = True
        ElseIf stato = 2 Then
            stato = 0
            nuovaTab()

            btnAvanti.Enabled = True
            btnIndietro.Enabled = False
            btnHome.Enabled = False
        ElseIf stato = 4 Then
            ' From page 4, an advanced user (advUser) returns to advanced page 9 and anyone else
            ' to menu page 5.
            If advUser Then
                setStato9()
            Else
                setStato5()
            End If
        ElseIf stato = 5 Then
            stato = 2
            nuovaTab()

            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            btnHome.Enabled = True
        ElseIf stato = 6 Then
            setStato5()
        ElseIf stato = 7 Then
            setStato5()
        ElseIf stato = 8 Then
            ' Page 8 has no single predecessor. TYPE selects the last page of that type's forward
            ' path: a1 page 18, a2 page 20, b1 and b2 page 23, c page 21, f page 22, custom and
            ' dratefen page 14. Any other TYPE leaves the page unchanged.
            If Object.Equals(TYPE, "a1") Then
                setstato18()
            ElseIf Object.Equals(TYPE, "a2") Then
                setstato20()
            ElseIf Object.Equals(TYPE, "b1") Then
                setstato23() 'indietro

            ElseIf Object.Equals(TYPE, "b2") Then
                setstato23() 'indietro
            ElseIf Object.Equals(TYPE, "c") Then
                setstato21()
            ElseIf Object.Equals(TYPE, "f") Then
                setstato22()
            ElseIf Object.Equals(TYPE, "custom") Then
                setstato14()
            ElseIf Object.Equals(TYPE, "dratefen") Then
                setstato14()
            End If
            ' CONFIG
        ElseIf stato = 10 Then
            ' Pages 9, 10 and 11 lead back to loaded-project page 7 (Next disabled) when a project
            ' folder was loaded; otherwise they lead back to the page that opened them.
            If confCaricata Then 'solo loader
                stato = 7
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            Else
                setStato4() 'config nuovo
            End If
            ' LOADER
        ElseIf stato = 9 Then
            If confCaricata Then 'solo loader
                stato = 7
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            Else
                setStato5() 'config nuovo
            End If
        ElseIf stato = 11 Then
            If confCaricata Then
                stato = 7
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            Else
                setStato4()
            End If
        ElseIf stato = 12 Then
            setStato11(False)

        ElseIf stato = 14 Then
            ' dratefen reaches page 14 from page 21 (see the forward branch at 21), while the
            ' other types reach it from custom config page 10.
            If TYPE = "dratefen" Then
                setstato21()
                textEditor.Text = ""
            Else
                setStato10()
                textEditor.Text = ""
            End If

        ElseIf stato = 15 Then
            setstato12()
        ElseIf stato = 16 Then
            setstato15()
        ElseIf stato = 17 Then
            setstato16()
        ElseIf stato = 18 Then
            setstato17()
        ElseIf stato = 19 Then
            saveAlarmA2()
            setstato18()
        ElseIf stato = 20 Then
            saveoutA2()
            setstato19()
        ElseIf stato = 21 Then
            setstato18()

        ElseIf stato = 22 Then
            setstato21()

        ElseIf stato = 23 Then
            setstato18()
        End If

    End Sub

    ''' <summary>
    ''' Automatic search: switches to online mode so the module buttons are usable, enters page 3
    ''' and empties the progress bar.
    ''' </summary>
    Private Sub btnRicercaAut_Click(sender As Object, e As EventArgs) Handles btnRicercaAut.Click
        offline = False
        setOffline(offline)
        setStato3()
        pbRicAut.Value = 0

    End Sub

    ''' <summary>
    ''' Offline mode goes straight to the menu with every button that talks to the module disabled.
    ''' </summary>
    Private Sub btnOffline_Click(sender As Object, e As EventArgs) Handles btnOffline.Click
        setStato5()
        setStatoOffline()
        offline = True
        setOffline(offline)


    End Sub

    ''' <summary>
    ''' True disables and False enables the five buttons that need a connected module.
    ''' </summary>
    Private Sub setOffline(b As Boolean)
        If b Then
            btnTestCfg.Enabled = False
            btnLoadS311A.Enabled = False
            btnSendS311A.Enabled = False
            Btn_InviaCfg.Enabled = False
            Btn_InviaCfgRidotta.Enabled = False
        Else
            btnTestCfg.Enabled = True
            btnLoadS311A.Enabled = True
            btnSendS311A.Enabled = True
            Btn_InviaCfg.Enabled = True
            Btn_InviaCfgRidotta.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick runs one step of the port and baud scan. The timer is stopped first so a slow
    ''' serial call cannot overlap the next tick. It restarts at the end unless the scan ended:
    ''' state 9 and state 7 on the last port return early.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()

        If Me.stFSM_ric = 1 Then
            ' State 1 opens port mSerials(mSelSerials) at bauds(baudRicAut). If the open fails,
            ' the scan abandons the whole port (state 7) instead of trying the next baud rate.
            If Me.checkConnectedZGPRS_open(Me.mSerials(Me.mSelSerials), Me.bauds(Me.baudRicAut)) Then
                Me.stFSM_ric = 2
            Else
                Me.stFSM_ric = 7
            End If
        ElseIf Me.stFSM_ric = 2 Then
            Me.visualizzaMsg(My.Resources.resetZGPRS) '"Resetting modem"
            ' Sleep blocks the UI thread for one second while the reset message is shown.
            Threading.Thread.Sleep(1000)
            Me.stFSM_ric = 3
        ElseIf Me.stFSM_ric = 3 Then
            If Me.checkConnectedZGPRS_checkAT_CMUX Then
                ' VB's And is not short-circuit, so setRebootZGPRS runs even when
                ' setStartFileZGPRS fails. Either failure, or a failed CMUX check, moves on to the
                ' next baud rate (state 4).
                If Me.setStartFileZGPRS("") And Me.setRebootZGPRS() Then
                    Me.stFSM_ric = 5
                Else
                    Me.stFSM_ric = 4
                End If
            Else
                Me.stFSM_ric = 4
            End If


        ElseIf Me.stFSM_ric = 4 Then
            ' Each failed baud rate adds 10 to the bar. With four entries in bauds, a silent port
            ' moves the bar from 0 to 40, and baudRicAut reaching 4 then ends that port.
            Me.baudRicAut += 1
            Me.pbRicAut.Value += 10
            If Me.baudRicAut = Me.bauds.Length Then
                Me.stFSM_ric = 7
            Else
                Me.stFSM_ric = 6
            End If
        ElseIf Me.stFSM_ric = 5 Then
            ' The start-mode check after reboot is the only way into state 9. If it fails, the
            ' scan gives up on the whole port rather than trying further rates.
            If Me.checkConnectedZGPRS_checkAT_STARTMODESCR Then
                Me.stFSM_ric = 9
            Else
                Me.checkConnectedZGPRS_closeAT()
                Me.stFSM_ric = 7
            End If
        ElseIf Me.stFSM_ric = 6 Then
            ' State 6 closes the port and reopens it at the next rate, then repeats the CMUX check
            ' (state 3), skipping the reset message.
            If Me.checkConnectedZGPRS_closeAT Then
                If Me.checkConnectedZGPRS_open(Me.mSerials(Me.mSelSerials), Me.bauds(Me.baudRicAut)) Then
                    Me.stFSM_ric = 3
                Else
                    Me.stFSM_ric = 7
                End If
            Else
                Me.stFSM_ric = 7
            End If
        ElseIf Me.stFSM_ric = 7 Then
            ' When mSelSerials reaches mSerials.Length every port has failed. The wizard then
            ' shows the error, returns to page 2 and parks the machine in state 8 with the timer
            ' stopped.
            Me.mSelSerials += 1
            If Me.mSelSerials = Me.mSerials.Length Then

                Me.pbRicAut.Value = 100
                Me.visualizzaMsgErrore(My.Resources.NonTrovatoZGPRS) '"Non è stato trovato alcun modulo Z-GPRS"
                Me.setStato2()
                Me.stFSM_ric = 8
                Return
            Else
                ' The next port starts again from the first baud rate with an empty bar.
                Me.baudRicAut = 0
                Me.pbRicAut.Value = 0
                Me.stFSM_ric = 1
            End If
        ElseIf Me.stFSM_ric = 9 Then

            Me.pbRicAut.Value = 100
            Me.checkConnectedZGPRS_closeAT()
            ' stpAsc0_baud stores the index into bauds, not the rate itself, the same convention
            ' the manual search uses.
            Me.stpAsc0_com = Me.mSerials(Me.mSelSerials)
            Me.stpAsc0_baud = Me.baudRicAut

            setStatoConnesso()
            Me.setStato5()
            Return
        End If

        Timer1.Start()
    End Sub

    Private Sub btnRicercaMan_Click(sender As Object, e As EventArgs) Handles btnRicercaMan.Click
        offline = False
        setOffline(offline)
        setStato1()
    End Sub

    ''' <summary>
    ''' Manual search: the port and speed chosen on page 1, with the same checks as the automatic
    ''' search (open, CMUX query, start file cleared and reboot, start mode query).
    ''' </summary>
    Private Sub ricercaMan()
        Dim com As String = CStr(Me.cmbCom485.SelectedItem)
        ' The combo index serves both as the index into bauds and as the stored stpAsc0_baud, so
        ' the combo items must be in the same order as bauds.
        Dim baud As Integer = Me.cmbCom485baud.SelectedIndex
        Me.pbRicMan.Value = 0
        ' A missing port or a baud index of -1 goes straight to the failure path. The bar then
        ' marks each stage passed: 25 for open, 50 for CMUX, 75 for reboot, 100 for start mode.
        If com IsNot Nothing AndAlso baud >= 0 AndAlso Me.checkConnectedZGPRS_open(com, Me.bauds(baud)) Then
            Me.pbRicMan.Value = 25
            Me.visualizzaMsg(My.Resources.resetZGPRS)
            Threading.Thread.Sleep(1000)
            If Me.checkConnectedZGPRS_checkAT_CMUX() Then
                Me.pbRicMan.Value = 50
                If Me.setStartFileZGPRS("") And Me.setRebootZGPRS() Then
                    Me.pbRicMan.Value = 75
                    If Me.checkConnectedZGPRS_checkAT_STARTMODESCR() Then
                        Me.pbRicMan.Value = 100
                        Me.checkConnectedZGPRS_closeAT()
                        Me.stpAsc0_com = com
                        Me.stpAsc0_baud = baud
                        setStatoConnesso()
                        Me.setStato5()
                        Return
                    End If
                End If
            End If
        End If
        ' Every failing stage ends here. closeAT runs even when the port never opened.
        Me.checkConnectedZGPRS_closeAT()
        setStatoNonTrovato()
        Me.visualizzaMsgErrore(My.Resources.NonTrovatoZGPRS)
    End Sub
    ' ------------------------


#End Region


#Region "Configurazione"

    Private Sub btnNuovaCfg_Click(sender As Object, e As EventArgs) Handles btnNuovaCfg.Click
        ' Clearing confCaricata makes Back from pages 9 to 11 lead to pages 4 and 5 instead of
        ' loaded-project page 7.
        Me.confCaricata = False
        setStato4()

    End Sub

    Private Sub btnModCfg_Click(sender As Object, e As EventArgs) Handles btnModCfg.Click
        Dim ff(), msg, f As String


        Try
            ' Empties App\custom beside the INI file, then loads defaultINI for page 6. The files
            ' are deleted before loading, so a failed load leaves the folder empty and the wizard
            ' on the current page with ErrLoadFileDef.
            ff = Directory.GetFiles(Path.Combine(Path.Combine(Path.GetDirectoryName(inifile), "App"), "custom"), "*.*")
            For Each f In ff
                File.Delete(f)
            Next
            loadCfgDaFile(defaultINI)

            stato = 6
            nuovaTab()

            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            btnHome.Enabled = True
        Catch ex As Exception


            visualizzaMsgErrore(My.Resources.ErrLoadFileDef)
        End Try
    End Sub

    ''' <summary>
    ''' Like btnModCfg, in update mode: the configuration read from the module is sent back as
    ''' settings only (sendToZGPRS runs Timer4) until the menu (setStato5) clears aggiornaConf.
    ''' </summary>
    Private Sub btnUpdateConf_Click(sender As Object, e As EventArgs) Handles btnUpdateConf.Click
        btnModCfg_Click(sender, e)
        ' The flag is set even when btnModCfg_Click reported a load error.
        aggiornaConf = True
    End Sub

    ''' <summary>
    ''' New configuration from the template of the chosen type: App\TYPE\default is copied into
    ''' App\TYPE, its project file and parameters are loaded, then the pages of that type follow.
    ''' </summary>
    Private Sub btnFwb_Click(sender As Object, e As EventArgs) Handles btnFwbA1.Click, btnFwbA2.Click, btnFwbB1.Click, btnFwbB2.Click, btnFwbC.Click, btnFwbF.Click, btnFwbCustom.Click, btnFwbDratefen.Click
        Try
            ' TYPE is the button name after "btnFwb", lowercased: btnFwbDratefen gives "dratefen"
            ' and btnFwbA1 gives "a1". Button names must therefore match the folder names under
            ' App.
            Me.TYPE = CType(sender, Control).Name.Substring("btnFwb".Length).ToLower()
            Me.p = Path.Combine(Path.Combine(Path.GetDirectoryName(inifile), "App"), Me.TYPE)
            For Each f As String In Directory.GetFiles(Path.Combine(Me.p, "default"))
                ' Overwriting resets any earlier edits in App\TYPE to the factory files.
                File.Copy(f, Path.Combine(Me.p, Path.GetFileName(f)), True)
            Next
            ' Uses the first .zgprs found. If there is none, indexing (0) throws and the Catch
            ' shows ErrLoadFileDef.
            loadCfgDaFile(Directory.GetFiles(Me.p, "*.zgprs")(0))
            readAllParam()
            ' setStato11 is called without the False argument passed to it elsewhere.
            If Me.TYPE = "custom" Then
                setStato10()
            Else
                setStato11()
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef)
        End Try
    End Sub

    Private Sub btnAdvConf_Click(sender As Object, e As EventArgs) Handles btnAdvConf.Click
        Me.confCaricata = False


        Try
            loadCfgDaFile(defaultINI)

            ' advUser is set only after loading, so defaultINI is read in full. The next
            ' loadCfgDaFile takes the CMUX, baud and start settings from the combos instead and
            ' clears the flag.
            Me.advUser = True

            stato = 9  ' cosi entro nella pagina config python
            nuovaTab()

            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            btnHome.Enabled = True

        Catch ex As Exception

            visualizzaMsgErrore(My.Resources.ErrLoadFileDef)
        End Try
    End Sub

    Private Sub btnTestCfg_Click(sender As Object, e As EventArgs) Handles btnTestCfg.Click, TerminaleToolStripMenuItem2.Click

        ' The terminal opens modally.
        debugView.ShowDialog()
        ' The terminal ends hidden, not closed: Mono re-enables the forms a modal dialog disabled
        ' only when that dialog closes.
        Me.Enabled = True

    End Sub

    Private Sub setStartTest()

        ' Only starts Timer2; each test step belongs to that timer's handler.
        Me.Timer2.Start()
    End Sub


    Private Sub btnLoadFile_Click(sender As Object, e As EventArgs) Handles btnLoadFile.Click


        Dim fbd As FolderBrowserDialog
        Dim f() As String

        Try
            fbd = New FolderBrowserDialog
            fbd.Description = My.Resources.SelLoadFile '"Selezionare la cartella del file da caricare"
            fbd.RootFolder = Environment.SpecialFolder.Desktop
            If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' p changes as soon as a folder is chosen, even if no .zgprs is found there and
                ' the outer Catch then reports ErrLoadFile.
                Me.p = fbd.SelectedPath

                f = Directory.GetFiles(Me.p, "*.zgprs")
                loadCfgDaFile(f(0))

                stato = 7
                nuovaTab()


                btnIndietro.Enabled = True
                btnAvanti.Enabled = False

                ' All reads share one Try, so the first one that throws skips the rest without any
                ' message.
                Try
                    Me.resetUsers(True)
                    Me.readModemParam(True)

                    Me.readZcmdParam(True)
                    Me.readGpioParam(True)
                    Me.readGpioextRingParam(True)
                    Me.readDamParam(True)

                Catch ex As Exception
                    'Su questo log non ci pioove
                End Try
                ' Set after the reads so that Back from pages 9 to 11 returns to page 7 and Next
                ' on page 9 follows type.ini.
                Me.confCaricata = True
                Try
                    Dim ss() As String
                    ss = File.ReadAllLines(Path.Combine(Me.p, "type.ini")) 'Cerco il tipo
                    Me.TYPE = ss(0)
                Catch ex As Exception
                    ' Without a type.ini the project is treated as custom, and one is written so
                    ' later passes (btnChangeCfg, page 9) find it.
                    Me.TYPE = "custom"
                    Dim ss(1) As String
                    ss(0) = Me.TYPE
                    File.WriteAllLines(Path.Combine(Me.p, "type.ini"), ss) 'default di fabbirca

                End Try


            End If

        Catch ex As Exception

            visualizzaMsgErrore(My.Resources.ErrLoadFile)
        End Try
    End Sub

    Private Sub btnLoadS311A_Click(sender As Object, e As EventArgs) Handles btnLoadS311A.Click
        Me.pBar2.Visible = True
        ' The bar is visible only while getFromZGPRS runs.
        getFromZGPRS(Me.pBar2)
        Me.pBar2.Visible = False
    End Sub

    Private Sub btnChangeCfg_Click(sender As Object, e As EventArgs) Handles btnChangeCfg.Click
        Dim sp() As String
        Try
            ' Same type rule as Next on page 9, except that a missing type.ini is also created
            ' here as custom.
            sp = File.ReadAllLines(Path.Combine(Me.p, "type.ini"))

        Catch ex As Exception
            ReDim sp(1)
            sp(0) = "custom"
            File.WriteAllLines(Path.Combine(Me.p, "type.ini"), sp)
        End Try
        If Object.Equals(sp(0), "custom") Then
            setStato10()
        Else
            setStato11(False)
        End If
    End Sub

    ''' <summary>
    ''' The loaded project through the advanced page first (CMUX, baud, start mode); Next and Back
    ''' there already lead on by type or back to page 7 (confCaricata).
    ''' </summary>
    Private Sub btnChangeAdvCfg_Click(sender As Object, e As EventArgs) Handles btnChangeAdvCfg.Click
        setStato9()
    End Sub

    Private Sub btnSendS311A_Click(sender As Object, e As EventArgs) Handles btnSendS311A.Click
        ' Page 13 is set before the send starts so the send runs on that page.
        setstato13()

        Me.pBar1.Visible = True
        sendToZGPRS(Me.pBar1)
        Me.pBar1.Visible = False
    End Sub


    ''' <summary>
    ''' Uppercase hex left-padded with zeros to at least four digits: 255 gives "FF" and then
    ''' "00FF", while 74565 gives "12345" unchanged. A negative value gives the eight-digit two's
    ''' complement form, so -1 gives "FFFFFFFF".
    ''' </summary>
    Private Function toHexString(ByVal v As Integer) As String
        Dim s As String
        Dim i As Integer


        s = v.ToString("X")
        If (s.Length < 4) Then
            For i = 1 To 4 - s.Length
                s = "0" + s
            Next
        End If


        Return s
    End Function


    ''' <summary>
    ''' Reads the general keys from the file with fallbacks (0, and 10 for the start delay), lists
    ''' the keys of the Python section as file names, resolves each one's path and hands everything
    ''' to setProgetto. In advanced mode the CMUX, baud, start mode and delay come from the current
    ''' controls instead, and advUser is cleared, so only one load uses the controls.
    ''' </summary>
    Private Sub loadCfgDaFile(ByVal f As String)
        Dim stpPythonCMux, stpPythonAsc, stpPythonStartMode, stpPythonStartModeDelay As Integer
        Dim stpPythonStartFile, stpPythonProtezione As Integer
        Dim pythonFileNames(), pPath As String
        Dim mp, index As Integer


        If Me.advUser = False Then


            'Carico il file con la procedura di default
            stpPythonCMux = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgCMUX_enable, "0"))
            stpPythonAsc = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgCMUX_Baud, "0"))

            stpPythonStartMode = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgStartMode, "0"))
            stpPythonStartModeDelay = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgStartDelay, "10"))
            ' The two-argument INI_LEGGI returns the section's key names, and each name is then
            ' read as a key for its path.
            pythonFileNames = clsINI.INI_LEGGI(f, Me.sezPython)
            Me.pyo_files_path.Clear()

            For mp = 0 To pythonFileNames.Length - 1
                pPath = clsINI.INI_LEGGI(f, Me.sezPython, pythonFileNames(mp), "")
                'gestione modifica path
                If (pPath.StartsWith(".\")) Then
                    pPath = Path.Combine(Path.GetDirectoryName(f), Path.GetFileName(pPath.Replace("\"c, Path.DirectorySeparatorChar)))
                ElseIf Not File.Exists(pPath) Then
                    pPath = Path.Combine(Path.GetDirectoryName(f), Path.GetFileName(pPath.Replace("\"c, Path.DirectorySeparatorChar)))
                End If
                Me.pyo_files_path.Add(pPath)
            Next
            'le due istruzioni sotto devono essere eseguite nell'ordine prima start file e poi protezione
            stpPythonStartFile = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgPythonStartFile, "0"))
            stpPythonProtezione = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgPythonProtezione, "0"))

            ' pyo_files_path holds the resolved paths in the same order as the names passed here.
            Me.setProgetto(stpPythonCMux, stpPythonAsc, stpPythonStartMode, stpPythonStartModeDelay, pythonFileNames, stpPythonStartFile, stpPythonProtezione)
        Else
            index = Me.cmbCMux.SelectedIndex
            stpPythonAsc = Me.cmbAsc0Baud.SelectedIndex

            stpPythonStartMode = Me.cmbStartPython.SelectedIndex
            stpPythonStartModeDelay = CInt(Me.numDelayStartPython.Value)

            pythonFileNames = clsINI.INI_LEGGI(f, Me.sezPython)
            Me.pyo_files_path.Clear()

            For mp = 0 To pythonFileNames.Length - 1
                pPath = clsINI.INI_LEGGI(f, Me.sezPython, pythonFileNames(mp), "")
                'gestione modifica path
                If (pPath.StartsWith(".\")) Then
                    pPath = Path.Combine(Path.GetDirectoryName(f), Path.GetFileName(pPath.Replace("\"c, Path.DirectorySeparatorChar)))
                ElseIf Not File.Exists(pPath) Then
                    pPath = Path.Combine(Path.GetDirectoryName(f), Path.GetFileName(pPath.Replace("\"c, Path.DirectorySeparatorChar)))
                End If
                Me.pyo_files_path.Add(pPath)
            Next
            'le due istruzioni sotto devono essere eseguite nell'ordine prima start file e poi protezione
            stpPythonStartFile = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgPythonStartFile, "0"))
            stpPythonProtezione = CInt(clsINI.INI_LEGGI(f, Me.sezGenerale, Me.keyCfgPythonProtezione, "0"))

            Me.setProgetto(index, stpPythonAsc, stpPythonStartMode, stpPythonStartModeDelay, pythonFileNames, stpPythonStartFile, stpPythonProtezione)
            Me.advUser = False
        End If

    End Sub


    Private Sub saveCfgFile(ByVal f As String)


        ' Stores the combo indexes, not their displayed values, which is what loadCfgDaFile passes
        ' on to setProgetto.
        clsINI.INI_SCRIVI(f, Me.sezGenerale, Me.keyCfgCMUX_enable, CStr(Me.cmbCMux.SelectedIndex))
        clsINI.INI_SCRIVI(f, Me.sezGenerale, Me.keyCfgCMUX_Baud, CStr(Me.cmbAsc0Baud.SelectedIndex))
        clsINI.INI_SCRIVI(f, Me.sezGenerale, Me.keyCfgStartMode, CStr(Me.cmbStartPython.SelectedIndex))
        clsINI.INI_SCRIVI(f, Me.sezGenerale, Me.keyCfgStartDelay, CStr(Me.numDelayStartPython.Value))

        clsINI.INI_SCRIVI(f, Me.sezGenerale, Me.keyCfgPythonStartFile, CStr(Me.pyo_startInd))
        clsINI.INI_SCRIVI(f, Me.sezGenerale, Me.keyCfgPythonProtezione, CStr(Me.pyo_protezione))

        ' Tree node i is paired with pyo_files_path(i), so both lists must keep the same order and
        ' length. Paths are written as ".\name" so loadCfgDaFile resolves them next to the saved
        ' file.
        For i As Integer = 0 To Me.tvPythonFiles.Nodes(0).Nodes.Count - 1
            Dim fName As String
            fName = Me.tvPythonFiles.Nodes(0).Nodes(i).Text
            clsINI.INI_SCRIVI(f, Me.sezPython, CStr(fName), ".\" & Path.GetFileName(CStr(Me.pyo_files_path(i))))
        Next


        Dim files As String()
        Dim j As Integer
        ' Every .ini in p is listed in the Python section too (for example "type.ini" mapped to
        ' ".\type.ini"), so btnSaveCfgFile copies them with the project.
        files = Directory.GetFiles(Me.p, "*.ini")

        For j = 0 To files.Length - 1
            ' Strips p and one separator, which assumes p has no trailing separator:
            ' C:\App\a1\type.ini becomes type.ini.
            files(j) = files(j).Substring(Me.p.Length + 1)
            clsINI.INI_SCRIVI(f, Me.sezPython, CStr(files(j)), ".\" & CStr(files(j)))
        Next

    End Sub

    Private Sub Btn_InviaCfg_Click(sender As Object, e As EventArgs) Handles Btn_InviaCfg.Click
        ' A full send, also after a settings-only send left aggiornaConf set.
        aggiornaConf = False
        setstato13()

        Me.pBar1.Visible = True
        sendToZGPRS(Me.pBar1)
        Me.pBar1.Visible = False

    End Sub



    Private Sub Btn_InviaCfgRidotta_Click(sender As Object, e As EventArgs) Handles Btn_InviaCfgRidotta.Click
        ' A reduced send: aggiornaConf marks the send as settings only.
        aggiornaConf = True
        setstato13()

        Me.pBar1.Visible = True
        sendToZGPRS(Me.pBar1)
        Me.pBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Reads every file listed on the module into the INI folder (Timer5; daLeggere "" matches all).
    ''' </summary>
    Private Sub btnReadFiles_Click(sender As Object, e As EventArgs) Handles btnReadFiles.Click
        daLeggere = ""
        pBarDwn = Me.pBar1
        stFSM_get = 1
        Timer5.Start()
    End Sub


    Private Sub btnSaveCfgFile_Click(sender As Object, e As EventArgs) Handles btnSaveCfgFile.Click

        Try

            Dim fbd As FolderBrowserDialog
            Dim f, nome, roaming As String
            Dim p1() As String
            Dim sp() As String
            Dim litems() As String

            fbd = New FolderBrowserDialog
            fbd.Description = My.Resources.SelSaveFile '"Selezionare la cartella dove salvare il file"
            fbd.RootFolder = Environment.SpecialFolder.Desktop
            If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Saving into the factory per-type folders under the Personal folder is refused,
                ' which keeps btnFwb's templates untouched.
                f = fbd.SelectedPath
                roaming = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)


                If Object.Equals(f, Path.Combine(roaming, "Dratefen", "Easy-Z-GPRS", "App", "a1")) Or
                    Object.Equals(f, Path.Combine(roaming, "Dratefen", "Easy-Z-GPRS", "App", "a2")) Or
                    Object.Equals(f, Path.Combine(roaming, "Dratefen", "Easy-Z-GPRS", "App", "b1")) Or
                    Object.Equals(f, Path.Combine(roaming, "Dratefen", "Easy-Z-GPRS", "App", "b2")) Or
                    Object.Equals(f, Path.Combine(roaming, "Dratefen", "Easy-Z-GPRS", "App", "c")) Or
                    Object.Equals(f, Path.Combine(roaming, "Dratefen", "Easy-Z-GPRS", "App", "f")) Or
                    Object.Equals(f, Path.Combine(roaming, "Dratefen", "Easy-Z-GPRS", "App", "custom")) Then
                    visualizzaMsgErrore(My.Resources.ErrSaveFile)
                    Return
                End If

                ' The file is named after the chosen folder: a folder called Plant1 gives
                ' app_zgprs_Plant1.zgprs.
                nome = "app_zgprs_" & Path.GetFileName(f) & ".zgprs"
                'salvo il file nella sezione    
                saveCfgFile(Path.Combine(f, nome))

                ' Reads back the key names just written; a file is copied only if one of these
                ' names contains its file name.
                sp = clsINI.INI_LEGGI(Path.Combine(f, nome), Me.sezPython)

                ' Scans only the top level of the current project folder p.
                For Each filePath As String In My.Computer.FileSystem.GetFiles(
            p, FileIO.SearchOption.SearchTopLevelOnly, "*.*")

                    For Each item As String In sp

                        ' A substring match, so a key like "main.pyo_old" also matches main.pyo. A
                        ' file matched by several keys is copied again, overwriting the earlier
                        ' copy.
                        If item.Contains(Path.GetFileName(filePath)) Then
                            ' Files whose name ends in "zgprs" are skipped, so the source
                            ' project's own file is not copied next to the new one.
                            If Not Object.Equals("zgprs", filePath.Substring(filePath.Length - 5, 5)) Then
                                File.Copy(filePath, Path.Combine(f, Path.GetFileName(filePath)), True)
                            End If
                        End If

                    Next
                Next

            End If

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile) '"Si è verificato un errore nella scrittura"
        End Try
    End Sub


#End Region


End Class
