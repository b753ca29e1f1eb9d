/*
 * Lets the guided setup wizard move settings between its controls and the control panel's register
 * arrays and timer list. The send/save methods read the controls, either packing values into int
 * arrays of register words or writing timer objects back into conf.timers. The read methods do the
 * reverse and set the controls from registers or stored timers. The conf object is shared state:
 * its comandiVeloci list serves both directions, and every timer save rebuilds dataGridViewTimers.
 * The lighting, dawn and dusk timers set and are set from the same day checkboxes, so when several
 * of these methods run, the last one to run decides what the controls show.
 */
using System;
using System.Windows.Forms;
using System.Xml.Serialization;
using Easy_MyAlarm2;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : Form
    {
        #region Funzioni per gestire configurazione della centrale

        #region Comandi veloci
        /// <summary>
        /// Builds the 32-word block for the 16 quick-command combo boxes. Each combo's action code,
        /// from conf.getActionCode, takes the two words starting at offset 2*n, so combo 15 ends at
        /// words 30 and 31. normOpen is passed unchanged to every lookup.
        /// </summary>
        private int[] sendComandiVeloci(bool normOpen)
        {
            int[] values = new int[32];
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast0, ref conf.comandiVeloci, normOpen), ref values, 0);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast1, ref conf.comandiVeloci, normOpen), ref values, 2);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast2, ref conf.comandiVeloci, normOpen), ref values, 4);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast3, ref conf.comandiVeloci, normOpen), ref values, 6);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast4, ref conf.comandiVeloci, normOpen), ref values, 8);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast5, ref conf.comandiVeloci, normOpen), ref values, 10);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast6, ref conf.comandiVeloci, normOpen), ref values, 12);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast7, ref conf.comandiVeloci, normOpen), ref values, 14);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast8, ref conf.comandiVeloci, normOpen), ref values, 16);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast9, ref conf.comandiVeloci, normOpen), ref values, 18);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast10, ref conf.comandiVeloci, normOpen), ref values, 20);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast11, ref conf.comandiVeloci, normOpen), ref values, 22);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast12, ref conf.comandiVeloci, normOpen), ref values, 24);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast13, ref conf.comandiVeloci, normOpen), ref values, 26);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast14, ref conf.comandiVeloci, normOpen), ref values, 28);
            EasyUtil.Uint32ToRegistro(conf.getActionCode(ref this.ComboBoxFast15, ref conf.comandiVeloci, normOpen), ref values, 30);
            return values;
        }
        /// <summary>
        /// Does the reverse of sendComandiVeloci. It rebuilds a uint from each pair of words at
        /// offset 2*n and passes it to conf.findActionCode with the matching combo box. values must
        /// hold at least 32 entries, or the indexer throws IndexOutOfRangeException.
        /// </summary>
        private void readComandiVeloci(ref int[] values, bool normOpen)
        {
            conf.findActionCode(ref this.ComboBoxFast0, EasyUtil.registroToUInt32(ref values, 0), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast1, EasyUtil.registroToUInt32(ref values, 2), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast2, EasyUtil.registroToUInt32(ref values, 4), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast3, EasyUtil.registroToUInt32(ref values, 6), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast4, EasyUtil.registroToUInt32(ref values, 8), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast5, EasyUtil.registroToUInt32(ref values, 10), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast6, EasyUtil.registroToUInt32(ref values, 12), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast7, EasyUtil.registroToUInt32(ref values, 14), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast8, EasyUtil.registroToUInt32(ref values, 16), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast9, EasyUtil.registroToUInt32(ref values, 18), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast10, EasyUtil.registroToUInt32(ref values, 20), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast11, EasyUtil.registroToUInt32(ref values, 22), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast12, EasyUtil.registroToUInt32(ref values, 24), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast13, EasyUtil.registroToUInt32(ref values, 26), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast14, EasyUtil.registroToUInt32(ref values, 28), normOpen, ref conf.comandiVeloci);
            conf.findActionCode(ref this.ComboBoxFast15, EasyUtil.registroToUInt32(ref values, 30), normOpen, ref conf.comandiVeloci);
        }
        /// <summary>
        /// Copies the 16 custom labels into the quick-command text boxes by position. labels needs
        /// at least 16 entries, and any extra entries are ignored.
        /// </summary>
        private void readStringheCustom(string[] labels)
        {
            this.textBoxFast0.Text = labels[0];
            this.textBoxFast1.Text = labels[1];
            this.textBoxFast2.Text = labels[2];
            this.textBoxFast3.Text = labels[3];
            this.textBoxFast4.Text = labels[4];
            this.textBoxFast5.Text = labels[5];
            this.textBoxFast6.Text = labels[6];
            this.textBoxFast7.Text = labels[7];
            this.textBoxFast8.Text = labels[8];
            this.textBoxFast9.Text = labels[9];
            this.textBoxFast10.Text = labels[10];
            this.textBoxFast11.Text = labels[11];
            this.textBoxFast12.Text = labels[12];
            this.textBoxFast13.Text = labels[13];
            this.textBoxFast14.Text = labels[14];
            this.textBoxFast15.Text = labels[15];

        }
        /// <summary>
        /// Mirrors readStringheCustom and returns a new 16-element array read from the text boxes
        /// in the same order.
        /// </summary>
        private string[] setStringheCustom()
        {
            string[] labels = new string[16];
            labels[0] = textBoxFast0.Text;
            labels[1] = textBoxFast1.Text;
            labels[2] = textBoxFast2.Text;
            labels[3] = textBoxFast3.Text;
            labels[4] = textBoxFast4.Text;
            labels[5] = textBoxFast5.Text;
            labels[6] = textBoxFast6.Text;
            labels[7] = textBoxFast7.Text;
            labels[8] = textBoxFast8.Text;
            labels[9] = textBoxFast9.Text;
            labels[10] = textBoxFast10.Text;
            labels[11] = textBoxFast11.Text;
            labels[12] = textBoxFast12.Text;
            labels[13] = textBoxFast13.Text;
            labels[14] = textBoxFast14.Text;
            labels[15] = textBoxFast15.Text;
            return labels;
        }
        #endregion

        #region Funzioni per la caldaia
        /// <summary>
        /// Index 0 clears bit 0 and index 1 sets it. Any other index, such as -1 when nothing is
        /// selected, leaves bit 0 as it was. The 0xFFFE mask also clears every bit above 15.
        /// </summary>
        private void setFlagsCaldaia(ref int valore)
        {
            if (comboBoxUnitaMisuraCaldaia.SelectedIndex == 0)
            {
                valore &= 0xFFFE;
            }
            else if (comboBoxUnitaMisuraCaldaia.SelectedIndex == 1)
            {
                valore |= 0x0001;
            }
            // Bit 1 is set on every call, whatever the unit selection.
            valore |= 0x0002;
        }
        /// <summary>
        /// Only bit 15 of the second word changes. Index 0 clears it, and with the 0x7FFF mask also
        /// clears everything above bit 15. Index 1 sets it.
        /// </summary>
        private void setFlagsComfort(ref int[] values)
        {
            if (comboBoxComfortEnableCaldaia.SelectedIndex == 0)
            {
                values[1] &= 0x7FFF;
            }
            else if (comboBoxComfortEnableCaldaia.SelectedIndex == 1)
            {
                values[1] |= 0x8000;
            }
        }
        /// <summary>
        /// Writes words 0 to 3 of a comfort rule: an operator byte in word 0 and a two-word action
        /// code in words 2 and 3. Word 1 is left to setFlagsComfort.
        /// </summary>
        private void setOperatoreComfort(ref int[] values,bool isAccensione)
        {
            // Index 0 clears only bits 4 to 7, so the rest of the low byte survives. For example,
            // 0x00C9 becomes 0x0009, which then fails the 201 (0xC9) test in readOperatoreComfort,
            // so a later read shows index 0 again.
            if (comboBoxComfortEnableCaldaia.SelectedIndex == 0)
            {
                values[0] &= 0xFF0F;
            }
            else if (comboBoxComfortEnableCaldaia.SelectedIndex == 1)
            {
                // Index 1 replaces the whole low byte with 0xC9 and keeps the high byte.
                values[0] &= 0xFF00;
                values[0] |= 0x00C9;
            }

            uint action = 0;
            bool normOpen = false;
            if (this.comboBoxTipoDigIn.SelectedIndex == 1)
                normOpen = true;
            // The same comfort block layout serves the switch-on and switch-off command, and
            // isAccensione picks which combo box gives the action.
            if(isAccensione)
                action = conf.getActionCode(ref comboBoxComandoAccensioneCaldaia, ref conf.comandiVeloci, normOpen);
            else
                action = conf.getActionCode(ref comboBoxComandoSpegnimentoCaldaia, ref conf.comandiVeloci, normOpen);
            // Packs the code through a temporary two-word array so that it lands in words 2 and 3
            // in the same order that readOperatoreComfort unpacks.
            int[] val = new int[2];
            EasyUtil.Uint32ToRegistro(action, ref val, 0);
            values[2] = val[0];
            values[3] = val[1];
        }

        /// <summary>
        /// Reverses the unit part of setFlagsCaldaia. Only bit 0 is read, and bit 1 is ignored.
        /// </summary>
        private void readFlagsCaldaia(int valore)
        {
            if ((valore & 0x0001) != 0)
            {
                comboBoxUnitaMisuraCaldaia.SelectedIndex = 1;
            }
            else
            {
                comboBoxUnitaMisuraCaldaia.SelectedIndex = 0;
            }
        }
        /// <summary>
        /// Each register is sign-extended from 16 bits. The sum over 20 gives the temperature and
        /// the difference over 20 gives the hysteresis. For example, high 500 and low 460 give
        /// (960)/20 = 48 and (40)/20 = 2, so the registers hold (T+H)*10 and (T-H)*10.
        /// </summary>
        private void readTemperaturaComfort(int high, int low)
        {
            try
            {
                numericUpDownTempComfortCaldaia.Value = ((decimal)((short)(high) + (short)(low))) / 20;
                numericUpDownIsteresiComfortCaldaia.Value = ((decimal)((short)(high) - (short)(low))) / 20;
            }
            catch (Exception ex)
            {
                numericUpDownTempComfortCaldaia.Value = numericUpDownTempComfortCaldaia.Minimum;
                numericUpDownIsteresiComfortCaldaia.Value = numericUpDownIsteresiComfortCaldaia.Minimum;
            }
        }
        /// <summary>
        /// The comfort enable is read only from bit 15, the same bit setFlagsComfort writes.
        /// </summary>
        private void readFlagsComfort(int valore)
        {
            if ((valore & 0x8000) != 0)
            {
                comboBoxComfortEnableCaldaia.SelectedIndex = 1;
            }
            else
            {
                comboBoxComfortEnableCaldaia.SelectedIndex = 0;
            }
        }
        /// <summary>
        /// The enable combo is set again here from word 0, so whichever of this and
        /// readFlagsComfort runs later wins.
        /// </summary>
        private void readOperatoreComfort(ref int[] values, bool isAccensione)
        {
            // All four bits of 201 (0xC9) must be present. A partial match reads as disabled.
            if ((values[0] & 201) == 201)
            {
                comboBoxComfortEnableCaldaia.SelectedIndex = 1;
            }
            else
            {
                comboBoxComfortEnableCaldaia.SelectedIndex = 0;
            }
            // Copies words 2 and 3 into a two-word array so that registroToUInt32 can decode them
            // at offset 0.
            int[] val = new int[2];
            val[0] = values[2];
            val[1] = values[3];
            uint action = EasyUtil.registroToUInt32(ref val, 0);
            bool normOpen = false;
            if (this.comboBoxTipoDigIn.SelectedIndex == 1)
                normOpen = true;
            if(isAccensione)
                conf.findActionCode(ref this.comboBoxComandoAccensioneCaldaia, action, normOpen, ref conf.comandiVeloci);
            else
                conf.findActionCode(ref this.comboBoxComandoSpegnimentoCaldaia, action, normOpen, ref conf.comandiVeloci);
        }
        #endregion

        #region Funzioni timer piscina
        /// <summary>
        /// Builds the pump action word and writes it as two words at startindex. The base value
        /// gets an output-dependent constant added when index 0 or 1 is selected; any other index
        /// adds nothing.
        /// </summary>
        private void getActionPompaPiscina(ref int[] values,int onTime,int startindex = 0)
        {
            uint val = 0x02000000;
            if(comboBoxUscitaPompaPiscina.SelectedIndex == 0)
            {
                val += 0x00050000;
            }
            else if(comboBoxUscitaPompaPiscina.SelectedIndex == 1)
            {
                val += 0x00060000;
            }
            // Slot length is 24 divided by the number of starts, so the count must be nonzero or
            // decimal division throws DivideByZeroException.
            decimal v = (new decimal(24) / this.numericUpDownAccensioniPompaPiscina.Value);
            // The low part is onTime divided by the slot length, times 1000. For example, 4 starts
            // give a slot of 6; onTime 3 gives 3/6*1000 = 500, and onTime 1 with 3 starts gives
            // 1/8*1000 = 125.
            v = onTime / v * new decimal(1000);
            // The cast truncates the fraction, and the mask keeps only the low 16 bits, so any
            // value above 65535 wraps.
            val += (uint)v & 0x0000FFFF;
            EasyUtil.Uint32ToRegistro(val,ref values,startindex);
        }
        /// <summary>
        /// Uses the same two constants that saveTimerLuciPiscina stores as action2 for the matching
        /// output index. Any other index writes 0.
        /// </summary>
        private void getActionAlba(ref int[] values, int startindex = 0)
        {
            uint val = 0;
            if (comboBoxUscitaLuciPiscina.SelectedIndex == 0)
            {
                val += 0x02000010;
            }
            else if (comboBoxUscitaLuciPiscina.SelectedIndex == 1)
            {
                val += 0x02001000;
            }
            EasyUtil.Uint32ToRegistro(val, ref values, startindex);
        }
        /// <summary>
        /// Uses the same two constants that saveTimerLuciPiscina stores as action1 for the matching
        /// output index. Any other index writes 0.
        /// </summary>
        private void getActionTramonto(ref int[] values, int startindex = 0)
        {
            uint val = 0;
            if (comboBoxUscitaLuciPiscina.SelectedIndex == 0)
            {
                val += 0x02000020;
            }
            else if (comboBoxUscitaLuciPiscina.SelectedIndex == 1)
            {
                val += 0x02002000;
            }
            EasyUtil.Uint32ToRegistro(val, ref values, startindex);
        }
        #endregion
        #endregion

        #region Funzioni di gestione interfaccia grafica
        /// <summary>
        /// The entry at timer_poolPompa_index must be a clsTimerPeriodo, or the cast throws
        /// InvalidCastException.
        /// </summary>
        private void saveTimerPompaPiscina()
        {
            DataTypes.clsTimerPeriodo timerPeriodo = (DataTypes.clsTimerPeriodo)conf.timers[timer_poolPompa_index];

            timerPeriodo.setEnabled(true);
            // The cast applies to the quotient before the multiplication, so the hours are
            // truncated first. For example, 5 starts give 24/5 = 4.8, then 4, then 14400. 3 starts
            // give 8, then 28800.
            timerPeriodo.slotTime = (uint)(new decimal(24) / this.numericUpDownAccensioniPompaPiscina.Value) * 3600;
            timerPeriodo.slots = (int)this.numericUpDownAccensioniPompaPiscina.Value;
            // The offset is in seconds from the chosen hour and minute. For example, 7:45 gives
            // 45*60 + 7*3600 = 27900.
            timerPeriodo.offset = (uint)(numericUpDownMinutiPrimaAccensionePompaPiscina.Value * 60 + numericUpDownOraPrimaAccensionePompaPiscina.Value * 3600);

            // Removing and inserting at the same index keeps every other timer in place before the
            // grid is rebuilt from conf.timers.
            conf.timers.RemoveAt(timer_poolPompa_index);
            conf.timers.Insert(timer_poolPompa_index, timerPeriodo);

            conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }
        private void readTimerPompaPiscina()
        {
            DataTypes.clsTimerPeriodo timerPeriodo = (DataTypes.clsTimerPeriodo)conf.timers[timer_poolPompa_index];
            // Only 1 to 4 slots are shown as stored. Anything else, including 0, falls back to the
            // control's minimum.
            if(timerPeriodo.slots < 5 & timerPeriodo.slots > 0)
                numericUpDownAccensioniPompaPiscina.Value = timerPeriodo.slots;
            else
            {
                numericUpDownAccensioniPompaPiscina.Value = numericUpDownAccensioniPompaPiscina.Minimum;
            }
            // Splits the seconds offset back into hour and minute and drops the seconds. For
            // example, 27900 gives 7 and 45.
            numericUpDownOraPrimaAccensionePompaPiscina.Value = (timerPeriodo.offset) / 3600;
            numericUpDownMinutiPrimaAccensionePompaPiscina.Value = ((timerPeriodo.offset) % 3600) / 60;
        }
        /// <summary>
        /// Replaces the lighting calendar timer at timer_poolLuci_index with a new one named from
        /// the resource string and index+1. For each day, one or two intervals in minutes of the
        /// day switch the selected output.
        /// </summary>
        private void saveTimerLuciPiscina()
        {
            Easy_MyAlarm2.DataTypes.clsTimerCalendario t = new Easy_MyAlarm2.DataTypes.clsTimerCalendario(Easy_MyAlarm2.Properties.Resources.timerStr+"_"+(timer_poolLuci_index+1).ToString());

            t.setEnabled(true);
            t.setProtection(true);

            // action1 and action2 are the same constants that getActionTramonto and getActionAlba
            // produce for each output. Without a valid output selection both are zero.
            if (comboBoxUscitaLuciPiscina.SelectedIndex == 0)
            {
                t.action1 = 0x02000020;
                t.action2 = 0x02000010;
            }
            else if (comboBoxUscitaLuciPiscina.SelectedIndex == 1)
            {
                t.action1 = 0x02002000;
                t.action2 = 0x02001000;
            }
            else
            {
                t.action1 = 0x00000000;
                t.action2 = 0x00000000;
            }

            // Times are minutes since midnight. For example, 20:30 gives 1230.
            int timeOn = (int)(numericUpDownOreLuciPiscinaOn.Value * 60 + numericUpDownMinLuciPiscinaOn.Value);
            int timeOff = (int)(numericUpDownOreLuciPiscinaOff.Value * 60 + numericUpDownMinLuciPiscinaOff.Value);
            // timeAlfa and timeOmega are the open start and open end used when only one side of a
            // day is checked.
            int timeAlfa = 0;
            int timeOmega = 0xFFFF;

            // Each weekday array is built on its own, but all seven share the same on/off times.
            t.lun_act = setDayTimerLuci(ref checkBoxLunTimerLuciPiscina, ref checkBoxLunTimerLuciPiscinaOff, ref timeOn, ref timeOff, ref timeAlfa, ref timeOmega);
            t.mar_act = setDayTimerLuci(ref checkBoxMarTimerLuciPiscina, ref checkBoxMarTimerLuciPiscinaOff, ref timeOn, ref timeOff, ref timeAlfa, ref timeOmega);
            t.mer_act = setDayTimerLuci(ref checkBoxMerTimerLuciPiscina, ref checkBoxMerTimerLuciPiscinaOff, ref timeOn, ref timeOff, ref timeAlfa, ref timeOmega);
            t.gio_act = setDayTimerLuci(ref checkBoxGioTimerLuciPiscina, ref checkBoxGioTimerLuciPiscinaOff, ref timeOn, ref timeOff, ref timeAlfa, ref timeOmega);
            t.ven_act = setDayTimerLuci(ref checkBoxVenTimerLuciPiscina, ref checkBoxVenTimerLuciPiscinaOff, ref timeOn, ref timeOff, ref timeAlfa, ref timeOmega);
            t.sab_act = setDayTimerLuci(ref checkBoxSabTimerLuciPiscina, ref checkBoxSabTimerLuciPiscinaOff, ref timeOn, ref timeOff, ref timeAlfa, ref timeOmega);
            t.dom_act = setDayTimerLuci(ref checkBoxDomTimerLuciPiscina, ref checkBoxDomTimerLuciPiscinaOff, ref timeOn, ref timeOff, ref timeAlfa, ref timeOmega);

            // Shares its slot with saveTimerLuciAlba, so the later of the two calls decides which
            // timer stays there.
            conf.timers.RemoveAt(timer_poolLuci_index);
            conf.timers.Insert(timer_poolLuci_index, t);

            conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }
        /// <summary>
        /// Returns a 4x2 table of [start, end] rows. Row 0 holds the switch-on interval and row 1
        /// holds the early-morning switch-off interval. Rows 2 and 3 stay zero.
        /// </summary>
        private int[,] setDayTimerLuci(ref CheckBox checkOn, ref CheckBox checkOff, ref int timeOn, ref int timeOff,ref int timeAlfa,ref int timeOmega)
        {
            int[,] act = new int[4, 2];
            for (int i = 0; i < 2; i++)
            {
                for (int n = 0; n < 4; n++)
                {
                    act[n, i] = 0;
                }
            }

            // When both are checked and on is not after off, one interval [on, off] covers the
            // day.
            if (checkOn.Checked & checkOff.Checked & timeOn <= timeOff)
            {
                act[0, 0] = timeOn;
                act[0, 1] = timeOff;
            }
            else
            {
                // Otherwise each checked side gets its own open-ended row. For example, on 1200
                // and off 60, both checked, give row 0 [1200, 65535] and row 1 [0, 60]. With only
                // off checked, you get row 0 [0, 0] and row 1 [0, off].
                if (checkOn.Checked)
                {
                    act[0, 0] = timeOn;
                    act[0, 1] = timeOmega;
                }
                if (checkOff.Checked)
                {
                    act[1, 0] = timeAlfa;
                    act[1, 1] = timeOff;
                }
            }
            return act;
        }
        /// <summary>
        /// Stores a calendar timer in the timer_poolLuci_index slot with fixed actions. Each
        /// weekday is enabled from that day's "Off" checkbox.
        /// </summary>
        private void saveTimerLuciAlba()
        {
            Easy_MyAlarm2.DataTypes.clsTimerCalendario t = new Easy_MyAlarm2.DataTypes.clsTimerCalendario(Easy_MyAlarm2.Properties.Resources.timerStr + "_" + (timer_poolLuci_index+1).ToString());
         
            t.setEnabled(true);
            t.setProtection(true);
            t.action1 = 0x06003F01;
            t.action2 = 0x06003F00;
            t.lun_act = setAbilitazioneAlbaTramonto(ref checkBoxLunTimerLuciPiscinaOff);
            t.mar_act = setAbilitazioneAlbaTramonto(ref checkBoxMarTimerLuciPiscinaOff);
            t.mer_act = setAbilitazioneAlbaTramonto(ref checkBoxMerTimerLuciPiscinaOff);
            t.gio_act = setAbilitazioneAlbaTramonto(ref checkBoxGioTimerLuciPiscinaOff);
            t.ven_act = setAbilitazioneAlbaTramonto(ref checkBoxVenTimerLuciPiscinaOff);
            t.sab_act = setAbilitazioneAlbaTramonto(ref checkBoxSabTimerLuciPiscinaOff);
            t.dom_act = setAbilitazioneAlbaTramonto(ref checkBoxDomTimerLuciPiscinaOff);
            conf.timers.RemoveAt(timer_poolLuci_index);
            conf.timers.Insert(timer_poolLuci_index, t);
            conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }
        /// <summary>
        /// Stores the second calendar timer, named index+2, in the slot after the lighting one.
        /// Each weekday is enabled from that day's "On" checkbox, the opposite set from
        /// saveTimerLuciAlba.
        /// </summary>
        private void saveTimerLuciTramonto()
        {
            Easy_MyAlarm2.DataTypes.clsTimerCalendario t = new Easy_MyAlarm2.DataTypes.clsTimerCalendario(Easy_MyAlarm2.Properties.Resources.timerStr + "_" + (timer_poolLuci_index + 2).ToString());
         
            t.setEnabled(true);
            t.setProtection(true);
            t.action1 = 0x06004001;
            t.action2 = 0x06004000;
            t.lun_act = setAbilitazioneAlbaTramonto(ref checkBoxLunTimerLuciPiscina);
            t.mar_act = setAbilitazioneAlbaTramonto(ref checkBoxMarTimerLuciPiscina);
            t.mer_act = setAbilitazioneAlbaTramonto(ref checkBoxMerTimerLuciPiscina);
            t.gio_act = setAbilitazioneAlbaTramonto(ref checkBoxGioTimerLuciPiscina);
            t.ven_act = setAbilitazioneAlbaTramonto(ref checkBoxVenTimerLuciPiscina);
            t.sab_act = setAbilitazioneAlbaTramonto(ref checkBoxSabTimerLuciPiscina);
            t.dom_act = setAbilitazioneAlbaTramonto(ref checkBoxDomTimerLuciPiscina);
            conf.timers.RemoveAt(timer_poolLuci_index+1);
            conf.timers.Insert(timer_poolLuci_index+1,t);
            conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }
        /// <summary>
        /// A checked day gets the single row [0, endDay_cal]. An unchecked day stays all zero,
        /// which readAbilitazioneAlbaTramonto reads back as unchecked.
        /// </summary>
        private int[,] setAbilitazioneAlbaTramonto(ref CheckBox check)
        {
            int[,] act = new int[4, 2];
            for (int i = 0; i < 2; i++)
            {
                for (int n = 0; n < 4; n++)
                {
                    act[n, i] = 0;
                }
            }

            if (check.Checked)
            {
                act[0, 1] = endDay_cal;
            }
            return act;
        }
        /// <summary>
        /// Reverses saveTimerLuciPiscina. The slot must hold a clsTimerCalendario, or the cast
        /// throws.
        /// </summary>
        private void readTimerLuciPiscina()
        {
            DataTypes.clsTimerCalendario t = (DataTypes.clsTimerCalendario)conf.timers[timer_poolLuci_index];

            // All bits of 0x02002000 must be set in action1 to select output 1. A zero or any
            // other action falls back to output 0.
            if ((t.action1 & 0x02002000) == 0x02002000)
                this.comboBoxUscitaLuciPiscina.SelectedIndex = 1;
            else
                this.comboBoxUscitaLuciPiscina.SelectedIndex = 0;

            // The times are shared across the seven calls. Each day that finds a time overwrites
            // it, so the last decoded day, Sunday first if set, wins.
            int timeOn = 0;
            int timeOff = 0;

            readDayTimerLuci(ref checkBoxLunTimerLuciPiscina, ref checkBoxLunTimerLuciPiscinaOff, ref timeOn, ref timeOff, t.lun_act);
            readDayTimerLuci(ref checkBoxMarTimerLuciPiscina, ref checkBoxMarTimerLuciPiscinaOff, ref timeOn, ref timeOff, t.mar_act);
            readDayTimerLuci(ref checkBoxMerTimerLuciPiscina, ref checkBoxMerTimerLuciPiscinaOff, ref timeOn, ref timeOff, t.mer_act);
            readDayTimerLuci(ref checkBoxGioTimerLuciPiscina, ref checkBoxGioTimerLuciPiscinaOff, ref timeOn, ref timeOff, t.gio_act);
            readDayTimerLuci(ref checkBoxVenTimerLuciPiscina, ref checkBoxVenTimerLuciPiscinaOff, ref timeOn, ref timeOff, t.ven_act);
            readDayTimerLuci(ref checkBoxSabTimerLuciPiscina, ref checkBoxSabTimerLuciPiscinaOff, ref timeOn, ref timeOff, t.sab_act);
            readDayTimerLuci(ref checkBoxDomTimerLuciPiscina, ref checkBoxDomTimerLuciPiscinaOff, ref timeOn, ref timeOff, t.dom_act);

            // Splits minutes back into hours and minutes. For example, 1230 gives 20 and 30.
            numericUpDownOreLuciPiscinaOn.Value = (timeOn / 60);
            numericUpDownMinLuciPiscinaOn.Value = (timeOn % 60);
            numericUpDownOreLuciPiscinaOff.Value = (timeOff / 60);
            numericUpDownMinLuciPiscinaOff.Value = (timeOff % 60);
        }
        /// <summary>
        /// Decodes the row layouts that setDayTimerLuci writes. 1440 is minutes in a day, so an end
        /// of 1440 or more is an open end. The checks run in order, and a layout that matches none
        /// of them leaves the checkboxes and times unchanged.
        /// </summary>
        private void readDayTimerLuci(ref CheckBox checkOn, ref CheckBox checkOff, ref int timeOn, ref int timeOff, int[,] act)
        {
            // Both rows empty, with start equal to end, means neither side is active.
            if (act[0, 0] == act[0, 1] & act[1, 0] == act[1, 1])
            {
                checkOn.Checked = false;
                checkOff.Checked = false;
                return;
            }
            // A closed row 0 inside the day is the single [on, off] interval.
            if (act[0, 0] < act[0, 1] & act[0, 1] < 1440)
            {
                checkOn.Checked = true;
                checkOff.Checked = true;
                timeOn = act[0, 0];
                timeOff = act[0, 1];
                return;
            }
            // An open-ended row 0 with an empty row 1 means only the switch-on is active.
            if (act[0, 1] >= 1440 & act[1, 0] == act[1, 1])
            {
                checkOn.Checked = true;
                checkOff.Checked = false;
                timeOn = act[0, 0];
                return;
            }
            // An empty row 0 with a row 1 ending after midnight means only the switch-off is
            // active.
            if (act[1, 1] > 0 & act[0, 0] == act[0, 1])
            {
                checkOn.Checked = false;
                checkOff.Checked = true;
                timeOff = act[1, 1];
                return;
            }
            // An open row 0 plus a row 1 with an end is the pair that crosses midnight. For
            // example, [1200, 65535] and [0, 60] give on 1200 and off 60.
            if (act[0, 1] >= 1440 & act[1, 1] > 0)
            {
                checkOn.Checked = true;
                checkOff.Checked = true;
                timeOn = act[0, 0];
                timeOff = act[1, 1];
                return;
            }
        }
        /// <summary>
        /// Sets the "Off" checkboxes from the timer in the lighting slot. It therefore overwrites
        /// what readTimerLuciPiscina put there if it runs after it.
        /// </summary>
        private void readTimerLuciAlba()
        {
            DataTypes.clsTimerCalendario t = (DataTypes.clsTimerCalendario)conf.timers[timer_poolLuci_index];

            readAbilitazioneAlbaTramonto(ref checkBoxLunTimerLuciPiscinaOff, t.lun_act);
            readAbilitazioneAlbaTramonto(ref checkBoxMarTimerLuciPiscinaOff, t.mar_act);
            readAbilitazioneAlbaTramonto(ref checkBoxMerTimerLuciPiscinaOff, t.mer_act);
            readAbilitazioneAlbaTramonto(ref checkBoxGioTimerLuciPiscinaOff, t.gio_act);
            readAbilitazioneAlbaTramonto(ref checkBoxVenTimerLuciPiscinaOff, t.ven_act);
            readAbilitazioneAlbaTramonto(ref checkBoxSabTimerLuciPiscinaOff, t.sab_act);
            readAbilitazioneAlbaTramonto(ref checkBoxDomTimerLuciPiscinaOff, t.dom_act);
        }
        /// <summary>
        /// Reads the slot after the lighting timer into the "On" checkboxes, matching
        /// saveTimerLuciTramonto.
        /// </summary>
        private void readTimerLuciTramonto()
        {
            DataTypes.clsTimerCalendario t = (DataTypes.clsTimerCalendario)conf.timers[timer_poolLuci_index+1];

            readAbilitazioneAlbaTramonto(ref checkBoxLunTimerLuciPiscina, t.lun_act);
            readAbilitazioneAlbaTramonto(ref checkBoxMarTimerLuciPiscina, t.mar_act);
            readAbilitazioneAlbaTramonto(ref checkBoxMerTimerLuciPiscina, t.mer_act);
            readAbilitazioneAlbaTramonto(ref checkBoxGioTimerLuciPiscina, t.gio_act);
            readAbilitazioneAlbaTramonto(ref checkBoxVenTimerLuciPiscina, t.ven_act);
            readAbilitazioneAlbaTramonto(ref checkBoxSabTimerLuciPiscina, t.sab_act);
            readAbilitazioneAlbaTramonto(ref checkBoxDomTimerLuciPiscina, t.dom_act);
        }
        /// <summary>
        /// A day counts as enabled only when row 0's end equals endDay_cal exactly. Any other end
        /// value reads as unchecked.
        /// </summary>
        private void readAbilitazioneAlbaTramonto(ref CheckBox check, int[,] act)
        {
            if (act[0, 1] == endDay_cal)
            {
                check.Checked = true;
                return;
            }
            check.Checked = false;
        }

        /// <summary>
        /// Both pickers use the same day/month/year and 24-hour format. The RTC picker is disabled
        /// so it can only display a value, while the test picker stays editable.
        /// </summary>
        private void inizializzaClockTest()
        {
            dateTimeRTC.ShowCheckBox = false;
            dateTimeRTC.ShowUpDown = false;
            dateTimeRTC.Enabled = false;
            dateTimeRTC.Format = DateTimePickerFormat.Custom;
            dateTimeRTC.CustomFormat = "dd/MM/yyyy - HH:mm:ss";

            dateTimeTestSet.ShowCheckBox = false;
            dateTimeTestSet.ShowUpDown = false;
            dateTimeTestSet.Enabled = true;
            dateTimeTestSet.Format = DateTimePickerFormat.Custom;
            dateTimeTestSet.CustomFormat = "dd/MM/yyyy - HH:mm:ss";
        }
        #endregion
    }
}
