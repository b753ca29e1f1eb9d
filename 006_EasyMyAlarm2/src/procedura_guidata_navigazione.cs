/*
 * Drives a step-by-step configuration wizard that shows one tab page at a time, selected by the
 * step number stato. The next and previous steps come from my_path, and some steps are skipped
 * depending on what the form's combo boxes currently select. Helper methods turn controls into
 * strings and back: combos as "text,index", check boxes as "checked"/"unchecked", and numbers in
 * invariant culture. Button handlers jump to fixed steps to create, read, test, load, save or send
 * a configuration, using mCom and mRtu for serial Modbus and closing the port afterwards. The
 * other handlers keep dependent controls consistent and keep the contact and logger lists in conf
 * in step with their grids.
 */
namespace Easy_MyAlarm2
{
    #region Using Directives

    using System;
    using System.IO.Ports;
    using System.Timers;
    using System.ComponentModel;
    using System.Collections.Generic;
    using System.Windows.Forms;
    using System.Globalization;
    using System.Resources;
    using System.Threading;
    using System.Net.NetworkInformation;

    using tabNavigator;
    #endregion
    public partial class procedura_guidata : Form
    {

        /// <summary>
        /// Restores a combo from an encoded "text,index" string by selecting the item whose text
        /// comes before the comma. If that step throws, for example because there is no comma,
        /// decodeCmb is used instead.
        /// </summary>
        private void decodeFastCmd(ref ComboBox c, string s)
        {

            try
            {
                string s1 = null;
                // With no comma, IndexOf returns -1 and Substring(0, -1) throws. Example: "3"
                // lands in the catch, and decodeCmb then selects index 3.
                s1 = s.Substring(0, s.IndexOf(","));
                c.SelectedItem = s1;

            }
            catch (Exception)
            {
                decodeCmb(ref c, s);
            }
        }

        /// <summary>
        /// Restores a combo by index, reading the number after the comma. Any failure, such as text
        /// that is not a number or an index out of range, is swallowed and the combo keeps its
        /// current selection.
        /// </summary>
        private void decodeCmb(ref ComboBox c, string s)
        {

            try
            {
                string s1 = null;
                // With no comma, IndexOf + 1 is 0, so the whole string is taken as the index.
                // Example: "Alpha,2" gives "2" and selects index 2, while "2" alone also gives 2.
                s1 = s.Substring(s.IndexOf(",") + 1);
                c.SelectedIndex = Convert.ToInt32(s1);
            }
            catch (Exception) { }
        }

        /// <summary>
        /// Parses with invariant culture so that the value written by encodeNum reads back the same
        /// whatever the PC's regional settings. A value outside the control's Minimum/Maximum
        /// throws, which is swallowed, so the old value stays.
        /// </summary>
        private void decodeNum(ref NumericUpDown n, string s)
        {

            try
            {
                n.Value = Convert.ToDecimal(s, CultureInfo.InvariantCulture);
            }
            catch (Exception) { }
        }

        /// <summary>
        /// Only the exact text "checked" sets the box. "unchecked", an empty string or any other
        /// text clears it, and a null string leaves it unchanged through the catch.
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
            catch (Exception) { }
        }

		/// <summary>
		/// Empty entries are not added, so the "" that encodeList writes for a missing index does
		/// not become an empty list item when it is read back.
		/// </summary>
		private void decodeList(ref List<string> lista, string s) {
			if (s.Equals("")) {
				return;
			}
			lista.Add(s);
		}

		/// <summary>
		/// Writes the selected item's text and its index separated by a comma, for example
		/// "Alpha,2", which decodeFastCmd and decodeCmb read back. With no selection, Items[-1]
		/// throws and "" is returned.
		/// </summary>
		private string encodeCmb(ref ComboBox c) {
			try {
				string s = "";
				s = c.Items[c.SelectedIndex].ToString();
                s = s + "," + string.Format("{0}", c.SelectedIndex);
				return s;
			}
			catch (Exception) {
				return "";
			}
		}

		/// <summary>
		/// Invariant culture always uses '.' as the decimal separator, matching decodeNum.
		/// </summary>
		private string encodeNum(ref NumericUpDown n) {
			try {
				string s = "";
				s = n.Value.ToString(CultureInfo.InvariantCulture);
				return s;
			}
			catch (Exception) {
				return "";
			}
		}

		/// <summary>
		/// Writes the two words that decodeChk recognises. The catch returns "" if reading Checked
		/// fails.
		/// </summary>
		private string encodeChk(ref CheckBox c) {
			try {
				string s = "";
				if (c.Checked) {
					s = "checked";
				}
				else {
					s = "unchecked";
				}
				return s;
			}
			catch (Exception) {
				return "";
			}
		}

		/// <summary>
		/// An index at or beyond the end of the list yields "" rather than throwing, so a fixed
		/// number of slots can be written whatever the list's length.
		/// </summary>
		private string encodeList(List<string> lista, int indice) {
			if (indice < lista.Count) {
				return lista[indice];
			}
			return "";
		}

		/// <summary>
		/// Uses the current culture for formatting. decodeUINT32 is the reverse, and it throws on
		/// text that is not a valid unsigned number because nothing here catches the error.
		/// </summary>
		private string encodeUINT32(uint a)
		{
			return a.ToString();
		}

		private uint decodeUINT32(string a)
		{
			return Convert.ToUInt32(a);
		}

        /// <summary>
        /// On step 3 the Next button starts a manual search instead of moving on. On step 15 the
        /// log timer settings are saved first and then the wizard advances.
        /// </summary>
        private void btnAvanti_Click(object sender, EventArgs e)
        {
			if (stato == 3) {
				ricercaManuale();
				return;
			}
			if (stato == 15) {
				saveLogTimer();
			}
            AvanzaStato();
        }

        /// <summary>
        /// On step 19 (the test page) the serial port is closed and the test timer stopped before
        /// going back, so no test polling continues on other pages. On step 3 the communication
        /// timer is stopped.
        /// </summary>
        private void btnIndietro_Click(object sender, EventArgs e)
        {
            if (stato == 19)
            {
                if (mCom.Serial_isOpen())
                {
                    mCom.Serial_Close();
                }
                timerTest.Stop();
            }
			else if (stato == 3) {
				TimerCom.Stop();
			}
            RetrocediStato();
        }

        /// <summary>
        /// Stops the test timer when leaving the test page. goHome then closes the port and resets
        /// the path.
        /// </summary>
        private void ButtonHome_Click(object sender, EventArgs e)
        {
            if (stato == 19)
            {
                timerTest.Stop();
            }
            goHome();
        }

        /// <summary>
        /// Moves to the next step of my_path, then keeps moving while checkTabDaSaltare says the
        /// current step must be skipped. Finally it enables Next/Back only when the path has a
        /// further step in that direction, with -1 meaning none. Example: from step 9 with GPRS
        /// disabled, a next step of 10 is skipped and the path continues to the following one.
        /// </summary>
        private void AvanzaStato()
        {
            stato = my_path.getNext(stato);
            while (checkTabDaSaltare())
            {
                stato = my_path.getNext(stato);
            }
            if (my_path.getNext(stato) == -1)
            {
                btnAvanti.Enabled = false;
            }
            else
            {
                btnAvanti.Enabled = true;
            }
            if (my_path.getPrev(stato) == -1)
            {
                btnIndietro.Enabled = false;
            }
            else
            {
                btnIndietro.Enabled = true;
            }
            nuovaTab();
        }

        /// <summary>
        /// Mirror of AvanzaStato going backwards. Skipped steps are passed over in the same way, so
        /// Back and Next agree on which pages exist.
        /// </summary>
        private void RetrocediStato()
        {
            stato = my_path.getPrev(stato);
            while (checkTabDaSaltare())
            {
                stato = my_path.getPrev(stato);
            }
            if (my_path.getNext(stato) == -1)
            {
                btnAvanti.Enabled = false;
            }
            else
            {
                btnAvanti.Enabled = true;
            }
            if (my_path.getPrev(stato) == -1)
            {
                btnIndietro.Enabled = false;
            }
            else
            {
                btnIndietro.Enabled = true;
            }
            nuovaTab();
        }

        /// <summary>
        /// The tab control always holds exactly one page. The current page is removed and
        /// tabs[stato] is added in its place, so at least one page must already be present or
        /// RemoveAt(0) throws. The title is blanked so no tab caption shows.
        /// </summary>
        private void nuovaTab()
        {
            Tab.TabPages.RemoveAt(0);
            Tab.TabPages.Add(tabs[stato]);
            Tab.TabPages[0].Text = "";
        }

        /// <summary>
        /// Shows menu step 6 with Next disabled, so leaving it works only through Back or the
        /// menu's own buttons.
        /// </summary>
        private void goMenu()
        {
			stato = 6;
            nuovaTab();
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
        }

        /// <summary>
        /// Decides whether the current step is hidden. Steps 10, 11 and 13 are hidden when GPRS is
        /// off, and step 13 is also hidden when e-mail support is off. The operators are the
        /// non-short-circuit &amp; and |, so every listed combo is read in every call.
        /// </summary>
        private bool checkTabDaSaltare()
        {
            if (comboGprsAbilSIM.SelectedIndex == 0 & (stato == 10 | stato == 13 | stato == 11))
            {
                return true;
            }
			if (ComboBoxEnableSupportoEmail.SelectedIndex==0 & stato==13) {
				return true;
			}

			var mEasyApp=this.myApp;

			// The further rules apply only when the low 16 bits of myApp.codice are all set. In
			// every other case only the GPRS and e-mail rules above take effect.
			if((mEasyApp.codice & (0xFFFF)) == (0xFFFF)) {
				// Step 27 is hidden as soon as any of the four delta alarm combos selects index 1.
				if (stato == 27 &
				    (comboBoxDelta1EnableAl.SelectedIndex == 1 |
				     comboBoxDelta2EnableAl.SelectedIndex == 1 |
				     comboBoxDelta3EnableAl.SelectedIndex == 1 |
				     comboBoxDelta4EnableAl.SelectedIndex == 1)) {
					return true;
				}
				// Step 28 is hidden as soon as any of the four digital input alarm combos selects
				// index 1.
				if (stato == 28 &
				    (comboBoxDigIn1EnableAl.SelectedIndex == 1 |
				     comboBoxDigIn2EnableAl.SelectedIndex == 1 |
				     comboBoxDigIn3EnableAl.SelectedIndex == 1 |
				     comboBoxDigIn4EnableAl.SelectedIndex == 1)) {
					return true;
				}
				// Steps 34 and 35 are hidden if any analog threshold or current enable combo
				// selects index 1, or whenever the timer type is anything other than index 1.
				if ((stato == 34 | stato == 35) &
				    (ComboBoxInAn1EnableAlMin.SelectedIndex == 1 |
				     ComboBoxInAn1EnableAlLow.SelectedIndex == 1 |
				     ComboBoxInAn1EnableAlHigh.SelectedIndex == 1 |
				     ComboBoxInAn1EnableAlMax.SelectedIndex == 1 |
				     comboBoxCorrStrEnable.SelectedIndex == 1 |
				     !(ComboBoxTipoTimer.SelectedIndex == 1))) {
					return true;
				}
				// Step 36 is hidden if either lights combo selects index 1.
				if (stato == 36 &
				    (comboBox_luci_on.SelectedIndex == 1 | comboBox_luci_off.SelectedIndex == 1)) {
					return true;
				}
			}
            return false;
        }

        /// <summary>
        /// Closes the serial port, ignoring any error, returns to step 0 with only Next enabled,
        /// and shows that page.
        /// </summary>
        private void goHome()
        {
            try {
                if (mCom.Serial_isOpen()) {
                    mCom.Serial_Close();
                }
            } catch {}
            stato = 0;
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = true;
			nuovaTab();
            // Rebuilds the path from main_path, so anything that changed my_path during the
            // session is dropped before the next run.
            this.my_path = new tabNavigator.easyTabList(this.main_path);
        }

        /// <summary>
        /// Loads the default configuration into the form and then jumps to step 9, where editing
        /// starts with both directions enabled.
        /// </summary>
        private void btnNuovaCfg_Click(object sender, EventArgs e)
        {
            readDefault(default_conf);
			stato = 9;
            btnIndietro.Enabled = true;
            btnAvanti.Enabled = true;
            nuovaTab();
        }

        /// <summary>
        /// Goes to step 7, the read-configuration page, with only Back enabled.
        /// </summary>
        private void btnReadCfg_Click(object sender, EventArgs e)
        {
			stato = 7;
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            nuovaTab();
        }

        /// <summary>
        /// Opens the test page (step 19) and reopens the serial port with fresh settings. It then
        /// starts periodic testing and runs one test cycle at once without waiting for the first
        /// timer tick.
        /// </summary>
        private void btnTestCfg_Click(object sender, EventArgs e)
        {
			inizializzaClockTest();

			stato = 19;
            btnAvanti.Enabled = false;
            btnIndietro.Enabled = true;
            nuovaTab();
            groupBoxTestCfg.Enabled = true;

            //provo a vedere se la comunicazione seriale rispnde e se è corretta
            if (mCom.Serial_isOpen())
            {
                mCom.Serial_Close();
            }

			// Uses 115200 baud, 8 data bits, no parity, one stop bit and no handshake on this.com,
			// with a 300 ms serial timeout. The port is closed first so that Open starts from a
			// known state.
			mCom.Serial_Open(this.com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);
            //imposto il modbus
            mRtu.Modbus_setSerial(ref mCom);
            // Modbus requests go to address 1 with up to 5 retries and a 500 ms timeout each.
            mRtu.nRetry = 5;
            mRtu.Address = 1;
            mRtu.Timeout = 500;

            // DTR and RTS are raised only if the port actually opened. Otherwise the test error is
            // reported, but the timer still starts below.
            if (mCom.Serial_isOpen())
            {
                mCom.setDTR(true);
                mCom.setRTS(true);
            }
            else
            {
                sendTestError(null);
            }
            timerTest.Start();
            timerTest_Action();
        }

        /// <summary>
        /// Lets the user pick a file whose extension is the application name, read through
        /// readConf. Any exception, from the dialog or the read, is swallowed and leaves the page
        /// unchanged.
        /// </summary>
        private void btnLoadFile_Click(object sender, EventArgs e)
        {
            //carica da file
            try{

            OpenFileDialog cercaFile = new OpenFileDialog();
            cercaFile.AddExtension = true;
            // The filter is built from myApp.name. Example: a name "abc" gives "*.abc|*.abc".
            cercaFile.Filter = "*." + myApp.name + "|*." + myApp.name;
            cercaFile.Title = Easy_MyAlarm2.Properties.Resources.LoadFile;
            cercaFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop);
            // A successful read goes to step 8 with only Back enabled. A failed read returns to
            // menu step 6 with both navigation buttons disabled.
            if (cercaFile.ShowDialog() == DialogResult.OK)
            {
                //ok ho scelto il file
                if (readConf(cercaFile.FileName))
                {
                    //tutto ok allora posso mostrare la pagina delle configurzioni e abilitare i bottoni di nav. 
                    stato = 8;
                    btnIndietro.Enabled = true;
                    btnAvanti.Enabled = false;
                    nuovaTab();
                }
                else
                {
					stato = 6;
                    btnIndietro.Enabled = false;
                    btnAvanti.Enabled = false;
                    nuovaTab();
                }
            }
            }catch(Exception){
            }

        }

        /// <summary>
        /// Reads the configuration from the instrument through receiveModbus. Both load buttons are
        /// disabled during the read so it cannot be started twice, and the progress bar is reset
        /// and shown.
        /// </summary>
        private void btnLoadStrum_Click(object sender, EventArgs e)
        {
            //carico da strumento
            //disabilito il tasto
			btnLoadFile.Enabled = false;
            btnLoadStrum.Enabled = false;
			this.pBar2.Value = 0;
			this.pBar2.Visible = true;
            // On success step 8 is shown. On failure the status shows "not connected" and the
            // wizard returns to menu step 6 with both navigation buttons disabled.
            if (receiveModbus(ref pBar2))
            {
                //tutto ok ho letto la configurazione
                stato = 8;
                nuovaTab();
                btnIndietro.Enabled = true;
                btnAvanti.Enabled = false;
            }
            else
            {
				//brutta errore non ho letto nulla quindi ritorno al menu
				stato = 6;
				this.txtStato.Text = Easy_MyAlarm2.Properties.Resources.StNonConnesso;
                nuovaTab();
                btnIndietro.Enabled = false;
                btnAvanti.Enabled = false;
            }
            // Runs after either outcome: the buttons are re-enabled, the bar is hidden and the
            // port is closed, with close errors ignored.
            btnLoadFile.Enabled = true;
            btnLoadStrum.Enabled = true;
			this.pBar2.Value = 0;
			this.pBar2.Visible = false;
            if (mCom.Serial_isOpen())
            {
                try
                {
                    mCom.Serial_Close();
                }
                catch (Exception) { }

            }
        }

        /// <summary>
        /// Goes back to editing at step 9 with both directions enabled.
        /// </summary>
        private void btnChangeCfg_Click(object sender, EventArgs e)
        {
			stato = 9;
            btnIndietro.Enabled = true;
            btnAvanti.Enabled = true;
            nuovaTab();

        }

        /// <summary>
        /// Passes the current step so the help shown matches the page being viewed.
        /// </summary>
        private void btnHelp_Click(object sender, EventArgs e)
        {					
            EasyUtil.showHelp(cult, stato, this, inifile);
        }

        /// <summary>
        /// Both send buttons share inviaCfg_strumento and differ only in the progress bar it is
        /// given.
        /// </summary>
        private void btnSendStrum_Click(object sender, EventArgs e)
        {
            inviaCfg_strumento(ref pBar3);
        }

        private void btnSendMailCfg_Click(object sender, EventArgs e)
        {
        }

		private void Btn_InviaCfg_Click(object sender, EventArgs e) {
			inviaCfg_strumento(ref pBar1);
		}

		/// <summary>
		/// Asks for confirmation first. In offline mode only the offline search runs, and if it
		/// fails the "not connected" status and an error are shown. Otherwise the configuration is
		/// sent with sendModbus on the given bar.
		/// </summary>
		private void inviaCfg_strumento(ref ProgressBar pBar) {
			//invio la configurazione via modbus
			//disabilito il tasto
			if (EasyUtil.visualizzaConfermaMsg(Easy_MyAlarm2.Properties.Resources.ConfermaInvio, this)) {
				if (offline) {
					if (!EasyUtil.ricercaOffline()) {
						this.txtStato.Text = Easy_MyAlarm2.Properties.Resources.StNonConnesso;
						EasyUtil.visualizzaMsgErrore(Easy_MyAlarm2.Properties.Resources.NonTrovatoZ, this, null);
						return;
					}
				}
				else {
					// All three send/change buttons are disabled and both bars are reset and
					// shown, whichever bar sendModbus updates. This is undone after the send.
					btnChangeCfg.Enabled = false;
					btnSendStrum.Enabled = false;
					Btn_InviaCfg.Enabled = false;
					this.pBar3.Value = 0;
					this.pBar3.Visible = true;
					this.pBar1.Value = 0;
					this.pBar1.Visible = true;
					sendModbus(ref pBar, true);

					btnChangeCfg.Enabled = true;
					btnSendStrum.Enabled = true;
					Btn_InviaCfg.Enabled = true;
					this.pBar3.Value = 0;
					this.pBar3.Visible = false;
					this.pBar1.Value = 0;
					this.pBar1.Visible = false;
					//aggiorno la pagina
					nuovaTab();
					// The page is redrawn and the port closed after the send, with close errors
					// ignored.
					if (mCom.Serial_isOpen()) {
						try {
							mCom.Serial_Close();
						}
						catch (Exception) {}
					}
				}
			}
		}

		/// <summary>
		/// Suggests "myConf." plus the application name as the file name in the same extension
		/// filter used for loading. The file is written by writeConfigurazioneXml only when the
		/// dialog returns OK.
		/// </summary>
		private void btnSaveCfgFile_Click(object sender, EventArgs e) {
			//salva su file
			SaveFileDialog saveFile = new SaveFileDialog();
			saveFile.AddExtension = true;
            saveFile.Filter = "*." + myApp.name + "|*." + myApp.name;
			saveFile.FileName = "myConf." + myApp.name;
			saveFile.Title = Easy_MyAlarm2.Properties.Resources.SaveFile;
			saveFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop);

			if (saveFile.ShowDialog() == DialogResult.OK) {
				writeConfigurazioneXml(saveFile.FileName);
			}
		}

        private void Btn_InviaCfg_Mail_Click(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Returns to menu step 6 with both navigation buttons disabled.
        /// </summary>
        private void ButtonTornaMenuCfg_Click(object sender, EventArgs e)
        {
			stato = 6;
            btnIndietro.Enabled = false;
            btnAvanti.Enabled = false;
            nuovaTab();
        }

        /// <summary>
        /// The test timer is stopped while the chosen date and time is saved and restarted
        /// afterwards, so no timer tick runs in the middle of the save.
        /// </summary>
        private void buttonSetOraTest_Click(object sender, EventArgs e)
        {
            timerTest.Stop();
            saveTestDateTime(dateTimeTestSet.Value);
            timerTest.Start();
        }

        /// <summary>
        /// Only fills the picker with the current time. The instrument is set only when
        /// buttonSetOraTest is pressed.
        /// </summary>
        private void btnSetDataNow_Click(object sender, EventArgs e)
        {
            DateTime dateNow = DateTime.Now;
            dateTimeTestSet.Value = dateNow;
        }

        #region SIM

        /// <summary>
        /// Locks the APN field, disables the credit group and hides and clears the GPRS user and
        /// password fields.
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
        /// For each of three known operator names, fills the credit-check number, credit mode,
        /// service centre, APN and SMTP server. Setting comboCreditModeSIM fires its own handler,
        /// which enables or disables the credit SMS text box. Any other operator unlocks the APN
        /// and shows the user and password fields so they can be typed in.
        /// </summary>
        private void comboOperatoreSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            //se cambio operatore devo cambiare i parametri automaticamente :-D
            if (comboOperatoreSIM.SelectedItem.Equals("VODAFONE ITALIA"))
            {
                // This operator uses credit mode 1, where the credit SMS text is disabled, so no
                // SMS text is set.
                txtCreditoNumSIM.Text = "+404";
                comboCreditModeSIM.SelectedIndex = 1;
                txtCentroServiziSIM.Text = "+393492000200";
                txtApnGprsSIM.Text = "web.omnitel.it";
                TextBoxSMTPserver.Text = "smtp.net.vodafone.it";
            }
            else if(comboOperatoreSIM.SelectedItem.Equals("TIM")){
                txtCreditoNumSIM.Text = "+40916";
                comboCreditModeSIM.SelectedIndex = 0;
                txtCreditSmsSIM.Text = "pre cre sin";
                txtCentroServiziSIM.Text = "+393359609600";
                txtApnGprsSIM.Text = "ibox.tim.it";
                TextBoxSMTPserver.Text = "out.alice.it";
            }else if(comboOperatoreSIM.SelectedItem.Equals("WIND ITALY")){
                txtCreditoNumSIM.Text = "4155";
                comboCreditModeSIM.SelectedIndex = 0;
                txtCreditSmsSIM.Text = "Saldo";
                txtCentroServiziSIM.Text = "+393205858500";
                txtApnGprsSIM.Text = "internet.wind";
                TextBoxSMTPserver.Text = "smtp.libero.it";
            }else{
                txtApnGprsSIM.ReadOnly = false;
                labelGPRSpassword.Visible = true;
                labelGPRSuser.Visible = true;
                txtApnGprsUserSIM.Visible = true;
                txtApnGprsPasswordSIM.Visible = true;
            }
        }

        /// <summary>
        /// The PIN box is editable only when the PIN is enabled (index 1). Any other index leaves
        /// it as it was.
        /// </summary>
        private void comboPinAbilSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboPinAbilSIM.SelectedIndex == 0)
            {
                textPinCodeSIM.Enabled = false;
            }
            else if (comboPinAbilSIM.SelectedIndex == 1)
            {
                textPinCodeSIM.Enabled = true;
            }
        }

        /// <summary>
        /// With GPRS off (index 0) the APN, user and password boxes are disabled, but their text is
        /// kept.
        /// </summary>
        private void comboGprsAbilSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboGprsAbilSIM.SelectedIndex == 0)
            {
                //attivazione gprs disabilitata allora non vado a scrivere nulla di gprs!
                txtApnGprsSIM.Enabled = false;
                txtApnGprsUserSIM.Enabled = false;
                txtApnGprsPasswordSIM.Enabled = false;
            }
            else if (comboGprsAbilSIM.SelectedIndex == 1)
            {
                txtApnGprsSIM.Enabled = true;
                txtApnGprsUserSIM.Enabled = true;
                txtApnGprsPasswordSIM.Enabled = true;
            }
        }

        /// <summary>
        /// Credit mode 0 checks credit by SMS text, so only that mode enables the text box.
        /// </summary>
        private void comboCreditModeSIM_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboCreditModeSIM.SelectedIndex == 0)
            {
                txtCreditSmsSIM.Enabled = true;
            }
            else if (comboCreditModeSIM.SelectedIndex == 1)
            {
                txtCreditSmsSIM.Enabled = false;
            }
        }
        #endregion

        /// <summary>
        /// When ringing is off, the ring command group and ring ack are disabled, and the ack is
        /// reset to 0 so no ring acknowledge stays selected.
        /// </summary>
        private void comboBoxEnableRing_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxEnableRing.SelectedIndex == 1)
            {
                //groupbox comandi ring
                groupBoxRingCommand.Enabled=true;
                comboBoxAckRing.Enabled = true;
            }
            else
            {
                //groupbox comandi ring
                groupBoxRingCommand.Enabled = false;
                comboBoxAckRing.Enabled = false;
                comboBoxAckRing.SelectedIndex = 0;
            }
        }

        /// <summary>
        /// Rebuilds both acknowledge lists with the two common options, adding the third option
        /// only for SIM type index 1. Both selections are reset to 0 because the earlier index may
        /// no longer exist.
        /// </summary>
        private void comboTipoSIM_SelectedIndexChanged(object sender, EventArgs e) {
		try {
			comboBoxAckRing.Items.Clear();
			comboBoxAckSms.Items.Clear();
			comboBoxAckRing.Items.Add(Easy_MyAlarm2.Properties.Resources.AckNessuno);
			comboBoxAckSms.Items.Add(Easy_MyAlarm2.Properties.Resources.AckNessuno);
			comboBoxAckRing.Items.Add(Easy_MyAlarm2.Properties.Resources.AckSms);
			comboBoxAckSms.Items.Add(Easy_MyAlarm2.Properties.Resources.AckSms);
			if ((comboTipoSIM.SelectedIndex == 1))
			{
				comboBoxAckRing.Items.Add(Easy_MyAlarm2.Properties.Resources.AckRing);
				comboBoxAckSms.Items.Add(Easy_MyAlarm2.Properties.Resources.AckRing);
			}
			comboBoxAckRing.SelectedIndex = 0;
			comboBoxAckSms.SelectedIndex = 0;
			}
			catch (Exception) { }
        }

        /// <summary>
        /// The e-mail group is enabled only at index 1. checkTabDaSaltare also hides step 13 at
        /// index 0.
        /// </summary>
        private void ComboBoxEnableSupportoEmail_SelectedIndexChanged(object sender, EventArgs e) {
            if (ComboBoxEnableSupportoEmail.SelectedIndex == 0) {
                GroupBoxSupportoEmail.Enabled=false;
            }
            else if (ComboBoxEnableSupportoEmail.SelectedIndex == 1) {
                GroupBoxSupportoEmail.Enabled = true;
            }
        }

        /// <summary>
        /// Turning FTP off clears the FTP address, so no old address stays behind.
        /// </summary>
        private void comboBoxFtpAbilita_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxFtpAbilita.SelectedIndex == 0)
            {
                textBoxFTPaddress.Text = "";
                groupBoxFtp.Enabled = false;
            }
            else if (comboBoxFtpAbilita.SelectedIndex == 1)
            {
                groupBoxFtp.Enabled = true;
            }
        }

        /// <summary>
        /// Normalises the folder to start and end with '/'. Example: "data" becomes "/data" and
        /// then "/data/", and an empty box becomes "/".
        /// </summary>
        private void textBoxCartellaFTP_Leave(object sender, EventArgs e)
        {
            if (textBoxCartellaFTP.Text.Length > 0)
            {
                if (!textBoxCartellaFTP.Text.Substring(0,1).Equals("/"))
                {
                    textBoxCartellaFTP.Text = "/" + textBoxCartellaFTP.Text;
                }
                if (!textBoxCartellaFTP.Text.Substring(textBoxCartellaFTP.Text.Length - 1, 1).Equals("/"))
                {
                    textBoxCartellaFTP.Text = textBoxCartellaFTP.Text + "/";
                }
            }
            else{
                textBoxCartellaFTP.Text = "/";
            }
        }

        /// <summary>
        /// Turning authentication off also clears both SMTP and POP credentials, so they are not
        /// kept while disabled.
        /// </summary>
        private void comboBoxMailAutenticazione_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxMailAutenticazione.SelectedIndex == 0)
            {
                groupBoxMailAutenticazione1.Enabled = false;
                groupBoxMailAutenticazione2.Enabled = false;
                TextBoxSMTPuser.Text = "";
                TextBoxSMTPpassword.Text = "";
                TextBoxPOPuser.Text = "";
                TextBoxPOPpassword.Text = "";
            }
            else if(comboBoxMailAutenticazione.SelectedIndex == 1)
            {
                groupBoxMailAutenticazione1.Enabled = true;
                groupBoxMailAutenticazione2.Enabled = true;
            }
        }

        /// <summary>
        /// After each change to conf.phoneNum the grid is rebuilt from the list, so the grid always
        /// mirrors conf.
        /// </summary>
        private void btnAddContactTel_Click(object sender, EventArgs e)
        {
            conf.addContact(conf.phoneNum, true);
            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
        }

        /// <summary>
        /// Edits a contact only when exactly one row is selected. The grid is rebuilt in either
        /// case.
        /// </summary>
        private void btnSetAdmTel_Click(object sender, EventArgs e)
        {
            if (dataGridViewNumeri.SelectedRows.Count == 1)
            {
                conf.editContact(conf.phoneNum, dataGridViewNumeri.SelectedRows[0].Index, true);
            }
            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
        }

        private void btnDeleteTel_Click(object sender, EventArgs e)
        {
            if (dataGridViewNumeri.SelectedRows.Count > 0)
            {
                // Row indices are collected and sorted ascending before deletion because
                // SelectedRows comes in selection order, not row order.
                int[] rec_Eliminabili = new int[dataGridViewNumeri.SelectedRows.Count];

                for (int i = 0; i < dataGridViewNumeri.SelectedRows.Count; i++)
                {
                    rec_Eliminabili[i] = dataGridViewNumeri.SelectedRows[i].Index;
                }

                Array.Sort(rec_Eliminabili);
                conf.delContact(conf.phoneNum, rec_Eliminabili);
            }
            conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);

        }

        /// <summary>
        /// Same as the phone handlers, but for conf.mailAdd and dataGridViewMail, with false passed
        /// where the phone calls pass true.
        /// </summary>
        private void btnAddContactMail_Click(object sender, EventArgs e)
        {
            conf.addContact(conf.mailAdd, false);
            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
        }

        private void btnSetAdmMail_Click(object sender, EventArgs e)
        {
            if (dataGridViewMail.SelectedRows.Count == 1)
            {
                conf.editContact(conf.mailAdd, dataGridViewMail.SelectedRows[0].Index, false);
            }
            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
        }

        private void btnDeleteMail_Click(object sender, EventArgs e)
        {
            if (dataGridViewMail.SelectedRows.Count > 0)
            {
                int[] rec_Eliminabili = new int[dataGridViewMail.SelectedRows.Count];

                for (int i = 0; i < dataGridViewMail.SelectedRows.Count; i++)
                {
                    rec_Eliminabili[i] = dataGridViewMail.SelectedRows[i].Index;
                }

                Array.Sort(rec_Eliminabili);
                conf.delContact(conf.mailAdd, rec_Eliminabili);
            }
            conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
        }

        /// <summary>
        /// With weighting disabled the weight is forced to 1 and locked. The same rule is repeated
        /// for channels 3, 2 and 1 below.
        /// </summary>
        private void comboBoxPesatura_abil_4_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxPesatura_abil_4.SelectedIndex == 0)
            {
                numericUpDownPesoVal_4.Value = 1;
                numericUpDownPesoVal_4.Enabled = false;
            }
            else if (comboBoxPesatura_abil_4.SelectedIndex == 1)
            {
                numericUpDownPesoVal_4.Enabled = true;
            }
        }

        private void comboBoxPesatura_abil_3_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxPesatura_abil_3.SelectedIndex == 0)
            {
                numericUpDownPesoVal_3.Value = 1;
                numericUpDownPesoVal_3.Enabled = false;
            }
            else if (comboBoxPesatura_abil_3.SelectedIndex == 1)
            {
                numericUpDownPesoVal_3.Enabled = true;
            }
        }

        private void comboBoxPesatura_abil_2_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxPesatura_abil_2.SelectedIndex == 0)
            {
                numericUpDownPesoVal_2.Value = 1;
                numericUpDownPesoVal_2.Enabled = false;
            }
            else if (comboBoxPesatura_abil_2.SelectedIndex == 1)
            {
                numericUpDownPesoVal_2.Enabled = true;
            }
        }

        private void comboBoxPesatura_abil_1_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxPesatura_abil_1.SelectedIndex == 0)
            {
                numericUpDownPesoVal_1.Value = 1;
                numericUpDownPesoVal_1.Enabled = false;
            }
            else if (comboBoxPesatura_abil_1.SelectedIndex == 1)
            {
                numericUpDownPesoVal_1.Enabled = true;
            }
        }

        /// <summary>
        /// Disabling the logger unchecks every variable in column 1 and syncs conf before disabling
        /// the group. The grid is then rebuilt from conf in both cases.
        /// </summary>
        private void ComboBoxEnableLogger_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxEnableLogger.SelectedIndex == 0)
            {
                GroupBoxLogger.Enabled = false;
                for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
                {
                    dataGridViewLogVariabili.Rows[i].Cells[1].Value = false;
                }
                conf.sincronizzaLog(dataGridViewLogVariabili);
            }
            else if (ComboBoxEnableLogger.SelectedIndex == 1)
            {
                GroupBoxLogger.Enabled = true;
            }
            //sempre e cmq aggiorno le variabili
            conf.buildDataGridViewLogVariabili(dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
        }

        /// <summary>
        /// The contact lists are passed by ref together with the current log recipients.
        /// conf.LogDest is replaced only when the dialog returns OK.
        /// </summary>
        private void ButtonDestinatariLog_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti frm = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.LogDest);
            if (frm.ShowDialog() == DialogResult.OK) {
                conf.LogDest = frm.alGroup;
            }
        }

        /// <summary>
        /// Checks every variable and syncs conf. If conf then reports too little log space, an
        /// error is shown and every box is unchecked and synced again, so nothing is left
        /// half-selected.
        /// </summary>
        private void buttonSelectAllLogger_Click(object sender, EventArgs e)
        {
            for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
            {
                dataGridViewLogVariabili.Rows[i].Cells[1].Value = true;
            }
            conf.sincronizzaLog(dataGridViewLogVariabili);
            //a quel punto se il num var*10 non ? il num del sistema vado a resettare tutto!
            if (conf.notEnoughLogSpace())
            {
                //resetto tutto
                EasyUtil.visualizzaMsgErrore(Easy_MyAlarm2.Properties.Resources.NoSpazioLog, this,null);
                for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
                {
                    dataGridViewLogVariabili.Rows[i].Cells[1].Value = false;
                }
                conf.sincronizzaLog(dataGridViewLogVariabili);
            }
        }

        /// <summary>
        /// Unchecks every variable and syncs the result into conf.
        /// </summary>
        private void buttonDeselectAllLogger_Click(object sender, EventArgs e)
        {
            for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
            {
                dataGridViewLogVariabili.Rows[i].Cells[1].Value = false;
            }
            conf.sincronizzaLog(dataGridViewLogVariabili);
        }

        /// <summary>
        /// Digital variables are recognised by a row name in column 0 starting with either digital
        /// prefix resource. All of them receive the same enable value, so they switch on and off as
        /// one group.
        /// </summary>
        private void setAllDigital(bool en)
        {
            for (int i = 0; i < dataGridViewLogVariabili.Rows.Count; i++)
            {
                if (dataGridViewLogVariabili.Rows[i].Cells[0].Value.ToString().StartsWith(Easy_MyAlarm2.Properties.Resources.digitale1) | dataGridViewLogVariabili.Rows[i].Cells[0].Value.ToString().StartsWith(Easy_MyAlarm2.Properties.Resources.digitale2))
                {
					dataGridViewLogVariabili.Rows[i].Cells[1].Value = en;
                }
            }
        }

        /// <summary>
        /// Runs after a checkbox edit has been committed. A digital row drags the whole digital
        /// group with it. If conf then lacks log space, the change is undone in the grid and in
        /// conf, and the grid is rebuilt.
        /// </summary>
        public void changeEnableLogs()
        {
            //quando ho finito il valore del current cell si aggiorna!
            try
            {
                // The cast throws if the current cell does not hold a bool. The outer catch then
                // ignores the click.
                bool en = (bool)dataGridViewLogVariabili.CurrentCell.Value;
                if (dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith(Easy_MyAlarm2.Properties.Resources.digitale1) | dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith(Easy_MyAlarm2.Properties.Resources.digitale2))
                {
                    setAllDigital(en);
                }
                conf.sincronizzaLog(dataGridViewLogVariabili);
                //a quel punto se il num var*10 non ? il num del sistema vado a resettare tutto!
                if (conf.notEnoughLogSpace())
                {
                    //resetto tutto
                    EasyUtil.visualizzaMsgErrore(Easy_MyAlarm2.Properties.Resources.NoSpazioLog, this,null);
                    //prima ripristino quelle cliccate
                    if (dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith(Easy_MyAlarm2.Properties.Resources.digitale1) | dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString().StartsWith(Easy_MyAlarm2.Properties.Resources.digitale2))
                    {
                        // Undoes the group or the single cell, matching how the change was made
                        // above.
                        setAllDigital(false);
                    }
                    else
                    {
                        dataGridViewLogVariabili.CurrentCell.Value = false;
                    }

                    //altrimenti la visualizzazione sar? incongruente con la variabili memorizzate.
                    conf.setLogListaVariabili(dataGridViewLogVariabili.Rows[dataGridViewLogVariabili.CurrentCell.RowIndex].Cells[0].Value.ToString(), false);

                    //aggiorna la vis
                    conf.buildDataGridViewLogVariabili(dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
                }
            }
            catch (Exception) { }
        }

        /// <summary>
        /// A checkbox change stays in the editing state until committed. Committing here makes
        /// CurrentCell.Value hold the new state before changeEnableLogs reads it. Only column 1
        /// with a pending edit is handled.
        /// </summary>
        private void dataGridViewLogVariabili_CellContentClick(object sender, DataGridViewCellEventArgs e)
        {
            if (dataGridViewLogVariabili.CurrentCell.ColumnIndex == 1 && dataGridViewLogVariabili.IsCurrentCellDirty)
            {
                dataGridViewLogVariabili.CommitEdit(DataGridViewDataErrorContexts.Commit);
                changeEnableLogs();
            }
        }

        /// <summary>
        /// The double-click path applies the same check as a single click, so a fast second click
        /// is not lost.
        /// </summary>
        private void dataGridViewLogVariabili_CellContentDoubleClick(object sender, DataGridViewCellEventArgs e)
        {
            if (dataGridViewLogVariabili.CurrentCell.ColumnIndex == 1 && dataGridViewLogVariabili.IsCurrentCellDirty)
            {
                dataGridViewLogVariabili.CommitEdit(DataGridViewDataErrorContexts.Commit);
                changeEnableLogs();
            }
        }

        /// <summary>
        /// FTP and mail sending are mutually exclusive. Clearing the other box fires its handler,
        /// which does nothing when unchecked, so the two handlers do not loop.
        /// </summary>
        private void checkBoxInvioFtp_CheckedChanged(object sender, EventArgs e)
        {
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

        /// <summary>
        /// Enables only the group matching the timer type (0 minutes, 1 daily, 2 weekly, 3
        /// monthly). Types 1 to 3 also run checkTime_slot on the time slots.
        /// </summary>
        private void ComboBoxTipoTimer_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (ComboBoxTipoTimer.SelectedIndex == 0)
            {
                GroupBoxTimerMinuti.Enabled = true;
                groupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = false;
            }
            else if (ComboBoxTipoTimer.SelectedIndex == 1)
            {
                GroupBoxTimerMinuti.Enabled = false;
                groupBoxTimerGiornaliero.Enabled = true;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = false;
                checkTime_slot();
            }
            else if (ComboBoxTipoTimer.SelectedIndex == 2)
            {
                GroupBoxTimerMinuti.Enabled = false;
                groupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = true;
                GroupBoxTimerMensile.Enabled = false;
                checkTime_slot();
            }
            else if (ComboBoxTipoTimer.SelectedIndex == 3)
            {
                GroupBoxTimerMinuti.Enabled = false;
                groupBoxTimerGiornaliero.Enabled = false;
                GroupBoxTimerSettimanale.Enabled = false;
                GroupBoxTimerMensile.Enabled = true;
                checkTime_slot();
            }
        }
    }
}
