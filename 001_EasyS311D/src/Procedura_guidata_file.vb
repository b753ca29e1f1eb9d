' Saves and restores the wizard's device settings as keys in one section of an INI file through
' clsINI, with one file extension per variant chosen from model and ncifre. Saving writes each
' combo box as "item text,index", most numbers in the invariant culture, and a few integer values
' through CStr. Loading reverses this only after the file's model and ncifre match the form's.
' Controls are then filled in a fixed order: selection combos, setLimits and the setStato calls
' come before the numeric values that follow them. The wizard ends at step 17 with Back enabled
' and Forward disabled, and both handlers report any exception through visualizzaMsgErrore.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbMBparity As System.Windows.Forms.ComboBox
    Friend WithEvents numMBdelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbMBbaud As System.Windows.Forms.ComboBox
    Friend WithEvents numMBaddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbMBon As System.Windows.Forms.ComboBox
    Friend WithEvents numUscitaMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHI_T As System.Windows.Forms.NumericUpDown
    Friend WithEvents numUscitaMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLO_T As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbUscitaTipo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbUscitaOn As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarme2rele As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarme1Rele As System.Windows.Forms.ComboBox
    Friend WithEvents cmbResetTot As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPasswordOn As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempRis As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents Lo_E As System.Windows.Forms.NumericUpDown

#Region "Variabili locali"

    'INI file section name
    Dim sezMain As String

    'INI file key names
    Dim keyModel As String
    ''' <summary>
    ''' With keyModel, this key is checked first on load, and a file whose values under these two
    ''' keys differ from model and ncifre is rejected before any control changes.
    ''' </summary>
    Dim keyNcifre As String
    Dim keyDisplayTot As String

    Dim keyMBon As String
    Dim keyMBaddr As String
    Dim keyMBbaud As String
    Dim keyMBparity As String
    Dim keyMBdelay As String

    Dim keyOutputOn As String
    Dim keyOutputType As String
    Dim keyOutputLow As String
    Dim keyOutputHigh As String
    Dim keyOutputLo_T As String
    Dim keyOutputHi_T As String

    Dim keyAlarm2On As String
    Dim keyAlarm2Mode As String
    Dim keyAlarm2Th As String
    Dim keyAlarm2Hy As String
    Dim keyAlarm2Rele As String
    Dim keyAlarm1On As String
    Dim keyAlarm1Mode As String
    Dim keyAlarm1Th As String
    Dim keyAlarm1Hy As String
    Dim keyAlarm1Rele As String
    Dim keyTotDP As String
    Dim keyOperatingMode As String
    Dim keyTotReset As String
    Dim keyContrast As String
    Dim keyMenuPassword As String
    Dim keyFilterOn As String
    Dim keyFilterValue As String
    Dim keyMisDP As String
    Dim keyMisLoE As String
    Dim keyMisLoD As String
    Dim keyMisHiE As String
    Dim keyMisHiD As String
    Dim keyMisInput As String
    Dim keyMisInputMedia As String
    Dim keyTotDiv As String

    ''' <summary>
    ''' Holds the state of cmbTotIncDec; every key written by the save handler is read back by the
    ''' load handler, so a key added to one method must be added to the other.
    ''' </summary>
    Dim keyTotMode As String

    ''' <summary>
    ''' Starting folder for both the save and the load dialog; neither handler changes it.
    ''' </summary>
    Dim wkdir As String

    'valori originali dell'ingresso 0..10V sulla classica
    Dim LO_T_S311A As Double
    Dim HI_T_S311A As Double

    'valori modificati dall'utente 0..10V sulla classica
    Dim newLO_T_S311A As Double
    ''' <summary>
    ''' The save handler writes these two, not numLO_T and numHI_T. The load handler sets them equal
    ''' to the loaded originals, so a file saved right after loading gets the same pair back unless
    ''' something changes them in between.
    ''' </summary>
    Dim newHI_T_S311A As Double

    ''' <summary>
    ''' Set on load to the integer value of DP as read from the file.
    ''' </summary>
    Dim oldDP As Integer

#End Region

    ''' <summary>
    ''' Rebuilds the chosen file from scratch and writes every setting under sezMain, one clsINI
    ''' call per key, grouped by section; the order of writes does not affect loading, which looks
    ''' keys up by name.
    ''' </summary>
    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim saveDlg As New SaveFileDialog

            saveDlg.Title = My.Resources.SelSaveFile
            saveDlg.InitialDirectory = wkdir
            ' The filter decides on model first: model 1 gets the 11 extension whatever ncifre is;
            ' otherwise ncifre 4 or 6 picks its own extension and any other value, for example 5,
            ' falls to the 8 extension.
            If model = 1 Then
                saveDlg.Filter = "S311D-11 (*.s311d11) | *.s311d11"
            ElseIf ncifre = 4 Then
                saveDlg.Filter = "S311D-4 (*.s311d4) | *.s311d4"
            ElseIf ncifre = 6 Then
                saveDlg.Filter = "S311D-6 (*.s311d6) | *.s311d6"
            Else
                saveDlg.Filter = "S311D-8 (*.s311d8) | *.s311d8"
            End If

            If saveDlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Return
            End If

            Dim filename As String

            filename = saveDlg.FileName

            ' Deleting and recreating the file means no key from an earlier save survives; the
            ' stream is closed at once so the file is not held open while the keys are written.
            If IO.File.Exists(filename) Then
                IO.File.Delete(filename)
            End If
            Dim tmp As IO.FileStream
            tmp = IO.File.Create(filename)
            tmp.Close()

            'IDENTIFICAZIONE MODELLO STRUMENTO E NUMERO DI CIFRE
            clsINI.INI_SCRIVI(filename, sezMain, keyModel, CStr(model))
            clsINI.INI_SCRIVI(filename, sezMain, keyNcifre, CStr(ncifre))

            '###############################COMUNICAZIONE###########################
            clsINI.INI_SCRIVI(filename, sezMain, keyDisplayTot, encodeCmb(cmbVisAcc))
            clsINI.INI_SCRIVI(filename, sezMain, keyMBon, encodeCmb(cmbMBon))
            clsINI.INI_SCRIVI(filename, sezMain, keyMBbaud, encodeCmb(cmbMBbaud))
            clsINI.INI_SCRIVI(filename, sezMain, keyMBparity, encodeCmb(cmbMBparity))
            ' Address and delay go through CStr and come back through CDec, both in the current
            ' culture, unlike the values passed through toValueStr.
            clsINI.INI_SCRIVI(filename, sezMain, keyMBaddr, CStr(numMBaddr.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyMBdelay, CStr(numMBdelay.Value))

            '###############################USCITA###########################
            clsINI.INI_SCRIVI(filename, sezMain, keyOutputOn, encodeCmb(cmbUscitaOn))
            clsINI.INI_SCRIVI(filename, sezMain, keyOutputType, encodeCmb(cmbUscitaTipo))
            clsINI.INI_SCRIVI(filename, sezMain, keyOutputLow, toValueStr(numUscitaMin.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyOutputHigh, toValueStr(numUscitaMax.Value))
            ' These are the fields newLO_T_S311A and newHI_T_S311A, not the numLO_T and numHI_T
            ' controls.
            clsINI.INI_SCRIVI(filename, sezMain, keyOutputLo_T, toValueStr(newLO_T_S311A))
            clsINI.INI_SCRIVI(filename, sezMain, keyOutputHi_T, toValueStr(newHI_T_S311A))

            '###############################ALLARMI###########################
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm2On, encodeCmb(cmbAllarme2on))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm2Mode, encodeCmb(cmbAllarme2action))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm2Rele, encodeCmb(cmbAllarme2rele))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm2Th, toValueStr(numAllarme2Soglia.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm2Hy, toValueStr(numAllarme2isteresi.Value))

            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm1On, encodeCmb(cmbAllarmeOn1))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm1Mode, encodeCmb(cmbAllarme1Action))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm1Rele, encodeCmb(cmbAllarme1Rele))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm1Th, toValueStr(numAllarme1Soglia.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyAlarm1Hy, toValueStr(numAllarme1isteresi.Value))

            '###############################TOTALIZZATORE###########################
            clsINI.INI_SCRIVI(filename, sezMain, keyTotDP, CStr(DP_T.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyTotReset, encodeCmb(cmbResetTot))
            clsINI.INI_SCRIVI(filename, sezMain, keyTotMode, encodeCmb(cmbTotIncDec))
            clsINI.INI_SCRIVI(filename, sezMain, keyTotDiv, toValueStr(numTotDivisore.Value))

            '###############################ALTRO###########################
            clsINI.INI_SCRIVI(filename, sezMain, keyOperatingMode, encodeCmb(cmbFunz))
            ' The value under keyContrast comes from Filter_level, and the load handler puts it
            ' back into Filter_level, so this pairing must stay matched in both methods.
            clsINI.INI_SCRIVI(filename, sezMain, keyContrast, toValueStr(Filter_level.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyMenuPassword, encodeCmb(cmbPasswordOn))
            clsINI.INI_SCRIVI(filename, sezMain, keyFilterOn, encodeCmb(cmbFiltro))
            clsINI.INI_SCRIVI(filename, sezMain, keyFilterValue, toValueStr(filter.Value))

            '###############################MISURA###########################
            clsINI.INI_SCRIVI(filename, sezMain, keyMisDP, CStr(DP.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyMisLoE, toValueStr(Lo_E.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyMisHiE, toValueStr(Hi_E.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyMisLoD, toValueStr(Lo_D.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyMisHiD, toValueStr(Hi_D.Value))
            clsINI.INI_SCRIVI(filename, sezMain, keyMisInput, encodeCmb(Inpt_type))
            clsINI.INI_SCRIVI(filename, sezMain, keyMisInputMedia, toValueStr(numInputMedia.Value))

        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Packs the selection as text plus index; for example, item "9600" at index 3 gives "9600,3".
    ''' Only the index part is used by decodeCmb.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String
        'stringa del valore selezionato della combobox
        s = ""

        ' With SelectedIndex at -1, Items(-1) throws ArgumentOutOfRangeException, which the
        ' caller's Try catches.
        s = CStr(c.Items(c.SelectedIndex))

        'oppure potremmo memorizzare solo l'indice!??!?
        s = s + "," + String.Format("{0}", c.SelectedIndex)
        Return s
    End Function

    ''' <summary>
    ''' Restores a selection from the part after the first comma: "9600,3" selects index 3. An index
    ''' outside the combo's item range, or text that CInt cannot convert, throws to the caller.
    ''' </summary>
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        Dim i As String

        ' IndexOf returns -1 when there is no comma, so Substring(0) keeps the whole string and a
        ' bare "3" also decodes.
        i = s.Substring(s.IndexOf(",") + 1)

        c.SelectedIndex = CInt(i)
    End Sub

    ''' <summary>
    ''' Numbers in the configuration files are written with the invariant culture ("12.5"), so a
    ''' file reads the same whatever the language. fromValueStr throws on "" or on text that is not
    ''' a number, and the caller's Try reports it.
    ''' </summary>
    Private Function toValueStr(ByVal v As Double) As String
        Return v.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function fromValueStr(ByVal s As String) As Double
        Return Double.Parse(s, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Reads the same keys the save handler writes and pushes them into the controls. Any exception
    ''' from a missing key, bad text or an out-of-range value stops the load there and leaves
    ''' earlier controls already changed.
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Try
            Dim loadDlg As New OpenFileDialog

            loadDlg.CheckFileExists = True
            loadDlg.Multiselect = False
            loadDlg.Title = My.Resources.SelLoadFile
            loadDlg.InitialDirectory = wkdir

            If model = 1 Then
                loadDlg.Filter = "S311D-11 (*.s311d11) | *.s311d11"
            ElseIf ncifre = 4 Then
                loadDlg.Filter = "S311D-4 (*.s311d4) | *.s311d4"
            ElseIf ncifre = 6 Then
                loadDlg.Filter = "S311D-6 (*.s311d6) | *.s311d6"
            Else
                loadDlg.Filter = "S311D-8 (*.s311d8) | *.s311d8"
            End If

            If loadDlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Return
            End If

            Dim filename As String
            Dim s As String

            filename = loadDlg.FileName

            s = clsINI.INI_LEGGI(filename, sezMain, keyModel, "")

            ' If the key is absent and the read yields the empty default, CInt throws and the
            ' outer Catch reports it instead of the incompatibility message.
            If CInt(s) <> model Then
                'file caricato non compatibile!!
                visualizzaMsgErrore(My.Resources.ErrLoadFileNotValid, Nothing)
                Return
            End If

            s = clsINI.INI_LEGGI(filename, sezMain, keyNcifre, "")

            If CInt(s) <> ncifre Then
                'file caricato non compatibile!!
                visualizzaMsgErrore(My.Resources.ErrLoadFileNotValid, Nothing)
                Return
            End If

            '---MISURA---
            'prima carica il tipo di ingresso per fissare i limiti del display
            decodeCmb(Inpt_type, clsINI.INI_LEGGI(filename, sezMain, keyMisInput, ""))

            ' NumericUpDown throws when Value is set outside its current Minimum and Maximum, so
            ' any call that can change those bounds must run before the values below are assigned.
            setLimits()

            ' DP is read with CDec, not fromValueStr, matching the CStr used when saving.
            DP.Value = CDec(clsINI.INI_LEGGI(filename, sezMain, keyMisDP, ""))
            oldDP = CInt(DP.Value)

            ' A DP of 0 selects entry 0 of cmbTempRis; any other DP, for example 2, selects entry
            ' 1.
            If DP.Value = 0 Then
                cmbTempRis.SelectedIndex = 0
            Else
                cmbTempRis.SelectedIndex = 1
            End If

            decodeCmb(cmbAllarmeOn1, clsINI.INI_LEGGI(filename, sezMain, keyAlarm1On, ""))
            decodeCmb(cmbAllarme1Action, clsINI.INI_LEGGI(filename, sezMain, keyAlarm1Mode, ""))
            decodeCmb(cmbAllarme1Rele, clsINI.INI_LEGGI(filename, sezMain, keyAlarm1Rele, ""))

            'lanciare questa procedura per attivare la visibilit‡ dei controlli selezionati nella
            'combobox relativi alla funzione corrente
            setStato10()

            ' Alarm 1's threshold and hysteresis are assigned only after its three combos and
            ' setStato10; alarm 2 below follows the same order with setStato11.
            numAllarme1Soglia.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyAlarm1Th, "")))
            numAllarme1isteresi.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyAlarm1Hy, "")))

            decodeCmb(cmbAllarme2on, clsINI.INI_LEGGI(filename, sezMain, keyAlarm2On, ""))
            decodeCmb(cmbAllarme2action, clsINI.INI_LEGGI(filename, sezMain, keyAlarm2Mode, ""))
            decodeCmb(cmbAllarme2rele, clsINI.INI_LEGGI(filename, sezMain, keyAlarm2Rele, ""))

            'lanciare questa procedura per attivare la visibilit‡ dei controlli selezionati nella
            'combobox relativi alla funzione corrente
            setStato11()

            numAllarme2Soglia.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyAlarm2Th, "")))
            numAllarme2isteresi.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyAlarm2Hy, "")))

            '---COMUNICAZIONE---
            decodeCmb(cmbVisAcc, clsINI.INI_LEGGI(filename, sezMain, keyDisplayTot, ""))

            decodeCmb(cmbMBon, clsINI.INI_LEGGI(filename, sezMain, keyMBon, ""))
            decodeCmb(cmbMBbaud, clsINI.INI_LEGGI(filename, sezMain, keyMBbaud, ""))
            decodeCmb(cmbMBparity, clsINI.INI_LEGGI(filename, sezMain, keyMBparity, ""))
            numMBaddr.Value = CDec(clsINI.INI_LEGGI(filename, sezMain, keyMBaddr, ""))
            numMBdelay.Value = CDec(clsINI.INI_LEGGI(filename, sezMain, keyMBdelay, ""))


            '---INGRESSO/USCITA---
            decodeCmb(cmbUscitaOn, clsINI.INI_LEGGI(filename, sezMain, keyOutputOn, ""))
            decodeCmb(cmbUscitaTipo, clsINI.INI_LEGGI(filename, sezMain, keyOutputType, ""))
            setStato12()
            numUscitaMin.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyOutputLow, "")))
            numUscitaMax.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyOutputHigh, "")))
            ' The file's pair becomes the original values, the controls and the new values at
            ' once, so all three agree right after a load.
            LO_T_S311A = CDbl(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyOutputLo_T, "")))
            HI_T_S311A = CDbl(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyOutputHi_T, "")))
            numLO_T.Value = CDec(LO_T_S311A)
            numHI_T.Value = CDec(HI_T_S311A)
            newLO_T_S311A = LO_T_S311A
            newHI_T_S311A = HI_T_S311A

            '---TOTALIZZATORE---
            DP_T.Value = CDec(clsINI.INI_LEGGI(filename, sezMain, keyTotDP, ""))
            decodeCmb(cmbResetTot, clsINI.INI_LEGGI(filename, sezMain, keyTotReset, ""))
            decodeCmb(cmbTotIncDec, clsINI.INI_LEGGI(filename, sezMain, keyTotMode, ""))
            numTotDivisore.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyTotDiv, "")))

            '---ALTRO---
            numInputMedia.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyMisInputMedia, "")))
            decodeCmb(cmbFunz, clsINI.INI_LEGGI(filename, sezMain, keyOperatingMode, ""))

            ' CInt rounds half to even, so a stored 2.5 becomes 2 and 3.5 becomes 4.
            Filter_level.Value = CInt(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyContrast, "")))
            decodeCmb(cmbPasswordOn, clsINI.INI_LEGGI(filename, sezMain, keyMenuPassword, ""))
            decodeCmb(cmbFiltro, clsINI.INI_LEGGI(filename, sezMain, keyFilterOn, ""))
            filter.Value = CInt(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyFilterValue, "")))

            'valori Endpoint 0..10V sulla classica
            Lo_E.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyMisLoE, "")))
            Hi_E.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyMisHiE, "")))

            'valori Dsp 0..10V sulla classica
            Lo_D.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyMisLoD, "")))
            Hi_D.Value = CDec(fromValueStr(clsINI.INI_LEGGI(filename, sezMain, keyMisHiD, "")))

            ' stato is set before nuovaTab is called, so that call runs with step 17 already in
            ' place.
            stato = 17
            nuovaTab()

            'il file e' stato caricato e i valori sono nei vari componenti
            'abilito il tasto indietro, e disabilito il tasto avanti
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

End Class
