' Drives the wizard's work with the module: loading a project from disk, reading the module's
' files over serial, writing .ini files and settings back, and setting up the pages and the script
' list. Both timer handlers here run one state per tick. Each stops its timer on entry and
' restarts it at the end unless it reached a final state, so steps never overlap and the form
' stays responsive between them. Most AT helpers share one exchange: drain old replies, send the
' command, then poll replies until OK, an error or 5 seconds. The script list lives both in
' pyo_files_path and under the tree's root, and most handlers here change both at the same
' position; pyo_startInd indexes that order, and p is the shared project folder that
' readDeviceConf and getFromZGPRS reassign.
Imports System.Threading

Partial Public Class procedura_guidata
	Inherits System.Windows.Forms.Form

#Region "Lettura configurazione"

	''' <summary>
	''' Takes the module type from the first line of type.ini in p and stores it in [TYPE], then
	''' moves every top-level file of p into &lt;folder of inifile&gt;\App\&lt;type&gt; and points p
	''' there. Each file is first cut at any line that is exactly "OK": for every such line the file
	''' is rewritten with the lines before it, so with several the last wins, e.g. a,OK,b,OK ends as
	''' a,OK,b. Returns True when all of it ran; any exception gives False, possibly after some
	''' files were already moved.
	''' </summary>
	Private Function readDeviceConf() As Object
		Try
			Dim righe As String()
			Try
				righe = IO.File.ReadAllLines(IO.Path.Combine(p, "type.ini"))
			Catch ex As Exception
				' With type.ini unreadable the type becomes custom and the file is recreated, so
				' the next run reads it.
				righe = New String(1) {}
				righe(0) = "custom"
				IO.File.WriteAllLines(IO.Path.Combine(p, "type.ini"), righe)
			End Try
			Dim cartellaApp As String = IO.Path.Combine(IO.Path.Combine(IO.Path.GetDirectoryName(inifile), "App"), righe(0))
			[TYPE] = righe(0)
			' The file list is taken before the loop, so deleting moved files does not disturb it;
			' type.ini is among them and is moved too.
			For Each nomeFile As String In My.Computer.FileSystem.GetFiles(p, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
				Dim contenuto As String() = IO.File.ReadAllLines(nomeFile)
				For i As Integer = 0 To contenuto.Length - 1
					If (Equals(contenuto(i), "OK")) Then
						Dim nuovo As String() = New String(i - 1) {}
						For j As Integer = 0 To i - 1
							nuovo(j) = contenuto(j)
						Next
						IO.File.WriteAllLines(nomeFile, nuovo)
					End If
				Next
				' For custom the files are already in App\custom: nothing to move.
				If cartellaApp <> IO.Path.GetDirectoryName(nomeFile) Then
					' Copy overwrites a file of the same name in the type folder; an exception
					' here jumps past Delete, so the source is removed only after a successful
					' copy.
					IO.File.Copy(nomeFile, IO.Path.Combine(cartellaApp, IO.Path.GetFileName(nomeFile)), True)
					IO.File.Delete(nomeFile)
				End If
				p = cartellaApp
			Next
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Registers every top-level file of p in section sezPython of the first file listed in p, or
	''' in p\default when p is empty, with its name as key and a path relative to the folder as
	''' value, e.g. main.pyo = .\main.pyo.
	''' </summary>
	Private Sub copiaPyo()
		Dim files As String() = IO.Directory.GetFiles(p, "*.*")
		If (files.Length = 0) Then
			files = IO.Directory.GetFiles(IO.Path.Combine(p, "default"), "*.*")
		End If
		For Each nomeFile As String In My.Computer.FileSystem.GetFiles(p, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
			INI_SCRIVI(files(0), sezPython, IO.Path.GetFileName(nomeFile), ".\" & IO.Path.GetFileName(nomeFile))
		Next
	End Sub

	''' <summary>
	''' Finishes loading a project: the first *.zgprs in p, or in p\default when p has none, fills
	''' the pages, then page 7 is shown with only Back enabled.
	''' </summary>
	Private Sub fineLettura()
		visualizzaMsg(My.Resources.caricaFiles)
		Try
			Dim files As String() = IO.Directory.GetFiles(p, "*.zgprs")
			If (files.Length = 0) Then
				files = IO.Directory.GetFiles(IO.Path.Combine(p, "default"), "*.zgprs")
			End If
			' Any exception from here on, including no .zgprs in either folder, lands in the outer
			' Catch and marks the configuration as not loaded.
			loadCfgDaFile(files(0))
			stato = 7
			nuovaTab()
			btnIndietro.Enabled = True
			btnAvanti.Enabled = False
			' Read failures of the module parameters are ignored and the project still counts as
			' loaded, as when a project is opened from a folder.
			Try
			resetUsers(True)
			readModemParam(True)
			readZcmdParam(True)
			readGpioParam(True)
			readGpioextRingParam(True)
			readDamParam(True)
			Catch ex2 As Exception

			End Try
		Catch ex As Exception
			confCaricata = False
			visualizzaMsgErrore(My.Resources.nonCaricaFiles)
			Exit Sub
		End Try
		' Set only when loading succeeded; the Catch above returns before reaching it.
		confCaricata = True
	End Sub

	''' <summary>
	''' Loads a custom project: the template default\app_zgprs_custom.zgprs under p, then each .pyo
	''' and then each .ini at the top of p, appended to pyo_files_path and under the tree's root at
	''' the same positions.
	''' </summary>
	Private Sub fineLetturaCustom()
		Try
			loadCfgDaFile(IO.Path.Combine(p, IO.Path.Combine("default", "app_zgprs_custom.zgprs")))
			For Each filePyo As String In My.Computer.FileSystem.GetFiles(p, FileIO.SearchOption.SearchTopLevelOnly, "*.pyo")
				pyo_files_path.Add(filePyo)
				tvPythonFiles.Nodes(0).Nodes.Add(IO.Path.GetFileName(filePyo))
			Next
			For Each fileIni As String In My.Computer.FileSystem.GetFiles(p, FileIO.SearchOption.SearchTopLevelOnly, "*.ini")
				pyo_files_path.Add(fileIni)
				tvPythonFiles.Nodes(0).Nodes.Add(IO.Path.GetFileName(fileIni))
			Next
			' Reached only when the template loaded and the files were listed; confCaricata is set
			' after the Try.
			stato = 7
			nuovaTab()
			btnIndietro.Enabled = True
			btnAvanti.Enabled = False
			visualizzaMsg(My.Resources.Setstart)
		Catch ex As Exception
			confCaricata = False
			visualizzaMsgErrore(My.Resources.nonCaricaFiles)
			Exit Sub
		End Try
		confCaricata = True
	End Sub

#End Region

#Region "Eventi"

	Private Sub btnTornaMenuCfg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTornaMenuCfg.Click
		' Back at the menu, as in setStato5: a settings-only send does not carry over to the next job.
		aggiornaConf = False
		stato = 5
		nuovaTab()
		btnAvanti.Enabled = False
		btnIndietro.Enabled = True
	End Sub

	''' <summary>
	''' Reading machine stepped by Timer5: 1 opens the port, 2 lists the module's files, 3 and 4
	''' copy each listed file whose name contains daLeggere, one per tick, to the same name beside
	''' inifile, and 5 closes the port and ends in 6. Any failure goes to 30, which closes the port
	''' and reports the error. The bar goes 0, 15, 20 and up to 80 during the copy.
	''' </summary>
	Private Sub Timer5_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer5.Tick
		' Stopped on entry so a slow step is not re-entered; only the final states 6 and 30 exit
		' without restarting it.
		Timer5.Stop()
		If (stFSM_get = 1) Then
			pBarDwn.Value = 0
			pBarDwn.Visible = True

			If (checkConnectedZGPRS_open(stpAsc0_com, bauds(stpAsc0_baud))) Then
				stFSM_get = 2
			Else
				stFSM_get = 30
			End If
		ElseIf (stFSM_get = 2) Then
			If (readFilesZGPRS() = True) Then
				stFSM_get = 3
			Else
				stFSM_get = 30
			End If
			pBarDwn.Value = 15
		ElseIf (stFSM_get = 3) Then
			delFSind = 0
			stFSM_get = 4
		ElseIf (stFSM_get = 4) Then
			' Checked before indexing, so an empty list goes straight to state 5 and the progress
			' formula never divides by zero.
			If (delFSind = lsScript.Count) Then
				stFSM_get = 5
				pBarDwn.Value = 20
			Else
				Dim file As String = CStr(lsScript.Item(delFSind))
				If (file.Contains(daLeggere)) Then
					If (readFileZGPRS(file, IO.Path.Combine(IO.Path.GetDirectoryName(inifile), file))) Then
						delFSind += 1

						' Progress spans 20 to 80 over the listed files; e.g. 2 of 4 done gives 20
						' + 60 * 0.5 = 50.
						pBarDwn.Value = 20 + (80 - 20) * (delFSind / lsScript.Count)
					Else
						stFSM_get = 30
					End If
				Else
					' Names not containing daLeggere are skipped but still counted, so the bar
					' reaches 80 when the list ends.
					delFSind += 1
					pBarDwn.Value = 20 + (80 - 20) * (delFSind / lsScript.Count)
				End If
			End If

		ElseIf (stFSM_get = 5) Then
			visualizzaMsg(My.Resources.caricaFiles)
			If (checkConnectedZGPRS_closeAT()) Then
				stFSM_get = 6
				pBarDwn.Visible = False
				Exit Sub
			Else
				stFSM_get = 30
			End If
		ElseIf (stFSM_get = 30) Then
			checkConnectedZGPRS_closeAT()
			visualizzaMsg(My.Resources.nonCaricaFiles)
			pBarDwn.Visible = False
			Exit Sub
		End If

		Timer5.Start()
	End Sub

	''' <summary>
	''' Writing machine for a settings update, stepped by Timer4: open the port (1), wait (2), query
	''' CMUX and reboot (13), list the module's files (3), keep the .ini ones (4) and delete them
	''' (5). It then lists the local .ini files of p (6) and sends them (7), sets the start script
	''' and SELINT (8), the start mode (9) and CMUX (10), and reboots and closes (11) before showing
	''' page 8. Any failure, or the stop button, leads to 30, which closes the port, reports the
	''' error and also returns to page 8.
	''' </summary>
	Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
		Timer4.Stop()
		If (stFSM_dwn = 1) Then
			' Emptied at the start of each run, since state 6 only appends to it.
			lsIniDaCaricare.Clear()
			pBarDwn.Value = 0
			pBarDwn.Visible = True
			btnStopFwb.Visible = True
			' Menu and help stay locked until state 11 or 30 unlocks them.
			bloccaUI(True)

			If (checkConnectedZGPRS_open(stpAsc0_com, bauds(stpAsc0_baud))) Then
				stFSM_dwn = 2
			Else
				stFSM_dwn = 30
			End If
		ElseIf (stFSM_dwn = 2) Then
			pBarDwn.Value = 5
			visualizzaMsg(My.Resources.resetZGPRS)
			' Sleep holds the form's thread for the whole second before the CMUX query.
			System.Threading.Thread.Sleep(1000)
			stFSM_dwn = 13
		ElseIf (stFSM_dwn = 3) Then
			If (readFilesZGPRS()) Then
				stFSM_dwn = 4
			Else
				stFSM_dwn = 30
			End If
		ElseIf (stFSM_dwn = 4) Then
			delFSind = 0

			'ricerca tutti i file che hanno estensione .ini
			Dim i3 As Integer = 0
			' The bound is read once, so the loop runs once per original name; i3 advances only
			' past kept names, so after a removal the name that moved into slot i3 is tested on
			' the next pass. Contains keeps any name with .ini anywhere in it.
			For i As Integer = 0 To lsScript.Count - 1
				Dim tmp As String = lsScript.Item(i3).ToString()
				If (tmp.Contains(".ini") = False) Then
					'se il file non ha estensione .ini
					lsScript.Remove(lsScript.Item(i3))
				Else
					i3 += 1
				End If
			Next

			stFSM_dwn = 5
		ElseIf (stFSM_dwn = 5) Then
			If (delFSind = lsScript.Count) Then
				stFSM_dwn = 6
			Else
				' Each kept .ini file is deleted from the module with #DSCRIPT, one per tick.
				If (removeFileZGPRS(lsScript.Item(delFSind))) Then
					delFSind += 1
					' Deleting fills 15 to 25: e.g. 1 of 2 deleted gives 15 + 10 * 0.5 = 20.
					pBarDwn.Value = 15 + (25 - 15) * (delFSind / lsScript.Count)
				Else
					stFSM_dwn = 30
				End If
			End If

		ElseIf (stFSM_dwn = 6) Then
			dwnInd = 0
			stFSM_dwn = 7
			'creazione lista file ini da caricare
			For Each fileIni As String In My.Computer.FileSystem.GetFiles(p, FileIO.SearchOption.SearchTopLevelOnly, "*.ini")
				lsIniDaCaricare.Add(IO.Path.GetFileName(fileIni))
			Next

		ElseIf (stFSM_dwn = 7) Then
			If (dwnInd = lsIniDaCaricare.Count) Then
				stFSM_dwn = 8
			Else
				If (sendFileZGPRS(lsIniDaCaricare.Item(dwnInd), IO.Path.Combine(p, CStr(lsIniDaCaricare.Item(dwnInd))))) Then
					dwnInd += 1

					' Sending fills 25 to 90; e.g. 1 of 2 gives 25 + 65 * 0.5 = 57.5, which the
					' Integer Value rounds to 58.
					pBarDwn.Value = 25 + (90 - 25) * (dwnInd / lsIniDaCaricare.Count)
				Else
					stFSM_dwn = 30
				End If
			End If
		ElseIf (stFSM_dwn = 8) Then
			' The start script is the text of the root's child at pyo_startInd, so that index must
			' address an existing child.
			If (setStartFileZGPRS(tvPythonFiles.Nodes(0).Nodes(pyo_startInd).Text)) Then
				If (setZGPRS_SELINT()) Then
					stFSM_dwn = 9
				Else
					stFSM_dwn = 30
				End If
			Else
				stFSM_dwn = 30
			End If
			pBarDwn.Value = 95
		ElseIf (stFSM_dwn = 9) Then
			' The combo's index is sent as the start mode and the numeric box's value as the
			' delay.
			If (setZGPRS_STARTMODESCR(cmbStartPython.SelectedIndex, numDelayStartPython.Value)) Then
				stFSM_dwn = 10
			Else
				stFSM_dwn = 30
			End If
			pBarDwn.Value = 98
		ElseIf (stFSM_dwn = 10) Then
			' The CMUX combo's index is sent as the enable flag, and the selected ASC0 baud index
			' becomes a rate through bauds.
			If (setZGPRS_CMUX(cmbCMux.SelectedIndex, bauds(cmbAsc0Baud.SelectedIndex))) Then
				stFSM_dwn = 11
			Else
				stFSM_dwn = 30
			End If
			pBarDwn.Value = 100
		ElseIf (stFSM_dwn = 11) Then
			' And evaluates both sides, so the port is closed even when the reboot command fails;
			' the error state then closes it again.
			If (setRebootZGPRS() And checkConnectedZGPRS_closeAT()) Then
				visualizzaMsg(My.Resources.sendOk)
				stFSM_dwn = 12
				pBarDwn.Visible = False
				btnStopFwb.Visible = False
				bloccaUI(False)
				setStato8()
				Exit Sub
			Else
				stFSM_dwn = 30
			End If
		ElseIf (stFSM_dwn = 13) Then
			'chiusura modalitá speciale per mandare gli AT alla zgprs dopo il suo riavvio
			If (checkConnectedZGPRS_checkAT_CMUX()) Then
				' The query's reply has refreshed stpAsc0_cmuxon and stpAsc0_cmuxbaud before the
				' reboot; the file list is read only after it, in state 3.
				If (setRebootZGPRS()) Then
					stFSM_dwn = 3
				Else
					stFSM_dwn = 30
				End If
			Else
				stFSM_dwn = 30
			End If
		ElseIf (stFSM_dwn = 30) Then
			checkConnectedZGPRS_closeAT()

			visualizzaMsgErrore(My.Resources.sendErr)

			pBarDwn.Visible = False
			btnStopFwb.Visible = False
			bloccaUI(False)
			setStato8()
			Exit Sub
		End If
		Timer4.Start()
	End Sub

	''' <summary>
	''' Prepares the serial link: stops a running Telit CMUX and reopens comName at baud with 8 data
	''' bits, no parity, one stop bit and RTS handshake. It then attaches the port to mModem with
	''' its reply handler on. True means only that these calls did not throw; no command is
	''' exchanged with the module here. On an exception the port is closed if it opened.
	''' </summary>
	Private Function checkConnectedZGPRS_open(ByRef comName As String, ByVal baud As Integer) As Boolean
		Try
			If (isRunningTelitCMUX()) Then
				stopTelitCMUX()
			End If
			If (mCom.Serial_isOpen()) Then
				mCom.Serial_Close()
			End If
			mCom.setLog(mLog)
			mCom.Serial_Open(comName, baud, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 3000, IO.Ports.Handshake.RequestToSend)
			mModem.Modem_setSerial(mCom)
			mModem.EnableRxHandler(True)
			mModem.Set_Modem_Config("", "", "", 5000)
			Return True
		Catch ex As Exception
			If (mCom.Serial_isOpen()) Then
				mCom.Serial_Close()
			End If
			Return False
		End Try
	End Function

	''' <summary>
	''' Asks #CMUXSCR? up to three times, reading one reply 300 ms after each request. A reply such
	''' as "#CMUXSCR: 1,3" is split after the colon into " 1" and "3"; 0 in the first field clears
	''' stpAsc0_cmuxon and any other value sets it, and the second field goes to stpAsc0_cmuxbaud.
	''' Leftover replies are then drained. Fewer than two fields or non-numeric ones throw and give
	''' False, as do three replies without the prefix.
	''' </summary>
	Private Function checkConnectedZGPRS_checkAT_CMUX() As Boolean
		Try
			For tentativo As Integer = 1 To 3
				Dim risposta As String = ""
				mModem.Send_AT("#CMUXSCR?")
				System.Threading.Thread.Sleep(300)
				risposta = mModem.Get_Next_Reply()
				If (risposta.StartsWith("#CMUXSCR")) Then
					Dim valori As String = risposta.Substring(risposta.IndexOf(":") + 1)
					Dim campi As String() = valori.Split(","c)
					Dim cmuxOn As Integer = CInt(campi(0))
					Dim cmuxBaud As Integer = CInt(campi(1))
					If (cmuxOn = 0) Then
						stpAsc0_cmuxon = False
					Else
						stpAsc0_cmuxon = True
					End If
					stpAsc0_cmuxbaud = cmuxBaud
					cleanReplies()
					Return True
				End If
			Next
			Return False
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Same exchange for #STARTMODESCR?: e.g. "#STARTMODESCR: 2,10" stores 2 in stpAsc0_startmode
	''' and 10 in stpAsc0_startdelay.
	''' </summary>
	Private Function checkConnectedZGPRS_checkAT_STARTMODESCR() As Boolean
		Try
			For tentativo As Integer = 1 To 3
				Dim risposta As String = ""
				mModem.Send_AT("#STARTMODESCR?")
				System.Threading.Thread.Sleep(300)
				risposta = mModem.Get_Next_Reply()
				If (risposta.StartsWith("#STARTMODESCR")) Then
					Dim valori As String = risposta.Substring(risposta.IndexOf(":") + 1)
					Dim campi As String() = valori.Split(","c)
					Dim startMode As Integer = CInt(campi(0))
					Dim startDelay As Integer = CInt(campi(1))
					stpAsc0_startmode = startMode
					stpAsc0_startdelay = startDelay
					cleanReplies()
					Return True
				End If
			Next
			Return False
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Drains queued replies until Get_Next_Reply returns the empty string, so a later wait cannot
	''' match an answer to an earlier command.
	''' </summary>
	Private Sub cleanReplies()
		Do
		Loop While mModem.Get_Next_Reply() <> ""
	End Sub

	''' <summary>
	''' Waits up to 5 s (Set_Modem_Config) for the line attesa: True; ERROR or no reply: False. The
	''' other lines received meanwhile go to righe when it is given.
	''' </summary>
	Private Function attendiRiga(ByVal attesa As String, ByVal righe As List(Of String)) As Boolean
		' The deadline is fixed when the wait starts; replies that keep arriving do not extend it.
		Dim fine As DateTime = DateTime.Now.AddMilliseconds(5000)
		Do While DateTime.Now < fine
			Dim r As String = mModem.Get_Next_Reply()
			If (r = attesa) Then
				Return True
			ElseIf (r = "ERROR" Or r.StartsWith("+CME ERROR")) Then
				Return False
			ElseIf (r = "") Then
				' Empty means nothing queued yet; with 100 ms pauses the queue is polled about 50
				' times before the deadline.
				System.Threading.Thread.Sleep(100)
			ElseIf (righe IsNot Nothing) Then
				righe.Add(r)
			End If
		Loop
		Return False
	End Function

	''' <summary>
	''' Sends one command (without "AT") and waits for its OK. Never throws: the timers call it
	''' outside any Try.
	''' </summary>
	Private Function comandoAT(ByVal cmd As String, Optional ByVal righe As List(Of String) = Nothing) As Boolean
		Try
			cleanReplies()
			mModem.Send_AT(cmd)
			Return attendiRiga("OK", righe)
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' The script the module runs at start; "" clears it.
	''' </summary>
	Private Function setStartFileZGPRS(ByVal nome As String) As Boolean
		Return comandoAT(String.Format("#ESCRIPT=""{0}""", nome))
	End Function

	Private Function setRebootZGPRS() As Boolean
		Return comandoAT("#REBOOT")
	End Function

	Private Function removeFileZGPRS(ByVal nome As String) As Boolean
		' #DSCRIPT deletes the named file on the module; the helper reports only whether OK
		' arrived.
		Return comandoAT(String.Format("#DSCRIPT=""{0}""", nome))
	End Function

	Private Function setZGPRS_SELINT() As Boolean
		Return comandoAT("#SELINT=2")
	End Function

	Private Function setZGPRS_STARTMODESCR(ByVal mode As Integer, ByVal delay As Integer) As Boolean
		Return comandoAT(String.Format("#STARTMODESCR={0},{1}", mode, delay))
	End Function

	Private Function setZGPRS_CMUX(ByVal enable As Integer, ByVal baud As Integer) As Boolean
		Return comandoAT(String.Format("#CMUXSCR={0},{1}", enable, baud))
	End Function

	''' <summary>
	''' Fills lsScript with the names of the files on the module (#LSCRIPT: "name",size).
	''' </summary>
	Private Function readFilesZGPRS() As Boolean
		' A line such as #LSCRIPT: "main.pyo",1024 splits on quotes into #LSCRIPT: , main.pyo and
		' ,1024, so element 1 is the name. lsScript is cleared only after the command succeeded,
		' so a failed listing keeps the previous names.
		Dim righe As New List(Of String)
		If Not comandoAT("#LSCRIPT", righe) Then
			Return False
		End If
		lsScript.Clear()
		For Each r As String In righe
			If (r.StartsWith("#LSCRIPT:") And r.Contains("""")) Then
				lsScript.Add(r.Split(""""c)(1))
			End If
		Next
		Return True
	End Function

	''' <summary>
	''' Writes the local file to the module as dev: the bytes follow the "&gt;&gt;&gt;" prompt. A .pyo is
	''' stored hidden while the scripts are protected.
	''' </summary>
	Private Function sendFileZGPRS(ByVal dev As String, ByVal local As String) As Boolean
		Try
			Dim dati As Byte() = IO.File.ReadAllBytes(local)
			Dim nascosto As Integer = 0
			' The hidden flag is 1 only for .pyo names with protection on, so .ini files are
			' stored visible.
			If (pyo_protezione <> 0 And dev.EndsWith(".pyo")) Then
				nascosto = 1
			End If
			cleanReplies()
			' The size given is dati.Length, the exact number of bytes written after the prompt.
			mModem.Send_AT(String.Format("#WSCRIPT=""{0}"",{1},{2}", dev, dati.Length, nascosto))
			If Not attendiRiga(">>>", Nothing) Then
				Return False
			End If
			' The raw bytes go straight to the port, not through Send_AT.
			mCom.Serial_Send(dati)
			Return attendiRiga("OK", Nothing)
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' The lines of the module's file dev (between "&lt;&lt;&lt;" and OK); Nothing when it cannot be read.
	''' </summary>
	Private Function leggiFileZGPRS(ByVal dev As String) As List(Of String)
		Dim righe As New List(Of String)
		If Not comandoAT(String.Format("#RSCRIPT=""{0}""", dev), righe) Then
			Return Nothing
		End If
		' Lines before "<<<" are dropped, and the final OK is absent because attendiRiga returns
		' on it; e.g. <<<, a, b gives GetRange(1, 2) = a, b.
		Dim inizio As Integer = righe.IndexOf("<<<")
		If (inizio < 0) Then
			Return Nothing
		End If
		Return righe.GetRange(inizio + 1, righe.Count - inizio - 1)
	End Function

	''' <summary>
	''' The module's copy of dev has the lines of the local file (blank lines and outer spaces
	''' ignored).
	''' </summary>
	Private Function verifyFileZGPRS(ByVal dev As String, ByVal local As String) As Boolean
		Try
			Dim remoto As List(Of String) = leggiFileZGPRS(dev)
			If (remoto Is Nothing) Then
				Return False
			End If
			' Only the local side is trimmed and stripped of blank lines; the remote lines are
			' compared as received, in order and count.
			Dim locale As String() = IO.File.ReadAllLines(local).Select(Function(r) r.Trim()).Where(Function(r) r <> "").ToArray()
			Return locale.SequenceEqual(remoto)
		Catch ex As Exception
			Return False
		End Try
	End Function

	Private Function readFileZGPRS(ByVal dev As String, ByVal local As String) As Boolean
		Try
			Dim remoto As List(Of String) = leggiFileZGPRS(dev)
			If (remoto Is Nothing) Then
				Return False
			End If
			' Overwrites local with the received lines; a missing folder raises and gives False.
			IO.File.WriteAllLines(local, remoto.ToArray())
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Closes the port and then collects mLog's entries; any exception gives False. Both machines
	''' call it on their success and error paths.
	''' </summary>
	Private Function checkConnectedZGPRS_closeAT() As Boolean
		Try
			mCom.Serial_Close()
			Dim date_log As DateTime() = New DateTime() {}
			Dim msg_log As String() = New String() {}
			If (mLog IsNot Nothing) Then
				mLog.getLogs(date_log, msg_log)
			End If
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Aborts the automatic port search: page 2 with Back disabled, the search machine reset to 0,
	''' the port closed and Timer1 stopped.
	''' </summary>
	Private Sub btnStopRicAut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStopRicAut.Click
		stato = 2
		nuovaTab()
		btnAvanti.Enabled = False
		btnIndietro.Enabled = False
		btnHome.Enabled = True
		stFSM_ric = 0
		checkConnectedZGPRS_closeAT()
		Timer1.Stop()
	End Sub

#End Region

#Region "Tab per GUI"

	''' <summary>
	''' First page: only Next is enabled.
	''' </summary>
	Private Sub setStato0()
		stato = 0
		nuovaTab()
		btnAvanti.Enabled = True
		btnIndietro.Enabled = False
		btnHome.Enabled = False
	End Sub

	Private Sub setStato2()
		stato = 2
		nuovaTab()
		btnAvanti.Enabled = False
		btnIndietro.Enabled = True
		btnHome.Enabled = True
	End Sub

	''' <summary>
	''' Menu and help locked while the module is being written; the page buttons are set by the
	''' pages (setstato13 disables them, setStato8 enables them).
	''' </summary>
	Private Sub bloccaUI(ByVal b As Boolean)
		MenuStrip1.Enabled = Not b
		btnHelp.Enabled = Not b
	End Sub

	Private Sub setStato1()
		stato = 1
		nuovaTab()
		btnAvanti.Enabled = True
		btnIndietro.Enabled = True
		btnHome.Enabled = True
		setFromINI()
	End Sub

	''' <summary>
	''' Clearing the items drops the port selection, so the first port is chosen whenever one
	''' exists; the baud combo keeps an earlier choice and falls back to its first item.
	''' </summary>
	Private Sub setFromINI()
		'lettura da file ini: per ora niente da leggere

		cmbCom485.Items.Clear()
		cmbCom485.Items.AddRange(mCom.Get_Serial())
		' mSerials gets the port list from a second call.
		mSerials = mCom.Get_Serial()
		If (cmbCom485.SelectedIndex < 0 And cmbCom485.Items.Count > 0) Then
			cmbCom485.SelectedIndex = 0
		End If
		If (cmbCom485baud.SelectedIndex < 0) Then
			cmbCom485baud.SelectedIndex = 0
		End If
	End Sub

	Private Sub saveStato1()
		'salvataggio su file ini: per ora non c'e' niente da salvare

	End Sub

	Private Sub btnSetPrgTelitSerialPortMux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub setStato5()
		aggiornaConf = False
		stato = 5
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = False
		btnHome.Enabled = True
	End Sub

	''' <summary>
	''' Starts the automatic search with all three buttons disabled. With no serial port the wizard
	''' returns to page 0; otherwise a running CMUX is stopped and Timer1 runs the search from state
	''' 1 with baud index 0 and an empty bar.
	''' </summary>
	Private Sub setStato3()
		stato = 3
		nuovaTab()
		btnAvanti.Enabled = False
		btnIndietro.Enabled = False
		btnHome.Enabled = False

		mSelSerials = 0
		mSerials = mCom.Get_Serial()
		If (mSerials.Length = 0) Then
			'Modem non connesso
			setStato0()
		Else
			If (isRunningTelitCMUX()) Then
				stopTelitCMUX()
			End If

			stFSM_ric = 1
			baudRicAut = 0
			pbRicAut.Value = 0

			Timer1.Start()
		End If
	End Sub

	''' <summary>
	''' Shows a loaded project: cmux_en 0 selects item 0 and any other value item 1, while cmux_baud
	''' and start_mode are used directly as combo indexes. This matches the writing machine, which
	''' sends the start-mode index as it is and the baud index through bauds. The tree is rebuilt
	''' with one child per pyo_files entry, the one at start_file in red.
	''' </summary>
	Private Sub setProgetto(ByRef cmux_en As Integer, ByRef cmux_baud As Integer, ByRef start_mode As Integer, ByRef start_delay As Integer, ByRef pyo_files As String(), ByRef start_file As Integer, ByRef pyo_prot As Integer)
		If (cmux_en = 0) Then
			cmbCMux.SelectedIndex = 0
		Else
			cmbCMux.SelectedIndex = 1
		End If

		cmbAsc0Baud.SelectedIndex = cmux_baud
		cmbStartPython.SelectedIndex = start_mode
		numDelayStartPython.Value = start_delay

		pyo_startInd = start_file
		pyo_protezione = pyo_prot
		'Reset della treeView
		tvPythonFiles.Nodes.Clear()
		tvPythonFiles.Nodes.Add("/")

		For i As Integer = 0 To pyo_files.Length - 1     'Ciclo per inserire i nodi figli nella TreeView
			tvPythonFiles.Nodes(0).Nodes.Add(pyo_files(i))
		Next

		For i As Integer = 0 To pyo_files.Length - 1
			If (i = pyo_startInd) Then
				tvPythonFiles.Nodes(0).Nodes(i).ForeColor = Color.Red
			Else
				tvPythonFiles.Nodes(0).Nodes(i).ForeColor = Color.White
			End If
		Next

		' Any nonzero pyo_prot shows as protection on.
		If (pyo_protezione = 0) Then
			chkPythonProtezione.Checked = False
		Else
			chkPythonProtezione.Checked = True
		End If
	End Sub

	Private Sub setStato9()
		stato = 9
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
	End Sub

	Private Sub setStato10()
		stato = 10
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
		tvPythonFiles.ExpandAll()
	End Sub

	''' <summary>
	''' Page shown after a send, successful or not: Next disabled and both progress controls hidden.
	''' </summary>
	Private Sub setStato8()
		stato = 8
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = False
		btnHome.Enabled = True
		pBar1.Visible = False
		btnStopFwb.Visible = False
	End Sub

	''' <summary>
	''' With b True the page gets its defaults. The two handlers are called directly because
	''' assigning a value a control already has raises no change event, and they keep the operator
	''' fields and the PIN box in step.
	''' </summary>
	Private Sub setStato11(Optional ByVal b As Boolean = True)
		stato = 11
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
		btnStopFwb.Visible = False

		If (b) Then
			txtFwbSMTPsender.Text = "zgprs@sender.example"
			cmbFwbOperatore.SelectedIndex = 1
			cmbFwbOperatore_SelectedIndexChanged(Nothing, Nothing)
			chkFwbPIN.Checked = False
			CheckBox1_CheckedChanged(Nothing, Nothing)
		End If
	End Sub

	''' <summary>
	''' Service centre and APN of the chosen operator, from the INI sections of the same name (key =
	''' the item's text); a missing key leaves the box as it is.
	''' </summary>
	Private Sub cmbFwbOperatore_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbFwbOperatore.SelectedIndexChanged
		' A cleared list gives -1, and there is nothing to look up.
		If (cmbFwbOperatore.SelectedIndex < 0) Then
			Exit Sub
		End If
		Dim operatore As String = CStr(cmbFwbOperatore.SelectedItem)
		txtFwbCS.Text = INI_LEGGI(inifile, sezCentroServizi, operatore, txtFwbCS.Text)
		txtFwbGPRSAPN.Text = INI_LEGGI(inifile, sezGPRS, operatore, txtFwbGPRSAPN.Text)
	End Sub

	Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFwbPIN.CheckedChanged
		txtFwbPIN.Enabled = chkFwbPIN.Checked
	End Sub

	''' <summary>
	''' Synchronised with the first SMS, the clock takes the network's local time: no daylight
	''' saving setting (setstato16 shows it again).
	''' </summary>
	Private Sub checkSync_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkSync.CheckedChanged
		comboLegale.Visible = Not checkSync.Checked
		Label127.Visible = Not checkSync.Checked
	End Sub

	''' <summary>
	''' A disabled alarm has no normal state, delay, return message or inhibit (the report prints
	''' them OFF).
	''' </summary>
	Private Sub checkAbilitato1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkAbilitato1.CheckedChanged
		abilitaControlli(checkAbilitato1.Checked, comboNormale1, numRitardo1, checkRitorno1, numInib1)
	End Sub

	Private Sub checkAbilitato2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkAbilitato2.CheckedChanged
		abilitaControlli(checkAbilitato2.Checked, comboNormale2, numRitardo2, checkRitorno2, numInib2)
	End Sub

	Private Sub checkAbilitatoEst_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkAbilitatoEst.CheckedChanged
		abilitaControlli(checkAbilitatoEst.Checked, comboNormaleEst, numRitardoEst, checkRitornoEst, numInibizioneEst)
	End Sub

	''' <summary>
	''' A delay is set only for the switching that is enabled (close or open).
	''' </summary>
	Private Sub checkChiuso1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkChiuso1.CheckedChanged
		numRitardoChiusura1.Enabled = checkChiuso1.Checked
	End Sub

	Private Sub checkChiuso2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkChiuso2.CheckedChanged
		numRitardoChiusura2.Enabled = checkChiuso2.Checked
	End Sub

	Private Sub checkChiusoOut_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkChiusoOut.CheckedChanged
		numRitardoChiusuraOut.Enabled = checkChiusoOut.Checked
	End Sub

	Private Sub checkAperto1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkAperto1.CheckedChanged
		numRitardoApertura1.Enabled = checkAperto1.Checked
	End Sub

	Private Sub checkAperto2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkAperto2.CheckedChanged
		numRitardoApertura2.Enabled = checkAperto2.Checked
	End Sub

	Private Sub checkApertoOut_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkApertoOut.CheckedChanged
		numRitardoAperturaOut.Enabled = checkApertoOut.Checked
	End Sub

	''' <summary>
	''' An output commanded by SMS is called by its name.
	''' </summary>
	Private Sub checkComandabileSms1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkComandabileSms1.CheckedChanged
		txtConfOut1.Enabled = checkComandabileSms1.Checked
	End Sub

	Private Sub checkComandabileSms2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkComandabileSms2.CheckedChanged
		txtConfOut2.Enabled = checkComandabileSms2.Checked
	End Sub

	Private Sub checkSmsOut_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkSmsOut.CheckedChanged
		txtLabelOut.Enabled = checkSmsOut.Checked
	End Sub

	''' <summary>
	''' The FTP server, port, account and file are used only with FTP upload on (the report prints
	''' them OFF); the send time is kept.
	''' </summary>
	Private Sub checkAbilitaFtp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles checkAbilitaFtp.CheckedChanged
		abilitaControlli(checkAbilitaFtp.Checked, txtFtpServer, numFtpPorta, txtFtpUtente, txtFtpPassword, txtPercorsoFile)
	End Sub

	''' <summary>
	''' Sets Enabled on every control given; with none it does nothing.
	''' </summary>
	Private Sub abilitaControlli(ByVal b As Boolean, ByVal ParamArray controlli() As Control)
		For Each c As Control In controlli
			c.Enabled = b
		Next
	End Sub

	''' <summary>
	''' Another external alarm (1-16) or output (1-8): the page is kept for the previous one, then
	''' the chosen one is shown.
	''' </summary>
	Private Sub comboAlarmNum_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboAlarmNum.SelectedIndexChanged
		If (comboAlarmNum.SelectedIndex < 0) Then
			Exit Sub
		End If
		' Saved before alarmNo changes, so the page goes to the alarm it was showing; index 0 is
		' alarm 1.
		saveAlarmA2()
		alarmNo = comboAlarmNum.SelectedIndex + 1
		readAlarmA2()
	End Sub

	Private Sub comboOutNum_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboOutNum.SelectedIndexChanged
		If (comboOutNum.SelectedIndex < 0) Then
			Exit Sub
		End If
		' Same order for outputs: the page is saved under the old outNo before the new one is
		' read.
		saveoutA2()
		outNo = comboOutNum.SelectedIndex + 1
		readoutA2()
	End Sub

	Private Sub setStato4()
		stato = 4
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = False
		btnHome.Enabled = True

		ZC16DI = False
	End Sub

	Private Sub setstato12()
		stato = 12
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
		Try
			' A failing INI read leaves the field empty.
			txtAdmPw.Text = INI_LEGGI(inifile, sezADM, "PASSWORD", "")
		Catch ex As Exception
			txtAdmPw.Text = ""
		End Try
	End Sub

	Private Sub setstato13()
		stato = 13
		nuovaTab()
		btnIndietro.Enabled = False
		btnAvanti.Enabled = False
		btnHome.Enabled = False

	End Sub

	Private Sub setstato14()
		stato = 14
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
	End Sub

	Private Sub setstato15()
		stato = 15
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
	End Sub

	Private Sub setstato16()
		stato = 16
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
		comboLegale.Visible = True
		Label127.Visible = True
	End Sub

	Private Sub setstato17()
		stato = 17
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
	End Sub

	Private Sub setstato18()
		stato = 18
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
	End Sub

	Private Sub setstato19()
		stato = 19
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
		btnStopFwb.Visible = False

		' alarmNo and the page are set before the combo. If SelectedIndex then changes, the
		' handler saves the page just read back into alarm 1 and reads it again, so nothing is
		' lost.
		alarmNo = 1
		readAlarmA2()
		comboAlarmNum.SelectedIndex = 0
	End Sub

	Private Sub setstato20()
		stato = 20
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
		btnStopFwb.Visible = False

		' Same order as for alarms: output 1 is read before the combo moves to index 0.
		outNo = 1
		readoutA2()
		comboOutNum.SelectedIndex = 0
	End Sub

	Private Sub setstato21()
		stato = 21
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True


		' Type f takes the send time as hour and minute; other types choose it from
		' comboOrarioInvio.
		If ([TYPE] = "f") Then
			labelOraF.Visible = True
			labelMinF.Visible = True
			numMinutiF.Visible = True
			numOraF.Visible = True

			comboOrarioInvio.Visible = False
		Else
			labelOraF.Visible = False
			labelMinF.Visible = False
			numMinutiF.Visible = False
			numOraF.Visible = False

			comboOrarioInvio.Visible = True
		End If
	End Sub

	Private Sub setstato22()
		stato = 22
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
	End Sub

	Private Sub setstato23()
		stato = 23
		nuovaTab()
		btnIndietro.Enabled = True
		btnAvanti.Enabled = True
		btnHome.Enabled = True
	End Sub

#End Region

#Region "Python"

	''' <summary>
	''' Clears both copies of the script list together and points the start script at the first
	''' slot.
	''' </summary>
	Private Sub btnPythonDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPythonDelAll.Click
		tvPythonFiles.Nodes(0).Nodes.Clear()
		pyo_files_path.Clear()
		pyo_startInd = 0
	End Sub

	Private Sub btnPythonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPythonAdd.Click
		Try
			Dim ofd As New System.Windows.Forms.OpenFileDialog
			ofd.CheckFileExists = True
			ofd.Multiselect = False    'Disabilitazione selezione multipla
			ofd.Title = My.Resources.SelLoadFilePython
			ofd.InitialDirectory = p    'Imposto come path di root la diretory
			ofd.Filter = "Python (*.pyo) |*.pyo"    'Imposta come filtro solo file pyo
			If (ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
				'Estrai il nome File
				Dim tmp As String = ofd.FileName
				' Added to pyo_files_path and the tree at the same new position, with the path as
				' selected; a failed copy into p is ignored and the entry stays.
				pyo_files_path.Add(tmp)
				tvPythonFiles.Nodes(0).Nodes.Add(IO.Path.GetFileName(tmp))

				Try
					IO.File.Copy(tmp, IO.Path.Combine(p, IO.Path.GetFileName(tmp)), True)
				Catch ex As Exception

				End Try
			End If
		Catch ex As Exception
			visualizzaMsgErrore(My.Resources.ErrLoadFile)
		End Try
	End Sub

	Private Sub tvPythonFiles_AfterSelect(ByVal sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvPythonFiles.AfterSelect
	End Sub

	''' <summary>
	''' The selected script becomes the start script (in red).
	''' </summary>
	Private Sub btnPythonSetStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPythonSetStart.Click, ImpostaScriptDiAvvioToolStripMenuItem.Click
		Dim nodo As TreeNode = tvPythonFiles.SelectedNode
		' The root has no parent, so only a script can become the start script.
		If (nodo Is Nothing OrElse nodo.Parent Is Nothing) Then
			Exit Sub
		End If
		pyo_startInd = nodo.Index
		coloraStart()
	End Sub

	Private Sub coloraStart()
		For Each nodo As TreeNode In tvPythonFiles.Nodes(0).Nodes
			' Colours by index, so it must run after any change of pyo_startInd or of the
			' children's order.
			If (nodo.Index = pyo_startInd) Then
				nodo.ForeColor = Color.Red
			Else
				nodo.ForeColor = Color.White
			End If
		Next
	End Sub

	Private Sub chkPythonProtezione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPythonProtezione.CheckedChanged
		If (chkPythonProtezione.Checked) Then
			pyo_protezione = 1
		Else
			pyo_protezione = 0
		End If
	End Sub

	Private Sub btnPythonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPythonDel.Click
		'Metodo di canellazione nodo figlio selezionato
		Try
			Dim tmp_Tv As Windows.Forms.TreeNode = tvPythonFiles.SelectedNode   'Prendo il nodo attualmente selezionato
			' The root is recognised by its text, so a child whose text equals the root's is not
			' removed.
			If Not (tmp_Tv Is Nothing OrElse tmp_Tv.Text = tvPythonFiles.Nodes(0).Text) Then
				Dim ind As Integer = tmp_Tv.Index
				tvPythonFiles.Nodes(0).Nodes.RemoveAt(ind)  'Rimuovo l'elemento selezionato
				' Removed at the same index from both copies, which relies on their being in the
				' same order.
				pyo_files_path.RemoveAt(ind)
				' The start script keeps its node: an earlier removal moves it up one; removing it
				' makes the first script the start script.
				If (ind < pyo_startInd) Then
					' E.g. start 3 and node 1 removed: the start script is now at 2.
					pyo_startInd -= 1
				ElseIf (ind = pyo_startInd) Then
					pyo_startInd = 0
				End If
				coloraStart()
			End If
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' INI editor (page 14): an .ini file into the editor.
	''' </summary>
	Private Sub caricaIni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles caricaIni.Click
		Try
			Dim ofd As New System.Windows.Forms.OpenFileDialog
			ofd.CheckFileExists = True
			ofd.Title = My.Resources.selLoadIni
			ofd.InitialDirectory = p
			ofd.Filter = "INI (*.ini)|*.ini"
			If (ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
				' The file is only shown; salvaIni writes it into p under the same name and adds
				' it to the files sent.
				textEditor.Text = IO.File.ReadAllText(ofd.FileName)
				txtNameIni.Text = IO.Path.GetFileName(ofd.FileName)
			End If
		Catch ex As Exception
			visualizzaMsgErrore(My.Resources.ErroreIni)
		End Try
	End Sub

	''' <summary>
	''' A new empty .ini file in the project folder, added to the files sent to the module.
	''' </summary>
	Private Sub btnCreaIni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreaIni.Click
		Try
			Dim sfd As New System.Windows.Forms.SaveFileDialog
			sfd.Title = My.Resources.selSaveIni
			sfd.InitialDirectory = p
			sfd.Filter = "INI (*.ini)|*.ini"
			If (sfd.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
				Dim nome As String = IO.Path.GetFileName(sfd.FileName)
				' Checked on the name alone, in any letter case; e.g. Conf.INI passes.
				If Not nome.ToLower().EndsWith(".ini") Then
					visualizzaMsgErrore(My.Resources.soloIniFile)
					Exit Sub
				End If
				' The empty file goes into p under the chosen name, even when the dialog pointed
				' to another folder.
				IO.File.WriteAllText(IO.Path.Combine(p, nome), "")
				txtNameIni.Text = nome
				textEditor.Text = ""
				aggiungiScript(IO.Path.Combine(p, nome))
			End If
		Catch ex As Exception
			visualizzaMsgErrore(My.Resources.ErrSaveIni)
		End Try
	End Sub

	''' <summary>
	''' The editor into the file txtNameIni of the project folder, which joins the files sent to the
	''' module if it is not among them.
	''' </summary>
	Private Sub salvaIni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salvaIni.Click
		If (txtNameIni.Text = "") Then
			Exit Sub
		End If
		Try
			' Overwrites any file of that name in p.
			IO.File.WriteAllText(IO.Path.Combine(p, txtNameIni.Text), textEditor.Text)
			aggiungiScript(IO.Path.Combine(p, txtNameIni.Text))
			visualizzaMsg(My.Resources.FileSalvato)
		Catch ex As Exception
			visualizzaMsgErrore(My.Resources.ErrSaveIni)
		End Try
	End Sub

	''' <summary>
	''' Appends percorso to both lists unless a script with the same file name is already listed;
	''' e.g. saving conf.ini twice adds it once. The check is by name only, so the same name from
	''' another folder is not added.
	''' </summary>
	Private Sub aggiungiScript(ByVal percorso As String)
		For Each nodo As TreeNode In tvPythonFiles.Nodes(0).Nodes
			If (nodo.Text = IO.Path.GetFileName(percorso)) Then
				Exit Sub
			End If
		Next
		pyo_files_path.Add(percorso)
		tvPythonFiles.Nodes(0).Nodes.Add(IO.Path.GetFileName(percorso))
	End Sub

#End Region

#Region "Dwn a zgprs"

	'Funzione legata alle macchine FSM di invio dei files per configuare la ZGPRS
	Private Sub sendToZGPRS(ByRef pbBar As System.Windows.Forms.ProgressBar)
		' Both machines start from stFSM_dwn = 1. aggiornaConf True picks the settings update on
		' Timer4, otherwise Timer2 is started; pBarDwn is the bar their states update.
		Try
			pBarDwn = pbBar
			stFSM_dwn = 1

			If (aggiornaConf = True) Then
				Timer4.Start()
			Else
				Timer2.Start()
			End If

		Catch ex As Exception
			visualizzaMsgErrore(My.Resources.sendErrZGPRS)
		End Try

	End Sub

	''' <summary>
	''' Reads the module's files into App\custom (Timer3); readDeviceConf then moves them to the
	''' folder of the module's type.
	''' </summary>
	Private Sub getFromZGPRS(ByRef pbBar As System.Windows.Forms.ProgressBar)
		Try
			' p now points at App\custom beside inifile for the rest of the run; CreateDirectory
			' does nothing when the folder exists.
			p = IO.Path.Combine(IO.Path.Combine(IO.Path.GetDirectoryName(inifile), "App"), "custom")
			IO.Directory.CreateDirectory(p)
			pBarDwn = pbBar
			stFSM_get = 1
			Timer3.Start()
		Catch ex As Exception
			visualizzaMsgErrore(My.Resources.nonCaricaFiles)
		End Try
	End Sub

	''' <summary>
	''' Stops a send: the next tick of Timer2 or Timer4 closes the port and returns to page 8.
	''' </summary>
	Private Sub btnStopFwb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopFwb.Click
		stFSM_dwn = 30
	End Sub

#End Region

End Class
