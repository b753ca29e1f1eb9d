/*
 * Dialog that edits one timer held in the shared clsConfiguration, either a periodic timer
 * (clsTimerPeriodo) or a weekly calendar timer (clsTimerCalendario). The constructor sets the
 * thread culture from the INI file, detaches every tab page so only one shows at a time, and loads
 * conf.timers[index] into the controls through readTimer. The Next and Back buttons swap the
 * visible page using the stato index. While the dialog is open, calendar ON/OFF entries live in
 * ActList and are mirrored in the grid. OK calls saveTimer, which rebuilds the timer from the
 * controls and stores it back at the same position in conf.timers.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

using Easy_AlriVan.DataTypes;
using Easy_AlriVan.Properties;

namespace Easy_AlriVan
{
	public partial class frmTimer : Form
	{
		/// <summary>
		/// Calendar ON/OFF entries being edited. readTimer fills it from the calendar timer, the
		/// add button appends to it, and saveTimer writes it back into the per-day arrays; the grid
		/// is always rebuilt from this list.
		/// </summary>
		List<clsActionCalendar> ActList = new List<clsActionCalendar>();

		/// <summary>
		/// Configuration given by the caller; saveTimer replaces entries in conf.timers and sets
		/// conf.timeout1 and conf.timeout2.
		/// </summary>
		private clsConfiguration conf;
		/// <summary>
		/// Path of Easy_AlriVan.ini under the user's Documents folder (SpecialFolder.Personal);
		/// only the GENERAL/LANGUAGE key is read from it.
		/// </summary>
		private string inifile;

		/// <summary>
		/// Position of the edited timer in conf.timers; btnOK_Click treats 0 as a new timer.
		/// </summary>
		private int index;
		/// <summary>
		/// Index into tabs of the single page currently shown: 0 is the first page, 1 follows type
		/// choice 0 and 2 follows type choice 1.
		/// </summary>
		private int stato;
		/// <summary>
		/// Every tab page from the designer, kept here so nuovaTab can put any one of them back
		/// into Tab.
		/// </summary>
		private TabPage[] tabs;
		/// <summary>
		/// Passed to findActionCode and getActionCode whenever action codes are converted to or
		/// from combo selections.
		/// </summary>
		private bool normOpen;
		private System.ComponentModel.IContainer components;
		private TabControl Tab;
		private TabPage tabPage1;
		internal Label Label366;
		private MenuStrip menuStrip1;
		private TabPage tabPage2;
		internal GroupBox groupBox1;
		internal ComboBox comboBoxTipologiaTimer;
		internal Label label1;
		internal GroupBox GroupBoxTimer1;
		internal ComboBox ComboBoxTipoTimer;
		internal Label Label385;
		internal GroupBox GroupBoxTimerSettimanale;
		internal NumericUpDown NumericUpDownMinutiTimerSettimanale;
		internal NumericUpDown NumericUpDownOreTimerSettimanale;
		internal Label Label387;
		internal Label Label388;
		internal CheckBox CheckBoxLunTimer;
		internal CheckBox CheckBoxDomTimer;
		internal Label Label370;
		internal CheckBox CheckBoxSabTimer;
		internal Label Label371;
		internal CheckBox CheckBoxVenTimer;
		internal Label Label373;
		internal CheckBox CheckBoxGioTimer;
		internal Label Label381;
		internal CheckBox CheckBoxMerTimer;
		internal Label Label379;
		internal CheckBox CheckBoxMarTimer;
		internal Label Label378;
		internal Label Label377;
		internal Label Label350;
		internal GroupBox GroupBoxTimerMensile;
		internal NumericUpDown NumericUpDownMinutiTimerMensile;
		internal NumericUpDown NumericUpDownOreTimerMensile;
		internal Label Label351;
		internal NumericUpDown NumericUpDownGiornoTimerMensile;
		internal Label Label391;
		internal GroupBox GroupBoxTimerMinuti;
		internal GroupBox groupBox4;
		internal Label label15;
		internal Label label16;
		internal Label label17;
		internal Label label18;
		internal Label label19;
		internal Label label20;
		private NumericUpDown comboBoxAzione1OtherTime;
		internal ComboBox comboBoxAzione1Other;
		private NumericUpDown comboBoxAzione1Out2Time;
		internal ComboBox comboBoxAzione1Out2;
		private NumericUpDown comboBoxAzione1Out1Time;
		internal ComboBox comboBoxAzione1Out1;
		internal Label label21;
		internal GroupBox groupBox3;
		internal Label label2;
		internal Label label3;
		internal Label label10;
		internal Label label11;
		internal Label label12;
		internal Label label13;
		private NumericUpDown comboBoxAzione2OtherTime;
		internal ComboBox comboBoxAzione2Other;
		private NumericUpDown comboBoxAzione2Out2Time;
		internal ComboBox comboBoxAzione2Out2;
		private NumericUpDown comboBoxAzione2Out1Time;
		internal ComboBox comboBoxAzione2Out1;
		internal Label label14;
		internal GroupBox groupBox2;
		internal NumericUpDown NumUpDownStopSecond;
		internal Label label4;
		internal Label label5;
		internal NumericUpDown NumUpDownStopMinute;
		internal Label label6;
		internal NumericUpDown NumUpDownStopHour;
		internal Label label7;
		internal Label label8;
		internal NumericUpDown NumUpDownStopDay;
		internal Label label9;
		internal NumericUpDown NumUpDownStopMonth;
		internal NumericUpDown NumUpDownStopYear;
		internal NumericUpDown NumUpDownStartSecond;
		internal Label Label362;
		internal Label Label355;
		internal NumericUpDown NumUpDownStartMinute;
		internal Label Label357;
		internal NumericUpDown NumUpDownStartHour;
		internal Label Label358;
		internal Label Label360;
		internal NumericUpDown NumUpDownStartDay;
		internal Label Label361;
		internal NumericUpDown NumUpDownStartMonth;
		internal NumericUpDown NumUpDownStartYear;
		internal GroupBox groupBoxTimer2;
		internal NumericUpDown numericUpDownSlotTime;
		internal Label label46;
		internal Label label45;
		internal Label label47;
		internal Label label50;
		internal NumericUpDown NumericUpDownTimerMinuti;
		internal Label label48;
		internal Label label49;
		internal Button btnAvanti;
		internal Button btnIndietro;
		internal Label Label39;
		internal Label Label38;
		internal Button btnCancel;
		internal Button btnOK;
		private DataGridViewTextBoxColumn giorno;
		private DataGridViewTextBoxColumn orario;
		private DataGridViewTextBoxColumn gruppo;
		private TabPage tabPage4;
		internal Label label63;
		internal Label label42;
		internal Button buttonAddTimerVar;
		private DataGridView dataGridViewAzioniTimerVar;
		internal Label label43;
		internal Button buttonRemoveTimerVar;
		internal Label label41;
		internal Label label40;
		internal Label label57;
		internal Label label58;
		internal Button button7;
		internal Button button8;
		internal GroupBox GroupBoxTimerGiornaliero;
		internal NumericUpDown NumericUpDownMinutiTimerGiornaliero;
		internal NumericUpDown NumericUpDownOreTimerGiornaliero;
		internal Label label56;
		internal Label label44;
		internal Label label59;
		internal GroupBox groupBox7;
		internal Label label64;
		internal NumericUpDown numericUpDownMinutiOFF;
		internal Label label65;
		internal NumericUpDown numericUpDownOreOFF;
		internal Label label60;
		internal NumericUpDown numericUpDownMinutiON;
		internal Label label61;
		internal Label label62;
		internal ComboBox comboBoxGiornoVariabile;
		internal NumericUpDown numericUpDownOreON;
		internal Label label22;
		internal TextBox textGruppo2Act3;
		internal TextBox textGruppo2Act2;
		internal TextBox textGruppo2Act1;
		internal Label label23;
		internal TextBox textGruppo1Act3;
		internal TextBox textGruppo1Act2;
		internal TextBox textGruppo1Act1;
		internal GroupBox groupBox6;
		internal TextBox textBoxOff1;
		internal TextBox textBoxOff3;
		internal TextBox textBoxOff2;
		internal GroupBox groupBox5;
		internal TextBox textBoxOn1;
		internal TextBox textBoxOn3;
		internal TextBox textBoxOn2;

		/// <summary>
		/// normallyOpen equal to 1 makes normOpen true and any other value makes it false; _index
		/// defaults to 0.
		/// </summary>
		public frmTimer(ref clsConfiguration _conf, int _index = 0, int normallyOpen = 1)
		{
			InitializeComponent();

			conf = _conf;
			index = _index;

			this.StartPosition = FormStartPosition.CenterScreen;

			inifile = Environment.GetFolderPath(Environment.SpecialFolder.Personal);
			inifile = System.IO.Path.Combine(inifile, "Dratefen");
			inifile = System.IO.Path.Combine(inifile, "Easy AlriVan");
			inifile = System.IO.Path.Combine(inifile, "Easy_AlriVan.ini");

			String tmpStr = "";
			// If the stored name is not a culture CreateSpecificCulture accepts, the exception is
			// caught and English is used instead.
			try {
				tmpStr = clsINI.INI_LEGGI(this.inifile, "GENERAL",  "LANGUAGE", "en");
				System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(tmpStr);
				System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(tmpStr);
			} catch (Exception){
				tmpStr = "en";
				System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(tmpStr);
				System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(tmpStr);
			}

			int i = 0;

			// The array is sized before anything is removed; because page 0 is removed each time,
			// tabs keeps the designer order.
			this.tabs = new TabPage[this.Tab.TabCount];
			while (this.Tab.TabCount > 0) {
				tabs[i] = this.Tab.TabPages[0];
				this.Tab.TabPages.RemoveAt(0);
				i++;
			}

			stato = (int)0;
			Tab.TabPages.Add(tabs[stato]);
			Tab.TabPages[0].Text = "";

			fillActions();
			// This must run before readTimer, which passes normOpen to findActionCode when it
			// selects the action combos.
			this.normOpen = (normallyOpen == 1);
			readTimer(conf.timers[index]);
			// The ON and OFF groups show the same two timeouts from conf, but saveTimer reads them
			// back only from the Azione1 controls.
			comboBoxAzione1Out1Time.Value = conf.timeout1;
			comboBoxAzione2Out1Time.Value = conf.timeout1;
			comboBoxAzione1Out2Time.Value = conf.timeout2;
			comboBoxAzione2Out2Time.Value = conf.timeout2;

			if (normallyOpen == 0)
			{
				this.normOpen = false;
			}
			else if (normallyOpen == 1)
			{
				this.normOpen = true;
			}
		}

		/// <summary>
		/// Replaces the one visible page with tabs[stato] and blanks its header, so the tab control
		/// works like a wizard page.
		/// </summary>
		private void nuovaTab()
		{
			this.Tab.TabPages.RemoveAt(0);
			this.Tab.TabPages.Add(tabs[stato]);
			this.Tab.TabPages[0].Text = "";
		}

		#region Buttons function
		/// <summary>
		/// Index 0 is replaced by the current count of conf.timers before saving.
		/// </summary>
		private void btnOK_Click(Object sender, EventArgs e)
		{
			if (index == 0)
			{ // nuovo timer
				index = conf.timers.Count;
			}

			// An impossible date on the start or stop controls, such as month 2 day 30, makes the
			// DateTime constructor in saveTimer throw ArgumentOutOfRangeException; the message is
			// shown and the dialog stays open.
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

		private void btnCancel_Click(Object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}

		/// <summary>
		/// Type choice 0 shows tabs[1] and choice 1 shows tabs[2]; with no valid choice the method
		/// returns and leaves the buttons as they are.
		/// </summary>
		private void btnAvanti_Click(Object sender, EventArgs e)
		{
			abilitaTimerGroupbox();

			if (comboBoxTipologiaTimer.SelectedIndex == 0)
			{
				stato = 1;
				nuovaTab();
			}
			else if (comboBoxTipologiaTimer.SelectedIndex == 1)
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

		private void btnIndietro_Click(Object sender, EventArgs e)
		{
			stato = 0;
			nuovaTab();
			btnAvanti.Enabled = true;
			btnIndietro.Enabled = false;
		}
		#endregion

		#region Timer handling

#pragma warning disable 219
		/// <summary>
		/// Getting type 0 means the timer is cast to clsTimerPeriodo; any other type means it is
		/// cast to clsTimerCalendario. The matching controls are filled from the cast object, and
		/// comboBoxTipologiaTimer is set to match.
		/// </summary>
		private void readTimer(iTimer tim)
		{//leggi timer attuale
			clsTimerPeriodo tmrPer;
			DateTime dtPeriod;

			if (tim.getTimerType() == 0)
			{
				tmrPer = (clsTimerPeriodo)tim;

				this.comboBoxTipologiaTimer.SelectedIndex = 0;

				dtPeriod = EasyUtil.UnixTimestampToDateTime(tmrPer.start);
				// Years are shown as an offset from 2000; a timestamp before 2000 shows year 0.
				if (dtPeriod.Year < 2000)
				{
					this.NumUpDownStartYear.Value = 0;
				}
				else
				{
					this.NumUpDownStartYear.Value = (dtPeriod.Year - 2000);
				}
				this.NumUpDownStartMonth.Value = dtPeriod.Month;
				this.NumUpDownStartDay.Value = dtPeriod.Day;
				this.NumUpDownStartHour.Value = dtPeriod.Hour;
				this.NumUpDownStartMinute.Value = dtPeriod.Minute;
				this.NumUpDownStartSecond.Value = dtPeriod.Second;

				dtPeriod = EasyUtil.UnixTimestampToDateTime(tmrPer.stop);
				if (dtPeriod.Year < 2000)
				{
					this.NumUpDownStopYear.Value = 0;
				}
				else
				{
					this.NumUpDownStopYear.Value = (dtPeriod.Year - 2000);
				}
				this.NumUpDownStopMonth.Value = dtPeriod.Month;
				this.NumUpDownStopDay.Value = dtPeriod.Day;
				this.NumUpDownStopHour.Value = dtPeriod.Hour;
				this.NumUpDownStopMinute.Value = dtPeriod.Minute;
				this.NumUpDownStopSecond.Value = dtPeriod.Second;

				// For periodic timers, action1 is shown in the Azione2 combos and action2 in the
				// Azione1 combos. The calendar branch and saveTimer use the mapping each branch
				// reads, so both directions must change together. Each code is looked up in all
				// three action lists.
				conf.findActionCode(ref comboBoxAzione2Out1, tmrPer.action1, normOpen, ref conf.azioniOut1);
				conf.findActionCode(ref comboBoxAzione2Out2, tmrPer.action1, normOpen, ref conf.azioniOut2);
				conf.findActionCode(ref comboBoxAzione2Other, tmrPer.action1, normOpen, ref conf.azioniMisc);

				conf.findActionCode(ref comboBoxAzione1Out1, tmrPer.action2, normOpen, ref conf.azioniOut1);
				conf.findActionCode(ref comboBoxAzione1Out2, tmrPer.action2, normOpen, ref conf.azioniOut2);
				conf.findActionCode(ref comboBoxAzione1Other, tmrPer.action2, normOpen, ref conf.azioniMisc);

				// Bit 0 means daily (index 1). Otherwise any of bits 1 to 7 means weekly (index
				// 2), with 2 = Sunday through 128 = Saturday. Bit 8 (256) means monthly (index 3),
				// and none of these means minutes (index 0). For example, 0xA014 is weekly on
				// Monday and Wednesday; the 0xA000 that saveTimer adds is ignored by these tests.
				int flags = tmrPer.flags;

				if ((flags & 1) == 1)
				{
					ComboBoxTipoTimer.SelectedIndex = 1;
				}
				else if ((flags & (255)) != 0)
				{
					ComboBoxTipoTimer.SelectedIndex = 2;
					if ((flags & 2) == 2)
					{
						CheckBoxDomTimer.Checked = true;
					}
					else
					{
						CheckBoxDomTimer.Checked = false;
					}
					if ((flags & 4) == 4)
					{
						CheckBoxLunTimer.Checked = true;
					}
					else
					{
						CheckBoxLunTimer.Checked = false;
					}
					if ((flags & 8) == 8)
					{
						CheckBoxMarTimer.Checked = true;
					}
					else
					{
						CheckBoxMarTimer.Checked = false;
					}
					if ((flags & 16) == 16)
					{
						CheckBoxMerTimer.Checked = true;;
					}
					else
					{
						CheckBoxMerTimer.Checked = false;
					}
					if ((flags & 32) == 32)
					{
						CheckBoxGioTimer.Checked = true;
					}
					else
					{
						CheckBoxGioTimer.Checked = false;
					}
					if ((flags & 64) == 64)
					{
						CheckBoxVenTimer.Checked = true;
					}
					else
					{
						CheckBoxVenTimer.Checked = false;
					}
					if ((flags & 128) == 128)
					{
						CheckBoxSabTimer.Checked = true;
					}
					else
					{
						CheckBoxSabTimer.Checked = false;
					}
				}
				else if ((flags & 256) == 256)
				{
					this.ComboBoxTipoTimer.SelectedIndex = 3;
				}
				else
				{
					this.ComboBoxTipoTimer.SelectedIndex = 0;
				}

				uint offset;
				// slotTime is stored in seconds and shown in minutes; anything under 60 seconds
				// shows as 1 minute.
				if (tmrPer.slotTime >= 60)
				{
					numericUpDownSlotTime.Value = (tmrPer.slotTime / 60);
				}
				else
				{
					numericUpDownSlotTime.Value = 1;
				}

				offset = tmrPer.offset;

				switch (ComboBoxTipoTimer.SelectedIndex)
				{
					case 0:
						try
						{
							// Total minutes are slot minutes times slot count, e.g. 15 × 4 = 60. A
							// product outside the control's range throws, and the control falls
							// back to its Minimum.
							NumericUpDownTimerMinuti.Value = (decimal)numericUpDownSlotTime.Value * tmrPer.slots;
						}
						catch
						{
							NumericUpDownTimerMinuti.Value = NumericUpDownTimerMinuti.Minimum;
						}

						break;
					case 1: //GiornalieroTimer
						// offset is seconds after midnight, e.g. 27000 gives 7 hours and 1800
						// remaining seconds, which is 30 minutes.
						NumericUpDownOreTimerGiornaliero.Value = (int)(offset / 3600);
						offset %= 3600;
						NumericUpDownMinutiTimerGiornaliero.Value = (int)(offset / 60);
						break;
					case 2: //Settimanale
						// Whole days are dropped first, so only the time of day is shown.
						offset %= (3600 * 24);
						NumericUpDownOreTimerSettimanale.Value = (int)(offset / 3600);
						offset %= 3600;
						NumericUpDownMinutiTimerSettimanale.Value = (int)(offset / 60);
						break;
					case 3: //Mensile
						try
						{
							// offset counts from day 1, e.g. 90000 gives day 90000 / 86400 + 1 =
							// 2, then 3600 seconds gives hour 1 and minute 0. If a value falls
							// outside a control's range, the controls not yet set keep their old
							// values.
							NumericUpDownGiornoTimerMensile.Value = (int)((offset / (3600 * 24)) + 1);
							offset %= (3600 * 24);
							NumericUpDownOreTimerMensile.Value = (int)(offset / 3600);
							offset %= 3600;
							NumericUpDownMinutiTimerMensile.Value = (int)(offset / 60);
						}
						catch { }

						break;
				}
			}
			else
			{
				clsTimerCalendario tmrCal;
				tmrCal = (clsTimerCalendario)tim;

				comboBoxTipologiaTimer.SelectedIndex = 1;

				DateTime valore = EasyUtil.UnixTimestampToDateTime(tmrCal.start);
				// Same rule as the periodic branch: years before 2000 show as 0.
				this.NumUpDownStartYear.Value = Math.Max(valore.Year - 2000, 0);
				this.NumUpDownStartMonth.Value = valore.Month;
				this.NumUpDownStartDay.Value = valore.Day;
				this.NumUpDownStartHour.Value = valore.Hour;
				this.NumUpDownStartMinute.Value = valore.Minute;
				this.NumUpDownStartSecond.Value = valore.Second;

				valore = EasyUtil.UnixTimestampToDateTime(tmrCal.stop);
				this.NumUpDownStopYear.Value = Math.Max(valore.Year - 2000, 0);
				this.NumUpDownStopMonth.Value = valore.Month;
				this.NumUpDownStopDay.Value = valore.Day;
				this.NumUpDownStopHour.Value = valore.Hour;
				this.NumUpDownStopMinute.Value = valore.Minute;
				this.NumUpDownStopSecond.Value = valore.Second;

				this.comboBoxGiornoVariabile.SelectedIndex = 0;

				conf.findActionCode(ref comboBoxAzione1Out1, tmrCal.action1, normOpen, ref conf.azioniOut1);
				conf.findActionCode(ref comboBoxAzione1Out2, tmrCal.action1, normOpen, ref conf.azioniOut2);
				conf.findActionCode(ref comboBoxAzione1Other, tmrCal.action1, normOpen, ref conf.azioniMisc);

				conf.findActionCode(ref comboBoxAzione2Out1, tmrCal.action2, normOpen, ref conf.azioniOut1);
				conf.findActionCode(ref comboBoxAzione2Out2, tmrCal.action2, normOpen, ref conf.azioniOut2);
				conf.findActionCode(ref comboBoxAzione2Other, tmrCal.action2, normOpen, ref conf.azioniMisc);

				// ActList starts empty when this runs from the constructor, so after these calls
				// it holds only this timer's entries, in Monday-to-Sunday order.
				this.readAzioniCalendario(tmrCal.lun_act, (int)EasyUtil.Lunedì);
				this.readAzioniCalendario(tmrCal.mar_act, (int)EasyUtil.Martedì);
				this.readAzioniCalendario(tmrCal.mer_act, (int)EasyUtil.Mercoledì);
				this.readAzioniCalendario(tmrCal.gio_act, (int)EasyUtil.Giovedì);
				this.readAzioniCalendario(tmrCal.ven_act, (int)EasyUtil.Venerdì);
				this.readAzioniCalendario(tmrCal.sab_act, (int)EasyUtil.Sabato);
				this.readAzioniCalendario(tmrCal.dom_act, (int)EasyUtil.Domenica);

				buildDataGridViewAzioniTimerVar();

				// On the calendar page the Azione1 group holds the ON action and the Azione2 group
				// holds the OFF action.
				groupBox4.Text = Resources.azioneON;
				groupBox3.Text = Resources.azioneOFF;
			}
		}

		/// <summary>
		/// Builds the timer from the controls and puts it back at conf.timers[index], keeping the
		/// timer's type. Date and offset values are converted to seconds, mirroring what readTimer
		/// decodes.
		/// </summary>
		private void saveTimer(int index)
		{
			if (conf.timers[index].getTimerType() == 0)
			{ // periodico
				// A new periodic object is built, keeping only the label from the old one; every
				// other field comes from the controls.
				clsTimerPeriodo tmrPer = new clsTimerPeriodo(conf.timers[index].getlabel());

				DateTime dtPeriod = new DateTime(
					 (int)(this.NumUpDownStartYear.Value + 2000),
					 (int)this.NumUpDownStartMonth.Value,
					 (int)this.NumUpDownStartDay.Value,
					 (int)this.NumUpDownStartHour.Value,
					 (int)this.NumUpDownStartMinute.Value,
					 (int)this.NumUpDownStartSecond.Value);
				tmrPer.start = (uint)EasyUtil.DateTimeToUnixTimestamp(dtPeriod);

				dtPeriod = new DateTime(
					(int)(this.NumUpDownStopYear.Value + 2000),
					(int)this.NumUpDownStopMonth.Value,
					(int)this.NumUpDownStopDay.Value,
					(int)this.NumUpDownStopHour.Value,
					(int)this.NumUpDownStopMinute.Value,
					(int)this.NumUpDownStopSecond.Value);
				tmrPer.stop = (uint)EasyUtil.DateTimeToUnixTimestamp(dtPeriod);

				tmrPer.action1 = conf.getActionCode(ref this.comboBoxAzione2Out1, ref conf.azioniOut1, normOpen) | conf.getActionCode(ref this.comboBoxAzione2Out2, ref conf.azioniOut2, normOpen) | conf.getActionCode(ref this.comboBoxAzione2Other, ref conf.azioniMisc, normOpen);
				tmrPer.action2 = conf.getActionCode(ref this.comboBoxAzione1Out1, ref conf.azioniOut1, normOpen) | conf.getActionCode(ref this.comboBoxAzione1Out2, ref conf.azioniOut2, normOpen) | conf.getActionCode(ref this.comboBoxAzione1Other, ref conf.azioniMisc, normOpen);

				// 10 << 12 is 0xA000 and sits above the bits readTimer tests; the type and weekday
				// bits are added to it.
				int flags = (10<<12);
				if (ComboBoxTipoTimer.SelectedIndex == 1)
				{
					flags += 0x01;
				}
				else if (ComboBoxTipoTimer.SelectedIndex == 2)
				{
					if (CheckBoxDomTimer.Checked)
					{
						flags += 0x02;
					}
					if (CheckBoxLunTimer.Checked)
					{
						flags += 0x04;
					}
					if (CheckBoxMarTimer.Checked)
					{
						flags += 0x08;
					}
					if (CheckBoxMerTimer.Checked)
					{
						flags += 0x10;
					}
					if (CheckBoxGioTimer.Checked)
					{
						flags += 0x20;
					}
					if (CheckBoxVenTimer.Checked)
					{
						flags += 0x40;
					}
					if (CheckBoxSabTimer.Checked)
					{
						flags += 0x80;
					}
				}
				else if (ComboBoxTipoTimer.SelectedIndex == 3)
				{
					flags += 0x0100;
				}
				tmrPer.flags = flags;
				// Slot length goes back from minutes to seconds, e.g. 15 becomes 900.
				tmrPer.slotTime = (uint)(numericUpDownSlotTime.Value * 60);

				uint offset = 0;
				int slots = 0;
				switch (ComboBoxTipoTimer.SelectedIndex)
				{
					case 0: //Minuti
						// Decimal division truncated by the cast, e.g. 90 minutes with 20-minute
						// slots gives 4.
						slots = (int)(NumericUpDownTimerMinuti.Value / numericUpDownSlotTime.Value);
						break;
					case 1: //Giornaliero
						// A day has 1440 minutes, so 15-minute slots give 96 slots.
						slots = (int)(1440 / numericUpDownSlotTime.Value);
						offset = (uint)(NumericUpDownMinutiTimerGiornaliero.Value * 60 + NumericUpDownOreTimerGiornaliero.Value * 3600);
						break;
					case 2: //Settimanale
						slots = 0;
						offset = (uint)(NumericUpDownMinutiTimerSettimanale.Value * 60 + NumericUpDownOreTimerSettimanale.Value * 3600);
						break;
					case 3: //Mensile
						slots = 0;
						// The day is stored zero-based in seconds, e.g. day 3 at 08:15 gives 900 +
						// 28800 + 2 × 86400 = 202500.
						offset = (uint)(NumericUpDownMinutiTimerMensile.Value * 60 + NumericUpDownOreTimerMensile.Value * 3600 + (NumericUpDownGiornoTimerMensile.Value - 1) * 3600 * 24);
						break;
				}
				tmrPer.offset = offset;
				tmrPer.slots = slots;

				tmrPer.setEnabled(true);

				// RemoveAt followed by Insert at the same index keeps the timer's position in the
				// list.
				conf.timers.RemoveAt(index);
				conf.timers.Insert(index, tmrPer);
			}
			else
			{
				// Unlike the periodic branch, the existing calendar object is changed in place and
				// then stored back.
				clsTimerCalendario tmrCal = (clsTimerCalendario)conf.timers[index];

				DateTime dtPeriod = new DateTime(
					(int)(this.NumUpDownStartYear.Value + 2000),
					(int)this.NumUpDownStartMonth.Value,
					(int)this.NumUpDownStartDay.Value,
					(int)this.NumUpDownStartHour.Value,
					(int)this.NumUpDownStartMinute.Value,
					(int)this.NumUpDownStartSecond.Value);
				tmrCal.start = (uint)EasyUtil.DateTimeToUnixTimestamp(dtPeriod);

				dtPeriod = new DateTime(
					(int)(this.NumUpDownStopYear.Value + 2000),
					(int)this.NumUpDownStopMonth.Value,
					(int)this.NumUpDownStopDay.Value,
					(int)this.NumUpDownStopHour.Value,
					(int)this.NumUpDownStopMinute.Value,
					(int)this.NumUpDownStopSecond.Value);
				tmrCal.stop = (uint)EasyUtil.DateTimeToUnixTimestamp(dtPeriod);

				tmrCal.action1 = conf.getActionCode(ref this.comboBoxAzione1Out1, ref conf.azioniOut1, normOpen) | conf.getActionCode(ref this.comboBoxAzione1Out2, ref conf.azioniOut2, normOpen) | conf.getActionCode(ref this.comboBoxAzione1Other, ref conf.azioniMisc, normOpen);
				tmrCal.action2 = conf.getActionCode(ref this.comboBoxAzione2Out1, ref conf.azioniOut1, normOpen) | conf.getActionCode(ref this.comboBoxAzione2Out2, ref conf.azioniOut2, normOpen) | conf.getActionCode(ref this.comboBoxAzione2Other, ref conf.azioniMisc, normOpen);

				// Clearing first makes sure slots for entries removed from ActList do not survive;
				// writing then fills slots from 0 for each day.
				resetAzioniCalendario(ref tmrCal);
				writeAzioniCalendario(ref tmrCal);

				tmrCal.setEnabled(true);

				conf.timers.RemoveAt(index);
				conf.timers.Insert(index, tmrCal);
			}

			// Only the Azione1 timeout controls are saved, for both timer types.
			conf.timeout1 = comboBoxAzione1Out1Time.Value;
			conf.timeout2 = comboBoxAzione1Out2Time.Value;
		}

		/// <summary>
		/// Rebuilds the grid from scratch with one row per ActList entry: day name, ON time and OFF
		/// time.
		/// </summary>
		private void buildDataGridViewAzioniTimerVar()
		{
			this.dataGridViewAzioniTimerVar.Rows.Clear();
			for (int ind = 0; ind < ActList.Count; ind++)
			{
				clsActionCalendar az = ActList[ind];
				int rowInd = this.dataGridViewAzioniTimerVar.Rows.Add();
				this.dataGridViewAzioniTimerVar.Rows[rowInd].Cells[0].Value = getDay(az.day);
				this.dataGridViewAzioniTimerVar.Rows[rowInd].Cells[1].Value = formatOra(az.hourON, az.minuteON);
				this.dataGridViewAzioniTimerVar.Rows[rowInd].Cells[2].Value = formatOra(az.hourOFF, az.minuteOFF);
			}
		}

		/// <summary>
		/// Zero-pads hour and minute to two digits, e.g. 7 and 5 give "07:05".
		/// </summary>
		string formatOra(int ora, int min)
		{
			string output = "";
			if (ora < 10)
				output += "0";
			output = output + ora.ToString() + ":";
			if (min < 10)
				output += "0";
			output += min.ToString();
			return output;
		}

#pragma warning restore 219

		/// <summary>
		/// Maps a day code to its localized name; an unknown code gives an empty string.
		/// </summary>
		string getDay(int day)
		{
			switch (day)
			{
				case (int)EasyUtil.Lunedì:
					return Resources.Lunedi;
				case (int)EasyUtil.Martedì:
					return Resources.Martedi;
				case (int)EasyUtil.Mercoledì:
					return Resources.Mercoledi;
				case (int)EasyUtil.Giovedì:
					return Resources.Giovedi;
				case (int)EasyUtil.Venerdì:
					return Resources.Venerdi;
				case (int)EasyUtil.Sabato:
					return Resources.Sabato;
				case (int)EasyUtil.Domenica:
					return Resources.Domenica;
				default:
					return "";
			}
		}

		/// <summary>
		/// Each day has 4 slots; column 0 holds the ON time and column 1 the OFF time, both in
		/// minutes after midnight, e.g. 450 is 7:30.
		/// </summary>
		void readAzioniCalendario(int[,] dayAct, int day)
		{
			for (int ind = 0; ind < 4; ind++)
			{
				int onCal = dayAct[ind, 0];
				int offCal = dayAct[ind, 1];

				int hourON = onCal / 60;
				int minON = onCal % 60;

				int hourOFF = offCal / 60;
				int minOFF = offCal % 60;

				clsActionCalendar pCal = new clsActionCalendar(day, hourON, minON, hourOFF, minOFF);

				// Equal ON and OFF times mark an empty slot (all-zero after a reset), so the slot
				// is not listed.
				if ((hourON == hourOFF) & (minON == minOFF))	//orari identici: non c'è nessun gruppo a slot
				{
					// non aggiungo nulla
				}
				else
				{
					ActList.Add(pCal);

				}
			}
		}

		void resetAzioniCalendario(ref clsTimerCalendario timer)
		{
			timer.lun_act = resetDayAct();
			timer.mar_act = resetDayAct();
			timer.mer_act = resetDayAct();
			timer.gio_act = resetDayAct();
			timer.ven_act = resetDayAct();
			timer.sab_act = resetDayAct();
			timer.dom_act = resetDayAct();
		}

		/// <summary>
		/// Returns a fresh 4×2 array of zeros, so no two days share the same array.
		/// </summary>
		int[,] resetDayAct()
		{
			int[,] dayAct = new int[4, 2];
			for (int y = 0; y < 2; y++)
			{
				for (int x = 0; x < 4; x++)
				{
					dayAct[x, y] = 0;
				}
			}
			return dayAct;
		}

		/// <summary>
		/// Copies ActList into the per-day arrays in list order. dayCount holds the next free slot
		/// for each day code 0 (Monday) to 6.
		/// </summary>
		void writeAzioniCalendario(ref clsTimerCalendario timer)
		{
			int[] dayCount = new int[7];
			for (int i = 0; i < 7; i++)
			{ //inizializzo array
				dayCount[i] = 0;
			}

			int onCal = 0;
			int offCal = 0;
			for (int i = 0; i < ActList.Count; i++)
			{
				clsActionCalendar cax = ActList[i];

				// Times are stored as minutes after midnight, e.g. 18:45 gives 18 × 60 + 45 =
				// 1125.
				onCal = (cax.hourON * 60 + cax.minuteON);
				offCal = (cax.hourOFF * 60 + cax.minuteOFF);

				switch (cax.day)
				{
					case 0: //Lunedì
						timer.lun_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_ON] = onCal;
						timer.lun_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_OFF] = offCal;
						break;
					case 1:
						timer.mar_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_ON] = onCal;
						timer.mar_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_OFF] = offCal;
						break;
					case 2:
						timer.mer_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_ON] = onCal;
						timer.mer_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_OFF] = offCal;
						break;
					case 3:
						timer.gio_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_ON] = onCal;
						timer.gio_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_OFF] = offCal;
						break;
					case 4:
						timer.ven_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_ON] = onCal;
						timer.ven_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_OFF] = offCal;
						break;
					case 5:
						timer.sab_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_ON] = onCal;
						timer.sab_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_OFF] = offCal;
						break;
					case 6:
						timer.dom_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_ON] = onCal;
						timer.dom_act[dayCount[cax.day], (int)EasyUtil.ACTION_HOUR_OFF] = offCal;
						break;
					default:
						break;
				}
				// After four entries for one day the slot index reaches 4, past the array's last
				// row, so ActList must hold at most four entries per day.
				dayCount[cax.day]++;

			}

		}

		#endregion

		#region Pulsanti secondo foglio della scheda
		/// <summary>
		/// Adds one ON/OFF entry from the calendar page controls, unless limiteAzioni reports the
		/// limit (an error is shown) or orariNonCompatibili returns true; then the grid is rebuilt.
		/// </summary>
		private void buttonAddTimerVar_Click(Object sender, EventArgs e)
		{
			if (limiteAzioni())
			{
				EasyUtil.visualizzaMsgErrore(Resources.limiteAzioni, this, null);
				return;
			}
			if (orariNonCompatibili())
			{
				return;
			}
			// The day code is the combo's SelectedIndex, so the combo's item order must match the
			// day codes 0 to 6 used by writeAzioniCalendario.
			clsActionCalendar cAz = new clsActionCalendar((int)comboBoxGiornoVariabile.SelectedIndex, (int)numericUpDownOreON.Value,
										(int)numericUpDownMinutiON.Value, (int)numericUpDownOreOFF.Value, (int)numericUpDownMinutiOFF.Value);
			this.ActList.Add(cAz);
			this.buildDataGridViewAzioniTimerVar();
		}
		#endregion
	}
}
