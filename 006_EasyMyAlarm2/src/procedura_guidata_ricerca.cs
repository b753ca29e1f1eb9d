/*
 * Drives the connection and firmware-update steps of the procedura_guidata wizard, and converts
 * between combo or check box selections and Modbus register flag words. Automatic search lists the
 * serial ports, then timerRicAut probes one port per tick through checkConnected, which reads
 * three holding registers to get the hardware and firmware codes. fw_compatibile and
 * hw_compatibile then either move the wizard forward or send it back to step 1. Manual search
 * keeps the port combo in step with ricautComs through TimerCom and probes only the chosen port.
 * The firmware upload reopens the port at ricautComs[comIndex] and sends the loaded image in
 * 128-byte blocks, one block per timerUpdateFW tick, restarting the whole transfer once after the
 * first failure.
 */
using System;
using System.Windows.Forms;
using System.IO;
using System.IO.Ports;
using System.Text;
using System.Net.NetworkInformation;
using System.Threading;
using Easy_MyAlarm2.Properties;
using System.Drawing.Design;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : Form
    {
        // metodo chiamato quando riceve un errore di comunicazione da parte
        // del mittente
        public void rcvModbusError(Exception ex){
            // The port is closed before the error is reported so the next probe or transfer can
            // reopen it; an exception while closing is swallowed so the error message is still
            // shown.
            if (mCom.Serial_isOpen())
            {
                try
                {
                    mCom.Serial_Close();
                }
                catch (Exception) { };
            }
            EasyUtil.visualizzaMsgErrore(Properties.Resources.ReadErr, this, ex);
        }
                
        // Avanzati

        // Premuto pulsante Ricerca AUTOMATICA 
        private void btnRicercaAut_ZDEVICES_Click(object sender, EventArgs e)
        {
            // Clearing uploadFirmware sends timerRicAut_Tick down the configuration branch, which
            // checks only the firmware code and lands on step 4.
            uploadFirmware = false;
            ricercaDevice();
        }

        // Premuto pulsante Configura OFFLINE 
        private void btnOffline_ZDEVICES_Click(object sender, EventArgs e)
        {
            // Offline mode does no probing: step 4 is reached directly, and setOffline(true)
            // disables the four device buttons and shows the not-connected status.
            stato = 4; nuovaTab();
            btnIndietro.Enabled = true;
            btnAvanti.Enabled = false;
            ButtonHome.Enabled = true;
            setOffline(true);
        }

        // Premuto pulsate stop ricarca autorilevamento
        private void btnStopRicAut_ZDEVICE_Click(object sender, EventArgs e)
        {
            // Each tick stops the timer and restarts it only after a failed port, so stopping it
            // here means no further port is tried.
            timerRicAut.Stop();
            txtStato.Text = Properties.Resources.StNonConnesso;
            stato = 1; nuovaTab();
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            ButtonHome.Enabled = true;
        }
                
        // fornisce stato di connessione
        private bool checkConnected(string com)
        {
            // Any open port is closed first because every probe reopens it with its own settings:
            // 115200 baud, no parity, 8 data bits, one stop bit, no handshake.
            try
            {
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 100, Handshake.None);
                // The RTU layer is bound to the serial object again before each use, with three
                // retries, a 1000 timeout and slave address 1 for the probe.
                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 3;
                mRtu.Timeout = 1000;
                mRtu.Address = 1;
                if (mCom.Serial_isOpen())
                {
                    // DTR and RTS are raised only when the port reports open; if opening failed
                    // without an exception, the probe returns false without touching the bus.
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                }
                else
                {
                    return false;
                }
                // Three registers from address 0 are read. If register 0 is 0x1203, its high byte
                // 0x1200 is compared with MACHINE_ID, and on a match hw_code becomes 3. Register 1
                // becomes fw_code and both version strings, and register 2 is not used.
                int[] result = mRtu.Read_Holding_Registers(0x0000,3);
                if (result.Length == 3)
                {
                    if ((result[0] & 0xff00) == MACHINE_ID)
                    {
                        hw_code = (result[0] & 0x00FF);
                        fw_code = result[1];
                        firmwareVers = result[1].ToString();
                        fwvers = result[1].ToString();
                        // The port is closed on every return path, success included, so callers
                        // always find it closed and open it themselves.
                        mCom.Serial_Close();
                        return true;
                    }
                }
                mCom.Serial_Close();
                return false;
            }
            catch (Exception)
            {
                // Any exception while opening or reading is treated as no device on this port, and
                // the port is closed before returning false.
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                return false;
            }
        }

        // Imposta offline o online
        private void setOffline(bool b)
        {
            // In the online case the status shows fwvers, which only checkConnected updates, so
            // until a probe succeeds it keeps the value the field already had.
            offline = b;
            if (b)
            {
                btnLoadStrum.Enabled = false;
                btnSendStrum.Enabled = false;
                Btn_InviaCfg.Enabled = false;
                btnTestCfg.Enabled = false;
                txtStato.Text = Properties.Resources.StNonConnesso;
            }
            else
            {
                Btn_InviaCfg.Enabled = true;
                btnLoadStrum.Enabled = true;
                btnSendStrum.Enabled = true;
                btnTestCfg.Enabled = true;
                txtStato.Text = Properties.Resources.StConnessoMyAl + " FW:" + fwvers;
            }
        }

        // Cerca device
        private void ricercaDevice()
        {
            // com is cleared so that it holds a port name only after a probe that found the device
            // and accepted its firmware.
            com = null;
            stato = 2;
            nuovaTab();
            setOffline(false);
            // Navigation stays locked while the timer walks the ports. Every way out of the search
            // re-enables Indietro and Home: found, incompatible, nothing found, or the stop
            // button.
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = false;
            ButtonHome.Enabled = false;
            pBarRicercaAut.Value = 0;
            // The names are sorted and then reversed, so they are tried in descending string
            // order. COM1, COM10 and COM3 sort to COM1, COM10, COM3 and are probed as COM3, COM10,
            // COM1.
            ricautComs = mCom.Get_Serial();
            Array.Sort(ricautComs);
            Array.Reverse(ricautComs);
            if (ricautComs.Length > 0)
            {
                // comIndex is the shared cursor: each tick probes ricautComs[comIndex], and the
                // firmware upload later reopens the same entry.
                comIndex = 0;
                timerRicAut.Start();                
            }
            else
            {
                EasyUtil.visualizzaMsgErrore(Properties.Resources.NonTrovatoZ, this, null);
                txtStato.Text = Properties.Resources.StNonConnesso;
                stato = 1;  nuovaTab();
                btnAvanti.Enabled = false;
                btnIndietro.Enabled = true;
                ButtonHome.Enabled = true;
            }            
        }

        // eventi timer ricerca automatica
        private void timerRicAut_Tick(object sender, EventArgs e)
        {
            // The timer is stopped before the blocking probe so no second tick can start on the
            // same port; it is restarted only when a failed port leaves another one to try.
            timerRicAut.Stop();
            // Progress is the share of ports already tried, in whole percent: with 3 ports, index
            // 1 gives 100/3 = 33.
            pBarRicercaAut.Value = (comIndex*100) / ricautComs.Length;
            if (checkConnected(ricautComs[comIndex]) == true)
            {
                // se si sta aggiornando il FW per cui in modalità bootloader
                if (uploadFirmware)
                {
                    // hw_compatibile runs first, and && skips the firmware check when the hardware
                    // is too old. Both helpers show their own error and go to step 1 on failure,
                    // and the timer stays stopped.
                    if (hw_compatibile(Properties.Resources.HWOUTOFDATE) && fw_compatibile(Properties.Resources.FwTroppoVecchioBL,true))
                    {
                        // Step 5 is the firmware page. The new-image controls start hidden until a
                        // file is chosen, com is not assigned on this path, and comIndex keeps the
                        // found port for the upload.
                        stato = 5;
                        barUpdate.Visible = false;
                        txtFwCode.Visible = false;
                        lblFwCode.Visible = false;
                        stopUpdate.Visible = false;
                        btnSendUpdateFw.Enabled = false;
                        txtFWVersion.Text = String.Format("{0}", firmwareVers);
                        btnAvanti.Enabled = false;
                        btnIndietro.Enabled = true;
                        ButtonHome.Enabled = true;
                        nuovaTab();
                        txtStato.Text = Properties.Resources.StConnessoZgprs + " FW:" + firmwareVers;
                    }
                }
                else
                {
                    // se non si sta aggiornando e' inutile fare altri controlli       
                    // verifica firmware
                    if(fw_compatibile(Properties.Resources.FwTroppoVecchio, false))
                    {
                        // ok sono tutti e due compatibili
                        com = ricautComs[comIndex];
                        // At this point com holds the matched port name; the bar is forced to 100
                        // even when later ports in the list were never probed.
                        pBarRicercaAut.Value = 100;
                        txtStato.Text = Properties.Resources.StConnessoMyAl + " FW:" + firmwareVers;
                        EasyUtil.visualizzaMsg(Properties.Resources.TrovatoMyal, this);

                        stato = 4; nuovaTab();
                        btnAvanti.Enabled = false;
                        btnIndietro.Enabled = true;
                        ButtonHome.Enabled = true;
                    }
                }
            }
            else
            {
                // Only a probe that found no device moves the cursor on; a device found with
                // incompatible firmware ends the search without trying other ports.
                comIndex++;
                // After the last port fails, the same not-found handling as for an empty port list
                // is applied.
                if (comIndex == ricautComs.Length)
                {
                    EasyUtil.visualizzaMsgErrore(Properties.Resources.NonTrovatoZ, this, null);
                    txtStato.Text = Properties.Resources.StNonConnesso;
                    stato = 1;  nuovaTab();
                    btnAvanti.Enabled = false;
                    btnIndietro.Enabled = true;
                    ButtonHome.Enabled = true;
                }
                else
                {
                    timerRicAut.Start();
                }
            }
        }

        /// <summary>
        /// In bootloader mode fw_code passes when it lies between min_fw_bl_myalarm2 and
        /// cfg_fw_myalarm2, both included; otherwise it passes only when it equals cfg_fw_myalarm2.
        /// With limits 10 and 15, code 12 passes in bootloader mode but in normal mode is reported
        /// too old, with 15 added to the message.
        /// </summary>
        private bool fw_compatibile(string error,bool fw_bl = false)
        {
            int this_fw_code;
            int this_min_fw_bl;
            // Whatever their local names, this_fw_code holds min_fw_bl_myalarm2 and this_min_fw_bl
            // holds cfg_fw_myalarm2.
            this_fw_code = min_fw_bl_myalarm2;
            this_min_fw_bl = cfg_fw_myalarm2;
            
            if (fw_bl)
            {
                if (fw_code < this_fw_code)
                {
                    // TROPPO VECCHIO
                    return fw_TroppoVecchio(error, this_fw_code);
                }
                else if (fw_code > this_min_fw_bl)
                {
                    // TROPPO NUOVO
                    return fw_TroppoNuovo(); 
                }
            }
            else
            {
                if (fw_code < this_min_fw_bl)
                {
                    return fw_TroppoVecchio(error, this_min_fw_bl);
                }
                else if (fw_code > this_min_fw_bl)
                {
                    // TROPPO NUOVO
                    return fw_TroppoNuovo();
                }
            }
            return true;
        }

        /// <summary>
        /// Shows the error text with the required version appended, returns the wizard to step 1
        /// and stops TimerCom so the manual port list stops refreshing. It always returns false, so
        /// callers can return its result directly.
        /// </summary>
        private bool fw_TroppoVecchio(string error, int this_min_fw_bl)
        {
            EasyUtil.visualizzaMsgErrore(error + this_min_fw_bl.ToString(), this, null);
            stato = 1; nuovaTab(); btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            ButtonHome.Enabled = true;
            TimerCom.Stop();
            return false;
        }

        /// <summary>
        /// The same fallback as fw_TroppoVecchio, but with the fixed AggiornaEasy message, used
        /// when the device firmware is above the highest code accepted.
        /// </summary>
        private bool fw_TroppoNuovo()
        {
            EasyUtil.visualizzaMsgErrore(Properties.Resources.AggiornaEasy, this, null);
            stato = 1; nuovaTab();
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            ButtonHome.Enabled = true;
            TimerCom.Stop();
            return false;
        }

        /// <summary>
        /// Hardware has only a lower bound: hw_code, taken from the low byte of register 0, must be
        /// at least min_hw_myalarm. Unlike the firmware helpers, this does not stop TimerCom.
        /// </summary>
        private bool hw_compatibile(string error)
        {
            int this_min_hw;
            this_min_hw = min_hw_myalarm;
            if(hw_code < this_min_hw)
            {
                EasyUtil.visualizzaMsgErrore(error, this, null);
                stato = 1; nuovaTab();
                btnAvanti.Enabled = false;
                btnIndietro.Enabled = true;
                ButtonHome.Enabled = true;
                return false;
            } 
            return true;
        }

                
        // Manuali
        //************************************************

        // Manuale ZGPRS
        private void btnRicercaMan_ZGPRS_Click(object sender, EventArgs e)
        {
            // Both manual-search buttons lead to the same page and the same probe logic.
            goRicercaMan();
        }

        // Manuale MYALARM
        private void btnRicercaMan_MYALARM_Click(object sender, EventArgs e)
        {
            goRicercaMan();
        }

        private void TimerCom_Tick(object sender, EventArgs e)
        {
            TimerCom_action();
        }


        /// <summary>
        /// Rebuilds the port combo from a fresh port list while keeping the selected position. The
        /// list is sorted but not reversed, so combo index i always matches ricautComs[i], which
        /// ricercaManuale relies on.
        /// </summary>
        private void TimerCom_action()
        {
            try
            {
                // The index is saved before Clear because clearing the items resets the selection
                // to -1.
                int a = comboBoxRicMan.SelectedIndex;
                comboBoxRicMan.Items.Clear();
                // ricautComs is shared with the automatic search and the firmware upload, which
                // index it with comIndex; after this runs, the array is in ascending order.
                ricautComs = mCom.Get_Serial();
                Array.Sort(ricautComs);
                for (int i = 0; i < ricautComs.Length; i++)
                {
                    comboBoxRicMan.Items.Add(ricautComs[i]);
                }
                // No previous selection (-1) falls back to the first port. If the list shrank
                // below the old index, nothing is selected: old index 2 with two ports leaves
                // SelectedIndex at -1.
                if(a < 0)
                {
                    a = 0;
                }
                if(ricautComs.Length > a)
                {
                    comboBoxRicMan.SelectedIndex = a;
                }
               
            }
            catch (Exception){ }
        }

        // vai a ricerca manuale
        private void goRicercaMan()
        {
            // Manual search is a configuration connection, so upload mode is cleared. The list is
            // filled at once and then refreshed on each TimerCom tick, so ports that appear later
            // are listed.
            uploadFirmware = false;
            stato = 3; nuovaTab();
            setOffline(false);
            btnAvanti.Enabled = true;
            btnIndietro.Enabled = true;
            ButtonHome.Enabled = true;
            TimerCom_action();
            TimerCom.Start();
        }

        // ricerca manuale
        private void ricercaManuale()
        {
            // With nothing selected, from an empty or shrunken list, the attempt is reported as
            // not found and no port is opened.
            if(comboBoxRicMan.SelectedIndex < 0)
            {
                connectFail();
                return;
            }
            // The combo index addresses ricautComs directly, which holds because TimerCom_action
            // fills both in the same order.
            if (checkConnected(ricautComs[comboBoxRicMan.SelectedIndex]) == false)
            {
                connectFail();
                return;
            }
            // Only an exact match with the configuration firmware succeeds; on a mismatch,
            // fw_compatibile has already gone to step 1 and stopped TimerCom.
            if (fw_compatibile(Properties.Resources.FwTroppoVecchio, false))
            {
                com = ricautComs[comboBoxRicMan.SelectedIndex];
                txtStato.Text = Properties.Resources.StConnessoMyAl + " FW:" + firmwareVers;
                EasyUtil.visualizzaMsg(Properties.Resources.TrovatoMyal, this);

                stato = 4; nuovaTab();
                btnAvanti.Enabled = false;
                btnIndietro.Enabled = true;
                ButtonHome.Enabled = true;
                // Stopping TimerCom keeps the list from being rebuilt once the connection is
                // accepted.
                TimerCom.Stop();
            }
        }

        private void connectFail()
        {
            // The wizard stays on the manual page, but TimerCom is stopped, so the list is not
            // refreshed after a failed attempt.
            EasyUtil.visualizzaMsgErrore(Properties.Resources.NonTrovatoZ, this, null);
            txtStato.Text = Properties.Resources.StNonConnesso;
            TimerCom.Stop();
        }


        // Aggiornamento Firmware
        //**********************************************

        // modo Bootloader
        private void btnBootLoader_DEVICE_Click(object sender, EventArgs e)
        {
            // Bootloader mode runs the same automatic search, but the tick then checks the
            // hardware and the bootloader firmware range and shows step 5 instead of step 4.
            uploadFirmware = true;
            ricercaDevice();
        }

        private void fwUpdateFail(Exception ex = null)
        {
            // fwRetry allows one automatic retry. The first failure closes the port and restarts
            // from block 0, which reopens the port and repeats the opening writes. The second
            // failure resets fwRetry and gives up, passing the exception, if any, to the message.
            if (fwRetry == 0)
            {
                fwRetry = 1;
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                firmwareUpdateIndex = 0;
                barUpdate.Value = 0;
                timerUpdateFW.Start();
            }
            else
            {
                fwRetry = 0;
                stopUpdate.Visible = false;
                barUpdate.Visible = false;
                ButtonHome.Enabled = true;
                btnAvanti.Enabled = false;
                btnIndietro.Enabled = true;
                btnSelectFWUpdate.Enabled = true;
                btnSendUpdateFw.Enabled = true;
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                EasyUtil.visualizzaMsgErrore(Properties.Resources.UpdateFail, this, ex);
            }
        }

        // eventi timer update fw
        private void timerUpdateFW_Tick(object sender, EventArgs e)
        {
            // The timer is stopped during the blocking writes and restarted only after a block
            // succeeds, so only one block is handled at a time.
            timerUpdateFW.Stop();
            try
            {
                // Each frame holds 67 registers: the word 64257, the 32-bit byte address split
                // into two words, then 64 data words carrying 128 image bytes.
                int[] toWrite = new int[67];
                byte[] _rbuf = new byte[0];

                if (firmwareUpdateIndex == 0)
                {
                    // Block 0 also opens the session. The port is reopened with two stop bits, and
                    // register 9000 receives 4, 16 and 64256 in that order, each write checked.
                    if (mCom.Serial_isOpen())
                    {
                        mCom.Serial_Close();
                    }
                    string q;
                    // ricautComs[comIndex] is the entry the automatic search stopped on.
                    q = ricautComs[comIndex];
                    mCom.Serial_Open(q, 115200, Parity.None, 8, StopBits.Two, 300, Handshake.None);
                    mRtu.Modbus_setSerial(ref mCom);
                    mRtu.nRetry = 3;
                    mRtu.Address = 1;
                    mRtu.Timeout = 1000;
                    barUpdate.Visible = true;
                    _rbuf = mRtu.Write_Single_Register(9000, 4);

                    // An empty reply buffer marks a failed write, and every later write is checked
                    // the same way except the last one after completion.
                    if (_rbuf.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }

                    _rbuf = mRtu.Write_Single_Register(9000, 16);
                    if (_rbuf.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                    attesaInutile(ref barUpdate, 0, 9, 20);

                    _rbuf = mRtu.Write_Single_Register(9000, 64256);
                    if (_rbuf.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                    // Five pauses of 2 seconds each, 10 seconds in all, follow the 64256 write,
                    // each moving the bar one step; the calling thread is blocked meanwhile.
                    for (int i = 0; i < 5; i++)
                    {
                        Thread.Sleep(2000);
                        barUpdate.Value += 1;
                    }

                }

                // Data progress fills the other 90 percent: block 2032 of 4064 gives 10 +
                // 2032*90/4064 = 55.
                barUpdate.Value = 10 + (int)((((double)firmwareUpdateIndex) * 90d) / 4064d);

                toWrite[0] = 64257;
                // The byte offset is index*128. BitConverter returns bytes in machine order, so on
                // a little-endian machine word 1 gets the low 16 bits and word 2 the high 16 bits.
                // Block 600 gives 76800 = 0x12C00, which becomes 0x2C00 and 0x0001.
                byte[] add = BitConverter.GetBytes((firmwareUpdateIndex) * 128);
                toWrite[1] = ((add[1] << 8) + add[0]);
                toWrite[2] = ((add[3] << 8) + add[2]);
                bool byte_read = false;
                // Image bytes are paired big-endian: the byte at the even offset becomes the high
                // byte, so bytes 0x12 and 0x34 give 0x1234.
                for (int i = 0; i < 64; i++)
                {
                    toWrite[i + 3] = firmwareUpdate[(firmwareUpdateIndex) * 128 + 1 + 2 * i] + ((int)(firmwareUpdate[(firmwareUpdateIndex) * 128 + 0 + 2 * i]) << 8);
                    if(toWrite[i+3] != ((int)0xffff))
                    {
                        byte_read = true;
                    }
                }

                // A block whose 64 words are all 0xFFFF is not sent, but its index still advances.
                if (byte_read)
                {
                    _rbuf = mRtu.Write_Multiple_Register(9000, 67, ref toWrite);
                    if (_rbuf.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                }

                firmwareUpdateIndex++;

                // 4064 blocks of 128 bytes cover 520192 bytes of the image. A shorter file makes
                // the indexing throw, and the catch passes that to fwUpdateFail.
                if (firmwareUpdateIndex == 4064)
                {
                    // After the last block, 64258 is written and checked. The following write of 1
                    // is not checked, and the port is closed before the success message.
                    _rbuf = mRtu.Write_Single_Register(9000, 64258);
                    if (_rbuf.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                    barUpdate.Value = 100;
                    stopUpdate.Visible = false;
                    ButtonHome.Enabled = true;
                    btnAvanti.Enabled = false;
                    btnIndietro.Enabled = true;
                    btnSelectFWUpdate.Enabled = true;
                    btnSendUpdateFw.Enabled = true;

                    _rbuf = mRtu.Write_Single_Register(9000, 1);
                    mCom.Serial_Close();

                    EasyUtil.visualizzaConfermaMsg(Properties.Resources.UpdateOkMyAlm2, this);
                    fwRetry = 0;
                    barUpdate.Visible = false;
                    // fwRetry is cleared first so a later update gets its retry again, and goHome
                    // runs only after the confirmation dialog.
                    goHome();
                }
                else
                {
                    timerUpdateFW.Start();
                }
            }
            catch (Exception Ex)
            {
                // Exceptions from opening, writing or indexing the image go through the same retry
                // logic as empty replies.
                fwUpdateFail(Ex);
            }
        }
             

        // aggiornamento firmware
        private void btnSelectFWUpdate_Click(object sender, EventArgs e)
        {
            string lastdir;
            // The dialog opens in an update folder under the user's Documents directory, and the
            // filter shows only files with the exact expected name.
            lastdir = Environment.GetFolderPath(System.Environment.SpecialFolder.Personal);
            lastdir = Path.Combine(lastdir, "Dratefen");
            lastdir = Path.Combine(lastdir, "Easy_MyAlarm2");
            lastdir = Path.Combine(lastdir, "update");
            OpenFileDialog openFileDialog = new OpenFileDialog();
            openFileDialog.InitialDirectory = lastdir;
            openFileDialog.Filter = "Bin files (MYALM2.BIN)|MYALM2.BIN";
            if (openFileDialog.ShowDialog() == DialogResult.OK)
            {
                // checkFwName compares the bare file name with the case-sensitive ordinal Equals,
                // so a file named in lower case is rejected.
                if (checkFwName(openFileDialog.FileName) == false)
                {
                    EasyUtil.visualizzaMsgErrore(Properties.Resources.WrongFile, this, null);
                    return;
                }
                // The firmware code is the little-endian 16-bit value at offsets 520184 and
                // 520185: bytes 0x2C and 0x01 there show 300.
                firmwareUpdate = File.ReadAllBytes(openFileDialog.FileName);
                txtFwCode.Text = String.Format("{0}", (firmwareUpdate[520185] * 256 + firmwareUpdate[520184]));
                lblFwCode.Visible = true;
                txtFwCode.Visible = true;
                btnSendUpdateFw.Enabled = true;
            }
        }

        private bool checkFwName(string filename)
        {
            if (Path.GetFileName(filename).Equals("MYALM2.BIN"))
            {
                return true;
            }
            return false;
        }


        // Upload firmware
        private void btnSendUpdateFw_Click(object sender, EventArgs e)
        {
            // Nothing starts unless the warning is confirmed. The buttons disabled here are
            // re-enabled on completion, by fwUpdateFail after its retry, or by stopUpdate_Click,
            // and index 0 makes the first tick open the port.
            if (EasyUtil.visualizzaConfermaMsg(Properties.Resources.UpdateWarn, this) == true)
            {
                ButtonHome.Enabled = false;
                btnAvanti.Enabled = false;
                btnIndietro.Enabled = false;
                btnSelectFWUpdate.Enabled = false;
                stopUpdate.Visible = true;
                barUpdate.Visible = true;
                firmwareUpdateIndex = 0;
                barUpdate.Value = 0;
                timerUpdateFW.Start();
            }
        }

        // annulla aggiorna
        private void stopUpdate_Click(object sender, EventArgs e)
        {
            // Stopping the timer between ticks cancels the transfer before the next block; the
            // port is closed and the same UpdateFail message as a failed transfer is shown.
            timerUpdateFW.Stop();
            mCom.Serial_Close();            
            stopUpdate.Visible = false;
            barUpdate.Visible = false;
            ButtonHome.Enabled = true;
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            btnSelectFWUpdate.Enabled = true;
            btnSendUpdateFw.Enabled = true;

            EasyUtil.visualizzaMsgErrore(Properties.Resources.UpdateFail, this, null);
        }

        // ritorna flags gsm, controlla che sia impostato slot principale
        // controlla se spegnere GSM o GSM e GPRS
        private int sendModGSMFlags()
        {
            // Builds the GSM flag word bit by bit, and bit 15 (0x8000) is always added. SIM type
            // index 0, GPRS enabled, coordinates at index 1 and everything else at index 0 gives 1
            // + 4096 + 0x8000 = 0x9001.
            int res = 0;
            if(comboTipoSIM.SelectedIndex == 0)
            {
                res++;
            }

            if(comboPinAbilSIM.SelectedIndex == 1)
            {
                res += 2;
            }

            if (comboCreditModeSIM.SelectedIndex == 1)
            {
                res += 16;
            }

            if(comboRidirezionaSIM.SelectedIndex == 1)
            {
                res += 256;
            }

            if(comboGprsAbilSIM.SelectedIndex == 1)
            {
                res += 4096;
            }

            if(ComboBoxClockSync.SelectedIndex == 1)
            {
                res += 8192;
            }

            res += 0x8000;

            // Ring acknowledgement is encoded only while ringing is enabled: index 1 sets bits 5
            // and 6 (0x60), index 2 only bit 5 (0x20).
            if (comboBoxEnableRing.SelectedIndex == 1)
            {
                if(comboBoxAckRing.SelectedIndex == 1)
                {
                    res += 96;
                }
                else if(comboBoxAckRing.SelectedIndex == 2)
                {
                    res += 32;
                }
            }

            // SMS acknowledgement uses bits 10 and 11 the same way: index 1 sets both (0x0C00),
            // index 2 only bit 10.
            if (comboBoxAckSms.SelectedIndex == 1)
            {
                res += 0x0C00;
            }
            else if(comboBoxAckSms.SelectedIndex == 2)
            {
                res += 0x0400;
            }


            if (comboBoxEnableSimEstesa.SelectedIndex == 1)
            {
                res += 0x0004;
            }

            // Coordinates use the opposite sense: index 0 sets 0x4000, index 1 leaves it clear.
            if (comboBoxInserireCoord.SelectedIndex == 0)
            {
                res += 0x4000;
            }

            return res;
        }

        //decodifica dei flags del modulo GSM
        private void readModGSMFlags(int[] values)
        {
            // Decodes the first register in the same bit layout as sendModGSMFlags. Bit 15 is
            // ignored, and a clear bit 0 maps to SIM type index 1.
            int valore = values[0];
            if((valore & 1)==0)
            {
                comboTipoSIM.SelectedIndex = 1;
            }
            else
            {
                comboTipoSIM.SelectedIndex = 0;
            }
            if((valore & 2) != 0)
            {
                comboPinAbilSIM.SelectedIndex = 1;
            }
            else
            {
                comboPinAbilSIM.SelectedIndex = 0;
            }
            if ((valore & 16) != 0)
            {
                comboCreditModeSIM.SelectedIndex = 1;
            }
            else
            {
                comboCreditModeSIM.SelectedIndex = 0;
            }
            if ((valore & 256) != 0)
            {
                comboRidirezionaSIM.SelectedIndex = 1;
            }
            else
            {
                comboRidirezionaSIM.SelectedIndex = 0;
            }
            if ((valore & (4096)) != 0)
            {
                comboGprsAbilSIM.SelectedIndex = 1;
            }
            else
            {
                comboGprsAbilSIM.SelectedIndex = 0;
            }
            if ((valore & (8192)) != 0)
            {
                ComboBoxClockSync.SelectedIndex = 1;
            }
            else
            {
                ComboBoxClockSync.SelectedIndex = 0;
            }

            // 0x60 is tested before 0x20 because 0x60 also contains bit 5; a value with only bit 6
            // set falls through and shows ringing disabled.
            if((valore & 96) == 0x60)
            {
                comboBoxAckRing.SelectedIndex = 1;
                comboBoxEnableRing.SelectedIndex = 1;
            }
            else if((valore & 32) == 0x20)
            {
                // Index 2 may not exist in the combo, and an out-of-range SelectedIndex throws
                // ArgumentOutOfRangeException; both combos then fall back to index 0.
                try
                {
                    comboBoxAckRing.SelectedIndex = 2;
                    comboBoxEnableRing.SelectedIndex = 1;
                }
                catch(Exception)
                {
                    comboBoxAckRing.SelectedIndex = 0;
                    comboBoxEnableRing.SelectedIndex = 0;
                }

            }
            else
            {
                comboBoxAckRing.SelectedIndex = 0;
                comboBoxEnableRing.SelectedIndex = 0;
            }
            
            // The same two-bit order as the ring field: both bits give index 1, bit 10 alone gives
            // index 2 if the combo has it, otherwise index 0.
            if((valore & (0x0C00)) == 0x0C00)
            {
                comboBoxAckSms.SelectedIndex = 1;
            }
            else if((valore & (0x0400)) == 0x0400)
            {
                try
                {
                    comboBoxAckSms.SelectedIndex = 2;
                }
                catch (Exception)
                {
                    comboBoxAckSms.SelectedIndex = 0;
                }
            }
            else
            {
                comboBoxAckSms.SelectedIndex = 0;
            }

            if((valore & (0x0004)) == 4)
            {
                comboBoxEnableSimEstesa.SelectedIndex = 1;
            }
            else
            {
                comboBoxEnableSimEstesa.SelectedIndex = 0;
            }
            
            // A set bit 14 maps back to coordinates index 0, matching the reversed sense used when
            // writing.
            if((valore& (0x4000)) != 0)
            {
                comboBoxInserireCoord.SelectedIndex = 0;
            }
            else
            {
                comboBoxInserireCoord.SelectedIndex = 1;
            }
        }
                

        /// <summary>
        /// Any non-empty server text, even whitespace, gives 0x8003 (bits 15, 1 and 0); an empty
        /// box gives 0.
        /// </summary>
        private int sendModSMTPFlags()
        {
            int res = 0;
            if(TextBoxSMTPserver.Text!="")
            {
                res += 0x8003;
            }
            return res;
        }

        /// <summary>
        /// Only bit 15 marks a POP3 server as present.
        /// </summary>
        private int sendModPOP3Flags()
        {
            int res = 0;
            if(TextBoxPOPserver.Text!="")
            {
                res += 0x8000;
            }
            return res;
        }


        /// <summary>
        /// FTP enabled gives 0x8001; disabled gives 0.
        /// </summary>
        private int sendModFTPFlags()
        {
            int res = 0;
            if (comboBoxFtpAbilita.SelectedIndex == 1)
            {
                res += 1;
                res += 0x8000;
            }
            return res;
        }

        private void readModFTPFlags(int[] valori)
        {
            // Only bit 0 is read back; bit 15 is ignored.
            if((valori[0] & 1) != 0)
            {
                comboBoxFtpAbilita.SelectedIndex = 1;
            }
            else
            {
                comboBoxFtpAbilita.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// Only the bit 15 enable flag is decoded; the decimal count in the high byte is not
        /// restored here.
        /// </summary>
        private void readModPESIFlags(ref ComboBox pesatura, ref int[] values)
        {
            int valore = values[0];
            if((valore & 0x8000) != 0)
            {
                pesatura.SelectedIndex = 1;
            }
            else
            {
                pesatura.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// The decimal count goes in bits 8 and up beside the enable bit: 2 decimals with enable
        /// gives 0x8000 + 0x0200 = 0x8200.
        /// </summary>
        private int sendModPESIFlags(NumericUpDown dec, ComboBox en)
        {
            int res = 0;
            if(en.SelectedIndex == 1)
            {
                res += 0x8000;
            }
            res += ((int)dec.Value) << 8;
            return res;
        }

        private int sendModPesiVal(ref NumericUpDown num)
        {
            // The value is scaled by 10000 and truncated by the int cast: 1.23456 gives 12345.
            int ret = (int)(num.Value * (1000*10));
            return ret;
        }
        
        /// <summary>
        /// Counts the decimal digits of num.Value by multiplying by 10 until no fraction is left.
        /// 2.25 becomes 22.5 (count 1), then 225 (count 2), so decimali is 2; a whole number such
        /// as 3 gives 0.
        /// </summary>
        private int sendPesi(ref NumericUpDown num, ref int flags)
        {
            decimal decimali = 0;
            decimal control = num.Value;
            bool interr = false;
            if ((control - (int)control) > 0)
            {
                interr = true;
                control *= 10;
            }
            while (interr)
            {
                decimali++;
                if ((control - (int)control) > 0)
                {
                    interr = true;
                    control *= 10;
                }
                else
                {
                    interr = false;
                }
            }
            // The value is scaled by 10000 and then by EasyUtil.power(10, decimali). flags always
            // sets bit 15 and keeps decimali in bits 8 and up, so 2.25 gives flags 0x8200.
            int num_int = (int)(num.Value * (1000*10) * EasyUtil.power(10,decimali));
            
            flags = 0x8000 + (((int)decimali) << 8);
            return num_int;
        }
        
        // funzione che setta flags a seconda della tipologia della digitale
        // imposta la condizione relativa all'irrilevanza dei flags digitali
        private void setFlagsDigitalIn(ComboBox tipo, ref int valore, int flag_condizione)
        {
            // With flag_condizione 0 only bit 0 is written: the two PUSH types (indexes 1 and 3)
            // set it, the others clear it. The 0xFFFF mask in the clearing cases also drops
            // anything above bit 15.
            if (flag_condizione == 0)
            {
                int index = (int)tipo.SelectedIndex;
                switch (index)
                {
                   case 0://NO NC
                        valore = valore & (0xFFFF & 0xfffe);
                    break;
                
                    case 1://NO PUSH
                        valore = valore | ((0xffff & 0x0001));
                      break;
                
                    case 2://NC NC
                        valore = valore & (0xFFFF & 0xfffe);
                    break;
                
                    case 3://NC PUSH
                        valore = valore | ((0xffff & 0x0001));
                    break;


                    case 4://FREQ
                        valore = valore & (0xFFFF & 0xfffe);
                    break;
                }
            }
            else if (flag_condizione == 1)
            {

                // With flag_condizione 1 bits 12 to 14 are rewritten: bit 14 is always set, bit 13
                // for indexes 2 and 3, bit 12 for index 4, and each case clears the bit it does
                // not set. Index 4 on 0x2000 gives 0x5000; other flag values leave valore
                // unchanged.
                switch (tipo.SelectedIndex)
                {
                    case 0:
                        valore = valore | (0x4000);
                        valore = valore & (0xFFFF & 0xcfff);
                        break;
                    
                    case 1:
                        valore = valore | (0x4000);
                        valore = valore & (0xFFFF & 0xcfff);
                        break;

                    case 2:
                        valore = valore | (0x6000);
                        valore = valore & (0xFFFF & 0xefff);
                        break;

                    case 3:
                        valore = valore | (0x6000);
                        valore = valore & (0xFFFF & 0xefff);
                        break;

                    case 4:
                        valore = valore | (0x5000);
                        valore = valore & (0xFFFF & 0xdfff);
                        break;
                }
            }
        }

        private void readFlagsDigitalIn(ref ComboBox tipo, int[] values)
        {
            //le componenti alte 2 bit che indicano irrilevanza per tipo digitale si leggano solo nel primo registro
            if ((values[1] & 0x0001) == 0x0001)//NO
            {
                // Bit 13 of values[0] separates the two PUSH types: clear gives index 1, set gives
                // index 3.
                if ((values[0] & 0x2000) == 0)//NO PUSH
                {
                    tipo.SelectedIndex = 1;
                }
                else
                {
                    tipo.SelectedIndex = 3;
                }
            }
            else//NC
            {
                // Bit 12 is checked before bit 13, so a word with both set, such as 0x3000, reads
                // as index 4.
                if ((values[0] & 0x1000) == 0)//NC NC
                {
                    if((values[0] & 0x2000) == 0)
                    {
                        tipo.SelectedIndex = 0;
                    }
                    else
                    {
                        tipo.SelectedIndex = 2;
                    }
                    
                }
                else
                {
                    tipo.SelectedIndex = 4;
                }
            }
            
        }

        // set flags per digital delta
        private void setFlagsDigitalDelta(ComboBox enable, ComboBox tipo, ref int valore)
        {
            // Enabling sets bits 2 and 7 (0x84), but disabling clears only bit 2, so bit 7 keeps
            // its value; the read side looks at bit 2 alone.
            if (enable.SelectedIndex == 1)
            {
                valore = valore | 0x0084;
            }
            else
            {
                valore = valore & (0xFFFF & 0xfffB);
            }
            // Bit 3 carries the type: index 1 sets it, and any other index clears it.
            if(tipo.SelectedIndex == 1)
            {
                valore = valore | 0x0008;
            }
            else
            {
                valore = valore & (0xFFFF & 0xfff7);
            }
        }

        private void readFlagsDigitalDelta(ref ComboBox enable, ref ComboBox tipo, int valore)
        {
            if ((valore & 0x0004) == 0x0004)
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
            if((valore & 0x0008) == 0x0008)
            {
                tipo.SelectedIndex = 1;
            }
            else
            {
                tipo.SelectedIndex = 0;
            }
        }
        
        //set flags per leakage
        private void setFlagsLeak(ComboBox enable, ref int valore)
        {
            // Leakage uses bits 2 and 7, like the delta flags: enabling clears bits 2 and 3 and
            // sets bit 7, while disabling clears bit 7 only.
            if (enable.SelectedIndex == 1)
            {
                valore = valore & (0xFFFF & 0xFFF3);
                valore = valore | (0x0080);
            }
            else
            {
                valore = valore & (0xFFFF & 0xFF7F);
            }
        }

        private void readFlagsLeak(ref ComboBox enable, int valore)
        {
            // Leakage reads as enabled only when bits 2 and 3 are clear and bit 7 is set: 0x0080
            // gives index 1, but 0x0084, with the delta bit set, gives 0.
            if (((valore &0x000C) == 0) & ((valore & 0x0080) == 0x0080))
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
        }
        
        //set flags per contatore ore
        private void setFlagsContaOre(ComboBox logica, ref int valore)
        {
            // Bit 0 is cleared first, so index 0 or no selection leaves it clear.
            valore = valore & (0xFFFF & 0xFFFE);
            if (logica.SelectedIndex == 1)
            {
                valore = valore | 0x0001;
            }
        }

        /// <summary>
        /// The low byte is cleared and replaced by a fixed code for indexes 1 to 4; any other index
        /// leaves it zero. 0x12AB with index 3 gives 0x1200 + 0x14 = 0x1214.
        /// </summary>
        private void setConditionContaore(ref int[] values, int index)
        {
            values[0] &= 0xff00;
            switch (index)
            {
                case 1:
                    values[0] += 0x0004;
                break;

                case 2:
                    values[0] += 0x0C;
                break;

                case 3:
                    values[0] += 0x14;
                break;

                case 4:
                    values[0] += 0x1C;
                break;
            }
        }

        private void readFlagsContaOre(ref ComboBox logica, int valore)
        {
            // Only a set bit changes the combo; when bit 0 is clear, the previous selection is
            // kept.
            if ((valore & 0x0001) == 0x0001)
            {
                logica.SelectedIndex = 1;
            }
        }

        /// <summary>
        /// Enabling sets bits 31 and 0 together, SMS and mail add bits 5 and 6, and exeCommand is
        /// not encoded. Enable with mail gives 0x80000041, which Uint32ToRegistro writes into
        /// values from element 0.
        /// </summary>
        private void setFlagEventoAllarme(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref int[] values)
        {
            uint dos_flags = 0;
            if (enable.SelectedIndex == 1)
            {
                dos_flags = (uint)0x80000001;
            }
            if (sendSms.Checked)
            {
                dos_flags += (uint)0x20;
            }
            if (sendMail.Checked)
            {
                dos_flags += (uint)0x40;
            }
            EasyUtil.Uint32ToRegistro(dos_flags, ref values, 0);
        }



        private void readFlagEventoAllarme(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref int[] values)
        {
            // Enable is read from bit 31 only, not bit 0, and exeCommand is left as it is.
            uint valore = EasyUtil.registroToUInt32(ref values,0);
            if((valore & 0x80000000) == 0x80000000)
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
            if((valore & 0x20) == 0x20)
            {
                sendSms.Checked = true;
            }
            else
            {
                sendSms.Checked = false;
            }

            if ((valore & 0x40) == 0x40)
            {
                sendMail.Checked = true;
            }
            else
            {
                sendMail.Checked = false;
            }
        }

        // flags per operatori modificato per mettere i flag del condizionale in or
        // set i flags dell'operatore
        private void setOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref ComboBox azione1, ref ComboBox azione2, ref ComboBox azione3, ref int[] values,ref ComboBox tipoRiarmo)
        {
            // Keeps the high byte of values[0] and rebuilds the low byte. Enable adds 0x81, SMS or
            // mail share bit 5, the command adds bit 6, and rearm type index 0 adds 0x04,
            // otherwise 0x02. Enable with SMS and rearm index 0 gives 0xA5.
            values[0] = values[0] & 0xff00;
            if (enable.SelectedIndex == 1)
            {
                values[0] += 0x81;
            }
            if (sendSms.Checked | sendMail.Checked)
            {
                values[0] += 0x20;
            }
            if (exeCommand.Checked)
            {
                values[0] += 0x40;
            }
            if(tipoRiarmo.SelectedIndex == 0)
            {
                values[0] += 0x04;
            }
            else
            {
                values[0] += 0x02;
            }
                        
            uint valore = 0;
            bool io_is_digital = false;
            // comboBoxTipoDigIn is read from the form, not passed in, so the action codes depend
            // on its selection when this runs.
            if (comboBoxTipoDigIn.SelectedIndex == 1)
            {
                io_is_digital = true;
            }
            // The three action codes are OR-ed into one 32-bit word and split into values[2] and
            // values[3] through a temporary array, leaving values[1] untouched.
            valore = (conf.getActionCode(ref azione1, ref conf.azioniOut1, io_is_digital)) | (conf.getActionCode(ref azione2, ref conf.azioniOut2, io_is_digital)) | (conf.getActionCode(ref azione3, ref conf.azioniMisc, io_is_digital));
            int[] retval = new int[2];
            EasyUtil.Uint32ToRegistro(valore, ref retval, 0);
            values[2] = retval[0];
            values[3] = retval[1];
        }

        // set dei flags dell'operatore evento
        private void setOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref ComboBox azione1, ref ComboBox azione2, ref ComboBox azione3, ref int[] values)
        {
            // The same encoding without the rearm field; enable writes 0x85, which already
            // includes bit 2, the bit the other overload sets for rearm index 0.
            values[0] = values[0] & 0xff00;
            if (enable.SelectedIndex == 1)
            {
                values[0] += 0x85;
            }
            if (sendSms.Checked | sendMail.Checked)
            {
                values[0] += 0x20;
            }
            if (exeCommand.Checked)
            {
                values[0] += 0x40;
            }
            
            uint valore = 0;
            bool io_is_digital = false;
            if (comboBoxTipoDigIn.SelectedIndex == 1)
            {
                io_is_digital = true;
            }
            valore = (conf.getActionCode(ref azione1, ref conf.azioniOut1, io_is_digital)) | (conf.getActionCode(ref azione2, ref conf.azioniOut2, io_is_digital)) | (conf.getActionCode(ref azione3, ref conf.azioniMisc, io_is_digital));
            int[] retval = new int[2];
            EasyUtil.Uint32ToRegistro(valore, ref retval, 0);
            values[2] = retval[0];
            values[3] = retval[1];
        }

        // read dei flags dell'operatore evento aggiornato con i flags in or del condizionale
        private void readOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref ComboBox azione1, ref ComboBox azione2, ref ComboBox azione3, ref int[] values,ref ComboBox tipoRiarmo)
        {
            // values[2] and values[3] are copied into a two-element array because registroToUInt32
            // is called on element 0, which gives the combined action word written by
            // setOperatoreEvento.
            int[] a = new int[2];
            a[0] = values[2];
            a[1] = values[3];
            uint valore = EasyUtil.registroToUInt32(ref a,0);
            
            // sendSms and sendMail are not set here, since the encoding keeps only one shared bit
            // for both.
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
            // Bit 2 set means rearm index 0, so a word written by the overload without rearm reads
            // back as index 0 whenever it was enabled.
            if((values[0] & 0x04) == 0x04)
            {
                tipoRiarmo.SelectedIndex = 0;
            }
            else
            {
                tipoRiarmo.SelectedIndex = 1;
            }

            bool io_is_digital = false;
            if (comboBoxTipoDigIn.SelectedIndex == 1)
            {
                io_is_digital = true;
            }
            // Each combo is looked up in the same 32-bit word with its own action table and the
            // same digital-input setting used when writing.
            conf.findActionCode(ref azione1, valore, io_is_digital, ref conf.azioniOut1);
            conf.findActionCode(ref azione2, valore, io_is_digital, ref conf.azioniOut2);
            conf.findActionCode(ref azione3, valore, io_is_digital, ref conf.azioniMisc);
        }
                
    }
}
