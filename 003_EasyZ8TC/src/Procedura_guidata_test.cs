/*
 * Runs the wizard's live channel test, its startup and its menu actions. Timer4 does one cycle per
 * tick: it opens the serial port with the port, baud, parity and address chosen on page 11, checks
 * that the module answers, reads the status, fault, float reading and cold-junction registers, and
 * shows them in the eight group boxes of page 10. The constructor sets the INI path and the thread
 * culture before InitializeComponent runs. The Load handler then moves every tab page into tabs,
 * so only the page for the current stato is shown. The other handlers refresh the port list on
 * Timer2, open help for the current stato, pick the working folder and check an update file for a
 * newer version.
 */
namespace EasyZ8TC
{
	using System;
	using System.ComponentModel;
	using System.Diagnostics;
	using System.IO.Ports;
	using System.Windows.Forms;
	using Controlli;
	using EasyZ8TC.My;
	using EasyZ8TC.My.Resources;
	using Microsoft.VisualBasic;
	using Microsoft.VisualBasic.CompilerServices;

	public partial class Procedura_guidata : Form
	{
		/// <summary>
		/// Each tick runs a whole open, check, read and close cycle, so after a good cycle no port
		/// stays open between ticks. pBarReading moves 0, 33, 66, 100 as each group of reads
		/// finishes.
		/// </summary>
		private void Timer4_Tick(object sender, EventArgs e)
		{

			try
			{
				int a, b, c, d, f, g, h, i;
				int[] StReading = {};
				int[] ReadingAM = {};
				int[] ReadingCG = {};
				int j;
				string temperatura;
				Parity mParity;
				// The baud item text is cut at its first space, so "9600 baud" becomes "9600" for
				// ToInteger. An item with no space makes IndexOf return -1 and Substring throw,
				// which the catch below absorbs.
				string mBaud = Conversions.ToString(cmbModbusBaud.Items[Conversions.ToInteger(cmbModbusBaud.SelectedIndex)]);
				mBaud = mBaud.Substring(0, mBaud.IndexOf(" "));
				// Parity follows the combo order None, Odd, Even: index 0 gives None, 2 gives
				// Even, and any other index, including 1, gives Odd.
				if (Conversions.ToInteger(cmbModbusParity.SelectedIndex) == 0)
					mParity = Parity.None;
				else if (Conversions.ToInteger(cmbModbusParity.SelectedIndex) == 2)
						mParity = Parity.Even;
					else
						mParity = Parity.Odd;

				// Data bits, stop bits and handshake are fixed at 8, one and none; only the port
				// name, baud and parity come from the page 11 controls.
				mCom.Serial_Open(Conversions.ToString(cmbModbusCom.Items[Conversions.ToInteger(cmbModbusCom.SelectedIndex)]), Conversions.ToInteger(mBaud), mParity, 8, StopBits.One, 300, Handshake.None);
				// mRtu is bound to the freshly opened port on every cycle, with 3 retries, the
				// address from numModbusAddr and a timeout of 1000, before any register is read.
				mRtu.Modbus_setSerial(ref mCom);
				mRtu.nRetry = 3;
				mRtu.Address = Convert.ToInt32(numModbusAddr.Value);
				mRtu.Timeout = 1000;
				// If the module does not answer with these settings, Timer4 is stopped first so no
				// further tick runs. The user is then asked to change the Modbus settings, and the
				// wizard returns to stato 1 with Back and Next both disabled.
				if (!checkConnected(Conversions.ToString(cmbModbusCom.Items[Conversions.ToInteger(cmbModbusCom.SelectedIndex)]), Conversions.ToInteger(mBaud), (int)mParity, Convert.ToInt32(numModbusAddr.Value)))
				{
					Timer4.Stop();
					visualizzaMsg(My.Resources.Resources.CambioParModbus);
					txtStato.Text = My.Resources.Resources.StNonConnesso;
					stato = 1;
					txtStato.Text = My.Resources.Resources.StNonConnesso;
					btnAvanti.Enabled = false;
					btnIndietro.Enabled = false;
					nuovaTab();
					return;
				}
				// pBarReading is reset before the first read, so a cycle that fails partway leaves
				// the bar at the last stage it reached.
				StReading = new int[0]; // delete array
				pBarReading.Value = 0;
				StReading = new int[5];
				// Registers 53 to 56 hold one status word per input pair. Bit 15 (32768) marks the
				// odd input of the pair as active and bit 14 (16384) the even one, which sets a to
				// i to 1 or 0. For example, 49152 activates both inputs and 32768 only the odd
				// one.
				StReading = mRtu.Read_Holding_Registers(53, 4);

				// reading stato input 1 e 2
				if ((StReading[0] & 32768) != 0)
					a = 1;
				else
					a = 0;
				if ((StReading[0] & 16384) != 0)
					b = 1;
				else
					b = 0;
				// reading stato input 3 e 4
				if ((StReading[1] & 32768) != 0)
					c = 1;
				else
					c = 0;
				if ((StReading[1] & 16384) != 0)
					d = 1;
				else
					d = 0;
				// reading stato input 5 e 6
				if ((StReading[2] & 32768) != 0)
					f = 1;
				else
					f = 0;
				if ((StReading[2] & 16384) != 0)
					g = 1;
				else
					g = 0;
				// reading stato input 7 e 8
				if ((StReading[3] & 32768) != 0)
					h = 1;
				else
					h = 0;
				if ((StReading[3] & 16384) != 0)
					i = 1;
				else
					i = 0;

				// abilitazione grafica single channel in base allo stato letto
				if (Conversions.ToBoolean(a))
					gboxTestConf1.Enabled = true;
				else
					gboxTestConf1.Enabled = false;
				if (Conversions.ToBoolean(b))
					gboxTestConf2.Enabled = true;
				else
					gboxTestConf2.Enabled = false;
				if (Conversions.ToBoolean(c))
					gboxTestConf3.Enabled = true;
				else
					gboxTestConf3.Enabled = false;
				if (Conversions.ToBoolean(d))
					gboxTestConf4.Enabled = true;
				else
					gboxTestConf4.Enabled = false;
				if (Conversions.ToBoolean(f))
					gboxTestConf5.Enabled = true;
				else
					gboxTestConf5.Enabled = false;
				if (Conversions.ToBoolean(g))
					gboxTestConf6.Enabled = true;
				else
					gboxTestConf6.Enabled = false;
				if (Conversions.ToBoolean(h))
					gboxTestConf7.Enabled = true;
				else
					gboxTestConf7.Enabled = false;
				if (Conversions.ToBoolean(i))
					gboxTestConf8.Enabled = true;
				else
					gboxTestConf8.Enabled = false;


				// reading stato generale input
				ReadingAM = new int[0]; // delete array
				ReadingAM = new int[2];
				// Register 1 packs the fault flags for all eight inputs. The channel fault uses
				// one bit per pair: bit 15 for inputs 1-2, 14 for 3-4, 13 for 5-6 and 12 for 7-8.
				// The sensor fault has a bit for each input, from bit 11 for input 1 down to bit 4
				// for input 8.
				ReadingAM = mRtu.Read_Holding_Registers(1, 1);

				// reading stato open fault & short circuit input 1
				if (Conversions.ToBoolean(a))
				{
					// An inactive input always gets the off LED, whatever the fault bits say, so a
					// disabled group never keeps a lit LED from an earlier tick.
					if ((ReadingAM[0] & 32768) != 0)
						PictureBoxGuastoCanale1.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale1.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale1.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato open fault & short circuit input 2
				if (Conversions.ToBoolean(b))
				{
					// Inputs 1 and 2 test the same bit 15, so their channel LEDs light together
					// whenever that pair reports a fault and both inputs are active.
					if ((ReadingAM[0] & 32768) != 0)
						PictureBoxGuastoCanale2.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale2.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale2.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato open fault & short circuit input 3
				if (Conversions.ToBoolean(c))
				{
					if ((ReadingAM[0] & 16384) != 0)
						PictureBoxGuastoCanale3.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale3.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale3.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato open fault & short circuit input 4
				if (Conversions.ToBoolean(d))
				{
					if ((ReadingAM[0] & 16384) != 0)
						PictureBoxGuastoCanale4.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale4.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale4.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato open fault & short circuit input 5
				if (Conversions.ToBoolean(f))
				{
					if ((ReadingAM[0] & 8192) != 0)
						PictureBoxGuastoCanale5.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale5.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale5.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato open fault & short circuit input 6
				if (Conversions.ToBoolean(g))
				{
					if ((ReadingAM[0] & 8192) != 0)
						PictureBoxGuastoCanale6.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale6.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale6.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato open fault & short circuit input 7
				if (Conversions.ToBoolean(h))
				{
					if ((ReadingAM[0] & 4096) != 0)
						PictureBoxGuastoCanale7.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale7.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale7.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato open fault & short circuit input 8
				if (Conversions.ToBoolean(i))
				{
					if ((ReadingAM[0] & 4096) != 0)
						PictureBoxGuastoCanale8.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoCanale8.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoCanale8.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 1
				if (Conversions.ToBoolean(a))
				{
					// From here on each input has its own sensor bit. For example, ReadingAM[0] =
					// 2048 lights only input 1's sensor LED, and 2048 + 16 = 2064 lights inputs 1
					// and 8, provided both inputs are active.
					if ((ReadingAM[0] & 2048) != 0)
						PictureBoxGuastoSensore1.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore1.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore1.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 2
				if (Conversions.ToBoolean(b))
				{
					if ((ReadingAM[0] & 1024) != 0)
						PictureBoxGuastoSensore2.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore2.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore2.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 3
				if (Conversions.ToBoolean(c))
				{
					if ((ReadingAM[0] & 512) != 0)
						PictureBoxGuastoSensore3.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore3.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore3.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 4
				if (Conversions.ToBoolean(d))
				{
					if ((ReadingAM[0] & 256) != 0)
						PictureBoxGuastoSensore4.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore4.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore4.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 5
				if (Conversions.ToBoolean(f))
				{
					if ((ReadingAM[0] & 128) != 0)
						PictureBoxGuastoSensore5.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore5.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore5.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 6
				if (Conversions.ToBoolean(g))
				{
					if ((ReadingAM[0] & 64) != 0)
						PictureBoxGuastoSensore6.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore6.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore6.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 7
				if (Conversions.ToBoolean(h))
				{
					if ((ReadingAM[0] & 32) != 0)
						PictureBoxGuastoSensore7.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore7.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore7.BackgroundImage = My.Resources.Resources.led_spento;
				// reading stato sensor connection error input 8
				if (Conversions.ToBoolean(i))
				{
					if ((ReadingAM[0] & 16) != 0)
						PictureBoxGuastoSensore8.BackgroundImage = My.Resources.Resources.led_acceso;
					else
						PictureBoxGuastoSensore8.BackgroundImage = My.Resources.Resources.led_spento;
				}
				else
					PictureBoxGuastoSensore8.BackgroundImage = My.Resources.Resources.led_spento;

				// The status words are read again, so the unit bits used below come from a fresh
				// reply. Register 57 supplies the word-order flag, which is kept in j before
				// ReadingAM is reused for the floats.
				pBarReading.Value = 33;
				StReading = new int[0]; // delete array
				StReading = new int[5];
				StReading = mRtu.Read_Holding_Registers(53, 4);
				ReadingAM = new int[0]; // delete array
				ReadingAM = new int[2];
				ReadingAM = mRtu.Read_Holding_Registers(57, 1);
				j = ReadingAM[0];
				ReadingAM = new int[0]; // delete array
				ReadingAM = new int[17];
				// Registers 10 to 25 give eight floats of two registers each, so the float for
				// input n starts at index 2(n-1): input 3 starts at index 4.
				ReadingAM = mRtu.Read_Holding_Registers(10, 16);

				// When bit 15 of register 57 is set, the two words of every float are swapped in
				// place. For example, a pair read as [A, B] becomes [B, A], so getFloat gets the
				// word order it expects whichever order the module sends.
				if ((j & 32768) != 0)
				{
					j = ReadingAM[1];
					ReadingAM[1] = ReadingAM[0];
					ReadingAM[0] = j;
					j = ReadingAM[3];
					ReadingAM[3] = ReadingAM[2];
					ReadingAM[2] = j;
					j = ReadingAM[5];
					ReadingAM[5] = ReadingAM[4];
					ReadingAM[4] = j;
					j = ReadingAM[7];
					ReadingAM[7] = ReadingAM[6];
					ReadingAM[6] = j;
					j = ReadingAM[9];
					ReadingAM[9] = ReadingAM[8];
					ReadingAM[8] = j;
					j = ReadingAM[11];
					ReadingAM[11] = ReadingAM[10];
					ReadingAM[10] = j;
					j = ReadingAM[13];
					ReadingAM[13] = ReadingAM[12];
					ReadingAM[12] = j;
					j = ReadingAM[15];
					ReadingAM[15] = ReadingAM[14];
					ReadingAM[14] = j;
				}


				// Each reading is formatted with two decimals, so 23.456 becomes "23.46". With no
				// format provider given, the decimal separator follows the thread culture set in
				// the constructor.
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 0));

				// Bit 13 (8192) of the pair's status word picks the suffix: set gives mV and clear
				// gives °C. Both inputs of a pair therefore always share a unit.
				if ((StReading[0] & 8192) != 0)
					TextBoxMisuraFloat1.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat1.Text = temperatura + " °C";
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 2));
				if ((StReading[0] & 8192) != 0)
					TextBoxMisuraFloat2.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat2.Text = temperatura + " °C";
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 4));
				if ((StReading[1] & 8192) != 0)
					TextBoxMisuraFloat3.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat3.Text = temperatura + " °C";
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 6));
				if ((StReading[1] & 8192) != 0)
					TextBoxMisuraFloat4.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat4.Text = temperatura + " °C";
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 8));
				if ((StReading[2] & 8192) != 0)
					TextBoxMisuraFloat5.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat5.Text = temperatura + " °C";
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 10));
				if ((StReading[2] & 8192) != 0)
					TextBoxMisuraFloat6.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat6.Text = temperatura + " °C";
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 12));
				if ((StReading[3] & 8192) != 0)
					TextBoxMisuraFloat7.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat7.Text = temperatura + " °C";
				temperatura = string.Format("{0:0.00}", getFloat(ref ReadingAM, 14));
				if ((StReading[3] & 8192) != 0)
					TextBoxMisuraFloat8.Text = temperatura + " mV";
				else
					TextBoxMisuraFloat8.Text = temperatura + " °C";

				pBarReading.Value = 66;

				// reading giunto freddo
				ReadingCG = new int[0]; // delete array
				ReadingCG = new int[5];
				// Registers 27 to 30 carry one cold-junction value per pair, as signed tenths, and
				// each value is shown on both inputs of its pair. For example, 235 gives 23.5, and
				// 65286 becomes -250 through getint, which gives -25.
				ReadingCG = mRtu.Read_Holding_Registers(27, 4);
				temperatura = Conversions.ToString((double)getint(ReadingCG[0]) / 10);
				TextBoxGiuntofreddo1.Text = temperatura + " °C";
				TextBoxGiuntofreddo2.Text = temperatura + " °C";
				temperatura = Conversions.ToString((double)getint(ReadingCG[1]) / 10);
				TextBoxGiuntofreddo3.Text = temperatura + " °C";
				TextBoxGiuntofreddo4.Text = temperatura + " °C";
				temperatura = Conversions.ToString((double)getint(ReadingCG[2]) / 10);
				TextBoxGiuntofreddo5.Text = temperatura + " °C";
				TextBoxGiuntofreddo6.Text = temperatura + " °C";
				temperatura = Conversions.ToString((double)getint(ReadingCG[3]) / 10);
				TextBoxGiuntofreddo7.Text = temperatura + " °C";
				TextBoxGiuntofreddo8.Text = temperatura + " °C";
				pBarReading.Value = 100;

				// The port is closed after every successful cycle, so the next tick reopens it
				// with whatever settings page 11 shows at that moment.
				mCom.Serial_Close();
			}
			catch (Exception ex)
			{
				// Any failure in the cycle, such as a failed read or a bad combo value, ends the
				// cycle silently. The port is closed if it is still open, so the next tick can
				// reopen it, and Timer4 keeps running.
				ProjectData.SetProjectError(ex);
				var e1 = ex;
				if (mCom.Serial_isOpen())
				{
					mCom.Serial_Close();
				}
				ProjectData.ClearProjectError();
			}

		}

		/// <summary>
		/// Rebuilds a float from two registers with the high word first, at ind, and the low word
		/// at ind + 1. An empty reply gives 0 and reads no index.
		/// </summary>
		private float getFloat(ref int[] reply, int ind)
		{
			float getFloat = 0f;
			if (reply.Length == 0)
			{
				getFloat = 0f;
			}
			else
			{
				var byteArray = new byte[4];
				// Each register is split into a high byte (/256) and a low byte (%256), laid out
				// little-endian for BitConverter. For example, reply = [16712, 0] gives the bytes
				// 00 00 48 41, read as 0x41480000 = 12.5. A register outside 0-65535 makes
				// Convert.ToByte throw OverflowException.
				byteArray[1] = Convert.ToByte(reply[ind + 1] / 256);
				byteArray[0] = Convert.ToByte(reply[ind + 1] % 256);
				byteArray[3] = Convert.ToByte(reply[ind + 0] / 256);
				byteArray[2] = Convert.ToByte(reply[ind + 0] % 256);
				getFloat = BitConverter.ToSingle(byteArray, 0);
			}
			return getFloat;
		}

		/// <summary>
		/// Treats bit 15 as the sign of a 16-bit word: 65535 gives -1, 250 stays 250.
		/// </summary>
		private int getint(int val)
		{
			int getint = 0;
			if ((val & 32768) != 0)
			{
				getint = val - 65536;
			}
			else
			{
				getint = val;
			}
			return getint;
		}

		private void Procedura_guidata_Load(object sender, EventArgs e)
		{
			// Every page is moved into tabs, so the control shows only the page of the current
			// stato. Index 0 is taken each time because RemoveAt(0) shifts the others down.
			tabs = new TabPage[Tab.TabCount];
			for (int i = 0; i <= tabs.Length - 1; i++)
			{
				tabs[i] = Tab.TabPages[0];
				Tab.TabPages.RemoveAt(0);
			}

			// The wizard opens on page 0 with Back disabled and Next enabled, and the caption of
			// the single visible tab is blanked.
			stato = 0;
			Tab.TabPages.Add(tabs[stato]);
			Tab.TabPages[0].Text = "";
			btnIndietro.Enabled = false;
			btnAvanti.Enabled = true;

			// Both search-result combos start on their first entries, None parity and 2400 baud,
			// so Timer4_Tick finds an item selected in each.
			cmbModbusParity.SelectedIndex = 0;
			cmbModbusBaud.SelectedIndex = 0;
			txtStato.Text = My.Resources.Resources.StNonConnesso;

			// The working directory becomes an empty string when the INI has no entry for it.
			wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "");
		}

		private void Procedura_guidata_FormClosed(object sender, FormClosedEventArgs e)
		{
			// checkConnected leaves the port open after a successful probe, so it is closed here on
			// exit.
			if (mCom.Serial_isOpen())
				mCom.Serial_Close();
		}

		private void Procedura_guidata_FormClosing(object sender, FormClosingEventArgs e)
		{
			// Closing goes ahead only if the user confirms. Otherwise e.Cancel keeps the form
			// open, and FormClosed, which closes the port, does not run.
			if (!visualizzaConfermaMsg(EasyZ8TC.My.Resources.Resources.FinePrg))
				e.Cancel = true;
		}


		/// <summary>
		/// The handlers are wired before InitializeComponent. TabPage10 must be created first,
		/// because InitializeComponent adds it as page 10 and builds the test group boxes on it;
		/// without it that setup would fail on a null page.
		/// </summary>
		public Procedura_guidata()
		{
			FormClosed += new FormClosedEventHandler(Procedura_guidata_FormClosed);
			FormClosing += new FormClosingEventHandler(Procedura_guidata_FormClosing);
			Load += new EventHandler(Procedura_guidata_Load);

			TabPage10 = new DratefenTabPage();

			// mCom and mRtu are created once here and shared by every handler and tick.
			// Timer4_Tick binds mRtu to mCom again on each cycle.
			mCom = new clsSeriale();
			mRtu = new clsModbus();
			this.tabs = new TabPage[0];
			stato = 0;
			sezMain = "CONFIGURATION";
			KeyInputType1 = "INPUT1 TYPE";
			KeyInputType2 = "INPUT2 TYPE";
			KeyInputType3 = "INPUT3 TYPE";
			KeyInputType4 = "INPUT4 TYPE";
			KeyInputType5 = "INPUT5 TYPE";
			KeyInputType6 = "INPUT6 TYPE";
			KeyInputType7 = "INPUT7 TYPE";
			KeyInputType8 = "INPUT8 TYPE";

			KeyUnit1_2 = "MEASURE UNIT INPUT 1 AND 2";
			KeyUnit3_4 = "MEASURE UNIT INPUT 3 AND 4";
			KeyUnit5_6 = "MEASURE UNIT INPUT 5 AND 6";
			KeyUnit7_8 = "MEASURE UNIT INPUT 7 AND 8";
			KeyCompensation1_2 = "COMPENSATION INPUT 1 AND 2";
			KeyCompensation3_4 = "COMPENSATION INPUT 3 AND 4";
			KeyCompensation5_6 = "COMPENSATION INPUT 5 AND 6";
			KeyCompensation7_8 = "COMPENSATION INPUT 7 AND 8";
			KeyFrequency = "FREQUENCY";

			KeyFilter1_2 = "FILTER TYPE INPUT 1 AND 2";
			KeyFilter3_4 = "FILTER TYPE INPUT 3 AND 4";
			KeyFilter5_6 = "FILTER TYPE INPUT 5 AND 6";
			KeyFilter7_8 = "FILTER TYPE INPUT 7 AND 8";

			KeyEnable1 = "ENABLE INPUT1";
			KeyEnable2 = "ENABLE INPUT2";
			KeyEnable3 = "ENABLE INPUT3";
			KeyEnable4 = "ENABLE INPUT4";
			KeyEnable5 = "ENABLE INPUT5";
			KeyEnable6 = "ENABLE INPUT6";
			KeyEnable7 = "ENABLE INPUT7";
			KeyEnable8 = "ENABLE INPUT8";

			KeyFailAction1 = "FAIL ACTION INPUT1";
			KeyFailAction2 = "FAIL ACTION INPUT2";
			KeyFailAction3 = "FAIL ACTION INPUT3";
			KeyFailAction4 = "FAIL ACTION INPUT4";
			KeyFailAction5 = "FAIL ACTION INPUT5";
			KeyFailAction6 = "FAIL ACTION INPUT6";
			KeyFailAction7 = "FAIL ACTION INPUT7";
			KeyFailAction8 = "FAIL ACTION INPUT8";

			KeyFailVault1 = "FAIL VAULT INPUT1";
			KeyFailVault2 = "FAIL VAULT INPUT2";
			KeyFailVault3 = "FAIL VAULT INPUT3";
			KeyFailVault4 = "FAIL VAULT INPUT4";
			KeyFailVault5 = "FAIL VAULT INPUT5";
			KeyFailVault6 = "FAIL VAULT INPUT6";
			KeyFailVault7 = "FAIL VAULT INPUT7";
			KeyFailVault8 = "FAIL VAULT INPUT8";

			KeyFloatingPointType = "FLOATING POINT TYPE";

			this.keyModConfiguration = "MODBUS CONFIGURATION";
			this.keyModAddr = "MODBUS ADDRESS";
			this.keyModBaud = "MODBUS BAUD";
			this.keyModParity = "MODBUS PARITY";
			this.keyModResponse = "MODBUS RESPONSE";

			VALIs = new int[0];
			dimVALIS = 0;
			wkdir = "";

			Enable1 = 0;
			Enable2 = 0;
			Enable3 = 0;
			Enable4 = 0;
			Enable5 = 0;
			Enable6 = 0;
			Enable7 = 0;
			Enable8 = 0;

			this.ra_values = new[] { "0,0,1-15", "4,0,1-15", "2,0,1-15", "6,0,1-15" };
			ra_index = 0;
			ra_addr = 0;
			ra_addr_max = 0;
			ra_total = 0;
			ra_tent = 0;
			ra_newAddr = true;
			offline = false;
			// The INI path is built from the user's Personal folder and two nested subfolders.
			// Load, the menu handlers, help and the update check all read this same file.
			inifile = Environment.GetFolderPath(Environment.SpecialFolder.Personal);
			inifile = System.IO.Path.Combine(inifile, "Dratefen");
			inifile = System.IO.Path.Combine(inifile, "EasyZ8TC");
			inifile = System.IO.Path.Combine(inifile, "Easy_Z_8TC.ini");
			try
			{
				// The language code stored in the INI, "en" when absent, sets both thread cultures
				// before InitializeComponent. An unknown code makes CreateSpecificCulture throw,
				// and the catch falls back to "en". Resources lookups pass Resources.Culture, and
				// while that is null the ResourceManager uses the CurrentUICulture set here.
				// showHelp also reuses cult to choose its help section.
				cult = clsINI.INI_LEGGI(inifile, sezGenerale, keyLang, "en");
				System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult);
				System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				var e1 = ex;
				cult = "en";
				System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult);
				System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(cult);
				ProjectData.ClearProjectError();
			}
			InitializeComponent();


			// User painting with optimized double buffering is enabled once the controls exist,
			// and UpdateStyles applies the new styles to the window.
			SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.EnableNotifyMessage | ControlStyles.OptimizedDoubleBuffer, true);
			UpdateStyles();

		}


		/// <summary>
		/// The folder is read from the INI again each time, so the dialog opens on the stored
		/// value. It is written back only when the user confirms with OK; Cancel keeps the old
		/// value.
		/// </summary>
		private void ToolStripMenuItem1_Click(object sender, EventArgs e)
		{
			wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "");
			var FolderBrowserDialog1 = new FolderBrowserDialog();
			FolderBrowserDialog1.Description = My.Resources.Resources.WorkDir;
			FolderBrowserDialog1.SelectedPath = wkdir;
			if (FolderBrowserDialog1.ShowDialog() == DialogResult.OK)
			{
				wkdir = FolderBrowserDialog1.SelectedPath;
				clsINI.INI_SCRIVI(inifile, sezGenerale, keyWkDir, wkdir);
			}
		}


		/// <summary>
		/// Stopping the search halts Timer3 and returns to stato 1 with both navigation buttons
		/// disabled, leaving the search and offline buttons of that page as the way on.
		/// </summary>
		private void btnStopRicAut_Click(object sender, EventArgs e)
		{
			Timer3.Stop();
			stato = 1;
			txtStato.Text = My.Resources.Resources.StNonConnesso;
			nuovaTab();
			btnIndietro.Enabled = false;
			btnAvanti.Enabled = false;
		}

		private void btnHelp_Click(object sender, EventArgs e)
		{
			showHelp();
		}

		/// <summary>
		/// Stopping the test halts all three timers, not only Timer4, then returns to stato 1.
		/// Unlike btnStopRicAut_Click, it leaves Back and Next enabled.
		/// </summary>
		private void Button2_Click(object sender, EventArgs e)
		{
			Timer4.Stop();
			Timer3.Stop();
			Timer2.Stop();

			stato = 1;
			txtStato.Text = My.Resources.Resources.StNonConnesso;
			btnAvanti.Enabled = true;
			btnIndietro.Enabled = true;
			nuovaTab();
		}



		/// <summary>
		/// Takes the characters at positions 1, 2 and 3 as single-digit major, minor and build
		/// numbers and skips the first character, so "v123" gives 1.2.3.0. A string shorter than
		/// four characters, or one with a non-digit in those places, throws; checkVersione catches
		/// that.
		/// </summary>
		private Version convertVersionDratefen(string s)
		{

			var v = new Version(Conversions.ToInteger(s.Substring(1, 1)), Conversions.ToInteger(s.Substring(2, 1)), Conversions.ToInteger(s.Substring(3, 1)), 0);
			return v;
		}

		private void ControllaAggiornamentoToolStripMenuItem_Click(object sender, EventArgs e)
		{
			checkVersione();
		}

		/// <summary>
		/// Both the update file location and the expected root element name come from the INI.
		/// Inside that root the reader remembers the last element name it saw and takes the text
		/// found under version and url. A root with any other name leaves both values unset.
		/// </summary>
		private void checkVersione()
		{
			Version myVersion = null;
			string myURL = "";
			try
			{

				string myLab;
				string updateFile = clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdate, "");
				using (var xmlTextReader1 = new System.Xml.XmlTextReader(updateFile))
				{
				xmlTextReader1.DtdProcessing = System.Xml.DtdProcessing.Ignore;
				xmlTextReader1.MoveToContent();
				myLab = "";

				if (xmlTextReader1.NodeType == System.Xml.XmlNodeType.Element && Operators.CompareString(xmlTextReader1.Name, clsINI.INI_LEGGI(inifile, sezGenerale, keyUpdateName, ""), false) == 0)
				{
					while (xmlTextReader1.Read())
					{
						if (xmlTextReader1.NodeType == System.Xml.XmlNodeType.Element)
							myLab = xmlTextReader1.Name;
						else if (xmlTextReader1.NodeType == System.Xml.XmlNodeType.Text && xmlTextReader1.HasValue)
						{
							if (Operators.CompareString(myLab, "version", false) == 0)
							{
								myVersion = convertVersionDratefen(xmlTextReader1.Value);
							}
							else if (Operators.CompareString(myLab, "url", false) == 0)
								myURL = xmlTextReader1.Value;
						}
					}
				}
				xmlTextReader1.Close();
				}
				var myCurVersion = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version;
				// Version.CompareTo returns 1 for a null argument, so when no version element was
				// found the user is told the program is up to date. Only a strictly newer version
				// offers to open myURL.
				if (myCurVersion.CompareTo(myVersion) < 0)
				{
					if (visualizzaConfermaMsg(My.Resources.Resources.nuovaVersione))
					{
						// Process.Start passes the url text to the shell. If it fails, for example
						// with an empty url, the catch below shows the update error.
						Process.Start(myURL);
					}
				}
				else
				{
					visualizzaMsg(My.Resources.Resources.versioneAggiornata);
				}

			}
			catch (Exception ex)
			{
				// Any failure in reading, parsing or comparing is reported with the Aggiornamento
				// message and the exception itself, and the form carries on.
				ProjectData.SetProjectError(ex);
				var e1 = ex;
				visualizzaMsgErrore(My.Resources.Resources.Aggiornamento, e1);
				ProjectData.ClearProjectError();
			}

		}

		private void stato12()
		{
			// Index 0 of cmbMBon (DIP switch) disables the new Modbus settings.
			if (cmbMBon.SelectedIndex == 0)
			{
				NumericUpDownModbusNewAddr.Enabled = false;
				ComboBoxNewBaud.Enabled = false;
				ComboBoxNewParity.Enabled = false;
				NumericUpDownModbusDelayResponse.Enabled = false;
			}
			else
			{
				NumericUpDownModbusNewAddr.Enabled = true;
				ComboBoxNewBaud.Enabled = true;
				ComboBoxNewParity.Enabled = true;
				NumericUpDownModbusDelayResponse.Enabled = true;
			}
		}

		/// <summary>
		/// If cmbMBon is on index 0, the ten switch images and their labels are hidden and
		/// LabelBaud and LabelAddr are shown. Any other index shows the switches and hides those
		/// two labels.
		/// </summary>
		private void stato6()
		{
			if (Conversions.ToBoolean(cmbMBon.SelectedIndex == 0))
			{
				labelSwitchAddr1.Visible = false;
				labelSwitchAddr2.Visible = false;
				labelSwitchAddr3.Visible = false;
				labelSwitchAddr4.Visible = false;
				labelSwitchAddr5.Visible = false;
				labelSwitchAddr6.Visible = false;
				labelSwitchAddr7.Visible = false;
				labelSwitchAddr8.Visible = false;
				labelSwitchAddr9.Visible = false;
				labelSwitchAddr10.Visible = false;
				picSwitchAddr1.Visible = false;
				picSwitchAddr2.Visible = false;
				picSwitchAddr3.Visible = false;
				picSwitchAddr4.Visible = false;
				picSwitchAddr5.Visible = false;
				picSwitchAddr6.Visible = false;
				picSwitchAddr7.Visible = false;
				picSwitchAddr8.Visible = false;
				picSwitchAddr9.Visible = false;
				picSwitchAddr10.Visible = false;

				LabelBaud.Visible = true;
				LabelAddr.Visible = true;

			}
			else
			{
				labelSwitchAddr1.Visible = true;
				labelSwitchAddr2.Visible = true;
				labelSwitchAddr3.Visible = true;
				labelSwitchAddr4.Visible = true;
				labelSwitchAddr5.Visible = true;
				labelSwitchAddr6.Visible = true;
				labelSwitchAddr7.Visible = true;
				labelSwitchAddr8.Visible = true;
				labelSwitchAddr9.Visible = true;
				labelSwitchAddr10.Visible = true;
				picSwitchAddr1.Visible = true;
				picSwitchAddr2.Visible = true;
				picSwitchAddr3.Visible = true;
				picSwitchAddr4.Visible = true;
				picSwitchAddr5.Visible = true;
				picSwitchAddr6.Visible = true;
				picSwitchAddr7.Visible = true;
				picSwitchAddr8.Visible = true;
				picSwitchAddr9.Visible = true;
				picSwitchAddr10.Visible = true;

				LabelBaud.Visible = false;
				LabelAddr.Visible = false;

			}
		}


		/// <summary>
		/// The help file is expected next to the executable. The keyword comes from the INI section
		/// named sezHelp plus the language code, under the current stato number, so stato 6 looks
		/// up key "6". If showing help with that keyword throws, the file is opened without one.
		/// </summary>
		private void showHelp()
		{
			string helpHTML = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Application.ExecutablePath), My.Resources.Resources.HelpFile);
			try
			{
				string helpFragment = clsINI.INI_LEGGI(inifile, sezHelp + cult, string.Format("{0}", stato), "");
				Help.ShowHelp(this, helpHTML, HelpNavigator.KeywordIndex, helpFragment);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				var e1 = ex;
				Help.ShowHelp(this, helpHTML);
				ProjectData.ClearProjectError();
			}
		}


		/// <summary>
		/// Rebuilds the port list in descending string order. Sorting and then reversing COM1,
		/// COM10 and COM3 gives COM3, COM10, COM1.
		/// </summary>
		private void Timer2_action()
		{
			string[] ttyPortsElencoAppo;
			int cp;
			try
			{
				cp = cmbModbusCom.SelectedIndex;
				ttyPortsElencoAppo = mCom.Get_Serial(); // riempie.. ricerca porte
				Array.Sort(ttyPortsElencoAppo);
				Array.Reverse(ttyPortsElencoAppo);
				cmbModbusCom.Items.Clear();
				var loopTo = Information.UBound(ttyPortsElencoAppo);
				for (int p = 0; p <= loopTo; p++)
					cmbModbusCom.Items.Add(ttyPortsElencoAppo[p]);
				if (ttyPortsElencoAppo.Length > 0)
				{
					// The previous index is restored by position, not by name, so if ports were
					// added or removed the selection may land on a different port. An index past
					// the end of the new list throws, and the catch leaves the combo with no
					// selection. An empty list skips the restore.
					cmbModbusCom.SelectedIndex = cp;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				var e1 = ex;
				ProjectData.ClearProjectError();
			}
		}


		/// <summary>
		/// Timer2 ticks every 3000 ms, as set in InitializeComponent. While it runs, the port list
		/// keeps up with ports being added or removed.
		/// </summary>
		private void Timer2_Tick_1(object sender, EventArgs e)
		{
			Timer2_action();
		}

	}
}
