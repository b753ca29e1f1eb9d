' Drives three parts of a guided setup form: an automatic search for a connected device, trying
' serial ports, baud and parity choices and address ranges, plus saving and loading a
' configuration file. Timer3 makes one attempt per tick and keeps its position between ticks in
' the shared fields ra_index, ra_addr, ricautIndCom and ra_tent. The search ends by setting stato
' and calling nuovaTab. The save and load handlers write and read the same sezMain keys through
' clsINI. Each combo box is stored as its item text plus selected index via encodeCmb, and only
' the index is read back through decodeCmb. Every change of stato here is followed by a call to
' nuovaTab.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each ra_values entry has the form baudIndex,parity,firstAddr-lastAddr. For an entry
    ''' "3,0,1-5" the handler tries addresses 1 to 5 with baud item 3 and parity index 0 on the
    ''' current port. It then moves to the next entry, and after the last entry to the next port in
    ''' ricautComs, restarting at entry 0.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Stopped first so no further tick fires while checkConnected runs. It is restarted only
        ' when the search goes on, so leaving it stopped is what ends the search.
        Timer3.Stop()

        ' Progress is the share of attempts already made, taken before ra_tent is counted up: with
        ' ra_total 12 and ra_tent 3 the bar shows 25.
        pBarRicercaAut.Value = ((ra_tent * 100) / ra_total)
        ra_tent = ra_tent + 1

        Dim s As String = ra_values(ra_index)
        Dim str_baud As String
        Dim str_parity As String
        Dim str_addr As String
        Dim baud_index As Integer
        '-- str_baud
        str_baud = s.Substring(0, s.IndexOf(","))
        ' The first field is the index into cmbModbusBaud, kept in baud_index so the combo can be
        ' set to it on success.
        baud_index = Integer.Parse(str_baud)

        ' Drops the baud field and its comma so the next field starts at position 0; the same
        ' trimming follows the parity field.
        s = s.Substring(s.IndexOf(",") + 1)
        '-- str_baud
        str_baud = CType(cmbModbusBaud.Items(Integer.Parse(str_baud)), String)
        ' Only the text before the first space of the combo item is passed as the baud rate, so
        ' each baud item needs a space after the number.
        str_baud = str_baud.Substring(0, str_baud.IndexOf(" "))

        '-- str_parity
        str_parity = s.Substring(0, s.IndexOf(","))

        s = s.Substring(s.IndexOf(",") + 1)
        '-- str_addr
        str_addr = s.Substring(0, s.IndexOf("-"))
        '-- str_maxaddr
        Dim str_maxaddr As String = s.Substring(s.IndexOf("-") + 1)

        ' ra_newAddr is False only when an entry is first used. The address range is therefore
        ' loaded once per entry, and ra_addr then advances across ticks instead of being reset to
        ' the first address.
        If Not ra_newAddr Then
            ra_addr = str_addr
            ra_addr_max = str_maxaddr
            ra_newAddr = True
        End If

        ' On success the combos are set to the values that worked. The port list is replaced with
        ' ricautComs so that ricautIndCom selects the same port in it.
        If checkConnected(ricautComs(ricautIndCom), str_baud, str_parity, ra_addr) Then
            Me.cmbModbusCom.Items.Clear()
            Me.cmbModbusCom.Items.AddRange(ricautComs)
            Me.cmbModbusCom.SelectedIndex = ricautIndCom
            Me.cmbModbusBaud.SelectedIndex = baud_index
            ' str_parity is the parity index as text and is converted implicitly to the index.
            Me.cmbModbusParity.SelectedIndex = str_parity
            Me.numModbusAddr.Value = ra_addr

            stato = 8

            btnIndietro.Enabled = True
            btnAvanti.Enabled = False

            nuovaTab()

            visualizzaMsg(My.Resources.ConnessoaZC24DO + " : " + Me.cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + str_baud + " Parity : " + cmbModbusParity.SelectedItem)
            showStatoConnesso()
        Else
            ' Failure advances from the innermost counter outward: next address, then next entry
            ' once past ra_addr_max, then next port once every entry has been used on the current
            ' one.
            ra_addr += 1
            If ra_addr > ra_addr_max Then
                ra_index += 1
                If ra_index = ra_values.Length Then
                    ricautIndCom += 1
                    ' Every port has been tried with every entry, so the search reports no device,
                    ' returns to state 1 and exits without restarting the timer.
                    If ricautIndCom = ricautComs.Length Then
                        Me.visualizzaMsg(My.Resources.NonTrovatoZC24DO)
                        Me.txtStato.Text = My.Resources.StNonConnesso
                        Me.stato = 1
                        Me.nuovaTab()

                        btnIndietro.Enabled = True
                        btnAvanti.Enabled = False
                        Exit Sub
                    Else
                        ra_index = 0
                    End If
                End If
                ' Clearing the flag makes the next tick load the address range of the entry now
                ' selected by ra_index.
                ra_newAddr = False
            End If
            Timer3.Start()
        End If
    End Sub

    ''' <summary>
    ''' Starts a new configuration: switches to state 6 and enables both navigation buttons. It then
    ''' fills the controls from the defaults through loadCfgDefFromFile before nuovaTab is called.
    ''' </summary>
    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        stato = 6
        Stato6()

        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

        loadCfgDefFromFile()

        nuovaTab()
    End Sub

    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim saveDlg As New SaveFileDialog
            saveDlg.Title = My.Resources.SelSaveFile
            saveDlg.InitialDirectory = wkdir
            saveDlg.Filter = "(*.zc24do) | *.zc24do"
            If saveDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Dim cfgFile As String = saveDlg.FileName

                ' The file is deleted and recreated empty so the INI writes start from a blank
                ' file and no keys from an earlier save remain.
                If IO.File.Exists(cfgFile) Then
                    IO.File.Delete(cfgFile)
                End If

                Dim fs As IO.FileStream = IO.File.Create(cfgFile)
                fs.Close()

                ' encodeCmb reads Items(SelectedIndex), which fails at -1, so these two combos are
                ' given their first item when nothing is selected.
                If Me.ComboBoxProtType.SelectedIndex = -1 Then
                    Me.ComboBoxProtType.SelectedIndex = 0
                End If
                If Me.ComboBoxParamFrom.SelectedIndex = -1 Then
                    Me.ComboBoxParamFrom.SelectedIndex = 0
                End If

                ' Combo boxes are stored as text,index through encodeCmb; numeric controls store
                ' their value directly. btnLoadFile_Click reads the same keys back.
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, KeyProtType, encodeCmb(Me.ComboBoxProtType))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, KeyProtParFrom, encodeCmb(Me.ComboBoxParamFrom))

                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyNewMBbaud, encodeCmb(Me.ComboBoxModbusNewBaud))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyNewMBparity, encodeCmb(Me.ComboBoxModbusNewParity))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyNewMBaddr, Me.ModbusNewAddr.Value)
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyNewMBdelay, Me.ModbusNewDelay.Value)

                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyCANAddr, Me.CANAddr.Value)
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyCANBaud, encodeCmb(Me.ComboBoxCANBaud))

                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyModbusOutFailMode, encodeCmb(Me.ComboBoxModbusFailMode))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyModbusOutFailTimeout, Me.TrackBarTimeoutFail.Value)

                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keyErrorModeOut, encodeCmb(Me.ComboBoxErrorMode))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue1Out, encodeCmb(Me.ComboBoxError1))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue2Out, encodeCmb(Me.ComboBoxError2))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue3Out, encodeCmb(Me.ComboBoxError3))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue4Out, encodeCmb(Me.ComboBoxError4))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue5Out, encodeCmb(Me.ComboBoxError5))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue6Out, encodeCmb(Me.ComboBoxError6))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue7Out, encodeCmb(Me.ComboBoxError7))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue8Out, encodeCmb(Me.ComboBoxError8))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue9Out, encodeCmb(Me.ComboBoxError9))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue10Out, encodeCmb(Me.ComboBoxError10))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue11Out, encodeCmb(Me.ComboBoxError11))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue12Out, encodeCmb(Me.ComboBoxError12))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue13Out, encodeCmb(Me.ComboBoxError13))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue14Out, encodeCmb(Me.ComboBoxError14))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue15Out, encodeCmb(Me.ComboBoxError15))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue16Out, encodeCmb(Me.ComboBoxError16))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue17Out, encodeCmb(Me.ComboBoxError17))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue18Out, encodeCmb(Me.ComboBoxError18))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue19Out, encodeCmb(Me.ComboBoxError19))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue20Out, encodeCmb(Me.ComboBoxError20))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue21Out, encodeCmb(Me.ComboBoxError21))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue22Out, encodeCmb(Me.ComboBoxError22))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue23Out, encodeCmb(Me.ComboBoxError23))
                clsINI.INI_SCRIVI(cfgFile, Me.sezMain, keySafeValue24Out, encodeCmb(Me.ComboBoxError24))
            End If

        Catch ex As Exception
            ' Any exception from the dialog or a write ends the save with an error message. Keys
            ' written before the failure stay in the file.
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds item text, comma, selected index, so an item "19200" at index 2 gives "19200,2". The
    ''' text is only for a reader of the file; decodeCmb uses just the index.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String = ""
        s = c.Items(c.SelectedIndex)
        s += "," + String.Format("{0}", c.SelectedIndex)
        Return s
    End Function

    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        ' Takes everything after the first comma, so "19200,2" gives "2". An empty value gives an
        ' empty string, whose conversion to an integer throws, leaving the caller's Catch to
        ' handle it.
        Dim t1 As String = s.Substring(s.IndexOf(",") + 1)
        ' Selection is restored by index, so a saved value only matches a combo whose items are in
        ' the same order as when it was saved.
        c.SelectedIndex = t1
    End Sub

    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Try
            Dim loadDlg As New OpenFileDialog
            loadDlg.CheckFileExists = True
            loadDlg.Multiselect = False
            loadDlg.Title = My.Resources.SelLoadFile
            loadDlg.InitialDirectory = wkdir
            loadDlg.Filter = "(*.zc24do) | *.zc24do"
            If loadDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                Dim cfgFile As String = loadDlg.FileName

                ' Keys are read in the same order and with the same encodings as in
                ' btnSaveCfgFile_Click, and numeric values are converted implicitly from the text
                ' read. If any value fails to convert or is out of range, the controls after it
                ' keep their old values and the state does not change.
                decodeCmb(Me.ComboBoxProtType, clsINI.INI_LEGGI(cfgFile, Me.sezMain, KeyProtType, ""))
                decodeCmb(Me.ComboBoxParamFrom, clsINI.INI_LEGGI(cfgFile, Me.sezMain, KeyProtParFrom, ""))
                decodeCmb(Me.ComboBoxModbusNewBaud, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyNewMBbaud, ""))
                decodeCmb(Me.ComboBoxModbusNewParity, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyNewMBparity, ""))
                Me.ModbusNewAddr.Value = clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyNewMBaddr, "")
                Me.ModbusNewDelay.Value = clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyNewMBdelay, "")

                Me.CANAddr.Value = clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyCANAddr, "")
                decodeCmb(Me.ComboBoxCANBaud, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyCANBaud, ""))

                decodeCmb(Me.ComboBoxModbusFailMode, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyModbusOutFailMode, ""))
                Me.TrackBarTimeoutFail.Value = clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyModbusOutFailTimeout, "")

                decodeCmb(Me.ComboBoxErrorMode, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keyErrorModeOut, ""))
                decodeCmb(Me.ComboBoxError1, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue1Out, ""))
                decodeCmb(Me.ComboBoxError2, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue2Out, ""))
                decodeCmb(Me.ComboBoxError3, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue3Out, ""))
                decodeCmb(Me.ComboBoxError4, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue4Out, ""))
                decodeCmb(Me.ComboBoxError5, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue5Out, ""))
                decodeCmb(Me.ComboBoxError6, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue6Out, ""))
                decodeCmb(Me.ComboBoxError7, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue7Out, ""))
                decodeCmb(Me.ComboBoxError8, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue8Out, ""))
                decodeCmb(Me.ComboBoxError9, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue9Out, ""))
                decodeCmb(Me.ComboBoxError10, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue10Out, ""))
                decodeCmb(Me.ComboBoxError11, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue11Out, ""))
                decodeCmb(Me.ComboBoxError12, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue12Out, ""))
                decodeCmb(Me.ComboBoxError13, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue13Out, ""))
                decodeCmb(Me.ComboBoxError14, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue14Out, ""))
                decodeCmb(Me.ComboBoxError15, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue15Out, ""))
                decodeCmb(Me.ComboBoxError16, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue16Out, ""))
                decodeCmb(Me.ComboBoxError17, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue17Out, ""))
                decodeCmb(Me.ComboBoxError18, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue18Out, ""))
                decodeCmb(Me.ComboBoxError19, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue19Out, ""))
                decodeCmb(Me.ComboBoxError20, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue20Out, ""))
                decodeCmb(Me.ComboBoxError21, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue21Out, ""))
                decodeCmb(Me.ComboBoxError22, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue22Out, ""))
                decodeCmb(Me.ComboBoxError23, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue23Out, ""))
                decodeCmb(Me.ComboBoxError24, clsINI.INI_LEGGI(cfgFile, Me.sezMain, keySafeValue24Out, ""))

                ' Reached only after every value has been applied, so state 10 always follows a
                ' complete load.
                Me.stato = 10

                nuovaTab()

                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub
End Class
