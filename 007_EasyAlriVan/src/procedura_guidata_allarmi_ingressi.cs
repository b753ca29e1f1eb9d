using System;
using System.Windows.Forms;
using Easy_AlriVan;

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        private void numericUpDownTimerDatalogger_Leave(object sender, EventArgs e)
        {
            // This runs when focus leaves the control, so the active timer time is re-aligned once
            // per edit rather than on every arrow click or keystroke.
            controlloPeriodoSlot();
        }

        /// <summary>
        /// Invoca la funzione check_multiplo_campionamento a seconda del tipo di timer di datalogger in uso
        /// </summary>
        private void controlloPeriodoSlot()
        {
            // Index 1, 2 and 3 pick the Giornaliero, Settimanale and Mensile hour/minute pair.
            // Index 0, -1 or any other value leaves every timer time unchecked.
            switch (this.ComboBoxTipoTimer.SelectedIndex)
            {
                case 1:
                    check_multiplo_campionamento(ref this.numericUpDownOraTimerGiornaliero, ref this.numericUpDownMinutiTimerGiornaliero); break;
                case 2:
                    check_multiplo_campionamento(ref this.NumericUpDownOreTimerSettimanale, ref this.NumericUpDownMinutiTimerSettimanale); break;
                case 3:
                    check_multiplo_campionamento(ref this.NumericUpDownOreTimerMensile, ref this.NumericUpDownMinutiTimerMensile); break;
                default:
                    break;
            }
        }
        /// <summary>
        /// Verifica che l'orario di timer datalogger sia multiplo del tempo di campionamento
        /// </summary>
        /// <param name="ore">Ore dell'orario da modificare</param>
        /// <param name="minuti">Minuti dell'orario da modificare</param>
        private void check_multiplo_campionamento(ref NumericUpDown ore, ref NumericUpDown minuti)
        {
            // This is the total timer time in minutes, built from the hour and minute controls.
            // For example, 7 h 05 gives 7 * 60 + 5 = 425.
            int tempoSlot = (int)(ore.Value * 60 + minuti.Value);
            // The period is compared in the same minute unit as the total above. A timer time
            // counts as valid only when it is an exact multiple of this value.
            int tempoCampionamento = (int)(this.NumericUpDownTempoAcquisizioneLogger.Value);
            if (((tempoSlot % tempoCampionamento) != 0))
            {
                // The time is rounded up to the next multiple of the period, or down past the last
                // hour. With 425 minutes and a period of 15, 425 % 15 = 5, so the result is
                // 15 * (28 + 1) = 435, which is 7 h 15. A time that is already on a multiple is
                // left as it is and shows no message.
                int correzione = tempoCampionamento * ((tempoSlot / tempoCampionamento) + 1);
                if (correzione / 60 > ore.Maximum)
                {
                    correzione -= tempoCampionamento;
                }
                // Integer division splits the rounded total back into hours and minutes, so 435
                // becomes 7 and 15. Hours are written before minutes, and both come from the same
                // total.
                ore.Value = correzione / 60;
                minuti.Value = correzione % 60;

                // The message appears after both controls already hold the corrected time, so the
                // user sees the new value when closing it.
                EasyUtil.visualizzaMsg(Properties.Resources.tempoCampionamentoErr3, this);
            }
        }

        private void buttonEditTimer_Click(object sender, EventArgs e)
        {
            // The handler acts only when exactly one row is selected. With none or several
            // selected, nothing opens and nothing is refreshed.
            if (this.dataGridViewTimers.SelectedRows.Count == 1)
            {
                // Row 0 is protected: an error is shown and the edit dialog never opens for it.
                if (this.dataGridViewTimers.SelectedRows[0].Index == 0)
                {
                    EasyUtil.visualizzaMsgErrore(Properties.Resources.ErrTimerProtetto, this, null);
                    return;
                }

                int index = this.dataGridViewTimers.SelectedRows[0].Index;
                frmTimer frm_Timer = new frmTimer(ref conf, index, 1);
                // ShowDialog is modal and returns only once the timer dialog is closed, so the
                // refresh below sees its outcome.
                frm_Timer.ShowDialog();

                // The grid and both command times are rebuilt from conf whatever the dialog
                // result, so a cancelled dialog also redraws the current state.
                this.conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
                setTempoComando(conf.timeout1, 1);
                setTempoComando(conf.timeout2, 2);
            }
        }

        private void buttonChangeEnableTimer_Click(object sender, EventArgs e)
        {
            if (dataGridViewTimers.SelectedRows.Count > 0)
            {
                // SelectedRows is not in grid order. Sorting the copied indices hands changeEn the
                // selected rows in ascending order.
                int[] selection = new int[dataGridViewTimers.SelectedRows.Count];
                for (int i = 0; i < dataGridViewTimers.SelectedRows.Count; i++)
                {
                    selection[i] = dataGridViewTimers.SelectedRows[i].Index;
                }

                Array.Sort(selection);
                conf.changeEn(selection);
            }

            // The grid is rebuilt even when no row is selected.
            this.conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }

        /// <summary>
        /// Alla variazione del valore di uno dei fondo scala per la scalatura tecnica, il check sui valori
        /// e stato spostato nell'evento validatint(), per poter avere il focus su text box degli allarmi
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void NumericUpDownInAn1FondoScalaTecnico1_ValueChanged(object sender, EventArgs e)
        {
            // This also fires when comboBoxAbilitaScalaturaAnIn1 writes the technical full scales,
            // not only on user edits.
            this.scalaIncremento((NumericUpDown)sender, this.NumericUpDownInAn1FondoScalaTecnico1Decimali);
        }

        /// <summary>
        /// Alla variazione del valore di uno dei fondo scala per la scalatura tecnica, il check sui valori
        /// e stato spostato nell'evento validatint(), per poter avere il focus su text box degli allarmi
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void NumericUpDownInAn1FondoScalaTecnico2_ValueChanged(object sender, EventArgs e)
        {
            // The second AnIn1 full scale is paired with the same decimals control as the first,
            // so both always use one decimal count.
            this.scalaIncremento((NumericUpDown)sender, this.NumericUpDownInAn1FondoScalaTecnico1Decimali);
        }

        /// <summary>
        /// Alla variazione del valore di uno dei fondo scala per la scalatura tecnica, il check sui valori
        /// e stato spostato nell'evento validatint(), per poter avere il focus su text box degli allarmi
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void NumericUpDownInAn2FondoScalaTecnico1_ValueChanged(object sender, EventArgs e)
        {
            // This uses the AnIn2 decimals control, keeping each input's full scales tied to its
            // own decimal count.
            this.scalaIncremento((NumericUpDown)sender, this.NumericUpDownInAn2FondoScalaTecnico1Decimali);
        }
        /// <summary>
        /// Se decrementa il numero di cifre decimali della scalatura tecnica A1 si devono anche cambiare i fondoscala per la scalatura tecnica, nel caso in
        /// cui bisopgna togliere cifre decimali i fondoscala tecnici vanno divisi per 10, nel caso in cui ne bisogna aggiungere, i fondoscala tecnici vanno
        /// moltiplicati per 10. Al tempo stesso si deve adeguare anche i fondoscala per gli allarmi, cosi come anche tutte le altre grandezze in mV.
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void NumericUpDownInAn1FondoScalaTecnico1Decimali_ValueChanged(object sender, EventArgs e)
        {
            // Every value shown in AnIn1 technical units gets the same newDec, so the full scales,
            // thresholds and hysteresis keep one shared decimal count. Any new technical-unit
            // control for this input has to join this list. The handler also fires when the
            // scaling combo sets the decimals to 3 or 0.
            int newDec = (int)NumericUpDownInAn1FondoScalaTecnico1Decimali.Value;

            this.numBoxCambioDecimale(this.NumericUpDownInAn1FondoScalaTecnico1, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn1FondoScalaTecnico2, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn1SogliaAlHigh, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn1IsteresiAlHigh, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn1SogliaAlLow, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn1SogliaAlMax, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn1IsteresiAlMax, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn1SogliaAlMin, newDec, false);
        }

        private void NumericUpDownInAn2FondoScalaTecnico1Decimali_ValueChanged(object sender, EventArgs e)
        {
            // This is the same rule for AnIn2: every technical-unit value of this input is
            // rescaled with one shared decimal count.
            int newDec = (int)NumericUpDownInAn2FondoScalaTecnico1Decimali.Value;

            this.numBoxCambioDecimale(this.NumericUpDownInAn2FondoScalaTecnico1, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn2FondoScalaTecnico2, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn2SogliaAlHigh, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn2IsteresiAlHigh, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn2SogliaAlLow, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn2SogliaAlMax, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn2IsteresiAlMax, newDec, false);
            this.numBoxCambioDecimale(this.NumericUpDownInAn2SogliaAlMin, newDec, false);
        }

        /// <summary>
        /// Una volta selezionato il tipo di AnIn1, apparia l'unita di misura e resettanno i fondi scala e le unita di misura tecniche, la stessa cosa vale per la AnIn2
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn1Tipo_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 1 is the 0..30 V range and index 0 is the 0..20 mA range. Any other index,
            // such as -1, keeps units and ranges as they are but still falls through to the
            // scaling reset below.
            if (ComboBoxInAn1Tipo.SelectedIndex == 1)
            {
                TextBoxInAn1Unit1.Text = "V";
                TextBoxInAn1Unit2.Text = "V";

                // Maximum is set before Value so that switching from mA to V can accept 30.
                // Lowering Maximum from 30 to 20 also clamps a larger Value down before it is
                // reset to 20.
                NumericUpDownInAn1FondoScala1.Maximum = 30;
                NumericUpDownInAn1FondoScala2.Maximum = 30;
                NumericUpDownInAn1FondoScala1.Value = 0;
                NumericUpDownInAn1FondoScala2.Value = 30;
            }
            else if (ComboBoxInAn1Tipo.SelectedIndex == 0)
            {
                TextBoxInAn1Unit1.Text = "mA";
                TextBoxInAn1Unit2.Text = "mA";

                NumericUpDownInAn1FondoScala1.Maximum = 20;
                NumericUpDownInAn1FondoScala2.Maximum = 20;
                NumericUpDownInAn1FondoScala1.Value = 0;
                NumericUpDownInAn1FondoScala2.Value = 20;
            }

            // The scaling handler is called with null arguments, which it does not read. It resets
            // the full scales again and rebuilds the technical values from the new range, so it
            // must run after the range above is set.
            comboBoxAbilitaScalaturaAnIn1_SelectedIndexChanged(null, null);
        }

        private void ComboBoxInAn2Tipo_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxInAn2Tipo.SelectedIndex == 1)
            {
                TextBoxInAn2Unit1.Text = "V";
                TextBoxInAn2Unit2.Text = "V";

                // As for AnIn1, Maximum goes before Value so that switching between 20 and 30
                // never rejects the new full scale.
                NumericUpDownInAn2FondoScala1.Maximum = 30;
                NumericUpDownInAn2FondoScala2.Maximum = 30;
                NumericUpDownInAn2FondoScala1.Value = 0;
                NumericUpDownInAn2FondoScala2.Value = 30;
            }
            else if (ComboBoxInAn2Tipo.SelectedIndex == 0)
            {
                TextBoxInAn2Unit1.Text = "mA";
                TextBoxInAn2Unit2.Text = "mA";

                NumericUpDownInAn2FondoScala1.Maximum = 20;
                NumericUpDownInAn2FondoScala2.Maximum = 20;
                NumericUpDownInAn2FondoScala1.Value = 0;
                NumericUpDownInAn2FondoScala2.Value = 20;
            }

            // This runs after the new AnIn2 range is set, so the technical values are derived from
            // that range.
            comboBoxAbilitaScalaturaAnIn2_SelectedIndexChanged(null, null);
        }

        /// <summary>
        /// Scelta iniziale per l'abilitazione della scalatura dell'anIn, setto le unita tecniche uguali a quelle in mV
        /// e elimino eventuali due decimali di checkboxAbilitaScalaturaAnIn.
        /// Abilitando le scalature tecniche devo anche scalare i fondoscala tecnici di 1000 per portarli in mass e ripristinare il numero di decimali al default
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxAbilitaScalaturaAnIn1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The electrical range is always reset to its full span, from 0 to Maximum, before any
            // technical value is derived from it. Both branches below therefore start from the
            // same range.
            this.NumericUpDownInAn1FondoScala1.Value = 0;
            this.NumericUpDownInAn1FondoScala2.Value = this.NumericUpDownInAn1FondoScala2.Maximum;
            //Cliccata checkbox di disabilitazione schermata di AlIn
            if (comboBoxAbilitaScalaturaAnIn1.SelectedIndex == 0)
            {
                // With scaling off, the technical unit copies the electrical unit, the decimals go
                // to 3, and the technical full scales equal the electrical ones, e.g. 0 and 20 for
                // mA.
                this.groupBoxScalaturaAnIn1.Enabled = false;
                // The decimals are set before the full scales. Changing the decimals fires its
                // handler, which rescales the full scales and thresholds through
                // numBoxCambioDecimale. The two assignments below then overwrite only the two full
                // scales with exact values, while the thresholds keep the rescaled ones.
                this.NumericUpDownInAn1FondoScalaTecnico1Decimali.Value = 3;
                this.textBoxInAn1NomeUnitaTec.Text = TextBoxInAn1Unit1.Text;
                // Setting the technical full scales fires their ValueChanged handlers, so
                // scalaIncremento runs here as well as on user edits.
                this.NumericUpDownInAn1FondoScalaTecnico1.Value = this.NumericUpDownInAn1FondoScala1.Value;
                this.NumericUpDownInAn1FondoScalaTecnico2.Value = this.NumericUpDownInAn1FondoScala2.Value;

            }
            //Cliccata checkbox di abilitazione schermata di AlIn
            else
            {
                this.groupBoxScalaturaAnIn1.Enabled = true;
                // The same order applies as in the branch above: decimals first. This way the
                // rescale triggered by the decimals change cannot alter the full scales written on
                // the next lines.
                this.NumericUpDownInAn1FondoScalaTecnico1Decimali.Value = 0;
                // With scaling on, the technical full scales become the electrical ones times 1000
                // with 0 decimals. For example, 0..20 mA gives 0 and 20000, and 0..30 V gives 0
                // and 30000. The technical unit name is left as it was.
                this.NumericUpDownInAn1FondoScalaTecnico1.Value = this.NumericUpDownInAn1FondoScala1.Value * 1000;
                this.NumericUpDownInAn1FondoScalaTecnico2.Value = this.NumericUpDownInAn1FondoScala2.Value * 1000;

            }
        }

        private void comboBoxAbilitaScalaturaAnIn2_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The AnIn2 electrical range is reset to 0..Maximum before the technical values are
            // derived.
            this.NumericUpDownInAn2FondoScala1.Value = 0;
            this.NumericUpDownInAn2FondoScala2.Value = this.NumericUpDownInAn2FondoScala2.Maximum;
            //Cliccata checkbox di disabilitazione schermata di AlIn
            if (comboBoxAbilitaScalaturaAnIn2.SelectedIndex == 0)
            {
                this.groupBoxScalaturaAnIn2.Enabled = false;
                // Decimals are set before the full scales, because the decimals handler rescales
                // them and the next lines must have the last word.
                this.NumericUpDownInAn2FondoScalaTecnico1Decimali.Value = 3;
                this.textBoxInAn2NomeUnitaTec.Text = TextBoxInAn2Unit1.Text;
                this.NumericUpDownInAn2FondoScalaTecnico1.Value = this.NumericUpDownInAn2FondoScala1.Value;
                this.NumericUpDownInAn2FondoScalaTecnico2.Value = this.NumericUpDownInAn2FondoScala2.Value;

            }
            //Cliccata checkbox di abilitazione schermata di AlIn
            else
            {
                this.groupBoxScalaturaAnIn2.Enabled = true;
                // Scaling on multiplies by 1000 with 0 decimals, e.g. 30 V gives 30000. The unit
                // name is kept.
                this.NumericUpDownInAn2FondoScalaTecnico1Decimali.Value = 0;
                this.NumericUpDownInAn2FondoScalaTecnico1.Value = this.NumericUpDownInAn2FondoScala1.Value * 1000;
                this.NumericUpDownInAn2FondoScalaTecnico2.Value = this.NumericUpDownInAn2FondoScala2.Value * 1000;
            }
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn1DestinatariAlHigh_Click(object sender, EventArgs e)
        {
            // The phone and mail lists are passed by ref, so the dialog can reassign them on conf.
            // The alarm's recipient group is replaced only on OK; any other result keeps the
            // previous recipients.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn1High);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn1High = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn1DestinatariAlLow_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.AnIn1Low; Cancel keeps the old group.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn1Low);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn1Low = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn1DestinatariAlMax_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.AnIn1Max.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn1Max);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn1Max = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn1DestinatariAlMin_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.AnIn1Min.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn1Min);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn1Min = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn2DestinatariAlHigh_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.AnIn2High.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn2High);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn2High = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn2DestinatariAlLow_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.AnIn2Low.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn2Low);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn2Low = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn2DestinatariAlMax_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.AnIn2Max.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn2Max);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn2Max = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonInAn2DestinatariAlMin_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.AnIn2Min.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.AnIn2Min);
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.AnIn2Min = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn1EnableAlHigh_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 greys out the whole alarm group. Any other index, including -1 with no
            // selection, enables it.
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
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn1EnableAlLow_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Unlike the digital alarms, any index other than 0 enables this group.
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
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn1EnableAlMax_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Any index other than 0 enables the AnIn1 Max group.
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
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn1EnableAlMin_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Any index other than 0 enables the AnIn1 Min group.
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
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn2EnableAlHigh_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Any index other than 0 enables the AnIn2 High group.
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
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn2EnableAlLow_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Any index other than 0 enables the AnIn2 Low group.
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
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn2EnableAlMax_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Any index other than 0 enables the AnIn2 Max group.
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
        /// Disattivazione della groupBox contenente tutte le macchere per gli allarmi per gli AnIn, In solo se allarmi disattivati
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ComboBoxInAn2EnableAlMin_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Any index other than 0 enables the AnIn2 Min group.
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
        /// Cambiano le unita tecniche per la scalatura tecnica per il primo AnIn, nelle rispettive label
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void textBoxInAn1NomeUnitaTec_TextChanged(object sender, EventArgs e)
        {
            // Eight labels repeat the technical unit name. A label added for this input has to be
            // added here to follow it. This also fires when the scaling combo copies the
            // electrical unit into the text box.
            this.labelInAn1TecU1.Text = textBoxInAn1NomeUnitaTec.Text;
            this.labelInAn1TecU2.Text = textBoxInAn1NomeUnitaTec.Text;
            this.labelInAn1TecU3.Text = textBoxInAn1NomeUnitaTec.Text;
            this.labelInAn1TecU4.Text = textBoxInAn1NomeUnitaTec.Text;
            this.labelInAn1TecU5.Text = textBoxInAn1NomeUnitaTec.Text;
            this.labelInAn1TecU6.Text = textBoxInAn1NomeUnitaTec.Text;
            this.labelInAn1TecU7.Text = textBoxInAn1NomeUnitaTec.Text;
            this.labelInAn1TecU8.Text = textBoxInAn1NomeUnitaTec.Text;
        }

        /// <summary>
        /// Cambiano le unita tecniche per la scalatura tecnica per il secondo AnIn, nelle rispettive label
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void textBoxInAn2NomeUnitaTec_TextChanged(object sender, EventArgs e)
        {
            // Eight AnIn2 labels mirror the unit name, including when the scaling combo copies V
            // or mA into it.
            this.labelInAn2TecU1.Text = textBoxInAn2NomeUnitaTec.Text;
            this.labelInAn2TecU2.Text = textBoxInAn2NomeUnitaTec.Text;
            this.labelInAn2TecU3.Text = textBoxInAn2NomeUnitaTec.Text;
            this.labelInAn2TecU4.Text = textBoxInAn2NomeUnitaTec.Text;
            this.labelInAn2TecU5.Text = textBoxInAn2NomeUnitaTec.Text;
            this.labelInAn2TecU6.Text = textBoxInAn2NomeUnitaTec.Text;
            this.labelInAn2TecU7.Text = textBoxInAn2NomeUnitaTec.Text;
            this.labelInAn2TecU8.Text = textBoxInAn2NomeUnitaTec.Text;
        }

        /// <summary>
        /// Se la checkBoxRientroInAn1Max esta disabilitata, grigiare anche le curve della soglia di max
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void checkBoxRientroInAn1Max_CheckedChanged(object sender, EventArgs e)
        {
            // The recovery group's enabled state always follows the check box, in both directions.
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
        /// Se la checkBoxRientroInAn1Min esta disabilitata, grigiare anche le curve della soglia di min
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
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
        /// Se la checkBoxRientroInAn1Low esta disabilitata, grigiare anche le curve della soglia di low
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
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
        /// Se la checkBoxRientroInAn1High esta disabilitata, grigiare anche le curve della soglia di high
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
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
        /// Se la checkBoxRientroInAn2Max esta disabilitata, grigiare anche le curve della soglia di max
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void checkBoxRientroInAn2Max_CheckedChanged(object sender, EventArgs e)
        {
            // The AnIn2 Max recovery group follows the check box state.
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
        /// Se la checkBoxRientroInAn2Min esta disabilitata, grigiare anche le curve della soglia di min
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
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
        /// Se la checkBoxRientroInAn2Low esta disabilitata, grigiare anche le curve della soglia di low
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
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
        /// Se la checkBoxRientroInAn2High esta disabilitata, grigiare anche le curve della soglia di high
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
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
        /// Se l'allarme associato al primo digitale e disabilitato, tengo bruscanti anche tutte le opzioni di questo allarme
        /// Se l'allarme associato al primo digitale e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 disables the alarm group and index 1 enables it. Any other index, such as -1
            // with no selection, leaves the group's state unchanged.
            if (comboBoxDigIn1EnableAl.SelectedIndex == 0)
                this.groupBoxDigIn1Allarme.Enabled = false;
            else if (comboBoxDigIn1EnableAl.SelectedIndex == 1)
                this.groupBoxDigIn1Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al secondo digitale e disabilitato, tengo bruscanti anche tutte le opzioni di questo allarme
        /// Se l'allarme associato al secondo digitale e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the DigIn2 group. Other values leave it as it was.
            if (this.comboBoxDigIn2EnableAl.SelectedIndex == 0)
                this.groupBoxDigIn2Allarme.Enabled = false;
            else if (this.comboBoxDigIn2EnableAl.SelectedIndex == 1)
                this.groupBoxDigIn2Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al Terzo digitale e disabilitato, tengo bruscanti anche tutte le opzioni di questo allarme
        /// Se l'allarme associato al terzo digitale e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the DigIn3 group.
            if (this.comboBoxDigIn3EnableAl.SelectedIndex == 0)
                this.groupBoxDigIn3Allarme.Enabled = false;
            else if (this.comboBoxDigIn3EnableAl.SelectedIndex == 1)
                this.groupBoxDigIn3Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al quarto digitale e disabilitato, tengo bruscanti anche tutte le opzioni di questo allarme
        /// Se l'allarme associato al quarto digitale e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the DigIn4 group.
            if (this.comboBoxDigIn4EnableAl.SelectedIndex == 0)
                this.groupBoxDigIn4Allarme.Enabled = false;
            else if (this.comboBoxDigIn4EnableAl.SelectedIndex == 1)
                this.groupBoxDigIn4Allarme.Enabled = true;
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonDigIn1DestinatariAl_Click(object sender, EventArgs e)
        {
            // The lists are passed by ref as for the analog alarms. Only OK replaces conf.DigIn1.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.DigIn1);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.DigIn1 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonDigIn2DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.DigIn2.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.DigIn2);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.DigIn2 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonDigIn3DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.DigIn3.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.DigIn3);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.DigIn3 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonDigIn4DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.DigIn4.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.DigIn4);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.DigIn4 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Se l'allarme associato al primo input digitale e disabilitato, tengo bruscata anche la parte delle macchere per il rientro allarmi
        /// Se l'allarme associato al primo input digitale e abilitato, abilito anche la parte delle macchere per il rientro allarmi
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn1EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only index 1 enables the recovery group. Index 0, -1 or any other index disables it.
            if (this.comboBoxDigIn1EnablRientro.SelectedIndex == 1)
                this.groupBoxDigIn1Rientro.Enabled = true;
            else
                this.groupBoxDigIn1Rientro.Enabled = false;
        }

        /// <summary>
        /// Se l'allarme associato al secondo input digitale e disabilitato, tengo bruscanta anche la parte delle macchere per il rientro allarmi
        /// Se l'allarme associato al secondo input digitale e abilitato, abilito anche la parte delle macchere per il rientro allarmi
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn2EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only index 1 enables the DigIn2 recovery group.
            if (this.comboBoxDigIn2EnablRientro.SelectedIndex == 1)
                this.groupBoxDigIn2Rientro.Enabled = true;
            else
                this.groupBoxDigIn2Rientro.Enabled = false;
        }

        /// <summary>
        /// Se l'allarme associato al terzo input digitale e disabilitato, tengo bruscanta anche la parte delle macchere per il rientro allarmi
        /// Se l'allarme associato al terzo input digitale e abilitato, abilito anche la parte delle macchere per il rientro allarmi
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn3EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only index 1 enables the DigIn3 recovery group.
            if (this.comboBoxDigIn3EnablRientro.SelectedIndex == 1)
                this.groupBoxDigIn3Rientro.Enabled = true;
            else
                this.groupBoxDigIn3Rientro.Enabled = false;
        }

        /// <summary>
        /// Se l'allarme associato al quarto input digitale e disabilitato, tengo bruscanta anche la parte delle macchere per il rientro allarmi
        /// Se l'allarme associato al quarto input digitale e abilitato, abilito anche la parte delle macchere per il rientro allarmi
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn4EnablRientro_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only index 1 enables the DigIn4 recovery group.
            if (this.comboBoxDigIn4EnablRientro.SelectedIndex == 1)
                this.groupBoxDigIn4Rientro.Enabled = true;
            else
                this.groupBoxDigIn4Rientro.Enabled = false;
        }

        /// <summary>
        /// Nel caso in cui il tipo di Allarme del primo Digitale vale: If Pulse, non si puo avere un recovery, quindi 
        /// in quel caso metto brutalmente a no allarme e rendo non selezionabile la chekbox per il recovery
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn1TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // When isZgprs is set, this handler changes nothing, so the recovery combo keeps
            // whatever enabled state and selection it had.
            if (!this.isZgprs)
            {
                // Index 4 forces recovery to index 0 and locks the combo. Setting SelectedIndex
                // fires comboBoxDigIn1EnablRientro_SelectedIndexChanged, which also disables
                // groupBoxDigIn1Rientro.
                if (this.comboBoxDigIn1TipoAl.SelectedIndex == 4)
                {
                    //set recovery no alarm
                    this.comboBoxDigIn1EnablRientro.SelectedIndex = 0;
                    this.comboBoxDigIn1EnablRientro.Enabled = false;
                }
                else
                {
                    // Leaving index 4 only unlocks the combo. The recovery choice stays at 0 until
                    // the user changes it.
                    this.comboBoxDigIn1EnablRientro.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Nel caso in cui il tipo di Allarme del secondo Digitale vale: If Pulse, non si puo avere un recovery, quindi 
        /// in quel caso metto brutalmente a no allarme e rendo non selezionabile la chekbox per il recovery
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn2TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (!this.isZgprs)
            {
                // Index 4 forces DigIn2 recovery to 0, which also disables its recovery group
                // through the combo's handler.
                if (this.comboBoxDigIn2TipoAl.SelectedIndex == 4)
                {
                    //set recovery no alarm
                    this.comboBoxDigIn2EnablRientro.SelectedIndex = 0;
                    this.comboBoxDigIn2EnablRientro.Enabled = false;
                }
                else
                {
                    this.comboBoxDigIn2EnablRientro.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Nel caso in cui il tipo di Allarme del terzo Digitale vale: If Pulse, non si puo avere un recovery, quindi 
        /// in quel caso metto brutalmente a no allarme e rendo non selezionabile la chekbox per il recovery
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn3TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (!this.isZgprs)
            {
                // Index 4 forces DigIn3 recovery to 0 and locks the combo.
                if (this.comboBoxDigIn3TipoAl.SelectedIndex == 4)
                {
                    //set recovery no alarm
                    this.comboBoxDigIn3EnablRientro.SelectedIndex = 0;
                    this.comboBoxDigIn3EnablRientro.Enabled = false;
                }
                else
                {
                    this.comboBoxDigIn3EnablRientro.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Nel caso in cui il tipo di Allarme del quarto Digitale vale: If Pulse, non si puo avere un recovery, quindi 
        /// in quel caso metto brutalmente a no allarme e rendo non selezionabile la chekbox per il recovery
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxDigIn4TipoAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (!this.isZgprs)
            {
                // Index 4 forces DigIn4 recovery to 0 and locks the combo.
                if (this.comboBoxDigIn4TipoAl.SelectedIndex == 4)
                {
                    //set recovery no alarm
                    this.comboBoxDigIn4EnablRientro.SelectedIndex = 0;
                    this.comboBoxDigIn4EnablRientro.Enabled = false;
                }
                else
                {
                    this.comboBoxDigIn4EnablRientro.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Se l'allarme associato al primo contatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al primo contatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxCont1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 disables and index 1 enables the counter alarm group. Other indexes leave it
            // unchanged.
            if (this.comboBoxCont1EnableAl.SelectedIndex == 0)
                this.groupBoxCont1Allarme.Enabled = false;
            else if (this.comboBoxCont1EnableAl.SelectedIndex == 1)
                this.groupBoxCont1Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al secondo contatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al secondo contatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxCont2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the Cont2 group.
            if (this.comboBoxCont2EnableAl.SelectedIndex == 0)
                this.groupBoxCont2Allarme.Enabled = false;
            else if (this.comboBoxCont2EnableAl.SelectedIndex == 1)
                this.groupBoxCont2Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al terzo contatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al terzo contatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxCont3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the Cont3 group.
            if (this.comboBoxCont3EnableAl.SelectedIndex == 0)
                this.groupBoxCont3Allarme.Enabled = false;
            else if (this.comboBoxCont3EnableAl.SelectedIndex == 1)
                this.groupBoxCont3Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al quarto contatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al quarto contatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxCont4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the Cont4 group.
            if (this.comboBoxCont4EnableAl.SelectedIndex == 0)
                this.groupBoxCont4Allarme.Enabled = false;
            else if (this.comboBoxCont4EnableAl.SelectedIndex == 1)
                this.groupBoxCont4Allarme.Enabled = true;
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonCont1DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.Cont1; any other result keeps the previous recipients.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont1);
            
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.Cont1 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonCont2DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.Cont2.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont2);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.Cont2 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonCont3DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.Cont3.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont3);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.Cont3 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonCont4DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.Cont4.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Cont4);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.Cont4 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Se l'allarme associato al primo contatore Totalizzatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al primo contatore Totalizzatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxTot1EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 disables and index 1 enables the totalizer alarm group. Other indexes leave
            // it unchanged.
            if (this.comboBoxTot1EnableAl.SelectedIndex == 0)
                this.groupBoxTot1Allarme.Enabled = false;
            else if (this.comboBoxTot1EnableAl.SelectedIndex == 1)
                this.groupBoxTot1Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al secondo contatore Totalizzatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al secondo contatore Totalizzatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxTot2EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the Tot2 group.
            if (this.comboBoxTot2EnableAl.SelectedIndex == 0)
                this.groupBoxTot2Allarme.Enabled = false;
            else if (this.comboBoxTot2EnableAl.SelectedIndex == 1)
                this.groupBoxTot2Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al terzo contatore Totalizzatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al terzo contatore Totalizzatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxTot3EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the Tot3 group.
            if (this.comboBoxTot3EnableAl.SelectedIndex == 0)
                this.groupBoxTot3Allarme.Enabled = false;
            else if (this.comboBoxTot3EnableAl.SelectedIndex == 1)
                this.groupBoxTot3Allarme.Enabled = true;
        }

        /// <summary>
        /// Se l'allarme associato al quarto contatore Totalizzatore e disabilitoanche tutte le opzioni di questo allarme
        /// Se l'allarme associato al quarto contatore Totalizzatore e abilitato, abilito anche tutte le opzioni di questo allarme
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void comboBoxTot4EnableAl_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only indexes 0 and 1 change the Tot4 group.
            if (this.comboBoxTot4EnableAl.SelectedIndex == 0)
                this.groupBoxTot4Allarme.Enabled = false;
            else if (this.comboBoxTot4EnableAl.SelectedIndex == 1)
                this.groupBoxTot4Allarme.Enabled = true;
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonTot1DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.Tot1; any other result keeps the previous recipients.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Tot1);
            
            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.Tot1 = (m_frmSelezioneContatti.alGroup);
        }

        /// <summary>
        /// Invoco la maschera di scelta dei contatti dalla rubrica telefonica
        /// </summary>
        /// <param name="sender"></param>
        /// <param name="e"></param>
        private void ButtonTot2DestinatariAl_Click(object sender, EventArgs e)
        {
            // Only OK replaces conf.Tot2.
            frmSelezioneContatti m_frmSelezioneContatti = new frmSelezioneContatti(ref this.conf.phoneNum, ref this.conf.mailAdd, this.conf.Tot2);

            if (m_frmSelezioneContatti.ShowDialog() == DialogResult.OK)
                this.conf.Tot2 = (m_frmSelezioneContatti.alGroup);
        }
    }
}
