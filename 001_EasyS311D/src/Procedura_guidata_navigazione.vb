' Runs a step-by-step configuration wizard on a Windows Forms form. The integer stato names the
' current step, and the forward and back handlers move it along a fixed graph of steps. nuovaTab
' then shows tabs(stato) as the only page on screen. The instrument variant, held in model and
' ncifre, comes from a connection attempt at step 20 or from the offline choice at step 22;
' setLimits applies it to the range controls. Each later page (alarm thresholds, hysteresis,
' retransmission scale) rebuilds its ranges from the display range and decimal-point controls when
' its step is entered. addDP turns integer display counts into scaled values.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Current wizard step, and also the index into tabs used by nuovaTab. Steps form a graph, not
    ''' a sequence: forward, 4 goes to 8, 13 to 7 and 7 to 14, and the back button mirrors these
    ''' moves.
    ''' </summary>
    Private stato As Integer
    ''' <summary>
    ''' Display digit count. The offline choice sets it to 4, 6 or 8. setLimits, showStato and the
    ''' preview strings branch on it, and any value other than 4 or 6 gets the 8-digit ranges.
    ''' </summary>
    Private ncifre As Integer
    ''' <summary>
    ''' When 1, this overrides ncifre in every range and preview: 4 display digits, display decimal
    ''' point up to 3, and a totalizer with 7 digits and up to 6 decimals.
    ''' </summary>
    Private model As Integer
    ''' <summary>
    ''' Number appended, formatted as plain text, to the connected-status message by showStato.
    ''' </summary>
    Private fw As Integer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmbModbusCom As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModbusBaud As System.Windows.Forms.ComboBox
    Friend WithEvents numModbusAddr As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAllarme2isteresi As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAllarme2Soglia As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbAllarme2action As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarme2on As System.Windows.Forms.ComboBox
    Friend WithEvents numAllarme1isteresi As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAllarme1Soglia As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbAllarme1Action As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAllarmeOn1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTotPreview As System.Windows.Forms.TextBox
    Friend WithEvents DP_T As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtTotMisPreview As System.Windows.Forms.TextBox
    Friend WithEvents cmbFunz As System.Windows.Forms.ComboBox
    Friend WithEvents txtExDp As System.Windows.Forms.TextBox
    Friend WithEvents DP As System.Windows.Forms.NumericUpDown
    Friend WithEvents Hi_D As System.Windows.Forms.NumericUpDown
    Friend WithEvents Hi_E As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lo_D As System.Windows.Forms.NumericUpDown
    Friend WithEvents Inpt_type As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Sets the bounds of the decimal-point and display-range controls from model and ncifre, so it
    ''' must run after those two fields are set. Setting a NumericUpDown Maximum below its current
    ''' Value pulls the Value down to the new limit, so a change of variant can change values the
    ''' user already entered.
    ''' </summary>
    Private Sub setLimits()
        If (Me.model = 1) Then
            Me.DP_T.Minimum = 0
            Me.DP_T.Maximum = 6
            Me.DP_T.DecimalPlaces = 0
            Me.DP_T.Increment = 1
        Else
            Me.DP_T.Minimum = 0
            ' A display of n digits allows 0 to n-1 decimals: with ncifre 6, DP_T runs from 0 to
            ' 5.
            Me.DP_T.Maximum = ncifre - 1
            Me.DP_T.DecimalPlaces = 0
            Me.DP_T.Increment = 1
        End If

        Me.DP.Minimum = 0
        Me.DP.Increment = 1
        Me.DP.DecimalPlaces = 0

        Me.DP_HI_E.Minimum = 0
        Me.DP_HI_E.Increment = 1
        Me.DP_HI_E.DecimalPlaces = 0
        If (Me.model = 1) Then
            Me.DP.Maximum = 3
            Me.DP_HI_E.Maximum = 3
        Else
            Me.DP.Maximum = ncifre - 1
            Me.DP_HI_E.Maximum = ncifre - 1
        End If


        ' Display ranges allow one digit fewer on the negative side, because the leading position
        ' carries the minus sign: 4 digits give -1999 to 9999, 6 give -199999 to 999999 and 8 give
        ' -19999999 to 99999999.
        If (Me.model = 1) Then
            Me.Hi_D.Minimum = -1999
            Me.Hi_D.Maximum = 9999
            Me.Hi_D.DecimalPlaces = 0
            Me.Hi_D.Increment = 1

            Me.Lo_D.Minimum = -1999
            Me.Lo_D.Maximum = 9999
            Me.Lo_D.DecimalPlaces = 0
            Me.Lo_D.Increment = 1

            Me.Hi_E.Minimum = -1999
            Me.Hi_E.Maximum = 9999
            Me.Hi_E.DecimalPlaces = 0
            Me.Hi_E.Increment = 1
        ElseIf (ncifre = 4) Then
            Me.Hi_D.Minimum = -1999
            Me.Hi_D.Maximum = 9999
            Me.Hi_D.DecimalPlaces = 0
            Me.Hi_D.Increment = 1

            Me.Lo_D.Minimum = -1999
            Me.Lo_D.Maximum = 9999
            Me.Lo_D.DecimalPlaces = 0
            Me.Lo_D.Increment = 1

            Me.Hi_E.Minimum = -1999
            Me.Hi_E.Maximum = 9999
            Me.Hi_E.DecimalPlaces = 0
            Me.Hi_E.Increment = 1
        ElseIf (ncifre = 6) Then
            Me.Hi_D.Minimum = -199999
            Me.Hi_D.Maximum = 999999
            Me.Hi_D.DecimalPlaces = 0
            Me.Hi_D.Increment = 1

            Me.Lo_D.Minimum = -199999
            Me.Lo_D.Maximum = 999999
            Me.Lo_D.DecimalPlaces = 0
            Me.Lo_D.Increment = 1

            Me.Hi_E.Minimum = -199999
            Me.Hi_E.Maximum = 999999
            Me.Hi_E.DecimalPlaces = 0
            Me.Hi_E.Increment = 1
        Else
            Me.Hi_D.Minimum = -19999999
            Me.Hi_D.Maximum = 99999999
            Me.Hi_D.DecimalPlaces = 0
            Me.Hi_D.Increment = 1

            Me.Lo_D.Minimum = -19999999
            Me.Lo_D.Maximum = 99999999
            Me.Lo_D.DecimalPlaces = 0
            Me.Lo_D.Increment = 1

            Me.Hi_E.Minimum = -19999999
            Me.Hi_E.Maximum = 99999999
            Me.Hi_E.DecimalPlaces = 0
            Me.Hi_E.Increment = 1
        End If

    End Sub
    ''' <summary>
    ''' Advances stato to the next step for the current page, running whatever preparation that page
    ''' needs, and always ends with nuovaTab. On a failed connection at step 20, stato is unchanged
    ''' and the same page is shown again.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click
        If (stato = 0) Then
            stato = 1
            ' Preselects the second input type so step 1 opens with a choice already made.
            Me.Inpt_type.SelectedIndex = 1
            Timer1.Stop()
        ElseIf (stato = 1) Then
            stato = 2
            ' Ranges on step 2 depend on the variant, so they are rebuilt every time step 1 is
            ' left.
            setLimits()
        ElseIf (stato = 2) Then
            stato = 3
            ' Step 3 previews how the chosen decimal points look, for example "88.88" for 4 digits
            ' and DP 2.
            Me.txtExDp.Text = exampleDP(Me.DP.Value)
            Me.txtExDP_HI_E.Text = exampleDP_HI_E(Me.DP_HI_E.Value)
        ElseIf (stato = 3) Then
            stato = 4
            setStato4()
        ElseIf (stato = 4) Then
            ' Steps 5, 6 and 7 are skipped here. Step 7 is reached only from 13.
            stato = 8
            setStato8()
        ElseIf (stato = 5) Then

        ElseIf (stato = 6) Then

        ElseIf (stato = 7) Then
            stato = 14
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf (stato = 8) Then
            ' Function indexes 0 and 2 add the totalizer page (step 9). Any other index goes
            ' straight to the alarm 1 page. btnIndietro makes the same test, so the back path
            ' matches the forward path.
            If (cmbFunz.SelectedIndex = 0 Or cmbFunz.SelectedIndex = 2) Then
                stato = 9
                Me.txtTotMisPreview.Text = exampleDP(Me.DP.Value)
                Me.txtTotPreview.Text = exampleTotDP(Me.DP_T.Value)
            Else
                stato = 10
                setStato10()
            End If
        ElseIf (stato = 9) Then
            stato = 10
            setStato10()
        ElseIf (stato = 10) Then
            stato = 11
            setStato11()
        ElseIf (stato = 11) Then
            stato = 12
            setStato12()
        ElseIf (stato = 12) Then
            stato = 13
            ' Keeps the retransmission limits as scaled display values, such as 99.99, not as raw
            ' counts.
            newLO_T_S311A = numLO_T.Value
            newHI_T_S311A = numHI_T.Value
        ElseIf (stato = 13) Then
            stato = 7
            ' Leaving step 13 goes to step 7, which is prepared by setContrasto before it is
            ' shown.
            setContrasto()
        ElseIf (stato = 14) Then
            stato = 15
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf (stato = 20) Then
            ' Connection attempt. The selected baud item is cut at its first space, so an item
            ' such as "9600 baud" gives "9600".
            setOffline(False)
            Try
                Dim b As String = cmbModbusBaud.Items.Item(cmbModbusBaud.SelectedIndex)
                ' An item with no space makes IndexOf return -1, so Substring throws. No selection
                ' (SelectedIndex -1) makes Items.Item throw too. Both cases land in the Catch and
                ' are reported as not connected.
                b = b.Substring(0, b.IndexOf(" "))
                If (checkConnected(cmbModbusCom.Items.Item(cmbModbusCom.SelectedIndex), b, cmbModbusParity.SelectedIndex, Me.numModbusAddr.Value) = True) Then
                    ' Only a successful connection stops Timer2 and moves on to step 15. On
                    ' failure, stato stays at 20.
                    Me.Timer2.Stop()
                    stato = 15
                    btnAvanti.Enabled = False
                    btnIndietro.Enabled = True
                    visualizzaMsg(My.Resources.ConnessoAS311A + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + b + " Parity : " + cmbModbusParity.SelectedItem)

                    showStato()

                Else
                    visualizzaMsg(My.Resources.NonConnessoaS311A)
                    txtStato.Text = My.Resources.StNonConnesso
                End If
            Catch ex As Exception
                visualizzaMsg(My.Resources.NonConnessoaS311A)
                txtStato.Text = My.Resources.StNonConnesso
            End Try
        ElseIf (stato = 22) Then
            stato = 15
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
            ' The offline list maps to a variant: index 0 gives 4 digits, 1 gives 6 and 2 gives 8.
            ' Any other index, including no selection, gives model 1 with 4 digits.
            If (cmbOffline.SelectedIndex = 0) Then
                Me.model = 0
                Me.ncifre = 4
            ElseIf (cmbOffline.SelectedIndex = 1) Then
                Me.model = 0
                Me.ncifre = 6
            ElseIf (cmbOffline.SelectedIndex = 2) Then
                Me.model = 0
                Me.ncifre = 8
            Else
                Me.model = 1
                Me.ncifre = 4
            End If
            ' setLimits runs at once so every range control matches the chosen variant before any
            ' page uses it.
            setLimits()
        ElseIf (stato = 23) Then
            ' Button2 (Home) is re-enabled and both navigation buttons are disabled, so step 18 is
            ' left only through Button2 or other controls on that page.
            Button2.Enabled = True
            stato = 18
            btnAvanti.Enabled = False
            btnIndietro.Enabled = False
        End If
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Backward moves mirror btnAvanti_Click. The menus (15, 16, 17, 21) go back towards the
    ''' configuration menu, and the connection pages back to step 18.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click
        'ritorna allo stato precedente
        btnIndietro.Enabled = True
        ' Both buttons are re-enabled first. Branches that lead to a menu or to step 18 then
        ' disable them again.
        btnAvanti.Enabled = True
        If (stato = 1) Then
            stato = 0
        ElseIf (stato = 2) Then
            stato = 1
        ElseIf (stato = 3) Then
            stato = 2
        ElseIf (stato = 4) Then
            stato = 3
        ElseIf (stato = 8) Then
            stato = 4
        ElseIf (stato = 9) Then
            stato = 8
        ElseIf (stato = 10) Then
            ' Uses the same function test as the forward move from step 8, so skipping step 9 is
            ' undone consistently.
            If (cmbFunz.SelectedIndex = 0 Or cmbFunz.SelectedIndex = 2) Then
                stato = 9
            Else
                stato = 8
            End If
        ElseIf (stato = 11) Then
            stato = 10
            ' Going back to steps 10, 11 and 12 re-runs their setup, so their ranges reflect any
            ' change made on an earlier page.
            setStato10()
        ElseIf (stato = 12) Then
            stato = 11
            setStato11()
        ElseIf (stato = 13) Then
            stato = 12
            setStato12()
        ElseIf (stato = 7) Then
            stato = 13
        ElseIf (stato = 14) Then
            stato = 7
            setContrasto()
        ElseIf (stato = 0 Or stato = 16 Or stato = 21) Then
            Timer4.Stop()
            stato = 15
            btnAvanti.Enabled = False
        ElseIf (stato = 17) Then
            stato = 16
            btnAvanti.Enabled = False
        ElseIf (stato = 15 Or stato = 20 Or stato = 22) Then
            ' Leaving the menu or the connection pages drops the connection status and returns to
            ' the connection choice.
            Timer2.Stop()
            stato = 18
            txtStato.Text = My.Resources.StNonConnesso
            btnIndietro.Enabled = False
            btnAvanti.Enabled = False
        End If
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Home: stops the timers and goes back to the connection choice (step 18).
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Timer4.Stop()
        Timer3.Stop()
        Timer2.Stop()
        stato = 18
        txtStato.Text = My.Resources.StNonConnesso
        btnAvanti.Enabled = False
        btnIndietro.Enabled = False
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Refreshes the step 9 previews whenever this selection changes, using the same two
    ''' computations as the move from 8 to 9.
    ''' </summary>
    Private Sub cmbVisAcc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVisAcc.SelectedIndexChanged
        Me.txtTotMisPreview.Text = exampleDP(Me.DP.Value)
        Me.txtTotPreview.Text = exampleTotDP(Me.DP_T.Value)
    End Sub

    ''' <summary>
    ''' Shows tabs(stato) in place of the page on screen (the control holds one page at a time).
    ''' </summary>
    Private Sub nuovaTab()
        ' RemoveAt(0) throws if the control holds no page, so the control must always start with
        ' one page in it.
        TabControl1.TabPages.RemoveAt(0)
        TabControl1.TabPages.Add(tabs(stato))
        ' The caption is cleared so that no tab header text is shown.
        TabControl1.TabPages(0).Text = ""
    End Sub

    Private Sub showStato()
        ' Model is tested before digit count, so model 1 always gets its own message whatever
        ' ncifre holds. For example, ncifre 6 and fw 12 give the StConnesso6 text followed by
        ' "12".
        If (Me.model = 1) Then
            Me.txtStato.Text = My.Resources.StConnesso11
        ElseIf (Me.ncifre = 4) Then
            Me.txtStato.Text = My.Resources.StConnesso4
        ElseIf (Me.ncifre = 6) Then
            Me.txtStato.Text = My.Resources.StConnesso6
        Else
            Me.txtStato.Text = My.Resources.StConnesso8
        End If
        Me.txtStato.Text = Me.txtStato.Text + String.Format("{0}", Me.fw)
    End Sub
    ''' <summary>
    ''' Turns an integer display count into a scaled value: addDP(9999, 2) = 99.99. A dp of 0
    ''' returns v unchanged.
    ''' </summary>
    Private Function addDP(ByVal v As Double, ByVal dp As Integer) As Double
        Return v / Math.Pow(10, dp)
    End Function
    ''' <summary>
    ''' Inverse of addDP: remDP(99.99, 2) = 9999 (up to floating-point rounding).
    ''' </summary>
    Private Function remDP(ByVal v As Double, ByVal dp As Integer) As Double
        Return v * Math.Pow(10, dp)
    End Function
    ''' <summary>
    ''' A sample reading with all display digits at 8 and dp of them after the point: 4 digits and
    ''' dp 2 give "88.88". Model 1 has 4 display digits; exampleTotDP gives it 7 totalizer digits.
    ''' </summary>
    Private Function exampleDP(ByVal dp As Integer) As String
        If (Me.model = 1) Then
            Return cifreEsempio(4, dp)
        End If
        Return cifreEsempio(ncifre, dp)
    End Function
    ''' <summary>
    ''' The second value of the step 3 preview uses the same display format, so it gives the same
    ''' string as exampleDP for the same dp.
    ''' </summary>
    Private Function exampleDP_HI_E(ByVal dp As Integer) As String
        Return exampleDP(dp)
    End Function
    ''' <summary>
    ''' Totalizer preview. Model 1 uses 7 digits, so dp 3 gives "8888.888". Other variants use
    ''' ncifre digits.
    ''' </summary>
    Private Function exampleTotDP(ByVal dp As Integer) As String
        If (Me.model = 1) Then
            Return cifreEsempio(7, dp)
        End If
        Return cifreEsempio(ncifre, dp)
    End Function
    ''' <summary>
    ''' Builds n eights and puts the point dp places from the right. With n 6 and dp 2, the insert
    ''' index is 4, giving "8888.88". A dp of 0, a negative dp, or a dp of n or more gives no point,
    ''' so n 4 and dp 4 give "8888".
    ''' </summary>
    Private Function cifreEsempio(ByVal n As Integer, ByVal dp As Integer) As String
        Dim s As String = New String("8"c, n)
        If (dp > 0 And dp < n) Then
            s = s.Insert(n - dp, ".")
        End If
        Return s
    End Function
    ''' <summary>
    ''' Prepares the alarm 1 page: it enables or disables the groups, then sets the threshold and
    ''' hysteresis bounds from the variant and the decimal-point controls. It is rerun on every
    ''' entry into step 10, so the bounds follow any earlier change.
    ''' </summary>
    Private Sub setStato10()
        ' Index 0 turns alarm 1 off, and every one of its groups is disabled, but the values are
        ' still rebounded below.
        If (cmbAllarmeOn1.SelectedIndex = 0) Then
            gboxAl1_1.Enabled = False
            gboxAl1_2.Enabled = False
            gboxAl1_3.Enabled = False
            gboxAl1_4.Enabled = False


        Else
            gboxAl1_1.Enabled = True
            gboxAl1_2.Enabled = True
            gboxAl1_3.Enabled = True
            gboxAl1_4.Enabled = True

        End If
        ' Action index 4 compares the threshold against the totalizer, so the threshold takes the
        ' totalizer decimals (DP_T) and a range starting at 0. Hysteresis keeps the display range
        ' and DP in every case.
        If (cmbAllarme1Action.SelectedIndex = 4) Then
            'totalizzatore
            Me.gboxAl1_3.Visible = False
            If (Me.model = 1) Then

                ' With DP_T 2, the model 1 threshold runs from 0 to 99999.99 in steps of 0.01.
                Me.numAllarme1Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme1Soglia.Maximum = addDP(9999999, Me.DP_T.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)

            ElseIf (Me.ncifre = 4) Then
                ' With ncifre 4 and DP_T 1, the threshold runs from 0 to 999.9 in steps of 0.1,
                ' while the hysteresis follows DP instead.
                Me.numAllarme1Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme1Soglia.Maximum = addDP(9999, Me.DP_T.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            ElseIf (Me.ncifre = 6) Then
                Me.numAllarme1Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme1Soglia.Maximum = addDP(999999, Me.DP_T.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-199999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(999999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            Else
                Me.numAllarme1Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme1Soglia.Maximum = addDP(99999999, Me.DP_T.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-19999999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(99999999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            End If
        Else
            ' Any other action compares against the display reading, so the threshold uses the
            ' signed display range scaled by DP. For example, ncifre 4 and DP 1 give -199.9 to
            ' 999.9 in steps of 0.1.
            Me.gboxAl1_3.Visible = True
            If (Me.model = 1) Then

                Me.numAllarme1Soglia.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme1Soglia.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)

            ElseIf (Me.ncifre = 4) Then
                Me.numAllarme1Soglia.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme1Soglia.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)

            ElseIf (Me.ncifre = 6) Then
                Me.numAllarme1Soglia.Minimum = addDP(-199999, Me.DP.Value)
                Me.numAllarme1Soglia.Maximum = addDP(999999, Me.DP.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-199999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(999999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            Else
                Me.numAllarme1Soglia.Minimum = addDP(-19999999, Me.DP.Value)
                Me.numAllarme1Soglia.Maximum = addDP(99999999, Me.DP.Value)
                Me.numAllarme1Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme1Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme1isteresi.Minimum = addDP(-19999999, Me.DP.Value)
                Me.numAllarme1isteresi.Maximum = addDP(99999999, Me.DP.Value)
                Me.numAllarme1isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme1isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Alarm 2 counterpart of setStato10, with the same rules, the same action index 4 for the
    ''' totalizer, and the same ranges. The two methods must be kept in step.
    ''' </summary>
    Private Sub setStato11()

        ' Index 0 turns alarm 2 off and disables its four groups.
        If (cmbAllarme2on.SelectedIndex = 0) Then
            gboxAl2_1.Enabled = False
            gboxAl2_2.Enabled = False
            gboxAl2_3.Enabled = False
            gBoxAl2_4.Enabled = False

        Else
            gboxAl2_1.Enabled = True
            gboxAl2_2.Enabled = True
            gboxAl2_3.Enabled = True
            gBoxAl2_4.Enabled = True
        End If
        ' Action index 4 hides group 3 and bounds the threshold with the totalizer decimals and a
        ' range starting at 0, as for alarm 1.
        If (cmbAllarme2action.SelectedIndex = 4) Then
            'totalizzatore
            Me.gboxAl2_3.Visible = False
            If (Me.model = 1) Then
                Me.numAllarme2Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme2Soglia.Maximum = addDP(9999999, Me.DP_T.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)


                Me.numAllarme2isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)

            ElseIf (Me.ncifre = 4) Then

                Me.numAllarme2Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme2Soglia.Maximum = addDP(9999, Me.DP_T.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)

                Me.numAllarme2isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            ElseIf (Me.ncifre = 6) Then
                Me.numAllarme2Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme2Soglia.Maximum = addDP(999999, Me.DP_T.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)

                Me.numAllarme2isteresi.Minimum = addDP(-199999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(999999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            Else
                Me.numAllarme2Soglia.Minimum = addDP(0, Me.DP_T.Value)
                Me.numAllarme2Soglia.Maximum = addDP(99999999, Me.DP_T.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP_T.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP_T.Value)

                Me.numAllarme2isteresi.Minimum = addDP(-19999999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(99999999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            End If
        Else
            Me.gboxAl2_3.Visible = True
            If (Me.model = 1) Then
                Me.numAllarme2Soglia.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme2Soglia.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme2isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            ElseIf (Me.ncifre = 4) Then
                Me.numAllarme2Soglia.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme2Soglia.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme2isteresi.Minimum = addDP(-1999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(9999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            ElseIf (Me.ncifre = 6) Then
                Me.numAllarme2Soglia.Minimum = addDP(-199999, Me.DP.Value)
                Me.numAllarme2Soglia.Maximum = addDP(999999, Me.DP.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme2isteresi.Minimum = addDP(-199999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(999999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)

            Else
                Me.numAllarme2Soglia.Minimum = addDP(-19999999, Me.DP.Value)
                Me.numAllarme2Soglia.Maximum = addDP(99999999, Me.DP.Value)
                Me.numAllarme2Soglia.DecimalPlaces = Me.DP.Value
                Me.numAllarme2Soglia.Increment = 1 / Math.Pow(10, Me.DP.Value)

                Me.numAllarme2isteresi.Minimum = addDP(-19999999, Me.DP.Value)
                Me.numAllarme2isteresi.Maximum = addDP(99999999, Me.DP.Value)
                Me.numAllarme2isteresi.DecimalPlaces = Me.DP.Value
                Me.numAllarme2isteresi.Increment = 1 / Math.Pow(10, Me.DP.Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pages 4 and 8 need no preparation.
    ''' </summary>
    Private Sub setStato4()
    End Sub
    Private Sub setStato8()
    End Sub

    ''' <summary>
    ''' Sets up the output page: index 0 of cmbUscitaOn turns the output off and disables the three
    ''' groups, the timer output (index 3) uses only the first one. The retransmission scale follows
    ''' the display range and DP; the output limits are fixed by the output type.
    ''' </summary>
    Private Sub setStato12()
        If cmbUscitaOn.SelectedIndex = 0 Then
            gboxUscita1.Enabled = False
            gboxUscita2.Enabled = False
            gboxUscita3.Enabled = False
        Else
            gboxUscita1.Enabled = True
            gboxUscita2.Enabled = True
            gboxUscita3.Enabled = True
            If cmbUscitaTipo.SelectedIndex = 3 Then
                gboxUscita2.Enabled = False
                gboxUscita3.Enabled = False
            Else
                gboxUscita2.Enabled = True
                gboxUscita3.Enabled = True
            End If
        End If

        ' The retransmission scale uses the display range from setLimits and the display DP. For
        ' example, ncifre 4 and DP 2 give -19.99 to 99.99 in steps of 0.01.
        numLO_T.Minimum = addDP(Hi_D.Minimum, DP.Value)
        numLO_T.Maximum = addDP(Hi_D.Maximum, DP.Value)
        numLO_T.DecimalPlaces = DP.Value
        numLO_T.Increment = 1 / 10 ^ DP.Value

        ' The high end of the scale gets the same bounds as the low end, so either end may be set
        ' anywhere in the display range.
        numHI_T.Minimum = addDP(Hi_D.Minimum, DP.Value)
        numHI_T.Maximum = addDP(Hi_D.Maximum, DP.Value)
        numHI_T.DecimalPlaces = DP.Value
        numHI_T.Increment = 1 / 10 ^ DP.Value

        ' With Increment 0 and ReadOnly set, the output limits cannot be changed: the output type
        ' fixes them.
        numUscitaMax.Increment = 0
        numUscitaMax.DecimalPlaces = 1
        numUscitaMin.Increment = 0
        numUscitaMin.DecimalPlaces = 1

        numUscitaMax.ReadOnly = True
        numUscitaMin.ReadOnly = True

        ' Output type 0 fixes the limits to 0–10, type 1 to 4–20 and type 2 to 0–20. Any other
        ' index pins both to 0.
        If cmbUscitaTipo.SelectedIndex = 0 Then
            numUscitaMax.Maximum = 10
            numUscitaMax.Minimum = 0

            numUscitaMin.Maximum = 10
            numUscitaMin.Minimum = 0

            ' Value is assigned only after both bounds are set. Assigning a value outside the
            ' current bounds would throw ArgumentOutOfRangeException.
            numUscitaMax.Value = 10
            numUscitaMin.Value = 0
        ElseIf cmbUscitaTipo.SelectedIndex = 1 Then
            numUscitaMax.Maximum = 20
            numUscitaMax.Minimum = 4

            numUscitaMin.Maximum = 20
            numUscitaMin.Minimum = 4

            numUscitaMax.Value = 20
            numUscitaMin.Value = 4
        ElseIf cmbUscitaTipo.SelectedIndex = 2 Then
            numUscitaMax.Maximum = 20
            numUscitaMax.Minimum = 0

            numUscitaMin.Maximum = 20
            numUscitaMin.Minimum = 0

            numUscitaMax.Value = 20
            numUscitaMin.Value = 0
        Else
            ' The timer output has no range, so both limits are pinned to 0.
            numUscitaMax.Maximum = 0
            numUscitaMax.Minimum = 0

            numUscitaMin.Maximum = 0
            numUscitaMin.Minimum = 0

            numUscitaMax.Value = 0
            numUscitaMin.Value = 0
        End If
    End Sub


End Class
