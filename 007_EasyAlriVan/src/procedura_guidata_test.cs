/*
 * Drives the wizard's test page over Modbus RTU. A timer runs polling passes that read the
 * device's clock, signal level, digital inputs and outputs, counters, hour meters, temperature,
 * analog inputs and identification strings into the form's controls. The button handlers stop that
 * polling, then write a single value, an output command, a password or a clean-and-reboot
 * sequence, and most restart the timer afterwards. Each write path first reopens the serial port
 * at 115200 8N1, binds it to mRtu and sets the retry count, slave address and timeout. Failures go
 * through sendTestError, which stops polling, closes the port and moves the wizard to state 8.
 */
using System;
using System.Threading;
using System.Windows.Forms;

using Controlli;


namespace Easy_AlriVan {
    /// <summary>
    /// Wizard per la gestione di tutti gli aspetti dei dispositivi Zeta/AlriVan
    /// </summary>
    public partial class procedura_guidata : System.Windows.Forms.Form {

        /// <summary>
        /// Sets the comfort-enable combo from bit 15 of the flags word. 0x8003 selects index 1, and
        /// 0x0003 selects index 0.
        /// </summary>
        private void readFlagsComfort(int valore) {
            if((valore & 0x8000) > 0) { // Enable Comfort
                comboBoxComfortEnableCaldaia.SelectedIndex = 1;
            } else {
                comboBoxComfortEnableCaldaia.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// Expects at least four elements: values[0] holds flags and values[2..3] hold an action
        /// code. It sets the comfort-enable combo, then selects the matching entry in the switch-on
        /// or switch-off command combo.
        /// </summary>
        private void readOperatoreComfort(ref Int32[] values, Boolean isAccensione) {
            // All four bits of mask 0xC9 (0x80, 0x40, 0x08, 0x01) must be set. 0xC9 and 0xFF
            // select index 1, while a partial match such as 0x49 selects 0.
            if((values[0] & 0xC9) == 0xC9) { // E2, E11, E17 built-in sono configurabili per fare Comfort On/Off
                comboBoxComfortEnableCaldaia.SelectedIndex = 1;
            } else {
                comboBoxComfortEnableCaldaia.SelectedIndex = 0;
            }
            // The two code registers are copied into their own array so that registroToUInt32 can
            // combine them into one 32-bit code starting at offset 0.
            Int32[] codeAction = new Int32[2];
            codeAction[0] = values[2];
            codeAction[1] = values[3];
            UInt32 code = EasyUtil.registroToUInt32(ref codeAction, 0);
            Boolean isContatto = false;
            // findActionCode receives, as isContatto, whether the digital-input type combo is on
            // index 1, together with the code and the conf.comandiVeloci list.
            if (comboBoxTipoDigIn.SelectedIndex == 1) isContatto = true;
            // isAccensione picks the combo that is updated: the switch-on command combo when true,
            // the switch-off one otherwise.
            if (isAccensione) { // opzioni comandi
                    conf.findActionCode(ref comboBoxComandoAccensioneCaldaia, code, isContatto, ref conf.comandiVeloci);
            }
            else {
                    conf.findActionCode(ref comboBoxComandoSpegnimentoCaldaia, code, isContatto, ref conf.comandiVeloci);
            }
        }

        /// <summary>
        /// Both pickers use the same day/month/year - hour:minute:second layout. The RTC picker is
        /// disabled and changes only through polling, while the test-set picker stays editable.
        /// </summary>
        private void inizializzaClockTest() {
            dateTimeRTC.ShowCheckBox = false;
            dateTimeRTC.ShowUpDown = false;
            dateTimeRTC.Enabled = false; // DataOra RTC
            dateTimeRTC.Format = DateTimePickerFormat.Custom;
            dateTimeRTC.CustomFormat = "dd/MM/yyyy - HH:mm:ss";

            dateTimeTestSet.ShowCheckBox = false;
            dateTimeTestSet.ShowUpDown = false;
            dateTimeTestSet.Enabled = true;  // DataOra Inserita a PC
            dateTimeTestSet.Format = DateTimePickerFormat.Custom;
            dateTimeTestSet.CustomFormat = "dd/MM/yyyy - HH:mm:ss";
        }

        /// <summary>
        /// One polling pass. It reads blocks by label through registri in a fixed order and
        /// advances pBarTest at each step. An empty response at any step calls sendTestError and
        /// returns, so controls later in the pass keep their previous values. Exceptions from
        /// reads, conversions or out-of-range control values reach the same handler through the
        /// catch.
        /// </summary>
        private void timerTest_Action() {
            try {
                // The bar restarts at 0 so that it shows the progress of this pass only.
                pBarTest.Value = 0;
                UInt32 startReg = (UInt32)registri.getRegFromLabel("data_ora");
                // Four registers: year, month in the low byte of the second, then day/hour and
                // minute/second packed one per byte.
                Int32[] response = mRtu.Read_Holding_Registers(startReg, 4);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                // Decodes the layout that saveTestDateTime writes: low byte day and high byte hour
                // in the third register, low byte minute and high byte second in the fourth. For
                // example, 0x0E15 yields day 21 and hour 14. Out-of-range fields make the DateTime
                // constructor throw, which the catch handles.
                DateTime ora = new DateTime(response[0],
                                            response[1] & 0xff,
                                            response[2] & 0xff, // giorno
                                            (response[2] & 0xff00) >> 8, // mese
                                            response[3] & 0xff,
                                            (response[3] & 0xff00) >> 8);
                dateTimeRTC.Value = ora;
                // read GSM
                startReg = (UInt32)registri.getRegFromLabel("gsm_level");
                response = mRtu.Read_Holding_Registers(startReg, 1);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                Int32 gsmVal = response[0];
                textBoxGSMValue.Text = gsmVal.ToString();
                // Scales the level to a percentage with 7 as the top value, using integer
                // division. 7 gives 100 and 3 gives 42 (300 / 7). ProgressBar.Value throws outside
                // its Minimum..Maximum range.
                pBarGSM.Value = gsmVal * 100 / 7;
                pBarTest.Value = 10;
                // read DI (2 Registri: 'digin' e 'digout')
                startReg = (UInt32)registri.getRegFromLabel("digin");
                // Reads two consecutive registers: response[0] carries the input bits and
                // response[1] the output bits.
                response = mRtu.Read_Holding_Registers(startReg, 2);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                // Bits 0 to 3 of the input register drive LEDs IN1 to IN4. For example, 0x0005
                // lights IN1 and IN3.
                if ((response[0] & 0x0001) == 0) Led_IN1.BackgroundImage = Properties.Resources.led_spento;
                else                            Led_IN1.BackgroundImage = Properties.Resources.led_acceso;
                if ((response[0] & 0x0002) == 0) Led_IN2.BackgroundImage = Properties.Resources.led_spento;
                else                            Led_IN2.BackgroundImage = Properties.Resources.led_acceso;
                if ((response[0] & 0x0004) == 0) Led_IN3.BackgroundImage = Properties.Resources.led_spento;
                else                            Led_IN3.BackgroundImage = Properties.Resources.led_acceso;
                if ((response[0] & 0x0008) == 0) Led_IN4.BackgroundImage = Properties.Resources.led_spento;
                else                            Led_IN4.BackgroundImage = Properties.Resources.led_acceso;
                // Leggo DIGOUT
                pBarTest.Value = 20;
                // Output states come from bit 0x4000 for OUT1 and bit 0x8000 for OUT2. led1_status
                // and led2_status keep the last polled state, which the Out buttons use to preview
                // their change.
                if ((response[1] & 0x4000) == 0) {
                    Led_OUT1.BackgroundImage = Properties.Resources.led_spento;
                    led1_status = false;
                } else {
                    Led_OUT1.BackgroundImage = Properties.Resources.led_acceso;
                    led1_status = true;
                }
                if ((response[1] & 0x8000) == 0) {
                    Led_OUT2.BackgroundImage = Properties.Resources.led_spento;
                    led2_status = false;
                } else {
                    Led_OUT2.BackgroundImage = Properties.Resources.led_acceso;
                    led2_status = true;
                }
                // read TOTALIZZATORI
                pBarTest.Value = 30;
                startReg = (UInt32)registri.getRegFromLabel("totalizzatore1");
                // Sixteen registers hold eight 32-bit values of two registers each, alternating
                // totalizer and counter: pairs 0-1 Tot1, 2-3 Cont1, 4-5 Tot2, and so on up to
                // 14-15 Cont4.
                response = mRtu.Read_Holding_Registers(startReg, 16); // CONTATORI
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                // val is a two-slot scratch buffer reused for every pair below. Each Array.Copy
                // overwrites both slots before the conversion.
                Int32[] val = new Int32[2]; // temp array
                Array.Copy(response, 0, val, 0, 2);
                Int32 readVal = EasyUtil.registroToInt32(ref val);
                TextBoxTot1.Text = readVal.ToString();
                pBarTest.Value = 35;
                Array.Copy(response, 2, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                TextBoxCont1.Text = readVal.ToString();
                pBarTest.Value = 40;
                Array.Copy(response, 4, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                TextBoxTot2.Text = readVal.ToString();
                pBarTest.Value = 45;
                Array.Copy(response, 6, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                TextBoxCont2.Text = readVal.ToString();
                pBarTest.Value = 50;
                Array.Copy(response, 8, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                TextBoxTot3.Text = readVal.ToString();
                pBarTest.Value = 55;
                Array.Copy(response, 10, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                TextBoxCont3.Text = readVal.ToString();
                pBarTest.Value = 60;
                Array.Copy(response, 12, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                TextBoxTot4.Text = readVal.ToString();
                pBarTest.Value = 65;
                Array.Copy(response, 14, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                TextBoxCont4.Text = readVal.ToString();
                // read CONTAORE
                pBarTest.Value = 70;
                startReg = (UInt32)registri.getRegFromLabel("valore_Hours1");
                // Eight registers give four 32-bit hour-meter values. secondiToContaore splits
                // each one as a seconds count into days, hours, minutes and seconds.
                response = mRtu.Read_Holding_Registers(startReg, 8); // CONTAORE
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                Array.Copy(response, 0, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                secondiToContaore(ref txtboxHours1G, ref txtboxHours1H, ref txtboxHours1M, ref txtboxHours1S, readVal);
                Array.Copy(response, 2, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                secondiToContaore(ref txtboxHours2G, ref txtboxHours2H, ref txtboxHours2M, ref txtboxHours2S, readVal);
                Array.Copy(response, 4, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                secondiToContaore(ref txtboxHours3G, ref txtboxHours3H, ref txtboxHours3M, ref txtboxHours3S, readVal);
                Array.Copy(response, 6, val, 0, 2);
                readVal = EasyUtil.registroToInt32(ref val);
                secondiToContaore(ref txtboxHours4G, ref txtboxHours4H, ref txtboxHours4M, ref txtboxHours4S, readVal);
                // Temperature is read only when isZgprs is false. Otherwise the temperature
                // controls keep whatever they already held.
                if (!isZgprs) {
                    // read TEMPERATURA
                    startReg = (UInt32)registri.getRegFromLabel("temp_unit");
                    response = mRtu.Read_Holding_Registers(startReg, 1);
                    if (response.Length == 0) {
                        sendTestError(null);
                        return;
                    }
                    // Bit 0 of the unit register selects the Fahrenheit label when set and the
                    // Celsius label when clear.
                    if ((response[0] & 0x0001) == 1) labelTempUnitTest.Text = Easy_AlriVan.Properties.Resources.Fahrenheit; // °F
                    else labelTempUnitTest.Text = Easy_AlriVan.Properties.Resources.Celsius; // °C
                    startReg = (UInt32)registri.getRegFromLabel("temperatura");
                    response = mRtu.Read_Holding_Registers(startReg, 1);
                    if (response.Length == 0) {
                        sendTestError(null);
                        return;
                    }
                    // The cast to Int16 makes words with the top bit set negative, and the value
                    // is in tenths. 235 shows 23.5, and 0xFFEC (-20) shows -2.
                    textBoxTemperaturaTest.Text = ((Int16)response[0] / 10.0).ToString();
                } // isAlriVan() end
                // read ANALOG INPUT TECNICA
                startReg = (UInt32)registri.getRegFromLabel("AI1_flags");
                response = mRtu.Read_Holding_Registers(startReg, 1);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                if ((response[0] & 0x0001) == 0) labelAnIn1Misura.Text = "mA";
                else labelAnIn1Misura.Text = "V";
                NumBoxAnIn1Tecnica.DecimalPlaces = (response[0] & 0x0F00) >> 8;
                startReg = (UInt32)registri.getRegFromLabel("AI2_flags");
                response = mRtu.Read_Holding_Registers(startReg, 1);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                if ((response[0] & 0x0001) == 0) labelAnIn2Misura.Text = "mA";
                else labelAnIn2Misura.Text = "V";
                NumBoxAnIn2Tecnica.DecimalPlaces = (response[0] & 0x0F00) >> 8;
                pBarTest.Value = 80;
                // ANALOG INPUT PERSONALIZZATO
                startReg = (UInt32)registri.getRegFromLabel("anin1puro");
                // Each input has two signed 16-bit registers: a reading shown divided by 1000,
                // then a technical value divided by 10 to the power of DecimalPlaces. A first
                // register of 4000 shows 4.000.
                response = mRtu.Read_Holding_Registers(startReg, 2);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                NumBoxAnIn1.Value = (Decimal)((Int16)response[0]) / 1000;
                // For example, with DecimalPlaces 2 a register of 1234 shows 12.34.
                // NumericUpDown.Value throws if the result falls outside its Minimum/Maximum.
                NumBoxAnIn1Tecnica.Value = (Decimal)((Int16)response[1]) / EasyUtil.power(10, NumBoxAnIn1Tecnica.DecimalPlaces);
                pBarTest.Value = 90;
                startReg = (UInt32)registri.getRegFromLabel("anin2puro");
                response = mRtu.Read_Holding_Registers(startReg, 2);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                NumBoxAnIn2.Value = (Decimal)((Int16)response[0]) / 1000;
                NumBoxAnIn2Tecnica.Value = (Decimal)((Int16)response[1]) / EasyUtil.power(10, NumBoxAnIn2Tecnica.DecimalPlaces);
                // With isZgprs the two group boxes are hidden and the IMEI and password are not
                // read. Otherwise the boxes are shown and both strings are filled.
                if (isZgprs) {
                    groupBox5.Visible = false;
                    groupBox11.Visible = false;
                } else {
                    groupBox5.Visible = true;
                    groupBox11.Visible = true;
                    startReg = (UInt32)registri.getRegFromLabel("IMEI"); // imei + myalm-pw
                    // The IMEI is eight registers decoded by registroToStringa with length 8. The
                    // password below uses four registers in the same way.
                    response = mRtu.Read_Holding_Registers(startReg, 8);
                    if (response.Length == 0) {
                        sendTestError(null);
                        return;
                    }
                    textBoxIMEI.Text = EasyUtil.registroToStringa(8, ref response);
                    startReg = (UInt32)registri.getRegFromLabel("password_myalm");
                    response = mRtu.Read_Holding_Registers(startReg, 4);
                    if (response.Length == 0) {
                        sendTestError(null);
                        return;
                    }
                    textBoxPWTest.Text = EasyUtil.registroToStringa(4, ref response);
                }
                // Reaching 100 marks a complete pass. An aborted pass leaves the bar at the last
                // step it reached.
                pBarTest.Value = 100;
            } catch (Exception err) {
                sendTestError(err);
            }
        }

        /// <summary>
        /// Each tick runs one full, synchronous pass on the UI thread. The form does not repaint or
        /// respond to input until every read finishes or fails.
        /// </summary>
        private void timerTest_Tick(object sender, EventArgs e) {
            timerTest_Action();
        }

        /// <summary>
        /// Central failure handler. ex is null when the device returned an empty response. The
        /// timer is stopped first so that no new pass starts while the message box is open. Errors
        /// from closing the port are swallowed so that the message is still shown. Setting stato to
        /// 8 and calling nuovaTab moves the wizard on with both navigation buttons disabled.
        /// </summary>
        private void sendTestError(Exception ex) {
            timerTest.Stop();
            if (mCom.Serial_isOpen()) {
                try {
                    mCom.Serial_Close();
                } catch (Exception) { }
            }
            EasyUtil.visualizzaMsgErrore(Properties.Resources.testErr, this, ex);
            stato = 8;
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = false;
            nuovaTab();
        }

        /// <summary>
        /// Does not clean the device directly. It disables navigation and the test configuration
        /// group, stops polling and starts timerDel, whose tick runs the clean after this handler
        /// has returned.
        /// </summary>
        private void buttonCleanLog_Click(object sender, EventArgs e) { // automatica
            btnIndietro.Enabled = false;
            ButtonHome.Enabled = false;
            groupBoxTestCfg.Enabled = false;
            timerTest.Stop();
            timerDel.Start();
        }

        /// <summary>
        /// Uses a 1000 ms Modbus timeout, longer than the 500 ms of the other write paths. It
        /// writes 16 to register 9000, waits in attesaInutile while pBarTest goes from 0 to 100,
        /// then writes 1 to the same register. Success is reported only after both writes return a
        /// non-empty response.
        /// </summary>
        private void sendCleanLog() {
            try {
                pBarTest.Value = 0;
                if (mCom.Serial_isOpen()) {
                    mCom.Serial_Close();
                }
                // Closing first means Serial_Open is never called on a port that is already open.
                // The settings are 115200 baud, no parity, 8 data bits, one stop bit and no
                // handshake.
                mCom.Serial_Open(com, 115200, System.IO.Ports.Parity.None, (byte)8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);
                mRtu.Modbus_setSerial(ref mCom);
                // One retry, slave address 0x01.
                mRtu.nRetry = 1; mRtu.Address = 0x01; mRtu.Timeout = 1000;
                if (mCom.Serial_isOpen()) {
                    // DTR and RTS are raised only once the port has opened.
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                } else {
                    sendTestError(null);
                }
                Byte[] response = mRtu.Write_Single_Register(9000, 16); // Clean FLASH e reset configurazione
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                // The reboot write starts only after attesaInutile returns.
                attesaInutile(ref pBarTest, 0, 100, 15);
                response = mRtu.Write_Single_Register(9000, 1); // REBOOT 
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
                EasyUtil.visualizzaMsg(Properties.Resources.delFlashOk, this);
            } catch (Exception ex) {
                sendTestError(ex);
            }
        }

        /// <summary>
        /// Writes valore as a 32-bit value into two consecutive registers starting at reg.
        /// int32ToRegistro fills both slots of val first. Uses the same reopen-and-configure steps
        /// as the other writes, with a 500 ms timeout.
        /// </summary>
        private void saveTestValue(Int32 reg, Int32 valore) {
            try {
                if (mCom.Serial_isOpen()) {
                    mCom.Serial_Close();
                }
                mCom.Serial_Open(com, 115200, System.IO.Ports.Parity.None, (byte)8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);
                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1; mRtu.Address = 0x01; mRtu.Timeout = 500;
                if (mCom.Serial_isOpen()) {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                } else {
                    sendTestError(null);
                }
                Byte[] response;
                Int32[] val = new Int32[2];
                EasyUtil.int32ToRegistro(valore, ref val);
                response = mRtu.Write_Multiple_Register((UInt32)reg, 2, ref val);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
            } catch (Exception err) {
                sendTestError(err);
            }
        }

        /// <summary>
        /// Sends a five-register command block to register 9000: command word 6, year, month, day
        /// plus hour shifted left 8, and minute plus second shifted left 8. This is the same byte
        /// packing that timerTest_Action decodes.
        /// </summary>
        private void saveTestDateTime(DateTime data) {
            try {
                if (mCom.Serial_isOpen()) {
                    mCom.Serial_Close();
                }
                mCom.Serial_Open(com, 115200, System.IO.Ports.Parity.None, (byte)8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);
                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1; mRtu.Address = 0x01; mRtu.Timeout = 500;
                if (mCom.Serial_isOpen()) {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                } else {
                    sendTestError(null);
                }
                Byte[] response;
                Int32[] val = new Int32[5];
                val[0] = 6; // SEND TIME
                val[1] = data.Year;
                val[2] = data.Month;
                // For example, day 21 and hour 14 give 21 + 14 * 256 = 3605 (0x0E15). Minute 5 and
                // second 30 on the next line give 0x1E05.
                val[3] = data.Day + (data.Hour << 8);
                val[4] = data.Minute + (data.Second << 8);
                response = mRtu.Write_Multiple_Register(9000, 5, ref val);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
            } catch (Exception err) {
                sendTestError(err);
            }
        }

        /// <summary>
        /// All eight Set buttons follow this pattern and differ only in the dialog title, the text
        /// box and the register label. Polling restarts after the dialog closes, whether it was
        /// confirmed or cancelled.
        /// </summary>
        private void buttonSetCont1_Click(object sender, EventArgs e) {
            timerTest.Stop();
            // Polling is stopped while the dialog is open so the text box cannot change under it.
            // Text that is not an integer, for example an empty box before the first poll,
            // starts the dialog at 0.
            Int32 valore;
            Int32.TryParse(TextBoxCont1.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Contatore + " 1", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                // The write target comes from registri by label, not from the text box, so only
                // the value is taken from the dialog.
                Int32 reg = registri.getRegFromLabel("contatore1");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        /// <summary>
        /// Same flow as counter 1, with text box TextBoxCont2 and label "contatore2".
        /// </summary>
        private void buttonSetCont2_Click(object sender, EventArgs e) {
            timerTest.Stop();
            Int32 valore;
            Int32.TryParse(TextBoxCont2.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Contatore + " 2", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                Int32 reg = registri.getRegFromLabel("contatore2");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        /// <summary>
        /// Same flow, with counter 3 and label "contatore3".
        /// </summary>
        private void buttonSetCont3_Click(object sender, EventArgs e) {
            timerTest.Stop();
            Int32 valore;
            Int32.TryParse(TextBoxCont3.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Contatore + " 3", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                Int32 reg = registri.getRegFromLabel("contatore3");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        /// <summary>
        /// Same flow, with counter 4 and label "contatore4".
        /// </summary>
        private void buttonSetCont4_Click(object sender, EventArgs e) {
            timerTest.Stop();
            Int32 valore;
            Int32.TryParse(TextBoxCont4.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Contatore + " 4", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                Int32 reg = registri.getRegFromLabel("contatore4");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        /// <summary>
        /// For totalizer 1 the label is the same one timerTest_Action uses as the start of its
        /// sixteen-register read. The first pair of that read fills TextBoxTot1, so the next pass
        /// shows the written value there.
        /// </summary>
        private void buttonSetTot1_Click(object sender, EventArgs e) {
            timerTest.Stop();
            Int32 valore;
            Int32.TryParse(TextBoxTot1.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Totalizzatore + " 1", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                Int32 reg = registri.getRegFromLabel("totalizzatore1");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        /// <summary>
        /// Same flow, with totalizer 2 and label "totalizzatore2".
        /// </summary>
        private void buttonSetTot2_Click(object sender, EventArgs e) {
            timerTest.Stop();
            Int32 valore;
            Int32.TryParse(TextBoxTot2.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Totalizzatore + " 2", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                Int32 reg = registri.getRegFromLabel("totalizzatore2");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        private void buttonSetTot3_Click(object sender, EventArgs e) {
            timerTest.Stop();
            Int32 valore;
            Int32.TryParse(TextBoxTot3.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Totalizzatore + " 3", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                Int32 reg = registri.getRegFromLabel("totalizzatore3");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        private void buttonSetTot4_Click(object sender, EventArgs e) {
            timerTest.Stop();
            Int32 valore;
            Int32.TryParse(TextBoxTot4.Text, out valore); // uso string temporanea per convertire il valore in int32
            frmSetTest newWin = new frmSetTest(Easy_AlriVan.Properties.Resources.Totalizzatore + " 4", valore);
            if (newWin.ShowDialog() == DialogResult.OK) {
                valore = newWin.valore;
                Int32 reg = registri.getRegFromLabel("totalizzatore4");
                saveTestValue(reg, valore);
                newWin.Close();
            }
            timerTest.Start();
        }

        /// <summary>
        /// The LED flips immediately from led1_status, the last polled state, as a preview. The
        /// next poll repaints it with the device's reported bit 0x4000. isZgprs chooses which
        /// command layout is sent.
        /// </summary>
        private void buttonSetOut1_Click(object sender, EventArgs e) {
            if (led1_status) {
               Led_OUT1.BackgroundImage = Properties.Resources.led_spento;
           } else {
               Led_OUT1.BackgroundImage = Properties.Resources.led_acceso;
           }
            timerTest.Stop();
            if (isZgprs) {
                toggleDoutOLD(1); // DOUT 1
            } else {
                toggleDout(1); // DOUT 1
            }
            timerTest.Start();
        }

        /// <summary>
        /// Same as output 1, using led2_status and the bit 0x8000 that polling reads.
        /// </summary>
        private void buttonSetOut2_Click(object sender, EventArgs e) {
            if (led2_status) {
               Led_OUT2.BackgroundImage = Properties.Resources.led_spento;
           } else {
               Led_OUT2.BackgroundImage = Properties.Resources.led_acceso;
           }
            timerTest.Stop();
            if (isZgprs) {
                toggleDoutOLD(2); // DOUT 2
            } else {
                toggleDout(2); // DOUT 2
            }
            timerTest.Start();
        }

        /// <summary>
        /// Sends a three-register command block to register 9000: word 32, then 0x40 for output 1
        /// or 0x4000 for output 2 in the second word, and 0 in the third.
        /// </summary>
        private void toggleDout(Int32 num_out) {
            try {
                if (mCom.Serial_isOpen()) {
                    mCom.Serial_Close();
                }
                mCom.Serial_Open(com, 115200, System.IO.Ports.Parity.None, (byte)8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);
                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1; mRtu.Address = 0x01; mRtu.Timeout = 500;
                if (mCom.Serial_isOpen()) {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                } else {
                    sendTestError(null);
                }
                Int32[] val = new Int32[3];
                val[0] = 32; // DIGOUT
                if (num_out == 1) {val[1] = 0x40; val[2] = 0;}
                else if (num_out == 2) {val[1] = 0x4000; val[2] = 0;}
                else sendTestError(null);
                Byte[] response = mRtu.Write_Multiple_Register(9000, 3, ref val);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
            } catch (Exception err) {
                sendTestError(err);
            }
        }

        /// <summary>
        /// Layout used when isZgprs is true. The command word is the same 32, but output 1 puts
        /// 0x04 in the second word and output 2 puts 0x04 in the third.
        /// </summary>
        private void toggleDoutOLD(int num_out) {
            try {
                if (mCom.Serial_isOpen()) {
                    mCom.Serial_Close();
                }
                mCom.Serial_Open(com, 115200, System.IO.Ports.Parity.None, (byte)8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);
                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1; mRtu.Address = 0x01; mRtu.Timeout = 500;
                if (mCom.Serial_isOpen()) {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                } else {
                    sendTestError(null);
                }
                Int32[] val = new Int32[3];
                val[0] = 32;
                if (num_out == 1) {val[1] = 0x04; val[2] = 0;}
                else if (num_out == 2) {val[1] = 0x00; val[2] = 0x04;}
                else sendTestError(null);
                Byte[] response = mRtu.Write_Multiple_Register(9000, 3, ref val); // DIGOUT
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
            } catch (Exception err) {
                sendTestError(err);
            }
        }

        /// <summary>
        /// Reads the eight IMEI registers, turns their last four characters into a password, and
        /// writes it to the four "password_myalm" registers. It uses the same port setup as the
        /// other writes, with a 500 ms timeout.
        /// </summary>
        private void buttonResetPassword_Click(object sender, EventArgs e) {
            try {
                if (mCom.Serial_isOpen()) {
                    mCom.Serial_Close();
                }
                mCom.Serial_Open(com, 115200, System.IO.Ports.Parity.None, (byte)8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);
                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 1; mRtu.Address = 0x01; mRtu.Timeout = 500;
                if (mCom.Serial_isOpen()) {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                } else {
                    sendTestError(null);
                }
                // This eight-element array is replaced by whatever Read_Holding_Registers returns
                // on the next lines.
                Int32[] val = new Int32[8];
                Int32 reg = 0;
                reg = registri.getRegFromLabel("IMEI");
                val = mRtu.Read_Holding_Registers((UInt32)reg, 8); // leggo l'imei dal dispositivo ( il modulo deve essere alimentato all'atto dell'utilizzo di questa funzione)
                if (val.Length == 0) {
                    sendTestError(null);
                    return;
                }
                // extractPasswordFromImei rewrites val in place. Only its first four registers,
                // which hold the password, are sent by the count-4 write.
                extractPasswordFromImei(ref val);
                if (val.Length == 0) {
                    sendTestError(null);
                    return;
                }
                reg = registri.getRegFromLabel("password_myalm");
                Byte[] response = mRtu.Write_Multiple_Register((UInt32)reg, 4, ref val);
                if (response.Length == 0) {
                    sendTestError(null);
                    return;
                }
            } catch (Exception err) {
                sendTestError(err);
            }

        }

        /// <summary>
        /// Decodes eight registers into a string, keeps its last four characters and encodes them
        /// back into val from index 0 with length 4. A string ending in "5678" gives "5678". A
        /// decoded string shorter than four characters makes Substring throw, which the caller's
        /// catch handles.
        /// </summary>
        private void extractPasswordFromImei(ref Int32[] val) {
            String stringa = EasyUtil.registroToStringa(8, ref val);
            String password = stringa.Substring(stringa.Length - 4, 4);
            EasyUtil.stringaToRegistro(password, 4, ref val, 0);
        }

        /// <summary>
        /// Runs once: it stops itself before anything else so that the tick does not repeat. The
        /// form closes after sendCleanLog returns, whether the clean succeeded or failed, because
        /// sendCleanLog catches its own exceptions.
        /// </summary>
        private void timerDel_Tick(object sender, EventArgs e) {
            timerDel.Stop();
            EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.attendere, this);
            sendCleanLog();
            Close();
        }

        /// <summary>
        /// Splits a seconds count using 86400 per day, 3600 per hour and 60 per minute. 90061 gives
        /// 1 day, 1 hour, 1 minute and 1 second. A negative count gives negative parts, because
        /// integer division truncates toward zero.
        /// </summary>
        private void secondiToContaore(ref TextBox g, ref TextBox h, ref TextBox m, ref TextBox s, Int32 val) {
            g.Text = (val / 86400).ToString();
            val %= 86400;
            h.Text = (val / 3600).ToString();
            val %= 3600;
            m.Text = (val / 60).ToString();
            s.Text = (val % 60).ToString();
        }

        /// <summary>
        /// Passes the checkbox state straight to setDimostrativa.
        /// </summary>
        private void checkBoxDimostrativa_CheckedChanged(object sender, EventArgs e) {
            setDimostrativa(checkBoxDimostrativa.Checked);
        }
    }
}
