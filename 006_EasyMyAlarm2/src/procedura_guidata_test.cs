/*
 * Polls the control unit over Modbus RTU, shows its readings on the test page of the guided
 * procedure, and writes single values or commands back from the buttons on that page. On each tick
 * of timerTest, timerTest_Action reads a fixed series of holding-register blocks through mRtu. It
 * decodes each block into the clock, GSM level, digital inputs and outputs, counters and
 * totalizers, hour counters, temperature, analog inputs, IMEI and password, and, when their group
 * boxes are visible, sunrise, sunset and position, advancing pBarTest as it goes. The poll does
 * not open the port itself: it uses whatever mCom and mRtu are connected to. The writing methods
 * close and reopen mCom at 115200 baud, 8 data bits, no parity and one stop bit, then set mRtu to
 * address 1 with one retry before writing. Every empty reply or exception ends in sendTestError,
 * which stops polling, closes the port, shows the error and moves the wizard to the next tab with
 * stato set to 6.
 */
using System;
using System.IO.Ports;
using System.Windows.Forms;

using Controlli;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        #region --- Private methods ---

        /// <summary>
        /// esecuzione del procedimento guidato.
        /// legge tutti i dati dalla centralina e aggiorna la gss
        /// </summary>
		private void timerTest_Action()
		{
			try
            {
				// The bar restarts from zero on every poll, so a value below 100 shows how far the
				// last cycle got before it stopped.
				pBarTest.Value = 0;
				int[] regs;
                int valore;

				//--- lettura data e orario di sistema ---
				int start = registri.getRegFromLabel("data_ora");
				// Four clock registers: the year in the first, the month in the low byte of the
				// second, then day and hour in the low and high bytes of the third, and minute and
				// second in the low and high bytes of the fourth.
				regs = mRtu.Read_Holding_Registers(start, 4);
				// An empty array is how a failed or unanswered read shows up here; each block
				// below checks it the same way and aborts the whole poll on the first failure.
				if (regs.Length == 0) 
				{
					sendTestError(null);
					return;
				}
				// Example: a third register of 0x0E15 gives day 0x15 = 21 and hour 0x0E = 14.
				// Out-of-range fields make the DateTime constructor throw
				// ArgumentOutOfRangeException, and the catch at the end of the method handles it.
				DateTime Primitiva= new DateTime(regs[0],regs[1] & 0xFF,(regs[2] & 0xFF),((regs[2] & 0xFF00)>>8),(regs[3] & 0xFF),((regs[3] & 0xFF00) >> 8));
                dateTimeRTC.Value = Primitiva;

				//--- lettura valore gsm ---
                start = registri.getRegFromLabel("gsm_level");
                regs = mRtu.Read_Holding_Registers(start, 1);
                if (regs.Length == 0)
				{
					sendTestError(null);
					return;
				}
				valore = regs[0];
				textBoxGSMValue.Text = valore.ToString();
                // The level is scaled so that 7 fills the bar: a reading of 5 gives 500 / 7 = 71
                // with integer division. Math.Min keeps readings above 7 from going past the bar's
                // Maximum.
                pBarGSM.Value = Math.Min((valore * 100) / 7, pBarGSM.Maximum);
                pBarTest.Value = 10;

                //--- lettura input digitali ---
                start = registri.getRegFromLabel("digin");
                // Two registers: the first holds the digital inputs and the second holds the
                // output states used further down, so a single read serves both blocks.
                regs = mRtu.Read_Holding_Registers(start, 2);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
				// IN1 to IN4 map to bits 0 to 3 of the first register; a set bit shows the
				// led_acceso image and a clear bit shows led_spento.
				if ((regs[0] & 0x001)==0)
					Led_IN1.BackgroundImage = Properties.Resources.led_spento;
				else
					Led_IN1.BackgroundImage = Properties.Resources.led_acceso;
				if ((regs[0] & 0x002)==0)
					Led_IN2.BackgroundImage = Properties.Resources.led_spento;
				else
					Led_IN2.BackgroundImage = Properties.Resources.led_acceso;
				if ((regs[0] & 0x004)==0)
					Led_IN3.BackgroundImage = Properties.Resources.led_spento;
				else
					Led_IN3.BackgroundImage = Properties.Resources.led_acceso;
				if ((regs[0] & 0x008)==0)
					Led_IN4.BackgroundImage = Properties.Resources.led_spento;
				else
					Led_IN4.BackgroundImage = Properties.Resources.led_acceso;
                pBarTest.Value = 20;

                //--- lettura output digitali ---
				if ((regs[1] & 0x4000)==0)
				{
					Led_OUT1.BackgroundImage = Properties.Resources.led_spento;
					// OUT1 is bit 14 (0x4000) of the second register. led1_status keeps the state
					// last read, and buttonSetOut1_Click uses it to pick the image it shows before
					// toggling.
					led1_status = false;
				}
				else
				{
					Led_OUT1.BackgroundImage = Properties.Resources.led_acceso;
					led1_status = true;
				}
				// OUT2 is bit 15 (0x8000) of the same register and is cached in led2_status in the
				// same way.
				if ((regs[1] & 0x8000) == 0)
				{
					Led_OUT2.BackgroundImage = Properties.Resources.led_spento;
					led2_status = false;
				}
				else
				{
					Led_OUT2.BackgroundImage = Properties.Resources.led_acceso;
					led2_status = true;
				}
                pBarTest.Value = 30;

				//--- lettura contatori e totalizzatori ---
                int[] appoggio = new int[2];
				// The block starts at the label totalizzatore1 and holds eight 32-bit values that
				// alternate totalizer and counter: Tot1, Cont1, Tot2, Cont2 and so on up to Cont4.
				start = registri.getRegFromLabel("totalizzatore1");
                // 16 registers are 8 values of two registers each. The offsets 0, 2, 4 … 14 below
                // must stay in step with this count.
                regs = mRtu.Read_Holding_Registers(start, 16);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
                //---01
                Array.Copy(regs, 0, appoggio, 0, 2);
                // Each value's register pair is first copied into appoggio at index 0, and
                // registroToInt32 then combines the pair from that position.
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
                TextBoxTot1.Text = valore.ToString();
                pBarTest.Value = 35;
				//---11
                Array.Copy(regs, 2, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
				TextBoxCont1.Text = valore.ToString();
                pBarTest.Value = 40;
				//---02
                Array.Copy(regs, 4, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
				TextBoxTot2.Text = valore.ToString();
                pBarTest.Value = 45;
				//---12
                Array.Copy(regs, 6, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
				TextBoxCont2.Text = valore.ToString();
                pBarTest.Value = 50;
				//---03
                Array.Copy(regs, 8, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
				TextBoxTot3.Text = valore.ToString();
                pBarTest.Value = 55;
				//---13
                Array.Copy(regs, 10, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
				TextBoxCont3.Text = valore.ToString();
                pBarTest.Value = 60;
				//---04
                Array.Copy(regs, 12, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
                TextBoxTot4.Text = valore.ToString();
                pBarTest.Value = 65;
				//---14
                Array.Copy(regs, 14, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
				TextBoxCont4.Text = valore.ToString();
                pBarTest.Value = 70;

				//--- lettura contaore ---
				start = registri.getRegFromLabel("valore_Hours1");
                // Four hour counters of two registers each. Each value is a count of seconds that
                // secondiToContaore splits into days, hours, minutes and seconds.
                regs = mRtu.Read_Holding_Registers(start, 8);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
                //---hours1
                Array.Copy(regs, 0, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
                secondiToContaore(ref txtboxHours1G, ref txtboxHours1H, ref txtboxHours1M, ref txtboxHours1S, valore);
                //---hours2
                Array.Copy(regs, 2, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
                secondiToContaore(ref txtboxHours2G, ref txtboxHours2H, ref txtboxHours2M, ref txtboxHours2S, valore);
                //---hours3
                Array.Copy(regs, 4, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
                secondiToContaore(ref txtboxHours3G, ref txtboxHours3H, ref txtboxHours3M, ref txtboxHours3S, valore);
                //---hours4
                Array.Copy(regs, 6, appoggio, 0, 2);
                valore = EasyUtil.registroToInt32(ref appoggio, 0);
                secondiToContaore(ref txtboxHours4G, ref txtboxHours4H, ref txtboxHours4M, ref txtboxHours4S, valore);

                //--- Lettura unita di misura della temperatura
                start = registri.getRegFromLabel("temp_unit");
                regs = mRtu.Read_Holding_Registers(start, 1);
                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}

                // Bit 0 of temp_unit chooses the unit label: a set bit shows the Fahrenheit
                // resource, and a clear bit shows Celsius.
                if ((regs[0] & 0x1) == 1)
                {
                    labelTempUnitTest.Text = Properties.Resources.Fahrenheit;
                }
                else
                {
                    labelTempUnitTest.Text = Properties.Resources.Celsius;
                }

                //--- Lettura valore della temperatura
                start = registri.getRegFromLabel("temperatura");
                regs = mRtu.Read_Holding_Registers(start, 1);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}

                // The cast to Int16 reads the register as signed in the default unchecked context,
                // and dividing by 10.0 gives tenths of a degree. For example, 235 shows 23.5 and
                // 0xFFF6 becomes -10, which shows -1.
                textBoxTemperaturaTest.Text = ((Int16)regs[0] / 10.0).ToString();

				//--- lettura flags ingressi analogici ---
                //---analogico 1
				start = registri.getRegFromLabel("AI1_flags");
                regs = mRtu.Read_Holding_Registers(start, 1);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}

                // Bit 0 of the flags picks the unit of the raw reading: a clear bit gives "mA" and
                // a set bit gives "V".
                if ((regs[0] & 0x1)==0)
                    labelAnIn1Misura.Text = "mA";
                else
                    labelAnIn1Misura.Text = "V";

                // Bits 8 to 11 give the number of decimals for the scaled value, from 0 to 15. For
                // example, flags 0x0201 mean "V" with 2 decimals. This must be set before the
                // value read below, because the value is divided by 10 raised to these
                // DecimalPlaces.
                NumBoxAnIn1Tecnica.DecimalPlaces = (regs[0] & 0x0F00) >> 8; 
                //---analogico 2
				start = registri.getRegFromLabel("AI2_flags");
                regs = mRtu.Read_Holding_Registers(start, 1);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}

                if ((regs[0] & 0x1) == 0)
                    labelAnIn2Misura.Text = "mA";
                else
                    labelAnIn2Misura.Text = "V";

                NumBoxAnIn2Tecnica.DecimalPlaces = (regs[0] & 0x0F00) >> 8; 

                //--- lettura valori ingressi analogici
                pBarTest.Value = 80;
                //---valore analogico 1
				start = registri.getRegFromLabel("anin1puro");
                regs = mRtu.Read_Holding_Registers(start, 2);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}

                // Two signed registers per input. The first is the raw reading in thousandths
                // (12345 shows 12.345). The second is the scaled value: with 2 decimals, 1500
                // shows 15.00.
                NumBoxAnIn1.Value = ((Int16)regs[0]) / ((decimal)1000);
                NumBoxAnIn1Tecnica.Value = ((Int16)regs[1]) / (decimal)EasyUtil.power(10, NumBoxAnIn1Tecnica.DecimalPlaces);
                // The second analog input repeats the same decoding with the AI2 flags read above.
                pBarTest.Value = 90;
                //---valore analogico 2
                start = registri.getRegFromLabel("anin2puro");
                regs = mRtu.Read_Holding_Registers(start, 2);

                if (regs.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
                
                NumBoxAnIn2.Value = ((Int16)regs[0]) / ((decimal)1000);
                NumBoxAnIn2Tecnica.Value = ((Int16)regs[1]) / (decimal)EasyUtil.power(10, NumBoxAnIn2Tecnica.DecimalPlaces);
                
                //--- lettura dati cpu ---
                start = registri.getRegFromLabel("IMEI");
				// The IMEI takes 8 registers, and registroToStringa turns them into text given the
				// same count of 8.
				regs = mRtu.Read_Holding_Registers(start, 8);

                if (regs.Length == 0)
				{
					sendTestError(null);
					return;
				}
				textBoxIMEI.Text = EasyUtil.registroToStringa(8, ref regs);

                start = registri.getRegFromLabel("password_myalm");
				// Four registers of password text are decoded the same way as the IMEI.
				regs = mRtu.Read_Holding_Registers(start, 4);

                if (regs.Length == 0)
				{
					sendTestError(null);
					return;
				}
				textBoxPWTest.Text = EasyUtil.registroToStringa(4, ref regs);

                //--- lettura alba e tramonto
                if (groupBoxTestAlbaTram.Visible)
                {
                    // These registers are read from the fixed address 12 and not through registri,
                    // and only while the sunrise and sunset group box is visible. The block holds
                    // two 32-bit values, the first at offset 0 and the second at offset 2.
                    regs = mRtu.Read_Holding_Registers(12, 4);

                    if (regs.Length == 0)
                    {
                        sendTestError(null);
                        return;
                    }

                    // Each value is a count of seconds added to midnight of 1 January 1970, with
                    // no time-zone conversion, and only the hour and minute are shown. For
                    // example, 23700 seconds shows 6:35.
                    DateTime epoch = new DateTime(1970, 1, 1, 0, 0, 0, 0);
                    epoch = epoch.AddSeconds(EasyUtil.registroToInt32(ref regs, 0));
                    textBoxAlba.Text = epoch.Hour.ToString() + ":" + epoch.Minute.ToString();

                    epoch = new DateTime(1970, 1, 1, 0, 0, 0, 0);
                    epoch = epoch.AddSeconds(EasyUtil.registroToInt32(ref regs, 2));
                    textBoxTramonto.Text = epoch.Hour.ToString() + ":" + epoch.Minute.ToString();
                }

                //--- leggo la posizione
                if (groupBoxTestPosition.Visible)
                {
                    // Fixed address 1382, read only while the position group box is visible.
                    // regToFloat decodes latitude from registers 0–1 and longitude from registers
                    // 2–3.
                    regs = mRtu.Read_Holding_Registers(1382, 4);

                    if (regs.Length == 0)
                    {
                        sendTestError(null);
                        return;
                    }

                    textBoxLat.Text = EasyUtil.regToFloat(ref regs, 0).ToString();
                    textBoxLong.Text = EasyUtil.regToFloat(ref regs, 2).ToString();
                }

                // The bar reaches 100 only when every read in the cycle has succeeded.
                pBarTest.Value = 100;
			}
            catch (Exception er)
            {
                // This also receives exceptions raised by decoding, such as an invalid clock date
                // or a progress value outside the bar's range, and passes the exception on to the
                // error message.
                sendTestError(er);
            }
		}

        
        private void timerTest_Tick(object sender, System.EventArgs e)
		{
			// Each tick runs one complete read cycle; a failure inside it stops the timer through
			// sendTestError.
			timerTest_Action();
		}

        /// <summary>
        /// Common failure path for polling and writing. Callers pass null when the device gave an
        /// empty reply and pass the exception when one was thrown.
        /// </summary>
        private void sendTestError(Exception ex)
        {
            timerTest.Stop();
            // Errors while closing are ignored so that the message and the tab change below still
            // happen.
            if (mCom.Serial_isOpen()) {
                try {
                    mCom.Serial_Close();
                } catch (Exception) { }
            }

            EasyUtil.visualizzaMsgErrore(Properties.Resources.testErr, this, ex);
            // stato is set before nuovaTab is called, and both navigation buttons stay disabled
            // after the error.
            stato = 6;
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = false;
            nuovaTab();
        }

		/// <summary>
		/// Locks navigation and the configuration group and stops polling. It then hands the work
		/// to timerDel, so the log clean runs on that timer's tick and not inside this click.
		/// </summary>
		private void buttonCleanLog_Click(object sender, EventArgs e)
		{
            this.btnIndietro.Enabled = false;
            ButtonHome.Enabled = false;
            groupBoxTestCfg.Enabled = false;

			timerTest.Stop();
			this.timerDel.Start();
		}

        /// <summary>
        /// Invia il comando di pulizia alla scheda. 
        /// </summary>
        private void sendCleanLog()
        {
            try
            {
                pBarTest.Value = 0;

                //--- Cancellazione log centralina ---
                if (mCom.Serial_isOpen())
                    mCom.Serial_Close();

                // The port is closed and reopened before each command, so the write starts on a
                // freshly opened connection.
                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);

                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1;
                mRtu.Address = 1;
                // This timeout is 1000 ms; the other write methods in this file use 500 ms.
                mRtu.Timeout = 1000;

                if (mCom.Serial_isOpen())
                {
                    // DTR and RTS are raised only after the port has opened. If it did not open,
                    // the error path runs and nothing is written.
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                }
                else
                {
                    sendTestError(null);
                    return;
                }

                //--- reset scheda di default
                byte[] risp = mRtu.Write_Single_Register(9000, 0x10);
                if (risp.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
                attesaInutile(ref pBarTest, 0, 100, 15);

                //--- esci da modalita di manutenzione
                risp = mRtu.Write_Single_Register(9000, 0x01);
                if (risp.Length == 0)
				{
                    sendTestError(null);
                    return;
				}

                // The success message is shown only after both writes have been answered.
                EasyUtil.visualizzaMsg(Properties.Resources.delFlashOk, this);
            }
            catch (Exception er)
            {
                sendTestError(er);
            }
        }

        #region --- Procedimenti guidati ---
        /// <summary>
        /// Salva il valore di un dato dentro la scheda.
        /// </summary>
        /// <param name="reg">Registro su cui si va a scrivere</param>
        /// <param name="valore">Valore dentro al registro</param>
        private void saveTestValue(int reg, int valore)
        {
            // Writes one 32-bit value as a pair of registers at reg. Callers pass the same
            // register labels that the poll decodes, so a saved value appears at the next read.
            try
            {
                if (mCom.Serial_isOpen())
                    mCom.Serial_Close();

                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);

                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1;
                mRtu.Address = 1;
                mRtu.Timeout = 500;

                if (mCom.Serial_isOpen())
                {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                }
                else
                {
                    sendTestError(null);
                    return;
                }

                int[] val = new int[2];
                byte[] risp;
                // int32ToRegistro splits valore into val[0] and val[1], and the write below sends
                // both with a count of 2.
                EasyUtil.int32ToRegistro(valore, ref val, 0);
                risp = mRtu.Write_Multiple_Register(reg, 2, ref val);
                if (risp.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
            }
            catch (Exception er)
            {
                sendTestError(er);
            }
        }

        /// <summary>
        /// Salva la data e l'ora dentro la scheda.
        /// </summary>
        /// <param name="data">Data da salvare</param>
        private void saveTestDateTime(DateTime data)
        {
            // Sends a five-register command block to register 9000: the code 0x06 followed by the
            // date and time.
            try
            {
                if (mCom.Serial_isOpen())
                    mCom.Serial_Close();

                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);

                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1;
                mRtu.Address = 1;
                mRtu.Timeout = 500;

                if (mCom.Serial_isOpen())
                {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                }
                else
                {
                    sendTestError(null);
                    return;
                }

                int[] val = new int[5];
                byte[] risp;
                val[0] = 0x06;
                val[1] = data.Year;
                val[2] = data.Month;
                // The day and hour, and the minute and second, are packed into single registers as
                // the low and high byte, the same layout the poll decodes. For 21 March at
                // 14:05:30, this register is 21 + (14 << 8) = 3605 and the next is 5 + (30 << 8) =
                // 7685.
                val[3] = data.Day + (data.Hour << 8);
                val[4] = data.Minute + (data.Second << 8); ;
                risp = mRtu.Write_Multiple_Register(9000, 5, ref val);
                if (risp.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
            }
            catch (Exception er)
            {
                sendTestError(er);
            }
        }

        /// <summary>
        /// Imposta il contatore numero 1
        /// </summary>
		private void buttonSetCont1_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			// Text that is not an integer, for example an empty box before the first poll,
			// starts the dialog at 0. Polling is stopped for the length of the dialog and the
			// write, and is restarted even when the dialog is cancelled.
			int valore;
			int.TryParse(TextBoxCont1.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Contatore + " 1", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				// valore is read from the dialog after ShowDialog returns OK, and only then is it
				// written through saveTestValue to the contatore1 pair.
				valore = form.valore;
				int start = registri.getRegFromLabel("contatore1");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il contatore numero 2
        /// </summary>
        private void buttonSetCont2_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			int valore;
			// Same flow as the counter 1 handler, writing to the register pair labelled
			// contatore2.
			int.TryParse(TextBoxCont2.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Contatore + " 2", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				valore = form.valore;
				int start = registri.getRegFromLabel("contatore2");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il contatore numero 3
        /// </summary>
        private void buttonSetCont3_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			int valore;
			// Same flow as the counter 1 handler, writing to the register pair labelled
			// contatore3.
			int.TryParse(TextBoxCont3.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Contatore + " 3", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				valore = form.valore;
				int start = registri.getRegFromLabel("contatore3");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il contatore numero 4
        /// </summary>
        private void buttonSetCont4_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			int valore;
			// Same flow as the counter 1 handler, writing to the register pair labelled
			// contatore4.
			int.TryParse(TextBoxCont4.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Contatore + " 4", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				valore = form.valore;
				int start = registri.getRegFromLabel("contatore4");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il totalizzatore numero 1
        /// </summary>
        private void buttonSetTot1_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			int valore;
			// Same flow as the counter handlers. totalizzatore1 is also where the poll's
			// 16-register block starts, so the value written here is the first pair that block
			// shows.
			int.TryParse(TextBoxTot1.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Totalizzatore + " 1", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				valore = form.valore;
				int start = registri.getRegFromLabel("totalizzatore1");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il totalizzatore numero 2
        /// </summary>
        private void buttonSetTot2_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			int valore;
			// Same flow as totalizer 1, writing to the register pair labelled totalizzatore2.
			int.TryParse(TextBoxTot2.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Totalizzatore + " 2", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				valore = form.valore;
				int start = registri.getRegFromLabel("totalizzatore2");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il totalizzatore numero 3
        /// </summary>
        private void buttonSetTot3_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			int valore;
			// Same flow as totalizer 1, writing to the register pair labelled totalizzatore3.
			int.TryParse(TextBoxTot3.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Totalizzatore + " 3", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				valore = form.valore;
				int start = registri.getRegFromLabel("totalizzatore3");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il totalizzatore numero 4
        /// </summary>
        private void buttonSetTot4_Click(object sender, EventArgs e)
		{
			timerTest.Stop();
			int valore;
			// Same flow as totalizer 1, writing to the register pair labelled totalizzatore4.
			int.TryParse(TextBoxTot4.Text, out valore);
			frmSetTest form = new frmSetTest(Properties.Resources.Totalizzatore + " 4", valore);
			if (form.ShowDialog() == DialogResult.OK)
			{
				valore = form.valore;
				int start = registri.getRegFromLabel("totalizzatore4");
				saveTestValue(start, valore);
				form.Close();
			}
			timerTest.Start();
		}

        /// <summary>
        /// Cambia lo stato alla uscita OUT1
        /// </summary>
        private void buttonSetOut1_Click(object sender, EventArgs e)
		{
			// The image is flipped from led1_status before the device answers, while led1_status
			// itself is left unchanged. The next poll sets both from the state the device reports.
			if (led1_status)
				Led_OUT1.BackgroundImage = Properties.Resources.led_spento;
			else
				Led_OUT1.BackgroundImage = Properties.Resources.led_acceso;
			// Polling is paused so that the toggle command does not share the port with a read
			// cycle.
			timerTest.Stop();
			toggleDout(1);
			timerTest.Start();
		}

        /// <summary>
        /// Cambia lo stato alla uscita OUT2
        /// </summary>
        private void buttonSetOut2_Click(object sender, EventArgs e)
		{
			// Same as OUT1, using led2_status and output number 2.
			if (led2_status)
				Led_OUT2.BackgroundImage = Properties.Resources.led_spento;
			else
				Led_OUT2.BackgroundImage = Properties.Resources.led_acceso;
			timerTest.Stop();
			toggleDout(2);
			timerTest.Start();
		}

        /// <summary>
        /// Imposta il toggle sulla determinata uscita desiderata.
        /// </summary>
        /// <param name="num_out">Numero uscita digitale da gestire.</param>
        private void toggleDout(int num_out)
        {
            try
            {
                if (mCom.Serial_isOpen())
                    mCom.Serial_Close();

                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);

                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1;
                mRtu.Address = 1;
                mRtu.Timeout = 500;

                if (mCom.Serial_isOpen())
                {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                }
                else
                {
                    sendTestError(null);
                    return;
                }

                // Three-register command block for register 9000: the first and third words are
                // fixed, and the middle word depends on num_out.
                int[] val = new int[3];
                byte[] risp;
                val[0] = 0x0020;
                val[2] = 0x0200;
                if (num_out == 1)
                {
                    val[1] = 0x40;
                }
                else if (num_out == 2)
                {
                    val[1] = 0x4000;
                }
                else
                {
                    sendTestError(null);
                    return;
                }

                risp = mRtu.Write_Multiple_Register(9000, 3, ref val);
                if (risp.Length == 0)
				{
                    sendTestError(null);
                    return;
				}
            }
            catch (Exception er)
            {
                sendTestError(er);
            }
        }

        /// <summary>
        /// Resetta la password usando gli ultimi 4 numeri del imei
        /// </summary>
        private void buttonResetPassword_Click(object sender, EventArgs e)
		{
			try
			{
				// This handler does not stop timerTest. It reopens the port with the same settings
				// as the other write methods.
				if (mCom.Serial_isOpen())
					mCom.Serial_Close();

				mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);

				mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1;
                mRtu.Address = 1;
                mRtu.Timeout = 500;

				if (mCom.Serial_isOpen())
				{
					mCom.setDTR(true);
					mCom.setRTS(true);
				}
				else
				{
					sendTestError(null); 
					return;
				}

				int[] val = new int[8];
				int start = 0;

				start = registri.getRegFromLabel("IMEI");
                // The IMEI is read fresh from the device, not taken from the text box, so the new
                // password matches the unit that is connected.
                val = mRtu.Read_Holding_Registers(start, 8);
				if (val.Length == 0)
				{
					sendTestError(null);
					return;
				}	
				// val is rewritten in place with the password registers built from the last four
				// IMEI characters.
				extractPasswordFromImei(ref val);

				if (val.Length == 0)
				{
					sendTestError(null);
					return;
				}

				start = registri.getRegFromLabel("password_myalm");
                // The write is given a count of 4, so the password field receives the four
                // registers that extractPasswordFromImei just filled.
                byte[] risp = mRtu.Write_Multiple_Register(start, 4, ref val);
				if (risp.Length == 0)
				{
					sendTestError(null);
					return;
				}
			}
			catch (Exception er)
			{
				sendTestError(er);
			}

		}

        /// <summary>
        ///  estrae la password dal imei
        /// </summary>
        /// <param name="val">imei in bit a 16</param>
		private void extractPasswordFromImei(ref int[] val)
		{
			// For example, an IMEI string of "356938035643809" gives the password "3809". A string
			// shorter than four characters makes Substring throw, and the caller's catch handles
			// it.
			string imei = EasyUtil.registroToStringa(8, ref val);
			string pw = imei.Substring(imei.Length - 4, 4);			
			EasyUtil.stringaToRegistro(pw, 4, ref val, 0);
		}

        #endregion

        /// <summary>
        /// Timer che lancia la funzione di invio del comando di pulizia log.
        /// </summary>
        private void timerDel_Tick(object sender, EventArgs e)
		{
			// The timer is stopped first so that the clean runs only once. The form is then closed
			// whether sendCleanLog finished or reported an error.
			timerDel.Stop();
			EasyUtil.visualizzaMsg(Properties.Resources.attendere, this);
			sendCleanLog();
			this.Close();
		}

        /// <summary>
        /// Converte un intero in secondi a 4 numeri diversi.
        /// </summary>
        /// <param name="g">Giorni</param>
        /// <param name="h">Ore</param>
        /// <param name="m">Minuti</param>
        /// <param name="s">Secondi</param>
        /// <param name="val">Valore in secondi</param>
        void secondiToContaore(ref TextBox g, ref TextBox h, ref TextBox m, ref TextBox s, int val)
        {
            // Splits a count of seconds with integer division and remainders. For example, 93784
            // gives 1 day, leaving 7384, then 2 hours, leaving 184, then 3 minutes and 4 seconds.
            g.Text = (val / (3600 * 24)).ToString();
            val %= (3600 * 24);
            h.Text = (val / 3600).ToString();
            val %= (3600);
            m.Text = (val / 60).ToString();
            s.Text = (val % 60).ToString();
        }

        #endregion

        /// <summary>
        /// components is disposed only on an explicit dispose, that is, when disposing is true; the
        /// base form disposes its own resources in every case.
        /// </summary>
        protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}
    }
}
