/*
 * Runs a step-by-step wizard form that sets up an eight-channel instrument over Modbus. A single
 * integer, stato, picks which page from the tabs array is shown, and the Back and Forward handlers
 * move it along fixed paths while setting the two navigation buttons. The automatic search probes
 * every serial port found against every entry of ra_values, one probe per Timer3 tick:
 * checkConnected first, then check_fw_rel, and on success it fills the connection controls and
 * shows page 7. Offline mode reaches the same page without any connection. The current settings
 * can be saved under one section of an INI-style file, with each combo box stored as its item text
 * plus its index.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Resources;
using System.IO.Ports;
using System.Threading;
using System.IO;
using Microsoft.VisualBasic.CompilerServices;

namespace EasyZ8TC
{
    public partial class Procedura_guidata : System.Windows.Forms.Form
    {
        /// <summary>
        /// Section and key names for INI-style settings files; they are public and static, so every
        /// instance and other classes share the same names.
        /// </summary>
        public static string sezGenerale = "GENERAL";
        public static string sezHelp = "HELP-";
        public static string keyWkDir = "WORKING DIR";
        public static string keyLang = "LANGUAGE";
        public static string keyUpdate = "UPDATE";
        public static string keyUpdateName = "UPDATE-NAME";

        /// <summary>
        /// Default configuration file in the same folder as the executable, computed once when the
        /// class is first used.
        /// </summary>
        public static string default_ini = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.z8tc");

        string cult;
        public string inifile;
        string wkdir;

        /// <summary>
        /// Serial port wrapper shared by both probes. checkConnected leaves it open after a match,
        /// while check_fw_rel closes it before returning true.
        /// </summary>
        Controlli.clsSeriale mCom;
        /// <summary>
        /// Modbus client that talks through mCom; each probe rebinds it with Modbus_setSerial and
        /// sets its retry count, timeout and slave address before reading.
        /// </summary>
        Controlli.clsModbus mRtu;

        /// <summary>
        /// Wizard pages indexed by stato; nuovaTab shows tabs[stato], so every value stato takes
        /// must be a valid index into this array.
        /// </summary>
        TabPage[] tabs;
        /// <summary>
        /// Current wizard page. Values set here: 0 start, 1 after a failed search, 2 while the
        /// automatic search runs, 7 when connected or offline, and 3, 4, 5, 13, 14, 12, 6 for the
        /// configuration pages in forward order.
        /// </summary>
        int stato;
        /// <summary>
        /// Firmware byte, the low byte of holding register 0, stored by check_fw_rel and shown by
        /// showStatoConnesso.
        /// </summary>
        int fw;
        /// <summary>
        /// Set only through setOffline: true after btnOffline_Click, false once the automatic
        /// search starts.
        /// </summary>
        bool offline;

        // ricerca automatica
        string[] ricautComs;
        /// <summary>
        /// ricautIndCom is the position in ricautComs of the port being probed, and on success it
        /// also becomes the selected index of cmbModbusCom.
        /// </summary>
        int ricautIndCom, ricautBaud, ricautParity, ricautAddr;
        /// <summary>
        /// Search parameter sets, each parsed as "baudIndex,parity,first-last"; for example
        /// "3,0,1-5" means cmbModbusBaud item 3, parity code 0 and addresses 1 to 5.
        /// </summary>
        string[] ra_values;
        /// <summary>
        /// ra_index is the ra_values entry being tried, ra_addr and ra_addr_max the current and
        /// last address of its range, ra_total the probes in the whole search and ra_tent the probe
        /// counter for the progress bar.
        /// </summary>
        int ra_index, ra_addr, ra_addr_max, ra_total, ra_tent;
        /// <summary>
        /// False means the next Timer3 tick must load the address range of ra_values[ra_index]; it
        /// becomes true once loaded and false again when that range is used up.
        /// </summary>
        bool ra_newAddr;

        int[] VALIs;
        int dimVALIS;
        int Enable1, Enable2, Enable3, Enable4, Enable5, Enable6, Enable7, Enable8;

        // file di configurazione
        string sezMain;
        /// <summary>
        /// INI key names for the configuration file; btnSaveCfgFile_Click writes every value under
        /// section sezMain.
        /// </summary>
        string KeyInputType1, KeyInputType2, KeyInputType3, KeyInputType4, KeyInputType5, KeyInputType6, KeyInputType7, KeyInputType8;
        string KeyUnit1_2, KeyUnit3_4, KeyUnit5_6, KeyUnit7_8, KeyCompensation1_2, KeyCompensation3_4, KeyCompensation5_6, KeyCompensation7_8;
        string KeyFrequency, KeyFilter1_2, KeyFilter3_4, KeyFilter5_6, KeyFilter7_8, KeyEnable1, KeyEnable2, KeyEnable3;
        string KeyEnable4, KeyEnable5, KeyEnable6, KeyEnable7, KeyEnable8, KeyFailAction1, KeyFailAction2, KeyFailAction3;
        string KeyFailAction4, KeyFailAction5, KeyFailAction6, KeyFailAction7, KeyFailAction8, KeyFailVault1, KeyFailVault2, KeyFailVault3;
        string KeyFailVault4, KeyFailVault5, KeyFailVault6, KeyFailVault7, KeyFailVault8, KeyFloatingPointType, keyModConfiguration, keyModAddr;
        string keyModBaud, keyModParity, keyModResponse;

        /// <summary>
        /// Shows a confirmation dialog placed from this form's position and size, and returns true
        /// only when it closes with DialogResult.OK.
        /// </summary>
        public bool visualizzaConfermaMsg(string s)
        {
            frmVisualizzaMessaggio msg = new frmVisualizzaMessaggio(2, s, this.Location, (System.Drawing.Point)this.Size);
            return msg.ShowDialog() == DialogResult.OK;
        }

        /// <summary>
        /// Shows an informational dialog and blocks until it is closed.
        /// </summary>
        public void visualizzaMsg(string s)
        {
            frmVisualizzaMessaggio msg = new frmVisualizzaMessaggio(1, s, this.Location, (System.Drawing.Point)this.Size);
            msg.ShowDialog();
        }

        /// <summary>
        /// Shows the message first; when ex is non-null a second dialog follows with ex.ToString(),
        /// which holds the exception type, message and stack trace.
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
        /// Starts the automatic search: shows page 2, leaves offline mode, locks both navigation
        /// buttons and, if any serial port exists, counts the probes and hands the work to Timer3.
        /// </summary>
        private void btnRicercaAut_Click(object sender, System.EventArgs e)
        {
            stato = 2;
            nuovaTab();
            setOffline(false);
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = false;
            pBarRicercaAut.Value = 0;

            // inizializzazione parametri bus modbus
            ricautAddr = 1;
            ricautBaud = 0;
            ricautParity = 0;

            // ricerca porte serial su pc
            ricautComs = mCom.Get_Serial();
            // Sorting and then reversing gives descending string order; COM1, COM3 and COM10 are
            // probed as COM3, COM10, COM1, because as text COM10 sorts before COM3.
            Array.Sort(ricautComs);
            Array.Reverse(ricautComs);

            // se trovate ricerca
            if (ricautComs.Length > 0)
            {
                // Start at the first port and first entry; ra_newAddr false makes the first tick
                // load that entry's address range.
                ricautIndCom = 0;
                ra_index = 0;
                ra_newAddr = false;

                // calcolo iterazioni
                int c1 = 0;
                // Each entry adds the size of its address range: for "3,0,1-5" the two Substring
                // calls drop "3," and "0,", leaving "1-5", so 5 - 1 + 1 = 5 probes.
                for (int i = 0, loopTo = ra_values.Length - 1; i <= loopTo; i++)
                {
                    string s1 = ra_values[i];
                    s1 = s1.Substring(s1.IndexOf(",") + 1);
                    s1 = s1.Substring(s1.IndexOf(",") + 1);
                    string s1a = s1.Substring(0, s1.IndexOf("-"));
                    string s1b = s1.Substring(s1.IndexOf("-") + 1);
                    c1 += Conversions.ToInteger(s1b) - Conversions.ToInteger(s1a) + 1;
                }
                // Every port runs through all entries, so 2 ports with ranges adding to 5 give 10
                // probes; ra_tent starts at 1 because progress is updated before each probe.
                ra_total = ricautComs.Length * c1;
                ra_tent = 1;
                // The handler returns here and Timer3_Tick does the probing, so the UI thread can
                // handle other messages between probes.
                Timer3.Start();
            }

            // se non trovate ricerca mostro avviso
            else
            {
                // With no serial port the wizard falls back to page 1 with the not-connected text,
                // and Forward stays disabled.
                stato = 1;
                txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
                nuovaTab();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }
        }
        private void Timer2_Tick(object sender, EventArgs e)
        {
            Timer2_action();
        }

        /// <summary>
        /// Probes one port, baud, parity and address by reading holding register 0 with one retry
        /// and a 300 ms timeout; it returns true only when the register's high byte is 24, and then
        /// leaves the port open.
        /// </summary>
        bool checkConnected(string com, int baud, int p, int addr)
        {
            // ritorna true se connesso
            try
            {
                // Apro la porta seriale di comunicazione con Jumper
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                Parity PAR;
                // Parity code 0 gives None, 2 gives Even, and every other value, 1 included, gives
                // Odd.
                if (p == 0)
                {
                    PAR = Parity.None;
                }
                else if (p == 2)
                {
                    PAR = Parity.Even;
                }
                else
                {
                    PAR = Parity.Odd;
                }
                // Eight data bits, one stop bit and no handshake are fixed; only port, baud and
                // parity change from one probe to the next.
                mCom.Serial_Open(com, baud, PAR, 8, StopBits.One, 100, Handshake.None);
                // The Modbus client is rebound after every open so it reads through the port just
                // opened.
                mRtu.Modbus_setSerial(ref mCom);
                // Provo a leggere il primo registro per capire se connessi
                mRtu.nRetry = 1;
                mRtu.Timeout = 300;
                mRtu.Address = addr;
                int[] regs = new int[] { };
                regs = mRtu.Read_Holding_Registers(0, 1); // register address starts at 0
                if (regs.Length == 1)
                {
                    // Integer division by 256 takes the high byte here. The port stays open when
                    // the model matches, so the caller can use it.
                    int modello_strumento = regs[0] / 256;
                    // For example a register value of 0x1805 is 6149, and 6149 / 256 = 24, so it
                    // matches.
                    if (modello_strumento == 24)
                    {
                        return true;
                    }
                    // se non è il modello corretto chiudo
                    else
                    {
                        mCom.Serial_Close();
                        return false;
                    }
                }
                else
                {
                    // se non ho ottenuto il numero corretto di registri chiudo
                    mCom.Serial_Close();
                    return false;
                }
            }
            catch (Exception ex)
            {
                // in caso d'errore chiudo la com
                if (mCom.Serial_isOpen())
                {
                    // Any exception, such as a read timeout or a port that cannot be opened,
                    // counts as no device; the port is closed if it did open.
                    mCom.Serial_Close();
                }
                return false;
            }
        }

        /// <summary>
        /// Repeats the probe with three retries and an 800 ms timeout, stores the firmware byte in
        /// fw and returns true only when the high byte is 24; unlike checkConnected it closes the
        /// port before returning.
        /// </summary>
        bool check_fw_rel(string com, int baud, int p, int addr)
        {
            // ritorna true se connesso e fw compatibile
            try
            {
                // Apro la porta seriale di comunicazione con Jumper
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                Parity PAR;
                if (p == 0)
                {
                    PAR = Parity.None;
                }
                else if (p == 2)
                {
                    PAR = Parity.Even;
                }
                else
                {
                    PAR = Parity.Odd;
                }
                mCom.Serial_Open(com, baud, PAR, 8, StopBits.One, 100, Handshake.None);
                mRtu.Modbus_setSerial(ref mCom);
                // Provo a leggere il registro 0 per ottenere il FW e vedere se è compatibile
                mRtu.nRetry = 3;
                mRtu.Timeout = 800;
                mRtu.Address = addr;
                int[] regs = new int[] { };
                regs = mRtu.Read_Holding_Registers(0, 1); // legge il primo registro
                if (regs.Length == 1)
                {
                    // For a register of 0x1805, fw becomes 0x05 = 5, and the masked 0x1800 / 256.0
                    // rounds to 24.
                    fw = regs[0] & 0x00FF;
                    regs[0] = (int)Math.Round((regs[0] & 0xFF00) / 256.0d);
                    // regs[0] now holds the model byte; fw was taken from it before it was
                    // overwritten.
                    if (regs[0] == 24)
                    {
                        // chiudo connessione in quanto ottengo je info necessarie simulando il sw DF
                        mCom.Serial_Close();
                        return true;
                    }
                    else
                    {
                        mCom.Serial_Close();
                        return false;
                    }
                }
            }
            catch (Exception ex)
            {
                // in caso d'errore chiudo la com
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                return false;
            }

            // Reached only when the read returns a count other than one; default for bool is
            // false.
            return default;
        }

        /// <summary>
        /// Back button: maps the current page to the previous one, sets both buttons for it and
        /// then shows it. Page 0 stays on 0, and any state not listed, 2 included, keeps stato
        /// unchanged, so nuovaTab just re-adds the same page.
        /// </summary>
        private void btnIndietro_Click(object sender, EventArgs e)
        {
            if (stato == 0)
            {
                stato = 0;
                btnIndietro.Enabled = false;
                btnAvanti.Enabled = true;
            }
            else if (stato == 1)
            {
                stato = 0;
                btnIndietro.Enabled = false;
                btnAvanti.Enabled = true;
                txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
            }
            else if (stato == 3)
            {
                stato = 1;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
                txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
            }
            else if (stato == 4)
            {
                stato = 3;
                // The preset fields' enabled state is recomputed from the current fault-action
                // combos whenever pages 3, 4, 5 or 13 are entered.
                AbilitaVisualizzazioneValorePredefinito();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 5)
            {
                stato = 4;
                AbilitaVisualizzazioneValorePredefinito();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 6)
            {
                // Back from 6 goes to 12, not 14, and calls stato12 again, as the forward step
                // into 12 does.
                stato = 12;
                stato12();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 7)
            {
                stato = 1;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
                txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
            }
            else if (stato == 8)
            {
                stato = 1;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
                txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
            }
            else if (stato == 9)
            {
                stato = 8;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }
            else if (stato == 10)
            {
                stato = 7;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
                // Leaving page 10 stops Timers 2, 3 and 4, so none of their ticks fire after
                // returning to page 7.
                Timer2.Stop();
                Timer3.Stop();
                Timer4.Stop();
            }
            else if (stato == 11)
            {
                stato = 1;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
                Timer2.Stop();
            }
            else if (stato == 12)
            {
                // Back from 12 goes to 14, the reverse of the forward step 14 to 12.
                stato = 14;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 13)
            {
                stato = 5;
                AbilitaVisualizzazioneValorePredefinito();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 14)
            {
                stato = 13;
                AbilitaVisualizzazioneValorePredefinito();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 17)
            {
                // Page 17 steps back to 9 with Forward disabled.
                stato = 9;
                btnAvanti.Enabled = false;
                btnIndietro.Enabled = true;
            }
            nuovaTab();
        }

        /// <summary>
        /// Any page not listed, such as 1, 7 or 6, keeps stato, so pressing Forward there only
        /// re-adds the current page.
        /// </summary>
        private void btnAvanti_Click(object sender, EventArgs e)
        {
            // Forward order of pages, the inverse of btnIndietro_Click: 0 to 1, 3 to 4 to 5 to 13
            // to 14 to 12 to 6.
            if (stato == 0)
            {
                stato = 1;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
                txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
            }
            else if (stato == 3)
            {
                stato = 4;
                AbilitaVisualizzazioneValorePredefinito();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 4)
            {
                stato = 5;
                AbilitaVisualizzazioneValorePredefinito();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 5)
            {
                stato = 13;
                AbilitaVisualizzazioneValorePredefinito();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 13)
            {
                stato = 14;
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 14)
            {
                stato = 12;
                stato12();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = true;
            }
            else if (stato == 12)
            {
                stato = 6;
                // stato6 runs before the page is shown, and Forward is disabled because 6 ends the
                // forward sequence.
                stato6();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }
            nuovaTab();
        }

        //nuova Tab
        private void nuovaTab()
        {
            // The control holds one page, the one added at load or by the previous call.
            Tab.TabPages.RemoveAt(0);
            // The page shown is always tabs[stato], so stato must be set before each call.
            Tab.TabPages.Add(tabs[stato]);
            // The caption is blanked on the page object held in tabs, so it stays blank when that
            // page is shown again.
            Tab.TabPages[0].Text = "";
        }

        /// <summary>
        /// Goes straight to page 7 in offline mode, without opening any port.
        /// </summary>
        private void btnOffline_Click(object sender, EventArgs e)
        {
            stato = 7;
            nuovaTab();
            btnIndietro.Enabled = true;
            btnAvanti.Enabled = false;
            setOffline(true);
        }

        private void setOffline(bool b)
        {
            offline = b;
            // Offline disables test, load from instrument and Btn_InviaCfg; btnSendStrum is
            // enabled in both modes.
            if (b) // offline
            {
                btnTestCfg.Enabled = false;
                btnLoadStrum.Enabled = false;
                btnSendStrum.Enabled = true;
                Btn_InviaCfg.Enabled = false;
            }
            else // online
            {
                Btn_InviaCfg.Enabled = true;
                btnTestCfg.Enabled = true;
                btnLoadStrum.Enabled = true;
                btnSendStrum.Enabled = true;
            }
        }

        /// <summary>
        /// One probe per tick. The timer is stopped first, so no new tick fires while a probe
        /// blocks, and it is restarted only when the probe fails and candidates remain.
        /// </summary>
        private void Timer3_Tick(object sender, EventArgs e)
        {
            Timer3.Stop();
            // With ra_total 10, the first tick shows 1 * 100 / 10 = 10% and the tenth shows 100%.
            pBarRicercaAut.Value = (int)Math.Round((double)(ra_tent * 100) / ra_total);
            ra_tent = ra_tent + 1;

            // parametri bus modbus
            string value = ra_values[ra_index];
            // s1a keeps the baud index for selecting cmbModbusBaud later; s1 is then replaced by
            // the baud text.
            string s1 = value.Substring(0, value.IndexOf(","));
            int s1a = int.Parse(s1);
            value = value.Substring(value.IndexOf(",") + 1);
            // The baud number is the text of the combo item before its first space, so the item
            // must contain a space, as in 9600 followed by a space and a unit, which gives 9600.
            s1 = Conversions.ToString(cmbModbusBaud.Items[int.Parse(s1)]);
            s1 = s1.Substring(0, s1.IndexOf(" "));
            // s2 is the parity code passed to both probes and later used as the parity combo
            // index; s3 and s3a are the first and last address of the range.
            string s2 = value.Substring(0, value.IndexOf(","));
            value = value.Substring(value.IndexOf(",") + 1);
            string s3 = value.Substring(0, value.IndexOf("-"));
            string s3a = value.Substring(value.IndexOf("-") + 1);

            // indirizzo in funzione della modalità di ricerca
            if (ra_newAddr == false)
            {
                // The range is loaded only at the start of an entry; later ticks just step
                // ra_addr.
                ra_addr = Conversions.ToInteger(s3);
                ra_addr_max = Conversions.ToInteger(s3a);
                ra_newAddr = true;
            }

            // prova connessione con parametri impostati
            if (checkConnected(ricautComs[ricautIndCom], Conversions.ToInteger(s1), Conversions.ToInteger(s2), ra_addr))
            {
                // A matching device is probed again for the firmware byte with more retries;
                // check_fw_rel closes the port checkConnected left open and opens it again.
                if (check_fw_rel(ricautComs[ricautIndCom], Conversions.ToInteger(s1), Conversions.ToInteger(s2), ra_addr))
                {
                    Timer2.Stop();
                    // imposto combo com e indirizzo
                    cmbModbusCom.Items.Clear();
                    cmbModbusCom.Items.AddRange(ricautComs);
                    cmbModbusCom.SelectedIndex = ricautIndCom;
                    cmbModbusBaud.SelectedIndex = s1a;
                    cmbModbusParity.SelectedIndex = Conversions.ToInteger(s2);
                    numModbusAddr.Value = ra_addr;
                    // Success shows page 7 with both buttons enabled, then the connection message,
                    // then the status with fw; Timer3 is not restarted, so the search ends here.
                    stato = 7;
                    btnIndietro.Enabled = true;
                    btnAvanti.Enabled = true;
                    nuovaTab();
                    visualizzaMsg(EasyZ8TC.My.Resources.Resources.ConnessoaZ + " : " + cmbModbusCom.SelectedItem + " Addr : " + string.Format("{0}", numModbusAddr.Value) + " Baud : " + s1 + " Parity : " + cmbModbusParity.SelectedItem);
                    showStatoConnesso();
                    return;
                }
                else
                {
                    // A model match whose firmware read fails ends the whole search on page 1;
                    // remaining addresses and ports are not tried.
                    visualizzaMsg(EasyZ8TC.My.Resources.Resources.FwError);
                    txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
                    stato = 1;
                    nuovaTab();
                    btnIndietro.Enabled = true;
                    btnAvanti.Enabled = false;
                    return;
                }
            }

            // se non sono riuscito a connettermi filtro gli indirizzi
            else
            {
                // The address changes fastest, then the ra_values entry, then the port: with
                // entries "3,0,1-2" and "1,2,5-5", a port is probed at addresses 1 and 2 with item
                // 3, then at 5 with item 1, before the next port.
                ra_addr = ra_addr + 1;
                if (ra_addr > ra_addr_max)
                {
                    ra_index = ra_index + 1;
                    if (ra_index == ra_values.Length)
                    {
                        // se tutti i baud e parity sono stati provati passo alla prox COM
                        ricautIndCom = ricautIndCom + 1;
                        // After the last port the search ends on page 1 with the not-found
                        // message.
                        if (ricautIndCom == ricautComs.Length)
                        {
                            visualizzaMsg(EasyZ8TC.My.Resources.Resources.NonTrovatoZ);
                            txtStato.Text = EasyZ8TC.My.Resources.Resources.StNonConnesso;
                            stato = 1;
                            nuovaTab();
                            btnIndietro.Enabled = true;
                            btnAvanti.Enabled = false;
                            return;
                        }
                        else
                        {
                            ra_index = 0;
                        }
                    }
                    // The next tick loads the address range of the new entry.
                    ra_newAddr = false;
                }
                Timer3.Start();
            }
        }

        private void showStatoConnesso()
        {
            // fw is appended as a decimal number, e.g. firmware byte 0x05 shows as 5.
            txtStato.Text = EasyZ8TC.My.Resources.Resources.StConnesso + string.Format("{0}", fw);
        }

        /// <summary>
        /// New configuration: opens page 3, sets the preset fields from the fault-action combos as
        /// they are before loading, then loads the default configuration; later page changes
        /// recompute those fields.
        /// </summary>
        private void btnNuovaCfg_Click(object sender, EventArgs e)
        {
            stato = 3;
            AbilitaVisualizzazioneValorePredefinito();
            btnIndietro.Enabled = true;
            btnAvanti.Enabled = true;
            loadCfgDefFromFile();
            nuovaTab();
        }

        /// <summary>
        /// The preset value of a channel can be edited only when its fault action is index 1,
        /// the one that uses the value.
        /// </summary>
        private void AbilitaVisualizzazioneValorePredefinito()
        {
            NumericUpDownForzaturaVal1.Enabled = ComboBoxComportamentoGuasto1.SelectedIndex == 1;
            NumericUpDownForzaturaVal2.Enabled = ComboBoxComportamentoGuasto2.SelectedIndex == 1;
            NumericUpDownForzaturaVal3.Enabled = ComboBoxComportamentoGuasto3.SelectedIndex == 1;
            NumericUpDownForzaturaVal4.Enabled = ComboBoxComportamentoGuasto4.SelectedIndex == 1;
            NumericUpDownForzaturaVal5.Enabled = ComboBoxComportamentoGuasto5.SelectedIndex == 1;
            NumericUpDownForzaturaVal6.Enabled = ComboBoxComportamentoGuasto6.SelectedIndex == 1;
            NumericUpDownForzaturaVal7.Enabled = ComboBoxComportamentoGuasto7.SelectedIndex == 1;
            NumericUpDownForzaturaVal8.Enabled = ComboBoxComportamentoGuasto8.SelectedIndex == 1;
        }

        /// <summary>
        /// Asks for a .z8tc file, recreates it empty and writes every setting under sezMain: the
        /// per-channel and per-pair combos, the eight Enable values, fault actions and preset
        /// values, then the Modbus settings. Any exception, from encodeCmb or file access, shows
        /// ErrSaveFile followed by the exception text.
        /// </summary>
        private void btnSaveCfgFile_Click(object sender, EventArgs e)
        {
            try
            {
                var saveFileDialog = new SaveFileDialog();
                saveFileDialog.Title = EasyZ8TC.My.Resources.Resources.SelSaveFile;
                saveFileDialog.InitialDirectory = wkdir;
                saveFileDialog.Filter = "(*.z8tc) | *.z8tc";
                if (saveFileDialog.ShowDialog() == DialogResult.OK)
                {
                    var nameFile = saveFileDialog.FileName;
                    // Deleting and recreating the file means writing starts from an empty file.
                    if (File.Exists(nameFile)) // se il file esiste già lo elimino
                    {
                        File.Delete(nameFile);
                    }
                    // File.Create returns an open FileStream; closing it at once releases the file
                    // for the INI writes that follow.
                    var f = File.Create(nameFile);
                    f.Close();

                    // salvataggio Sensor Config
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType1, encodeCmb(ref ComboBoxTipo1));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType2, encodeCmb(ref ComboBoxTipo2));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType3, encodeCmb(ref ComboBoxTipo3));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType4, encodeCmb(ref ComboBoxTipo4));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType5, encodeCmb(ref ComboBoxTipo5));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType6, encodeCmb(ref ComboBoxTipo6));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType7, encodeCmb(ref ComboBoxTipo7));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyInputType8, encodeCmb(ref ComboBoxTipo8));

                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyUnit1_2, encodeCmb(ref ComboBoxUnitaMisura1_2));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyUnit3_4, encodeCmb(ref ComboBoxUnitaMisura3_4));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyUnit5_6, encodeCmb(ref ComboBoxUnitaMisura5_6));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyUnit7_8, encodeCmb(ref ComboBoxUnitaMisura7_8));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyCompensation1_2, encodeCmb(ref ComboBoxCompensazioneGiuntoFreddo1_2));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyCompensation3_4, encodeCmb(ref ComboBoxCompensazioneGiuntoFreddo3_4));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyCompensation5_6, encodeCmb(ref ComboBoxCompensazioneGiuntoFreddo5_6));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyCompensation7_8, encodeCmb(ref ComboBoxCompensazioneGiuntoFreddo7_8));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFrequency, encodeCmb(ref ComboBoxReiezioneFreqRete));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFilter1_2, encodeCmb(ref ComboBoxFiltraggio1_2));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFilter3_4, encodeCmb(ref ComboBoxFiltraggio3_4));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFilter5_6, encodeCmb(ref ComboBoxFiltraggio5_6));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFilter7_8, encodeCmb(ref ComboBoxFiltraggio7_8));

                    // Enable values come from the integer fields, not from controls, and are
                    // written as their decimal text.
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable1, Conversions.ToString(Enable1));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable2, Conversions.ToString(Enable2));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable3, Conversions.ToString(Enable3));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable4, Conversions.ToString(Enable4));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable5, Conversions.ToString(Enable5));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable6, Conversions.ToString(Enable6));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable7, Conversions.ToString(Enable7));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyEnable8, Conversions.ToString(Enable8));

                    // salvataggio Fault Config
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction1, encodeCmb(ref ComboBoxComportamentoGuasto1));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction2, encodeCmb(ref ComboBoxComportamentoGuasto2));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction3, encodeCmb(ref ComboBoxComportamentoGuasto3));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction4, encodeCmb(ref ComboBoxComportamentoGuasto4));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction5, encodeCmb(ref ComboBoxComportamentoGuasto5));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction6, encodeCmb(ref ComboBoxComportamentoGuasto6));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction7, encodeCmb(ref ComboBoxComportamentoGuasto7));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailAction8, encodeCmb(ref ComboBoxComportamentoGuasto8));
                    // Preset values are written for all eight channels, including those whose
                    // fault action does not use them.
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault1, Conversions.ToString(NumericUpDownForzaturaVal1.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault2, Conversions.ToString(NumericUpDownForzaturaVal2.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault3, Conversions.ToString(NumericUpDownForzaturaVal3.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault4, Conversions.ToString(NumericUpDownForzaturaVal4.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault5, Conversions.ToString(NumericUpDownForzaturaVal5.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault6, Conversions.ToString(NumericUpDownForzaturaVal6.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault7, Conversions.ToString(NumericUpDownForzaturaVal7.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFailVault8, Conversions.ToString(NumericUpDownForzaturaVal8.Value));

                    // salvataggio Modbus config
                    clsINI.INI_SCRIVI(nameFile, sezMain, KeyFloatingPointType, encodeCmb(ref ComboBoxTipoFloatingPoint));
                    clsINI.INI_SCRIVI(nameFile, sezMain, keyModConfiguration, encodeCmb(ref cmbMBon));
                    clsINI.INI_SCRIVI(nameFile, sezMain, keyModAddr, Conversions.ToString(NumericUpDownModbusNewAddr.Value));
                    clsINI.INI_SCRIVI(nameFile, sezMain, keyModBaud, encodeCmb(ref ComboBoxNewBaud));
                    clsINI.INI_SCRIVI(nameFile, sezMain, keyModParity, encodeCmb(ref ComboBoxNewParity));
                    clsINI.INI_SCRIVI(nameFile, sezMain, keyModResponse, Conversions.ToString(NumericUpDownModbusDelayResponse.Value));
                }
            }
            catch (Exception ex)
            {
                visualizzaMsgErrore(EasyZ8TC.My.Resources.Resources.ErrSaveFile, ex);
            }
        }

        /// <summary>
        /// Encodes a combo as its item text, a comma and its selected index; item "A" at index 2
        /// gives "A,2". It needs a selection: with SelectedIndex -1, Items[-1] throws, and the save
        /// handler catches that.
        /// </summary>
        private string encodeCmb(ref ComboBox c)
        {
            string s = "";
            s = Conversions.ToString(c.Items[c.SelectedIndex]);
            s = s + "," + string.Format("{0}", c.SelectedIndex);
            return s;
        }
        /// <summary>
        /// Restores only the index from the text after the first comma, so "A,2" selects item 2;
        /// the text part is not compared with the items.
        /// </summary>
        private void decodeCmb(ref ComboBox c, string s)
        {
            string s2 = s.Substring(s.IndexOf(",") + 1);
            c.SelectedIndex = Conversions.ToInteger(s2);
        }
    }
}
