/*
 * Edits one entry of conf.timers and writes the result back into the same slot of that list when
 * OK is pressed. The constructor sets the thread culture from the INI file before building the
 * form, then loads the timer's values into the controls through readTimer. A periodic timer keeps
 * its schedule in a flags word plus an offset and slot count. A calendar timer keeps up to four
 * ON/OFF minute pairs per day, which are edited through ActList and the grid built from it. The
 * form shows one tab page at a time: btnAvanti and btnIndietro swap the page in Tab according to
 * stato. On OK, saveTimer rebuilds the timer from the controls and stores the two shared output
 * timeouts in conf.
 */
using Controlli;
using System;
using System.Windows.Forms;
using Easy_MyAlarm2.DataTypes;
using System.Collections.Generic;

namespace Easy_MyAlarm2
{
    public partial class frmTimer : Form
    {
        /// <summary>
        /// The member order must match the order in which the designer adds the pages to Tab
        /// (tabPage1, tabPage2, tabPage4). The constructor stores them in tabs in that order, and
        /// stato is used as an index into tabs.
        /// </summary>
        private enum Schermata
        {
            TIMER_SELECT, TIMER_PERIODICO, TIMER_VARIABILE
        }
        /// <summary>
        /// Shared configuration passed in by the caller. saveTimer replaces conf.timers[index] and
        /// updates conf.timeout1 and conf.timeout2 on it directly.
        /// </summary>
        private clsConfiguration conf;
        private String inifile;
        /// <summary>
        /// Position in conf.timers of the timer being edited. readTimer reads from this slot, and
        /// saveTimer writes back into it.
        /// </summary>
        int index;
        /// <summary>
        /// Index into tabs of the page currently shown; it always holds a Schermata value.
        /// </summary>
        int stato;
        /// <summary>
        /// Every page the designer created. Tab itself holds only the page being shown, and
        /// nuovaTab swaps pages in from this array.
        /// </summary>
        TabPage[] tabs;
        /// <summary>
        /// Working copy of the calendar ON/OFF pairs for all days. Grid row i shows ActList[i], and
        /// writeAzioniCalendario packs the list back into the timer's per-day arrays.
        /// </summary>
        List<clsActionCalendar> ActList = new List<clsActionCalendar>();
        Boolean normOpen;   //false = normally closed, altrimenti normally open (di default)

        /// <summary>
        /// _index selects the timer to edit. normallyOpen is 1 or 0, and it is passed to every
        /// action-code lookup as normOpen.
        /// </summary>
        public frmTimer(ref clsConfiguration _conf, int _index = 0, int normallyOpen = 1)
        {   // path del file INI

            inifile = Environment.GetFolderPath(Environment.SpecialFolder.Personal);
            inifile = System.IO.Path.Combine(inifile, "Dratefen");
            inifile = System.IO.Path.Combine(inifile, "Easy_MyAlarm2");
            inifile = System.IO.Path.Combine(inifile, "Easy_MyAlarm2.ini");

            String language = "";
            // The culture is set before InitializeComponent, so resources.ApplyResources loads the
            // localized texts. If reading the INI file fails, or the value is not a valid culture
            // name, the culture falls back to "en".
            try
            {
                language = clsINI.INI_LEGGI(inifile, "GENERAL", "LANGUAGE", "en");


                System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(language);
                System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(language);
            }
            catch (Exception)
            {
                language = "en";
                System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(language);
                System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(language);
            }
            InitializeComponent();

            conf = _conf;
            index = _index;

            this.StartPosition = FormStartPosition.CenterScreen;

            int i = 0;
            // Moves every page out of Tab into tabs, in order, so that only one page can be shown
            // at a time. The first page is always at index 0 because each pass removes index 0.
            tabs = new TabPage[Tab.TabCount];
            while (Tab.TabCount > 0)
            {
                tabs[i] = Tab.TabPages[0];
                Tab.TabPages.RemoveAt(0);
                i++;
            }

            stato = (int)Schermata.TIMER_SELECT;
            Tab.TabPages.Add(tabs[stato]);
            //do per scontato che le label abbiano il testo
            Tab.TabPages[0].Text = "";

            // The action combos are filled through conf.insertCommand before readTimer passes the
            // same combos to conf.findActionCode. normOpen is also set here, before readTimer uses
            // it.
            fillActions();
            normOpen = normallyOpen == 1;
            readTimer(conf.timers[index]);

            // The timeouts are set after readTimer. Setting one control fires SyncTimeValue or
            // SyncTimeValue2, which copy the value to the paired control of the other action
            // group, so Out1 and Out2 each keep one shared timeout.
            comboBoxAzione1Out1Time.Value = conf.timeout1;
            comboBoxAzione2Out1Time.Value = conf.timeout1;

            comboBoxAzione1Out2Time.Value = conf.timeout2;
            comboBoxAzione2Out2Time.Value = conf.timeout2;

            if (normallyOpen == 0)
            {
                normOpen = false;
                return;
            }
            if (normallyOpen == 1)
            {
                normOpen = true;
            }
        }

        /// <summary>
        /// Shows tabs[stato] in place of the single page currently in Tab. The tab caption is
        /// cleared because the page labels already carry the title.
        /// </summary>
        private void nuovaTab()
        {
            Tab.TabPages.RemoveAt(0);
            Tab.TabPages.Add(tabs[stato]);
            Tab.TabPages[0].Text = "";
        }

        /// <summary>
        /// When saveTimer builds a DateTime from impossible fields (for example day 31 with month
        /// 2), it throws ArgumentOutOfRangeException. The message is then shown, and the form stays
        /// open without changing conf.
        /// </summary>
        private void btnOK_Click(object sender, EventArgs e)
        {
            try
            {
                saveTimer(index);
            }
            catch (ArgumentOutOfRangeException ex)
            {
                EasyUtil.visualizzaMsgErrore(ex.Message, this);
                return;
            }
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }

        /// <summary>
        /// abilitaTimerGroupbox runs before the page switch, so the schedule groups are enabled or
        /// disabled by the actions chosen on the first page. Index 0 of comboBoxTipologiaTimer
        /// leads to the periodic page and index 1 to the calendar page. With no selection (-1), it
        /// returns and the buttons keep their state.
        /// </summary>
        private void btnAvanti_Click(object sender, EventArgs e)
        {
            abilitaTimerGroupbox();
            if (comboBoxTipologiaTimer.SelectedIndex == 0)
            {
                stato = 1;
                nuovaTab();
            }
            else
                if (comboBoxTipologiaTimer.SelectedIndex == 1)
                {
                    stato = 2;
                    nuovaTab();
                }
                else
                {
                    return;
                }
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;

        }

        private void btnIndietro_Click(object sender, EventArgs e)
        {
            stato = 0;
            nuovaTab();
            btnAvanti.Enabled = true;
            btnIndietro.Enabled = false;
        }

        /// <summary>
        /// The timer type reported by getTimerType chooses the branch: 0 casts to clsTimerPeriodo,
        /// and any other value casts to clsTimerCalendario. Both branches fill the start/stop date
        /// pickers and the action combos. The periodic branch then decodes the schedule, and the
        /// calendar branch fills ActList and the grid.
        /// </summary>
        private void readTimer(iTimer tim)
        {
            if (tim.getTimerType() == 0)
            {
                clsTimerPeriodo timer = (clsTimerPeriodo)tim;

                comboBoxTipologiaTimer.SelectedIndex = 0;

                // The year pickers hold year minus 2000 in the range 0..99. A timestamp before
                // 2000 (such as 0, which gives 1970) is shown as year 0.
                DateTime d = EasyUtil.UnixTimestampToDateTime(timer.start);
                if (d.Year < 2000)
                {
                    NumUpDownStartYear.Value = 0;
                }
                else
                {
                    NumUpDownStartYear.Value = d.Year - 2000;
                }
                NumUpDownStartMonth.Value = d.Month;
                NumUpDownStartDay.Value = d.Day;
                NumUpDownStartHour.Value = d.Hour;
                NumUpDownStartMinute.Value = d.Minute;
                NumUpDownStartSecond.Value = d.Second;

                d = EasyUtil.UnixTimestampToDateTime(timer.stop);
                if (d.Year < 2000)
                {
                    NumUpDownStopYear.Value = 0;
                }
                else
                {
                    NumUpDownStopYear.Value = d.Year - 2000;
                }
                NumUpDownStopMonth.Value = d.Month;
                NumUpDownStopDay.Value = d.Day;
                NumUpDownStopHour.Value = d.Hour;
                NumUpDownStopMinute.Value = d.Minute;
                NumUpDownStopSecond.Value = d.Second;

                // In this branch timer.action1 is shown in the Azione2 combos and timer.action2 in
                // the Azione1 combos. saveTimer's periodic branch reverses this same mapping.
                conf.findActionCode(ref comboBoxAzione2Out1, timer.action1, normOpen, ref conf.azioniOut1);
                conf.findActionCode(ref comboBoxAzione2Out2, timer.action1, normOpen, ref conf.azioniOut2);
                conf.findActionCode(ref comboBoxAzione2Other, timer.action1, normOpen, ref conf.azioniMisc);
                conf.findActionCode(ref comboBoxAzione1Out1, timer.action2, normOpen, ref conf.azioniOut1);
                conf.findActionCode(ref comboBoxAzione1Out2, timer.action2, normOpen, ref conf.azioniOut2);
                conf.findActionCode(ref comboBoxAzione1Other, timer.action2, normOpen, ref conf.azioniMisc);

                // Bit 0x01 selects the daily type (index 1). Any other bit in the low byte selects
                // weekly (index 2), with 0x02 to 0x80 mapped to the Dom to Sab checkboxes. Bit
                // 0x100 selects monthly (index 3), and no bits select the minutes type (index 0).
                // For example, 0xA014 gives weekly with Lun (0x04) and Mer (0x10) checked. The
                // 0xA000 base written by saveTimer falls outside every tested mask.
                int flags = timer.flags;
                if ((flags & 0x01) == 0x01)
                {
                    ComboBoxTipoTimer.SelectedIndex = 1;
                }
                else
                if ((flags & 0xFF) != 0x00)
                {
                    ComboBoxTipoTimer.SelectedIndex = 2;
                    if ((flags & 0x02) == 0x02)
                        CheckBoxDomTimer.Checked = true;
                    else
                        CheckBoxDomTimer.Checked = false;
                    if ((flags & 0x04) == 0x04)
                        CheckBoxLunTimer.Checked = true;
                    else
                        CheckBoxLunTimer.Checked = false;

                    if ((flags & 0x08) == 0x08)
                        CheckBoxMarTimer.Checked = true;
                    else
                        CheckBoxMarTimer.Checked = false;
                    if ((flags & 0x10) == 0x10)
                        CheckBoxMerTimer.Checked = true;
                    else
                        CheckBoxMerTimer.Checked = false;
                    if ((flags & 0x20) == 0x20)
                        CheckBoxGioTimer.Checked = true;
                    else
                        CheckBoxGioTimer.Checked = false;
                    if ((flags & 0x40) == 0x40)
                        CheckBoxVenTimer.Checked = true;
                    else
                        CheckBoxVenTimer.Checked = false;
                    if ((flags & 0x80) == 0x80)
                        CheckBoxSabTimer.Checked = true;
                    else
                        CheckBoxSabTimer.Checked = false;
                }
                else
                if ((flags & 0x100) == 0x100)
                {
                    ComboBoxTipoTimer.SelectedIndex = 3;
                }
                else
                {
                    ComboBoxTipoTimer.SelectedIndex = 0;
                }

                // slotTime is stored in seconds but shown in minutes, and the unsigned division
                // truncates: 300 shows as 5, and 90 shows as 1. Values under 60 show as 1. Setting
                // the value fires numericUpDownSlotTime_ValueChanged, which raises the minimum of
                // NumericUpDownTimerMinuti. Above 1440, that handler also resets ComboBoxTipoTimer
                // to 0, so the switch below then takes case 0.
                if (timer.slotTime >= 60)
                    numericUpDownSlotTime.Value = timer.slotTime / 60;
                else
                    numericUpDownSlotTime.Value = 1;

                uint offset = timer.offset;
                switch (ComboBoxTipoTimer.SelectedIndex)
                {
                    case 0:
                        try
                        {
                            // Total minutes equal slot minutes times slots; for example, 5 × 12
                            // gives 60. A product outside the control's range throws, and the
                            // control then falls back to its Minimum.
                            NumericUpDownTimerMinuti.Value = numericUpDownSlotTime.Value * (decimal)timer.slots;
                        }
                        catch
                        {
                            NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
                        }
                        break;
                    case 1:
                        // The offset is in seconds from the start of the day. For example, 45000
                        // gives 12 h, with 1800 s left, which is 30 min.
                        NumericUpDownOreTimerGiornaliero.Value = (int)(offset / 3600);
                        offset = offset % 3600;
                        NumericUpDownMinutiTimerGiornaliero.Value = (int)(offset / 60);
                        break;
                    case 2:
                        // Only the time of day is kept for the weekly type, so any whole days in
                        // the offset are dropped first.
                        offset = offset % (24 * 3600);
                        NumericUpDownOreTimerSettimanale.Value = (int)(offset / 3600);
                        offset = offset % 3600;
                        NumericUpDownMinutiTimerSettimanale.Value = (int)(offset / 60);
                        break;
                    case 3:
                        try
                        {
                            //il giorno è l'offset in giorni più 1
                            NumericUpDownGiornoTimerMensile.Value = (int)(offset / (3600 * 24)) + 1;
                            offset = offset % (24 * 3600);
                            NumericUpDownOreTimerMensile.Value = (int)(offset / 3600);
                            offset = offset % 3600;
                            NumericUpDownMinutiTimerMensile.Value = (int)(offset / 60);
                        }
                        catch
                        {
                        }
                        break;
                }
            }
            else
            {
                clsTimerCalendario timer = (clsTimerCalendario)tim;

                comboBoxTipologiaTimer.SelectedIndex = 1;

                //Imposto tempi
                DateTime d = EasyUtil.UnixTimestampToDateTime(timer.start);
                // Math.Max keeps the year picker at 0 or above for timestamps before 2000.
                NumUpDownStartYear.Value = Math.Max(d.Year - 2000, 0);
                NumUpDownStartMonth.Value = d.Month;
                NumUpDownStartDay.Value = d.Day;
                NumUpDownStartHour.Value = d.Hour;
                NumUpDownStartMinute.Value = d.Minute;
                NumUpDownStartSecond.Value = d.Second;

                d = EasyUtil.UnixTimestampToDateTime(timer.stop);
                NumUpDownStopYear.Value = Math.Max(d.Year - 2000, 0);
                NumUpDownStopMonth.Value = d.Month;
                NumUpDownStopDay.Value = d.Day;
                NumUpDownStopHour.Value = d.Hour;
                NumUpDownStopMinute.Value = d.Minute;
                NumUpDownStopSecond.Value = d.Second;

                //Imposto Combobox giorno
                comboBoxGiornoVariabile.SelectedIndex = 0;

                //IMpost combobox azioni
                conf.findActionCode(ref comboBoxAzione1Out1, timer.action1, normOpen, ref conf.azioniOut1);
                conf.findActionCode(ref comboBoxAzione1Out2, timer.action1, normOpen, ref conf.azioniOut2);
                conf.findActionCode(ref comboBoxAzione1Other, timer.action1, normOpen, ref conf.azioniMisc);
                conf.findActionCode(ref comboBoxAzione2Out1, timer.action2, normOpen, ref conf.azioniOut1);
                conf.findActionCode(ref comboBoxAzione2Out2, timer.action2, normOpen, ref conf.azioniOut2);
                conf.findActionCode(ref comboBoxAzione2Other, timer.action2, normOpen, ref conf.azioniMisc);

                //Riempio data grid view azioni
                readAzioniCalendario(timer.lun_act, (int)Giorni.LUNEDì);
                readAzioniCalendario(timer.mar_act, (int)Giorni.MARTEDì);
                readAzioniCalendario(timer.mer_act, (int)Giorni.MERCOLEDì);
                readAzioniCalendario(timer.gio_act, (int)Giorni.GIOVEDì);
                readAzioniCalendario(timer.ven_act, (int)Giorni.VENERDì);
                readAzioniCalendario(timer.sab_act, (int)Giorni.SABATO);
                readAzioniCalendario(timer.dom_act, (int)Giorni.DOMENICA);
                buildDataGridViewAzioniTimerVar();

                //Cambio i titoli delle GoupBox
                this.groupBox4.Text = Properties.Resources.azioneON;
                this.groupBox3.Text = Properties.Resources.azioneOFF;
            }
        }

        /// <summary>
        /// Builds the timer from the controls and stores it back at conf.timers[index]. The
        /// DateTime constructors throw ArgumentOutOfRangeException on impossible dates before conf
        /// is touched, and btnOK_Click relies on that. The year pickers map 0..99 to 2000..2099.
        /// </summary>
        private void saveTimer(int index)
        {
            if (conf.timers[index].getTimerType() == 0)
            {
                // The periodic timer is rebuilt as a new object that keeps only the old label.
                // Every other field comes from the controls.
                clsTimerPeriodo timer = new clsTimerPeriodo(conf.timers[index].getlabel());

                DateTime str = new DateTime((int)(NumUpDownStartYear.Value + 2000), (int)NumUpDownStartMonth.Value, (int)NumUpDownStartDay.Value,
                    (int)NumUpDownStartHour.Value, (int)NumUpDownStartMinute.Value, (int)NumUpDownStartSecond.Value);
                timer.start = (uint)EasyUtil.DateTimeToUnixTimestamp(str);

                DateTime stp = new DateTime((int)(NumUpDownStopYear.Value + 2000), (int)NumUpDownStopMonth.Value, (int)NumUpDownStopDay.Value,
                    (int)NumUpDownStopHour.Value, (int)NumUpDownStopMinute.Value, (int)NumUpDownStopSecond.Value);
                timer.stop = (uint)EasyUtil.DateTimeToUnixTimestamp(stp);

                timer.action1 = conf.getActionCode(ref comboBoxAzione2Out1, ref conf.azioniOut1, normOpen) |
                    conf.getActionCode(ref comboBoxAzione2Out2, ref conf.azioniOut2, normOpen) |
                    conf.getActionCode(ref comboBoxAzione2Other, ref conf.azioniMisc, normOpen);
                ;
                timer.action2 = conf.getActionCode(ref comboBoxAzione1Out1, ref conf.azioniOut1, normOpen) |
                    conf.getActionCode(ref comboBoxAzione1Out2, ref conf.azioniOut2, normOpen) |
                    conf.getActionCode(ref comboBoxAzione1Other, ref conf.azioniMisc, normOpen);

                // Base value for the flags word; the type bits are ORed onto it using the same
                // layout that readTimer decodes.
                int flags = 0xA000;

                if (ComboBoxTipoTimer.SelectedIndex == 1)
                {
                    flags |= 0x01;
                }
                else
                    if (ComboBoxTipoTimer.SelectedIndex == 2)
                {
                    if (CheckBoxDomTimer.Checked)
                        flags |= 0x02;
                    if (CheckBoxLunTimer.Checked)
                        flags |= 0x04;
                    if (CheckBoxMarTimer.Checked)
                        flags |= 0x08;
                    if (CheckBoxMerTimer.Checked)
                        flags |= 0x10;
                    if (CheckBoxGioTimer.Checked)
                        flags |= 0x20;
                    if (CheckBoxVenTimer.Checked)
                        flags |= 0x40;
                    if (CheckBoxSabTimer.Checked)
                        flags |= 0x80;
                }
                else if (ComboBoxTipoTimer.SelectedIndex == 3)
                {
                    flags |= 0x100;
                }
                timer.flags = flags;

                // The slot time is stored back in seconds: 5 minutes becomes 300.
                timer.slotTime = (uint)(numericUpDownSlotTime.Value * 60);
                uint offset = 0;
                int slots = 0;
                switch (ComboBoxTipoTimer.SelectedIndex)
                {
                    case 0:
                        // Slot count is total minutes divided by slot minutes, truncated by the
                        // int cast: 125 / 60 gives 2.
                        slots = (int)(NumericUpDownTimerMinuti.Value / numericUpDownSlotTime.Value);
                        break;
                    case 1:
                        // A daily timer covers 24 hours of slots: with 60-minute slots, 1440 / 60
                        // gives 24.
                        slots = (int)(24 * 60 / numericUpDownSlotTime.Value);
                        offset = (uint)(NumericUpDownMinutiTimerGiornaliero.Value * 60 + NumericUpDownOreTimerGiornaliero.Value * 3600);
                        break;
                    case 2:
                        slots = 0;
                        offset = (uint)(NumericUpDownMinutiTimerSettimanale.Value * 60 + NumericUpDownOreTimerSettimanale.Value * 3600);
                        break;
                    case 3:
                        slots = 0;
                        // The monthly offset adds (day - 1) whole days, so day 3 at 06:10 gives 2
                        // × 86400 + 6 × 3600 + 10 × 60 = 195000, which matches the decoding in
                        // readTimer.
                        offset = (uint)(NumericUpDownMinutiTimerMensile.Value * 60 + NumericUpDownOreTimerMensile.Value * 3600 + (NumericUpDownGiornoTimerMensile.Value - 1) * 24 * 3600);
                        break;
                }
                timer.offset = offset;
                timer.slots = slots;
                timer.setEnabled(true);

                conf.timers.RemoveAt(index);
                conf.timers.Insert(index, timer);
            }
            else
            {
                // The calendar timer is changed in place. Its per-day arrays are zeroed and then
                // refilled from ActList, so entries removed in the grid do not survive.
                clsTimerCalendario timer = (clsTimerCalendario)conf.timers[index];

                DateTime str = new DateTime((int)(NumUpDownStartYear.Value + 2000), (int)NumUpDownStartMonth.Value, (int)NumUpDownStartDay.Value,
                    (int)NumUpDownStartHour.Value, (int)NumUpDownStartMinute.Value, (int)NumUpDownStartSecond.Value);
                timer.start = (uint)EasyUtil.DateTimeToUnixTimestamp(str);

                DateTime stp = new DateTime((int)(NumUpDownStopYear.Value + 2000), (int)NumUpDownStopMonth.Value, (int)NumUpDownStopDay.Value,
                    (int)NumUpDownStopHour.Value, (int)NumUpDownStopMinute.Value, (int)NumUpDownStopSecond.Value);
                timer.stop = (uint)EasyUtil.DateTimeToUnixTimestamp(stp);

                timer.action1 = conf.getActionCode(ref comboBoxAzione1Out1, ref conf.azioniOut1, normOpen) |
                    conf.getActionCode(ref comboBoxAzione1Out2, ref conf.azioniOut2, normOpen) |
                    conf.getActionCode(ref comboBoxAzione1Other, ref conf.azioniMisc, normOpen);
                ;
                timer.action2 = conf.getActionCode(ref comboBoxAzione2Out1, ref conf.azioniOut1, normOpen) |
                    conf.getActionCode(ref comboBoxAzione2Out2, ref conf.azioniOut2, normOpen) |
                    conf.getActionCode(ref comboBoxAzione2Other, ref conf.azioniMisc, normOpen);
                ;

                //Scrivo le ActionCalendar nel timer
                resetAzioniCalendario(ref timer);
                writeAzioniCalendario(ref timer);

                timer.setEnabled(true);

                conf.timers.RemoveAt(index);
                conf.timers.Insert(index, timer);
            }
            //Update timeout delle uscite fisiche
            conf.timeout1 = comboBoxAzione1Out1Time.Value;
            conf.timeout2 = comboBoxAzione1Out2Time.Value;
        }

        #region FortmatoCalendario
        /// <summary>
        /// Rebuilds every row from ActList in list order, so a row index always equals a list
        /// index; buttonRemoveTimerVar depends on this. The third column shows the OFF time.
        /// </summary>
        private void buildDataGridViewAzioniTimerVar()
        {
            dataGridViewAzioniTimerVar.Rows.Clear();
            foreach (clsActionCalendar act in ActList)
            {
                int pos = dataGridViewAzioniTimerVar.Rows.Add();
                dataGridViewAzioniTimerVar.Rows[pos].Cells[0].Value = getDay(act.day);
                dataGridViewAzioniTimerVar.Rows[pos].Cells[1].Value = formatOra(act.hourON, act.minuteON);
                dataGridViewAzioniTimerVar.Rows[pos].Cells[2].Value = formatOra(act.hourOFF, act.minuteOFF);
            }
        }

        /// <param name="ora">Ora tra 0 e 23</param>
        /// <param name="min">Minuto tra 0 e 59</param>
        private string formatOra(int ora, int min)
        {
            String res = "";
            if (ora < 10)
                res += "0";
            res += ora.ToString() + ":";
            if (min < 10)
                res += "0";
            res += min.ToString();

            return res;
        }

        /// <param name="day">Numero del giorno associato e tra 0 e 6</param>
        private string getDay(int day)
        {
            switch (day)
            {
                case (int)Giorni.LUNEDì: return Properties.Resources.Lunedi;
                case (int)Giorni.MARTEDì: return Properties.Resources.Martedi;
                case (int)Giorni.MERCOLEDì: return Properties.Resources.Mercoledi;
                case (int)Giorni.GIOVEDì: return Properties.Resources.Giovedi;
                case (int)Giorni.VENERDì: return Properties.Resources.Venerdi;
                case (int)Giorni.SABATO: return Properties.Resources.Sabato;
                case (int)Giorni.DOMENICA: return Properties.Resources.Domenica;
                default: return "";
            }
        }

        /// <summary>
        /// Each of the four rows of dayAct holds an ON and an OFF time as minutes from midnight;
        /// for example, 450 gives 7:30. Rows with equal ON and OFF are skipped, which includes the
        /// all-zero rows left by resetDayAct.
        /// </summary>
        private void readAzioniCalendario(int[,] dayAct, int day)
        {
            for (int i = 0; i < 4; i++)
            {
                int hourON = dayAct[i, 0] / 60;     //int division
                int minuteON = dayAct[i, 0] % 60;
                int hourOFF = dayAct[i, 1] / 60;
                int minuteOFF = dayAct[i, 1] % 60;
                clsActionCalendar act = new clsActionCalendar(day, hourON, minuteON, hourOFF, minuteOFF);
                //evito di caricare la lista se mi trovo davanti due orari uguali
                if (!(hourON == hourOFF && minuteON == minuteOFF))
                    ActList.Add(act);
            }
        }
        /// <summary>
        /// Gives every day a fresh zeroed 4×2 array. writeAzioniCalendario fills only the first
        /// rows of each day, so without this reset the entries removed in the grid would stay in
        /// the timer.
        /// </summary>
        private void resetAzioniCalendario(ref clsTimerCalendario timer)
        {
            timer.lun_act = resetDayAct();
            timer.mar_act = resetDayAct();
            timer.mer_act = resetDayAct();
            timer.gio_act = resetDayAct();
            timer.ven_act = resetDayAct();
            timer.sab_act = resetDayAct();
            timer.dom_act = resetDayAct();
        }
        private int[,] resetDayAct()
        {
            int[,] res = new int[4, 2];
            for (int i = 0; i < 2; i++)
            {
                for (int j = 0; j < 4; j++)
                {
                    res[j, i] = 0;
                }
            }
            return res;
        }
        /// <summary>
        /// elem[d] counts the entries already written for day d, so each day's entries fill rows 0,
        /// 1, 2 and so on, in ActList order. The row index stays below 4 only because limiteAzioni
        /// stops a fifth entry for a day. Times are packed as hour × 60 + minute; for example, 8:15
        /// gives 495.
        /// </summary>
        private void writeAzioniCalendario(ref clsTimerCalendario timer)
        {
            int[] elem = new int[7];
            for (int i = 0; i < 7; i++)
            {
                elem[i] = 0;
            }

            int HourON = 0;
            int MinuteOFF = 0;
            int ON = 0;
            int OFF = 0;
            for (int i = 0; i < ActList.Count; i++)
            {
                clsActionCalendar val = ActList[i];
                HourON = val.hourON;
                MinuteOFF = val.minuteOFF;
                ON = (HourON * 60) + val.minuteON;
                OFF = val.hourOFF * 60 + MinuteOFF;

                switch (val.day)
                {
                    case (int)Giorni.LUNEDì:
                        timer.lun_act[elem[val.day], 0] = ON;
                        timer.lun_act[elem[val.day], 1] = OFF;
                        break;
                    case (int)Giorni.MARTEDì:
                        timer.mar_act[elem[val.day], 0] = ON;
                        timer.mar_act[elem[val.day], 1] = OFF;
                        break;
                    case (int)Giorni.MERCOLEDì:
                        timer.mer_act[elem[val.day], 0] = ON;
                        timer.mer_act[elem[val.day], 1] = OFF;
                        break;
                    case (int)Giorni.GIOVEDì:
                        timer.gio_act[elem[val.day], 0] = ON;
                        timer.gio_act[elem[val.day], 1] = OFF;
                        break;
                    case (int)Giorni.VENERDì:
                        timer.ven_act[elem[val.day], 0] = ON;
                        timer.ven_act[elem[val.day], 1] = OFF;
                        break;
                    case (int)Giorni.SABATO:
                        timer.sab_act[elem[val.day], 0] = ON;
                        timer.sab_act[elem[val.day], 1] = OFF;
                        break;
                    case (int)Giorni.DOMENICA:
                        timer.dom_act[elem[val.day], 0] = ON;
                        timer.dom_act[elem[val.day], 1] = OFF;
                        break;
                }
                elem[val.day]++;
            }
        }
        #endregion FormatoCalendario

        #region timerVariabile
        /// <summary>
        /// Checks the per-day limit first, then the time overlap. Only then does it append the pair
        /// and rebuild the grid. The combo's selected index is stored as the day number, so the
        /// item order of comboBoxGiornoVariabile must match the Giorni values used by getDay and
        /// writeAzioniCalendario.
        /// </summary>
        private void buttonAddTimerVar_Click(object sender, EventArgs e)
        {
            if (limiteAzioni())
            {
                EasyUtil.visualizzaMsgErrore(Properties.Resources.limiteAzioni, this);
                return;
            }
            if (orariNonCompatibili())
            {
                return;
            }
            clsActionCalendar act = new clsActionCalendar(comboBoxGiornoVariabile.SelectedIndex, (int)numericUpDownOreON.Value, (int)numericUpDownMinutiON.Value,
                    (int)numericUpDownOreOFF.Value, (int)numericUpDownMinutiOFF.Value);
            ActList.Add(act);
            buildDataGridViewAzioniTimerVar();
        }

        private void buttonRemoveTimerVar_Click(object sender, EventArgs e)
        {
            if (dataGridViewAzioniTimerVar.SelectedRows.Count > 0)
            {
                // Grid rows map one-to-one to ActList entries. The selected indices are sorted and
                // then removed from the highest down, so the earlier removals never shift the
                // positions still to be removed. For example, with rows 1 and 3 selected, row 3 is
                // removed first, then row 1.
                int[] rowindexes = new int[dataGridViewAzioniTimerVar.SelectedRows.Count];
                //trovo la selezione
                for (int i = 0; i < dataGridViewAzioniTimerVar.SelectedRows.Count; i++)
                {
                    rowindexes[i] = dataGridViewAzioniTimerVar.SelectedRows[i].Index;
                }
                //la ordino in modo crescente
                Array.Sort(rowindexes);
                int ciclo = rowindexes.Length - 1;
                //Rimuovo gli elementi nella lista dal più grande al più piccolo
                for (int i = 0; i < rowindexes.Length; i++)
                {
                    ActList.RemoveAt(rowindexes[ciclo - i]);
                }
            }
            buildDataGridViewAzioniTimerVar();
        }

        /// <summary>
        /// Controlla che il giorno selezionato non superi il limite di azioni giornaliere
        /// </summary>
        private bool limiteAzioni()
        {
            int cont = 0;
            foreach (clsActionCalendar act in ActList)
            {
                if (act.day == comboBoxGiornoVariabile.SelectedIndex)
                    cont++;
            }
            if (cont < 4)
                return false;
            return true;
        }

        /// <summary>
        /// Controlla che il nuovo orario non sia compreso negli altri. In caso viene aperta una Messagebox
        /// </summary>
        /// <returns>true se gli orari non sono compatibili, altrimenti false</returns>
        private bool orariNonCompatibili()
        {
            decimal fine = (numericUpDownOreOFF.Value * 60 + numericUpDownMinutiOFF.Value) - (numericUpDownOreON.Value * 60 + numericUpDownMinutiON.Value);
            if (fine<=0)
            {
                EasyUtil.visualizzaMsgErrore(Properties.Resources.OrariCoincidenti, this);
                return true;
            }

            int ON = (int)(numericUpDownOreON.Value * 60 + numericUpDownMinutiON.Value);
            int OFF = (int)(numericUpDownOreOFF.Value * 60 + numericUpDownMinutiOFF.Value);
            foreach (clsActionCalendar act in ActList)
            {
                int onzero = act.hourON * 60 + act.minuteON;
                int offzero = act.hourOFF * 60 + act.minuteOFF;
                if (act.day == comboBoxGiornoVariabile.SelectedIndex &&
                    ON <= offzero && OFF >= onzero)
                {
                    EasyUtil.visualizzaMsgErrore(Properties.Resources.OrariIncompatibili, this);
                    return true;
                }
            }
            return false;
        }
        #endregion timerVariabile


        /// <summary>
        /// Setta i group box dei timer
        /// </summary>
        private void ComboBoxTipoTimer_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxTipoTimer.SelectedIndex == 0)
            {
                GroupBoxTimerMinuti.Enabled = true;
                GroupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = false;
                return;
            }
            else
            if (ComboBoxTipoTimer.SelectedIndex == 1)
            {
                GroupBoxTimerMinuti.Enabled = false;
                GroupBoxTimerGiornaliero.Enabled = true;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = false;
                return;
            }
            else
            if (ComboBoxTipoTimer.SelectedIndex == 2)
            {
                GroupBoxTimerMinuti.Enabled = false;
                GroupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = true;
                GroupBoxTimerMensile.Enabled = false;
                return;
            }   
            else
            if (ComboBoxTipoTimer.SelectedIndex == 3)
            {
                GroupBoxTimerMinuti.Enabled = false;
                GroupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = true;
                return;
            }
            else
            if (ComboBoxTipoTimer.SelectedIndex == 4)
            {
                GroupBoxTimerMinuti.Enabled = false;
                GroupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = false;
                return;
            }

        }

        /// <summary>
        /// Quando l'utente cambia il tempo di campionamento l'intero
        /// timer è predisposto a questo cambiamento
        /// </summary>
        private void numericUpDownSlotTime_ValueChanged(object sender, EventArgs e)
        {
            NumericUpDownTimerMinuti.Minimum = numericUpDownSlotTime.Value * 2;
            NumericUpDownTimerMinuti.Value = numericUpDownSlotTime.Value * 2;
            if (numericUpDownSlotTime.Value > 1440)
            {
                EasyUtil.visualizzaMsg(Properties.Resources.tempoCampionamentoErr2,this);
                ComboBoxTipoTimer.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// Normalizza il periodo per i comandi a tempo
        /// </summary>
        private void comboBoxAzione1Out1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // conf.checkTimedCommand gets the paired timeout control along with the combo. The
            // chosen action's text is then copied into the read-only boxes on both the periodic
            // and the calendar pages.
            conf.checkTimedCommand(ref comboBoxAzione1Out1, ref comboBoxAzione1Out1Time, ref conf.azioniOut1);
            textGruppo1Act1.Text = comboBoxAzione1Out1.SelectedItem.ToString();
            textBoxOn1.Text = comboBoxAzione1Out1.SelectedItem.ToString();
        }
        private void comboBoxAzione1Out2_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxAzione1Out2, ref comboBoxAzione1Out2Time, ref conf.azioniOut2);
            textGruppo1Act2.Text = comboBoxAzione1Out2.SelectedItem.ToString();
            textBoxOn2.Text = comboBoxAzione1Out2.SelectedItem.ToString();
        }
        private void comboBoxAzione1Other_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxAzione1Other, ref comboBoxAzione1OtherTime, ref conf.azioniMisc);
            textGruppo1Act3.Text = comboBoxAzione1Other.SelectedItem.ToString();
            textBoxOn3.Text = comboBoxAzione1Other.SelectedItem.ToString();
            // Runs after the text update, so choosing an Other action can then force the Out1 and
            // Out2 combos of the same group back to index 0.
            actionTakeOver(ref comboBoxAzione1Out1, ref comboBoxAzione1Out2, ref comboBoxAzione1Other);
        }
        private void comboBoxAzione2Out1_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxAzione2Out1, ref comboBoxAzione2Out1Time, ref conf.azioniOut1);
            textGruppo2Act1.Text = comboBoxAzione2Out1.SelectedItem.ToString();
            textBoxOff1.Text = comboBoxAzione2Out1.SelectedItem.ToString();
        }
        private void comboBoxAzione2Out2_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxAzione2Out2, ref comboBoxAzione2Out2Time, ref conf.azioniOut2);
            textGruppo2Act2.Text = comboBoxAzione2Out2.SelectedItem.ToString();
            textBoxOff2.Text = comboBoxAzione2Out2.SelectedItem.ToString();
        }
        private void comboBoxAzione2Other_SelectedIndexChanged(object sender, EventArgs e)
        {
            conf.checkTimedCommand(ref comboBoxAzione2Other, ref comboBoxAzione2OtherTime, ref conf.azioniMisc);
            textGruppo2Act3.Text = comboBoxAzione2Other.SelectedItem.ToString();
            textBoxOff3.Text = comboBoxAzione2Other.SelectedItem.ToString();
            actionTakeOver(ref comboBoxAzione2Out1, ref comboBoxAzione2Out2, ref comboBoxAzione2Other);
        }

        //Metodo per far prendere il comando all'azione Altro e disabilitare le altre action
        private void actionTakeOver(ref ComboBox combo1, ref ComboBox combo2, ref ComboBox combo3)
        {
            if (combo3.SelectedIndex < 1)
            {
                combo1.Enabled = true;
                combo2.Enabled = true;
            }
            else
            {
                if (combo1.SelectedIndex > 0 || combo2.SelectedIndex > 0)
                {
                    EasyUtil.visualizzaMsg(Properties.Resources.CommandTakeOver, this);
                }
                combo1.SelectedIndex = 0;
                combo1.Enabled = false;
                combo2.SelectedIndex = 0;
                combo2.Enabled = false;
            }
        }

        private int complementa(int indice)
        {
            switch (indice)
            {
                case 0:
                    return 0;
                case 1:
                    return 3;
                case 2:
                    return 0;
                case 3:
                    return 1;
                case 4:
                    return 0;
                case 5:
                    return 5;
                default:
                    return 0;
            }
        }

        /// <summary>
        /// Inserisce nelle comboBox le azioni contenute nel dizionario azioni
        /// </summary>
        private void fillActions()
        {
            conf.insertCommand(ref comboBoxAzione1Out1, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxAzione1Out2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxAzione1Other, ref conf.azioniMisc);

            conf.insertCommand(ref comboBoxAzione2Out1, ref conf.azioniOut1);
            conf.insertCommand(ref comboBoxAzione2Out2, ref conf.azioniOut2);
            conf.insertCommand(ref comboBoxAzione2Other, ref conf.azioniMisc);
        }

        /// <summary>
        /// Allinea il tempo del comando tra le due azioni della stessa uscita
        /// </summary>
        private void SyncTimeValue(object sender, EventArgs e)
        {
            setTempoComando(((NumericUpDown)sender).Value, 1);
        }
        private void SyncTimeValue2(object sender, EventArgs e)
        {
            setTempoComando(((NumericUpDown)sender).Value, 2);
        }
        /// <summary>
        /// Setting the twin's Value fires its ValueChanged and calls back here. NumericUpDown
        /// raises ValueChanged only when the value actually changes, so the second pass stops
        /// there.
        /// </summary>
        private void setTempoComando(decimal val, int num)
        {
            if (num == 1)
            {
                comboBoxAzione2Out1Time.Value = val;
                comboBoxAzione1Out1Time.Value = val;
            }
            if (num == 2)
            {
                comboBoxAzione2Out2Time.Value = val;
                comboBoxAzione1Out2Time.Value = val;
            }
        }

        /// <summary>
        /// Controlla che l'intervallo sia un multiplo del tempo di campionamento
        /// </summary>
        private void check_multiplo_campionamento(ref NumericUpDown ore, ref NumericUpDown minuti)
        {
            int tot_intervallo = (int)(ore.Value * 60 + minuti.Value);
            int campionamento = (int)numericUpDownSlotTime.Value;
            if ((tot_intervallo % campionamento) != 0)
            {
                int y = ((tot_intervallo / campionamento) + 1) * campionamento;
                if (y / 60 > ore.Maximum)
                {
                    y -= campionamento;
                }
                ore.Value = y / 60;
                minuti.Value = y % 60;
                EasyUtil.visualizzaMsg(Properties.Resources.tempoCampionamentoErr3, this);
            }
        }
        /// <summary>
        /// Wired to the Leave event of the hour and minute pickers of all three schedule groups and
        /// of the slot-time picker. Whichever control lost focus, the group checked is the one
        /// chosen by ComboBoxTipoTimer.
        /// </summary>
        private void NumericUpDownOreTimerSettimanale_Leave(object sender, EventArgs e)
        {
            controlloPeriodoSlot();
        }

        /// <summary>
        /// The minutes type (0) and index 4 have no hour/minute pair, so they are not checked.
        /// </summary>
        private void controlloPeriodoSlot()
        {
            switch (ComboBoxTipoTimer.SelectedIndex)
            {
                case 0:
                    break;
                case 1:
                    check_multiplo_campionamento(ref NumericUpDownOreTimerGiornaliero, ref NumericUpDownMinutiTimerGiornaliero);
                    break;
                case 2:
                    check_multiplo_campionamento(ref NumericUpDownOreTimerSettimanale, ref NumericUpDownMinutiTimerSettimanale);
                    break;
                case 3:
                    check_multiplo_campionamento(ref NumericUpDownOreTimerMensile, ref NumericUpDownMinutiTimerMensile);
                    break;
                case 4:
                    break;
            }
        }

        /// <summary>
        /// Controlla le comboBox e se c'è un comando selezionato il GroupBox è abilitato altrimenti viene disabilitato
        /// </summary>
        private void abilitaTimerGroupbox()
        {
            if (comboBoxAzione2Out1.SelectedIndex != 0 ||
               comboBoxAzione2Out2.SelectedIndex != 0 ||
               comboBoxAzione2Other.SelectedIndex != 0)
            {
                groupBoxTimer2.Enabled = true;
            }
            else
            {
                groupBoxTimer2.Enabled = false;
            }
            if (comboBoxAzione1Out1.SelectedIndex != 0 ||
               comboBoxAzione1Out2.SelectedIndex != 0 ||
               comboBoxAzione1Other.SelectedIndex != 0)
            {
                GroupBoxTimer1.Enabled = true;
            }
            else
            {
                GroupBoxTimer1.Enabled = false;
            }
        }
    }
}
