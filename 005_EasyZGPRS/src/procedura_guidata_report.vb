' Builds the printable configuration report and drives the step-by-step read of files from the
' connected terminal. buildReportZGPRS fills the report object ds: it takes each label from
' My.Resources and each value from a wizard control, and it branches on the device TYPE to decide
' which sections get filled. The two report buttons both call showReport. Timer3_Tick is a state
' machine keyed on stFSM_get that runs one step per tick. It opens the port, reads the files,
' walks lsScript with the shared index delFSind, reads the device configuration and, for "custom",
' reads the .pyo scripts in a second pass. Any failure sends it to state 30, which closes the link
' and stops the sequence.
Imports System.Windows.Forms
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing

Partial Public Class procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every report field is set either from a resource label or from a control's current value.
    ''' When a feature is disabled, both its value fields get rpAbilitatoOFF, so the report shows a
    ''' uniform off marker rather than leftover control values. Fields belonging to sections that
    ''' the current TYPE skips keep whatever ds already held.
    ''' </summary>
    Private Sub buildReportZGPRS(ByRef ds As clsReportZGPRS)
        Dim i As Integer

        ' Major, Minor and Build are joined with no separator, so version 1.2.3 becomes "V123".
        Dim swVers As String = String.Format("V{0}{1}{2}",
                                             My.Application.Info.Version.Major,
                                             My.Application.Info.Version.Minor,
                                             My.Application.Info.Version.Build)

        ds.dsVersione = My.Application.Info.ProductName & " " & swVers    'versione easy
        ds.dsTitolo = My.Resources.rpTitoloZGPRS                                                    'configurazione terminale
        ' The pattern is fixed to 24-hour time followed by day/month/year, e.g. "14:05
        ' 03/09/2024". In a .NET custom format, the slashes are replaced by the current culture's
        ' date separator.
        ds.dsData = My.Resources.rpData & DateTime.Now.ToString("HH:mm dd/MM/yyyy")                 'data

        ds.dsInfoCmuxEn = My.Resources.rpInfoCmuxEn
        ' SelectedItem is Nothing when the combo has no selection, so the report then gets Nothing
        ' for this value.
        ds.dsStpCmuxEn = cmbCMux.SelectedItem
        ds.dsInfoCmuxBaud = My.Resources.rpInfoCmuxBaud
        ds.dsStpCmuxBaud = cmbAsc0Baud.SelectedItem

        ' Only these device types get the general, clock, alarm, output and external I/O sections.
        ' Any other TYPE, such as "custom", skips straight to the Python script section at the
        ' end.
        If TYPE = "a1" Or TYPE = "a2" Or TYPE = "b1" Or TYPE = "b2" Or TYPE = "c" Or TYPE = "f" Or TYPE = "dratefen" Then
            'info generali
            ds.dsInfoPIN = My.Resources.rpPIN                                                       'PIN Number è
            ds.dsStpPIN = txtFwbPIN.Text

            ds.dsInfoModemList = My.Resources.rpModemList
            ds.dsInfoCentroServizi = My.Resources.rpCentroServizi                                   'Numero Centro Servizi
            ds.dsStpCentroServizi = txtFwbCS.Text

            ds.dsInfoGprsApn = My.Resources.rpGprsApn                                               'APN
            ds.dsStpGprsApn = txtFwbGPRSAPN.Text

            ds.dsInfoGprsIp = My.Resources.rpGprsIp                                                 'IP
            ds.dsStpGprsIp = txtFwbGPRSIP.Text

            ds.dsInfoSMTPserver = My.Resources.rpSMTPserver                                         'SMTP server
            ds.dsStpSMTPserver = txtFwbSMTPserver.Text

            ds.dsInfoSMTPsender = My.Resources.rpSMTPsender                                         'SMTP sender
            ds.dsStpSMTPsender = txtFwbSMTPsender.Text

            ds.dsInfoSMTPuser = My.Resources.rpSMTPuser                                             'SMTP user
            ds.dsStpSMTPuser = txtFwbSMTPuser.Text

            ds.dsInfoSMTPpsw = My.Resources.rpSMTPpsw                                               'SMTP psw
            ds.dsStpSMTPpsw = txtFwbSMTPpsw.Text

            ds.dsInfoUserList = My.Resources.rpUserList                                             'lista utenti abilitati
            ds.dsInfoAdmPW = My.Resources.rpAdmPW                                                   'Password Admin
            ds.dsStpAdmPW = txtAdmPw.Text
            ds.dsInfoAdmNum = My.Resources.rpAdmNum                                                 'Numero Admin
            ds.dsStpAdmNum = txtAdmNum.Text
            ' Each line of the user list becomes one entry. An empty box yields a single empty
            ' string, and a trailing newline adds an empty last entry.
            Dim utenti() As String = Split(userList.Text, vbNewLine)
            ds.dsStpUtenti = utenti
            ds.dsInfoImpostazioneUtenti = My.Resources.rpImpostUtenti                               'Impostazione utenti autorizzati
            ds.dsInfoImpoOrologio = My.Resources.rpImpoOrologio                                     'Orologio
            If checkSms.Checked = True Then
                ds.dsInfoSmsAvvio = My.Resources.rpSmsAvvioON                                           'SMS all'avvio
            Else
                ds.dsInfoSmsAvvio = My.Resources.rpSmsAvvioOFF                                          'SMS all'avvio
            End If
            If checkSync.Checked = True Then
                ds.dsInfoSincroPrimoSms = My.Resources.rpSincroPrimoSmsON                               'Sinchro col primo sms
            Else
                ds.dsInfoSincroPrimoSms = My.Resources.rpSincroPrimoSmsOFF                              'Sinchro col primo sms
            End If

            ds.dsInfoGMT = My.Resources.rpGMT                                                       'Fuso orario
            ds.dsStpGMT = comboGMT.SelectedItem

            ds.dsInfoSyncNTP = My.Resources.rpSyncNTP                                               'Sincronizzazione NTP
            ds.dsStpSyncNTP = comboGiorniSync.SelectedItem                                          'Ogni quanti giorni
            ' SelectedIndex is converted to Boolean, so any nonzero index is True, including -1
            ' for no selection. Only the first entry (index 0) leaves the server list and its
            ' label unset.
            If comboGiorniSync.SelectedIndex Then
                ' The split is on commas with no trimming, so "a, b" gives "a" and " b" with a
                ' leading space.
                Dim servers() As String = Split(ntpServer.Text, ",")
                ds.dsStpServerNTP = servers
                ds.dsInfoNTPList = My.Resources.rpNTPList                                           'Server disponibili
            End If

            ' The daylight-saving choice goes straight into an Info field, with no resource label
            ' paired with it.
            ds.dsInfoOraLegale = comboLegale.SelectedItem                                           'Ora Legale

            If checkSyncBoot.Checked = True Then
                ds.dsInfoSyncAvvio = My.Resources.rpSyncAvvioON                                         'Sincronizza all'avvio
            Else
                ds.dsInfoSyncAvvio = My.Resources.rpSyncAvvioOFF                                        'Sincronizza all'avvio
            End If

            ds.dsInfoConfAllarmi = My.Resources.rpConfAllarmi                                       'CONFIGURAZIONE ALLARMI
            ds.dsInfoAllarme1 = My.Resources.rpAllarme1                                             'Allarme 1
            ds.dsInfoAllarme2 = My.Resources.rpAllarme2                                             'Allarme 2

            ds.dsInfoStatoNormale = My.Resources.rpStatoNormale                                     'stato normale allarme
            ds.dsInfoRitardoAttiva = My.Resources.rpRitardoAttiva                                   'Ritardo di attivazione (s)
            ds.dsInfoInvioRientro = My.Resources.rpInvioRientro                                     'Invio al rientro
            ds.dsInfoInibizione = My.Resources.rpInibizione                                         'Inibizione (gg/hh)
            ds.dsInfoStatoAllarme = My.Resources.rpStatoAllarme
            ' For an enabled alarm, the numeric controls' Value is assigned directly. For a
            ' disabled alarm, each value field gets the OFF text instead of a number.
            If checkAbilitato1.Checked = True Then
                ds.dsInfoAllarmeAbilitato1 = My.Resources.rpAbilitatoON
                ds.dsStpStatoNormale1 = comboNormale1.SelectedItem
                ds.dsStpRitardoAttivaz1 = numRitardo1.Value
                If checkRitorno1.Checked = True Then
                    ds.dsStpNotificaRientro1 = My.Resources.rpAbilitatoON
                Else
                    ds.dsStpNotificaRientro1 = My.Resources.rpAbilitatoOFF
                End If
                ds.dsStpInibizioneAl1 = numInib1.Value
            Else
                ds.dsInfoAllarmeAbilitato1 = My.Resources.rpAbilitatoOFF
                ds.dsStpStatoNormale1 = My.Resources.rpAbilitatoOFF
                ds.dsStpRitardoAttivaz1 = My.Resources.rpAbilitatoOFF
                ds.dsStpNotificaRientro1 = My.Resources.rpAbilitatoOFF
                ds.dsStpInibizioneAl1 = My.Resources.rpAbilitatoOFF
            End If

            ' This mirrors alarm 1 exactly, with the second set of controls.
            If checkAbilitato2.Checked = True Then
                ds.dsInfoAllarmeAbilitato2 = My.Resources.rpAbilitatoON
                ds.dsStpStatoNormale2 = comboNormale2.SelectedItem
                ds.dsStpRitardoAttivaz2 = numRitardo2.Value
                If checkRitorno2.Checked = True Then
                    ds.dsStpNotificaRientro2 = My.Resources.rpAbilitatoON
                Else
                    ds.dsStpNotificaRientro2 = My.Resources.rpAbilitatoOFF
                End If
                ds.dsStpInibizioneAl2 = numInib2.Value
            Else
                ds.dsInfoAllarmeAbilitato2 = My.Resources.rpAbilitatoOFF
                ds.dsStpStatoNormale2 = My.Resources.rpAbilitatoOFF
                ds.dsStpRitardoAttivaz2 = My.Resources.rpAbilitatoOFF
                ds.dsStpNotificaRientro2 = My.Resources.rpAbilitatoOFF
                ds.dsStpInibizioneAl2 = My.Resources.rpAbilitatoOFF
            End If

            ds.dsInfoConfUscite = My.Resources.rpConfUscite                                         'CONFIGURAZIONE USCITE
            ds.dsInfoUscita1 = My.Resources.rpUscita1                                               'uscita 1
            ds.dsInfoUscita2 = My.Resources.rpUscita2                                               'uscita 2

            ds.dsInfoChiusuraUscita = My.Resources.rpChiusuraUscita                                 'Chiusura uscita
            ds.dsInfoRitardoChiusura = My.Resources.rpRitardoChiusura                               'Ritardo chiusura (ms)
            ds.dsInfoAperturaUscita = My.Resources.rpAperturaUscita                                 'Apertura uscita
            ds.dsInfoRitardoApertura = My.Resources.rpRitardoApertura                               'Ritardo apertura (ms)
            ds.dsInfoComandabileSms = My.Resources.rpComandabileSms                                 'Comandabile via SMS
            ds.dsInfoInversioneLogica = My.Resources.rpInversioneLogica                             'Inversione logica

            ' Closing and opening each have their own checkbox per output. The delay is shown only
            ' when its checkbox is set; otherwise the delay slot also shows OFF.
            If checkChiuso1.Checked = True Then
                ds.dsStpChiusuraUscita1 = My.Resources.rpAbilitatoON
                ds.dsStpRitardoChiusura1 = numRitardoChiusura1.Value
            Else
                ds.dsStpChiusuraUscita1 = My.Resources.rpAbilitatoOFF
                ds.dsStpRitardoChiusura1 = My.Resources.rpAbilitatoOFF
            End If
            If checkChiuso2.Checked = True Then
                ds.dsStpChiusuraUscita2 = My.Resources.rpAbilitatoON
                ds.dsStpRitardoChiusura2 = numRitardoChiusura2.Value
            Else
                ds.dsStpChiusuraUscita2 = My.Resources.rpAbilitatoOFF
                ds.dsStpRitardoChiusura2 = My.Resources.rpAbilitatoOFF
            End If

            ' These are the opening settings for outputs 1 and 2, handled the same way as the
            ' closing settings above.
            If checkAperto1.Checked = True Then
                ds.dsStpAperturaUscita1 = My.Resources.rpAbilitatoON
                ds.dsStpRitardoApertura1 = numRitardoApertura1.Value
            Else
                ds.dsStpAperturaUscita1 = My.Resources.rpAbilitatoOFF
                ds.dsStpRitardoApertura1 = My.Resources.rpAbilitatoOFF
            End If
            If checkAperto2.Checked = True Then
                ds.dsStpAperturaUscita2 = My.Resources.rpAbilitatoON
                ds.dsStpRitardoApertura2 = numRitardoApertura2.Value
            Else
                ds.dsStpAperturaUscita2 = My.Resources.rpAbilitatoOFF
                ds.dsStpRitardoApertura2 = My.Resources.rpAbilitatoOFF
            End If

            ' The SMS-command and inverted-logic flags below have no delay value, so only the
            ' ON/OFF text is set.
            If checkComandabileSms1.Checked = True Then
                ds.dsStpComandabileSms1 = My.Resources.rpAbilitatoON
            Else
                ds.dsStpComandabileSms1 = My.Resources.rpAbilitatoOFF
            End If
            If checkComandabileSms2.Checked = True Then
                ds.dsStpComandabileSms2 = My.Resources.rpAbilitatoON
            Else
                ds.dsStpComandabileSms2 = My.Resources.rpAbilitatoOFF
            End If

            If checkInversa1.Checked = True Then
                ds.dsStpInversioneLogica1 = My.Resources.rpAbilitatoON
            Else
                ds.dsStpInversioneLogica1 = My.Resources.rpAbilitatoOFF
            End If
            If checkInversa2.Checked = True Then
                ds.dsStpInversioneLogica2 = My.Resources.rpAbilitatoON
            Else
                ds.dsStpInversioneLogica2 = My.Resources.rpAbilitatoOFF
            End If

            ds.dsInfoConfAllarmiEsterni = My.Resources.rpAllarmiEst                                 'CONFIGURAZIONE ALLARMI ESTERNI
            ds.dsInfoNumeroAllarme = My.Resources.rpNumeroAllarme                                   'Numero Allarme

            ' Only "a2" has external alarms. They are read from gpioext.ini in folder p, and file
            ' rows 3 to 18 (zero-based) become alarms 0 to 15: i=0 reads row 3 and i=15 reads row
            ' 18. The file must exist and hold at least 19 lines, or ReadAllLines or the indexing
            ' throws.
            If TYPE = "a2" Then
                Dim allIniFileRow() As String = File.ReadAllLines(Path.Combine(p, "gpioext.ini"))
                ' A VB upper bound of 15 gives 16 slots, indices 0 through 15.
                Dim allarmiExt(15) As String
                For i = 0 To 15
                    allarmiExt(i) = allIniFileRow(i + 3)
                Next
                ds.dsStpAllarmiEst = allarmiExt
            Else
                ' Other types get a one-element array holding an empty string, so the report
                ' always receives a non-empty array.
                Dim allarmiExt(0) As String
                allarmiExt(0) = ""
                ds.dsStpAllarmiEst = allarmiExt
            End If

            ds.dsInfoConfUsciteEsterne = My.Resources.rpUsciteEst                                   'CONFIGURAZIONE USCITE ESTERNE
            ds.dsInfoNumeroUscita = My.Resources.rpNumeroUscita                                     'Numero Uscita

            ' The file is read again for the outputs. Rows 19 to 26 follow directly after the
            ' alarm rows 3 to 18, so the file needs at least 27 lines.
            If TYPE = "a2" Then
                Dim uscIniFileRow() As String = File.ReadAllLines(Path.Combine(p, "gpioext.ini"))
                ' An upper bound of 7 gives 8 external outputs, mapped i=0 to row 19 through i=7
                ' to row 26.
                Dim usciteExt(7) As String
                For i = 0 To 7
                    usciteExt(i) = uscIniFileRow(i + 19)
                Next
                ds.dsStpUsciteEst = usciteExt
            Else
                Dim usciteExt(0) As String
                usciteExt(0) = ""
                ds.dsStpUsciteEst = usciteExt
            End If

            ' Logging and FTP upload apply only to "c", "f" and "dratefen".
            If TYPE = "c" Or TYPE = "f" Or TYPE = "dratefen" Then
                ds.dsInfoConfLogging = My.Resources.rpConfLogging                                   'LOGGING
                ds.dsInfoCampioniOra = My.Resources.rpCampioniOra                                   'Campione ogni (Min)
                ds.dsStpCampioniOra = comboCampionamento.SelectedItem

                ds.dsInfoInvioFTP = My.Resources.rpInvioFTP                                         'INVIO AUTOMATICO VIA FTP
                ds.dsInfoOrarioInvioFTP = My.Resources.rpOrarioInvioFTP                             'Ore invio FTP
                ds.dsInfoServerFTP = My.Resources.rpServerFTP                                       'SERVER FTP
                ds.dsInfoPortaFTP = My.Resources.rpPortaFTP                                         'Porta
                ds.dsInfoUtenteFTP = My.Resources.rpUtenteFTP                                       'Utente
                ds.dsInfoPwFTP = My.Resources.rpPwFTP                                               'Password
                ds.dsInfoLogfileFTP = My.Resources.rpLogfileFTP                                     'Log file

                ' The send hour is reported even when FTP is disabled, unlike the fields set in
                ' the branch below.
                ds.dsStpOrarioInvioFTP = comboOrarioInvio.SelectedItem

                ' When FTP is off, the port field gets text instead of the numeric port.
                If checkAbilitaFtp.Checked = True Then
                    ds.dsStpInvioFTP = My.Resources.rpAbilitatoON
                    ds.dsStpServerFTP = txtFtpServer.Text
                    ds.dsStpPortaFTP = numFtpPorta.Value
                    ds.dsStpUtenteFTP = txtFtpUtente.Text
                    ds.dsStpPwFTP = txtFtpPassword.Text
                    ds.dsStpLogfileFTP = txtPercorsoFile.Text
                Else
                    ds.dsStpInvioFTP = My.Resources.rpAbilitatoOFF
                    ds.dsStpServerFTP = My.Resources.rpAbilitatoOFF
                    ds.dsStpPortaFTP = My.Resources.rpAbilitatoOFF
                    ds.dsStpUtenteFTP = My.Resources.rpAbilitatoOFF
                    ds.dsStpPwFTP = My.Resources.rpAbilitatoOFF
                    ds.dsStpLogfileFTP = My.Resources.rpAbilitatoOFF
                End If

                ' Counters exist only on "f", and this check is nested so it runs only inside the
                ' logging branch.
                If TYPE = "f" Then
                    'CONFIGURAZIONE CONTATORI
                    ds.dsInfoContatore1 = My.Resources.rpContatore1                                     'Contatore 1
                    ds.dsInfoContatore2 = My.Resources.rpContatore2                                     'Contatore 2
                    ds.dsInfoContatore3 = My.Resources.rpContatore3                                     'Contatore 3
                    ds.dsInfoContatore4 = My.Resources.rpContatore4                                     'Contatore 4
                    ds.dsInfoContatore5 = My.Resources.rpContatore5                                     'Contatore 5
                    ds.dsInfoConfContatori = My.Resources.rpConfContatori                                   'CONFIGURAZIONE CONTATORI
                    ds.dsInfoInvioSms = My.Resources.rpInvioSms                                         'Invio giornaliero SMS
                    If checkSmsGiornaliero.Checked = True Then
                        ds.dsStpInvioSms = My.Resources.rpAbilitatoON
                    Else
                        ds.dsStpInvioSms = My.Resources.rpAbilitatoOFF

                    End If
                    ds.dsInfoNumContatore = My.Resources.rpNumContatore                                 'Numerazione contatore
                    ds.dsInfoStatoLogging = My.Resources.rpStatoLogging                                 'Stato logging
                    ds.dsInfoValoreIniziale = My.Resources.rpValoreIniziale                             'Valore iniziale(lt)

                    ' Initial counter values are reported whatever the counter's enabled state.
                    ds.dsStpCont1 = numContatore1.Value
                    ds.dsStpCont2 = numContatore2.Value
                    ds.dsStpCont3 = numContatore3.Value
                    ds.dsStpCont4 = numContatore4.Value
                    ds.dsStpCont5 = numContatore5.Value

                    If checkCounter1.Checked = True Then
                        ds.dsStpStato1 = My.Resources.rpAbilitatoON
                    Else
                        ds.dsStpStato1 = My.Resources.rpAbilitatoOFF
                    End If
                    If checkCounter2.Checked = True Then
                        ds.dsStpStato2 = My.Resources.rpAbilitatoON
                    Else
                        ds.dsStpStato2 = My.Resources.rpAbilitatoOFF
                    End If
                    If checkCounter3.Checked = True Then
                        ds.dsStpStato3 = My.Resources.rpAbilitatoON
                    Else
                        ds.dsStpStato3 = My.Resources.rpAbilitatoOFF
                    End If
                    If checkCounter4.Checked = True Then
                        ds.dsStpStato4 = My.Resources.rpAbilitatoON
                    Else
                        ds.dsStpStato4 = My.Resources.rpAbilitatoOFF
                    End If
                    If checkCounter5.Checked = True Then
                        ds.dsStpStato5 = My.Resources.rpAbilitatoON
                    Else
                        ds.dsStpStato5 = My.Resources.rpAbilitatoOFF
                    End If
                End If
            End If
            ' "b1" and "b2" use their own FTP controls and the separate B-suffixed report fields,
            ' so they do not overwrite the logging-section FTP fields.
            If TYPE = "b1" Or TYPE = "b2" Then
                ds.dsInfoServerFTPB = My.Resources.rpServerFTP                                      '#invio via FTP
                ds.dsInfoPortaFTPB = My.Resources.rpPortaFTP
                ds.dsInfoUtenteFTPB = My.Resources.rpUtenteFTP
                ds.dsInfoPwFTPB = My.Resources.rpPwFTP
                ds.dsStpServerFTPB = txtFTPserverB.Text
                ds.dsStpPortaFTPB = numFTPport.Value
                ds.dsStpUtenteFTPB = txtFTPuserB.Text
                ds.dsStpPwFTPB = txtFTPpswB.Text
                ds.dsInfoConfB = My.Resources.rpConfB                                               '#configurazione
                ds.dsInfoModalitaB = My.Resources.rpModalitaB
                ds.dsInfoNomefileB = My.Resources.rpNomefileB
                ds.dsInfoRitardoB = My.Resources.rpRitardoB
                ds.dsStpModalitaB = cmbModeB.SelectedItem
                ds.dsStpNomefileB = txtFTPfileB.Text
                ds.dsStpRitardoB = numTsB.Value

            End If

        End If
        'configurazione avvio script python
        ds.dsInfoMode = My.Resources.rpInfoMode
        ' The Python start settings below are filled for every TYPE, including those skipped by
        ' the big branch above.
        ds.dsStpMode = cmbStartPython.SelectedItem

        ds.dsInfoDelay = My.Resources.rpInfoDelay
        ds.dsStpDelay = numDelayStartPython.Value

        'PROTEZIONE
        ds.dsInfoPyoProt = My.Resources.rpInfoPyoProt
        ' Protection uses dedicated enable/disable texts rather than the generic ON/OFF pair.
        If chkPythonProtezione.Checked = True Then
            ds.dsStpPyoProt = My.Resources.rpStpPyoProtEnable
        Else
            ds.dsStpPyoProt = My.Resources.rpStpPyoProtDisable
        End If

        'pyo trovati
        Dim scriptPath(pyo_files_path.Count - 1) As String
        ' With an upper bound of Count - 1, zero scripts gives empty arrays and the loop does not
        ' run.
        Dim scriptCmt(pyo_files_path.Count - 1) As String
        For i = 0 To pyo_files_path.Count - 1
            scriptPath(i) = pyo_files_path(i)
            ' Only the script at pyo_startInd is marked as the start script and every other one
            ' gets an empty comment. If pyo_startInd is outside the list, none is marked.
            If i = pyo_startInd Then
                scriptCmt(i) = My.Resources.rpPyoStart
            Else
                scriptCmt(i) = ""
            End If
        Next
        ds.dsStpPyo = scriptPath
        ds.dsStpPyoCmt = scriptCmt
        ds.dsInfoPythonList = My.Resources.rpPythonList

    End Sub

    ''' <summary>
    ''' Both report buttons produce the same report.
    ''' </summary>
    Private Sub btnReport2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport2.Click
        showReport()
    End Sub

    Private Sub btnReport1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport1.Click
        showReport()
    End Sub


    ''' <summary>
    ''' Stopping the timer first and restarting it at the end means the next step is scheduled only
    ''' one interval after the current step finishes, however long its serial I/O takes. The states
    ''' advance 1→2→3→4→7, then →5 for most types, or →8→9→10→5 for "custom".
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim sript As String
        Dim percorso As String
        Dim isPyo As Boolean
        Timer3.Stop()
        ' In state 1 the port named by stpAsc0_com is opened, with the baud rate looked up in
        ' bauds by the stored index.
        If stFSM_get = 1 Then
            'apertura com
            pBarDwn.Value = 0
            pBarDwn.Visible = True
            If checkConnectedZGPRS_open(stpAsc0_com, bauds(stpAsc0_baud)) = True Then
                stFSM_get = 2
            Else
                stFSM_get = 30
            End If
        ElseIf stFSM_get = 2 Then
            'entra in modalità scrittura
            pBarDwn.Value = 5
            ' In state 2, success moves to state 3 and failure sends the sequence to the error
            ' state 30.
            If readFilesZGPRS() = True Then
                stFSM_get = 3
            Else
                stFSM_get = 30
            End If

        ElseIf stFSM_get = 3 Then
            'file dal download
            delFSind = 0
            ' State 3 resets the shared index before the file loop, because state 9 reuses the
            ' same delFSind.
            stFSM_get = 4

        ElseIf stFSM_get = 4 Then
            'file di configurazione

            If delFSind = lsScript.Count Then
                ' When lsScript is empty, this exits at once because delFSind starts equal to
                ' Count, so the progress division below never runs with a zero count.
                stFSM_get = 7
            Else
                sript = lsScript(delFSind)
                ' The match is a case-sensitive substring test, so any name containing ".pyo" is
                ' deferred to the second pass.
                isPyo = sript.Contains(".pyo")
                If Not isPyo Then
                    percorso = Path.Combine(p, sript)
                    ' On failure delFSind stays where it is and the sequence jumps to state 30,
                    ' abandoning the remaining files.
                    If readFileZGPRS(sript, percorso) = True Then
                        delFSind = delFSind + 1
                        ' Progress fills the range 15 to 100 over the list. For example, after 2
                        ' of 4 files it is 15 + 0.5 * 85 = 57.5, and assigning that to the integer
                        ' Value rounds it to 58.
                        pBarDwn.Value = 15 + (delFSind / lsScript.Count) * 85
                    Else
                        stFSM_get = 30
                    End If
                Else
                    ' A .pyo entry is skipped but still counted, so the progress still reaches 100
                    ' at the end of the list.
                    delFSind = delFSind + 1
                    pBarDwn.Value = 15 + (delFSind / lsScript.Count) * 85

                End If
            End If


        ElseIf stFSM_get = 5 Then
            'esca da modalità scrittura
            If checkConnectedZGPRS_closeAT() = True Then
                ' State 5 closes the AT session. On success the completion routine runs, and Exit
                ' Sub skips the restart at the bottom, which ends the ticking.
                stFSM_get = 6
                pBarDwn.Visible = False
                If TYPE = "custom" Then
                    fineLetturaCustom()
                Else
                    fineLettura()
                End If
                ' The end state: the timer stays stopped, as after state 30.
                Exit Sub
            Else
                stFSM_get = 30
            End If

        ElseIf stFSM_get = 7 Then
            'device
            If readDeviceConf() Then
                ' After the device configuration, only "custom" goes on to read the .pyo scripts;
                ' every other type goes directly to closing.
                If TYPE = "custom" Then
                    stFSM_get = 8
                Else
                    stFSM_get = 5
                End If
            Else
                stFSM_get = 30
            End If

        ElseIf stFSM_get = 8 Then
            'script python
            visualizzaMsg(My.Resources.caricarePyo)
            ' State 8 tells the user that the scripts are being loaded and restarts the index for
            ' the second pass over the same list.
            stFSM_get = 9
            delFSind = 0

        ElseIf stFSM_get = 9 Then
            'file di configurazione
            If delFSind = lsScript.Count Then
                stFSM_get = 10
            Else
                sript = lsScript(delFSind)
                isPyo = sript.Contains(".pyo")
                ' This is the reverse filter of state 4: only .pyo entries are read here, and the
                ' others are counted and skipped.
                If isPyo Then
                    percorso = Path.Combine(p, sript)
                    If readFileZGPRS(sript, percorso) = True Then
                        delFSind = delFSind + 1
                        ' Progress restarts at 0 and spans the full range. For example, 1 of 4
                        ' gives 25.
                        pBarDwn.Value = 0 + (delFSind / lsScript.Count) * 100
                    Else
                        stFSM_get = 30
                    End If
                Else
                    delFSind = delFSind + 1
                    pBarDwn.Value = 0 + (delFSind / lsScript.Count) * 100

                End If
            End If
        ElseIf stFSM_get = 10 Then
            ' The next state is set before copiaPyo runs, so the tick after the copy closes the
            ' session.
            stFSM_get = 5
            copiaPyo()
        ElseIf stFSM_get = 30 Then
            ' The close result is ignored because the sequence is already failing. Exiting without
            ' restarting the timer stops the machine, and running it again needs stFSM_get set
            ' back to 1 and Timer3 started.
            checkConnectedZGPRS_closeAT()
            visualizzaMsg(My.Resources.nonCaricaFiles)
            pBarDwn.Visible = False
            Exit Sub
        End If
        ' Every state that neither finishes nor fails reaches this line and schedules the next
        ' step.
        Timer3.Start()
    End Sub


End Class
