/*
 * Event handlers of the wizard form that keep the logger sampling time, the timer slots, the timer
 * list, the two analog inputs and the four digital inputs consistent with each other and with the
 * shared conf object. The sampling value in NumericUpDownTempoAcquisizioneLogger is the base unit:
 * changing it rewrites the timer minimum, the interval text boxes and, on leaving the timer field,
 * drives the slot checks that move daily, weekly and monthly times onto a multiple of it. Analog
 * input handlers chain together: changing the input type resets the raw range and then re-runs the
 * scaling handler, which sets decimals, unit name and technical range, and those setters fire
 * further handlers. Recipient buttons open a contact dialog and store its group in conf only on
 * OK, while the remaining handlers enable or disable group boxes from a combo index or a check
 * box.
 */
using System;
using System.Windows.Forms;
namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : Form
    {
        /// <summary>
        /// Runs when the sampling time changes and spreads it to every field that depends on it.
        /// </summary>
        private void NumericUpDownTempoAcquisizioneLogger_ValueChanged(object sender, EventArgs e)
        {
            // Minimum is set before Value so the new value is never below the old minimum: going
            // from sampling 15 to 10 lowers Minimum from 30 to 20 first, so assigning 20 does not
            // throw ArgumentOutOfRangeException. Assigning Value also fires
            // NumericUpDownTimerMinuti_ValueChanged, which finds 20 already a multiple of 10 and
            // leaves it.
            NumericUpDownTimerMinuti.Minimum = NumericUpDownTempoAcquisizioneLogger.Value * 2;
            NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * 2;
            // Above 1440 the value is still propagated below, but the warning is shown and the
            // timer type combo is sent back to index 0, the one slot type that the slot checks in
            // this file never adjust.
            if (NumericUpDownTempoAcquisizioneLogger.Value > 1440)
            {
                EasyUtil.visualizzaMsg(Easy_MyAlarm2.Properties.Resources.tempoCampionamentoErr2, this);
                ComboBoxTipoTimer.SelectedIndex = 0;
            }
            // The same text goes to the logger field and to all four delta and leak intervals and
            // the string-time field, so after this handler they all read the sampling value.
            String tmp = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
            textBoxCampionamentoLogger.Text = tmp;
            textBoxDelta1Intervallo.Text = tmp;
            textBoxDelta2Intervallo.Text = tmp;
            textBoxDelta3Intervallo.Text = tmp;
            textBoxDelta4Intervallo.Text = tmp;
            textBoxLeak1Intervallo.Text = tmp;
            textBoxLeak2Intervallo.Text = tmp;
            textBoxLeak3Intervallo.Text = tmp;
            textBoxLeak4Intervallo.Text = tmp;
            textBoxCorrStrTempo.Text = tmp;

        }

        /// <summary>
        /// Snaps the timer minutes to the nearest multiple of the sampling time. Decimal Math.Round
        /// rounds halves to even: with sampling 10, 25 gives 2.5 and becomes 20, while 35 gives 3.5
        /// and becomes 40. The sampling value must be nonzero, since decimal division by zero
        /// throws.
        /// </summary>
        private void NumericUpDownTimerMinuti_ValueChanged(object sender, EventArgs e)
        {
            decimal tmp = NumericUpDownTempoAcquisizioneLogger.Value;
            // Writing Value here re-enters this handler once when the result differs; the second
            // pass finds an exact multiple and leaves the value as is.
            NumericUpDownTimerMinuti.Value = Math.Round(NumericUpDownTimerMinuti.Value / tmp) * tmp;
        }

        /// <summary>
        /// Runs when focus leaves the logger timer field. checkTime_slot is called only for slot
        /// types above index 0; campionamentoChange runs in every case, after it.
        /// </summary>
        private void numericUpDownTimerDatalogger_Leave(object sender, EventArgs e)
        {
            if (ComboBoxTipoTimer.SelectedIndex > 0)
            {
                checkTime_slot();
            }
            campionamentoChange();

        }
        /// <summary>
        /// Picks the hour and minute pair of the slot type currently selected and checks it against
        /// the sampling time; index 0 and any unlisted index check nothing.
        /// </summary>
        private void controlloPeriodoSlot()
        {
            switch (ComboBoxTipoTimer.SelectedIndex)
            {
                // Index 1 uses the daily controls, matching the weekly and monthly labels on the
                // next cases.
                case 1:
                    check_multiplo_campionamento(ref numericUpDownOraTimerGiornaliero, ref numericUpDownMinutiTimerGiornaliero);
                    break;
                case 2:     // settimanale
                    check_multiplo_campionamento(ref NumericUpDownOreTimerSettimanale, ref NumericUpDownMinutiTimerSettimanale);
                    break;
                case 3:     // mensile
                    check_multiplo_campionamento(ref NumericUpDownOreTimerMensile, ref NumericUpDownMinutiTimerMensile);
                    break;
            }
        }
        /// <summary>
        /// The controls are passed by ref, but only their Value properties are written, so the
        /// changes land on the form's own controls. Shows tempoCampionamentoErr3 only when a
        /// correction was made.
        /// </summary>
        private void check_multiplo_campionamento(ref NumericUpDown ore,ref NumericUpDown minuti)
        {
            // Slot time in minutes from midnight: 2 h 30 min gives 150.
            int tempoSlot = (int)((ore.Value * 60) + minuti.Value);
            int tempoCampionamento = (int)NumericUpDownTempoAcquisizioneLogger.Value;
            if (tempoSlot % tempoCampionamento != 0)
            {
                // Rounds up to the next multiple of the sampling time. With sampling 15, 1 h 10 min
                // (70 min) becomes 75 min, stored as 1 h 15 min. Past the last hour it rounds down.
                int correzione = ((tempoSlot / tempoCampionamento) + 1) * tempoCampionamento;
                // Integer division gives whole hours. With Maximum 23 and sampling 20, 23 h 50 min
                // is 1430, rounds up to 1440, whose 24 hours exceed 23, so one sampling step is
                // taken off and 1420 is stored as 23 h 40 min.
                if (correzione / 60 > ore.Maximum)
                {
                    correzione -= tempoCampionamento;
                }
                // Hours are written before minutes; both values come from the same corrected
                // total, so the pair always adds up to a multiple of the sampling time unless the
                // step back at the top hour leaves the result out of range.
                ore.Value = (decimal)(correzione / 60);
                minuti.Value = (decimal)(correzione % 60);
                EasyUtil.visualizzaMsg(Easy_MyAlarm2.Properties.Resources.tempoCampionamentoErr3, this);
            }
        }
        /// <summary>
        /// Checks the daily, weekly and monthly pairs together and shows a single warning if any of
        /// them had to be moved.
        /// </summary>
        private void campionamentoChange()
        {
            // The non-short-circuit & makes all three checks run, so every pair is corrected even
            // after the first one fails. Note that checkMultiploSample takes minutes first and
            // hours second, the reverse of check_multiplo_campionamento.
            if(!(checkMultiploSample(ref numericUpDownMinutiTimerGiornaliero, ref numericUpDownOraTimerGiornaliero) & checkMultiploSample(ref NumericUpDownMinutiTimerSettimanale, ref NumericUpDownOreTimerSettimanale) & checkMultiploSample(ref NumericUpDownMinutiTimerMensile, ref NumericUpDownOreTimerMensile)))
            {
                EasyUtil.visualizzaMsg(Easy_MyAlarm2.Properties.Resources.tempoCampionamentoErr3, this);
            }
        }

        /// <summary>
        /// Rounds NumericUpDownTimerMinuti up, never down, to the next multiple of the sampling
        /// time and reports whether it was already a multiple.
        /// </summary>
        private bool checkMulMinuti()
        {
            int min = (int)NumericUpDownTimerMinuti.Value;
            int camp = (int)NumericUpDownTempoAcquisizioneLogger.Value;
            if (min % camp != 0)
            {

                // Integer division truncates, so adding one quotient step always lands above:
                // minutes 25 with sampling 10 gives (2 + 1) * 10 = 30.
                int tmp = (((min / camp) + 1) * camp);
                NumericUpDownTimerMinuti.Value = tmp;
                return false;
            }
            return true;
        }
        /// <summary>
        /// Like check_multiplo_campionamento, but rounding up wraps past midnight instead of
        /// stepping back, and it returns false instead of showing a message, leaving the warning to
        /// the caller.
        /// </summary>
        private bool checkMultiploSample(ref NumericUpDown minuti, ref NumericUpDown ore)
        {
            int min = (int)minuti.Value;
            int or;
            // A null hours control counts as zero hours in the total.
            if (ore != null)
            {
                or = (int) ore.Value;
            }
            else
                or=0;
            // Total minutes from midnight: 6 h 5 min gives 365.
            int totmin=min+(or*60);
            int camp = (int)NumericUpDownTempoAcquisizioneLogger.Value;
            if (totmin% camp != 0)
            {
                // With sampling 20, 23 h 50 min is 1430; it rounds up to 1440, and the modulo
                // below turns 24 hours into 0, giving 0 h 0 min.
                int totcorrect = (((totmin / camp) + 1) * camp);
                // The cast applies to the integer quotient first; the % 24 then acts on the
                // decimal, keeping the hour in 0 to 23.
                ore.Value = (decimal)(totcorrect / 60) % 24;
                minuti.Value = (decimal)(totcorrect % 60);

                return false;
            }
            return true;
        }
        /// <summary>
        /// Opens the timer editor for exactly one selected row; with zero or several rows selected
        /// the click does nothing.
        /// </summary>
        private void buttonEditTimer_Click(object sender, EventArgs e)
        {
            if (this.dataGridViewTimers.SelectedRows.Count == 1)
            {
                // The grid row index is used directly as the index into conf.timers, so the grid
                // must list timers in the same order as that collection.
                if (conf.timers[dataGridViewTimers.SelectedRows[0].Index].getProtection())
                {
                    EasyUtil.visualizzaMsgErrore(Easy_MyAlarm2.Properties.Resources.ErrTimerProtetto, this, null);
                    return;
                }
                // conf is passed by ref together with the row index and the value 1, so the dialog
                // works on the same configuration object the form holds.
                frmTimer dialog = new frmTimer(ref conf, dataGridViewTimers.SelectedRows[0].Index,1);

                dialog.ShowDialog();

                // The grid is rebuilt and both command times are reapplied whatever the dialog
                // result was, so edits made inside the dialog show up after it closes.
                conf.buildDataGridViewTimer(ref dataGridViewTimers);
                this.setTempoComando(conf.timeout1, 1);
                this.setTempoComando(conf.timeout2, 2);

            }
        }
        /// <summary>
        /// Returns false as soon as any selected row maps to a protected timer; with no rows
        /// selected it returns true.
        /// </summary>
        private bool nessunTimerProtetto()
        {
            foreach (DataGridViewRow riga in dataGridViewTimers.SelectedRows)
            {
                if (conf.timers[riga.Index].getProtection())
                    return false;
            }
            return true;
        }
        /// <summary>
        /// Toggles the enabled state of all selected timers in one call, but only when none of them
        /// is protected; a protected row makes the whole click do nothing, with no message.
        /// </summary>
        private void buttonChangeEnableTimer_Click(object sender, EventArgs e)
        {
            // Protection is checked on every selected row.
            if (dataGridViewTimers.SelectedRows.Count > 0 && nessunTimerProtetto())
            {
                // copio gli indici delle righe selezionate dentro il vettore delle righe selezionate
                int[] rigaElimina = new int[dataGridViewTimers.SelectedRows.Count];
                // Row indexes are copied out before sorting, so conf.changeEn always receives them
                // in ascending order, whatever order SelectedRows returns them in.
                for (int i = 0; i < dataGridViewTimers.SelectedRows.Count; i++)
                {
                    rigaElimina[i] = dataGridViewTimers.SelectedRows[i].Index;
                }
                // ordino le righe selezionate in modo crescente
                Array.Sort(rigaElimina);
                conf.changeEn(rigaElimina);
            }
            // The grid is redrawn on every click, including the cases where nothing was changed.
            conf.buildDataGridViewTimer(ref dataGridViewTimers);

        }

        /// <summary>
        /// The raw value control and its decimals control are handed to scalaIncremento together.
        /// </summary>
        private void NumericUpDownInAn1FondoScalaTecnico1_ValueChanged(object sender, EventArgs e)
        {
            scalaIncremento((NumericUpDown)sender, NumericUpDownInAn1FondoScalaTecnico1Decimali);
        }

        private void NumericUpDownInAn1FondoScalaTecnico2_ValueChanged(object sender, EventArgs e)
        {
            // The second technical endpoint of input 1 is paired with the same decimals control as
            // the first one.
            scalaIncremento((NumericUpDown)sender, NumericUpDownInAn1FondoScalaTecnico1Decimali);
        }

        private void NumericUpDownInAn2FondoScalaTecnico1_ValueChanged(object sender, EventArgs e)
        {
            scalaIncremento((NumericUpDown)sender, NumericUpDownInAn2FondoScalaTecnico1Decimali);
        }

        /// <summary>
        /// Applies the chosen decimal count to all eight value controls of input 1, the two
        /// technical range endpoints and the alarm thresholds and hysteresis values, so they show
        /// the same precision.
        /// </summary>
        private void NumericUpDownInAn1FondoScalaTecnico1Decimali_ValueChanged(object sender, EventArgs e)
        {
            int decimali = (int)NumericUpDownInAn1FondoScalaTecnico1Decimali.Value;
            numBoxCambioDecimale(NumericUpDownInAn1FondoScalaTecnico1, decimali,false);
            numBoxCambioDecimale(NumericUpDownInAn1FondoScalaTecnico2, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn1SogliaAlHigh, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn1IsteresiAlHigh, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn1SogliaAlLow, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn1SogliaAlMax, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn1IsteresiAlMax, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn1SogliaAlMin, decimali, false);
        }

        /// <summary>
        /// Same as the input 1 handler, applied to the eight value controls of input 2.
        /// </summary>
        private void NumericUpDownInAn2FondoScalaTecnico1Decimali_ValueChanged(object sender, EventArgs e)
        {
            int decimali = (int)NumericUpDownInAn2FondoScalaTecnico1Decimali.Value;
            numBoxCambioDecimale(NumericUpDownInAn2FondoScalaTecnico1, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn2FondoScalaTecnico2, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn2SogliaAlHigh, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn2IsteresiAlHigh, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn2SogliaAlLow, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn2SogliaAlMax, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn2IsteresiAlMax, decimali, false);
            numBoxCambioDecimale(NumericUpDownInAn2SogliaAlMin, decimali, false);
        }

        /// <summary>
        /// Index 1 sets input 1 to volts with a 0 to 30 range, index 0 to milliamps with 0 to 20.
        /// Any other index keeps the current range but still refreshes the scaling below.
        /// </summary>
        private void ComboBoxInAn1Tipo_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn1Tipo.SelectedIndex == 1)
            {
                TextBoxInAn1Unit1.Text = "V";
                TextBoxInAn1Unit2.Text = "V";
                // Maximum is raised before Value so 30 is accepted. Going back to 20, lowering
                // Maximum first clamps the current value to 20 before it is assigned.
                NumericUpDownInAn1FondoScala1.Maximum = 30;
                NumericUpDownInAn1FondoScala2.Maximum = 30;
                NumericUpDownInAn1FondoScala1.Value = 0;
                NumericUpDownInAn1FondoScala2.Value = (decimal)30.0;
            }
            else if (ComboBoxInAn1Tipo.SelectedIndex == 0)
            {
                TextBoxInAn1Unit1.Text = "mA";
                TextBoxInAn1Unit2.Text = "mA";
                NumericUpDownInAn1FondoScala1.Maximum = 20;
                NumericUpDownInAn1FondoScala2.Maximum = 20;
                NumericUpDownInAn1FondoScala1.Value = 0;
                NumericUpDownInAn1FondoScala2.Value = (decimal)20.0;
            }
            // Called with null arguments; the scaling handler reads only form controls, so it
            // recomputes the technical range from the range just set.
            comboBoxAbilitaScalaturaAnIn1_SelectedIndexChanged(null, null);
        }

        /// <summary>
        /// Input 2 counterpart of the input 1 type handler, with the same 0 to 30 volt and 0 to 20
        /// milliamp ranges.
        /// </summary>
        private void ComboBoxInAn2Tipo_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn2Tipo.SelectedIndex == 1)
            {
                TextBoxInAn2Unit1.Text = "V";
                TextBoxInAn2Unit2.Text = "V";
                NumericUpDownInAn2FondoScala1.Maximum = 30;
                NumericUpDownInAn2FondoScala2.Maximum = 30;
                NumericUpDownInAn2FondoScala1.Value = 0;
                NumericUpDownInAn2FondoScala2.Value = (decimal)30.0;
            }
            else if (ComboBoxInAn2Tipo.SelectedIndex == 0)
            {
                TextBoxInAn2Unit1.Text = "mA";
                TextBoxInAn2Unit2.Text = "mA";
                NumericUpDownInAn2FondoScala1.Maximum = 20;
                NumericUpDownInAn2FondoScala2.Maximum = 20;
                NumericUpDownInAn2FondoScala1.Value = 0;
                NumericUpDownInAn2FondoScala2.Value = (decimal)20.0;
            }
            comboBoxAbilitaScalaturaAnIn2_SelectedIndexChanged(null, null);
        }

        /// <summary>
        /// Rebuilds the technical range of input 1 from its raw range; called both by its combo and
        /// by the type handler.
        /// </summary>
        private void comboBoxAbilitaScalaturaAnIn1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The raw range is reset to 0 up to its current Maximum before the technical values
            // are derived from it, so earlier user edits to the raw range are dropped.
            NumericUpDownInAn1FondoScala1.Value = 0;
            NumericUpDownInAn1FondoScala2.Value = NumericUpDownInAn1FondoScala2.Maximum;
            // Index 0 means no scaling: the group is disabled and the technical range copies the
            // raw one with 3 decimals, so 0 to 20 mA stays 0 to 20 in mA.
            if (comboBoxAbilitaScalaturaAnIn1.SelectedIndex == 0)
            {
                groupBoxScalaturaAnIn1.Enabled = false;
                // Decimals are set before the technical values; this assignment fires the decimals
                // handler, which reformats the eight value controls first. The unit text
                // assignment that follows fires the TextChanged handler that copies it to the
                // eight unit labels.
                NumericUpDownInAn1FondoScalaTecnico1Decimali.Value = 3;
                textBoxInAn1NomeUnitaTec.Text=TextBoxInAn1Unit1.Text;
                NumericUpDownInAn1FondoScalaTecnico1.Value = NumericUpDownInAn1FondoScala1.Value;
                NumericUpDownInAn1FondoScalaTecnico2.Value = NumericUpDownInAn1FondoScala2.Value;
            }
            else
            {
                // Any other index enables scaling: decimals go to 0, the unit name is cleared for
                // the user to fill in, and the technical range starts at the raw range times 1000,
                // so 20 mA becomes 20000.
                groupBoxScalaturaAnIn1.Enabled = true;
                NumericUpDownInAn1FondoScalaTecnico1Decimali.Value = 0;
                textBoxInAn1NomeUnitaTec.Text = "";
                NumericUpDownInAn1FondoScalaTecnico1.Value = NumericUpDownInAn1FondoScala1.Value*1000;
                NumericUpDownInAn1FondoScalaTecnico2.Value = NumericUpDownInAn1FondoScala2.Value * 1000;
            }
        }

        /// <summary>
        /// Input 2 counterpart of the input 1 scaling handler, with the same order of steps and the
        /// same factor of 1000.
        /// </summary>
        private void comboBoxAbilitaScalaturaAnIn2_SelectedIndexChanged(object sender, EventArgs e)
        {
            NumericUpDownInAn2FondoScala1.Value = 0;
            NumericUpDownInAn2FondoScala2.Value = NumericUpDownInAn2FondoScala2.Maximum;
            if (comboBoxAbilitaScalaturaAnIn2.SelectedIndex == 0)
            {
                groupBoxScalaturaAnIn2.Enabled = false;
                NumericUpDownInAn2FondoScalaTecnico1Decimali.Value = 3;
                textBoxInAn2NomeUnitaTec.Text = TextBoxInAn2Unit1.Text;
                NumericUpDownInAn2FondoScalaTecnico1.Value = NumericUpDownInAn2FondoScala1.Value;
                NumericUpDownInAn2FondoScalaTecnico2.Value = NumericUpDownInAn2FondoScala2.Value;
            }
            else
            {
                groupBoxScalaturaAnIn2.Enabled = true;
                NumericUpDownInAn2FondoScalaTecnico1Decimali.Value = 0;
                textBoxInAn2NomeUnitaTec.Text = "";
                NumericUpDownInAn2FondoScalaTecnico1.Value = NumericUpDownInAn2FondoScala1.Value * 1000;
                NumericUpDownInAn2FondoScalaTecnico2.Value = NumericUpDownInAn2FondoScala2.Value * 1000;
            }
        }

        /// <summary>
        /// Opens the contact picker for the input 1 high alarm, passing the phone and mail lists by
        /// ref and the current group as the starting selection.
        /// </summary>
        private void ButtonInAn1DestinatariAlHigh_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn1High);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                // The group is replaced only on OK; cancelling keeps the previous recipients.
                conf.AnIn1High = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for the input 1 low alarm; the group is stored only on OK.
        /// </summary>
        private void ButtonInAn1DestinatariAlLow_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn1Low);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.AnIn1Low = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for the input 1 maximum alarm.
        /// </summary>
        private void ButtonInAn1DestinatariAlMax_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn1Max);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.AnIn1Max = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for the input 1 minimum alarm.
        /// </summary>
        private void ButtonInAn1DestinatariAlMin_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn1Min);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.AnIn1Min = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for the input 2 high alarm; the group is stored only on OK.
        /// </summary>
        private void ButtonInAn2DestinatariAlHigh_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn2High);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.AnIn2High = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for the input 2 low alarm.
        /// </summary>
        private void ButtonInAn2DestinatariAlLow_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn2Low);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.AnIn2Low = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for the input 2 maximum alarm.
        /// </summary>
        private void ButtonInAn2DestinatariAlMax_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn2Max);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.AnIn2Max = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for the input 2 minimum alarm.
        /// </summary>
        private void ButtonInAn2DestinatariAlMin_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.AnIn2Min);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.AnIn2Min = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Index 0 disables the settings of this alarm; every other index, including -1 when
        /// nothing is selected, enables them.
        /// </summary>
        private void ComboBoxInAn1EnableAlHigh_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn1EnableAlHigh.SelectedIndex == 0)
            {
                GroupBoxAlAnIn1AlHigh.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn1AlHigh.Enabled = true;
            }

        }

        /// <summary>
        /// Same rule for the input 1 low alarm: only index 0 disables.
        /// </summary>
        private void ComboBoxInAn1EnableAlLow_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn1EnableAlLow.SelectedIndex == 0)
            {
                GroupBoxAlAnIn1AlLow.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn1AlLow.Enabled = true;
            }
        }

        /// <summary>
        /// Same rule for the input 1 maximum alarm.
        /// </summary>
        private void ComboBoxInAn1EnableAlMax_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn1EnableAlMax.SelectedIndex == 0)
            {
                GroupBoxAlAnIn1AlMax.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn1AlMax.Enabled = true;
            }
        }

        /// <summary>
        /// Same rule for the input 1 minimum alarm.
        /// </summary>
        private void ComboBoxInAn1EnableAlMin_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn1EnableAlMin.SelectedIndex == 0)
            {
                GroupBoxAlAnIn1AlMin.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn1AlMin.Enabled = true;
            }
        }

        /// <summary>
        /// Same rule for the input 2 high alarm: only index 0 disables.
        /// </summary>
        private void ComboBoxInAn2EnableAlHigh_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn2EnableAlHigh.SelectedIndex == 0)
            {
                GroupBoxAlAnIn2AlHigh.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn2AlHigh.Enabled = true;
            }
        }

        /// <summary>
        /// Same rule for the input 2 low alarm.
        /// </summary>
        private void ComboBoxInAn2EnableAlLow_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn2EnableAlLow.SelectedIndex == 0)
            {
                GroupBoxAlAnIn2AlLow.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn2AlLow.Enabled = true;
            }
        }

        /// <summary>
        /// Same rule for the input 2 maximum alarm.
        /// </summary>
        private void ComboBoxInAn2EnableAlMax_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn2EnableAlMax.SelectedIndex == 0)
            {
                GroupBoxAlAnIn2AlMax.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn2AlMax.Enabled = true;
            }
        }

        /// <summary>
        /// Same rule for the input 2 minimum alarm.
        /// </summary>
        private void ComboBoxInAn2EnableAlMin_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn2EnableAlMin.SelectedIndex == 0)
            {
                GroupBoxAlAnIn2AlMin.Enabled = false;

            }
            else
            {
                GroupBoxAlAnIn2AlMin.Enabled = true;
            }
        }

        /// <summary>
        /// Keeps the eight unit labels of input 1 equal to the technical unit name; also fires when
        /// the scaling handler sets or clears that text.
        /// </summary>
        private void textBoxInAn1NomeUnitaTec_TextChanged(object sender, EventArgs e)
        {
            labelInAn1TecU1.Text = textBoxInAn1NomeUnitaTec.Text;
            labelInAn1TecU2.Text = textBoxInAn1NomeUnitaTec.Text;
            labelInAn1TecU3.Text = textBoxInAn1NomeUnitaTec.Text;
            labelInAn1TecU4.Text = textBoxInAn1NomeUnitaTec.Text;
            labelInAn1TecU5.Text = textBoxInAn1NomeUnitaTec.Text;
            labelInAn1TecU6.Text = textBoxInAn1NomeUnitaTec.Text;
            labelInAn1TecU7.Text = textBoxInAn1NomeUnitaTec.Text;
            labelInAn1TecU8.Text = textBoxInAn1NomeUnitaTec.Text;
        }

        /// <summary>
        /// Keeps the eight unit labels of input 2 equal to its technical unit name.
        /// </summary>
        private void textBoxInAn2NomeUnitaTec_TextChanged(object sender, EventArgs e)
        {
            labelInAn2TecU1.Text = textBoxInAn2NomeUnitaTec.Text;
            labelInAn2TecU2.Text = textBoxInAn2NomeUnitaTec.Text;
            labelInAn2TecU3.Text = textBoxInAn2NomeUnitaTec.Text;
            labelInAn2TecU4.Text = textBoxInAn2NomeUnitaTec.Text;
            labelInAn2TecU5.Text = textBoxInAn2NomeUnitaTec.Text;
            labelInAn2TecU6.Text = textBoxInAn2NomeUnitaTec.Text;
            labelInAn2TecU7.Text = textBoxInAn2NomeUnitaTec.Text;
            labelInAn2TecU8.Text = textBoxInAn2NomeUnitaTec.Text;
        }

        /// <summary>
        /// The return settings group of the input 1 maximum alarm is enabled exactly when the box
        /// is checked.
        /// </summary>
        private void checkBoxRientroInAn1Max_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn1Max.Checked)
            {
                groupBoxRientroInAn1Max.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn1Max.Enabled = false;
            }
        }

        /// <summary>
        /// Same for the input 1 minimum alarm.
        /// </summary>
        private void checkBoxRientroInAn1Min_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn1Min.Checked)
            {
                groupBoxRientroInAn1Min.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn1Min.Enabled = false;
            }
        }

        /// <summary>
        /// Same for the input 1 low alarm.
        /// </summary>
        private void checkBoxRientroInAn1Low_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn1Low.Checked)
            {
                groupBoxRientroInAn1Low.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn1Low.Enabled = false;
            }
        }

        /// <summary>
        /// Same for the input 1 high alarm.
        /// </summary>
        private void checkBoxRientroInAn1High_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn1High.Checked)
            {
                groupBoxRientroInAn1High.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn1High.Enabled = false;
            }
        }

        /// <summary>
        /// Same for the input 2 maximum alarm.
        /// </summary>
        private void checkBoxRientroInAn2Max_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn2Max.Checked)
            {
                groupBoxRientroInAn2Max.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn2Max.Enabled = false;
            }
        }

        /// <summary>
        /// Same for the input 2 minimum alarm.
        /// </summary>
        private void checkBoxRientroInAn2Min_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn2Min.Checked)
            {
                groupBoxRientroInAn2Min.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn2Min.Enabled = false;
            }
        }

        /// <summary>
        /// Same for the input 2 low alarm.
        /// </summary>
        private void checkBoxRientroInAn2Low_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn2Low.Checked)
            {
                groupBoxRientroInAn2Low.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn2Low.Enabled = false;
            }
        }

        /// <summary>
        /// Same for the input 2 high alarm.
        /// </summary>
        private void checkBoxRientroInAn2High_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxRientroInAn2High.Checked)
            {
                groupBoxRientroInAn2High.Enabled = true;
            }
            else
            {
                groupBoxRientroInAn2High.Enabled = false;
            }
        }

        /// <summary>
        /// Index 0 lets the user edit the rearm value; any other index forces it to 0 and locks it.
        /// </summary>
        private void comboBoxInAn1RiarmoAlHigh_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn1RiarmoAlHigh.SelectedIndex == 0)
            {
                NumericUpDownInAn1RiarmoAlHigh.Enabled = true;
            }
            else
            {
                // The value is cleared before the control is disabled, so a locked field always
                // holds 0.
                NumericUpDownInAn1RiarmoAlHigh.Value = 0;
                NumericUpDownInAn1RiarmoAlHigh.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for the input 1 low alarm rearm value.
        /// </summary>
        private void comboBoxInAn1RiarmoAlLow_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn1RiarmoAlLow.SelectedIndex == 0)
            {
                NumericUpDownInAn1RiarmoAlLow.Enabled = true;
            }
            else
            {
                NumericUpDownInAn1RiarmoAlLow.Value = 0;
                NumericUpDownInAn1RiarmoAlLow.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for the input 1 maximum alarm rearm value.
        /// </summary>
        private void comboBoxInAn1RiarmoAlMax_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn1RiarmoAlMax.SelectedIndex == 0)
            {
                NumericUpDownInAn1RiarmoAlMax.Enabled = true;
            }
            else
            {
                NumericUpDownInAn1RiarmoAlMax.Value = 0;
                NumericUpDownInAn1RiarmoAlMax.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for the input 1 minimum alarm rearm value.
        /// </summary>
        private void comboBoxInAn1RiarmoAlMin_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn1RiarmoAlMin.SelectedIndex == 0)
            {
                NumericUpDownInAn1RiarmoAlMin.Enabled = true;
            }
            else
            {
                NumericUpDownInAn1RiarmoAlMin.Value = 0;
                NumericUpDownInAn1RiarmoAlMin.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for the input 2 high alarm rearm value: index 0 edits, others force 0 and
        /// lock.
        /// </summary>
        private void comboBoxInAn2RiarmoAlHigh_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn2RiarmoAlHigh.SelectedIndex == 0)
            {
                NumericUpDownInAn2RiarmoAlHigh.Enabled = true;
            }
            else
            {
                NumericUpDownInAn2RiarmoAlHigh.Value = 0;
                NumericUpDownInAn2RiarmoAlHigh.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for the input 2 low alarm rearm value.
        /// </summary>
        private void comboBoxInAn2RiarmoAlLow_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn2RiarmoAlLow.SelectedIndex == 0)
            {
                NumericUpDownInAn2RiarmoAlLow.Enabled = true;
            }
            else
            {
                NumericUpDownInAn2RiarmoAlLow.Value = 0;
                NumericUpDownInAn2RiarmoAlLow.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for the input 2 maximum alarm rearm value.
        /// </summary>
        private void comboBoxInAn2RiarmoAlMax_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn2RiarmoAlMax.SelectedIndex == 0)
            {
                NumericUpDownInAn2RiarmoAlMax.Enabled = true;
            }
            else
            {
                NumericUpDownInAn2RiarmoAlMax.Value = 0;
                NumericUpDownInAn2RiarmoAlMax.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for the input 2 minimum alarm rearm value.
        /// </summary>
        private void comboBoxInAn2RiarmoAlMin_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxInAn2RiarmoAlMin.SelectedIndex == 0)
            {
                NumericUpDownInAn2RiarmoAlMin.Enabled = true;
            }
            else
            {
                NumericUpDownInAn2RiarmoAlMin.Value = 0;
                NumericUpDownInAn2RiarmoAlMin.Enabled = false;
            }
        }

        /// <summary>
        /// Only indexes 0 and 1 change the group: 0 disables and 1 enables; any other index, such
        /// as -1, leaves it as it was.
        /// </summary>
        private void comboBoxDigIn1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn1EnableAl.SelectedIndex == 0)
            {
                groupBoxDigIn1Allarme.Enabled = false;
            }
            else if (comboBoxDigIn1EnableAl.SelectedIndex == 1)
            {
                groupBoxDigIn1Allarme.Enabled = true;
            }
        }

        /// <summary>
        /// Same two-index rule for digital input 2.
        /// </summary>
        private void comboBoxDigIn2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn2EnableAl.SelectedIndex == 0)
            {
                groupBoxDigIn2Allarme.Enabled = false;
            }
            else if (comboBoxDigIn2EnableAl.SelectedIndex == 1)
            {
                groupBoxDigIn2Allarme.Enabled = true;
            }
        }

        /// <summary>
        /// Same two-index rule for digital input 3.
        /// </summary>
        private void comboBoxDigIn3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn3EnableAl.SelectedIndex == 0)
            {
                groupBoxDigIn3Allarme.Enabled = false;
            }
            else if (comboBoxDigIn3EnableAl.SelectedIndex == 1)
            {
                groupBoxDigIn3Allarme.Enabled = true;
            }
        }

        /// <summary>
        /// Same two-index rule for digital input 4.
        /// </summary>
        private void comboBoxDigIn4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn4EnableAl.SelectedIndex == 0)
            {
                groupBoxDigIn4Allarme.Enabled = false;
            }
            else if (comboBoxDigIn4EnableAl.SelectedIndex == 1)
            {
                groupBoxDigIn4Allarme.Enabled = true;
            }
        }

        /// <summary>
        /// Opens the contact picker for digital input 1 with the shared phone and mail lists; its
        /// group is replaced only on OK.
        /// </summary>
        private void ButtonDigIn1DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.DigIn1);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.DigIn1 = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for digital input 2.
        /// </summary>
        private void ButtonDigIn2DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.DigIn2);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.DigIn2 = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for digital input 3.
        /// </summary>
        private void ButtonDigIn3DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.DigIn3);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.DigIn3 = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Same pattern for digital input 4.
        /// </summary>
        private void ButtonDigIn4DestinatariAl_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti dialogContatti = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.DigIn4);
            if (dialogContatti.ShowDialog() == DialogResult.OK)
            {
                conf.DigIn4 = dialogContatti.alGroup;
            }
        }

        /// <summary>
        /// Unlike the alarm combos above, only index 1 enables the return group; index 0, -1 and
        /// any other index disable it.
        /// </summary>
        private void comboBoxDigIn1EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn1EnablRientro.SelectedIndex == 1)
            {
                groupBoxDigIn1Rientro.Enabled = true;
            }
            else
            {
                groupBoxDigIn1Rientro.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for digital input 2: only index 1 enables.
        /// </summary>
        private void comboBoxDigIn2EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn2EnablRientro.SelectedIndex == 1)
            {
                groupBoxDigIn2Rientro.Enabled = true;
            }
            else
            {
                groupBoxDigIn2Rientro.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for digital input 3.
        /// </summary>
        private void comboBoxDigIn3EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn3EnablRientro.SelectedIndex == 1)
            {
                groupBoxDigIn3Rientro.Enabled = true;
            }
            else
            {
                groupBoxDigIn3Rientro.Enabled = false;
            }
        }

        /// <summary>
        /// Same rule for digital input 4.
        /// </summary>
        private void comboBoxDigIn4EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxDigIn4EnablRientro.SelectedIndex == 1)
            {
                groupBoxDigIn4Rientro.Enabled = true;
            }
            else
            {
                groupBoxDigIn4Rientro.Enabled = false;
            }
        }
    }
}
