/*
 * Runs a step-by-step wizard that reads and writes the configuration of a four-channel Modbus RTU
 * device over a serial port. The form keeps its tab pages in an array and shows one at a time,
 * chosen by stato (1, 3 or 9), with the navigation, load, change and send buttons moving between
 * them. receiveModbus reads holding registers 34 to 44 and unpacks their bit fields into the combo
 * boxes and numeric inputs. sendModbus packs the same controls back into those registers and
 * writes them one by one. Both open the port from the connection settings, close it on success or
 * error, and report through modal message dialogs, while a timer keeps the port list current.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Text;
using System.Windows.Forms;

namespace EasyZ4RTD2
{
    public partial class Procedura_guidata : System.Windows.Forms.Form
    {
        /// <summary>
        /// Serial port wrapper shared by sendModbus and receiveModbus; each closes it if open,
        /// reopens it with the chosen settings and closes it again when done or on error.
        /// </summary>
        Controlli.clsSeriale mCom;
        /// <summary>
        /// Modbus client that is handed mCom through Modbus_setSerial before each transfer, with
        /// its retry count, slave address and timeout set again each time.
        /// </summary>
        Controlli.clsModbus mRtu;

        /// <summary>
        /// Every tab page of Tab, detached at load and indexed by stato; nuovaTab puts exactly one
        /// of them back into the control.
        /// </summary>
        TabPage[] tabs;
        /// <summary>
        /// Index of the current wizard page in tabs; the shown code uses only 1, 3 and 9.
        /// </summary>
        int stato;
        /// <summary>
        /// Checked by btnSendStrum_Click before sending; when true, ricercaOffline must find a
        /// module or the wizard returns to page 1 without sending.
        /// </summary>
        bool offline = false;
        // "2400 baud", the first item of cmbModbusBaud
        int defaultBaudRateIndex = 0;

        /// <summary>
        /// Creates the serial and Modbus helpers and hooks Load, where the pages and connection
        /// controls are set up once the designer controls exist.
        /// </summary>
        public Procedura_guidata()
        {
            mCom = new Controlli.clsSeriale();
            mRtu = new Controlli.clsModbus();
            InitializeComponent();
            Load += Procedura_guidata_Load;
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

            // Page 1 is shown first, and both navigation buttons stay disabled until a load or
            // change action enables them.
            stato = 1;
            Tab.TabPages.Add(tabs[stato]);
            // Captions are blanked so the single visible tab shows no title.
            Tab.TabPages[0].Text = "";
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = false;
            txtStato.Text = My.Resources.Resources.StNonConnesso;

            // Defaults to no parity and the first baud rate; Timer2_action then fills the port
            // list at once instead of waiting for the first tick.
            cmbModbusParity.SelectedIndex = 0;
            cmbModbusBaud.SelectedIndex = defaultBaudRateIndex;
            Timer2_action();
            Timer2.Start();
            // Timer2_action keeps the old index, none at start.
            if (cmbModbusCom.Items.Count > 0)
                cmbModbusCom.SelectedIndex = 0;
        }

        /// <summary>
        /// Writes the controls to the device in registers 34 to 44, then 28, advancing pBar1 by 8
        /// per register. It returns true only when every checked write got a non-empty reply; the
        /// first empty reply or any exception closes the port through sendModbusError and returns
        /// false. sh decides whether the success and error dialogs appear.
        /// </summary>
        public bool sendModbus(ref ProgressBar pBar1, bool sh = true)
        {
            bool sendModbus = false;
            try
            {
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }

                // The baud item text is cut at its first space, so "2400 baud" gives 2400; an item
                // without a space makes IndexOf return -1, Substring throw, and the catch report
                // the error.
                var strBaud = Conversions.ToString(cmbModbusBaud.Items[cmbModbusBaud.SelectedIndex]);
                strBaud = strBaud.Substring(0, strBaud.IndexOf(" "));
                // MODBUS SERIAL: PARITY BIT
                System.IO.Ports.Parity parityBit;

                // Parity index 0 is None, 2 is Even, and any other index, such as 1, is Odd.
                if (cmbModbusParity.SelectedIndex == 0)
                {
                    parityBit = System.IO.Ports.Parity.None;
                }
                else if (cmbModbusParity.SelectedIndex == 2)
                {
                    parityBit = System.IO.Ports.Parity.Even;
                }
                else
                {
                    parityBit = System.IO.Ports.Parity.Odd;
                }

                // Opens the selected port with 8 data bits, one stop bit and no handshake; with no
                // port selected the Items lookup at index -1 throws and the catch reports it.
                mCom.Serial_Open(Conversions.ToString(cmbModbusCom.Items[cmbModbusCom.SelectedIndex]), Conversions.ToInteger(strBaud), parityBit, 8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);


                // Hands the reopened port to mRtu before any register is written.
                mRtu.Modbus_setSerial(ref mCom);

                // Writes use a timeout of 1000 with three retries, against 600 for the reads in
                // receiveModbus.
                mRtu.nRetry = 3;
                mRtu.Address = Convert.ToInt32(numModbusAddr.Value);
                mRtu.Timeout = 1000;

                int[] txBuffer = new int[0];


                txBuffer = new int[1];
                // Register 34 holds the new address in the high byte and the new parity index in
                // the low bits; address 5 with parity index 2 gives 5*256+2 = 1282, while index 0
                // adds nothing.
                txBuffer[0] = Convert.ToInt32(NumericUpDownModbusNewAddr.Value * 256);
                if (ComboBoxNewParity.SelectedIndex > 0)
                    txBuffer[0] += ComboBoxNewParity.SelectedIndex;

                // An empty reply array means the write failed; the port is closed and false
                // returned at once, and registers already written are not rolled back.
                if (mRtu.Write_Single_Register(34, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 8;


                txBuffer = new int[1];
                // Register 35 holds the new baud index in the high byte and the response delay in
                // the low byte; baud index 3 with delay 10 gives 768+10 = 778.
                txBuffer[0] = ComboBoxNewBaud.SelectedIndex * 256;
                txBuffer[0] = Convert.ToInt32(txBuffer[0] + NumericUpDownModbusDelayResponse.Value);

                if (mRtu.Write_Single_Register(35, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 16;



                // Registers 36 to 39 each pack one channel: type index minus 1 in bits 6 and 7,
                // unit in bit 5, third-wire compensation in bit 4, the mains rejection choice in
                // bit 3 and the filter index in the low bits. Type 2, unit 1, compensation 0,
                // rejection 1 and filter 3 give 64+32+8+3 = 107.
                txBuffer = new int[1];
                if (ComboBoxTipo1.SelectedIndex > 0)
                {
                    txBuffer[0] = (ComboBoxTipo1.SelectedIndex - 1) * 64;
                    if (ComboBoxUnitaMisura1.SelectedIndex == 1)
                        txBuffer[0] += 32;
                    if (ComboBoxCompensazioneTerzoFilo1.SelectedIndex == 1)
                        txBuffer[0] += 16;
                    // The one ComboBoxReiezioneFreqRete sets bit 3 on every channel that has a
                    // type, while receiveModbus reads it back from register 36 only.
                    if (ComboBoxReiezioneFreqRete.SelectedIndex == 1)
                        txBuffer[0] += 8;
                    txBuffer[0] += ComboBoxFiltraggio1.SelectedIndex;
                }
                else
                {
                    // A channel whose type index is 0 is sent as 0; its off state travels in
                    // register 40 instead.
                    txBuffer[0] = 0;
                }
                if (mRtu.Write_Single_Register(36, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 24;


                txBuffer = new int[1];
                // Channel 2 packs exactly like register 36, from its own combos.
                if (ComboBoxTipo2.SelectedIndex > 0)
                {
                    txBuffer[0] = (ComboBoxTipo2.SelectedIndex - 1) * 64;
                    if (ComboBoxUnitaMisura2.SelectedIndex == 1)
                        txBuffer[0] += 32;
                    if (ComboBoxCompensazioneTerzoFilo2.SelectedIndex == 1)
                        txBuffer[0] += 16;
                    if (ComboBoxReiezioneFreqRete.SelectedIndex == 1)
                        txBuffer[0] += 8;
                    txBuffer[0] += ComboBoxFiltraggio2.SelectedIndex;
                }
                else
                {
                    txBuffer[0] = 0;
                }
                if (mRtu.Write_Single_Register(37, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 32;


                txBuffer = new int[1];
                if (ComboBoxTipo3.SelectedIndex > 0)
                {
                    txBuffer[0] = (ComboBoxTipo3.SelectedIndex - 1) * 64;
                    if (ComboBoxUnitaMisura3.SelectedIndex == 1)
                        txBuffer[0] += 32;
                    if (ComboBoxCompensazioneTerzoFilo3.SelectedIndex == 1)
                        txBuffer[0] += 16;
                    if (ComboBoxReiezioneFreqRete.SelectedIndex == 1)
                        txBuffer[0] += 8;
                    txBuffer[0] += ComboBoxFiltraggio3.SelectedIndex;
                }
                else
                {
                    txBuffer[0] = 0;
                }
                if (mRtu.Write_Single_Register(38, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 40;


                txBuffer = new int[1];
                if (ComboBoxTipo4.SelectedIndex > 0)
                {
                    txBuffer[0] = (ComboBoxTipo4.SelectedIndex - 1) * 64;
                    if (ComboBoxUnitaMisura4.SelectedIndex == 1)
                        txBuffer[0] += 32;
                    if (ComboBoxCompensazioneTerzoFilo4.SelectedIndex == 1)
                        txBuffer[0] += 16;
                    if (ComboBoxReiezioneFreqRete.SelectedIndex == 1)
                        txBuffer[0] += 8;
                    txBuffer[0] += ComboBoxFiltraggio4.SelectedIndex;
                }
                else
                {
                    txBuffer[0] = 0;
                }
                if (mRtu.Write_Single_Register(39, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 48;

                //SEND WORD 40 - ERROR RESPONSE
                txBuffer = new int[1];
                // Register 40 collects flags: bit 15 from the floating point choice, bits 7 to 4
                // for channels 1 to 4 whose type index is 0, and bits 3 to 0 for channels 1 to 4
                // whose fault behaviour is index 1. Float index 1, channel 3 off and fault
                // behaviour 1 on channel 1 give 32768+32+8 = 32808.
                txBuffer[0] = 0;
                if (ComboBoxTipoFloatingPoint.SelectedIndex == 1)
                    txBuffer[0] += 32768;
                if (ComboBoxTipo1.SelectedIndex == 0)
                    txBuffer[0] += 128;
                if (ComboBoxTipo2.SelectedIndex == 0)
                    txBuffer[0] += 64;
                if (ComboBoxTipo3.SelectedIndex == 0)
                    txBuffer[0] += 32;
                if (ComboBoxTipo4.SelectedIndex == 0)
                    txBuffer[0] += 16;

                if (ComboBoxComportamentoGuasto1.SelectedIndex == 1)
                    txBuffer[0] += 8;
                if (ComboBoxComportamentoGuasto2.SelectedIndex == 1)
                    txBuffer[0] += 4;
                if (ComboBoxComportamentoGuasto3.SelectedIndex == 1)
                    txBuffer[0] += 2;
                if (ComboBoxComportamentoGuasto4.SelectedIndex == 1)
                    txBuffer[0] += 1;

                if (mRtu.Write_Single_Register(40, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 56;


                // SEND WORD 41 RES1
                txBuffer = new int[1];
                // Forced values go out as unsigned 16-bit words, so -1 is sent as 65535;
                // receiveModbus turns them back with getint.
                txBuffer[0] = Int32_To_UnsignedShort(Convert.ToInt32(NumericUpDownForzaturaVal1.Value));
                if (mRtu.Write_Single_Register(41, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 64;

                // SEND WORD 42 RES2
                txBuffer = new int[1];
                txBuffer[0] = Int32_To_UnsignedShort(Convert.ToInt32(NumericUpDownForzaturaVal2.Value));
                if (mRtu.Write_Single_Register(42, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 72;

                // SEND WORD 43 RES3
                txBuffer = new int[1];
                txBuffer[0] = Int32_To_UnsignedShort(Convert.ToInt32(NumericUpDownForzaturaVal3.Value));
                if (mRtu.Write_Single_Register(43, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 80;

                // SEND WORD 44 RES4
                txBuffer = new int[1];
                txBuffer[0] = Int32_To_UnsignedShort(Convert.ToInt32(NumericUpDownForzaturaVal4.Value));
                if (mRtu.Write_Single_Register(44, txBuffer[0]).Length == 0)
                {
                    Exception eDummy = null;
                    sendModbusError(ref eDummy, sh); // IN CASO DI ERRORE...
                    return false;
                }
                pBar1.Value = 88;


                //SEND WORD 28
                mRtu.Write_Single_Register(28, 0xCCCC);
                // Register 28 is written with a fixed word after the configuration registers, and
                // the bar reaches 100 whatever that write returns.
                pBar1.Value = 100;

                mCom.Serial_Close();

                if (sh)
                    visualizzaMsg(My.Resources.Resources.SendOk);

                sendModbus = true;
            }
            catch (Exception eGen)
            {
                // Any exception, from the port, the conversions or the Modbus calls, ends here and
                // is passed on so the error dialog can show its text.
                Exception eDummy = eGen;
                sendModbusError(ref eDummy, sh);
                sendModbus = false;
            }

            return sendModbus;
        }
        /// <summary>
        /// Builds a float from two registers, ind as the high word and ind+1 as the low word, laid
        /// out in the byte order BitConverter reads on a little-endian machine; 0x3F80 and 0 give
        /// 1.0. An empty reply gives 0, but a reply shorter than ind+2 still throws.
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
                byteArray[1] = Convert.ToByte(reply[ind + 1] / 256);
                byteArray[0] = Convert.ToByte(reply[ind + 1] % 256);
                byteArray[3] = Convert.ToByte(reply[ind + 0] / 256);
                byteArray[2] = Convert.ToByte(reply[ind + 0] % 256);
                getFloat = BitConverter.ToSingle(byteArray, 0);
            }
            return getFloat;
        }


        /// <summary>
        /// Inverse of getFloat: reply[ind] gets the high word and reply[ind+1] the low word, so
        /// 1.0f writes 0x3F80 and 0.
        /// </summary>
        private void setFloat(ref int[] reply, int ind, float s)
        {
            byte[] byteArray = BitConverter.GetBytes(s);
            reply[ind + 1] = System.Convert.ToInt32(byteArray[1] * 256 + byteArray[0]);
            reply[ind + 0] = System.Convert.ToInt32(byteArray[3] * 256 + byteArray[2]);
        }


        /// <summary>
        /// Closes the port if still open and, only when sh is true, shows the send error plus the
        /// exception text when ex is not null.
        /// </summary>
        private void sendModbusError(ref Exception ex, bool sh)
        {
            if (mCom.Serial_isOpen())
            {
                mCom.Serial_Close();
            }

            if (sh)
                visualizzaMsgErrore(My.Resources.Resources.SendErr, ex);
        }



        /// <summary>
        /// Reads the configuration from the device; success moves to page 9 with Avanti disabled,
        /// failure returns to page 1. In either case the buttons are re-enabled and pBar2 is reset
        /// and hidden afterwards.
        /// </summary>
        private void btnLoadStrum_Click(object sender, EventArgs e)
        {
            btnLoadFile.Enabled = false;
            btnLoadStrum.Enabled = false;
            pBar2.Value = 0;
            pBar2.Visible = true;

            if (receiveModbus())
            {
                stato = 9;
                nuovaTab();
                // cmbMBon is reset to its first item on every successful read.
                cmbMBon.SelectedIndex = 0;

                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }
            else
            {
                stato = 1;
                txtStato.Text = My.Resources.Resources.StNonConnesso;
                nuovaTab();

                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }

            btnLoadFile.Enabled = true;
            btnLoadStrum.Enabled = true;
            pBar2.Value = 0;
            pBar2.Visible = false;
        }

        /// <summary>
        /// Joins two registers, ind high and ind+1 low, so 1 and 2 give 65536+2 = 65538; the
        /// product is taken as long so a high word above 32767 cannot overflow int.
        /// </summary>
        private ulong getUnsignedLong(ref int[] reply, int ind)
        {
            ulong getUnsignedLong;

            getUnsignedLong = Convert.ToUInt64(reply[ind] * 65536L + reply[ind + 1]);

            return getUnsignedLong;
        }

        /// <summary>
        /// Opens the port like sendModbus and reads registers 34 to 44, decoding each reply in the
        /// layout sendModbus writes. Returns true after the read-ok dialog; the first empty reply
        /// or any exception closes the port, always shows the read error and returns false, leaving
        /// controls already filled with the values read so far.
        /// </summary>
        private bool receiveModbus()
        {
            bool receiveModbus = false;

            try
            {
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                var strBaud = Conversions.ToString(cmbModbusBaud.Items[cmbModbusBaud.SelectedIndex]);
                strBaud = strBaud.Substring(0, strBaud.IndexOf(" "));
                System.IO.Ports.Parity parityBit;

                if (cmbModbusParity.SelectedIndex == 0)
                {
                    parityBit = System.IO.Ports.Parity.None;
                }
                else if (cmbModbusParity.SelectedIndex == 2)
                {
                    parityBit = System.IO.Ports.Parity.Even;
                }
                else
                {
                    parityBit = System.IO.Ports.Parity.Odd;
                }

                mCom.Serial_Open(Conversions.ToString(cmbModbusCom.Items[cmbModbusCom.SelectedIndex]), Conversions.ToInteger(strBaud), parityBit, 8, System.IO.Ports.StopBits.One, 300, System.IO.Ports.Handshake.None);

                mRtu.Modbus_setSerial(ref mCom);

                mRtu.nRetry = 3;
                mRtu.Address = Convert.ToInt32(numModbusAddr.Value);
                mRtu.Timeout = 300;

                int[] txBuffer = new int[0];


                //READ WORD 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44
                pBar2.Value = 10;
                // The timeout set to 300 above is raised before the first read, so every read here
                // uses 600.
                mRtu.Timeout = 600;

                txBuffer = new int[3];
                // Registers 34 and 35 arrive in one request as txBuffer[0] and txBuffer[1].
                txBuffer = mRtu.Read_Holding_Registers(34, 2);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }

                // Reverses the packing of sendModbus: 1282 gives address 5 and parity 2 from the
                // low two bits, and 778 gives baud index 3 and delay 10. A decoded value outside a
                // combo's items or a numeric input's range throws and is reported by the catch.
                NumericUpDownModbusNewAddr.Value = Convert.ToDecimal((txBuffer[0] & 0xFF00) / 256d);
                ComboBoxNewParity.SelectedIndex = (txBuffer[0] & 0x3);
                ComboBoxNewBaud.SelectedIndex = Convert.ToInt32(Math.Round((txBuffer[1] & 0xFF00) / 256d));
                NumericUpDownModbusDelayResponse.Value = Convert.ToDecimal((txBuffer[1] & 0xFF));

                pBar2.Value = 30;


                txBuffer = new int[2];
                txBuffer = mRtu.Read_Holding_Registers(36, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }

                // Filter comes from bits 0 to 2, rejection bit 3, compensation bit 4, unit bit 5,
                // and type from bits 6 and 7 plus 1, so 107 gives filter 3, rejection 1,
                // compensation 0, unit 1 and type 2. Type index 0 cannot come out here.
                ComboBoxFiltraggio1.SelectedIndex = (txBuffer[0] & 0x7);
                if ((txBuffer[0] & 0x8) != 0)
                {
                    ComboBoxReiezioneFreqRete.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxReiezioneFreqRete.SelectedIndex = 0;
                }
                if ((txBuffer[0] & 0x10) != 0)
                {
                    ComboBoxCompensazioneTerzoFilo1.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxCompensazioneTerzoFilo1.SelectedIndex = 0;
                }
                if ((txBuffer[0] & 0x20) != 0)
                {
                    ComboBoxUnitaMisura1.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxUnitaMisura1.SelectedIndex = 0;
                }
                ComboBoxTipo1.SelectedIndex = Convert.ToInt32(Math.Round((txBuffer[0] & 0xC0) / 64d + 1));


                pBar2.Value = 50;

                txBuffer = new int[2];
                txBuffer = mRtu.Read_Holding_Registers(37, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }

                // Registers 37 to 39 decode the same way, but bit 3 is ignored because the
                // rejection combo is taken from register 36 alone.
                ComboBoxFiltraggio2.SelectedIndex = (txBuffer[0] & 0x7);
                if ((txBuffer[0] & 0x10) != 0)
                {
                    ComboBoxCompensazioneTerzoFilo2.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxCompensazioneTerzoFilo2.SelectedIndex = 0;
                }
                if ((txBuffer[0] & 0x20) != 0)
                {
                    ComboBoxUnitaMisura2.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxUnitaMisura2.SelectedIndex = 0;
                }
                ComboBoxTipo2.SelectedIndex = Convert.ToInt32(Math.Round((txBuffer[0] & 0xC0) / 64d + 1));


                pBar2.Value = 70;
                txBuffer = new int[2];
                txBuffer = mRtu.Read_Holding_Registers(38, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }

                ComboBoxFiltraggio3.SelectedIndex = (txBuffer[0] & 0x7);
                if ((txBuffer[0] & 0x10) != 0)
                {
                    ComboBoxCompensazioneTerzoFilo3.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxCompensazioneTerzoFilo3.SelectedIndex = 0;
                }
                if ((txBuffer[0] & 0x20) != 0)
                {
                    ComboBoxUnitaMisura3.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxUnitaMisura3.SelectedIndex = 0;
                }
                ComboBoxTipo3.SelectedIndex = Convert.ToInt32(Math.Round((txBuffer[0] & 0xC0) / 64d + 1));


                pBar2.Value = 80;
                txBuffer = new int[2];
                txBuffer = mRtu.Read_Holding_Registers(39, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }

                ComboBoxFiltraggio4.SelectedIndex = (txBuffer[0] & 0x7);
                if ((txBuffer[0] & 0x10) != 0)
                {
                    ComboBoxCompensazioneTerzoFilo4.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxCompensazioneTerzoFilo4.SelectedIndex = 0;
                }
                if ((txBuffer[0] & 0x20) != 0)
                {
                    ComboBoxUnitaMisura4.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxUnitaMisura4.SelectedIndex = 0;
                }
                ComboBoxTipo4.SelectedIndex = Convert.ToInt32(Math.Round((txBuffer[0] & 0xC0) / 64d + 1));


                //READING WORD 40
                pBar2.Value = 90;

                txBuffer = new int[2];
                txBuffer = mRtu.Read_Holding_Registers(40, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }

                // Bit 15 selects the floating point type and bits 3 to 0 the fault behaviour of
                // channels 1 to 4, so 32808 gives float index 1 and fault behaviour 1 on channel
                // 1.
                if ((txBuffer[0] & 32768) != 0)
                    ComboBoxTipoFloatingPoint.SelectedIndex = 1;
                else
                    ComboBoxTipoFloatingPoint.SelectedIndex = 0;

                if ((txBuffer[0] & 0x8) != 0)
                    ComboBoxComportamentoGuasto1.SelectedIndex = 1;
                else
                    ComboBoxComportamentoGuasto1.SelectedIndex = 0;

                if ((txBuffer[0] & 0x4) != 0)
                    ComboBoxComportamentoGuasto2.SelectedIndex = 1;
                else
                    ComboBoxComportamentoGuasto2.SelectedIndex = 0;

                if ((txBuffer[0] & 0x2) != 0)
                    ComboBoxComportamentoGuasto3.SelectedIndex = 1;
                else
                    ComboBoxComportamentoGuasto3.SelectedIndex = 0;

                if ((txBuffer[0] & 0x1) != 0)
                    ComboBoxComportamentoGuasto4.SelectedIndex = 1;
                else
                    ComboBoxComportamentoGuasto4.SelectedIndex = 0;


                // These must run after the reads of registers 36 to 39, since they replace the
                // type index 1 to 4 decoded there with 0; in 32808 bit 5 turns channel 3 off.
                if ((txBuffer[0] & 0x10) != 0)
                    ComboBoxTipo4.SelectedIndex = 0;

                if ((txBuffer[0] & 0x20) != 0)
                    ComboBoxTipo3.SelectedIndex = 0;

                if ((txBuffer[0] & 0x40) != 0)
                    ComboBoxTipo2.SelectedIndex = 0;

                if ((txBuffer[0] & 0x80) != 0)
                    ComboBoxTipo1.SelectedIndex = 0;



                pBar2.Value = 95;

                //READING WORD 41, 42, 43, 44
                txBuffer = new int[2];
                txBuffer = mRtu.Read_Holding_Registers(41, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }
                // getint reads the word as signed, so 65535 shows as -1.
                NumericUpDownForzaturaVal1.Value = getint(txBuffer[0]);

                txBuffer = mRtu.Read_Holding_Registers(42, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }
                NumericUpDownForzaturaVal2.Value = getint(txBuffer[0]);

                txBuffer = mRtu.Read_Holding_Registers(43, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }
                NumericUpDownForzaturaVal3.Value = getint(txBuffer[0]);

                txBuffer = mRtu.Read_Holding_Registers(44, 1);
                if (txBuffer.Length == 0)
                {
                    rcvModbusError(null); // IN CASO DI ERRORE...
                    return false;
                }
                NumericUpDownForzaturaVal4.Value = getint(txBuffer[0]);


                pBar2.Value = 100;

                // Success closes the port and, unlike sendModbus, always shows the dialog.
                mCom.Serial_Close();

                visualizzaMsg(My.Resources.Resources.ReadOk);
                receiveModbus = true;
            }
            catch (Exception eGen)
            {
                Exception eDummy = eGen;
                rcvModbusError(eDummy);
                receiveModbus = false;
            }
            return receiveModbus;
        }


        /// <summary>
        /// Unlike sendModbusError there is no flag: the read error is always shown, and the
        /// exception text only when ex is not null, which the empty-reply paths never pass.
        /// </summary>
        private void rcvModbusError(Exception ex)
        {
            if (mCom.Serial_isOpen())
            {
                mCom.Serial_Close();
            }

            visualizzaMsgErrore(My.Resources.Resources.ReadErr, ex);
        }

        /// <summary>
        /// Shows s in a modal frmVisualizzaMessaggio built with this form's location and size, the
        /// size cast to a Point; the call returns only when the dialog closes.
        /// </summary>
        public void visualizzaMsg(string s)
        {
            frmVisualizzaMessaggio msg = new frmVisualizzaMessaggio(1, s, this.Location, (System.Drawing.Point)this.Size);
            msg.ShowDialog();
        }

        /// <summary>
        /// Shows s and then, when ex is not null, a second modal dialog with the full exception
        /// text, one after the other.
        /// </summary>
        public void visualizzaMsgErrore(string s, Exception ex)
        {
            frmVisualizzaMessaggio msg = new frmVisualizzaMessaggio(1, s, this.Location, (System.Drawing.Point)this.Size);
            msg.ShowDialog();
            if (ex != null)
            {
                frmVisualizzaMessaggio msg1 = new frmVisualizzaMessaggio(1, ex.ToString(), this.Location, (System.Drawing.Point)this.Size);
                msg1.ShowDialog();
            }
        }

        /// <summary>
        /// When offline is set and ricercaOffline finds nothing, the wizard returns to page 1 with
        /// fresh connection defaults and a restarted port timer, and nothing is sent. Otherwise the
        /// result of sendModbus only affects the dialogs: the page stays as it is and nuovaTab
        /// shows it again.
        /// </summary>
        private void btnSendStrum_Click(object sender, EventArgs e)
        {
            if (offline)
            {
                if (!ricercaOffline())
                {
                    stato = 1;
                    txtStato.Text = My.Resources.Resources.StNonConnesso;
                    nuovaTab();

                    btnIndietro.Enabled = false;
                    btnAvanti.Enabled = true;

                    cmbModbusParity.SelectedIndex = 0;

                    cmbModbusBaud.SelectedIndex = defaultBaudRateIndex;
                    Timer2_action();
                    Timer2.Start();

                    return;
                }
            }
            btnChangeCfg.Enabled = false;
            btnSendStrum.Enabled = false;
            pBar3.Value = 0;
            pBar3.Visible = true;

            // SEND!!!
            ProgressBar sendPB = pBar3;

            // sendModbus takes its bar by ref, so pBar3 goes through a local and is assigned back;
            // since sendModbus never reassigns it, it still refers to the same control.
            sendModbus(ref sendPB, true);

            pBar3 = sendPB;

            btnChangeCfg.Enabled = true;
            btnSendStrum.Enabled = true;
            pBar3.Value = 0;
            pBar3.Visible = false;
            nuovaTab();
        }

        //ricerca offline dei dispositivi
        private bool ricercaOffline()
        {
            // As in the sibling wizards, this never reports a module as found.
            txtStato.Text = My.Resources.Resources.StNonConnesso;
            return false;
        }

        /// <summary>
        /// Refreshes the port list in descending order and restores the previous selection by index
        /// rather than by name, so a port appearing or disappearing can shift the selection. If the
        /// old index no longer exists, setting it throws and the list stays filled with nothing
        /// selected.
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
                // UBound is Length - 1, so the loop adds every port and an empty array adds none.
                var loopTo = Information.UBound(ttyPortsElencoAppo);
                for (int p = 0; p <= loopTo; p++)
                    cmbModbusCom.Items.Add(ttyPortsElencoAppo[p]);
                if (ttyPortsElencoAppo.Length > 0)
                {
                    cmbModbusCom.SelectedIndex = cp;
                }
            }
            catch (Exception ex)
            {
                // The exception is recorded and cleared at once, so a failed refresh is silent and
                // the timer keeps ticking.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        private void Timer2_Tick(object sender, EventArgs e)
        {
            Timer2_action();
        }

        /// <summary>
        /// Opens the configuration page, first enabling only the forced value inputs whose fault
        /// behaviour is index 1.
        /// </summary>
        private void btnChangeCfg_Click(object sender, EventArgs e)
        {
            stato = 3;
            AbilitaVisualizzazioneValorePredefinito();
            nuovaTab();

            btnIndietro.Enabled = true;
            btnAvanti.Enabled = true;
        }

        /// <summary>
        /// Only page 3 moves forward; on any other page nuovaTab just shows the current page again.
        /// </summary>
        private void btnAvanti_Click(object sender, EventArgs e)
        {
            // From the configuration page to the send page.
            if (stato == 3)
            {
                stato = 9;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }
            nuovaTab();
        }

        /// <summary>
        /// Pages other than 9 and 3 stay where they are.
        /// </summary>
        private void btnIndietro_Click(object sender, EventArgs e)
        {
            // The send and configuration pages both go back to the connection page.
            if (stato == 9 || stato == 3)
            {
                stato = 1;
                btnIndietro.Enabled = false;
                btnAvanti.Enabled = false;
                txtStato.Text = My.Resources.Resources.StNonConnesso;
            }
            nuovaTab();
        }

        //nuova Tab
        private void nuovaTab()
        {
            // The control holds one page, the one added at load or by the previous call.
            Tab.TabPages.RemoveAt(0);
            // stato must index a page in tabs, or the removed page is not replaced and the lookup
            // throws, leaving the control without a page.
            Tab.TabPages.Add(tabs[stato]);
            Tab.TabPages[0].Text = "";
        }

        /// <summary>
        /// The forced value of a channel can be edited only when its fault behaviour is index 1,
        /// the one that uses the value (bit set in register 40).
        /// </summary>
        private void AbilitaVisualizzazioneValorePredefinito()
        {
            NumericUpDownForzaturaVal1.Enabled = ComboBoxComportamentoGuasto1.SelectedIndex == 1;
            NumericUpDownForzaturaVal2.Enabled = ComboBoxComportamentoGuasto2.SelectedIndex == 1;
            NumericUpDownForzaturaVal3.Enabled = ComboBoxComportamentoGuasto3.SelectedIndex == 1;
            NumericUpDownForzaturaVal4.Enabled = ComboBoxComportamentoGuasto4.SelectedIndex == 1;
        }

        /// <summary>
        /// Reapplies the enable rule whenever a fault behaviour combo handled here changes, so the
        /// forced value inputs follow each choice.
        /// </summary>
        private void ComboBoxComportamentoGuasto_SelectedIndexChanged(object sender, EventArgs e)
        {
            AbilitaVisualizzazioneValorePredefinito();
        }

        /// <summary>
        /// Reads a 16-bit register as signed: with bit 15 set, 65536 is taken off, so 65535 gives
        /// -1 and 32768 gives -32768, while lower values are returned unchanged.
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

        /// <summary>
        /// Restituisce il valore unsigned a 16 bit da scrivere in un registro: -1 gives 65535, -2
        /// gives 65534, positive values stay as they are.
        /// </summary>
        private int Int32_To_UnsignedShort(int val)
        {
            // Only negatives change; values from 0 upward, including any above 65535, are returned
            // as given.
            if (val < 0)
            {
                return 0x10000 + val;
            }
            else
            {
                return val;
            }
        }
    }
}
