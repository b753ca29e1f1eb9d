/*
 * Translates between the procedura_guidata form's controls and the packed integer words the device
 * uses for timers, time zone, date and time, clock flags, log flags and per-variable log flags.
 * Most settings come in pairs: a send or save method builds words or timer fields from the
 * controls, and a read method decodes the same bits back into them. The logger timer sits at index
 * 0 of conf.timers and the ring timer at timer_ring_index; the save methods edit the cast element
 * and put it back at the same index. The three timer read methods set ComboBoxTipoTimer before
 * decoding the offset, and their switches depend on that order.
 */
using System;
using System.Windows.Forms;
using System.IO.Ports;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        /// <summary>
        /// Fills an event's enable combo, command checkbox and three action combos from a register
        /// block: bit 0x80 of values[0] selects enable index 1, bit 0x40 ticks exeCommand, and
        /// values[2] and values[3] together hold a 32-bit action code.
        /// </summary>
        private void readOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref ComboBox azione1, ref ComboBox azione2, ref ComboBox azione3, ref int[] values)
        {
            // Copies the two action registers into their own array so the conversion can start at
            // offset 0 instead of 2.
            int[] val = { values[2], values[3] };
            uint azione = EasyUtil.registroToUInt32(ref val, 0);

            if ((values[0] & 0x80) == 0x80)
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
            if ((values[0] & 0x40) == 0x40)
            {
                exeCommand.Checked = true;
            }
            else
            {
                exeCommand.Checked = false;
            }

            // Index 1 of comboBoxTipoDigIn turns on the logic flag passed to every action lookup
            // below, so that combo must already hold its value before this method runs.
            bool digin_logic = false;
            if (comboBoxTipoDigIn.SelectedIndex == 1)
            {
                digin_logic = true;
            }

            // The same 32-bit code and logic flag are passed with each of three action lists,
            // conf.azioniOut1, conf.azioniOut2 and conf.azioniMisc, one per combo.
            conf.findActionCode(ref azione1, azione, digin_logic, ref conf.azioniOut1);
            conf.findActionCode(ref azione2, azione, digin_logic, ref conf.azioniOut2);
            conf.findActionCode(ref azione3, azione, digin_logic, ref conf.azioniMisc);

        }
        /// <summary>
        /// Encodes an event's settings into values[0] and values[1], changing only the low byte of
        /// the first and the high byte of the second. Clearing the low byte first is what lets the
        /// + additions act as bit sets, so repeated calls give the same result. Worked: values[0] =
        /// 0x1234, enabled, SMS ticked gives 0x1200 + 0x85 + 0x20 = 0x12A5.
        /// </summary>
        private void setInversoOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, int msg, ref int[] values)
        {

            values[0] = values[0] & 0xFF00;

            if (enable.SelectedIndex == 1)
            {
                values[0] = values[0] + 0x85;
            }
            // The single | evaluates both Checked properties; either one ticked sets 0x20, as
            // there is no separate bit per channel.
            if (sendSms.Checked | sendMail.Checked)
            {
                values[0] = values[0] + 0x20;
            }
            // msg goes into the high byte of values[1] while the low byte is kept; e.g., msg 3
            // with values[1] = 0x0712 gives 0x0312.
            values[1] = values[1] & 0xFF;
            values[1] = values[1] + (msg << 8);

        }
        /// <summary>
        /// Same encoding as setInversoOperatoreEvento, but enable comes from a CheckBox instead of
        /// combo index 1; e.g., values[0] = 0x0000 with the box and mail ticked gives 0x00A5.
        /// </summary>
        private void setAnalogRientro(ref CheckBox enable, ref CheckBox sendSms, ref CheckBox sendMail, int msg, ref int[] values)
        {

            values[0] = values[0] & 0xFF00;

            if (enable.Checked)
            {
                values[0] = values[0] + 0x85;
            }
            if (sendSms.Checked | sendMail.Checked)
            {
                values[0] = values[0] + 0x20;
            }
            values[1] = values[1] & 0xFF;
            values[1] = values[1] + (msg << 8);

        }
        /// <summary>
        /// Builds a ten-register timer block: eVal[0] holds the enable bit plus the mode bits
        /// described above, eVal[1] the slot count, eVal[2..3] the start offset in seconds and
        /// eVal[4..5] the slot length in seconds; eVal[6..9] stay zero. Worked daily case:
        /// acquisition 15 minutes, start 07:30 gives flags 0x8001, slots 1440 / 15 = 96, offset
        /// 7*3600 + 30*60 = 27000 and slot time 900. Combo index 0 adds no mode bit and reads back
        /// as interval mode.
        /// </summary>
        private int[] sendModTimer1()
        {
            //se giornaliero il primo byte e' 1
            //se settimanale il primo byte e' 2 + (1 x giorno) (0x02 domenica, 0x04 lunedi' ...)
            //se mensile il primo byte e'0x100

            int[] eVal = new int[10];
            for (int i = 0; i < eVal.Length; i++)
            {
                eVal[i] = 0;
            }
            int[] offset = new int[2];

            // The enable bit 0x8000 is set unconditionally, so every block built here is marked
            // enabled.
            eVal[0] = 0x8000;

            if (ComboBoxTipoTimer.SelectedIndex == 1)
            {
                eVal[0] = eVal[0] + 1;
            }
            else if (ComboBoxTipoTimer.SelectedIndex == 2)
            {
                // Weekly mode sets one bit per ticked day starting at 0x02 for Sunday; e.g.,
                // Monday and Wednesday give 0x8000 + 0x04 + 0x10 = 0x8014. With no day ticked the
                // mode bits stay 0, which readModTimer1 decodes as interval mode.
                if (checkBoxInvioDom.Checked)
                {
                    eVal[0] = eVal[0] + 2;
                }
                if (checkBoxInvioLun.Checked)
                {
                    eVal[0] = eVal[0] + 4;
                }
                if (checkBoxInvioMar.Checked)
                {
                    eVal[0] = eVal[0] + 8;
                }
                if (checkBoxInvioMer.Checked)
                {
                    eVal[0] = eVal[0] + 0x10;
                }
                if (checkBoxInvioGio.Checked)
                {
                    eVal[0] = eVal[0] + 0x20;
                }
                if (checkBoxInvioVen.Checked)
                {
                    eVal[0] = eVal[0] + 0x40;
                }
                if (checkBoxInvioSab.Checked)
                {
                    eVal[0] = eVal[0] + 0x80;
                }
            }
            else if (ComboBoxTipoTimer.SelectedIndex == 3)
            {
                eVal[0] = eVal[0] + 0x100;
            }

            // Minutes from the acquisition control become seconds, split into two registers; the
            // cast truncates any fraction of the decimal product.
            int slot_time = (int)(NumericUpDownTempoAcquisizioneLogger.Value * 60);
            EasyUtil.int32ToRegistro(slot_time, ref offset, 0);
            eVal[4] = offset[0];
            eVal[5] = offset[1];

            int val = 0;
            switch (this.ComboBoxTipoTimer.SelectedIndex)
            {
                case 0:
                    //slot
                    eVal[1] = (int)(NumericUpDownTimerMinuti.Value / NumericUpDownTempoAcquisizioneLogger.Value);
                    break;
                // Daily mode fills the whole day with slots (1440 minutes) and stores the start
                // time as seconds after midnight.
                case 1:
                    //slot
                    eVal[1] = (int)(1440 / NumericUpDownTempoAcquisizioneLogger.Value);
                    //offset
                    val = (int)(this.numericUpDownMinutiTimerGiornaliero.Value * 60 + this.numericUpDownOraTimerGiornaliero.Value * 3600);
                    break;
                case 2:
                    // Weekly mode leaves eVal[1] at 0 and stores only the time of day in seconds;
                    // the chosen days travel in the flag bits.
                    val = (int)(this.NumericUpDownMinutiTimerSettimanale.Value * 60 + this.NumericUpDownOreTimerSettimanale.Value * 3600);
                    break;
                case 3:
                    // The monthly offset counts from the first of the month, so day 1 adds
                    // nothing; e.g., day 3 at 08:00 gives 2*86400 + 8*3600 = 201600 seconds.
                    val = (int)(this.NumericUpDownMinutiTimerMensile.Value * 60 + this.NumericUpDownOreTimerMensile.Value * 3600 + (this.NumericUpDownGiornoTimerMensile.Value - 1) * 86400);
                    break;
            }
            EasyUtil.int32ToRegistro(val, ref offset, 0);
            eVal[2] = offset[0];
            eVal[3] = offset[1];

            return eVal;
        }
        /// <summary>
        /// Decodes the block layout built by sendModTimer1 back into the timer controls. Mode tests
        /// run by priority: bit 0x01 means daily even if day bits are also set, any other low-byte
        /// bit means weekly, 0x100 alone means monthly, and no mode bit means interval. Bit 0x8000
        /// lies outside the 0xFF mask, so the enable bit never triggers weekly mode.
        /// </summary>
        private void readModTimer1(int[] values)
        {
            int val = 0;

            if ((values[0] & 0x01) == 0x01)
            {
                this.ComboBoxTipoTimer.SelectedIndex = 1;
            }
            else if ((values[0] & 0xff) != 0)
            {
                this.ComboBoxTipoTimer.SelectedIndex = 2;
                if ((values[0] & 0x02) == 0x02)
                {
                    this.checkBoxInvioDom.Checked = true;
                }
                else
                {
                    this.checkBoxInvioDom.Checked = false;
                }
                if ((values[0] & 0x04) == 0x04)
                {
                    this.checkBoxInvioLun.Checked = true;
                }
                else
                {
                    this.checkBoxInvioLun.Checked = false;
                }
                if ((values[0] & 0x08) == 0x08)
                {
                    this.checkBoxInvioMar.Checked = true;
                }
                else
                {
                    this.checkBoxInvioMar.Checked = false;
                }
                if ((values[0] & 0x10) == 0x10)
                {
                    this.checkBoxInvioMer.Checked = true;
                }
                else
                {
                    this.checkBoxInvioMer.Checked = false;
                }
                if ((values[0] & 0x20) == 0x20)
                {
                    this.checkBoxInvioGio.Checked = true;
                }
                else
                {
                    this.checkBoxInvioGio.Checked = false;
                }
                if ((values[0] & 0x40) == 0x40)
                {
                    this.checkBoxInvioVen.Checked = true;
                }
                else
                {
                    this.checkBoxInvioVen.Checked = false;
                }
                if ((values[0] & 0x80) == 0x80)
                {
                    this.checkBoxInvioSab.Checked = true;
                }
                else
                {
                    this.checkBoxInvioSab.Checked = false;
                }
            }
            else if ((values[0] & 0x100) == 0x100)
            {
                this.ComboBoxTipoTimer.SelectedIndex = 3;
            }
            else
            {
                this.ComboBoxTipoTimer.SelectedIndex = 0;
            }

            //calcolo il tempo di accensione
            int[] eValTemp = new int[2];
            eValTemp[0] = values[4];
            eValTemp[1] = values[5];
            // Slot times under 60 seconds, including 0, show as 1 minute; longer ones are rounded
            // down to whole minutes, e.g., 150 seconds gives 2.
            if (EasyUtil.registroToInt32(ref eValTemp, 0) >= 60)
            {
                this.NumericUpDownTempoAcquisizioneLogger.Value = (int)(EasyUtil.registroToInt32(ref eValTemp, 0) / 60);
            }
            else
            {
                this.NumericUpDownTempoAcquisizioneLogger.Value = 1;
            }

            eValTemp[0] = values[2];
            eValTemp[1] = values[3];
            val = EasyUtil.registroToInt32(ref eValTemp, 0);
            // The switch uses the mode just selected from the flags, so the offset is decoded
            // according to those flags.
            switch (ComboBoxTipoTimer.SelectedIndex)
            {
                case 0:
                    try
                    {
                        // Total interval is acquisition minutes times slot count; if it falls
                        // outside the control's Minimum..Maximum, setting Value throws
                        // ArgumentOutOfRangeException and the catch falls back to Minimum.
                        NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * values[1];
                    }
                    catch
                    {
                        NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
                    }
                    break;
                case 1:
                    // Offset 27000 gives hour 27000 / 3600 = 7 and, from the remainder 1800,
                    // minute 30; leftover seconds are dropped.
                    this.numericUpDownOraTimerGiornaliero.Value = (int)(val / 3600);
                    val = val % 3600;
                    this.numericUpDownMinutiTimerGiornaliero.Value = (int)(val / 60);
                    break;
                case 2:
                    // Whole days are discarded first, so a weekly offset longer than a day still
                    // yields a valid hour and minute.
                    val = val % 86400;
                    this.NumericUpDownOreTimerSettimanale.Value = (int)(val / 3600);
                    val = val % 3600;
                    this.NumericUpDownMinutiTimerSettimanale.Value = (int)(val / 60);
                    break;
                case 3:
                    try
                    {
                        // Offset 201600 decodes to day 201600 / 86400 + 1 = 3, then 28800 seconds
                        // give 8 hours and 0 minutes. If an assignment is out of range, the empty
                        // catch stops there and the later controls keep their previous values.
                        this.NumericUpDownGiornoTimerMensile.Value = (int)(val / 86400) + 1;
                        val = val % 86400;
                        this.NumericUpDownOreTimerMensile.Value = (int)(val / 3600);
                        val = val % 3600;
                        this.NumericUpDownMinutiTimerMensile.Value = (int)(val / 60);
                    }
                    catch
                    {

                    }
                    break;
            }
        }
        /// <summary>
        /// Same decoding as readModTimer1 but for the layout that setTimerPeriodico reads: slot
        /// count at values[2], offset at values[4..5] and slot time at values[6..7].
        /// </summary>
        private void readTimer1(int[] values)
        {
            int val = 0;

            if ((values[0] & 0x01) == 0x01)
            {
                this.ComboBoxTipoTimer.SelectedIndex = 1;
            }
            else if ((values[0] & 0xff) != 0)
            {
                this.ComboBoxTipoTimer.SelectedIndex = 2;
                if ((values[0] & 0x02) == 0x02)
                {
                    this.checkBoxInvioDom.Checked = true;
                }
                else
                {
                    this.checkBoxInvioDom.Checked = false;
                }
                if ((values[0] & 0x04) == 0x04)
                {
                    this.checkBoxInvioLun.Checked = true;
                }
                else
                {
                    this.checkBoxInvioLun.Checked = false;
                }
                if ((values[0] & 0x08) == 0x08)
                {
                    this.checkBoxInvioMar.Checked = true;
                }
                else
                {
                    this.checkBoxInvioMar.Checked = false;
                }
                if ((values[0] & 0x10) == 0x10)
                {
                    this.checkBoxInvioMer.Checked = true;
                }
                else
                {
                    this.checkBoxInvioMer.Checked = false;
                }
                if ((values[0] & 0x20) == 0x20)
                {
                    this.checkBoxInvioGio.Checked = true;
                }
                else
                {
                    this.checkBoxInvioGio.Checked = false;
                }
                if ((values[0] & 0x40) == 0x40)
                {
                    this.checkBoxInvioVen.Checked = true;
                }
                else
                {
                    this.checkBoxInvioVen.Checked = false;
                }
                if ((values[0] & 0x80) == 0x80)
                {
                    this.checkBoxInvioSab.Checked = true;
                }
                else
                {
                    this.checkBoxInvioSab.Checked = false;
                }
            }
            else if ((values[0] & 0x100) == 0x100)
            {
                this.ComboBoxTipoTimer.SelectedIndex = 3;
            }
            else
            {
                this.ComboBoxTipoTimer.SelectedIndex = 0;
            }

            //calcolo il tempo di accensione
            int[] eValTemp = new int[2];
            eValTemp[0] = values[6];
            eValTemp[1] = values[7];
            if (EasyUtil.registroToInt32(ref eValTemp, 0) >= 60)
            {
                this.NumericUpDownTempoAcquisizioneLogger.Value = (int)(EasyUtil.registroToInt32(ref eValTemp, 0) / 60);
            }
            else
            {
                this.NumericUpDownTempoAcquisizioneLogger.Value = 1;
            }

            eValTemp[0] = values[4];
            eValTemp[1] = values[5];
            val = EasyUtil.registroToInt32(ref eValTemp, 0);
            switch (ComboBoxTipoTimer.SelectedIndex)
            {
                case 0:
                    try
                    {
                        NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * values[2];
                    }
                    catch
                    {
                        NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
                    }
                    break;
                case 1:
                    this.numericUpDownOraTimerGiornaliero.Value = (int)(val / 3600);
                    val = val % 3600;
                    this.numericUpDownMinutiTimerGiornaliero.Value = (int)(val / 60);
                    break;
                case 2:
                    val = val % 86400;
                    this.NumericUpDownOreTimerSettimanale.Value = (int)(val / 3600);
                    val = val % 3600;
                    this.NumericUpDownMinutiTimerSettimanale.Value = (int)(val / 60);
                    break;
                case 3:
                    try
                    {
                        this.NumericUpDownGiornoTimerMensile.Value = (int)(val / 86400) + 1;
                        val = val % 86400;
                        this.NumericUpDownOreTimerMensile.Value = (int)(val / 3600);
                        val = val % 3600;
                        this.NumericUpDownMinutiTimerMensile.Value = (int)(val / 60);
                    }
                    catch
                    {

                    }
                    break;
            }
        }
        /// <summary>
        /// Writes the logger schedule from the controls into conf.timers[0], which must be a
        /// DataTypes.clsTimerPeriodo or the cast throws. Flags always include 0x4000; mode bits
        /// match sendModTimer1, and slots and offset are computed the same way, except that weekly
        /// and monthly modes store 0 slots explicitly.
        /// </summary>
        private void saveLogTimer()
        {
            DataTypes.clsTimerPeriodo t = ((DataTypes.clsTimerPeriodo)(conf.timers[0]));
            int val = 0x4000; //scrivi solo se ci sono variabili loggate
            // enabled is reset before the test, so a timer that was on is turned off when neither
            // condition below holds.
            t.enabled = false;

            // The timer is switched on, with bit 0x8000 and enabled, when logging is chosen or
            // when checkUsoTimerLogger reports an alarm or pool control that needs it; the single
            // | always calls checkUsoTimerLogger.
            if (ComboBoxEnableLogger.SelectedIndex == 1 | checkUsoTimerLogger())
            {
                val = val + 0x8000; //attivo timer se scelta cattura dati a tempo, oppure attivo timer se necessario per i vari controlli (soglie)
                t.enabled = true;
            }

            if (ComboBoxTipoTimer.SelectedIndex == 1)
            {
                val = val + 0x1;
            }
            else if (ComboBoxTipoTimer.SelectedIndex == 2)
            {
                if (checkBoxInvioDom.Checked)
                {
                    val = val + 0x2;
                }
                if (checkBoxInvioLun.Checked)
                {
                    val = val + 0x4;
                }
                if (checkBoxInvioMar.Checked)
                {
                    val = val + 0x8;
                }
                if (checkBoxInvioMer.Checked)
                {
                    val = val + 0x10;
                }
                if (checkBoxInvioGio.Checked)
                {
                    val = val + 0x20;
                }
                if (checkBoxInvioVen.Checked)
                {
                    val = val + 0x40;
                }
                if (checkBoxInvioSab.Checked)
                {
                    val = val + 0x80;
                }
            }
            else if (ComboBoxTipoTimer.SelectedIndex == 3)
            {
                val = val + 0x100;
            }
            t.flags = val;

            // slotTime is stored in seconds, e.g., 15 minutes gives 900.
            t.slotTime = (uint)(NumericUpDownTempoAcquisizioneLogger.Value * 60);
            uint offset = 0;
            uint slots = 0;
            switch (this.ComboBoxTipoTimer.SelectedIndex)
            {
                case 0:
                    //slot
                    slots = (uint)(NumericUpDownTimerMinuti.Value / NumericUpDownTempoAcquisizioneLogger.Value);
                    break;
                case 1:
                    //slot
                    slots = (uint)(1440 / NumericUpDownTempoAcquisizioneLogger.Value);
                    //offset
                    offset = (uint)(this.numericUpDownMinutiTimerGiornaliero.Value * 60 + this.numericUpDownOraTimerGiornaliero.Value * 3600);
                    break;
                case 2:
                    slots = (uint)0;
                    offset = (uint)(this.NumericUpDownMinutiTimerSettimanale.Value * 60 + this.NumericUpDownOreTimerSettimanale.Value * 3600);
                    break;
                case 3:
                    slots = (uint)0;
                    offset = (uint)(this.NumericUpDownMinutiTimerMensile.Value * 60 + this.NumericUpDownOreTimerMensile.Value * 3600 + (this.NumericUpDownGiornoTimerMensile.Value - 1) * 86400);
                    break;
            }
            t.offset = offset;
            // slots is computed unsigned and stored as an int field.
            t.slots = (int)slots;
            // Replacing the element at index 0 keeps the timer in the slot that readLogTimer reads
            // from.
            conf.timers.RemoveAt(0);
            conf.timers.Insert(0, t);
        }
        /// <summary>
        /// Restores the logger controls from conf.timers[0], mirroring saveLogTimer: bit 0x8000
        /// selects enable index 1 and the mode bits are decoded with the same priority as
        /// readModTimer1. Bit 0x4000 is not examined.
        /// </summary>
        private void readLogTimer()
        {
            DataTypes.clsTimerPeriodo t = ((DataTypes.clsTimerPeriodo)(conf.timers[0]));
            int val = t.flags;

            if ((val & 0x8000) == 0x8000)
            {
                ComboBoxEnableLogger.SelectedIndex = 1;
            }
            else
            {
                ComboBoxEnableLogger.SelectedIndex = 0;
            }
            if ((val & 0x01) == 0x01)//giornaliero
            {
                this.ComboBoxTipoTimer.SelectedIndex = 1;
            }
            else if ((val & 0xff) != 0)//settimanale
            {
                this.ComboBoxTipoTimer.SelectedIndex = 2;
                if ((val & 0x02) == 0x02)
                {
                    this.checkBoxInvioDom.Checked = true;
                }
                else
                {
                    this.checkBoxInvioDom.Checked = false;
                }
                if ((val & 0x04) == 0x04)
                {
                    this.checkBoxInvioLun.Checked = true;
                }
                else
                {
                    this.checkBoxInvioLun.Checked = false;
                }
                if ((val & 0x08) == 0x08)
                {
                    this.checkBoxInvioMar.Checked = true;
                }
                else
                {
                    this.checkBoxInvioMar.Checked = false;
                }
                if ((val & 0x10) == 0x10)
                {
                    this.checkBoxInvioMer.Checked = true;
                }
                else
                {
                    this.checkBoxInvioMer.Checked = false;
                }
                if ((val & 0x20) == 0x20)
                {
                    this.checkBoxInvioGio.Checked = true;
                }
                else
                {
                    this.checkBoxInvioGio.Checked = false;
                }
                if ((val & 0x40) == 0x40)
                {
                    this.checkBoxInvioVen.Checked = true;
                }
                else
                {
                    this.checkBoxInvioVen.Checked = false;
                }
                if ((val & 0x80) == 0x80)
                {
                    this.checkBoxInvioSab.Checked = true;
                }
                else
                {
                    this.checkBoxInvioSab.Checked = false;
                }
            }
            else if ((val & 0x100) == 0x100)//mensile
            {
                ComboBoxTipoTimer.SelectedIndex = 3;
            }
            else
            {
                ComboBoxTipoTimer.SelectedIndex = 0;
            }

            // slotTime is unsigned seconds; whole minutes are kept and values below 60 show as 1.
            if (t.slotTime >= 60)
            {
                NumericUpDownTempoAcquisizioneLogger.Value = t.slotTime / 60;
            }
            else
            {
                NumericUpDownTempoAcquisizioneLogger.Value = 1;
            }

            uint offset = t.offset;
            switch (ComboBoxTipoTimer.SelectedIndex)
            {
                case 0:
                    try
                    {
                        // Same fallback as readModTimer1: a product outside the control's range
                        // sets it to its Minimum.
                        NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * t.slots;
                    }
                    catch
                    {
                        NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
                    }
                    break;
                case 1:
                    this.numericUpDownOraTimerGiornaliero.Value = (int)(offset / 3600);
                    offset = offset % 3600;
                    this.numericUpDownMinutiTimerGiornaliero.Value = (int)(offset / 60);
                    break;
                case 2:
                    offset %= 86400;
                    this.NumericUpDownOreTimerSettimanale.Value = (int)(offset / 3600);
                    offset %= 3600;
                    this.NumericUpDownMinutiTimerSettimanale.Value = (int)(offset / 60);
                    break;
                case 3:
                    try
                    {
                        this.NumericUpDownGiornoTimerMensile.Value = (int)(offset / 86400) + 1;
                        offset %= 86400;
                        this.NumericUpDownOreTimerMensile.Value = (int)(offset / 3600);
                        offset %= 3600;
                        this.NumericUpDownMinutiTimerMensile.Value = (int)(offset / 60);
                    }
                    catch
                    {

                    }
                    break;
            }
        }
        /// <summary>
        /// Flattens a two-column action table into values starting at index, row j going to index +
        /// 2j and index + 2j + 1; only columns 0 and 1 are copied. values is enlarged through
        /// EasyUtil.redim when shorter than index plus the table's cell count; e.g., index 10 with
        /// a 4×2 table needs 18 entries and fills values[10..17].
        /// </summary>
        private void timerActionToReg(ref int[] values, int[,] dayAct, int index)
        {
            int reg_size = index + dayAct.GetLength(0) * dayAct.GetLength(1);
            if (values.Length < reg_size)
            {
                EasyUtil.redim(ref values, reg_size, false);
            }
            for (int j = 0; j < dayAct.GetLength(0); j++)
            {
                values[index + 2 * j] = dayAct[j, 0];
                values[index + 2 * j + 1] = dayAct[j, 1];
            }
        }
        /// <summary>
        /// Reverse of timerActionToReg for a fixed 4×2 table, one row for each of the four entries
        /// named in the comments DOM, LUN, MAR, ALTRO, each with a switch-on and a switch-off
        /// value. Returns null when values holds fewer than index + 8 entries, so callers must
        /// check for null; e.g., index 10 requires at least 18 entries.
        /// </summary>
        private int[,] regToTimerAction(int[] values, int index)
        {
            int day_num = 4; //DOM,LUN,MAR,ALTRO
            int act_num = 2; //ACCENSIONE,SPEGNIMENTO
            if (values.Length < (index + day_num * act_num))
            {
                return null;
            }
            int[,] dayAct = new int[day_num, act_num];
            for (int j = 0; j < day_num; j++)//DOM,LUN,MAR,ALTRO
            {
                dayAct[j, 0] = values[index + j * 2];
                dayAct[j, 1] = values[index + j * 2 + 1];
            }
            return dayAct;
        }
        /// <summary>
        /// Unpacks a periodic-timer register block: values[0] flags (bit 0x8000 also sets enabled),
        /// values[1] run log level, values[2] slots, values[3] subslots, then 32-bit fields of two
        /// registers each: offset at 4, slotTime at 6, start at 8 and stop at 10. The array must
        /// therefore hold at least twelve entries.
        /// </summary>
        private void setTimerPeriodico(int[] values, ref DataTypes.clsTimerPeriodo timer)
        {
            timer.flags = values[0];
            if ((values[0] & 0x8000) == 0x8000)
            {
                timer.enabled = true;
            }
            else
            {
                timer.enabled = false;
            }
            timer.runLogLevel = values[1];
            timer.slots = values[2];
            timer.subslots = values[3];
            timer.offset = EasyUtil.registroToUInt32(ref values, 4);
            timer.slotTime = EasyUtil.registroToUInt32(ref values, 6);
            timer.start = EasyUtil.registroToUInt32(ref values, 8);
            timer.stop = EasyUtil.registroToUInt32(ref values, 10);
        }
        /// <summary>
        /// Returns true when any of the four leak alarms, the four delta alarms or the pool control
        /// is at index 1; saveLogTimer uses a true result to switch the logger timer on even when
        /// logging itself is off. The single | evaluates every combo before deciding.
        /// </summary>
        private bool checkUsoTimerLogger()
        {
            if (comboBoxLeak1Enable.SelectedIndex == 1 |
             comboBoxLeak2Enable.SelectedIndex == 1 |
             comboBoxLeak3Enable.SelectedIndex == 1 |
             comboBoxLeak4Enable.SelectedIndex == 1 |
             comboBoxDelta1EnableAl.SelectedIndex == 1 |
             comboBoxDelta2EnableAl.SelectedIndex == 1 |
             comboBoxDelta3EnableAl.SelectedIndex == 1 |
             comboBoxDelta4EnableAl.SelectedIndex == 1 |
             comboBoxAbilitaControlloPiscina.SelectedIndex == 1)
            {
                return true;
            }
            else
            {
                return false;
            }
        }
        /// <summary>
        /// Stores each weekday's ring on and off times in row 0 of that day's table of the calendar
        /// timer at timer_ring_index, as minutes after midnight; e.g., 07:45 becomes 7*60 + 45 =
        /// 465.
        /// </summary>
        private void setRingTimer()
        {
            DataTypes.clsTimerCalendario t = (DataTypes.clsTimerCalendario)(conf.timers[timer_ring_index]);
            t.lun_act[0, 0] = (int)(this.numericUpDownRingOnOreLun.Value * 60 + this.numericUpDownRingOnMinutiLun.Value);
            t.lun_act[0, 1] = (int)(this.numericUpDownRingOffOreLun.Value * 60 + this.numericUpDownRingOffMinutiLun.Value);

            t.mar_act[0, 0] = (int)(this.numericUpDownRingOnOreMar.Value * 60 + this.numericUpDownRingOnMinutiMar.Value);
            t.mar_act[0, 1] = (int)(this.numericUpDownRingOffOreMar.Value * 60 + this.numericUpDownRingOffMinutiMar.Value);

            t.mer_act[0, 0] = (int)(this.numericUpDownRingOnOreMer.Value * 60 + this.numericUpDownRingOnMinutiMer.Value);
            t.mer_act[0, 1] = (int)(this.numericUpDownRingOffOreMer.Value * 60 + this.numericUpDownRingOffMinutiMer.Value);

            t.gio_act[0, 0] = (int)(this.numericUpDownRingOnOreGio.Value * 60 + this.numericUpDownRingOnMinutiGio.Value);
            t.gio_act[0, 1] = (int)(this.numericUpDownRingOffOreGio.Value * 60 + this.numericUpDownRingOffMinutiGio.Value);

            t.ven_act[0, 0] = (int)(this.numericUpDownRingOnOreVen.Value * 60 + this.numericUpDownRingOnMinutiVen.Value);
            t.ven_act[0, 1] = (int)(this.numericUpDownRingOffOreVen.Value * 60 + this.numericUpDownRingOffMinutiVen.Value);

            t.sab_act[0, 0] = (int)(this.numericUpDownRingOnOreSab.Value * 60 + this.numericUpDownRingOnMinutiSab.Value);
            t.sab_act[0, 1] = (int)(this.numericUpDownRingOffOreSab.Value * 60 + this.numericUpDownRingOffMinutiSab.Value);

            t.dom_act[0, 0] = (int)(this.numericUpDownRingOnOreDom.Value * 60 + this.numericUpDownRingOnMinutiDom.Value);
            t.dom_act[0, 1] = (int)(this.numericUpDownRingOffOreDom.Value * 60 + this.numericUpDownRingOffMinutiDom.Value);

            // The OR keeps existing flag bits and sets 0x8000 and 0x2000. action1 and action2 add
            // GROUP_RING to 0x08010000 and 0x08020000; readRingTimer recognises activation only by
            // these exact values.
            t.flags = t.flags | 0xA000;
            t.action1 = (uint)(0x08010000 + GROUP_RING);
            t.action2 = (uint)(0x08020000 + GROUP_RING);

            conf.timers.RemoveAt(timer_ring_index);
            conf.timers.Insert(timer_ring_index, t);
        }
        /// <summary>
        /// Selects activation index 1 only when both actions equal exactly what setRingTimer
        /// writes, then splits each day's stored on time back into hours and minutes, e.g., 465
        /// gives 7 hours and 45 minutes.
        /// </summary>
        private void readRingTimer()
        {
            DataTypes.clsTimerCalendario t = (DataTypes.clsTimerCalendario)(conf.timers[timer_ring_index]);
            if (t.action1 == (0x08010000 + GROUP_RING) & t.action2 == (0x08020000 + GROUP_RING))
            {
                comboBoxRingAttivazione.SelectedIndex = 1;
            }
            else
            {
                comboBoxRingAttivazione.SelectedIndex = 0;
            }
            numericUpDownRingOnOreLun.Value = t.lun_act[0, 0] / 60;
            numericUpDownRingOnMinutiLun.Value = t.lun_act[0, 0] % 60;

            numericUpDownRingOnOreMar.Value = t.mar_act[0, 0] / 60;
            numericUpDownRingOnMinutiMar.Value = t.mar_act[0, 0] % 60;

            numericUpDownRingOnOreMer.Value = t.mer_act[0, 0] / 60;
            numericUpDownRingOnMinutiMer.Value = t.mer_act[0, 0] % 60;

            numericUpDownRingOnOreGio.Value = t.gio_act[0, 0] / 60;
            numericUpDownRingOnMinutiGio.Value = t.gio_act[0, 0] % 60;

            numericUpDownRingOnOreVen.Value = t.ven_act[0, 0] / 60;
            numericUpDownRingOnMinutiVen.Value = t.ven_act[0, 0] % 60;

            numericUpDownRingOnOreSab.Value = t.sab_act[0, 0] / 60;
            numericUpDownRingOnMinutiSab.Value = t.sab_act[0, 0] % 60;

            numericUpDownRingOnOreDom.Value = t.dom_act[0, 0] / 60;
            numericUpDownRingOnMinutiDom.Value = t.dom_act[0, 0] % 60;
        }
        /// <summary>
        /// Packs the SIM operator index into the low byte and an encoded UTC offset into the high
        /// byte. Combo index 9 means zero offset; each step away adds 4 to the magnitude in the low
        /// six bits, bit 0x40 marks indexes below 9, and bit 0x80 is always set. Worked: index 7
        /// gives (9 - 7)*4 + 64 = 0x48, plus 0x80 = 0xC8, so operator 2 yields 0xC802; index 12
        /// gives 12 + 0x80 = 0x8C.
        /// </summary>
        private int setModTimezone()
        {
            int ValCS = 0;
            ValCS += comboOperatoreSIM.SelectedIndex;

            byte GMT_diff = 0x00;
            if (ComboBoxGMT.SelectedIndex - 9 < 0)
            {
                GMT_diff = (byte)(((9 - ComboBoxGMT.SelectedIndex) * 4) + 64);
            }
            else
            {
                GMT_diff = (byte)((ComboBoxGMT.SelectedIndex - 9) * 4);
            }

            // Valid (always)
            GMT_diff += 0x80;

            ValCS += GMT_diff << 8;

            return ValCS;
        }
        /// <summary>
        /// Inverse of setModTimezone: bit 0x80 is ignored and the magnitude is divided by 4, e.g.,
        /// 0xC8 has 0x40 set and 0x08 / 4 = 2, giving index 9 - 2 = 7. An index outside either
        /// combo's item range makes the SelectedIndex assignment throw ArgumentOutOfRangeException.
        /// </summary>
        private void readModTimezone(int val)
        {
            /* set the corrent operator */
            comboOperatoreSIM.SelectedIndex = val & 0xFF;
            byte gmtBits = (byte)((val & 0xFF00) >> 8);

            /* set the diff from UTC */
            if ((gmtBits & 0x40) != 0)
            {
                ComboBoxGMT.SelectedIndex = 9 - ((gmtBits & 0x3F) / 0x04);
            }
            else
            {
                ComboBoxGMT.SelectedIndex = 9 + ((gmtBits & 0x3F) / 0x04);
            }
        }
        /// <summary>
        /// Builds five registers for setting the clock: a leading 0x0006 word, the four-digit year
        /// (control value + 2000), the month, then day and minute each in a low byte with hour and
        /// second in the matching high byte. E.g., day 15 at hour 10 gives 15 + (10 &lt;&lt; 8) =
        /// 0x0A0F.
        /// </summary>
        private int[] sendModData()
        {
            int[] ValCS = new int[5];
            ValCS[0] = 0x0006;
            ValCS[1] = (int)NumUpDownYear.Value + 2000;
            ValCS[2] = (int)NumUpDownMonth.Value;
            ValCS[3] = (int)NumUpDownDay.Value + ((int)NumUpDownHour.Value << 8);
            ValCS[4] = (int)NumUpDownMinute.Value + ((int)NumUpDownSecond.Value << 8);
            return ValCS;
        }
        /// <summary>
        /// Reads a date block that starts at the year, without the leading word sendModData adds.
        /// Years below 2000 show as 0; the month comes from the low byte only, and day/hour and
        /// minute/second are split from the low and high bytes of values[2] and values[3].
        /// </summary>
        private void readModData(int[] values)
        {
            if (values[0] > 1999)
            {
                NumUpDownYear.Value = values[0] - 2000;
            }
            else
            {
                NumUpDownYear.Value = 0;
            }
            NumUpDownMonth.Value = values[1] & 0xFF;
            NumUpDownDay.Value = values[2] & 0xFF;
            NumUpDownHour.Value = ((values[2] & 0xFF00) >> 8);
            NumUpDownMinute.Value = values[3] & 0xFF;
            NumUpDownSecond.Value = ((values[3] & 0xFF00) >> 8);
        }
        /// <summary>
        /// Rebuilds the date from the controls and shifts it back by the hours part of the selected
        /// GMT item, the text before ':'; e.g., a part of "+1" subtracts one hour, and anything
        /// after ':' is ignored. DateTime.IsDaylightSavingTime then tests the result against the
        /// local time zone of the machine running the program, not the device's. An impossible date
        /// in the controls, such as 30 February, makes the DateTime constructor throw.
        /// </summary>
        private bool isOraLegale()
        {
            DateTime dTo = new DateTime((int)NumUpDownYear.Value + 2000,
                            (int)NumUpDownMonth.Value,
                            (int)NumUpDownDay.Value,
                            (int)NumUpDownHour.Value,
                            (int)NumUpDownMinute.Value,
                            (int)NumUpDownSecond.Value);
            string diff = ComboBoxGMT.SelectedItem.ToString(); /* add diff GMT */
            string[] tab = diff.Split(':');
            dTo = dTo.AddHours((-1) * Convert.ToDouble(tab[0]));
            if (dTo.IsDaylightSavingTime())
            {
                return true;
            }
            return false;
        }
        /// <summary>
        /// Builds the clock flag word: 0x03 when either lights combo is at index 1, 0x10 when
        /// daylight saving is enabled, 0x20 when isOraLegale finds the set date inside daylight
        /// saving, and one sync bit from 0x01000000 to 0x08000000 for sync time indexes 0 to 3.
        /// E.g., sync on at index 2 with daylight saving enabled gives 0x04000010, plus 0x20 when
        /// the date is in summer time. Any other sync index adds no bit.
        /// </summary>
        private int sendModRTCFlags()
        {
            int valRTCFlags = 0;
            if (comboBox_luci_on.SelectedIndex == 1 | comboBox_luci_off.SelectedIndex == 1)
            {
                valRTCFlags = valRTCFlags + 0x03;
            }
            if (ComboBoxOraLegale.SelectedIndex == 1)
            {
                valRTCFlags = valRTCFlags + 0x10;
            }
            // isOraLegale builds a DateTime from the date controls, so an invalid date there makes
            // this method throw as well.
            if (isOraLegale())
            {
                valRTCFlags = valRTCFlags + 0x20;
            }
            if (ComboBoxClockSync.SelectedIndex == 1)
            {
                switch (ComboBoxClockSyncTime.SelectedIndex)
                {
                    case 0:
                        valRTCFlags = valRTCFlags + 0x1000000;
                        break;
                    case 1:
                        valRTCFlags = valRTCFlags + 0x2000000;
                        break;
                    case 2:
                        valRTCFlags = valRTCFlags + 0x4000000;
                        break;
                    case 3:
                        valRTCFlags = valRTCFlags + 0x8000000;
                        break;
                }
            }
            return valRTCFlags;
        }
        /// <summary>
        /// Decodes the word from sendModRTCFlags: either of the two low bits sets both lights
        /// combos to 1, so the two combos cannot differ after a read. Bit 0x20 is not read.
        /// </summary>
        private void readModRTCFlags(int valore)
        {
            /* Lampeggio luci OK/KO */
            if ((valore & 0x03) != 0)
            {
                comboBox_luci_on.SelectedIndex = 1;
                comboBox_luci_off.SelectedIndex = 1;
            }
            else
            {
                comboBox_luci_on.SelectedIndex = 0;
                comboBox_luci_off.SelectedIndex = 0;
            }
            /* Ora legale */
            if ((valore & 0x10) != 0)
            {
                ComboBoxOraLegale.SelectedIndex = 1;
            }
            else
            {
                ComboBoxOraLegale.SelectedIndex = 0;
            }
            // The sync nibble at bits 24–27 must be exactly 1, 2, 4 or 8; zero or any mix of bits,
            // such as 3, turns sync off and resets the sync time to index 0.
            switch ((valore & 0x0F000000) >> 24)
            {
                case 1:
                    ComboBoxClockSyncTime.SelectedIndex = 0;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                case 2:
                    ComboBoxClockSyncTime.SelectedIndex = 1;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                case 4:
                    ComboBoxClockSyncTime.SelectedIndex = 2;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                case 8:
                    ComboBoxClockSyncTime.SelectedIndex = 3;
                    ComboBoxClockSync.SelectedIndex = 1;
                    break;
                default:
                    ComboBoxClockSync.SelectedIndex = 0;
                    ComboBoxClockSyncTime.SelectedIndex = 0;
                    break;
            }
        }
        /// <summary>
        /// Builds the log flag word: delivery bits 0x01000000 for SMS, 0x02000000 for FTP,
        /// 0x04000000 for mail and 0x08000000 for SD are set only when logging is at index 1; error
        /// reporting adds 0x80000100 and ring logging 0x10000000. Bits 0x40000000 and 0x80000000
        /// end up set in every result, so the value is always at least 0xC0000000.
        /// </summary>
        private uint sendModLOGFlags()
        {
            uint valLogFlags = 0;
            if (ComboBoxEnableLogger.SelectedIndex == 1)
            {
                if (checkBoxSmsLog.Checked)
                {
                    valLogFlags = valLogFlags + 0x01000000;
                }
                if (checkBoxInvioFtp.Checked)
                {
                    valLogFlags = valLogFlags + 0x02000000;
                }
                if (checkBoxInvioMail.Checked)
                {
                    valLogFlags = valLogFlags + 0x04000000;
                }
                if (checkBoxSaveSd.Checked)
                {
                    valLogFlags = valLogFlags + 0x08000000;
                }
            }
            if (comboBoxErrorReport.SelectedIndex == 1)
            {
                valLogFlags = valLogFlags | 0x80000100;
            }
            if (checkBoxRingLog.Checked)
            {
                valLogFlags = valLogFlags + 0x10000000;
            }
            //riporto sempre datalogger 20 variabili
            valLogFlags = valLogFlags | 0x40000000;
            //riporto sempre autoreset
            valLogFlags = valLogFlags | 0x80000000;

            return valLogFlags;
        }
        /// <summary>
        /// Reverse of sendModLOGFlags, taking the word as an int; bit 0x100 drives the error combo
        /// and bit 31 the logger enable combo. Mixing the int valore with the uint literal
        /// 0x80000000 promotes both to long, so the bit-31 test still works when valore is
        /// negative.
        /// </summary>
        private void readModLOGFlags(int valore)
        {
            /* Errore inserimento */
            if ((valore & 0x100) != 0)
            {
                comboBoxErrorReport.SelectedIndex = 1;
            }
            else
            {
                comboBoxErrorReport.SelectedIndex = 0;
            }

            /* Ring */
            if ((valore & 0x10000000) != 0)
            {
                checkBoxRingLog.Checked = true;
            }
            else
            {
                checkBoxRingLog.Checked = false;
            }
            /* SMS */
            if ((valore & 0x01000000) != 0)
            {
                checkBoxSmsLog.Checked = true;
            }
            else
            {
                checkBoxSmsLog.Checked = false;
            }
            /* FTP */
            if ((valore & 0x02000000) != 0)
            {
                checkBoxInvioFtp.Checked = true;
            }
            else
            {
                checkBoxInvioFtp.Checked = false;
            }
            /* MAIL */
            if ((valore & 0x04000000) != 0)
            {
                checkBoxInvioMail.Checked = true;
            }
            else
            {
                checkBoxInvioMail.Checked = false;
            }
            /* SD CARD */
            if ((valore & 0x08000000) != 0)
            {
                checkBoxSaveSd.Checked = true;
            }
            else
            {
                checkBoxSaveSd.Checked = false;
            }

            /* Autorizza registrazione variabili su file */
            if ((valore & 0x80000000) != 0)
            {
                ComboBoxEnableLogger.SelectedIndex = 1;
            }
            else
            {
                ComboBoxEnableLogger.SelectedIndex = 0;
            }
        }
        /// <summary>
        /// Sets or clears a variable's logging bits in a 16-bit flag word according to its label
        /// prefix, taken from the Tot and Cnt resource strings. Enabling ORs 0xA0 for Tot, 0xC0 for
        /// Cnt and 0x80 otherwise; disabling clears only 0x20, 0x40 or 0x80 respectively, so a
        /// disabled Tot or Cnt variable keeps 0x80. Each clearing mask also drops every bit above
        /// 15. E.g., Tot disabled on 0x01A5 gives 0x0185. Tot is tested first, so a label starting
        /// with both prefixes counts as Tot.
        /// </summary>
        private int setVariabileLogFlag(DataTypes.Variable x, int flags)
        {
            int newflags = flags;
            if (x.label.StartsWith(Properties.Resources.Tot))
            {
                if (x.enable)
                {
                    newflags |= 0xA0;
                }
                else
                {
                    newflags &= 0xFFDF;
                }
            }
            else if (x.label.StartsWith(Properties.Resources.Cnt))
            {
                if (x.enable)
                {
                    newflags |= 0xC0;
                }
                else
                {
                    newflags &= 0xFFBF;
                }
            }
            else
            {
                if (x.enable)
                {
                    newflags |= 0x80; //10000000
                }
                else
                {
                    newflags &= 0xFF7F;
                }
            }
            return newflags;
        }
        /// <summary>
        /// Mirror of setVariabileLogFlag: true only when every bit of the prefix's mask is set,
        /// e.g., a Tot label with flags 0x85 has 0x80 but not 0x20 and returns false, so the
        /// pattern left by disabling reads as false.
        /// </summary>
        private bool readVariabileLogFlag(DataTypes.Variable x, int flags)
        {
            if (x.label.StartsWith(Properties.Resources.Tot))
            {
                if ((flags & 0xA0) == 0xA0)
                {
                    return true;
                }
            }
            else if (x.label.StartsWith(Properties.Resources.Cnt))
            {
                if ((flags & 0xC0) == 0xC0)
                {
                    return true;
                }
            }
            else
            {
                if ((flags & 0x80) == 0x80)
                {
                    return true;
                }
            }
            return false;
        }
    }
}
