using System;
using System.Windows.Forms;
using Easy_AlriVan.DataTypes;

namespace Easy_AlriVan
{
	public partial class frmTimer : Form{
        #region "Remove Azioni Timer Variabile"

        /// <summary>
        /// Grid rows are assumed to map one to one, by index, onto ActList, so the selected row
        /// indices are used directly as list positions.
        /// </summary>
        private void buttonRemoveTimerVar_Click(object sender, EventArgs e)
        {
            if (dataGridViewAzioniTimerVar.SelectedRows.Count > 0)
            {
                int[] rowToRemove = new int[dataGridViewAzioniTimerVar.SelectedRows.Count];

                for (int i = 0; i < dataGridViewAzioniTimerVar.SelectedRows.Count; i++)
                {
                    rowToRemove[i] = dataGridViewAzioniTimerVar.SelectedRows[i].Index;
                }


                // The indices are sorted so they can be removed from the highest down. Removing a
                // lower index first would shift every later element down and remove the wrong
                // actions.
                Array.Sort(rowToRemove);

                int j = rowToRemove.Length - 1;

                for (int i = 0; i < rowToRemove.Length; ++i)
                {
                    ActList.RemoveAt(rowToRemove[j - i]);
                }
            }

            // The grid is rebuilt even when nothing was selected, so it always mirrors ActList.
            buildDataGridViewAzioniTimerVar();
        }
        #endregion
        #region "Limiti Azioni e Orari"

        // verifica che non ci siano più di 4 azioni al giorno
        private bool limiteAzioni()
        {
            int numeroAzioni = 0;

            // conto azioni nel giorno corrente
            foreach (clsActionCalendar act in ActList)
            {
                if (act.day == comboBoxGiornoVariabile.SelectedIndex)
                {
                    numeroAzioni++;
                }
            }

            // True means the selected day already holds four or more actions, so a new one must be
            // refused. With three actions a fourth is still allowed.
            if (numeroAzioni < 4)
            {
                return false;
            }

            return true;
        }

        // verifica che gli orari non siano incompatibili (durata nulla o sovrapposti ad altre azioni del giorno)
        private Boolean orariNonCompatibili()
        {
            // This is the slot length in minutes and must be positive. For example, ON 08:30 and
            // OFF 08:15 give 495 - 510 = -15, which is refused. A zero length is refused too, so a
            // slot can never cross midnight.
            decimal timeON = numericUpDownOreOFF.Value * 60 + numericUpDownMinutiOFF.Value - (numericUpDownOreON.Value * 60 + numericUpDownMinutiON.Value);
            if (timeON <= 0)
            {
                EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.OrariCoincidenti, this, null);
                return true;
            }

            int numOreON = (int) (numericUpDownOreON.Value*60 + numericUpDownMinutiON.Value);
            int numOreOFF = (int) (numericUpDownOreOFF.Value*60 + numericUpDownMinutiOFF.Value);

            foreach (clsActionCalendar act in ActList)
            {
                // The bounds are inclusive, so slots that only touch also conflict. For example,
                // an existing 08:00-09:00 and a new 09:00-10:00 give 540 <= 540 and 600 >= 480, so
                // the new slot is refused. Only the first conflict is reported.
                if ((act.day == comboBoxGiornoVariabile.SelectedIndex) &&
                    (numOreON <= (act.hourOFF*60 + act.minuteOFF)) &&
                    (numOreOFF >= (act.hourON*60 + act.minuteON)))
                {
                    EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.OrariIncompatibili, this, null);
                    return true;
                }
            }

            return false;
        }
        #endregion

        #region "Datetimepicker's EVENTS"
        //Activates periodic timing
        private void ComboBoxTipoTimer_SelectedIndexChanged(object sender, EventArgs e)
		{
			//minutes            
            if (ComboBoxTipoTimer.SelectedIndex == 0)
			{
				// Indices 0 to 3 each enable just their own group. Index 4 disables all four
				// groups, and any other index leaves them as they are.
				GroupBoxTimerMinuti.Enabled = true;
				GroupBoxTimerGiornaliero.Enabled = false;
				GroupBoxTimerSettimanale.Enabled = false;
				GroupBoxTimerMensile.Enabled = false;
			}//daily
			else if (ComboBoxTipoTimer.SelectedIndex == 1)
			{
				GroupBoxTimerMinuti.Enabled = false;
				GroupBoxTimerGiornaliero.Enabled = true;
				GroupBoxTimerSettimanale.Enabled = false;
				GroupBoxTimerMensile.Enabled = false;
			}//weekly
			else if (ComboBoxTipoTimer.SelectedIndex == 2)
			{
				GroupBoxTimerMinuti.Enabled = false;
				GroupBoxTimerGiornaliero.Enabled = false;
				GroupBoxTimerSettimanale.Enabled = true;
				GroupBoxTimerMensile.Enabled = false;
			}//monthly
			else if (ComboBoxTipoTimer.SelectedIndex == 3)
			{
				GroupBoxTimerMinuti.Enabled = false;
				GroupBoxTimerGiornaliero.Enabled = false;
				GroupBoxTimerSettimanale.Enabled = false;
				GroupBoxTimerMensile.Enabled = true;
			}//variable
			else if (ComboBoxTipoTimer.SelectedIndex == 4)
			{
				GroupBoxTimerMinuti.Enabled = false;
				GroupBoxTimerGiornaliero.Enabled = false;
				GroupBoxTimerSettimanale.Enabled = false;
				GroupBoxTimerMensile.Enabled = false;
			}
		}
		
		private void numericUpDownSlotTime_ValueChanged(object sender, EventArgs e)
		{
            // al crescere del tempo di campionamento si devono modificare i timers
            NumericUpDownTimerMinuti.Minimum = numericUpDownSlotTime.Value*2;        //minimum period are twice the sampling time
            // Minimum is set before Value on purpose. When the sampling time drops, assigning a
            // Value below the old Minimum would throw. The user's period is always reset to the
            // new minimum; for example, slot 5 gives 10.
            NumericUpDownTimerMinuti.Value = numericUpDownSlotTime.Value*2;

            // se il tempo di campionamento è molto lungo, allora...
            if (numericUpDownSlotTime.Value > 60 * 24)      // 1 giorno
            {
                EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.tempoCampionamentoErr2, this);
                // If the index actually changes, this fires
                // ComboBoxTipoTimer_SelectedIndexChanged, which leaves only the minutes group
                // enabled.
                ComboBoxTipoTimer.SelectedIndex = 0;     // forza ad usare lo schedulatore a minuti
            }
        }
		#endregion
		
		#region "Smart checking for timers"
            
        private void comboBoxAzione1Out1_SelectedIndexChanged(object sender, EventArgs e)
		{
			//non permetto che entrambi non eseguano azioni
            conf.checkTimedCommand(ref comboBoxAzione1Out1, ref comboBoxAzione1Out1Time, ref conf.azioniOut1);

            // UPDATE dGV
            textGruppo1Act1.Text = comboBoxAzione1Out1.SelectedItem.ToString();
            // First actions feed the ON text boxes; second actions feed the OFF ones.
            textBoxOn1.Text = comboBoxAzione1Out1.SelectedItem.ToString();
        }
		
        private void comboBoxAzione1Out2_SelectedIndexChanged(object sender, EventArgs e)
		{
			//non permetto che entrambi non eseguano azioni
            conf.checkTimedCommand(ref comboBoxAzione1Out2, ref comboBoxAzione1Out2Time, ref conf.azioniOut2);

            // UPDATE dGV
            textGruppo1Act2.Text = comboBoxAzione1Out2.SelectedItem.ToString();
            textBoxOn2.Text = comboBoxAzione1Out2.SelectedItem.ToString();
        }
		
        private void comboBoxAzione1Other_SelectedIndexChanged(object sender, EventArgs e)
		{
            //non permetto che entrambi non eseguano azioni
            conf.checkTimedCommand(ref comboBoxAzione1Other, ref comboBoxAzione1OtherTime, ref conf.azioniMisc);

            // UPDATE dGV
            textGruppo1Act3.Text = comboBoxAzione1Other.SelectedItem.ToString();
            textBoxOn3.Text = comboBoxAzione1Other.SelectedItem.ToString();
		}
		
        private void comboBoxAzione2Out1_SelectedIndexChanged(object sender, EventArgs e)
		{
            //non permetto che entrambi non eseguano azioni
            conf.checkTimedCommand(ref comboBoxAzione2Out1, ref comboBoxAzione2Out1Time, ref conf.azioniOut1);

            // UPDATE dGV
            textGruppo2Act1.Text = comboBoxAzione2Out1.SelectedItem.ToString();
            textBoxOff1.Text = comboBoxAzione2Out1.SelectedItem.ToString();
        }
		
        private void comboBoxAzione2Out2_SelectedIndexChanged(object sender, EventArgs e)
		{
            //non permetto che entrambi non eseguano azioni
            conf.checkTimedCommand(ref comboBoxAzione2Out2, ref comboBoxAzione2Out2Time, ref conf.azioniOut2);

            // UPDATE dGV
            textGruppo2Act2.Text = comboBoxAzione2Out2.SelectedItem.ToString();
            textBoxOff2.Text = comboBoxAzione2Out2.SelectedItem.ToString();
        }
		
        private void comboBoxAzione2Other_SelectedIndexChanged(object sender, EventArgs e)
		{
            //non permetto che entrambi non eseguano azioni
            conf.checkTimedCommand(ref comboBoxAzione2Other, ref comboBoxAzione2OtherTime, ref conf.azioniMisc);

            // UPDATE dGV
            textGruppo2Act3.Text = comboBoxAzione2Other.SelectedItem.ToString();
            textBoxOff3.Text = comboBoxAzione2Other.SelectedItem.ToString();
        }
		
        // function to return the complementary action (useful to build an array of actions)
        private int complementa(int indice)
        {
            // Maps an action index to its opposite: 1 and 3 swap, 5 maps to itself, and anything
            // without an inverse maps to 0.
            int pos = (int)indice;

            switch (pos)
            {
                case 0: return 0;       // nessun comando
                case 1: return 3;       // ON -> OFF
                case 2: return 0;       // impulso non è invertibile
                case 3: return 1;       // OFF -> ON
                case 4: return 0;       // pausa non è invertibile
                case 5: return 5;       // toggle è invertibile con se stesso
                default: return 0;
            }
        }

        private void fillActions()
        {
            // Both combo boxes of an output are filled from the same list, so the first and second
            // action offer the same choices.
            conf.insertCommand(ref comboBoxAzione1Out1, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxAzione1Out2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxAzione1Other, ref conf.azioniMisc);
            conf.insertCommand(ref comboBoxAzione2Out1, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxAzione2Out2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxAzione2Other, ref conf.azioniMisc);
        }
		
        #endregion
        #region "SyncTimeValue"
//This keeps both times of the same outputs always synchronized
        
        private void SyncTimeValue(object sender, EventArgs e)
        {
            setTempoComando((sender as System.Windows.Forms.NumericUpDown).Value, 1);
        }
		
        private void SyncTimeValue2(object sender, EventArgs e)
        {
            setTempoComando((sender as System.Windows.Forms.NumericUpDown).Value, 2);
        }
		
        private void setTempoComando(decimal val, int num)
        {
            if (num == 1)
            {
                // Writing the twin control raises its ValueChanged, which re-enters here.
                // NumericUpDown raises the event only when the value differs, so the second pass
                // stops the loop. Values of num other than 1 or 2 do nothing.
                comboBoxAzione2Out1Time.Value = val;
                comboBoxAzione1Out1Time.Value = val;
            }
            else if (num == 2)
            {
                comboBoxAzione2Out2Time.Value = val;
                comboBoxAzione1Out2Time.Value = val;
            }
        }
        #endregion
       
        #region "Check su tempi di campionamento"

        /// <summary>
        /// Controlla se il tempo ore:minuti è un multiplo del periodo di campionamento. Se non lo è
        /// lo arrotonda al multiplo successivo
        /// </summary>
        /// <param name="ore">ore</param>
        /// <param name="minuti">minuti</param>
        private void check_multiplo_campionamento(ref NumericUpDown ore, ref NumericUpDown minuti)
        {
            // tempo totale in minuti
            int numMinuti = (int)(ore.Value * 60 + minuti.Value);
            int slot = (int)numericUpDownSlotTime.Value;

            // controllo multiplo
            if ((numMinuti % slot) == 0)
            {
                // numero multiplo di slotTime
                return;
            }

            // incremento al multiplo successivo
            int tempo = (numMinuti / slot + 1) * slot;
            if (tempo / 60 > ore.Maximum)
            {
                tempo -= slot;
            }
            // For example, 08:07 with a 15-minute slot is 487 minutes, which rounds up to (32 + 1)
            // * 15 = 495, giving 08:15. Exact multiples, including zero, return earlier and show
            // no message.
            ore.Value = tempo / 60;
            minuti.Value = tempo % 60;

            EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.tempoCampionamentoErr3, this);
        }

        private void NumericUpDownOreTimerSettimanale_Leave(object sender, EventArgs e)
        {
            // This checks whichever periodic timer is currently selected, not only the weekly one.
            controlloPeriodoSlot();
        }

        // check dei tempi nei vari slot per verificare che siano multipli del periodo di
        // campionamento
        private void controlloPeriodoSlot()
        {
            // Only the daily, weekly and monthly timers are aligned. The minutes timer and the
            // variable timer are never checked here.
            switch (ComboBoxTipoTimer.SelectedIndex)
            {
                case 1: check_multiplo_campionamento(ref NumericUpDownOreTimerGiornaliero, ref NumericUpDownMinutiTimerGiornaliero);
                    break;
                case 2: check_multiplo_campionamento(ref NumericUpDownOreTimerSettimanale, ref NumericUpDownMinutiTimerSettimanale);
                    break;
                case 3: check_multiplo_campionamento(ref NumericUpDownOreTimerMensile, ref NumericUpDownMinutiTimerMensile);
                    break;

            }
        }
        #endregion
		
		#region "Azioni"

        //(dis)abilita i gruppi timer se output abilitati
        private void abilitaTimerGroupbox()
        {
           // Index 0 is the no-command entry. A timer group stays enabled only while at least one
           // of its three actions does something.
           if ((comboBoxAzione2Out1.SelectedIndex != 0) ||
                (comboBoxAzione2Out2.SelectedIndex != 0) ||
                (comboBoxAzione2Other.SelectedIndex != 0))
            {

                groupBoxTimer2.Enabled = true;
            }
            else
            {

                groupBoxTimer2.Enabled = false;
            }

            // controllo se le selezioni siano tutte su "off"
            if ((comboBoxAzione1Out1.SelectedIndex != 0) ||
                (comboBoxAzione1Out2.SelectedIndex != 0) ||
                (comboBoxAzione1Other.SelectedIndex != 0))
            {
                GroupBoxTimer1.Enabled = true;
            }
            else
            {
                GroupBoxTimer1.Enabled = false;
            }
        }

        #endregion        

        protected override void Dispose(bool disposing)
        {
            // components is null when the designer created no components.
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
	}
}
