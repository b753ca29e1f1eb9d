' Keeps the output and alarm pages of this wizard form in step with the current selections.
' refreshPaginaUscita reads the output on/off combo, the output type, the input type and DP. It
' uses them to enable the output groups, rescale the retransmission scale fields, and pin the
' read-only output min/max to the electrical range of the chosen type. The four alarm wrappers
' pass each alarm's on-combo, four groups, threshold and hysteresis to one shared routine, which
' enables the groups and rescales the values by DP. DP must already hold its final value before
' either refresh runs, because every range here is derived from it at call time.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used as unit captions beside the output min/max values, filled with "V", "mA" or nothing by
    ''' the output type.
    ''' </summary>
    Friend WithEvents txtUscitaMax As System.Windows.Forms.TextBox
    Friend WithEvents txtUscitaMin As System.Windows.Forms.TextBox
    Friend WithEvents gboxUscita3 As DratefenGroupBox
    Friend WithEvents gboxUscita2 As DratefenGroupBox
    Friend WithEvents gboxUscita1 As DratefenGroupBox

    Private Sub refreshPaginaUscita()
        'Controllo se l'uscita è off

        If cmbUscitaOn.SelectedIndex = 0 Then
            gboxUscita1.Enabled = False
            gboxUscita2.Enabled = False
            gboxUscita3.Enabled = False
        Else
            gboxUscita1.Enabled = True
            gboxUscita2.Enabled = True
            gboxUscita3.Enabled = True
            'Controllo se il tipo di uscita = Timer
            If cmbUscitaTipo.SelectedIndex = 3 Then
                gboxUscita2.Enabled = False
                gboxUscita3.Enabled = False
            Else
                gboxUscita2.Enabled = True
                gboxUscita3.Enabled = True
            End If
        End If
        'Controllo se i DP sono -rigenero tutti i parametri dipendenti dai DP
        If Inpt_type.SelectedIndex > 2 Then
            If DP.Value = 0 Then
                numInizioScalaRitrasmissione.Minimum = -460
                numInizioScalaRitrasmissione.Maximum = 3400
                numInizioScalaRitrasmissione.DecimalPlaces = 0
                numInizioScalaRitrasmissione.Increment = 1

                numFineScalaRitrasmissione.Minimum = -460
                numFineScalaRitrasmissione.Maximum = 3400
                numFineScalaRitrasmissione.DecimalPlaces = 0
                numFineScalaRitrasmissione.Increment = 1
            Else
                numInizioScalaRitrasmissione.Minimum = -199.9
                numInizioScalaRitrasmissione.Maximum = 999.9
                numInizioScalaRitrasmissione.DecimalPlaces = 1
                numInizioScalaRitrasmissione.Increment = 0.1

                numFineScalaRitrasmissione.Minimum = -199.9
                numFineScalaRitrasmissione.Maximum = 999.9
                numFineScalaRitrasmissione.DecimalPlaces = 1
                numFineScalaRitrasmissione.Increment = 0.1

            End If
        Else
            ' The increment follows DP. For example, with DP = 2 the increment is 1 / 10 ^ 2 =
            ' 0.01, matching the two decimal places shown.
            numInizioScalaRitrasmissione.Minimum = addDP(-1999, DP.Value)
            numInizioScalaRitrasmissione.Maximum = addDP(9999, DP.Value)
            numInizioScalaRitrasmissione.DecimalPlaces = DP.Value
            numInizioScalaRitrasmissione.Increment = 1 / 10 ^ DP.Value

            numFineScalaRitrasmissione.Minimum = addDP(-1999, DP.Value)
            numFineScalaRitrasmissione.Maximum = addDP(9999, DP.Value)
            numFineScalaRitrasmissione.DecimalPlaces = DP.Value
            numFineScalaRitrasmissione.Increment = 1 / 10 ^ DP.Value
        End If

        ' A zero increment plus ReadOnly stops the user from changing the output limits. They only
        ' display the range implied by the selected type.
        numUscitaMax.Increment = 0
        numUscitaMax.DecimalPlaces = 1
        numUscitaMin.Increment = 0
        numUscitaMin.DecimalPlaces = 1

        numUscitaMax.ReadOnly = True
        numUscitaMin.ReadOnly = True

        'Controllo il tipo di uscita e cambio la label di uscita
        If cmbUscitaTipo.SelectedIndex = 0 Then
            txtUscitaMax.Text = "V"
            txtUscitaMin.Text = "V"

            numUscitaMax.Maximum = 10
            numUscitaMax.Minimum = 0

            numUscitaMin.Maximum = 10
            numUscitaMin.Minimum = 0

            ' Value is forced to the range ends, so the displayed limits always equal the type's
            ' full span, e.g. 4 and 20 for index 1.
            numUscitaMax.Value = 10
            numUscitaMin.Value = 0

        ElseIf cmbUscitaTipo.SelectedIndex = 1 Then

            txtUscitaMax.Text = "mA"
            txtUscitaMin.Text = "mA"

            numUscitaMax.Maximum = 20
            numUscitaMax.Minimum = 4

            numUscitaMin.Maximum = 20
            numUscitaMin.Minimum = 4

            numUscitaMax.Value = 20
            numUscitaMin.Value = 4

        ElseIf cmbUscitaTipo.SelectedIndex = 2 Then

            txtUscitaMax.Text = "mA"
            txtUscitaMin.Text = "mA"

            numUscitaMax.Maximum = 20
            numUscitaMax.Minimum = 0

            numUscitaMin.Maximum = 20
            numUscitaMin.Minimum = 0

            numUscitaMax.Value = 20
            numUscitaMin.Value = 0

        Else

            txtUscitaMax.Text = ""
            txtUscitaMin.Text = ""

            numUscitaMax.Maximum = 0
            numUscitaMax.Minimum = 0

            numUscitaMin.Maximum = 0
            numUscitaMin.Minimum = 0

            numUscitaMax.Value = 0
            numUscitaMin.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Each wrapper binds one alarm's own controls to the shared routine, so changes to the common
    ''' logic apply to all four alarms.
    ''' </summary>
    Private Sub refreshPaginaAllarme1()
        refreshPaginaAllarme(cmbAllarmeOn1, gboxAl1_1, gboxAl1_2, gboxAl1_3, gboxAl1_4, numAllarme1Soglia, numAllarme1isteresi)
    End Sub

    Private Sub refreshPaginaAllarme2()
        refreshPaginaAllarme(cmbAllarme2on, gboxAl2_1, gboxAl2_2, gboxAl2_3, gboxAl2_4, numAllarme2Soglia, numAllarme2isteresi)
    End Sub

    Private Sub refreshPaginaAllarme3()
        refreshPaginaAllarme(cmbAllarme3on, gBoxAl3_1, gBoxAl3_2, gBoxAl3_3, gBoxAl3_4, numAllarme3Soglia, numAllarme3isteresi)
    End Sub

    Private Sub refreshPaginaAllarme4()
        refreshPaginaAllarme(cmbAllarme4on, gBoxAl4_1, gBoxAl4_2, gBoxAl4_3, gBoxAl4_4, numAllarme4Soglia, numAllarme4isteresi)
    End Sub

    ''' <summary>
    ''' Index 0 of the on-combo turns the alarm off and disables its four groups; their ranges are
    ''' still updated. Threshold and hysteresis take the display range and decimals from DP: with
    ''' DP = 1 the range is -199.9..999.9 and the step 0.1.
    ''' </summary>
    Private Sub refreshPaginaAllarme(ByVal cmbOn As ComboBox, ByVal g1 As DratefenGroupBox, ByVal g2 As DratefenGroupBox, ByVal g3 As DratefenGroupBox, ByVal g4 As DratefenGroupBox, ByVal soglia As NumericUpDown, ByVal isteresi As NumericUpDown)
        ' Threshold and hysteresis are rescaled even when the alarm is off, so re-enabling it
        ' later shows values already in the right units.
        If cmbOn.SelectedIndex = 0 Then
            g1.Enabled = False
            g2.Enabled = False
            g3.Enabled = False
            g4.Enabled = False
        Else
            g1.Enabled = True
            g2.Enabled = True
            g3.Enabled = True
            g4.Enabled = True
        End If

        ' Minimum is set before Maximum, and Value is pulled into the new range.
        soglia.Minimum = addDP(-1999, DP.Value)
        soglia.Maximum = addDP(9999, DP.Value)
        soglia.DecimalPlaces = DP.Value
        ' Math.Pow gives the same step as the ^ operator used on the output page. DP = 3 yields
        ' 0.001.
        soglia.Increment = 1 / Math.Pow(10, DP.Value)

        isteresi.Minimum = addDP(-1999, DP.Value)
        isteresi.Maximum = addDP(9999, DP.Value)
        isteresi.DecimalPlaces = DP.Value
        isteresi.Increment = 1 / Math.Pow(10, DP.Value)
    End Sub

    ''' <summary>
    ''' Selecting on or off for alarm 3 re-applies its enable state and DP-based ranges straight
    ''' away.
    ''' </summary>
    Private Sub cmbAllarme3on_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAllarme3on.SelectedIndexChanged

        refreshPaginaAllarme3()

    End Sub

    ''' <summary>
    ''' Does the same for alarm 4, using that alarm's own groups and value fields.
    ''' </summary>
    Private Sub cmbAllarme4on_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAllarme4on.SelectedIndexChanged

        refreshPaginaAllarme4()

    End Sub

End Class
