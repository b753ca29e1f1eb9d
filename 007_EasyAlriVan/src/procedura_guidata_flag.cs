/*
 * Finds a device on a serial port, uploads a firmware file to it, and converts between the
 * wizard's controls and Modbus register flag words. A search starts in ricercaDevice, which lists
 * the ports and lets timerRicAut test one port per tick through checkConnected. A match is then
 * checked by fw_compatibile, and the wizard page is chosen by setting stato and calling nuovaTab.
 * A firmware file loaded in btnSelectFWUpdate_Click is sent by timerUpdateFW_Tick one 128-byte
 * block per tick, with firmwareUpdateIndex as shared progress and ricautComs[comIndex], left on
 * the found port, as the port to reopen. The remaining set/send and read methods pack combo and
 * check box choices into 16- or 32-bit values and unpack them, mostly as mirrored pairs.
 */
namespace Easy_AlriVan
{
    using System;
    using System.IO;
    using System.IO.Ports;
    using System.Runtime.CompilerServices;
    using Controlli;
    using System.Resources;
    using System.Windows.Forms;
    using System.Threading;
    using System.Text;

    public partial class procedura_guidata : Form
    {
        public void rcvModbusError(Exception ex)
        {
            if (mCom.Serial_isOpen())
            {
                // A failing close is swallowed so that the read error below is still shown to the
                // user.
                try
                {
                    mCom.Serial_Close();
                }
                catch (Exception) { }
            }

            EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.ReadErr, this, ex);
        }

        private void btnRicercaAut_ZDEVICES_Click(object sender, EventArgs e)
        {
            // With uploadFirmware false, a successful search ends on page 5 or 6 and uses the
            // strict firmware check. The bootloader button sets it true instead.
            uploadFirmware = false;
            ricercaDevice();
        }

        private void btnOffline_ZDEVICES_Click(object sender, EventArgs e)
        {
            // Offline mode reaches the same page a found device would, 5 for isZgprs and 6
            // otherwise. setOffline(true) then disables the buttons that need a connected device.
            if (isZgprs)
            {
                stato = 5;
            }
            else
            {
                stato = 6;
            }

            nuovaTab();

            btnIndietro.Enabled = true;
            btnAvanti.Enabled = false;
            ButtonHome.Enabled = true;
            setOffline(true);
        }

        private void btnStopRicAut_ZDEVICE_Click(object sender, EventArgs e)
        {
            // Each tick stops the timer itself and restarts it only when another port remains, so
            // stopping it here ends the search after the port already tested. comIndex is left as
            // it is and reset by the next ricercaDevice.
            timerRicAut.Stop();
            txtStato.Text = Easy_AlriVan.Properties.Resources.StNonConnesso;

            // Every failure path in this file uses this pair: page 2 for isZgprs, page 3
            // otherwise, with Avanti disabled and Indietro and Home enabled.
            if (isZgprs)
            {
                stato = 2;
            }
            else
            {
                stato = 3;
            }

            nuovaTab();

            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            ButtonHome.Enabled = true;
        }

        private bool checkConnected(string com)
        {
            try
            {
                // A port left open by an earlier test or transfer is closed first, so each test
                // starts from a closed port and reopens it with the search settings.
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }

                // The port is always closed before returning. The timer tick reopens it for each
                // later use.
                mCom.Serial_Open(com, 115200, System.IO.Ports.Parity.None, 8, StopBits.One, 100, Handshake.None);

                // mRtu is bound to mCom and reset to 3 retries, 1000 timeout and address 1 on
                // every call. Any earlier Modbus settings are overwritten by each port test.
                mRtu.Modbus_setSerial(ref mCom);
                mRtu.nRetry = 3;
                mRtu.Timeout = 1000;
                mRtu.Address = 1;

                // DTR and RTS are raised only on an open port. A port that failed to open is
                // rejected without any Modbus read.
                if (mCom.Serial_isOpen())
                {
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                }
                else
                {
                    return false;
                }

                // A unit is accepted only if it answers with 3 registers and the high byte of
                // register 0 equals MACHINE_ID. Register 1 holds the firmware code.
                int[] resultModbusRTU = mRtu.Read_Holding_Registers(0, 3);
                // The mask keeps only the high byte of register 0. Example: a reply of 0x2A05 is
                // compared as 0x2A00, so MACHINE_ID can match only if its low byte is zero.
                if (resultModbusRTU.Length == 3 && (resultModbusRTU[0] & 0xff00) == MACHINE_ID)
                {
                    // fw_code holds the number that fw_compatibile compares. firmwareVers and
                    // fwvers hold the same number as text for the status line and the firmware
                    // page.
                    fw_code = resultModbusRTU[1];
                    firmwareVers = resultModbusRTU[1].ToString();
                    fwvers = resultModbusRTU[1].ToString();
                    mCom.Serial_Close();
                    return true;
                }
                else
                {
                    mCom.Serial_Close();
                    return false;
                }
            }
            catch (Exception)
            {
                // Any exception from opening or reading counts as no device on this port. The
                // search then moves on to the next port instead of stopping.
                if (mCom.Serial_isOpen())
                    mCom.Serial_Close();

                return false;
            }
        }

        private void setOffline(bool b)
        {
            // The offline field and the four device buttons always change together. With false,
            // the status line shows fwvers from the most recent successful checkConnected.
            offline = b;
            if (b)
            {
                btnLoadStrum.Enabled = false;
                btnSendStrum.Enabled = false;
                Btn_InviaCfg.Enabled = false;
                btnTestCfg.Enabled = false;
                txtStato.Text = Easy_AlriVan.Properties.Resources.StNonConnesso;
            }
            else
            {
                Btn_InviaCfg.Enabled = true;
                btnLoadStrum.Enabled = true;
                btnSendStrum.Enabled = true;
                btnTestCfg.Enabled = true;
                if (isZgprs)
                {
                    txtStato.Text = Easy_AlriVan.Properties.Resources.StConnessoZgprs + " FW:" + fwvers;
                }
                else
                {
                    txtStato.Text = Easy_AlriVan.Properties.Resources.StConnessoMyAl + " FW:" + fwvers;
                }
            }
        }

        private void ricercaDevice()
        {
            // com is cleared here and set again only when a search succeeds outside the bootloader
            // path. After a failed search it stays null.
            com = null;
            stato = 4;
            nuovaTab();

            // The device buttons are enabled before any port is tried. The navigation buttons stay
            // disabled until one of the ending paths re-enables them.
            setOffline(false);

            btnAvanti.Enabled = false;
            btnIndietro.Enabled = false;
            ButtonHome.Enabled = false;
            pBarRicercaAut.Value = 0;

            // The port list is sorted and then reversed, so ports are tried in descending string
            // order. Each tick tests one port.
            ricautComs = this.mCom.Get_Serial();
            // Example: COM1, COM10 and COM3 sort to COM1, COM10, COM3, and after the reverse they
            // are tried as COM3, COM10, COM1.
            Array.Sort(ricautComs);
            Array.Reverse(ricautComs);

            // An empty port list ends the search at once, with the same message and page as when
            // every port has failed.
            if (ricautComs.Length > 0)
            {
                comIndex = 0;
                timerRicAut.Start();
            }
            else
            {
                EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.NonTrovatoZ, this, null);

                txtStato.Text = Easy_AlriVan.Properties.Resources.StNonConnesso;

                if (isZgprs)
                {
                    stato = 2;
                }
                else
                {
                    stato = 3;
                }

                nuovaTab();

                btnAvanti.Enabled = false;
                btnIndietro.Enabled = true;
                ButtonHome.Enabled = true;
            }
        }

        private void timerRicAut_Tick(object sender, EventArgs e)
        {
            timerRicAut.Stop();

            // This shows the percentage of ports already tried before testing the current one. It
            // never reaches 100 on failure.
            pBarRicercaAut.Value = (comIndex * 100) / ricautComs.Length;
            // Example: with 4 ports the bar shows 0, 25, 50 and 75 before the four tests. It is
            // set to 100 only on a non-bootloader success.
            if (!checkConnected(ricautComs[comIndex]))
            {
                comIndex++;
                // comIndex goes up only on failure. On success it stays on the found port, which
                // timerUpdateFW_Tick later reopens.
                if (comIndex == ricautComs.Length)
                {
                    EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.NonTrovatoZ, this, null);

                    txtStato.Text = Easy_AlriVan.Properties.Resources.StNonConnesso;
                    if (isZgprs)
                    {
                        stato = 2;
                    }
                    else
                    {
                        stato = 3;
                    }

                    nuovaTab();

                    btnAvanti.Enabled = false;
                    btnIndietro.Enabled = true;
                    ButtonHome.Enabled = true;
                }
                else
                {
                    // A slow port test, up to the retries times the timeout, cannot overlap the
                    // next tick, because the timer restarts only after checkConnected returns.
                    timerRicAut.Start();
                }
            }
            else
            {
                // When fw_compatibile returns false, it has already shown the message and moved
                // the wizard back, so neither branch needs an else.
                if (uploadFirmware)
                {
                    // With fw_bl, any code from min_fw_bl up to cfg_fw is accepted. Without it,
                    // only exactly cfg_fw passes.
                    bool b = fw_compatibile(Easy_AlriVan.Properties.Resources.FwTroppoVecchioBL, true);
                    if (b)
                    {
                        // Page 7 opens with the upload controls hidden and the send button
                        // disabled. btnSelectFWUpdate_Click enables it only after a valid file is
                        // loaded.
                        stato = 7;

                        barUpdate.Visible = false;
                        txtFwCode.Visible = false;
                        lblFwCode.Visible = false;
                        stopUpdate.Visible = false;
                        btnSendUpdateFw.Enabled = false;
                        txtFWVersion.Text = string.Format("{0}", firmwareVers);
                        btnAvanti.Enabled = false;
                        btnIndietro.Enabled = true;
                        ButtonHome.Enabled = true;

                        nuovaTab();

                        if (isZgprs)
                        {
                            txtStato.Text = Easy_AlriVan.Properties.Resources.StConnessoZgprs + " FW:" + firmwareVers;
                        }
                        else
                        {
                            txtStato.Text = Easy_AlriVan.Properties.Resources.StConnessoMyAl + " FW:" + firmwareVers;
                        }
                    }
                }
                else
                {
                    bool b = fw_compatibile(Easy_AlriVan.Properties.Resources.FwTroppoVecchio);
                    if (b)
                    {
                        // com is set only on this path. A bootloader search leaves it null and
                        // relies on comIndex instead.
                        com = ricautComs[comIndex];
                        pBarRicercaAut.Value = 100;

                        if (isZgprs)
                        {
                            txtStato.Text = Easy_AlriVan.Properties.Resources.StConnessoZgprs + " FW:" + firmwareVers;
                            EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.TrovatoZ, this);
                            stato = 5;
                        }
                        else
                        {
                            txtStato.Text = Easy_AlriVan.Properties.Resources.StConnessoMyAl + " FW:" + firmwareVers;
                            EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.TrovatoMyal, this);
                            stato = 6;
                        }

                        nuovaTab();

                        btnAvanti.Enabled = false;
                        btnIndietro.Enabled = true;
                        ButtonHome.Enabled = true;
                    }
                }
            }
        }

        /// <summary>
        /// This returns true only when the code is in range. On failure it shows the message and
        /// returns the wizard to the search page.
        /// </summary>
        private bool fw_compatibile(string error, bool fw_bl = false)
        {
            // Both bounds depend only on isZgprs. Example with made-up values min_fw_bl 15 and
            // cfg_fw 20: a code of 18 passes with fw_bl, but without it the message shows 20.
            int min_fw_bl = 0, cfg_fw = 0;
            if (isZgprs)
            {
                min_fw_bl = min_fw_bl_zgprs;
                cfg_fw = cfg_fw_zgprs;
            }
            else
            {
                min_fw_bl = min_fw_bl_myalarm2;
                cfg_fw = cfg_fw_myalarm2;
            }

            // A code below the lower bound reports the bound that was missed. A code above cfg_fw
            // asks the user to update this tool.
            if (fw_bl)
            {
                if (fw_code < min_fw_bl)
                {
                    return fw_TroppoVecchio(error, min_fw_bl);
                }
                else if (fw_code > cfg_fw)
                {
                    return fw_TroppoNuovo();
                }
            }
            else
            {
                if (fw_code < cfg_fw)
                {
                    return fw_TroppoVecchio(error, cfg_fw);
                }
                else if (fw_code > cfg_fw)
                {
                    return fw_TroppoNuovo();
                }
            }

            // True means fw_code equals cfg_fw, or, with fw_bl, lies between min_fw_bl and cfg_fw
            // inclusive.
            return true;
        }

        private bool fw_TroppoVecchio(string error, int this_min_fw_bl)
        {
            // The bound is appended straight after the message text with no separator. Example:
            // the message text followed by 20.
            EasyUtil.visualizzaMsgErrore(error + this_min_fw_bl.ToString(), this, null);

            if (isZgprs)
            {
                stato = 2;
            }
            else
            {
                stato = 3;
            }
            nuovaTab();

            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            ButtonHome.Enabled = true;
            // It always returns false, so fw_compatibile can return its result directly as the
            // failed check.
            return false;
        }

        private bool fw_TroppoNuovo()
        {
            // The same return to the search page as fw_TroppoVecchio, but the message asks for a
            // newer tool instead of showing a bound.
            EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.AggiornaEasy, this, null);

            if (isZgprs)
            {
                stato = 2;
            }
            else
            {
                stato = 3;
            }
            nuovaTab();

            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            ButtonHome.Enabled = true;
            // It always returns false, like fw_TroppoVecchio.
            return false;
        }

        private void btnBootLoader_DEVICE_Click(object sender, EventArgs e)
        {
            // With uploadFirmware true, a successful search ends on page 7 and accepts the wider
            // range from min_fw_bl to cfg_fw.
            uploadFirmware = true;
            ricercaDevice();
        }

        private void fwUpdateFail(Exception ex = null)
        {
            // This restores every control that btnSendUpdateFw_Click disabled or showed. ex is
            // null when a Modbus write returned an empty reply rather than throwing.
            stopUpdate.Visible = false;
            barUpdate.Visible = false;

            ButtonHome.Enabled = true;
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            btnSelectFWUpdate.Enabled = true;
            btnSendUpdateFw.Enabled = true;

            // The update timer needs no stop here. Each tick stops it on entry and restarts it
            // only on success, so a failed tick leaves it stopped.
            if (mCom.Serial_isOpen())
                mCom.Serial_Close();

            // firmwareUpdateIndex is not reset here. btnSendUpdateFw_Click sets it back to 0, so a
            // retry starts again with the handshake.
            EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.UpdateFail, this, ex);
        }

        private void timerUpdateFW_Tick(object sender, EventArgs e)
        {
            // The timer is stopped on every tick and restarted only after the block is written.
            // This way a slow Modbus exchange never overlaps the next tick.
            timerUpdateFW.Stop();

            try
            {
                // The 67 registers are one leading word, two offset words and 64 data words.
                // array2 receives each write reply, and an empty reply is treated as failure.
                int[] array = new int[67];
                byte[] array2 = new byte[0];

                // Only the first tick reopens the port and sends the three bootloader commands.
                // Later ticks go straight to sending the next block.
                if (firmwareUpdateIndex == 0)
                {
                    if (mCom.Serial_isOpen())
                        mCom.Serial_Close();

                    // comIndex still points at the port found by the bootloader search, since a
                    // success never increments it.
                    string portName = ricautComs[comIndex];
                    // This opens the port with two stop bits and a 300 timeout, unlike the search
                    // in checkConnected, which uses one stop bit and 100.
                    mCom.Serial_Open(portName, 115200, Parity.None, 8, StopBits.Two, 300, Handshake.None);
                    mRtu.Modbus_setSerial(ref mCom);
                    mRtu.nRetry = 3;
                    mRtu.Address = 1;
                    mRtu.Timeout = 1000;
                    barUpdate.Visible = true;
                    // The three writes to register 9000 go out in this order: 4, 16, then 64256
                    // after a wait. Any empty reply aborts before a block is sent.
                    array2 = mRtu.Write_Single_Register(9000, 4);
                    if (array2.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                    array2 = mRtu.Write_Single_Register(9000, 16);
                    if (array2.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                    // The waits here and in the loop below block the UI thread, about 10 s in the
                    // loop, and push the bar toward 10 before block 0.
                    attesaInutile(ref barUpdate, 0, 9, 15);
                    array2 = mRtu.Write_Single_Register(9000, 64256);
                    if (array2.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                    for (int i = 0; i < 5; i++)
                    {
                        Thread.Sleep(2000);
                        barUpdate.Value++;
                    }
                }
                // Progress runs from 10 to 100 over 4064 blocks, after the first 10 steps used
                // during the bootloader handshake. Example: block 2032 gives 10 + 2032*90/4064 =
                // 55.
                barUpdate.Value = 10 + (int)((double)(firmwareUpdateIndex * 90) / 4064.0);
                // Every block write starts with 64257 in the first register, ahead of the offset
                // and data. The end of the transfer uses 64258 instead.
                array[0] = 64257;
                // The block's byte offset is index * 128, sent as two 16-bit registers with the
                // low word first. Example: block 3 gives offset 384, so array[1] = 384 and
                // array[2] = 0.
                byte[] array3 = BitConverter.GetBytes(firmwareUpdateIndex * 128);
                array[1] = ((int)(array3[1]) << 8) + (int)array3[0];
                array[2] = ((int)(array3[3]) << 8) + (int)array3[2];
                bool flag = false;
                for (int i = 0; i < 64; i++)
                {
                    // Each register packs two file bytes with the even byte as the high byte, so
                    // bytes 0x12,0x34 become 0x1234. The 64 registers cover exactly the 128 bytes
                    // of this block.
                    array[i + 3] = (int)firmwareUpdate[firmwareUpdateIndex * 128 + 1 + 2 * i] + ((int)firmwareUpdate[firmwareUpdateIndex * 128 + 2 * i] << 8);
                    // A block in which every register is 0xFFFF is never written. The flag turns
                    // true as soon as one register holds anything else.
                    if (array[i + 3] != 65535)
                    {
                        flag = true;
                    }
                }
                // A skipped all-0xFFFF block still advances firmwareUpdateIndex. It counts toward
                // the 4064 total and the bar just like a written one.
                if (flag)
                {
                    array2 = mRtu.Write_Multiple_Register(9000, 67, ref array);
                    if (array2.Length == 0)
                    {
                        fwUpdateFail();
                        return;
                    }
                }
                // The index advances only after a block was written or skipped without error. A
                // failed block leaves it in place until the next start resets it.
                firmwareUpdateIndex++;
                // 4064 blocks of 128 bytes make 520192 bytes. The file must be at least that long,
                // or the read above throws, and the catch turns that into fwUpdateFail.
                if (firmwareUpdateIndex == 4064)
                {
                    // After the last block, 64258 is written once. An empty reply here also ends
                    // in fwUpdateFail, even though every block was sent.
                    array2 = mRtu.Write_Single_Register(9000, 64258);
                    if (array2.Length == 0)
                    {
                        fwUpdateFail();
                    }
                    else
                    {
                        // The controls are restored before the confirm dialog, so the form is
                        // usable again once the user closes it.
                        barUpdate.Value = 100;
                        stopUpdate.Visible = false;
                        ButtonHome.Enabled = true;
                        btnAvanti.Enabled = false;
                        btnIndietro.Enabled = true;
                        btnSelectFWUpdate.Enabled = true;
                        btnSendUpdateFw.Enabled = true;
                        // The reboot command goes out before the port is closed; its result is not checked.
                        array2 = mRtu.Write_Single_Register(9000, 1);
                        mCom.Serial_Close();
                        if (isZgprs)
                        {
                            EasyUtil.visualizzaConfermaMsg(Easy_AlriVan.Properties.Resources.UpdateOkZgprs2, this);
                        }
                        else
                        {
                            EasyUtil.visualizzaConfermaMsg(Easy_AlriVan.Properties.Resources.UpdateOkMyAlm2, this);
                        }
                        barUpdate.Visible = false;
                        // goHome runs only after the success dialog, and barUpdate is hidden just
                        // before it.
                        goHome();
                    }
                }
                else
                {
                    // The timer is restarted only on this path, so a failure, an exception or the
                    // final block leaves it stopped.
                    timerUpdateFW.Start();
                }
            }
            catch (Exception ex)
            {
                // Any exception ends up here and keeps the timer stopped. This includes a firmware
                // file too short for the block being read.
                fwUpdateFail(ex);
            }
        }

        private void btnSelectFWUpdate_Click(object sender, EventArgs e)
        {
            string initialDirectory = "";

            initialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal);
            // The dialog opens in a fixed folder below the user's personal folder. The filter
            // lists only the one file name that fits the device type.
            initialDirectory = Path.Combine(initialDirectory, "Dratefen");
            initialDirectory = Path.Combine(initialDirectory, "Easy AlriVan");
            initialDirectory = Path.Combine(initialDirectory, "update");

            OpenFileDialog openFileDialog1 = new OpenFileDialog();
            openFileDialog1.InitialDirectory = initialDirectory;
            if (isZgprs)
            {
                openFileDialog1.Filter = "Bin files (MYBOOT.BIN)|MYBOOT.BIN";
            }
            else
            {
                openFileDialog1.Filter = "Bin files (MYALM2.BIN)|MYALM2.BIN";
            }
            if (openFileDialog1.ShowDialog() == DialogResult.OK)
            {
                // The filter only narrows the listing, and a different name can still be typed. So
                // the name is checked again before the file is read.
                if (checkFwName(openFileDialog1.FileName) == false)
                {
                    EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.WrongFile, this, null);
                    return;
                }

                // The whole file is kept in firmwareUpdate, and timerUpdateFW_Tick reads its
                // 128-byte blocks from there.
                firmwareUpdate = File.ReadAllBytes(openFileDialog1.FileName);
                // The shown code is little-endian, with the low byte at 520184 and the high byte
                // at 520185. Example: 0x34 and 0x12 give 4660. This number is only displayed and
                // never compared with fw_code.
                txtFwCode.Text = string.Format("{0}", new object[]
                {
                    256 * firmwareUpdate[520185] + (int)firmwareUpdate[520184]
                });
                lblFwCode.Visible = true;
                txtFwCode.Visible = true;
                // Sending becomes possible only after a correctly named file has been read.
                btnSendUpdateFw.Enabled = true;
            }
        }

        private bool checkFwName(string filename)
        {
            // The last path part is compared exactly and with case, so "myboot.bin" fails.
            string[] arrayRes = filename.Split('\\', '/');
            if (isZgprs)
            {
                if (arrayRes[arrayRes.Length - 1].Equals("MYBOOT.BIN"))
                    return true;
            }
            else if (arrayRes[arrayRes.Length - 1].Equals("MYALM2.BIN"))
                return true;

            return false;
        }

        private void btnSendUpdateFw_Click(object sender, EventArgs e)
        {
            // Nothing starts unless the user confirms. Resetting the index and the bar makes every
            // start, including one after a stop or failure, begin at block 0 with the handshake.
            if (EasyUtil.visualizzaConfermaMsg(Easy_AlriVan.Properties.Resources.UpdateWarn, this))
            {
                ButtonHome.Enabled = false;
                btnAvanti.Enabled = false;
                btnIndietro.Enabled = false;
                btnSelectFWUpdate.Enabled = false;
                stopUpdate.Visible = true;
                barUpdate.Visible = true;
                firmwareUpdateIndex = 0;
                barUpdate.Value = 0;
                // Home, Avanti, Indietro and file selection stay disabled until the upload ends
                // through fwUpdateFail, stopUpdate_Click or the success path.
                timerUpdateFW.Start();
            }
        }

        private void stopUpdate_Click(object sender, EventArgs e)
        {
            // The click runs between ticks on the UI thread, so stopping the timer prevents the
            // next block from being sent. firmwareUpdateIndex keeps its value.
            timerUpdateFW.Stop();
            mCom.Serial_Close();
            stopUpdate.Visible = false;
            barUpdate.Visible = false;
            ButtonHome.Enabled = true;
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            btnSelectFWUpdate.Enabled = true;
            btnSendUpdateFw.Enabled = true;
            // A user stop is reported with the same UpdateFail message as an error, but without an
            // exception.
            EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.UpdateFail, this, null);
        }

        private int sendModGSMFlags()
        {
            // Example with isZgprs true: SIM index 0 and PIN index 1, with the rest at 0, give 1 +
            // 2 + 32768 = 32771.
            int num = 0;
            if (comboTipoSIM.SelectedIndex == 0)
            {
                num++;
            }
            if (comboPinAbilSIM.SelectedIndex == 1)
            {
                num += 2;
            }
            if (comboCreditModeSIM.SelectedIndex == 1)
            {
                num += 16;
            }
            if (comboRidirezionaSIM.SelectedIndex == 1)
            {
                num += 256;
            }
            if (comboGprsAbilSIM.SelectedIndex == 1)
            {
                num += 4096;
            }
            if (ComboBoxClockSync.SelectedIndex == 1)
            {
                num += 8192;
            }
            // Bit 15 is always set in the GSM flags.
            num += 32768;
            // The ring, SMS ack and extended SIM bits are packed only when isZgprs is false.
            if (!isZgprs)
            {
                // The ring bits need ring enabled at index 1. With ack ring index 0, an enabled
                // ring adds nothing.
                if (comboBoxEnableRing.SelectedIndex == 1)
                {
                    if (comboBoxAckRing.SelectedIndex == 1)
                    {
                        // 96 sets bits 5 and 6 (ack). 32 sets bit 5 only. The same pattern holds
                        // for 3072 (bits 10 and 11) and 1024 (bit 10) below.
                        num += 96;
                    }
                    else if (comboBoxAckRing.SelectedIndex == 2)
                    {
                        num += 32;
                    }
                }
                // The SMS ack bits do not depend on the ring setting, unlike the ring ack bits
                // above.
                if (comboBoxAckSms.SelectedIndex == 1)
                {
                    num += 3072;
                }
                else if (comboBoxAckSms.SelectedIndex == 2)
                {
                    num += 1024;
                }
                if (comboBoxEnableSimEstesa.SelectedIndex == 1)
                {
                    num += 4;
                }
            }
            return num;
        }

        private void readModGSMFlags(int[] values)
        {
            // Every bit is decoded whatever isZgprs is, including the ring, SMS ack and extended
            // SIM bits that sendModGSMFlags packs only when isZgprs is false. Bit 15 is not
            // checked.
            int num = values[0];
            // Bit 0 set means SIM type index 0, which is the inverse of the others.
            if ((num & 1) == 0)
            {
                comboTipoSIM.SelectedIndex = 1;
            }
            else
            {
                comboTipoSIM.SelectedIndex = 0;
            }
            if ((num & 2) != 0)
            {
                comboPinAbilSIM.SelectedIndex = 1;
            }
            else
            {
                comboPinAbilSIM.SelectedIndex = 0;
            }
            // Credit mode is bit 4 (16), as sendModGSMFlags writes it.
            if ((num & 16) != 0)
            {
                comboCreditModeSIM.SelectedIndex = 1;
            }
            else
            {
                comboCreditModeSIM.SelectedIndex = 0;
            }
            if ((num & 256) != 0)
            {
                comboRidirezionaSIM.SelectedIndex = 1;
            }
            else
            {
                comboRidirezionaSIM.SelectedIndex = 0;
            }
            if ((num & 4096) != 0)
            {
                comboGprsAbilSIM.SelectedIndex = 1;
            }
            else
            {
                comboGprsAbilSIM.SelectedIndex = 0;
            }
            if ((num & 8192) != 0)
            {
                ComboBoxClockSync.SelectedIndex = 1;
            }
            else
            {
                ComboBoxClockSync.SelectedIndex = 0;
            }
            // 96 is tested before 32 because a value with both bits would also pass the single-bit
            // test. Example: 96 gives ack index 1, while 32 alone gives index 2.
            if ((num & 96) == 96)
            {
                comboBoxAckRing.SelectedIndex = 1;
                comboBoxEnableRing.SelectedIndex = 1;
            }
            else if ((num & 32) == 32)
            {
                // Index 2 may not exist in the combo, so a failed set is ignored and the previous
                // selection stays.
                try
                {
                    comboBoxAckRing.SelectedIndex = 2;
                    comboBoxEnableRing.SelectedIndex = 1;
                }
                catch (Exception) { }
            }
            else
            {
                comboBoxAckRing.SelectedIndex = 0;
                comboBoxEnableRing.SelectedIndex = 0;
            }
            // 3072 is tested before 1024 for the same reason. A value with only bit 10 maps to
            // index 2.
            if ((num & 3072) == 3072)
            {
                comboBoxAckSms.SelectedIndex = 1;
            }
            else if ((num & 1024) == 1024)
            {
                try
                {
                    comboBoxAckSms.SelectedIndex = 2;
                }
                catch (Exception) { }
            }
            else
            {
                comboBoxAckSms.SelectedIndex = 0;
            }
            // Bit 2 maps back to the extended SIM combo, matching the 4 that sendModGSMFlags adds.
            if ((num & 4) == 4)
            {
                comboBoxEnableSimEstesa.SelectedIndex = 1;
                return;
            }
            comboBoxEnableSimEstesa.SelectedIndex = 0;
        }

        private int sendModSMTPFlags()
        {
            int num = 0;
            if (TextBoxSMTPserver.Text != "")
            {
                // 32771 is bit 15 plus bits 0 and 1. A blank server name gives 0.
                num += 32771;
            }
            return num;
        }

        private int sendModPOP3Flags()
        {
            int num = 0;
            if (TextBoxPOPserver.Text != "")
            {
                // A blank server name gives 0. Any text gives bit 15 alone, 32768.
                num += 32768;
            }
            return num;
        }

        private int sendModFTPFlags()
        {
            int num = 0;
            if (comboBoxFtpAbilita.SelectedIndex == 1)
            {
                // Enabled gives bit 0 plus bit 15, 32769. Any other index gives 0.
                num++;
                num += 32768;
            }
            return num;
        }

        private void readModFTPFlags(int[] valori)
        {
            // Only bit 0 is read back. Bit 15, which the send side sets together with it, is
            // ignored.
            if ((valori[0] & 1) != 0)
            {
                comboBoxFtpAbilita.SelectedIndex = 1;
                return;
            }
            comboBoxFtpAbilita.SelectedIndex = 0;
        }

        private void readModPESIFlags(ref ComboBox pesatura, ref int[] values)
        {
            int num = values[0];
            // Only bit 15 is decoded. The value that sendModPESIFlags places in bits 8 and up is
            // not restored here.
            if ((num & 32768) != 0)
            {
                pesatura.SelectedIndex = 1;
                return;
            }
            pesatura.SelectedIndex = 0;
        }

        private int sendModPESIFlags(NumericUpDown dec, ComboBox en)
        {
            int num = 0;
            if (en.SelectedIndex == 1)
            {
                // Example: enabled with dec at 5 gives 32768 + (5 << 8) = 34048.
                num += 32768;
            }
            // The value from dec is placed in bits 8 and up. Values of 128 or more reach bit 15
            // and collide with the enable flag.
            num += (int)dec.Value << 8;
            return num;
        }

        private void readModPESIVal(ref NumericUpDown num, int[] values)
        {
            // An empty array leaves the control unchanged. Example: 12345 becomes 1.2345. A result
            // outside the control's Minimum and Maximum makes the assignment throw.
            if (values.Length > 0)
            {
                short num2 = (short)values[0];
                // The register is read as signed 16-bit and scaled down by 10000. Example: 0xFFFF
                // becomes -1 and then -0.0001.
                num.Value = (decimal)((double)num2 / 10000.0);
            }
        }

        private int sendModPesiVal(ref NumericUpDown num)
        {
            // This is the reverse of readModPESIVal. Example: 1.2345 becomes 12345. Fractions
            // smaller than 0.0001 are truncated.
            int result = (int)(num.Value * 10000m);
            return result;
        }

        private void setFlagsDigitalIn(ComboBox tipo, ref int valore, int flag_condizione)
        {
            // With condition 0, only bit 0 changes: it is set for index 1 and 3 and cleared for 0,
            // 2 and 4.
            if (flag_condizione == 0)
            {
                // An index outside 0 to 4 returns without any change, as does any flag_condizione
                // other than 0 or 1.
                int selectedIndex = tipo.SelectedIndex;
                if (selectedIndex != 0)
                {
                    if (selectedIndex != 1)
                    {
                        if (selectedIndex != 2)
                        {
                            if (selectedIndex != 3)
                            {
                                if (selectedIndex != 4)
                                {
                                    return;
                                }
                                valore &= 65534;
                                return;
                            }
                            else
                            {
                                valore |= 1;
                            }
                        }
                        else
                        {
                            valore &= 65534;
                        }
                    }
                    else
                    {
                        valore |= 1;
                    }
                }
                else
                {
                    valore &= 65534;
                }
            }
            else if (flag_condizione == 1)
            {
                // With condition 1, bits 12 and 13 select the type. Bit 14 is always set. Indexes
                // 0 and 1 give 01, 2 and 3 give 10, and 4 gives 00 with bit 12 set, which is
                // 0x5000.
                switch (tipo.SelectedIndex)
                {
                    // The AND masks are 16-bit values, so any bits of valore above 15 are cleared
                    // as well. Example: 0 with index 2 becomes 24576.
                    case 0:
                        valore |= 16384;
                        valore &= 53247;
                        return;
                    case 1:
                        valore |= 16384;
                        valore &= 53247;
                        return;
                    case 2:
                        valore |= 24576;
                        valore &= 61439;
                        return;
                    case 3:
                        valore |= 24576;
                        valore &= 61439;
                        return;
                    case 4:
                        valore |= 20480;
                        valore &= 57343;
                        return;
                    default:
                        return;
                }
            }
        }

        private void readFlagsDigitalIn(ref ComboBox tipo, int[] values)
        {
            // values[1] bit 0 picks between index 1 and 3, using values[0] bit 13. Otherwise bit
            // 12 gives index 4, and bit 13 picks between 0 and 2.
            if ((values[1] & 1) == 1)
            {
                // Round trip with setFlagsDigitalIn, where the condition-0 word is values[1] and
                // the condition-1 word is values[0]. Example: index 3 sets bit 0 in the first and
                // bit 13 in the second, which reads back as 3. values needs at least two entries.
                if ((values[0] & 8192) == 0)
                {
                    tipo.SelectedIndex = 1;
                    return;
                }
                tipo.SelectedIndex = 3;
                return;
            }
            else
            {
                if ((values[0] & 4096) == 0)
                {
                    if ((values[0] & 8192) == 0)
                    {
                        tipo.SelectedIndex = 0;
                        return;
                    }
                    tipo.SelectedIndex = 2;
                    return;
                }
                else
                {
                    tipo.SelectedIndex = 4;
                }
            }
        }

        private void setFlagsDigitalDelta(ComboBox enable, ComboBox tipo, ref int valore)
        {
            // Example: valore 0 with enable at index 1 and tipo at index 1 gives 132 | 8 = 140.
            if (enable.SelectedIndex == 1)
            {
                // 132 sets bits 2 and 7. Disabling clears only bit 2, so bit 7 stays.
                valore |= 132;
            }
            else
            {
                valore &= 65531;
            }
            // Any type index other than 1 clears bit 3.
            if (tipo.SelectedIndex == 1)
            {
                valore |= 8;
                return;
            }
            valore &= 65527;
        }

        private void readFlagsDigitalDelta(ref ComboBox enable, ref ComboBox tipo, int valore)
        {
            // Only bits 2 and 3 are read back. Bit 7, set by setFlagsDigitalDelta, has no effect
            // here.
            if ((valore & 4) == 4)
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
            // Bit 3 set reads back as index 1, as setFlagsDigitalDelta sets bit 3 for index 1.
            if ((valore & 8) == 8)
            {
                tipo.SelectedIndex = 1;
                return;
            }
            tipo.SelectedIndex = 0;
        }

        private void setFlagsLeak(ComboBox enable, ref int valore)
        {
            // Example: 0x000C enabled becomes 0x0080.
            if (enable.SelectedIndex == 1)
            {
                // Enabling clears bits 2 and 3 and sets bit 7. readFlagsLeak requires exactly that
                // pattern; disabling clears bit 7.
                valore &= 65523;
                valore |= 128;
                return;
            }
            // Disabling leaves bits 2 and 3 as they were and clears only bit 7.
            valore &= 65407;
        }

        private void readFlagsLeak(ref ComboBox enable, int valore)
        {
            if ((valore & 12) == 0 && (valore & 128) == 128)
            {
                enable.SelectedIndex = 1;
                return;
            }
            enable.SelectedIndex = 0;
        }

        private void setFlagsContaOre(ComboBox logica, ref int valore)
        {
            // Bit 0 is cleared first, so index 0 always leaves it clear. Example: 0x8001 with
            // index 0 becomes 0x8000. The mask also clears any bit above 15.
            valore &= 65534;
            if (logica.SelectedIndex == 1)
            {
                valore |= 1;
            }
        }

        private void setConditionContaoreOLD(ref int valore, int idEvent)
        {
            // This replaces the whole value: half of idEvent, rounded down, plus bit 15. Example:
            // idEvent 10 gives 32773.
            valore = idEvent / 2 + 32768;
        }

        private void setConditionContaoreNEW(ref int[] values, int index)
        {
            // The low byte is cleared and then set to 4 + 8*(index-1). Any other index leaves it
            // at 0.
            values[0] &= 65280;
            int num = index;
            switch (num)
            {
                case 1:
                    values[0] += 4;
                    return;
                case 2:
                    values[0] += 12;
                    return;
                case 3:
                    values[0] += 20;
                    return;
                case 4:
                    values[0] += 28;
                    return;
                default:
                    return;
            }
        }

        /// <summary>
        /// Bit 0 set selects index 1, bit 0 clear index 0.
        /// </summary>
        private void readFlagsContaOre(ref ComboBox logica, int valore)
        {
            // It mirrors setFlagsContaOre, which writes only bit 0.
            if ((valore & 1) == 1)
            {
                logica.SelectedIndex = 1;
            }
            else
            {
                logica.SelectedIndex = 0;
            }
        }

        private void setFlagEventoAllarmeOLD(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref int valore)
        {
            // The whole value is replaced, and the ref controls are only read. Example: enabled
            // with SMS checked gives 32768 + 9472 + 32 = 42272.
            if (enable.SelectedIndex == 1)
            {
                valore = 32768;
            }
            else
            {
                valore = 0;
            }
            // 9472 (0x2500) is always added. exeCommand adds bit 7 here.
            valore = valore + 9472;
            if (sendSms.Checked)
            {
                valore += 32;
            }
            if (sendMail.Checked)
            {
                valore += 64;
            }
            if (exeCommand.Checked)
            {
                valore += 128;
            }
        }

        private void setFlagEventoAllarmeNEW(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref int[] values)
        {
            // Example: enabled with both SMS and mail gives 2147483649 + 96 = 2147483745. This
            // value is then written as registers starting at values[0].
            uint value = 0;
            if (enable.SelectedIndex == 1)
            {
                // 2147483649 sets bits 31 and 0. exeCommand is not packed in the NEW layout.
                value = 2147483649;
            }
            if (sendSms.Checked)
            {
                value += 32;
            }
            if (sendMail.Checked)
            {
                value += 64;
            }
            EasyUtil.Uint32ToRegistro(value, ref values, 0);
        }

        private void readFlagEventoAllarmeOLD(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, int valore)
        {
            // Only bits 15, 5, 6 and 7 are read. The 9472 bits that the set side always adds are
            // not checked.
            if ((valore & 32768) == 32768)
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
            if ((valore & 32) == 32)
            {
                sendSms.Checked = true;
            }
            else
            {
                sendSms.Checked = false;
            }
            if ((valore & 64) == 64)
            {
                sendMail.Checked = true;
            }
            else
            {
                sendMail.Checked = false;
            }
            if ((valore & 128) == 128)
            {
                exeCommand.Checked = true;
                return;
            }
            exeCommand.Checked = false;
        }

        private void readFlagEventoAllarmeNEW(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref int[] values)
        {
            // Only bits 31, 5 and 6 are decoded. exeCommand is not changed, which matches the NEW
            // set side never packing it.
            uint num = EasyUtil.registroToUInt32(ref values, 0);
            if ((num & 2147483648u) == 2147483648u)
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
            if ((num & 32u) == 32u)
            {
                sendSms.Checked = true;
            }
            else
            {
                sendSms.Checked = false;
            }
            if ((num & 64u) == 64u)
            {
                sendMail.Checked = true;
                return;
            }
            sendMail.Checked = false;
        }

        private void setOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref ComboBox azione1, ref ComboBox azione2, ref ComboBox azione3, ref int[] values)
        {
            // The low byte is rebuilt while the high byte is kept. 133 sets bits 0, 2 and 7. SMS
            // or mail share bit 5, and bit 6 stands for the command.
            values[0] &= 65280;
            // values needs at least four entries, and values[1] is not touched. Example: 0x0300
            // enabled with SMS gives 0x0300 + 133 + 32 = 0x03A5.
            if (enable.SelectedIndex == 1)
            {
                values[0] += 133;
            }
            if (sendSms.Checked || sendMail.Checked)
            {
                values[0] += 32;
            }
            if (exeCommand.Checked)
            {
                values[0] += 64;
            }
            uint num = 0u;
            bool isDigitalInputDelta = false;
            // The same delta flag from comboBoxTipoDigIn is passed to all three getActionCode
            // calls, and readOperatoreEvento derives it the same way when decoding.
            if (comboBoxTipoDigIn.SelectedIndex == 1)
            {
                isDigitalInputDelta = true;
            }
            // The three action codes are ORed into one 32-bit value, which is split into values[2]
            // and values[3].
            num = (conf.getActionCode(ref azione1, ref conf.azioniOut1, isDigitalInputDelta) | conf.getActionCode(ref azione2, ref conf.azioniOut2, isDigitalInputDelta) | conf.getActionCode(ref azione3, ref conf.azioniMisc, isDigitalInputDelta));
            int[] array = new int[2];
            EasyUtil.Uint32ToRegistro(num, ref array, 0);
            values[2] = array[0];
            values[3] = array[1];
        }

        private void readOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, ref CheckBox exeCommand, ref ComboBox azione1, ref ComboBox azione2, ref ComboBox azione3, ref int[] values)
        {
            int[] array = new int[]
            {
                values[2],
                values[3]
            };
            uint actionCode = EasyUtil.registroToUInt32(ref array, 0);
            // Enable is read from bit 7 only, while bits 0 and 2 of the 133 are ignored. sendSms
            // and sendMail are not restored, because the set side merges them into bit 5.
            if ((values[0] & 128) == 128)
            {
                enable.SelectedIndex = 1;
            }
            else
            {
                enable.SelectedIndex = 0;
            }
            if ((values[0] & 64) == 64)
            {
                exeCommand.Checked = true;
            }
            else
            {
                exeCommand.Checked = false;
            }
            bool isDigitalInputDelta = false;
            if (comboBoxTipoDigIn.SelectedIndex == 1)
            {
                isDigitalInputDelta = true;
            }
            // Each of the three combos is looked up in the same combined action code, each against
            // its own action list.
            conf.findActionCode(ref azione1, actionCode, isDigitalInputDelta, ref conf.azioniOut1);
            conf.findActionCode(ref azione2, actionCode, isDigitalInputDelta, ref conf.azioniOut2);
            conf.findActionCode(ref azione3, actionCode, isDigitalInputDelta, ref conf.azioniMisc);
        }

        private void setInversoOperatoreEvento(ref ComboBox enable, ref CheckBox sendSms, ref CheckBox sendMail, int msg, ref int[] values)
        {
            // This is the same low-byte rule as setOperatoreEvento, without the command bit and
            // without action codes in values[2] and values[3].
            values[0] &= 65280;
            if (enable.SelectedIndex == 1)
            {
                values[0] += 133;
            }
            if (sendSms.Checked || sendMail.Checked)
            {
                values[0] += 32;
            }
            // The low byte of values[1] is kept, and msg goes into the high byte. A msg above 255
            // spills past 16 bits.
            values[1] &= 255;
            // Example: values[1] 0x1205 with msg 3 becomes 0x0005 + 0x0300 = 0x0305.
            values[1] += msg << 8;
        }

        private void setAnalogRientro(ref CheckBox enable, ref CheckBox sendSms, ref CheckBox sendMail, int msg, ref int[] values)
        {
            // This uses the same layout as setInversoOperatoreEvento, but enable comes from a
            // check box instead of a combo at index 1.
            values[0] &= 65280;
            if (enable.Checked)
            {
                values[0] += 133;
            }
            if (sendSms.Checked || sendMail.Checked)
            {
                values[0] += 32;
            }
            values[1] &= 255;
            // As above, msg replaces the high byte of values[1] and the low byte is kept. Example:
            // msg 7 with a low byte of 0x05 gives 0x0705.
            values[1] += msg << 8;
        }
    }
}
