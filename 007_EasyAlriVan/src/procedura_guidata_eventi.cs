/*
 * Runs the procedura_guidata wizard form, which shows one tab page at a time chosen by the integer
 * field stato. The forward and back buttons move stato along my_path with getNext and getPrev,
 * passing over pages that checkTabDaSaltare rejects. Menu and action buttons jump straight to
 * fixed states. Every change of stato ends in nuovaTab, which swaps the single visible page. Small
 * encode/decode helpers turn combo boxes, numeric fields, check boxes and lists into strings and
 * back. Other handlers open and close the serial Modbus link held in mCom and mRtu, load and save
 * configuration files, edit the contact and logger lists kept in conf, and keep dependent controls
 * enabled, cleared or in step when a setting changes.
 */
#region Using directives

using System;
using System.IO.Ports;
using System.Globalization;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

#endregion

namespace Easy_AlriVan
{
    public partial class procedura_guidata : Form
    {
        #region Gestione dei comandi
        /// <summary>
        /// metodo per la codifica,decodifica dei vari tipi di comandi
        /// </summary>
        /// <param name="c">è il riferimento alla combobox da codificare</param>
        /// <param name="s">è la stringa da decodificare</param>
        #region Decodifica
        private void decodeCmb(ref ComboBox c, string s)
        {
            try
            {
                string tmp = null;
                // Only the text after the first comma is parsed, which matches the "text,index"
                // form written by encodeCmb: "SMS,1" selects index 1. With no comma, IndexOf gives
                // -1, so the whole string is parsed.
                tmp = s.Substring(s.IndexOf(",") + 1);

                // A non-numeric tail, a null string or an index outside the item range throws here
                // and is swallowed, so the combo keeps its previous selection.
                c.SelectedIndex = Convert.ToInt32(tmp);
            }
            catch (Exception)
            {

            }
        }
        /// <summary>
        /// Parses with the invariant culture, so the text must use a dot as decimal separator, for
        /// example "12.5", which is the form encodeNum writes. Unparsable text, null, or a value
        /// outside the control's Minimum..Maximum throws inside the try, and the control keeps its
        /// old value.
        /// </summary>
        private void decodeNum(ref NumericUpDown n, string s)
        {
            try
            {
                n.Value = Convert.ToDecimal(s, CultureInfo.InvariantCulture);
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// Only the exact, case-sensitive string "checked" ticks the box; "unchecked", "Checked" or
        /// any other text clears it. A null string throws on Equals and is swallowed, leaving the
        /// box unchanged.
        /// </summary>
        private void decodeChk(ref CheckBox c, string s)
        {
            try
            {
                if (s.Equals("checked"))
                {
                    c.Checked = true;
                }
                else
                {
                    c.Checked = false;
                }
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// Appends one entry to the list in place, dropping empty strings so that the blanks
        /// produced by encodeList for unused slots are not read back as entries. s must not be
        /// null, since Equals is called on it.
        /// </summary>
        private void decodeList(ref List<string> lista, string s)
        {
            if (s.Equals("")) 
            {
                return;
            }
            lista.Add(s);
        }
        #endregion
        #region Codifica
        /// <summary>
        /// Produces the selected item's text, a comma, then its index: item "SMS" at index 1 gives
        /// "SMS,1". decodeCmb reads back only the index. With nothing selected, SelectedIndex is
        /// -1, the Items lookup throws, and an empty string is returned.
        /// </summary>
        private string encodeCmb(ref ComboBox c)
        {
            try
            {
                string ret = "";
                ret = (c.Items[c.SelectedIndex]).ToString();
                ret += "," + string.Format("{0}", c.SelectedIndex);
                return ret;
            }
            catch (Exception)
            {
                return "";
            }
        }
        /// <summary>
        /// Writes the value with the invariant culture so that decodeNum reads it back the same way
        /// under any locale: 12.5 is always "12.5".
        /// </summary>
        private string encodeNum(ref NumericUpDown n)
        {
            try
            {
                string ret = "";
                ret = n.Value.ToString(CultureInfo.InvariantCulture);
                return ret;
            }
            catch (Exception)
            {
                return "";
            }
        }
        /// <summary>
        /// Returns "checked" or "unchecked", the two words decodeChk tells apart.
        /// </summary>
        private string encodeChk(ref CheckBox c)
        {
            try
            {
                string ret = "";
                if (c.Checked)
                {
                    ret = "checked";

                }
                else
                {
                    ret = "unchecked";
                }
                return ret;
            }
            catch (Exception)
            {
                return "";
            }
        }
        /// <summary>
        /// Returns the entry at indice, or an empty string when indice is at or past the end of the
        /// list. A caller can therefore walk a fixed number of slots over a shorter list, and
        /// decodeList drops those empty strings on reading.
        /// </summary>
        private string encodeList(List<string>lista, int indice)
        {
            if (indice < lista.Count)
            {
                return lista[indice];
            }
            return "";
        }
        #endregion
        /*
         * Sembra che per 32 bit le conversioni dsipongano da sole ad operare al meglio,se peró ci si sposta
         * a 64bit ci possono essere problemi nel programma
         * */
        private string encodeUINT32(uint a)
        {
            // Writes plain decimal digits: 4000000000 becomes "4000000000", which decodeUINT32
            // parses back.
            return Convert.ToString(a);
        }
        private uint decodeUINT32(string a)
        {
            // Unlike the other decoders, this one has no try. Text that is not a whole number
            // within the uint range throws to the caller.
            return Convert.ToUInt32(a);
        }

        #endregion

        private void btnAvanti_Click(object sender, EventArgs e)
        {
            // Leaving state 17 calls saveLogTimer before the page changes.
            if( 17 == stato ) {
                saveLogTimer();
            }

            AvanzaStato();
        }

        private void btnIndietro_Click(object sender, EventArgs e)
        {
            // Leaving state 21, the test page entered by btnTestCfg_Click, closes the serial port
            // it opened and stops the periodic test timer. This keeps later ticks from running
            // against a closed port.
            if (21 == stato)
            {
                if (mCom.Serial_isOpen()) { mCom.Serial_Close(); }
                timerTest.Stop();
            }

            RetrocediStato();
        }

        private void ButtonHome_Click(object sender, EventArgs e)
        {
            // Only the timer is stopped here, because goHome closes the serial port itself.
            if (21 == stato)
            {
                timerTest.Stop();
            }

            goHome();
        }

        private void AvanzaStato()
        {
            // Steps to the next state and keeps stepping while checkTabDaSaltare rejects the
            // landing state, so a run of skipped pages is passed in a single click.
            stato = my_path.getNext(stato);
            while (checkTabDaSaltare())
            {
                stato = my_path.getNext(stato);
            }

            // Each step button is enabled only if my_path has a neighbour in its direction; -1
            // means there is none.
            if (-1 == my_path.getNext(stato)) { btnAvanti.Enabled = false; }
            else { btnAvanti.Enabled = true; }

            if (-1 == my_path.getPrev(stato)) { btnIndietro.Enabled = false; }
            else { btnIndietro.Enabled = true; }

            nuovaTab();
        }

        private void RetrocediStato()
        {
            // Mirror of AvanzaStato, walking backwards with getPrev. The skipping, the button
            // checks and the page swap are the same.
            stato = my_path.getPrev(stato);
            while (checkTabDaSaltare())
            {
                stato = my_path.getPrev(stato);
            }

            if (-1 == my_path.getNext(stato)) { btnAvanti.Enabled = false; }
            else { btnAvanti.Enabled = true; }

            if (-1 == my_path.getPrev(stato)) { btnIndietro.Enabled = false; }
            else { btnIndietro.Enabled = true; }

            nuovaTab();
        }

        private void nuovaTab()
        {
            // Keeps exactly one page in the Tab control by dropping page 0 and adding tabs[stato],
            // so the page shown always follows stato. It needs one page to be present, and every
            // handler that changes stato must call it afterwards.
            Tab.TabPages.RemoveAt(0);
            Tab.TabPages.Add(tabs[stato]);
            // Blanks the caption of the page just added.
            Tab.TabPages[0].Text = "";
        }
        private void goMenu()
        {
            // Jumps to menu state 8 with only the back button enabled. ButtonTornaMenuCfg_Click
            // reaches the same state with both step buttons off.
            stato = 8;
            nuovaTab();
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
        }
        /// <summary>
        /// Decides whether the current stato is passed over while stepping. With GPRS off
        /// (comboGprsAbilSIM at index 0), states 12, 13 and 15 are skipped, and with email support
        /// off, state 15 is skipped. Only when the low 16 bits of myApp.codice are all ones
        /// (0x1FFFF &amp; 0xFFFF = 0xFFFF), state 29 is skipped if any of the four delta-alarm
        /// combos is at index 1, and state 30 if any digital-input alarm combo is. The tests read
        /// live control values, so changing these combos changes the path on the next step.
        /// </summary>
        bool checkTabDaSaltare()
        {
            if (0 == comboGprsAbilSIM.SelectedIndex && (12 == stato || 15 == stato || 13 == stato))
            {
                return true;
            }
            if (0 == ComboBoxEnableSupportoEmail.SelectedIndex && 15 == stato)
            {
                return true;
            }
            if (0xffff == (myApp.codice & 0xffff))
            {
                if (29 == stato
                    && (1 == comboBoxDelta1EnableAl.SelectedIndex || 1 == comboBoxDelta2EnableAl.SelectedIndex || 1 == comboBoxDelta3EnableAl.SelectedIndex || 1 == comboBoxDelta4EnableAl.SelectedIndex))
                {
                    return true;
                }
                if (30 == stato
                    && (1 == comboBoxDigIn1EnableAl.SelectedIndex || 1 == comboBoxDigIn2EnableAl.SelectedIndex || 1 == comboBoxDigIn3EnableAl.SelectedIndex || 1 == comboBoxDigIn4EnableAl.SelectedIndex))
                {
                    return true;
                }
            }
            return false;
        }
        private void goHome()
        {
            try
            {
                // Close errors are ignored, so returning home always completes.
                if (mCom.Serial_isOpen()) { mCom.Serial_Close(); }
            }
            catch
            {
            }

            stato = 0;
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = true;
            nuovaTab();

            // Replaces my_path with a new easyTabList built from main_path, so later forward and
            // back steps follow the main path again.
            my_path = new tabNavigator.easyTabList(main_path);
        }
        void picZGPRS2_Click(object sender, EventArgs e)
        {
            // Selects the device with switchDevice(true) and jumps to state 2. Forward is
            // disabled, leaving back as the only step button.
            switchDevice(true);
            stato = 2;
            nuovaTab();
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
        }

        void picMYALARM2_Click(object sender, EventArgs e)
        {
            // Same as picZGPRS2_Click, but with switchDevice(false) and state 3.
            switchDevice(false);
            stato = 3;
            nuovaTab();
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
        }

        void btnNuovaCfg_Click(object sender, EventArgs e)
        {
            // Loads defaults from default_conf before showing state 11, so the editing pages start
            // from default values. Both step buttons are enabled for stepping through them.
            readDefault(default_conf);
            stato = 11;
            btnIndietro.Enabled = true;
            btnAvanti.Enabled = true;
            nuovaTab();
        }
        void btnReadCfg_Click(object sender, EventArgs e)
        {
            stato = 9;
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            nuovaTab();
        }

        // Pressione del pulsante "Testa" nella pagina della configurazione da file,
        // change della pagina, disattivazione dei pulsanti, attivazione del clock da control
        private void btnTestCfg_Click(object sender, EventArgs e)
        {
            inizializzaClockTest();
            stato = 21;
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            nuovaTab();

            // The test page is shown and its group enabled before the port is opened, so the page
            // appears even when opening fails.
            groupBoxTestCfg.Enabled = true;

            // apertura della porta seriale
            if (mCom.Serial_isOpen())
            {
                // Closing first means Serial_Open always starts from a closed port, even if an
                // earlier step left it open.
                mCom.Serial_Close();
            }
            // Fixed link settings are used: 115200 baud, 8 data bits, no parity, one stop bit and
            // no handshake. The Modbus layer then uses this port with 5 retries, slave address 1
            // and a 500 ms reply timeout.
            mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None); // 300ms timeout RX
            mRtu.Modbus_setSerial(ref mCom);
            mRtu.nRetry = 5;
            mRtu.Address = 1;
            mRtu.Timeout = 500;// 500ms timeout RX

            // check di apertura della porta
            if (mCom.Serial_isOpen())
            {
                // DTR and RTS are raised only on an open port. If opening failed,
                // sendTestError(null) reports it, but the timer below is still started.
                mCom.setDTR(true);
                mCom.setRTS(true);
            }
            else
            {
                sendTestError(null);
            }

            // Starting the timer and calling timerTest_Action once straight away gives a first
            // reading without waiting a full interval. The timer is stopped again by the back or
            // home button.
            timerTest.Start();
            timerTest_Action();
        }

        void btnLoadFile_Click(object sender, EventArgs e)
        {
            // carica un file di configurazione
            try
            {
                OpenFileDialog dialog;
                dialog = new OpenFileDialog();
                dialog.AddExtension = true;
                // The dialog accepts only files whose extension is myApp.name and opens on the
                // desktop.
                dialog.Filter = "*." + myApp.name + "|*." + myApp.name;
                dialog.Title = Properties.Resources.LoadFile;
                dialog.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop);

                if (DialogResult.OK == dialog.ShowDialog())
                {
                    // A file accepted by readConf leads to state 10 with only back enabled. A
                    // rejected file returns to menu state 8 with both step buttons off. Cancelling
                    // changes nothing, and any exception, including one from readConf, is
                    // swallowed.
                    if (readConf(dialog.FileName)) // avanza se il file va che è un amore..
                    {
                        stato = 10;
                        btnIndietro.Enabled = true;
                        btnAvanti.Enabled = false;
                        nuovaTab();
                    }
                    else // se ci sono problemi torna al menu
                    {
                        stato = 8;
                        btnIndietro.Enabled = false;
                        btnAvanti.Enabled = false;
                        nuovaTab();
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        // lettura della configurazione dallo strumento
        void btnLoadStrum_Click(object sender, EventArgs e)
        {
            // Both load buttons stay disabled, and pBar2 stays reset and visible, while
            // receiveModbus runs and reports progress on it. They are restored afterwards whatever
            // the result.
            btnLoadFile.Enabled = false;
            btnLoadStrum.Enabled = false;
            pBar2.Value = 0;
            pBar2.Visible = true;

            // Success shows state 10. Failure returns to menu state 8 with a not-connected status
            // and both step buttons off.
            if (receiveModbus(ref pBar2))
            {
                stato = 10;
                nuovaTab();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }
            else
            {
                stato = 8;
                txtStato.Text = Easy_AlriVan.Properties.Resources.StNonConnesso;
                nuovaTab();
                btnIndietro.Enabled = false;
                btnAvanti.Enabled = false;
            }
            btnLoadFile.Enabled = true;
            btnLoadStrum.Enabled = true;
            pBar2.Value = 0;
            pBar2.Visible = false;

            // smonto la seriale
            if (mCom.Serial_isOpen())
            {
                // Closes the port if it is still open after the read, ignoring close errors, so
                // the next operation starts from a closed port.
                try
                {
                    mCom.Serial_Close();
                }
                catch (Exception)
                {
                }
            }
        }

        // pulsante modifica la configurazione
        void btnChangeCfg_Click(object sender, EventArgs e)
        {
            // Re-enters the editing pages at state 11 with the values currently loaded, unlike
            // btnNuovaCfg_Click, which loads defaults first.
            stato = 11;
            btnIndietro.Enabled = true;
            btnAvanti.Enabled = true;
            nuovaTab();
        }

        // pulsante programma strumento
        void btnSendStrum_Click(object sender, EventArgs e)
        {
            // Shares inviaCfg_strumento with Btn_InviaCfg_Click. The only difference is the
            // progress bar passed in: pBar3 here, pBar1 there.
            inviaCfg_strumento(ref pBar3);
        }

        void btnSendMailCfg_Click(object sender, EventArgs e)
        {

        }

        // pulsante invia configurazione
        void Btn_InviaCfg_Click(object sender, EventArgs e)
        {
            inviaCfg_strumento(ref pBar1);
        }

        private void inviaCfg_strumento(ref ProgressBar pBar)
        {
            // Nothing happens unless the user confirms the send.
            if (EasyUtil.visualizzaConfermaMsg(Easy_AlriVan.Properties.Resources.ConfermaInvio, this))
            {
                if (offline)
                {
                    // ricerca via modbus senza rete
                    if (!EasyUtil.ricercaOffline())
                    {
                        txtStato.Text = Easy_AlriVan.Properties.Resources.StNonConnesso;
                        EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.NonTrovatoZ, this, null);
                        return;
                    }
                }
                else
                {
                    // During the upload, all three send and change buttons are disabled, and both
                    // progress bars are reset and shown because pBar may be either of them.
                    // sendModbus advances the bar it was given.
                    btnChangeCfg.Enabled = false;
                    btnSendStrum.Enabled = false;
                    Btn_InviaCfg.Enabled = false;
                    pBar3.Value = 0;
                    pBar3.Visible = true;
                    pBar1.Value = 0;
                    pBar1.Visible = true;

                    sendModbus(ref pBar, true);

                    btnChangeCfg.Enabled = true;
                    btnSendStrum.Enabled = true;
                    Btn_InviaCfg.Enabled = true;
                    pBar3.Value = 0;
                    pBar3.Visible = false;
                    pBar1.Value = 0;
                    pBar1.Visible = false;

                    // Re-adds the current page through nuovaTab once the upload is done, then
                    // closes the port, ignoring close errors.
                    nuovaTab();

                    if (mCom.Serial_isOpen())
                    {
                        try
                        {
                            mCom.Serial_Close();
                        }
                        catch (Exception)
                        {
                        }
                    }
                }
            }
        }
        void btnSaveCfgFile_Click(object sender, EventArgs e)
        {
            SaveFileDialog dialog;
            dialog = new SaveFileDialog();
            dialog.AddExtension = true;
            dialog.Filter = "*." + myApp.name + "|*." + myApp.name;
            // Suggests "myConf." plus myApp.name as the file name. This is the same extension
            // btnLoadFile_Click filters on, so a saved file can be loaded back. The XML is written
            // only when the user confirms with OK.
            dialog.FileName = "myConf." + myApp.name;
            dialog.Title = Easy_AlriVan.Properties.Resources.SaveFile;
            dialog.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop);

            if (DialogResult.OK == dialog.ShowDialog())
            {
                writeConfigurazioneXml(dialog.FileName);
            }
        }

        void Btn_InviaCfg_Mail_Click(object sender, EventArgs e)
        {

        }

        void ButtonTornaMenuCfg_Click(object sender, EventArgs e)
        {
            // Returns to menu state 8 with both step buttons disabled, as btnLoadFile_Click does
            // for a rejected file.
            stato = 8;
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = false;
            nuovaTab();
        }

        #region Handler dei MENU
        void ExitToolStripMenuItem_Click(object sender, EventArgs e)
        {
            Close();
        }
        void controllaAggiornamentoToolStripMenuItem_Click(object sender, EventArgs e)
        {
            EasyUtil.checkVersione(inifile, this);
        }

        void helpToolStripMenuItem_Click(object sender, EventArgs e)
        {

        }
        #endregion

        #region Test di funzionamento
        private void buttonSetOraTest_Click(object sender, EventArgs e)
        {
            // Pauses timerTest while saveTestDateTime writes the chosen date and time, so the
            // periodic test action does not run during the write. The timer is resumed afterwards.
            timerTest.Stop();
            saveTestDateTime(dateTimeTestSet.Value);
            timerTest.Start();
        }

        private void btnSetDataNow_Click(object sender, EventArgs e)
        {
            // Only fills the picker with the PC's current local time. Nothing is sent until
            // buttonSetOraTest_Click runs.
            DateTime now = DateTime.Now;
            dateTimeTestSet.Value = now;
        }

        #endregion

        #region Countrol Handler
        /// <summary>
        /// Locks the APN field, disables the credit group, and hides and clears the APN user and
        /// password. This is the reverse of what comboOperatoreSIM_SelectedIndexChanged does for an
        /// unrecognised operator.
        /// </summary>
        private void blockGprs()
        {
            txtApnGprsSIM.ReadOnly = true;
            groupboxCreditSIM.Enabled = false;
            txtApnGprsUserSIM.Visible = false;
            txtApnGprsPasswordSIM.Visible = false;
            labelGPRSpassword.Visible = false;
            labelGPRSuser.Visible = false;
            txtApnGprsPasswordSIM.Text = "";
            txtApnGprsUserSIM.Text = "";
        }

        /// <summary>
        /// Each of the three recognised operator entries fills in a preset credit-query number,
        /// credit mode, service centre number, APN and SMTP server; two of them also set the credit
        /// SMS text. Any other entry makes the APN editable and shows the user and password fields.
        /// The presets do not re-lock the APN or hide those fields. Setting comboCreditModeSIM here
        /// also fires its own handler, which enables or disables the credit SMS text.
        /// </summary>
        void comboOperatoreSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboOperatoreSIM.SelectedItem.Equals("VODAFONE ITALIA"))
            {
                txtCreditoNumSIM.Text = "+404";
                comboCreditModeSIM.SelectedIndex = 1;
                txtCentroServiziSIM.Text = "+393492000200";
                txtApnGprsSIM.Text = "web.omnitel.it";
                TextBoxSMTPserver.Text = "";
            }
            else
            {
                if (comboOperatoreSIM.SelectedItem.Equals("TIM"))
                {
                    txtCreditoNumSIM.Text = "+40916";
                    comboCreditModeSIM.SelectedIndex = 0;
                    txtCreditSmsSIM.Text = "pre cre sin";
                    txtCentroServiziSIM.Text = "+393359609600";
                    txtApnGprsSIM.Text = "ibox.tim.it";
                    TextBoxSMTPserver.Text = "out.alice.it";
                }
                else
                {
                    if (comboOperatoreSIM.SelectedItem.Equals("WIND ITALY"))
                    {
                        txtCreditoNumSIM.Text = "4155";
                        comboCreditModeSIM.SelectedIndex = 0;
                        txtCreditSmsSIM.Text = "Saldo";
                        txtCentroServiziSIM.Text = "+393205858500";
                        txtApnGprsSIM.Text = "internet.wind";
                        TextBoxSMTPserver.Text = "smtp.libero.it";
                    }
                    else
                    {
                        txtApnGprsSIM.ReadOnly = false;

                        labelGPRSpassword.Visible = true;
                        labelGPRSuser.Visible = true;
                        txtApnGprsUserSIM.Visible = true;
                        txtApnGprsPasswordSIM.Visible = true;
                    }
                }
            }
        }

        void comboPinAbilSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 disables the PIN field and index 1 enables it. Any other index, such as -1
            // with nothing selected, leaves the field as it is.
            if (0 == comboPinAbilSIM.SelectedIndex)
            {
                textPinCodeSIM.Enabled = false;
            }
            else
            {
                if (1 == comboPinAbilSIM.SelectedIndex)
                {
                    textPinCodeSIM.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Besides enabling the APN fields, this combo steers checkTabDaSaltare: at index 0, states
        /// 12, 13 and 15 are skipped when stepping.
        /// </summary>
        void comboGprsAbilSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (0 == comboGprsAbilSIM.SelectedIndex)
            {
                txtApnGprsSIM.Enabled = false;
                txtApnGprsUserSIM.Enabled = false;
                txtApnGprsPasswordSIM.Enabled = false;
            }
            else
            {
                if (1 == comboGprsAbilSIM.SelectedIndex)
                {
                    txtApnGprsSIM.Enabled = true;
                    txtApnGprsUserSIM.Enabled = true;
                    txtApnGprsPasswordSIM.Enabled = true;
                }
            }
        }

        void comboCreditModeSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The credit SMS text is editable only in mode 1, and mode 0 disables it.
            if (0 == comboCreditModeSIM.SelectedIndex)
            {
                txtCreditSmsSIM.Enabled = false;
            }
            else
            {
                if (1 == comboCreditModeSIM.SelectedIndex)
                {
                    txtCreditSmsSIM.Enabled = true;
                }
            }
        }

        void comboBoxEnableRing_SelectedIndexChanged(object sender, EventArgs e)
        {
            // With ring off (any index but 1), the ring command group and the ring acknowledgement
            // combo are disabled, and that combo is reset to index 0 so no stale acknowledgement
            // stays selected.
            if (1 == comboBoxEnableRing.SelectedIndex)
            {
                groupBoxRingCommand.Enabled = true;
                comboBoxAckRing.Enabled = true;
            }
            else
            {
                groupBoxRingCommand.Enabled = false;
                comboBoxAckRing.Enabled = false;
                comboBoxAckRing.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// Rebuilds both acknowledgement lists from scratch: two base entries always, plus the ring
        /// entry only when the SIM type is at index 1. Clearing the items drops the previous
        /// selection, so each list has none until one is set again.
        /// </summary>
        void comboTipoSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            comboBoxAckRing.Items.Clear();
            comboBoxAckSms.Items.Clear();
            comboBoxAckRing.Items.Add(Easy_AlriVan.Properties.Resources.AckNessuno);
            comboBoxAckSms.Items.Add(Easy_AlriVan.Properties.Resources.AckNessuno);
            comboBoxAckRing.Items.Add(Easy_AlriVan.Properties.Resources.AckSms);
            comboBoxAckSms.Items.Add(Easy_AlriVan.Properties.Resources.AckSms);

            if (1 == comboTipoSIM.SelectedIndex)
            {
                comboBoxAckRing.Items.Add(Easy_AlriVan.Properties.Resources.AckRing);
                comboBoxAckSms.Items.Add(Easy_AlriVan.Properties.Resources.AckRing);
            }
        }

        #region Piano di Invio
        void ComboBoxEnableSupportoEmail_SelectedIndexChanged(object sender, System.EventArgs e)
        {               
            // At index 0 the email group is disabled, and checkTabDaSaltare also skips state 15.
            if (0 == ComboBoxEnableSupportoEmail.SelectedIndex)
            {
                GroupBoxSupportoEmail.Enabled = false;
            }
            else if (1 == ComboBoxEnableSupportoEmail.SelectedIndex)
            {
                GroupBoxSupportoEmail.Enabled = true;
            }
        }

        void comboBoxFtpAbilita_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Turning FTP off also clears the server address, so no old address stays in the
            // configuration.
            if (0 == comboBoxFtpAbilita.SelectedIndex)
            {
                textBoxFTPaddress.Text = "";
                groupBoxFtp.Enabled = false;
            }
            else
            {
                if (1 == comboBoxFtpAbilita.SelectedIndex)
                {
                    groupBoxFtp.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Normalises the folder when focus leaves the box by adding a leading and a trailing
        /// slash: "logs" and "/logs" both become "/logs/", and an empty box becomes "/". A lone "/"
        /// already passes both checks.
        /// </summary>
        void textBoxCartellaFTP_Leave(object sender, EventArgs e)
        {
            if (textBoxCartellaFTP.Text.Length > 0)
            {
                // aggiungi prefisso /
                if (!textBoxCartellaFTP.Text.Substring(0, 1).Equals("/"))
                {
                    textBoxCartellaFTP.Text = "/" + textBoxCartellaFTP.Text;
                }
                // aggiungi postifisso /
                if (!textBoxCartellaFTP.Text.Substring(textBoxCartellaFTP.Text.Length - 1, 1).Equals("/"))
                {
                    textBoxCartellaFTP.Text += "/";
                }
            }
            else
            {
                textBoxCartellaFTP.Text = "/";
            }
        }

         void comboBoxMailAutenticazione_SelectedIndexChanged(object sender, System.EventArgs e)
         {
            // With authentication off (index 0), both credential groups are disabled and the SMTP
            // and POP user names and passwords are cleared. Index 1 only re-enables the groups, so
            // the cleared values must be typed again.
            if (0 == comboBoxMailAutenticazione.SelectedIndex)
            {
                groupBoxMailAutenticazione1.Enabled = false;
                groupBoxMailAutenticazione2.Enabled = false;
                TextBoxSMTPuser.Text = "";
                TextBoxSMTPpassword.Text = "";
                TextBoxPOPuser.Text = "";
                TextBoxPOPpassword.Text = "";
            }
            else if (1 == comboBoxMailAutenticazione.SelectedIndex)
            {                 
                groupBoxMailAutenticazione1.Enabled = true;
                groupBoxMailAutenticazione2.Enabled = true;
            }
         }
        #endregion 

        #region Contatti
        /// <summary>
        /// Each contact handler changes conf.phoneNum or conf.mailAdd and then rebuilds the grid
        /// from that same list, so the grid always mirrors conf. The phone handlers pass true and
        /// the mail handlers pass false.
        /// </summary>
        void btnAddContactTel_Click(object sender, EventArgs e)
        {
            conf.addContact(conf.phoneNum, true);
            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
        }

        void btnSetAdmTel_Click(object sender, EventArgs e)
        {
            // The admin change applies only when exactly one row is selected. With none or several
            // selected, the grid is just rebuilt.
            if (1 == dataGridViewNumeri.SelectedRows.Count)
            {
                conf.editContact(conf.phoneNum, dataGridViewNumeri.SelectedRows[0].Index, true);
            }
            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
        }
        void btnDeleteTel_Click(object sender, EventArgs e)
        {
            if (0 < dataGridViewNumeri.SelectedRows.Count)
            {
                // SelectedRows is not ordered by row index, so the indices are sorted ascending
                // before delContact gets them: selecting row 5 and then row 2 gives [5, 2], which
                // is passed as [2, 5].
                int[] indici = new int[dataGridViewNumeri.SelectedRows.Count];
                for (int i = 0; i < dataGridViewNumeri.SelectedRows.Count; i++)
                {
                    indici[i] = dataGridViewNumeri.SelectedRows[i].Index;
                }
                Array.Sort(indici);
                conf.delContact(conf.phoneNum, indici);
            }
            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
        }

        /// <summary>
        /// These mail handlers mirror the phone handlers above, working on conf.mailAdd and
        /// dataGridViewMail.
        /// </summary>
        void btnAddContactMail_Click(object sender, EventArgs e)
        {
            conf.addContact(conf.mailAdd, false);
            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
        }

        void btnSetAdmMail_Click(object sender, EventArgs e)
        {
            if ((1 == dataGridViewMail.SelectedRows.Count))
            {
                conf.editContact(conf.mailAdd, dataGridViewMail.SelectedRows[0].Index, false);
            }
            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
        }
        void btnDeleteMail_Click(object sender, EventArgs e)
        {
            if (0 < dataGridViewMail.SelectedRows.Count)
            {
                int[] indici = new int[dataGridViewMail.SelectedRows.Count];
                for (int i = 0; i < dataGridViewMail.SelectedRows.Count; i++)
                {
                    indici[i] = dataGridViewMail.SelectedRows[i].Index;
                }
                Array.Sort(indici);
                conf.delContact(conf.mailAdd, indici);
            }
            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
        }
        #endregion 

        #region Ingressi Modbus
        /// <summary>
        /// Weighting off (index 0) resets the weight to 1 and locks it, and index 1 unlocks it. The
        /// four channel handlers differ only in the channel number.
        /// </summary>
        void comboBoxPesatura_abil_4_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (0 == comboBoxPesatura_abil_4.SelectedIndex)
            {
                numericUpDownPesoVal_4.Value = 1;
                numericUpDownPesoVal_4.Enabled = false;
            }
            else
            {
                if (1 == comboBoxPesatura_abil_4.SelectedIndex)
                {
                    numericUpDownPesoVal_4.Enabled = true;
                }
            }
        }

        void comboBoxPesatura_abil_3_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (0 == comboBoxPesatura_abil_3.SelectedIndex)
            {
                numericUpDownPesoVal_3.Value = 1;
                numericUpDownPesoVal_3.Enabled = false;
            }
            else
            {
                if (1 == comboBoxPesatura_abil_3.SelectedIndex)
                {
                    numericUpDownPesoVal_3.Enabled = true;
                }
            }
        }

        void comboBoxPesatura_abil_2_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (0 == comboBoxPesatura_abil_2.SelectedIndex)
            {
                numericUpDownPesoVal_2.Value = 1;
                numericUpDownPesoVal_2.Enabled = false;
            }
            else
            {
                if (1 == comboBoxPesatura_abil_2.SelectedIndex)
                {
                    numericUpDownPesoVal_2.Enabled = true;
                }
            }
        }

        void comboBoxPesatura_abil_1_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (0 == comboBoxPesatura_abil_1.SelectedIndex)
            {
                numericUpDownPesoVal_1.Value = 1;
                numericUpDownPesoVal_1.Enabled = false;
            }
            else
            {
                if (1 == comboBoxPesatura_abil_1.SelectedIndex)
                {
                    numericUpDownPesoVal_1.Enabled = true;
                }
            }
        }
        #endregion

        #region Logger
        void ComboBoxEnableLogger_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            // Turning the logger off unticks column 1, the enable tick, on every variable row and
            // pushes that to conf with sincronizzaLog.
            if (0 == ComboBoxEnableLogger.SelectedIndex)
            {
                GroupBoxLogger.Enabled = false;

                for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
                {
                    dataGridViewLogVariabili.Rows[i].Cells[1].Value = false;
                }
                conf.sincronizzaLog(dataGridViewLogVariabili);
            }
            else if (1 == ComboBoxEnableLogger.SelectedIndex)
            {
                GroupBoxLogger.Enabled = true;
            }

            // In every case the grid is then rebuilt from conf.ListaVariabili and conf.readModbus,
            // so it shows what conf holds.
            conf.buildDataGridViewLogVariabili(dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
        }

        void ButtonDestinatariLog_Click(object sender, System.EventArgs e)
        {
            // The dialog starts from the current conf.LogDest and receives both contact lists by
            // reference. Only OK replaces LogDest with dlg.alGroup.
            frmSelezioneContatti dlg = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.LogDest);
            if (DialogResult.OK == dlg.ShowDialog())
            {
                conf.LogDest = dlg.alGroup;
            }
        }

        /// <summary>
        /// Select-all is all or nothing. Every row is ticked and synced to conf. If
        /// conf.notEnoughLogSpace then reports too little log space, an error is shown and every
        /// row is unticked and synced again.
        /// </summary>
        void buttonSelectAllLogger_Click(object sender, EventArgs e)
        {
            for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
            {
                dataGridViewLogVariabili.Rows[i].Cells[1].Value = true;
            }

            conf.sincronizzaLog(dataGridViewLogVariabili);

            if (conf.notEnoughLogSpace())
            {
                EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.NoSpazioLog, this, null);
                for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
                {
                    dataGridViewLogVariabili.Rows[i].Cells[1].Value = false;
                }
                conf.sincronizzaLog(dataGridViewLogVariabili);
            }
        }

        void buttonDeselectAllLogger_Click(object sender, EventArgs e)
        {
            // Unticks the enable cell in every row and then syncs conf.
            for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
            {
                dataGridViewLogVariabili.Rows[i].Cells[1].Value = false;
            }
            conf.sincronizzaLog(dataGridViewLogVariabili);
        }

        /// <summary>
        /// Sets the enable cell of every row whose name in column 0 starts with either digital
        /// prefix resource, so the digital variables switch as a group. It does not sync conf; its
        /// callers do that.
        /// </summary>
        private void setAllDigital( bool en) {
            for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
            {
                if( dataGridViewLogVariabili.Rows[i].Cells[0].Value.ToString().StartsWith( Easy_AlriVan.Properties.Resources.digitale1 ) |
                    dataGridViewLogVariabili.Rows[i].Cells[0].Value.ToString().StartsWith( Easy_AlriVan.Properties.Resources.digitale2 ) )
                {
                    dataGridViewLogVariabili.Rows[i].Cells[1].Value = en;
                }
            }
        }

        /// <summary>
        /// Applies the tick just committed in the current cell. A tick on a digital row is copied
        /// to all digital rows, and conf is then synced. If the log space is exceeded, an error is
        /// shown and the change is undone by clearing all digital rows or just this cell. This
        /// row's variable is then marked off in conf with setLogListaVariabili and the grid is
        /// rebuilt. Any exception, such as no current cell or a non-bool value, is swallowed.
        /// </summary>
        public void changeEnableLogs()
        {
            try
            {
                bool enabilitazione = (bool)dataGridViewLogVariabili.CurrentCell.Value;

                if (dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith(Easy_AlriVan.Properties.Resources.digitale1)
                    | dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith(Easy_AlriVan.Properties.Resources.digitale2))
                {
                    setAllDigital(enabilitazione);
                }

                conf.sincronizzaLog(dataGridViewLogVariabili);
                if (conf.notEnoughLogSpace())
                {
                    EasyUtil.visualizzaMsgErrore(Easy_AlriVan.Properties.Resources.NoSpazioLog, this, null);
                    if (dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith( Easy_AlriVan.Properties.Resources.digitale1 )
                        | dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith( Easy_AlriVan.Properties.Resources.digitale2 ) )
                    {
                        setAllDigital(false);
                    }
                    else
                    {
                        dataGridViewLogVariabili.CurrentCell.Value = false;
                    }
                    conf.setLogListaVariabili(dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString(), false);
                    conf.buildDataGridViewLogVariabili(dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
                }
            }
            catch (Exception)
            {
            }
        }

        void dataGridViewLogVariabili_CellContentClick(object sender, DataGridViewCellEventArgs e)
        {
            // A checkbox edit stays pending in the grid until it is committed, so CommitEdit puts
            // the new tick into the cell before changeEnableLogs reads it. Only column 1 edits
            // that are still dirty are handled.
            if (1 == dataGridViewLogVariabili.CurrentCell.ColumnIndex && dataGridViewLogVariabili.IsCurrentCellDirty)
            {
                dataGridViewLogVariabili.CommitEdit(DataGridViewDataErrorContexts.Commit);
                changeEnableLogs();
            }
        }

        void dataGridViewLogVariabili_CellContentDoubleClick(object sender, DataGridViewCellEventArgs e)
        {
            // A quick second click on a checkbox arrives as a double click, so it is handled
            // exactly like a single click.
            if (1 == dataGridViewLogVariabili.CurrentCell.ColumnIndex && dataGridViewLogVariabili.IsCurrentCellDirty)
            {
                dataGridViewLogVariabili.CommitEdit(DataGridViewDataErrorContexts.Commit);
                changeEnableLogs();
            }
        }
        #endregion

        private void checkBoxInvioFtp_CheckedChanged(object sender, EventArgs e)
        {
            // Checking FTP unchecks mail, and checking mail unchecks FTP. Unchecking either leaves
            // the other alone, so both can be off but never both on. The cross update does not
            // loop, because each handler ignores an unchecked box.
            if (checkBoxInvioFtp.Checked)
            {
                checkBoxInvioMail.Checked = false;
            }
        }

        private void checkBoxInvioMail_CheckedChanged(object sender, EventArgs e)
        {
            if (checkBoxInvioMail.Checked)
            {
                checkBoxInvioFtp.Checked = false;
            }
        }

        private void ComboBoxTipoTimer_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Exactly one of the four timer groups is enabled for each type index from 0 to 3, and
            // types 1 and 2 also call checkTime_slot. Any other index leaves the groups as they
            // were.
            if (0 == ComboBoxTipoTimer.SelectedIndex)
            {
                GroupBoxTimerMinuti.Enabled = true;
                groupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = false;
            }
            else if ( 1 == ComboBoxTipoTimer.SelectedIndex)
            {
                GroupBoxTimerMinuti.Enabled = false;
                groupBoxTimerGiornaliero.Enabled = true;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = false;
                checkTime_slot();
            }
            else if (2 == ComboBoxTipoTimer.SelectedIndex)
            {
                GroupBoxTimerMinuti.Enabled = false;
                groupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = true;
                GroupBoxTimerMensile.Enabled = false;
                checkTime_slot();
            }
            else if (3 == ComboBoxTipoTimer.SelectedIndex)
            {
                GroupBoxTimerMinuti.Enabled = false;
                groupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = true;
            }
        }

        private void NumericUpDownTempoAcquisizioneLogger_ValueChanged(object sender, EventArgs e)
        {
            // Ties the minute timer to the sampling time: its minimum and value both become twice
            // the sampling value, so sampling 15 gives a minimum of 30 and a value of 30. Minimum
            // is set first so that a lower new value is not rejected against the old minimum.
            // Setting Value also fires NumericUpDownTimerMinuti_ValueChanged, which keeps 30
            // because it is a multiple of 15.
            NumericUpDownTimerMinuti.Minimum = NumericUpDownTempoAcquisizioneLogger.Value * 2;
            NumericUpDownTimerMinuti.Value = NumericUpDownTempoAcquisizioneLogger.Value * 2;
            // Above 1440, a warning is shown and the timer type is forced back to index 0.
            if (NumericUpDownTempoAcquisizioneLogger.Value > 1440)
            {
                EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.tempoCampionamentoErr2, this);
                ComboBoxTipoTimer.SelectedIndex = 0;
            }

            // The sampling value is copied as text into the logger field and the eight delta and
            // leak interval fields, so they always show the current sampling time.
            string tempoCampionamentoStringa = String.Format("{0}", NumericUpDownTempoAcquisizioneLogger.Value);
            textBoxCampionamentoLogger.Text = tempoCampionamentoStringa;
            textBoxDelta1Intervallo.Text = tempoCampionamentoStringa;
            textBoxDelta2Intervallo.Text = tempoCampionamentoStringa;
            textBoxDelta3Intervallo.Text = tempoCampionamentoStringa;
            textBoxDelta4Intervallo.Text = tempoCampionamentoStringa;
            textBoxLeak1Intervallo.Text = tempoCampionamentoStringa;
            textBoxLeak2Intervallo.Text = tempoCampionamentoStringa;
            textBoxLeak3Intervallo.Text = tempoCampionamentoStringa;
            textBoxLeak4Intervallo.Text = tempoCampionamentoStringa;
        }

        private void NumericUpDownTimerMinuti_ValueChanged(object sender, EventArgs e)
        {
            // Snaps the timer to the nearest multiple of the sampling time. With sampling 15, a
            // value of 40 gives round(2.67) = 3, so 45. Math.Round on decimal rounds halves to
            // even: with sampling 10, a value of 25 gives round(2.5) = 2, so 20, and 35 gives
            // round(3.5) = 4, so 40. The new value fires this handler again, but a multiple maps
            // to itself, so it settles there.
            decimal tempoCampionamento = NumericUpDownTempoAcquisizioneLogger.Value;
            NumericUpDownTimerMinuti.Value = (Math.Round(NumericUpDownTimerMinuti.Value / tempoCampionamento) * tempoCampionamento);
        }
        #endregion
    }
}
