' Part of the guided-procedure form that copies a set of script files to the device and configures
' it, driven one step per Timer2 tick by the state field stFSM_dwn, plus the form's menu, help,
' language, update-check and report handlers. A run starts when stFSM_dwn is 1 and Timer2 is
' running. The states open the connection, reset the device, delete the files listed in lsScript,
' then send each file in pyo_files_path (named by the matching child node of the first
' tvPythonFiles node). They then set the start file and startup options and reboot, with pBarDwn
' showing progress. Any failure jumps to state 30, which closes the connection, reports the error
' and unlocks the UI.
Partial Public Class procedura_guidata
    Inherits System.Windows.Forms.Form

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The timer is stopped on entry and restarted only at the end, so each tick runs exactly
        ' one state and a slow device call cannot overlap the next tick; states 11 (success) and
        ' 30 (error) exit before the restart, which ends the run.
        Timer2.Stop()
        If stFSM_dwn = 1 Then
            pBarDwn.Value = 0
            pBarDwn.Visible = True
            btnStopFwb.Visible = True
            bloccaUI(True)
            ' stpAsc0_baud is an index into bauds, not a baud rate itself.
            If checkConnectedZGPRS_open(stpAsc0_com, bauds(stpAsc0_baud)) Then
                stFSM_dwn = 2
            Else
                stFSM_dwn = 30
            End If
        ElseIf stFSM_dwn = 2 Then
            pBarDwn.Value = 5
            visualizzaMsg(My.Resources.resetZGPRS)
            ' After the 1-second pause the run goes to state 13, not 3; state 13 clears the start
            ' file and reboots before the file listing in state 3.
            System.Threading.Thread.Sleep(1000)
            stFSM_dwn = 13
        ElseIf stFSM_dwn = 3 Then
            If readFilesZGPRS() Then
                stFSM_dwn = 4
            Else
                stFSM_dwn = 30
            End If
        ElseIf stFSM_dwn = 4 Then
            delFSind = 0
            stFSM_dwn = 5
        ElseIf stFSM_dwn = 5 Then
            ' An empty lsScript goes straight to state 6 without dividing by its count.
            If delFSind = lsScript.Count Then
                stFSM_dwn = 6
            Else
                If removeFileZGPRS(lsScript(delFSind)) Then
                    delFSind += 1
                    ' Deletion fills the bar from 15 to 25; for example, with 4 files, after the
                    ' second one the value is 15 + 10 * (2 / 4) = 20. The Double result is
                    ' converted to the Integer Value on assignment.
                    pBarDwn.Value = 15 + 10 * (delFSind / lsScript.Count)
                Else
                    stFSM_dwn = 30
                End If
            End If
        ElseIf stFSM_dwn = 6 Then
            dwnInd = 0
            stFSM_dwn = 7
        ElseIf stFSM_dwn = 7 Then
            If dwnInd = pyo_files_path.Count Then
                stFSM_dwn = 8
            Else
                ' Index dwnInd must address the same file in both the tree and pyo_files_path: the
                ' node text gives the name used on the device, and the list entry gives the local
                ' path.
                Dim nd As TreeNode = tvPythonFiles.Nodes(0).Nodes(dwnInd)
                If sendFileZGPRS(nd.Text, pyo_files_path(dwnInd)) Then
                    ' The sent file is read back and checked only when pyo_protezione is 0;
                    ' otherwise it is counted as done once sent.
                    If pyo_protezione = 0 Then
                        Dim nod As TreeNode = tvPythonFiles.Nodes(0).Nodes(dwnInd)
                        If verifyFileZGPRS(nod.Text, pyo_files_path(dwnInd)) Then
                            dwnInd += 1
                            ' Sending fills the bar from 25 to 90; for example, 3 of 6 files gives
                            ' 25 + 65 * 0.5 = 57.5, converted on assignment.
                            pBarDwn.Value = 25 + 65 * (dwnInd / pyo_files_path.Count)
                        Else
                            stFSM_dwn = 30
                        End If
                    Else
                        dwnInd += 1
                        pBarDwn.Value = 25 + 65 * (dwnInd / pyo_files_path.Count)
                    End If
                Else
                    stFSM_dwn = 30
                End If
            End If
        ElseIf stFSM_dwn = 8 Then
            ' pyo_startInd selects which sent file the device starts; it indexes the same child
            ' nodes as the send loop.
            Dim nd As TreeNode = tvPythonFiles.Nodes(0).Nodes(pyo_startInd)
            If setStartFileZGPRS(nd.Text) Then
                If setZGPRS_SELINT() Then
                    stFSM_dwn = 9
                Else
                    stFSM_dwn = 30
                End If
            Else
                stFSM_dwn = 30
            End If
            pBarDwn.Value = 95
        ElseIf stFSM_dwn = 9 Then
            If setZGPRS_STARTMODESCR(cmbStartPython.SelectedIndex, numDelayStartPython.Value) Then
                stFSM_dwn = 10
            Else
                stFSM_dwn = 30
            End If
            pBarDwn.Value = 98
        ElseIf stFSM_dwn = 10 Then
            If setZGPRS_CMUX(cmbCMux.SelectedIndex, bauds(cmbAsc0Baud.SelectedIndex)) Then
                stFSM_dwn = 11
            Else
                stFSM_dwn = 30
            End If
            pBarDwn.Value = 100
        ElseIf stFSM_dwn = 11 Then
            visualizzaMsg(My.Resources.sendOk)
            ' And (not AndAlso) runs both calls, so the connection is closed even when the reboot
            ' command fails.
            If setRebootZGPRS() And checkConnectedZGPRS_closeAT() Then
                stFSM_dwn = 12
                pBarDwn.Visible = False
                btnStopFwb.Visible = False
                bloccaUI(False)
                setStato8()
                Exit Sub
            Else
                stFSM_dwn = 30
            End If
        ElseIf stFSM_dwn = 13 Then
            If checkConnectedZGPRS_checkAT_CMUX() Then
                ' Both calls run here too: an empty start file is set and the device is rebooted,
                ' even if the first call fails, before state 30 is chosen.
                If setStartFileZGPRS("") And setRebootZGPRS() Then
                    stFSM_dwn = 3
                Else
                    stFSM_dwn = 30
                End If
            Else
                stFSM_dwn = 30
            End If
        ElseIf stFSM_dwn = 30 Then
            checkConnectedZGPRS_closeAT()
            visualizzaMsgErrore(My.Resources.sendErr)
            pBarDwn.Visible = False
            btnStopFwb.Visible = False
            bloccaUI(False)
            setStato8()
            Exit Sub
        End If
        Timer2.Start()

    End Sub

    Private Sub FormProceduraGuidata_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close, including the Esci menu item, passes through this confirmation; declining
        ' cancels it.
        If Not visualizzaConfermaMsg(My.Resources.FinePrg) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub EsciToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub LinguaToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem2.Click
        cambiaLingua(True)
    End Sub

    Private Sub showHelp()
        Dim file As String
        file = IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), My.Resources.HelpFile)
        Dim s As String
        Try
            ' The help keyword is read for the current stato from the section sezHelp plus cult;
            ' if reading or showing it throws, the help file opens without a keyword.
            s = clsINI.INI_LEGGI(inifile, sezHelp & cult, String.Format("{0}", stato), "")
            Help.ShowHelp(Me, file, HelpNavigator.KeywordIndex, s)
        Catch ex As Exception
            Help.ShowHelp(Me, file)
        End Try
    End Sub

    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frml As New frmSelezioneLinguaggio(cult)
        If frml.ShowDialog() = DialogResult.OK Then
            ' The chosen culture is only saved to the ini file here; the message text comes from
            ' the dialog.
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, frml.cult)
            visualizzaMsg(frml.getAvvertimento())
        End If
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        setStato0()
    End Sub

    Private Function convertVersionDratefen(ByVal s As String) As Version
        ' Takes the characters at positions 1, 2 and 3 as one-digit major, minor and build
        ' numbers, with revision 0; for example, "v123" gives 1.2.3.0. A string shorter than four
        ' characters or with non-digits there throws, which checkVersione catches.
        Dim res As New Version(CInt(s.Substring(1, 1)), CInt(s.Substring(2, 1)), CInt(s.Substring(3, 1)), 0)
        Return res
    End Function

    Private Sub checkVersione()
        Dim v As Version = Nothing
        If Not visualizzaConfermaMsg(My.Resources.checkVersione) Then
            Exit Sub
        End If
        Dim url As String = ""
        Try
            Dim u As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "")
            Using xmlr As System.Xml.XmlTextReader = New System.Xml.XmlTextReader(u)
            ' The feed address comes from the ini file, and DTDs are refused while it is parsed.
            xmlr.DtdProcessing = Xml.DtdProcessing.Prohibit
            xmlr.MoveToContent()

            Dim field As String = ""
            Dim tag As String = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, "")

            ' The feed is read only if its root element is named as keyUpdateName in the ini file;
            ' otherwise v stays Nothing.
            If xmlr.NodeType = Xml.XmlNodeType.Element And xmlr.Name = tag Then
                Do While xmlr.Read()
                    If xmlr.NodeType = System.Xml.XmlNodeType.Element Then
                        ' field holds the most recent element name, so each text node is assigned
                        ' to the element just opened.
                        field = xmlr.Name

                    ElseIf xmlr.NodeType = System.Xml.XmlNodeType.Text And xmlr.HasValue Then
                        If field = "version" Then
                            v = convertVersionDratefen(xmlr.Value)
                        ElseIf field = "url" Then
                            url = xmlr.Value
                        End If

                    End If
                Loop
            End If
            xmlr.Close()
            End Using
            Dim va As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
            ' Version.CompareTo(Nothing) is positive, so a feed without a version is reported as
            ' already up to date.
            If va.CompareTo(v) < 0 Then
                If visualizzaConfermaMsg(My.Resources.nuovaVersione) Then
                    Dim target As Uri = Nothing
                    ' The download address is opened only when it is an absolute http or https
                    ' URI; anything else shows the update error.
                    If Uri.TryCreate(url, UriKind.Absolute, target) AndAlso (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
                        System.Diagnostics.Process.Start(target.AbsoluteUri)
                    Else
                        visualizzaMsgErrore(My.Resources.Aggiornamento)
                    End If
                End If
            Else
                visualizzaMsg(My.Resources.versioneAggiornata)
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.Aggiornamento)
        End Try

    End Sub

    Private Sub VerificaAggiornamentoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerificaAggiornamentoToolStripMenuItem2.Click
        checkVersione()
    End Sub

    Private Sub btnHelp_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        showHelp()
    End Sub

    Private Sub InformazioniToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InformazioniToolStripMenuItem.Click
    End Sub

    Private Sub showReport()
        Dim r As New clsReportZGPRS
        ' The report object is filled before the dialog receives it, together with the working
        ' directory wkdir.
        buildReportZGPRS(r)
        Dim frmr As New frmReport(r, wkdir)
        frmr.ShowDialog()
        ' The report ends hidden (btnOk), not closed: Mono re-enables the forms a modal dialog
        ' disabled only when that dialog closes.
        Me.Enabled = True

    End Sub
End Class
