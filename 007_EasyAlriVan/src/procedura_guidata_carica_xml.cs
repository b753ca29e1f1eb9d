/*
 * Loads a saved device configuration from an XML file into the wizard form's controls and into the
 * shared conf object. The method first clears the extended SIM phone book and builds a version tag
 * from the running assembly's version and the device type. It then opens the file through clsXml
 * and stops early if the reader exposes no document. Most settings are read one at a time by a
 * three-part key path (root, section, item) and passed to decodeCmb, decodeNum, decodeChk or a
 * text box. Lists such as contacts, log variables, Modbus reads and timers go through conf, and
 * the grids are rebuilt at the end. Every failure, including the ones thrown here, lands in a
 * single catch that stores the message in errMessage and returns false.
 */
using System;
using System.Windows.Forms;
using Easy_AlriVan.Exceptions;
using Easy_AlriVan.Properties;

namespace Easy_AlriVan {
    public partial class procedura_guidata : Form {
		
		#region funzioni implementative
		
		/// <summary>
		/// Returns true only when every step up to the end of the grid rebuild finishes without an
		/// exception. On any failure it returns false and leaves the reason in errMessage. Controls
		/// and conf fields already assigned before the failure keep the values just read, because
		/// nothing here restores the previous state. Callers must therefore check the result and
		/// errMessage rather than assume the form is unchanged after a false return.
		/// </summary>
		private bool readConfigurazioneXml(string filename) 
		{
			// One try block spans the whole load. The exceptions thrown deliberately below
			// (incompatible version, contacts, log variables, Modbus, timers) exist only to jump
			// here with a resource message. Any exception from the helpers or from control
			// assignments is handled the same way, so the caller sees a single bool and message
			// regardless of the cause.
			try
			{
				//svuoto la rubrica simestesa per la nuova lettura dal file di configurazione.
				GroupBoxRubricaEstesaNumeri.Enabled = false;
				// The extended phone book is emptied, and its group box disabled just above,
				// before the file is even opened. A file that later fails the version check or any
				// other step still leaves the book empty. Nothing in this method turns the group
				// box back on.
				conf.simBook.Clear();
				// The grid is rebuilt from the now empty simBook, so the extended-book grid stays
				// in step with the cleared list before any new data arrives. The grid is passed by
				// ref, so buildSimBook can reassign the form's field as well as fill it.
				conf.buildSimBook(ref dataGridViewSimEstesa);
				
				// The version comes from the executing assembly, which is the configurator itself
				// rather than the XML file. Files are therefore matched against the program
				// version that is running at the time of the load.
				System.Version version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version; 
				// Major, Minor and Build are joined with a dot only after Major; Minor and Build
				// are simply concatenated. Worked example: an assembly version of 1.4.2 (Revision
				// ignored) gives "1.42", and 3.10.7 gives "3.107". Any code that writes a file to
				// be read here must build the same string from the same parts.
				string strVersion = string.Format("{0}.{1}{2}", version.Major, version.Minor, version.Build);

				string tipo = "";
				// The device family flag picks the prefix that goes in front of the version
				// string. With isZgprs true and version 1.4.2 the full tag becomes
				// "Z-GPRSII_1.42"; with it false the tag is "My-Alarm2_1.42". The file is read
				// against the tag of the family the wizard is currently set to.
				if (isZgprs)
					tipo = "Z-GPRSII_";
				else
					tipo = "My-Alarm2_";
				
				// The reader receives the path, the tag built above and false as its third
				// argument. Every later read goes through this single instance, so the whole load
				// works from one opened file.
				clsXml leggichiave = new clsXml(filename, tipo + strVersion, false);
				
				// A null document is the only condition checked before reading starts. It is
				// reported to the user as an incompatible version, whatever the reader's real
				// reason for leaving the document empty.
				if (leggichiave.document == null)
				{
					// The exception is caught by the catch at the bottom of this method. Only its
					// message reaches errMessage, and the SIM book has already been cleared by
					// this point.
					throw new LetturaFileException(Resources.fileVersNonCompatibile);
				}
				
				#region Schede Sim
				
				// Every read follows the same shape: keys.keyConf as root, a section key, then an
				// item key. Combo boxes receive the string through decodeCmb, and text boxes take
				// it directly. The section key decides which device block a value belongs to, so
				// the same item key can appear under many sections.
				decodeCmb(ref comboTipoSIM, leggichiave.xmlRead (keys.keyConf, keys.keySim, keys.keycomboTipoSIM));
				decodeCmb(ref comboPinAbilSIM, leggichiave.xmlRead (keys.keyConf, keys.keySim, keys.keycomboPinAbilSIM));
				// Text fields are assigned the string exactly as xmlRead returns it, with no
				// conversion step. Whatever xmlRead yields for a missing or empty entry ends up in
				// the box unchanged.
				textPinCodeSIM.Text = leggichiave.xmlRead (keys.keyConf, keys.keySim, keys.keytextPinCodeSIM);
				decodeCmb(ref comboOperatoreSIM, leggichiave.xmlRead (keys.keyConf, keys.keySim, keys.keycomboOperatoreSIM));
				decodeCmb(ref comboBoxEnableSimEstesa, leggichiave.xmlRead (keys.keyConf, keys.keySim, keys.keycomboBoxEnableSimEstesa));
				// Although listed with the SIM settings, the GPRS enable flag and the APN name,
				// user and password come from the keyGprs section rather than keySim. Moving them
				// in the file means changing the section key here.
				decodeCmb(ref comboGprsAbilSIM, leggichiave.xmlRead (keys.keyConf, keys.keyGprs, keys.keycomboGprsAbilSIM));
				txtApnGprsSIM.Text = leggichiave.xmlRead (keys.keyConf, keys.keyGprs, keys.keytxtApnGprsSIM);
				txtApnGprsUserSIM.Text = leggichiave.xmlRead (keys.keyConf, keys.keyGprs, keys.keytxtApnGprsUserSIM);
				txtApnGprsPasswordSIM.Text = leggichiave.xmlRead (keys.keyConf, keys.keyGprs, keys.keytxtApnGprsPasswordSIM);
				// The credit group (check number, mode, SMS text, service centre) is read from the
				// keyCredito section. Only the mode is a combo; the other three go straight into
				// text boxes.
				txtCreditoNumSIM.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCredito, keys.keytxtCreditoNumSIM);
				decodeCmb(ref comboCreditModeSIM, leggichiave.xmlRead (keys.keyConf, keys.keyCredito, keys.keycomboCreditModeSIM));
				txtCreditSmsSIM.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCredito, keys.keytxtCreditSmsSIM);
				txtCentroServiziSIM.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCredito, keys.keytxtCentroServiziSIM);
				// Call redirection is a single combo read from its own keyRidireziona section.
				decodeCmb(ref comboRidirezionaSIM, leggichiave.xmlRead (keys.keyConf, keys.keyRidireziona, keys.keycomboRidirezionaSIM));
				#endregion
				
				#region Errori di sistema
				// The error-report setting is one combo stored under its own keyReportError
				// section.
				decodeCmb(ref comboBoxErrorReport, leggichiave.xmlRead (keys.keyConf, keys.keyReportError, keys.keycomboBoxErrorReport));
				#endregion
	
                #region Abilitazioni Email
                // The mail block mixes combos, text boxes and port spinners, all from the keyMail
                // section. The two enable combos come first, followed by the account and server
                // fields in SMTP-then-POP order.
                decodeCmb(ref ComboBoxEnableSupportoEmail, leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyComboBoxEnableSupportoEmail));

                decodeCmb(ref comboBoxMailAutenticazione, leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keycomboBoxMailAutenticazione));

                // The address text box is filled from the item key keyTextBoxEmailzgprs2. The
                // control and key names differ here, so a rename on either side must keep this
                // pairing.
                TextBoxMailAddress.Text = leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxEmailzgprs2);

                TextBoxSMTPserver.Text = leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTP);

                // Port numbers go through decodeNum with the NumericUpDown passed by ref instead
                // of being written to Text. The SMTP and POP ports are read the same way, each
                // under its own item key in the mail section.
                decodeNum(ref numericUpDownSMTPporta, leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keynumericUpDownSMTPporta));

                TextBoxSMTPuser.Text = leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTPuser);

                TextBoxSMTPpassword.Text = leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTPpassword);

                TextBoxPOPserver.Text = leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxPop3);

                decodeNum(ref numericUpDownPOPporta, leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keynumericUpDownPOPporta));

                TextBoxPOPuser.Text = leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxPOPuser);

                TextBoxPOPpassword.Text = leggichiave.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxPOPpassword);
                #endregion
				
				#region Abilitazioni FTP
                // The FTP block reads one enable combo, three text fields (file prefix, folder,
                // address), a port through decodeNum, and the user and password text, all under
                // keyFtp.
                decodeCmb(ref comboBoxFtpAbilita, leggichiave.xmlRead(keys.keyConf, keys.keyFtp, keys.keycomboBoxFtpAbilita));

                textBoxPrefissoFile.Text = leggichiave.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxPrefissoFile);

                textBoxCartellaFTP.Text = leggichiave.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxCartellaFTP);

                textBoxFTPaddress.Text = leggichiave.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxFTPaddress);

                // The FTP port item key is keynumericUpDownFtpPort, with a capital F and
                // lower-case "tp". Key names in this block do not all match the control names
                // letter for letter.
                decodeNum(ref numericUpDownFTPporta, leggichiave.xmlRead(keys.keyConf, keys.keyFtp, keys.keynumericUpDownFtpPort));

                textBoxFTPuser.Text = leggichiave.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxFtpUser);

                textBoxFTPpassword.Text = leggichiave.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxFtpPass);
                #endregion
				
				#region Rubrica
				// The contact list is not read field by field here. conf.readXmlContatti gets the
				// whole reader and reports success as a bool. A false result aborts the load with
				// the phone-book read message. The contact grids are filled only at the end, from
				// what conf holds after this call.
				if (!conf.readXmlContatti(leggichiave))
				{
					throw new LetturaFileException(Resources.ErrReadRubrica);
				}
				#endregion
				
				#region Pesatura
                // The input-type combo is read once, from the first weighing section only. The
                // other three weighing sections supply just an enable combo and a value.
                decodeCmb(ref comboBoxTipoDigIn, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn1, keys.keyTipoDigIn));

                decodeCmb(ref comboBoxPesatura_abil_1, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn1, keys.keycomboBoxPesatura_abil));

                // The four weighing inputs share the same item keys, keycomboBoxPesatura_abil and
                // keynumericUpDownPesoVal, and differ only by section key (keyPesaturaIn1 to
                // keyPesaturaIn4). Adding a fifth input would need a new section key, not new item
                // keys.
                decodeNum(ref numericUpDownPesoVal_1, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn1, keys.keynumericUpDownPesoVal));

                decodeCmb(ref comboBoxPesatura_abil_2, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn2, keys.keycomboBoxPesatura_abil));

                decodeNum(ref numericUpDownPesoVal_2, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn2, keys.keynumericUpDownPesoVal));

                decodeCmb(ref comboBoxPesatura_abil_3, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn3, keys.keycomboBoxPesatura_abil));

                decodeNum(ref numericUpDownPesoVal_3, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn3, keys.keynumericUpDownPesoVal));

                decodeCmb(ref comboBoxPesatura_abil_4, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn4, keys.keycomboBoxPesatura_abil));

                decodeNum(ref numericUpDownPesoVal_4, leggichiave.xmlRead(keys.keyConf, keys.keyPesaturaIn4, keys.keynumericUpDownPesoVal));
				#endregion
				
				#region Data/Ora
				// Date and time are six separate spinners (day, month, year, hour, minute, second)
				// read from the keyData section. Each is decoded on its own, so nothing here
				// checks that they form a valid date together, such as day 31 with month 2.
				decodeNum(ref NumUpDownDay, leggichiave.xmlRead (keys.keyConf, keys.keyData, keys.keyGiorno));
                decodeNum(ref NumUpDownMonth, leggichiave.xmlRead(keys.keyConf, keys.keyData, keys.keyMese));
                decodeNum(ref NumUpDownYear, leggichiave.xmlRead(keys.keyConf, keys.keyData, keys.keyAnno));
                decodeNum(ref NumUpDownHour, leggichiave.xmlRead(keys.keyConf, keys.keyData, keys.keyOra));
                decodeNum(ref NumUpDownMinute, leggichiave.xmlRead(keys.keyConf, keys.keyData, keys.keyMinuti));
                decodeNum(ref NumUpDownSecond, leggichiave.xmlRead(keys.keyConf, keys.keyData, keys.keySecondi));
                // Daylight saving and the GMT offset are combos in the same keyData section as the
                // date fields.
                decodeCmb(ref ComboBoxOraLegale, leggichiave.xmlRead(keys.keyConf, keys.keyData, keys.keyLegale));
                decodeCmb(ref ComboBoxGMT, leggichiave.xmlRead(keys.keyConf, keys.keyData, keys.keyComboBoxGMT));
                // Clock synchronisation mode and period come from a different section, keySynchro,
                // even though they sit in the same region as the date fields.
                decodeCmb(ref ComboBoxClockSync, leggichiave.xmlRead(keys.keyConf, keys.keySynchro, keys.keySyncModo));
                decodeCmb(ref ComboBoxClockSyncTime, leggichiave.xmlRead(keys.keyConf, keys.keySynchro, keys.keySyncPeriod));
				#endregion
				
				#region Logger
                // The logger's enable flag and acquisition time come from keyLog. The item key for
                // the enable flag is the generic keyAbilita, which the RS485 sections reuse below
                // under their own section keys.
                decodeCmb(ref ComboBoxEnableLogger, leggichiave.xmlRead(keys.keyConf, keys.keyLog, keys.keyAbilita));
                decodeNum(ref NumericUpDownTempoAcquisizioneLogger, leggichiave.xmlRead(keys.keyConf, keys.keyLog, keys.keyTempoAcquis));

                // The nine interval text boxes are filled from the spinner's Value after decodeNum
                // has run, so this must stay below the decodeNum call above. Worked example: if
                // the spinner ends at 15, all nine boxes show "15" via decimal.ToString(). A
                // spinner value of 2.5 would show "2.5" under an invariant-style culture and "2,5"
                // under an Italian one, because ToString uses the current culture.
                textBoxCampionamentoLogger.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxDelta1Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxDelta2Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxDelta3Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxDelta4Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxLeak1Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxLeak2Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxLeak3Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
                textBoxLeak4Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();

                // Four delivery options for log data (FTP, SMS, mail, SD card) are check boxes
                // decoded through decodeChk from the same keyLog section.
                decodeChk(ref checkBoxInvioFtp, leggichiave.xmlRead(keys.keyConf, keys.keyLog, keys.keycheckBoxInvioFtp));

                decodeChk(ref checkBoxSmsLog, leggichiave.xmlRead(keys.keyConf, keys.keyLog, keys.keycheckBoxSmsLog));

                decodeChk(ref checkBoxInvioMail, leggichiave.xmlRead(keys.keyConf, keys.keyLog, keys.keycheckBoxInvioMail));

                decodeChk(ref checkBoxSaveSd, leggichiave.xmlRead(keys.keyConf, keys.keyLog, keys.keycheckBoxSaveSd));
				
				// The log recipients are not stored in a control. decodeUINT32 converts the
				// string, and the result is kept in conf.LogDest. Every *Dest item below follows
				// this same pattern, with its own conf field.
				conf.LogDest = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyLog, keys.keyDestinatariLog));
				
				// Log variables are loaded by conf itself from the reader. A false result aborts
				// the load with the log-variable message. Its grid is rebuilt only at the end,
				// together with the Modbus list it also receives.
				if (!conf.readXmlVarLog(leggichiave))
				{
					throw new LetturaFileException(Resources.errReadVarLog);
				}
				#endregion
				
				#region Ingressi analogici
				#region AnIn1
				// Each analog input starts with a base section (type, moving average, scaling
				// enable, alarm delay, two full-scale values, two technical full-scale values,
				// decimals). It is followed by four alarm sections: High, Low, Max and Min.
				decodeCmb(ref ComboBoxInAn1Tipo, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyComboBoxInAnTipo));

				decodeChk(ref checkBoxInAn1MediaMobile, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyMediaMobile));								
				
				decodeCmb(ref comboBoxAbilitaScalaturaAnIn1, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyAbilitaScalatura));

				decodeNum(ref numericUpDownAnIn1DelayAlarm, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyDelayAllarme));
				
				// The two full-scale and two technical full-scale values are independent spinners.
				// Nothing here cross-checks them, so an inverted range read from the file is shown
				// as it is.
				decodeNum(ref NumericUpDownInAn1FondoScala1, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScala1));

				decodeNum(ref NumericUpDownInAn1FondoScala2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScala2));

				decodeNum(ref NumericUpDownInAn1FondoScalaTecnico1, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScalaTecnico1));

				decodeNum(ref NumericUpDownInAn1FondoScalaTecnico2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScalaTecnico2));

				// The decimals item key keyDecimaliScala feeds the spinner named for technical
				// full-scale 1. It is the only decimals value read for this input.
				decodeNum(ref NumericUpDownInAn1FondoScalaTecnico1Decimali, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1, keys.keyDecimaliScala));
				#region AlHigh
				// Each alarm section uses the shared alarm item keys (keyAllarmeEnable, Soglia,
				// Sms, Mail, EXEComando, Testo, Comm/CommTime pairs, Riarmo, Dest, EnRientro,
				// TestoRientro) under its own section key. Here the section is keyCfgInAn1High.
				decodeCmb(ref ComboBoxInAn1EnableAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn1SogliaAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn1InvioSmsAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn1InvioMailAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn1AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEXEComando));

				TextBoxInAn1TestoAlHigh.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeTesto);

				// Up to three commands per alarm are read as combo and time pairs: Comm/CommTime,
				// Comm2/CommTime2 and Comm3/CommTime3. The pair order must match the order in
				// which the file stores them.
				decodeCmb(ref ComboBoxInAn1ComandoAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn1ComandoTimerAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn1Comando2AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownInAn1ComandoTimer2AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn1Comando3AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm3));

				decodeNum(ref numericUpDownInAn1ComandoTimer3AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime3));

				// Hysteresis (keyAllarmeIst) is read for the High and Max alarms of both analog
				// inputs but not for Low or Min. Those two sections go straight from the third
				// command to the re-arm value.
				decodeNum(ref NumericUpDownInAn1IsteresiAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeIst));

				decodeNum(ref NumericUpDownInAn1RiarmoAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeRiarmo));
				
				// The High alarm's destination goes to conf.AnIn1High through decodeUINT32 rather
				// than into a control. Each of the eight analog alarm sections has its own conf
				// field.
				conf.AnIn1High = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeDest));

				// For analog alarms, the return-to-normal enable flag is a check box decoded by
				// decodeChk. Digital inputs read the same item key into a combo instead.
				decodeChk(ref checkBoxRientroInAn1High, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEnRientro));

				textBoxRientroInAn1High.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeTestoRientro);
				#endregion
				#region AlLow
				// The Low alarm section mirrors High without the hysteresis read. Its destination
				// is stored in conf.AnIn1Low.
				decodeCmb(ref ComboBoxInAn1EnableAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn1SogliaAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn1InvioSmsAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn1InvioMailAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn1AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEXEComando));
				
				TextBoxInAn1TestoAlLow.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeTesto);

				decodeCmb(ref ComboBoxInAn1ComandoAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn1ComandoTimerAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn1Comando2AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm2));

				decodeNum(ref numericUpDownInAn1ComandoTimer2AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn1Comando3AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm3));
				
				decodeNum(ref numericUpDownInAn1ComandoTimer3AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime3));

				decodeNum(ref NumericUpDownInAn1RiarmoAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeRiarmo));
				
				conf.AnIn1Low = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeDest));

				decodeChk(ref checkBoxRientroInAn1Low, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEnRientro));

				textBoxRientroInAn1Low.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeTestoRientro);
				#endregion
				#region AlMax
				// The Max alarm section matches High, including hysteresis. Only the section key
				// and the target controls differ.
				decodeCmb(ref ComboBoxInAn1EnableAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn1SogliaAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn1InvioSmsAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn1InvioMailAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn1AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEXEComando));
				
				TextBoxInAn1TestoAlMax.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeTesto);

				decodeCmb(ref ComboBoxInAn1ComandoAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn1ComandoTimerAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn1Comando2AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm2));

				decodeNum(ref numericUpDownInAn1ComandoTimer2AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn1Comando3AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm3));
				
				decodeNum(ref numericUpDownInAn1ComandoTimer3AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime3));

				decodeNum(ref NumericUpDownInAn1IsteresiAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeIst));

				decodeNum(ref NumericUpDownInAn1RiarmoAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeRiarmo));
				
				conf.AnIn1Max = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeDest));

				decodeChk(ref checkBoxRientroInAn1Max, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEnRientro));

				textBoxRientroInAn1Max.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeTestoRientro);
				#endregion
				#region AlMin
				// The Min alarm section matches Low and has no hysteresis read. It closes the
				// first analog input.
				decodeCmb(ref ComboBoxInAn1EnableAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn1SogliaAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn1InvioSmsAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn1InvioMailAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn1AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEXEComando));
				
				TextBoxInAn1TestoAlMin.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeTesto);

				decodeCmb(ref ComboBoxInAn1ComandoAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn1ComandoTimerAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn1Comando2AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm2));

				decodeNum(ref numericUpDownInAn1ComandoTimer2AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn1Comando3AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm3));
				
				decodeNum(ref numericUpDownInAn1ComandoTimer3AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime3));

				decodeNum(ref NumericUpDownInAn1RiarmoAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeRiarmo));
				
				conf.AnIn1Min = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeDest));

				decodeChk(ref checkBoxRientroInAn1Min, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEnRientro));

				textBoxRientroInAn1Min.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeTestoRientro);
				#endregion
				#endregion
				
				#region AnIn2
				// The second analog input repeats the first field for field, with keyCfgInAn2
				// sections and the InAn2 controls. A change to one input's layout has to be made
				// in both blocks.
				decodeCmb(ref ComboBoxInAn2Tipo, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyComboBoxInAnTipo));

				decodeChk(ref checkBoxInAn2MediaMobile, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyMediaMobile));
												
				decodeCmb(ref comboBoxAbilitaScalaturaAnIn2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyAbilitaScalatura));

				decodeNum(ref numericUpDownAnIn2DelayAlarm, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyDelayAllarme));
				
				decodeNum(ref NumericUpDownInAn2FondoScala1, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScala1));

				decodeNum(ref NumericUpDownInAn2FondoScala2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScala2));

				decodeNum(ref NumericUpDownInAn2FondoScalaTecnico1, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScalaTecnico1));

				decodeNum(ref NumericUpDownInAn2FondoScalaTecnico2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScalaTecnico2));

				decodeNum(ref NumericUpDownInAn2FondoScalaTecnico1Decimali, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2, keys.keyDecimaliScala));
				#region AlHigh
				// The AnIn2 High section, like AnIn1 High, includes hysteresis and stores its
				// destination in conf.AnIn2High.
				decodeCmb(ref ComboBoxInAn2EnableAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn2SogliaAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn2InvioSmsAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn2InvioMailAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn2AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEXEComando));

				TextBoxInAn2TestoAlHigh.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeTesto);

				decodeCmb(ref ComboBoxInAn2ComandoAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn2ComandoTimerAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn2Comando2AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownInAn2ComandoTimer2AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn2Comando3AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm3));

				decodeNum(ref numericUpDownInAn2ComandoTimer3AlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime3));

				decodeNum(ref NumericUpDownInAn2IsteresiAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeIst));

				decodeNum(ref NumericUpDownInAn2RiarmoAlHigh, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeRiarmo));
				
				conf.AnIn2High = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeDest));

				decodeChk(ref checkBoxRientroInAn2High, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEnRientro));

				textBoxRientroInAn2High.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeTestoRientro);
				#endregion
				#region AlLow
				// The AnIn2 Low section has no hysteresis read, matching AnIn1 Low.
				decodeCmb(ref ComboBoxInAn2EnableAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn2SogliaAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn2InvioSmsAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn2InvioMailAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn2AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEXEComando));
				
				TextBoxInAn2TestoAlLow.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeTesto);

				decodeCmb(ref ComboBoxInAn2ComandoAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn2ComandoTimerAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn2Comando2AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm2));

				decodeNum(ref numericUpDownInAn2ComandoTimer2AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn2Comando3AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm3));
				
				decodeNum(ref numericUpDownInAn2ComandoTimer3AlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime3));

				decodeNum(ref NumericUpDownInAn2RiarmoAlLow, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeRiarmo));
				
				conf.AnIn2Low = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeDest));

				decodeChk(ref checkBoxRientroInAn2Low, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEnRientro));

				textBoxRientroInAn2Low.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeTestoRientro);
				#endregion
				#region AlMax
				// The AnIn2 Max section includes hysteresis, as AnIn1 Max does.
				decodeCmb(ref ComboBoxInAn2EnableAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn2SogliaAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn2InvioSmsAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn2InvioMailAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn2AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEXEComando));
				
				TextBoxInAn2TestoAlMax.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeTesto);

				decodeCmb(ref ComboBoxInAn2ComandoAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn2ComandoTimerAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn2Comando2AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm2));

				decodeNum(ref numericUpDownInAn2ComandoTimer2AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn2Comando3AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm3));
				
				decodeNum(ref numericUpDownInAn2ComandoTimer3AlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime3));

				decodeNum(ref NumericUpDownInAn2IsteresiAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeIst));

				decodeNum(ref NumericUpDownInAn2RiarmoAlMax, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeRiarmo));
				
				conf.AnIn2Max = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeDest));

				decodeChk(ref checkBoxRientroInAn2Max, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEnRientro));

				textBoxRientroInAn2Max.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeTestoRientro);
				#endregion
				#region AlMin
				// The AnIn2 Min section has no hysteresis read and ends the analog inputs.
				decodeCmb(ref ComboBoxInAn2EnableAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEnable));

				decodeNum(ref NumericUpDownInAn2SogliaAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeSoglia));

				decodeChk(ref CheckBoxInAn2InvioSmsAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeSms));

				decodeChk(ref CheckBoxInAn2InvioMailAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeMail));
				
				decodeChk(ref CheckBoxComandoInAn2AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEXEComando));
				
				TextBoxInAn2TestoAlMin.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeTesto);

				decodeCmb(ref ComboBoxInAn2ComandoAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownInAn2ComandoTimerAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime));

				decodeCmb(ref ComboBoxInAn2Comando2AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm2));

				decodeNum(ref numericUpDownInAn2ComandoTimer2AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime2));

				decodeCmb(ref ComboBoxInAn2Comando3AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm3));
				
				decodeNum(ref numericUpDownInAn2ComandoTimer3AlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime3));

				decodeNum(ref NumericUpDownInAn2RiarmoAlMin, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeRiarmo));
				
				conf.AnIn2Min = decodeUINT32(leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeDest));

				decodeChk(ref checkBoxRientroInAn2Min, leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEnRientro));

				textBoxRientroInAn2Min.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeTestoRientro);
				#endregion
				#endregion
				#endregion
				
				#region DigIn
				#region DigIn1
				// The four digital inputs share one layout: enable and alarm type combos, three
				// delivery check boxes, text, three command/time pairs, filter, re-arm,
				// destination, return enable and return text. Each uses its own keyCfgDigIn
				// section key.
				decodeCmb(ref comboBoxDigIn1EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDigIn1TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTipo));

				decodeChk(ref checkBoxDigIn1InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDigIn1InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDigIn1EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEXEComando));
				
				textBoxDigIn1TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDigIn1ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDigIn1TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDigIn1Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDigIn1TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDigIn1Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDigIn1TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime3));

                // Only digital inputs read keyAllarmeFiltro. Counters, totalisers, deltas, leaks
                // and hour counters below have no filter field.
                decodeNum(ref numericUpDownDigIn1FiltroAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeFiltro));

                // The re-arm item key keyAllarmeRiarmo fills the spinner named Inib for digital
                // inputs, while the analog inputs send the same key to a spinner named Riarmo.
                decodeNum(ref numericUpDownDigIn1InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeRiarmo));

                conf.DigIn1 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeDest));

                // Here the return-to-normal flag keyAllarmeEnRientro goes through decodeCmb into a
                // combo. The analog inputs decode the same item key with decodeChk into a check
                // box, so the stored text has to suit both helpers.
                decodeCmb(ref comboBoxDigIn1EnablRientro, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEnRientro));

				textBoxDigIn1TestoRientro.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTestoRientro);
				#endregion
				#region DigIn2
				// Digital input 2 repeats the input 1 layout under keyCfgDigIn2, and its
				// destination goes to conf.DigIn2.
				decodeCmb(ref comboBoxDigIn2EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDigIn2TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTipo));

				decodeChk(ref checkBoxDigIn2InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDigIn2InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDigIn2EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEXEComando));
				
				textBoxDigIn2TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDigIn2ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDigIn2TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDigIn2Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDigIn2TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDigIn2Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDigIn2TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownDigIn2FiltroAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeFiltro));

                decodeNum(ref numericUpDownDigIn2InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeRiarmo));

                conf.DigIn2 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeDest));

                decodeCmb(ref comboBoxDigIn2EnablRientro, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEnRientro));

				textBoxDigIn2TestoRientro.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTestoRientro);
				#endregion
				#region DigIn3
				// Digital input 3 repeats the same layout under keyCfgDigIn3.
				decodeCmb(ref comboBoxDigIn3EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDigIn3TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTipo));

				decodeChk(ref checkBoxDigIn3InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDigIn3InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDigIn3EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEXEComando));
				
				textBoxDigIn3TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDigIn3ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDigIn3TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDigIn3Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDigIn3TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDigIn3Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDigIn3TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownDigIn3FiltroAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeFiltro));

                decodeNum(ref numericUpDownDigIn3InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeRiarmo));

                conf.DigIn3 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeDest));

                decodeCmb(ref comboBoxDigIn3EnablRientro, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEnRientro));

				textBoxDigIn3TestoRientro.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTestoRientro);
				#endregion
				#region DigIn4
				// Digital input 4 closes the digital inputs with the same layout under
				// keyCfgDigIn4.
				decodeCmb(ref comboBoxDigIn4EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDigIn4TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTipo));

				decodeChk(ref checkBoxDigIn4InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDigIn4InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDigIn4EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEXEComando));
				
				textBoxDigIn4TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDigIn4ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDigIn4TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDigIn4Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDigIn4TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDigIn4Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDigIn4TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownDigIn4FiltroAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeFiltro));

                decodeNum(ref numericUpDownDigIn4InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeRiarmo));

                conf.DigIn4 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeDest));

                decodeCmb(ref comboBoxDigIn4EnablRientro, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEnRientro));

				textBoxDigIn4TestoRientro.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTestoRientro);
				#endregion
				#endregion
				
				#region Contatori
				#region Cont1
				// Counter sections have a threshold but no type, filter or return-to-normal
				// fields. Each ends with re-arm and a destination stored in conf.Cont1 to
				// conf.Cont4.
				decodeCmb(ref comboBoxCont1EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownCont1Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxCont1InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeSms));

				decodeChk(ref checkBoxCont1InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxCont1EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeEXEComando));
				
				textBoxCont1TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxCont1ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownCont1TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxCont1Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownCont1TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxCont1Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownCont1TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownCont1InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeRiarmo));

                // The counter destination is kept in conf, like every other *Dest value, so it
                // survives independently of any control.
                conf.Cont1 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeDest));
				#endregion
				#region Cont2
				// Counter 2 follows counter 1 exactly under keyCfgCont2.
				decodeCmb(ref comboBoxCont2EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownCont2Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxCont2InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeSms));

				decodeChk(ref checkBoxCont2InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxCont2EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeEXEComando));
				
				textBoxCont2TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxCont2ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownCont2TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxCont2Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownCont2TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxCont2Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownCont2TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownCont2InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeRiarmo));

                conf.Cont2 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeDest));
				#endregion
				#region Cont3
				// Counter 3 follows the same layout under keyCfgCont3.
				decodeCmb(ref comboBoxCont3EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownCont3Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxCont3InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeSms));

				decodeChk(ref checkBoxCont3InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxCont3EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeEXEComando));				
				
				textBoxCont3TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxCont3ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownCont3TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxCont3Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownCont3TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxCont3Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownCont3TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownCont3InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeRiarmo));

                conf.Cont3 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeDest));
				#endregion
				#region Cont4
				// Counter 4 follows the same layout under keyCfgCont4.
				decodeCmb(ref comboBoxCont4EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownCont4Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxCont4InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeSms));

				decodeChk(ref checkBoxCont4InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxCont4EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeEXEComando));
				
				textBoxCont4TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxCont4ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownCont4TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxCont4Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownCont4TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxCont4Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownCont4TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownCont4InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeRiarmo));

                conf.Cont4 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeDest));
				#endregion
				#endregion
				
				#region Totalizzatori
				#region Tot1
				// Totaliser sections use the counter layout (enable, threshold, delivery flags,
				// text, three commands, re-arm, destination) under keyCfgTot1 to keyCfgTot4, with
				// destinations in conf.Tot1 to conf.Tot4.
				decodeCmb(ref comboBoxTot1EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownTot1Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxTot1InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeSms));

				decodeChk(ref checkBoxTot1InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxTot1EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeEXEComando));
				
				textBoxTot1TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxTot1ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownTot1TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxTot1Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownTot1TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxTot1Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownTot1TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownTot1InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeRiarmo));

                conf.Tot1 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeDest));
				#endregion
				#region Tot2
				// Totaliser 2 repeats totaliser 1 under keyCfgTot2.
				decodeCmb(ref comboBoxTot2EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownTot2Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxTot2InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeSms));

				decodeChk(ref checkBoxTot2InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxTot2EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeEXEComando));
				
				textBoxTot2TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxTot2ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownTot2TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxTot2Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownTot2TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxTot2Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownTot2TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownTot2InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeRiarmo));

                conf.Tot2 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeDest));
				#endregion
				#region Tot3
				// Totaliser 3 repeats the layout under keyCfgTot3.
				decodeCmb(ref comboBoxTot3EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownTot3Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxTot3InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeSms));

				decodeChk(ref checkBoxTot3InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxTot3EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeEXEComando));
				
				textBoxTot3TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxTot3ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownTot3TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxTot3Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownTot3TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxTot3Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownTot3TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownTot3InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeRiarmo));

                conf.Tot3 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeDest));
				#endregion
				#region Tot4
				// Totaliser 4 repeats the layout under keyCfgTot4.
				decodeCmb(ref comboBoxTot4EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownTot4Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxTot4InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeSms));

				decodeChk(ref checkBoxTot4InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxTot4EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeEXEComando));
				
				textBoxTot4TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxTot4ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownTot4TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxTot4Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownTot4TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxTot4Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownTot4TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownTot4InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeRiarmo));

                conf.Tot4 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeDest));
                #endregion
				#endregion
				
				#region Delta
				#region Delta1
				// Delta sections add an alarm type combo (keyAllarmeTipo) to the counter layout.
				// Their destinations go to conf.Delta1 to conf.Delta4.
				decodeCmb(ref comboBoxDelta1EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDelta1TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownDelta1Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxDelta1InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDelta1InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDelta1EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeEXEComando));
				
				textBoxDelta1TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDelta1ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDelta1TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDelta1Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDelta1TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDelta1Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDelta1TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownDelta1InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeRiarmo));

                conf.Delta1 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeDest));
				#endregion
				#region Delta2
				// Delta 2 repeats delta 1 under keyCfgDelta2.
				decodeCmb(ref comboBoxDelta2EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDelta2TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownDelta2Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxDelta2InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDelta2InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDelta2EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeEXEComando));
				
				textBoxDelta2TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDelta2ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDelta2TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDelta2Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDelta2TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDelta2Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDelta2TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownDelta2InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeRiarmo));

                conf.Delta2 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeDest));
                #endregion
				#region Delta3
				// Delta 3 repeats the layout under keyCfgDelta3.
				decodeCmb(ref comboBoxDelta3EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDelta3TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownDelta3Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxDelta3InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDelta3InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDelta3EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeEXEComando));
				
				textBoxDelta3TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDelta3ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDelta3TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDelta3Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDelta3TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDelta3Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDelta3TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownDelta3InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeRiarmo));

                conf.Delta3 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeDest));
				#endregion
				#region Delta4
				// Delta 4 repeats the layout under keyCfgDelta4.
				decodeCmb(ref comboBoxDelta4EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxDelta4TipoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownDelta4Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxDelta4InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeSms));

				decodeChk(ref checkBoxDelta4InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxDelta4EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeEXEComando));
				
				textBoxDelta4TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxDelta4ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownDelta4TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxDelta4Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownDelta4TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxDelta4Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownDelta4TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownDelta4InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeRiarmo));

                conf.Delta4 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeDest));
				#endregion
				#endregion
				
				#region Blackout
				// The blackout section is the only one here that reads a second threshold,
				// keyRientroAllarmeSoglia, into the return spinner. Its destination is stored in
				// conf.Blackout.
				decodeCmb(ref comboBoxBlackoutEnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownBlackoutSoglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeSoglia));

				// The return threshold comes from the blackout section itself, not from the
				// separate return-from-blackout section read below.
				decodeNum(ref numericUpDownRientroBlackoutSoglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyRientroAllarmeSoglia));

				decodeChk(ref checkBoxBlackoutInviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeSms));

				decodeChk(ref checkBoxBlackoutInviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxBlackoutEseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeEXEComando));
				
				textBoxBlackoutTestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxBlackoutComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownBlackoutTempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxBlackoutComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownBlackoutTempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxBlackoutComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownBlackoutTempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownBlackoutInibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeRiarmo));

                conf.Blackout = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeDest));
				#endregion
				
				#region Rientro Blackout
				// The return-from-blackout section holds just an enable combo and a message text.
				// Its threshold is the one read into the blackout section above.
				decodeCmb(ref comboBoxRientroBlackoutEnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgRientroBlackout, keys.keyAllarmeEnable));

				textBoxRientroBlackoutTestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgRientroBlackout, keys.keyAllarmeTesto);
				#endregion
				
				#region Perdita
				#region Leak1
				// Leak sections use the counter layout with controls named without the "Al"
				// suffix, under keyCfgLeak1 to keyCfgLeak4. Destinations are stored in conf.Leak1
				// to conf.Leak4.
				decodeCmb(ref comboBoxLeak1Enable, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownLeak1Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxLeak1InviaSms, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeSms));

				decodeChk(ref checkBoxLeak1InviaMail, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxLeak1EseguiComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeEXEComando));
				
				textBoxLeak1Testo.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxLeak1Comando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownLeak1TempoComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxLeak1Comando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownLeak1TempoComando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxLeak1Comando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownLeak1TempoComando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownLeak1Inib, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeRiarmo));

                conf.Leak1 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeDest));
				#endregion
				#region Leak2
				// Leak 2 repeats leak 1 under keyCfgLeak2.
				decodeCmb(ref comboBoxLeak2Enable, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownLeak2Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxLeak2InviaSms, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeSms));

				decodeChk(ref checkBoxLeak2InviaMail, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxLeak2EseguiComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeEXEComando));
				
				textBoxLeak2Testo.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxLeak2Comando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownLeak2TempoComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxLeak2Comando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownLeak2TempoComando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxLeak2Comando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownLeak2TempoComando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownLeak2Inib, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeRiarmo));

                conf.Leak2 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeDest));
                #endregion
				#region Leak3
				// Leak 3 repeats the layout under keyCfgLeak3.
				decodeCmb(ref comboBoxLeak3Enable, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownLeak3Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxLeak3InviaSms, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeSms));

				decodeChk(ref checkBoxLeak3InviaMail, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxLeak3EseguiComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeEXEComando));
				
				textBoxLeak3Testo.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxLeak3Comando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownLeak3TempoComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxLeak3Comando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownLeak3TempoComando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxLeak3Comando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownLeak3TempoComando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownLeak3Inib, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeRiarmo));

                conf.Leak3 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeDest));
				#endregion
				#region Leak4
				// Leak 4 repeats the layout under keyCfgLeak4.
				decodeCmb(ref comboBoxLeak4Enable, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeEnable));

				decodeNum(ref numericUpDownLeak4Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxLeak4InviaSms, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeSms));

				decodeChk(ref checkBoxLeak4InviaMail, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxLeak4EseguiComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeEXEComando));
				
				textBoxLeak4Testo.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxLeak4Comando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownLeak4TempoComando, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxLeak4Comando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownLeak4TempoComando2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxLeak4Comando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownLeak4TempoComando3, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownLeak4Inib, leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeRiarmo));

                conf.Leak4 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeDest));
				#endregion
				#endregion
				
				#region Contaore
				#region Hours1
				// Hour-counter sections read keyAllarmeTipo into a combo named LogicaAl. They also
				// end with an extra check box from keyResetContaore after the destination.
				decodeCmb(ref comboBoxHours1EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxHours1LogicaAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownHours1Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxHours1InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeSms));

				decodeChk(ref checkBoxHours1InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxHours1EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeEXEComando));
				
				textBoxHours1TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxHours1ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownHours1TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxHours1Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownHours1TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxHours1Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownHours1TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownHours1InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeRiarmo));

                // The destination is stored in conf.Hours1 before the reset flag is read. The
                // order of these two reads matches the other hour-counter sections.
                conf.Hours1 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeDest));
				
				// Only hour-counter sections read keyResetContaore; none of the other alarm groups
				// has a reset flag.
				decodeChk(ref checkBoxResetHours1, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours1, keys.keyResetContaore));
				#endregion
				#region Hours2
				// Hour counter 2 repeats hour counter 1 under keyCfgHours2.
				decodeCmb(ref comboBoxHours2EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxHours2LogicaAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownHours2Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxHours2InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeSms));

				decodeChk(ref checkBoxHours2InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxHours2EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeEXEComando));
				
				textBoxHours2TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxHours2ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownHours2TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxHours2Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownHours2TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxHours2Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownHours2TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownHours2InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeRiarmo));

                conf.Hours2 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeDest));
				
				decodeChk(ref checkBoxResetHours2, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours2, keys.keyResetContaore));
				#endregion
				#region Hours3
				// Hour counter 3 repeats the layout under keyCfgHours3.
				decodeCmb(ref comboBoxHours3EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxHours3LogicaAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownHours3Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxHours3InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeSms));

				decodeChk(ref checkBoxHours3InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxHours3EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeEXEComando));
				
				textBoxHours3TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxHours3ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownHours3TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxHours3Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownHours3TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxHours3Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownHours3TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownHours3InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeRiarmo));

                conf.Hours3 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeDest));
				
				decodeChk(ref checkBoxResetHours3, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours3, keys.keyResetContaore));
				#endregion
				#region Hours4
				// Hour counter 4 repeats the layout under keyCfgHours4.
				decodeCmb(ref comboBoxHours4EnableAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeEnable));

				decodeCmb(ref comboBoxHours4LogicaAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeTipo));

				decodeNum(ref numericUpDownHours4Soglia, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeSoglia));

				decodeChk(ref checkBoxHours4InviaSmsAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeSms));

				decodeChk(ref checkBoxHours4InviaMailAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeMail));
				
				decodeChk(ref checkBoxHours4EseguiComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeEXEComando));
				
				textBoxHours4TestoAl.Text = leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeTesto);

				decodeCmb(ref comboBoxHours4ComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm));
				
				decodeNum(ref numericUpDownHours4TempoComandoAl, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime));
				
				decodeCmb(ref comboBoxHours4Comando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm2));
				
				decodeNum(ref numericUpDownHours4TempoComando2Al, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxHours4Comando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownHours4TempoComando3Al, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownHours4InibAl, leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeRiarmo));

                conf.Hours4 = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeDest));
				
				decodeChk(ref checkBoxResetHours4, leggichiave.xmlRead (keys.keyConf, keys.keyCfgHours4, keys.keyResetContaore));
				#endregion
				#endregion
				
				#region ModBus
				#region RS485_1
				// Both serial ports read the same six items (enable, baud, stop bits, parity,
				// timeout, delay) and differ only by section key, keyRS485_1 or keyRS485_2. Baud,
				// stop bits and parity are combos; timeout and delay are spinners.
				decodeCmb(ref comboBoxRS485_1_abilitazione, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_1, keys.keyAbilita));

				decodeCmb(ref comboBoxRS485_1_BAUD, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_1, keys.keyBaud));
				
				decodeCmb(ref comboBoxRS485_1_stopbit, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_1, keys.keystopbit));

				decodeCmb(ref comboBoxRS485_1_parity, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_1, keys.keyparity));
				
				decodeNum(ref numericUpDownRS485_1_timeout, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_1, keys.keytimeout));

				decodeNum(ref numericUpDownRS485_1_delay, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_1, keys.keydelay));
				#endregion
				#region RS485_2
				decodeCmb(ref comboBoxRS485_2_abilitazione, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_2, keys.keyAbilita));

				decodeCmb(ref comboBoxRS485_2_BAUD, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_2, keys.keyBaud));
				
				decodeCmb(ref comboBoxRS485_2_stopbit, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_2, keys.keystopbit));

				decodeCmb(ref comboBoxRS485_2_parity, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_2, keys.keyparity));
				
				decodeNum(ref numericUpDownRS485_2_timeout, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_2, keys.keytimeout));

				decodeNum(ref numericUpDownRS485_2_delay, leggichiave.xmlRead (keys.keyConf, keys.keyRS485_2, keys.keydelay));
				#endregion
				
				// The Modbus read list is loaded by conf only after both ports' settings are in
				// the controls. A false result aborts with the Modbus message, and the grids built
				// at the end are then skipped as well.
				if (!conf.readXmlModbus(leggichiave))
				{
					throw new LetturaFileException(Resources.ErrReadModbus);
				}
				#endregion
				
				#region Timer
				// Timers are read with the expected counts of periodic and calendar timers
				// supplied by the form. A false result from this call is the only failure in the
				// method that triggers a recovery step before throwing.
				if (!conf.readXmlTimer(leggichiave, numTimerPeriodici, numTimerCalendari))
				{
					// Before the error is raised, conf's timers are re-initialised to the
					// configured counts. After a failed timer read, conf therefore holds a fresh
					// timer set rather than whatever the failed read left behind.
					conf.initializeTimers(numTimerPeriodici, numTimerCalendari);
					throw new LetturaFileException(Resources.ErrReadTimer);
				}
				// readLogTimer runs only after the timer read succeeds, since the throw above
				// skips it.
				readLogTimer();
				#endregion
				
				#region RingCommand
				// The ring-command section reads enable and three commands with the item keys
				// keyExeComm1 to keyExeComm3. Their times, however, reuse the alarm item keys
				// keyAllarmeCommTime, CommTime2 and CommTime3.
				decodeCmb(ref comboBoxEnableRing, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyAbilitazione));

				decodeCmb(ref comboBoxRingCommand1, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyExeComm1));

				decodeNum(ref numericUpDownRingCommand1Time, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime));

				decodeCmb(ref comboBoxRingCommand2, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyExeComm2));

				decodeNum(ref numericUpDownRingCommand2Time, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime2));

				decodeCmb(ref comboBoxRingCommand3, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyExeComm3));

				decodeNum(ref numericUpDownRingCommand3Time, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime3));

				// The acknowledgement settings (ring, SMS, duration) are read from the same
				// keyRingCommand section after the three commands.
				decodeCmb(ref comboBoxAckRing, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyAckRing));
				
				decodeCmb(ref comboBoxAckSms, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyAckSms));

				decodeNum(ref numericUpDownDurataAck, leggichiave.xmlRead (keys.keyConf, keys.keyRingCommand, keys.keyAckRingDurata));
				#endregion

                #region FastCommand
                // The sixteen fast-command combos ComboBoxFast0 to ComboBoxFast15 map one to one
                // to keyFast0 to keyFast15 under keyFastCommand.
                decodeCmb(ref ComboBoxFast0, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast0));

                decodeCmb(ref ComboBoxFast1, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast1));

                decodeCmb(ref ComboBoxFast2, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast2));

                decodeCmb(ref ComboBoxFast3, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast3));

                decodeCmb(ref ComboBoxFast4, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast4));

                decodeCmb(ref ComboBoxFast5, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast5));

                decodeCmb(ref ComboBoxFast6, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast6));

                decodeCmb(ref ComboBoxFast7, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast7));

                decodeCmb(ref ComboBoxFast8, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast8));

                decodeCmb(ref ComboBoxFast9, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast9));

                decodeCmb(ref ComboBoxFast10, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast10));

                decodeCmb(ref ComboBoxFast11, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast11));

                decodeCmb(ref ComboBoxFast12, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast12));

                decodeCmb(ref ComboBoxFast13, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast13));

                decodeCmb(ref ComboBoxFast14, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast14));

                decodeCmb(ref ComboBoxFast15, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast15));

                // The two fast-output times are numbered differently from their keys: keyFastTime0
                // feeds NumUpDownTempoFastOut1, and keyFastTime1 feeds NumUpDownTempoFastOut2.
                decodeNum(ref NumUpDownTempoFastOut1, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFastTime0));

                decodeNum(ref NumUpDownTempoFastOut2, leggichiave.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFastTime1));
                #endregion

                #region Caldaia
                // The boiler section mixes unit, sensor, alarm delay, comfort enable, comfort
                // temperature and hysteresis, and switch-on and switch-off commands with their
                // times. All of it is read from keyCaldaia.
                decodeCmb(ref comboBoxUnitaMisuraCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyUnit));

                decodeCmb(ref comboBoxSensoreCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keySensore));

                // The boiler alarm delay reuses keyDelayAllarme, and comfort enable reuses
                // keyAbilitazione, the same item keys used by the analog inputs and the ring
                // command under their own sections.
                decodeNum(ref numericUpDownFiltroAllarmeCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyDelayAllarme));

                decodeCmb(ref comboBoxComfortEnableCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyAbilitazione));

                decodeNum(ref numericUpDownTempComfortCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyTempComfort));

                decodeNum(ref numericUpDownIsteresiComfortCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyIsteresiComfort));

                decodeCmb(ref comboBoxComandoAccensioneCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoAccensione));

                // The switch-on and switch-off times go into spinners named Tcomfort1 and
                // Tcomfort2, read from keyComandoAccensioneTime and keyComandoSpegnimentoTime
                // respectively.
                decodeNum(ref numericUpDownTempoComandoTcomfort1, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoAccensioneTime));

                decodeCmb(ref comboBoxComandoSpegnimentoCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoSpegnimento));

                decodeNum(ref numericUpDownTempoComandoTcomfort2, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoSpegnimentoTime));
                #endregion

                #region TempMax
                // The boiler maximum-temperature alarm uses the common alarm item keys under
                // keyCaldaiaMax and has no re-arm or return-to-normal fields.
                decodeCmb(ref comboBoxTMaxEnableCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeEnable));

                decodeNum(ref numericUpDownTMaxSogliaCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeSoglia));

                decodeChk(ref checkBoxTMaxInviaSmsCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeSms));

                decodeChk(ref checkBoxTMaxInviaMailCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeMail));

                decodeChk(ref checkBoxTMaxExeCom1Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeEXEComando));

                textBoxTMaxTestoCaldaia.Text = leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeTesto);

                decodeCmb(ref comboBoxTMaxComando1Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm));

                decodeNum(ref numericUpDownTMaxTempoComando1Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime));

                decodeCmb(ref comboBoxTMaxComando2Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm2));

                decodeNum(ref numericUpDownTMaxTempoComando2Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxTMaxComando3Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownTMaxTempoComando3Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime3));

                // Boiler hysteresis is read with keyIsteresi, not the keyAllarmeIst item used by
                // the analog alarms.
                decodeNum(ref numericUpDownTMaxIsteresiCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyIsteresi));

                // The maximum-temperature destination is kept in conf.TempMax.
                conf.TempMax = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeDest));
                #endregion

                #region TempMin
                // The boiler minimum-temperature alarm mirrors the maximum one under
                // keyCaldaiaMin, with its destination in conf.TempMin.
                decodeCmb(ref comboBoxTMinEnableCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeEnable));

                decodeNum(ref numericUpDownTMinSogliaCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeSoglia));

                decodeChk(ref checkBoxTMinInviaSmsCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeSms));

                decodeChk(ref checkBoxTMinInviaMailCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeMail));

                decodeChk(ref checkBoxTMinExeCom1Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeEXEComando));

                textBoxTMinTestoCaldaia.Text = leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeTesto);

                decodeCmb(ref comboBoxTMinComando1Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm));

                decodeNum(ref numericUpDownTMinTempoComando1Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime));

                decodeCmb(ref comboBoxTMinComando2Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm2));

                decodeNum(ref numericUpDownTMinTempoComando2Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime2));

                decodeCmb(ref comboBoxTMinComando3Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm3));

                decodeNum(ref numericUpDownTMinTempoComando3Caldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime3));

                decodeNum(ref numericUpDownTMinIsteresiCaldaia, leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyIsteresi));

                conf.TempMin = decodeUINT32(leggichiave.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeDest));
                #endregion
				
				#region Riempimento di Comodo
				
				// The grids are rebuilt last, after every conf.readXml* call. An exception
				// anywhere above skips all of them, and they keep their previous contents. Numbers
				// and mail addresses use the same builder with different lists from conf.
				conf.buildDataGridViewContatti (dataGridViewNumeri, conf.phoneNum);
				
				conf.buildDataGridViewContatti (dataGridViewMail, conf.mailAdd);
				
				// The log-variable grid receives both the variable list and the Modbus read list,
				// so it must be built after readXmlModbus has run above.
				conf.buildDataGridViewLogVariabili(dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
				
				conf.buildDataGridViewReadModbus(dataGridViewReadModbus, conf.readModbus);
				
				// The timer grid is passed by ref and takes no list argument, so its builder works
				// from conf's own timer state set by readXmlTimer.
				conf.buildDataGridViewTimer(ref dataGridViewTimers);
				
				#endregion
				
				// Reaching this return means every read and every grid build completed without an
				// exception.
				return true;
			} catch (Exception exy) {
				// Only the message text is kept, so the exception type, whether a
				// LetturaFileException thrown above or one from a helper, is not passed on to the
				// caller.
				errMessage = exy.Message;
				// A false result can follow a partial load. Controls and conf fields set before
				// the failing step keep their new values, and the SIM book stays cleared.
				return false;
			}
		}
		#endregion
    }
}
