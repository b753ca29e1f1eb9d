' Saves the wizard's device settings to a .s312a file and loads them back into the form's
' controls. All keys go into one INI section through clsINI. Combo boxes are stored as "item
' text,index", and only the index is read back. Most decimal values go through invariant-culture
' text. On load, each group's selector combos are decoded and its refresh or limit routine is
' called before that group's numeric values are assigned. Loading then moves the wizard to step
' 17. A failure on either path is reported through visualizzaMsgErrore with a resource message.
Imports System.IO

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim sfd As New SaveFileDialog
            sfd.Title = My.Resources.SelSaveFile
            sfd.InitialDirectory = wkdir
            sfd.Filter = "S312A (*.s312a) | *.s312a"
            If sfd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim f As String
                f = sfd.FileName
                ' The file is deleted and recreated empty, so keys from an earlier save in the
                ' same file cannot survive into the new one.
                If File.Exists(f) Then
                    File.Delete(f)
                End If
                Dim fs As FileStream
                ' The stream is closed at once so that no open handle is left on the file when
                ' INI_SCRIVI writes to it.
                fs = File.Create(f)
                fs.Close()
                ' Modalita' di funzionamento
                clsINI.INI_SCRIVI(f, sezMain, keyMBon, encodeCmb(cmbMBon))
                clsINI.INI_SCRIVI(f, sezMain, keyMBbaud, encodeCmb(cmbMBbaud))
                clsINI.INI_SCRIVI(f, sezMain, keyMBparity, encodeCmb(cmbMBparity))
                ' The address, the delay and the DP value are passed without toValueStr, unlike
                ' the other numbers, so their text comes from the default conversion.
                clsINI.INI_SCRIVI(f, sezMain, keyMBaddr, numMBaddr.Value)
                clsINI.INI_SCRIVI(f, sezMain, keyMBdelay, numMBdelay.Value)
                clsINI.INI_SCRIVI(f, sezMain, keyOutputOn, encodeCmb(cmbUscitaOn))
                clsINI.INI_SCRIVI(f, sezMain, keyOutputType, encodeCmb(cmbUscitaTipo))
                ' Through toValueStr, a value of 4.5 is written as "4.5" even when the current
                ' culture uses a comma as the decimal separator.
                clsINI.INI_SCRIVI(f, sezMain, keyOutputLow, toValueStr(numUscitaMin.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyOutputHigh, toValueStr(numUscitaMax.Value))
                ' The fields newLO_T_S311A and newHI_T_S311A are written here, not a control.
                ' Loading puts the read values back into these fields and into the retransmission
                ' scale controls.
                clsINI.INI_SCRIVI(f, sezMain, keyOutputLo_T, toValueStr(newLO_T_S311A))
                clsINI.INI_SCRIVI(f, sezMain, keyOutputHi_T, toValueStr(newHI_T_S311A))
                ' Gestione allarmi
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm4On, encodeCmb(cmbAllarme4on))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm4Mode, encodeCmb(cmbAllarme4Action))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm4Rele, encodeCmb(cmbAllarme4Rele))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm4Th, toValueStr(numAllarme4Soglia.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm4Hy, toValueStr(numAllarme4isteresi.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm3On, encodeCmb(cmbAllarme3on))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm3Mode, encodeCmb(cmbAllarme3Action))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm3Rele, encodeCmb(cmbAllarme3Rele))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm3Th, toValueStr(numAllarme3Soglia.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm3Hy, toValueStr(numAllarme3isteresi.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm2On, encodeCmb(cmbAllarme2on))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm2Mode, encodeCmb(cmbAllarme2action))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm2Rele, encodeCmb(cmbAllarme2rele))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm2Th, toValueStr(numAllarme2Soglia.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm2Hy, toValueStr(numAllarme2isteresi.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm1On, encodeCmb(cmbAllarmeOn1))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm1Mode, encodeCmb(cmbAllarme1Action))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm1Rele, encodeCmb(cmbAllarme1Rele))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm1Th, toValueStr(numAllarme1Soglia.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyAlarm1Hy, toValueStr(numAllarme1isteresi.Value))
                ' Gestione dell'interfaccia
                clsINI.INI_SCRIVI(f, sezMain, keyContrast, toValueStr(Filter_level.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyMenuPassword, encodeCmb(cmbPasswordOn))
                ' Impostazioni del misuratore
                clsINI.INI_SCRIVI(f, sezMain, keyTempBurn, encodeCmb(cmbTempGuasto))
                clsINI.INI_SCRIVI(f, sezMain, keyTempUnit, encodeCmb(cmbTempUnit))
                clsINI.INI_SCRIVI(f, sezMain, keyTempTenth, encodeCmb(cmbTempRis))
                ' Filtraggio della misura
                clsINI.INI_SCRIVI(f, sezMain, keyFilterOn, encodeCmb(cmbFiltro))
                clsINI.INI_SCRIVI(f, sezMain, keyFilterValue, toValueStr(filter.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyMisDP, DP.Value)
                clsINI.INI_SCRIVI(f, sezMain, keyMisLoE, toValueStr(Lo_E.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyMisHiE, toValueStr(Hi_E.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyMisLoD, toValueStr(Lo_D.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyMisHiD, toValueStr(Hi_D.Value))
                clsINI.INI_SCRIVI(f, sezMain, keyMisInput, encodeCmb(Inpt_type))
            End If
        Catch ex As Exception
            ' If any write throws, the remaining keys are skipped and the file keeps only the keys
            ' written so far.
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the item text, a comma and the selected index. For example, item "9600" at index 3
    ''' gives "9600,3". When nothing is selected, SelectedIndex is -1 and the Items lookup throws,
    ''' which ends the caller's save in its Catch.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String = ""
        s = c.Items(c.SelectedIndex)
        s = s & "," & String.Format("{0}", c.SelectedIndex)
        encodeCmb = s
    End Function

    ''' <summary>
    ''' Keeps everything after the first comma and assigns it as the index, so "9600,3" selects
    ''' index 3; the stored item text is ignored. An empty value has no comma, so the whole empty
    ''' string is taken and its conversion to an index throws.
    ''' </summary>
    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        Dim index As String
        index = s.Substring(s.IndexOf(",") + 1)
        ' The string is converted to Integer on assignment. An index outside the combo's item
        ' range throws.
        c.SelectedIndex = index
    End Sub

    ''' <summary>
    ''' Numbers are stored with a dot whatever the culture, so a file opens the same in every
    ''' language. An empty or malformed text makes fromValueStr throw.
    ''' </summary>
    Private Function toValueStr(ByVal v As Double) As String
        Return v.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function fromValueStr(ByVal s As String) As Double
        Return Double.Parse(s, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Try
            Dim ofd As New OpenFileDialog
            ' With CheckFileExists set, the dialog only returns OK for a path that exists.
            ofd.CheckFileExists = True
            ofd.Multiselect = False
            ofd.Title = My.Resources.SelLoadFile
            ofd.InitialDirectory = wkdir
            ofd.Filter = "S312A (*.s312a) | *.s312a"
            If ofd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim f As String
                f = ofd.FileName
                ' Modo di funzionamento e impostazioni variabile di misura
                decodeCmb(Inpt_type, clsINI.INI_LEGGI(f, sezMain, keyMisInput, ""))
                Me.setLimits()
                ' An absent key returns the "" default, which fails conversion and stops loading
                ' here.
                DP.Value = clsINI.INI_LEGGI(f, sezMain, keyMisDP, "")
                ' oldDP is set to the loaded DP so that it matches the value now on screen.
                Me.oldDP = Me.DP.Value
                ' Derives the resolution choice from DP: 0 selects index 0, and any other value
                ' selects index 1. The decode of keyTempTenth further down sets cmbTempRis again
                ' from the file.
                If DP.Value = 0 Then
                    cmbTempRis.SelectedIndex = 0
                Else
                    cmbTempRis.SelectedIndex = 1
                End If
                decodeCmb(cmbTempUnit, clsINI.INI_LEGGI(f, sezMain, keyTempUnit, ""))
                ' Modo di funzionamento e gestione allarmi
                decodeCmb(cmbAllarmeOn1, clsINI.INI_LEGGI(f, sezMain, keyAlarm1On, ""))
                decodeCmb(cmbAllarme1Action, clsINI.INI_LEGGI(f, sezMain, keyAlarm1Mode, ""))
                decodeCmb(cmbAllarme1Rele, clsINI.INI_LEGGI(f, sezMain, keyAlarm1Rele, ""))
                ' Refresh runs after the alarm's three combos and before the threshold and
                ' hysteresis are assigned. The same order is used for alarms 2 to 4.
                Me.refreshPaginaAllarme1()
                numAllarme1Soglia.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm1Th, ""))
                numAllarme1isteresi.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm1Hy, ""))

                decodeCmb(cmbAllarme2on, clsINI.INI_LEGGI(f, sezMain, keyAlarm2On, ""))
                decodeCmb(cmbAllarme2action, clsINI.INI_LEGGI(f, sezMain, keyAlarm2Mode, ""))
                decodeCmb(cmbAllarme2rele, clsINI.INI_LEGGI(f, sezMain, keyAlarm2Rele, ""))
                Me.refreshPaginaAllarme2()
                numAllarme2Soglia.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm2Th, ""))
                numAllarme2isteresi.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm2Hy, ""))

                decodeCmb(cmbAllarme3on, clsINI.INI_LEGGI(f, sezMain, keyAlarm3On, ""))
                decodeCmb(cmbAllarme3Action, clsINI.INI_LEGGI(f, sezMain, keyAlarm3Mode, ""))
                decodeCmb(cmbAllarme3Rele, clsINI.INI_LEGGI(f, sezMain, keyAlarm3Rele, ""))
                Me.refreshPaginaAllarme3()
                numAllarme3Soglia.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm3Th, ""))
                numAllarme3isteresi.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm3Hy, ""))

                decodeCmb(cmbAllarme4on, clsINI.INI_LEGGI(f, sezMain, keyAlarm4On, ""))
                decodeCmb(cmbAllarme4Action, clsINI.INI_LEGGI(f, sezMain, keyAlarm4Mode, ""))
                decodeCmb(cmbAllarme4Rele, clsINI.INI_LEGGI(f, sezMain, keyAlarm4Rele, ""))
                Me.refreshPaginaAllarme4()
                numAllarme4Soglia.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm4Th, ""))
                numAllarme4isteresi.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyAlarm4Hy, ""))
                ' Comunicazione seriale
                decodeCmb(cmbMBon, clsINI.INI_LEGGI(f, sezMain, keyMBon, ""))
                decodeCmb(cmbMBbaud, clsINI.INI_LEGGI(f, sezMain, keyMBbaud, ""))
                decodeCmb(cmbMBparity, clsINI.INI_LEGGI(f, sezMain, keyMBparity, ""))
                ' The address and delay are assigned straight from the returned string, mirroring
                ' how they were saved without toValueStr.
                numMBaddr.Value = clsINI.INI_LEGGI(f, sezMain, keyMBaddr, "")
                numMBdelay.Value = clsINI.INI_LEGGI(f, sezMain, keyMBdelay, "")
                ' Uscita analogica combinata
                decodeCmb(cmbUscitaOn, clsINI.INI_LEGGI(f, sezMain, keyOutputOn, ""))
                decodeCmb(cmbUscitaTipo, clsINI.INI_LEGGI(f, sezMain, keyOutputType, ""))
                ' The output page is refreshed after its enable and type combos and before the
                ' minimum and maximum output values are set.
                Me.refreshPaginaUscita()
                numUscitaMin.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyOutputLow, ""))
                numUscitaMax.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyOutputHigh, ""))
                ' The range ends are loaded into LO_T_S311A and HI_T_S311A, into the
                ' retransmission scale controls, and into the new* fields. The new* fields are
                ' what the save path writes.
                LO_T_S311A = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyOutputLo_T, ""))
                HI_T_S311A = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyOutputHi_T, ""))
                numInizioScalaRitrasmissione.Value = LO_T_S311A
                numFineScalaRitrasmissione.Value = HI_T_S311A
                newLO_T_S311A = LO_T_S311A
                newHI_T_S311A = HI_T_S311A
                ' Contrasto LCD
                Filter_level.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyContrast, ""))
                decodeCmb(cmbPasswordOn, clsINI.INI_LEGGI(f, sezMain, keyMenuPassword, ""))
                ' Impostazioni del misuratore
                decodeCmb(cmbTempGuasto, clsINI.INI_LEGGI(f, sezMain, keyTempBurn, ""))
                decodeCmb(cmbTempRis, clsINI.INI_LEGGI(f, sezMain, keyTempTenth, ""))
                ' Filtraggio della misura
                decodeCmb(cmbFiltro, clsINI.INI_LEGGI(f, sezMain, keyFilterOn, ""))
                ' The filter value and the four range ends are read as invariant-culture numbers,
                ' matching how toValueStr wrote them.
                filter.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyFilterValue, ""))
                Lo_E.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyMisLoE, ""))
                Hi_E.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyMisHiE, ""))
                Lo_D.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyMisLoD, ""))
                Hi_D.Value = fromValueStr(clsINI.INI_LEGGI(f, sezMain, keyMisHiD, ""))
                ' After a full load the wizard jumps to step 17 through nuovaTab. Back is enabled
                ' and Forward is disabled.
                stato = 17
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Catch ex As Exception
            ' A failure at any key stops the sequence there. Controls set before the failure keep
            ' their loaded values, and later controls keep their previous values.
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

End Class
