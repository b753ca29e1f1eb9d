using System;
using System.Windows.Forms;
using System.Drawing;
using Easy_MyAlarm2.Properties;
using static Easy_MyAlarm2.keys;

namespace Easy_MyAlarm2
{
	public partial class procedura_guidata : System.Windows.Forms.Form
	{
		
		// salvataggio del file di configurazione in formato XML
		bool writeConfigurazioneXml(string f)
		{
			// One try wraps the whole save: the constructor, every write, the three conf helpers,
			// the final Save and the success dialog. Any exception of any type raised in here ends
			// in the catch, so the caller gets true or false rather than an exception from the
			// writing itself.
			try{
			
				// GetExecutingAssembly is the assembly that contains this method, so the version
				// follows this program's own build.
				Version versione = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version;
				string strVersione = string.Format("{0}.{1}{2}", versione.Major, versione.Minor, versione.Build);
				string radice = "My-Alarm2_";
				// With the example above, the name passed here is "My-Alarm2_2.35". It comes from
				// the running assembly, not from anything the user chose, so any code that
				// compares against this name has to build it the same way. The path f is passed
				// straight through, and any exception raised while opening it lands in the catch
				// below.
				clsXml ConfXml = new clsXml(f, radice + strVersione, true);
				
				// Every entry sits under keyConf and a section key. Combo boxes go through
				// encodeCmb, spinners through encodeNum and checkboxes through encodeChk, while
				// text boxes are written raw. Controls are passed by ref, which C# allows because
				// they are fields; turning one into a property would stop these lines compiling.
				ConfXml.xmlWrite(keyConf, keySim, keycomboTipoSIM							, encodeCmb(ref comboTipoSIM), true);
				ConfXml.xmlWrite(keyConf, keySim, keycomboPinAbilSIM						, encodeCmb(ref comboPinAbilSIM), true);
				// The PIN is stored exactly as typed. This method checks neither its length nor
				// its characters.
				ConfXml.xmlWrite(keyConf, keySim, keytextPinCodeSIM							, textPinCodeSIM.Text, true);
				ConfXml.xmlWrite(keyConf, keySim, keycomboOperatoreSIM						, encodeCmb(ref comboOperatoreSIM), true);
				ConfXml.xmlWrite(keyConf, keySim, keycomboBoxEnableSimEstesa				, encodeCmb(ref comboBoxEnableSimEstesa), true);
				ConfXml.xmlWrite(keyConf, keyGprs, keycomboGprsAbilSIM						, encodeCmb(ref comboGprsAbilSIM), true);
				// APN, user and password are stored as raw text under keyGprs, not under keySim.
				ConfXml.xmlWrite(keyConf, keyGprs, keytxtApnGprsSIM							, txtApnGprsSIM.Text, true);
				ConfXml.xmlWrite(keyConf, keyGprs, keytxtApnGprsUserSIM						, txtApnGprsUserSIM.Text, true);
				ConfXml.xmlWrite(keyConf, keyGprs, keytxtApnGprsPasswordSIM					, txtApnGprsPasswordSIM.Text, true);
				// The credit section mixes raw text (number, SMS text, service centre) with a
				// single encoded combo for the mode.
				ConfXml.xmlWrite(keyConf, keyCredito, keytxtCreditoNumSIM					, txtCreditoNumSIM.Text, true);
				ConfXml.xmlWrite(keyConf, keyCredito, keycomboCreditModeSIM					, encodeCmb(ref comboCreditModeSIM), true);
				ConfXml.xmlWrite(keyConf, keyCredito, keytxtCreditSmsSIM					, txtCreditSmsSIM.Text, true);
				ConfXml.xmlWrite(keyConf, keyCredito, keytxtCentroServiziSIM				, txtCentroServiziSIM.Text, true);
				ConfXml.xmlWrite(keyConf, keyRidireziona, keycomboRidirezionaSIM			, encodeCmb(ref comboRidirezionaSIM), true);

				ConfXml.xmlWrite(keyConf, keyReportError, keycomboBoxErrorReport			, encodeCmb(ref comboBoxErrorReport), true);
								
				// In the mail section several key names don't match their controls.
				// keyTextBoxEmailzgprs2 holds TextBoxMailAddress, keyTextBoxSMTP holds
				// TextBoxSMTPserver and keyTextBoxPop3 holds TextBoxPOPserver. Renaming a control
				// has to leave its key unchanged.
				ConfXml.xmlWrite(keyConf, keyMail, keyComboBoxEnableSupportoEmail			, encodeCmb(ref ComboBoxEnableSupportoEmail), true);
				ConfXml.xmlWrite(keyConf, keyMail, keycomboBoxMailAutenticazione			, encodeCmb(ref comboBoxMailAutenticazione), true);
				ConfXml.xmlWrite(keyConf, keyMail, keyTextBoxEmailzgprs2					, TextBoxMailAddress.Text, true);
				ConfXml.xmlWrite(keyConf, keyMail, keyTextBoxSMTP							, TextBoxSMTPserver.Text, true);
				// SMTP and POP each have their own port, written as spinner values through
				// encodeNum.
				ConfXml.xmlWrite(keyConf, keyMail, keynumericUpDownSMTPporta				, encodeNum(ref numericUpDownSMTPporta), true);
				ConfXml.xmlWrite(keyConf, keyMail, keyTextBoxSMTPuser						, TextBoxSMTPuser.Text, true);
				ConfXml.xmlWrite(keyConf, keyMail, keyTextBoxSMTPpassword					, TextBoxSMTPpassword.Text, true);
				ConfXml.xmlWrite(keyConf, keyMail, keyTextBoxPop3							, TextBoxPOPserver.Text, true);			
				ConfXml.xmlWrite(keyConf, keyMail, keynumericUpDownPOPporta					, encodeNum(ref numericUpDownPOPporta), true);
				ConfXml.xmlWrite(keyConf, keyMail, keyTextBoxPOPuser						, TextBoxPOPuser.Text, true);
				ConfXml.xmlWrite(keyConf, keyMail, keyTextBoxPOPpassword					, TextBoxPOPpassword.Text, true);
				
				// FTP keys follow the same loose naming. keynumericUpDownFtpPort holds
				// numericUpDownFTPporta, and keytextBoxFtpUser and keytextBoxFtpPass hold
				// textBoxFTPuser and textBoxFTPpassword.
				ConfXml.xmlWrite(keyConf, keyFtp, keytextBoxPrefissoFile					, textBoxPrefissoFile.Text, true);
				ConfXml.xmlWrite(keyConf, keyFtp, keytextBoxCartellaFTP						, textBoxCartellaFTP.Text, true);
				ConfXml.xmlWrite(keyConf, keyFtp, keycomboBoxFtpAbilita						, encodeCmb(ref comboBoxFtpAbilita), true);
				ConfXml.xmlWrite(keyConf, keyFtp, keytextBoxFTPaddress						, textBoxFTPaddress.Text, true);
				ConfXml.xmlWrite(keyConf, keyFtp, keynumericUpDownFtpPort					, encodeNum(ref numericUpDownFTPporta), true);
				ConfXml.xmlWrite(keyConf, keyFtp, keytextBoxFtpUser							, textBoxFTPuser.Text, true);
				ConfXml.xmlWrite(keyConf, keyFtp, keytextBoxFtpPass							, textBoxFTPpassword.Text, true);
				
				// conf writes the contacts into the same document, between the FTP and weighing
				// entries. A false return becomes ScritturaFileException so it goes through the
				// single catch below. Nothing after this point is written, and the explicit Save
				// near the end is skipped. The same pattern guards saveXmlVarLog and saveXmlTimer.
				if(!conf.saveXmlContatti(ConfXml))
					throw new Exceptions.ScritturaFileException(Resources.ErrSaveRubrica);
		
				// pesature nella voce degli ingressi...
				ConfXml.xmlWrite(keyConf, keyPesaturaIn1, keyTipoDigIn						, encodeCmb(ref comboBoxTipoDigIn), true);
				// Only section 1 carries keyTipoDigIn, written just above. Sections 2 to 4 hold
				// only the enable flag and the weight. The two leaf keys repeat, and the control
				// suffix _1 to _4 goes with keyPesaturaIn1 to keyPesaturaIn4.
				ConfXml.xmlWrite(keyConf, keyPesaturaIn1, keycomboBoxPesatura_abil			, encodeCmb(ref comboBoxPesatura_abil_1), true);
				ConfXml.xmlWrite(keyConf, keyPesaturaIn1, keynumericUpDownPesoVal			, encodeNum(ref numericUpDownPesoVal_1), true);				
				ConfXml.xmlWrite(keyConf, keyPesaturaIn2, keycomboBoxPesatura_abil			, encodeCmb(ref comboBoxPesatura_abil_2), true);
				ConfXml.xmlWrite(keyConf, keyPesaturaIn2, keynumericUpDownPesoVal			, encodeNum(ref numericUpDownPesoVal_2), true);				
				ConfXml.xmlWrite(keyConf, keyPesaturaIn3, keycomboBoxPesatura_abil			, encodeCmb(ref comboBoxPesatura_abil_3), true);
				ConfXml.xmlWrite(keyConf, keyPesaturaIn3, keynumericUpDownPesoVal			, encodeNum(ref numericUpDownPesoVal_3), true);				
				ConfXml.xmlWrite(keyConf, keyPesaturaIn4, keycomboBoxPesatura_abil			, encodeCmb(ref comboBoxPesatura_abil_4), true);
				ConfXml.xmlWrite(keyConf, keyPesaturaIn4, keynumericUpDownPesoVal			, encodeNum(ref numericUpDownPesoVal_4), true);		
				
				// data ed ora e orario solare/legale
				ConfXml.xmlWrite(keyConf, keyData, keyGiorno								, encodeNum(ref NumUpDownDay), true);
				// Day, month and year are separate entries, and this method does not cross-check
				// them: day 31 with month 2 is written as it is.
				ConfXml.xmlWrite(keyConf, keyData, keyMese									, encodeNum(ref NumUpDownMonth), true);
				ConfXml.xmlWrite(keyConf, keyData, keyAnno									, encodeNum(ref NumUpDownYear), true);
				ConfXml.xmlWrite(keyConf, keyData, keyOra									, encodeNum(ref NumUpDownHour), true);
				ConfXml.xmlWrite(keyConf, keyData, keyMinuti								, encodeNum(ref NumUpDownMinute), true);
				ConfXml.xmlWrite(keyConf, keyData, keySecondi								, encodeNum(ref NumUpDownSecond), true);
				// Daylight saving and the GMT offset are stored as combo selections, not as
				// numbers.
				ConfXml.xmlWrite(keyConf, keyData, keyLegale								, encodeCmb(ref ComboBoxOraLegale), true);
				ConfXml.xmlWrite(keyConf, keyData, keyComboBoxGMT							, encodeCmb(ref ComboBoxGMT), true);
				
				// syncro
				ConfXml.xmlWrite(keyConf, keySynchro, keySyncModo							, encodeCmb(ref ComboBoxClockSync), true);
				// The sync period is a combo selection through encodeCmb, not a spinner value.
				ConfXml.xmlWrite(keyConf, keySynchro, keySyncPeriod							, encodeCmb(ref ComboBoxClockSyncTime), true);
				
				// coordinate gps
				ConfXml.xmlWrite(keyConf, keyGps, keyTipo									, encodeCmb(ref comboBoxInserireCoord), true);
				// Latitude and longitude are written whatever comboBoxInserireCoord holds, so the
				// spinner values are stored in every mode.
				ConfXml.xmlWrite(keyConf, keyGps, keyLatitudine								, encodeNum(ref numericUpDownLatitudine), true);
				ConfXml.xmlWrite(keyConf, keyGps, keyLongitudine							, encodeNum(ref numericUpDownLongitudine), true);
				
				// logger
				ConfXml.xmlWrite(keyConf, keyLog, keyAbilita								, encodeCmb(ref ComboBoxEnableLogger), true);
				// The logger's enable flag, written above, is under keyAbilita rather than
				// keyAllarmeEnable as in the alarm sections.
				ConfXml.xmlWrite(keyConf, keyLog, keyTempoAcquis							, encodeNum(ref NumericUpDownTempoAcquisizioneLogger), true);
				// This is the one entry in the logger section not read from a control: it comes
				// from conf.LogDest through encodeUINT32. Whatever last set conf.LogDest is what
				// gets saved. Every keyAllarmeDest below follows the same rule, each from its own
				// conf property.
				ConfXml.xmlWrite(keyConf, keyLog, keyDestinatariLog							, encodeUINT32(conf.LogDest), true);
				// Each delivery route (FTP, SMS, mail, SD) has its own checkbox entry, and all
				// four are written every time, ticked or not.
				ConfXml.xmlWrite(keyConf, keyLog, keycheckBoxInvioFtp						, encodeChk(ref checkBoxInvioFtp), true);
				ConfXml.xmlWrite(keyConf, keyLog, keycheckBoxSmsLog							, encodeChk(ref checkBoxSmsLog), true);
				ConfXml.xmlWrite(keyConf, keyLog, keycheckBoxInvioMail						, encodeChk(ref checkBoxInvioMail), true);
				ConfXml.xmlWrite(keyConf, keyLog, keycheckBoxSaveSd							, encodeChk(ref checkBoxSaveSd), true);
				
				// In this method, this is the only place the log-variable grid is handed to conf.
				// Keep it before saveXmlVarLog, which receives only ConfXml and not the grid.
				conf.sincronizzaLog(dataGridViewLogVariabili);
				
				// Written right after the sync above. On false, the exception skips everything
				// from the analog inputs onward.
				if(!conf.saveXmlVarLog(ConfXml))
					throw new Exceptions.ScritturaFileException(Resources.errSaveVarLog);
				
				// analogico 1
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyComboBoxInAnTipo					, encodeCmb(ref ComboBoxInAn1Tipo), true);
				// keyDecimaliScala, a few lines below, comes from the spinner named
				// NumericUpDownInAn1FondoScalaTecnico1Decimali, not from a control with "Decimali"
				// at the start of its name.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyMediaMobile						, encodeCmb(ref comboBoxInAn1MediaMobile), true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyAbilitaScalatura					, encodeCmb(ref comboBoxAbilitaScalaturaAnIn1), true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyDecimaliScala						, encodeNum(ref NumericUpDownInAn1FondoScalaTecnico1Decimali), true);							
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyDelayAllarme						, encodeNum(ref numericUpDownAnIn1DelayAlarm), true);
				// The four range spinners are written as independent entries. The pool section
				// reuses these same four key names for its own ampere and degree ranges.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyFondoScala1						, encodeNum(ref NumericUpDownInAn1FondoScala1), true);			
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyFondoScala2						, encodeNum(ref NumericUpDownInAn1FondoScala2), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyFondoScalaTecnico1				, encodeNum(ref NumericUpDownInAn1FondoScalaTecnico1), true);			
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyFondoScalaTecnico2				, encodeNum(ref NumericUpDownInAn1FondoScalaTecnico2), true);
				// The unit is written here as raw text. The boiler and pool sections write the
				// same keyUnit through encodeCmb from a combo box, so the form of the value under
				// keyUnit depends on the section.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1, keyUnit								, textBoxInAn1NomeUnitaTec.Text, true);		// unità tecniche
				
				// Each analog threshold section writes, in this order: enable, threshold, SMS,
				// mail and command flags, text, three command/time pairs, hysteresis, re-arm
				// value, destinations, return flag, return text and re-arm type. The leaf keys
				// repeat in every section, and only the section key tells them apart. The
				// section/key pair must therefore match exactly what is read back.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn1EnableAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn1SogliaAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeSms					, encodeChk(ref CheckBoxInAn1InvioSmsAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeMail					, encodeChk(ref CheckBoxInAn1InvioMailAlHigh), true);
				// keyAllarmeEXEComando takes CheckBoxComandoInAn1AlHigh, whose word order differs
				// from the SMS and mail boxes beside it.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn1AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeTesto					, TextBoxInAn1TestoAlHigh.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn1ComandoAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn1ComandoTimerAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn1Comando2AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn1ComandoTimer2AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn1Comando3AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn1ComandoTimer3AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeIst					, encodeNum(ref NumericUpDownInAn1IsteresiAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn1RiarmoAlHigh), true);				
				// Destinations come from conf.AnIn1High, not from a control. Each of the four
				// threshold sections of this input has its own conf property.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeDest					, encodeUINT32(conf.AnIn1High), true);				
				// The return flag here is a checkbox; the digital inputs store the same key from a
				// combo.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn1High), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyAllarmeTestoRientro			, textBoxRientroInAn1High.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn1High, keyRiarmoTipo					, encodeCmb(ref comboBoxInAn1RiarmoAlHigh), true);		
				
				// The Low section has no keyAllarmeIst entry. Only High and Max write a
				// hysteresis, so Low and Min hold 17 entries against 18 for High and Max.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn1EnableAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn1SogliaAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeSms						, encodeChk(ref CheckBoxInAn1InvioSmsAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeMail					, encodeChk(ref CheckBoxInAn1InvioMailAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn1AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeTesto					, TextBoxInAn1TestoAlLow.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn1ComandoAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn1ComandoTimerAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn1Comando2AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn1ComandoTimer2AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn1Comando3AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn1ComandoTimer3AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn1RiarmoAlLow), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeDest					, encodeUINT32(conf.AnIn1Low), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn1Low), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyAllarmeTestoRientro			, textBoxRientroInAn1Low.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Low, keyRiarmoTipo						, encodeCmb(ref comboBoxInAn1RiarmoAlLow), true);		
				
				// Max repeats the High layout, keyAllarmeIst included, with 18 entries.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn1EnableAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn1SogliaAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeSms						, encodeChk(ref CheckBoxInAn1InvioSmsAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeMail					, encodeChk(ref CheckBoxInAn1InvioMailAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn1AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeTesto					, TextBoxInAn1TestoAlMax.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn1ComandoAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn1ComandoTimerAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn1Comando2AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn1ComandoTimer2AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn1Comando3AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn1ComandoTimer3AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeIst						, encodeNum(ref NumericUpDownInAn1IsteresiAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn1RiarmoAlMax), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeDest					, encodeUINT32(conf.AnIn1Max), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn1Max), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyAllarmeTestoRientro			, textBoxRientroInAn1Max.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Max, keyRiarmoTipo						, encodeCmb(ref comboBoxInAn1RiarmoAlMax), true);		
				
				// Min repeats the Low layout, without keyAllarmeIst, with 17 entries.
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn1EnableAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn1SogliaAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeSms						, encodeChk(ref CheckBoxInAn1InvioSmsAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeMail					, encodeChk(ref CheckBoxInAn1InvioMailAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn1AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeTesto					, TextBoxInAn1TestoAlMin.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn1ComandoAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn1ComandoTimerAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn1Comando2AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn1ComandoTimer2AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn1Comando3AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn1ComandoTimer3AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn1RiarmoAlMin), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeDest					, encodeUINT32(conf.AnIn1Min), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn1Min), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyAllarmeTestoRientro			, textBoxRientroInAn1Min.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn1Min, keyRiarmoTipo						, encodeCmb(ref comboBoxInAn1RiarmoAlMin), true);		
				
				// analogico 2
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyComboBoxInAnTipo					, encodeCmb(ref ComboBoxInAn2Tipo), true);
				// Input 2 writes the same keys in the same order as input 1, with In2 controls and
				// conf.AnIn2 destinations. The two inputs mirror each other entry for entry.
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyMediaMobile						, encodeCmb(ref comboBoxInAn2MediaMobile), true);	
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyAbilitaScalatura					, encodeCmb(ref comboBoxAbilitaScalaturaAnIn2), true);	
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyDecimaliScala						, encodeNum(ref NumericUpDownInAn2FondoScalaTecnico1Decimali), true);					
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyDelayAllarme						, encodeNum(ref numericUpDownAnIn2DelayAlarm), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyFondoScala1						, encodeNum(ref NumericUpDownInAn2FondoScala1), true);			
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyFondoScala2						, encodeNum(ref NumericUpDownInAn2FondoScala2), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyFondoScalaTecnico1				, encodeNum(ref NumericUpDownInAn2FondoScalaTecnico1), true);			
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyFondoScalaTecnico2				, encodeNum(ref NumericUpDownInAn2FondoScalaTecnico2), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2, keyUnit								, textBoxInAn2NomeUnitaTec.Text, true);		// unità tecniche

				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn2EnableAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn2SogliaAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeSms					, encodeChk(ref CheckBoxInAn2InvioSmsAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeMail					, encodeChk(ref CheckBoxInAn2InvioMailAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn2AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeTesto					, TextBoxInAn2TestoAlHigh.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn2ComandoAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn2ComandoTimerAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn2Comando2AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn2ComandoTimer2AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn2Comando3AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn2ComandoTimer3AlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeIst					, encodeNum(ref NumericUpDownInAn2IsteresiAlHigh), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn2RiarmoAlHigh), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeDest					, encodeUINT32(conf.AnIn2High), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn2High), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyAllarmeTestoRientro			, textBoxRientroInAn2High.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn2High, keyRiarmoTipo					, encodeCmb(ref comboBoxInAn2RiarmoAlHigh), true);		
				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn2EnableAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn2SogliaAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeSms						, encodeChk(ref CheckBoxInAn2InvioSmsAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeMail					, encodeChk(ref CheckBoxInAn2InvioMailAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn2AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeTesto					, TextBoxInAn2TestoAlLow.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn2ComandoAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn2ComandoTimerAlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn2Comando2AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn2ComandoTimer2AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn2Comando3AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn2ComandoTimer3AlLow), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn2RiarmoAlLow), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeDest					, encodeUINT32(conf.AnIn2Low), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn2Low), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyAllarmeTestoRientro			, textBoxRientroInAn2Low.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Low, keyRiarmoTipo						, encodeCmb(ref comboBoxInAn2RiarmoAlLow), true);		
				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn2EnableAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn2SogliaAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeSms						, encodeChk(ref CheckBoxInAn2InvioSmsAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeMail					, encodeChk(ref CheckBoxInAn2InvioMailAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn2AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeTesto					, TextBoxInAn2TestoAlMax.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn2ComandoAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn2ComandoTimerAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn2Comando2AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn2ComandoTimer2AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn2Comando3AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn2ComandoTimer3AlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeIst						, encodeNum(ref NumericUpDownInAn2IsteresiAlMax), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn2RiarmoAlMax), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeDest					, encodeUINT32(conf.AnIn2Max), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn2Max), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyAllarmeTestoRientro			, textBoxRientroInAn2Max.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Max, keyRiarmoTipo						, encodeCmb(ref comboBoxInAn2RiarmoAlMax), true);		
				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeEnable					, encodeCmb(ref ComboBoxInAn2EnableAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeSoglia					, encodeNum(ref NumericUpDownInAn2SogliaAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeSms						, encodeChk(ref CheckBoxInAn2InvioSmsAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeMail					, encodeChk(ref CheckBoxInAn2InvioMailAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeEXEComando				, encodeChk(ref CheckBoxComandoInAn2AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeTesto					, TextBoxInAn2TestoAlMin.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeComm					, encodeCmb(ref ComboBoxInAn2ComandoAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeCommTime				, encodeNum(ref numericUpDownInAn2ComandoTimerAlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeComm2					, encodeCmb(ref ComboBoxInAn2Comando2AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeCommTime2				, encodeNum(ref numericUpDownInAn2ComandoTimer2AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeComm3					, encodeCmb(ref ComboBoxInAn2Comando3AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeCommTime3				, encodeNum(ref numericUpDownInAn2ComandoTimer3AlMin), true);
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeRiarmo					, encodeNum(ref NumericUpDownInAn2RiarmoAlMin), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeDest					, encodeUINT32(conf.AnIn2Min), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeEnRientro				, encodeChk(ref checkBoxRientroInAn2Min), true);				
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyAllarmeTestoRientro			, textBoxRientroInAn2Min.Text, true);		
				ConfXml.xmlWrite(keyConf, keyCfgInAn2Min, keyRiarmoTipo						, encodeCmb(ref comboBoxInAn2RiarmoAlMin), true);
				
				// digitale 1
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeEnable					, encodeCmb(ref comboBoxDigIn1EnableAl), true);
				// Digital inputs have a type instead of a threshold, plus a filter, and write 18
				// entries. Inputs 2 to 4 repeat this layout with their own controls and
				// conf.DigIn2 to conf.DigIn4.
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeTipo						, encodeCmb(ref comboBoxDigIn1TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeSms						, encodeChk(ref checkBoxDigIn1InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeMail						, encodeChk(ref checkBoxDigIn1InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeEXEComando				, encodeChk(ref checkBoxDigIn1EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeTesto						, textBoxDigIn1TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeComm						, encodeCmb(ref comboBoxDigIn1ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeCommTime					, encodeNum(ref numericUpDownDigIn1TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeComm2						, encodeCmb(ref comboBoxDigIn1Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDigIn1TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeComm3						, encodeCmb(ref comboBoxDigIn1Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDigIn1TempoComando3Al), true);
				// The filter is a spinner value stored under keyAllarmeFiltro, a key only the
				// digital sections use here.
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeFiltro					, encodeNum(ref numericUpDownDigIn1FiltroAl), true);				
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDigIn1InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeDest						, encodeUINT32(conf.DigIn1), true);
				// For digital inputs, keyAllarmeEnRientro comes from a combo box through
				// encodeCmb. The analog sections store the same key from a checkbox through
				// encodeChk, so the stored form depends on the section.
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeEnRientro					, encodeCmb(ref comboBoxDigIn1EnablRientro), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyAllarmeTestoRientro				, textBoxDigIn1TestoRientro.Text, true);
				// keyAllarmeRiarmo and keyRiarmoTipo both come from controls named with InibAl.
				// The spinner written above gives the value, and this combo gives the type.
				ConfXml.xmlWrite(keyConf, keyCfgDigIn1, keyRiarmoTipo						, encodeCmb(ref comboBoxDigIn1InibAl), true);
								
				// digitale 2
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeEnable					, encodeCmb(ref comboBoxDigIn2EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeTipo						, encodeCmb(ref comboBoxDigIn2TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeSms						, encodeChk(ref checkBoxDigIn2InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeMail						, encodeChk(ref checkBoxDigIn2InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeEXEComando				, encodeChk(ref checkBoxDigIn2EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeTesto						, textBoxDigIn2TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeComm						, encodeCmb(ref comboBoxDigIn2ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeCommTime					, encodeNum(ref numericUpDownDigIn2TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeComm2						, encodeCmb(ref comboBoxDigIn2Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDigIn2TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeComm3						, encodeCmb(ref comboBoxDigIn2Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDigIn2TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeFiltro					, encodeNum(ref numericUpDownDigIn2FiltroAl), true);				
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDigIn2InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeDest						, encodeUINT32(conf.DigIn2), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeEnRientro					, encodeCmb(ref comboBoxDigIn2EnablRientro), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyAllarmeTestoRientro				, textBoxDigIn2TestoRientro.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn2, keyRiarmoTipo						, encodeCmb(ref comboBoxDigIn2InibAl), true);
				
				// digitale 3
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeEnable					, encodeCmb(ref comboBoxDigIn3EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeTipo						, encodeCmb(ref comboBoxDigIn3TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeSms						, encodeChk(ref checkBoxDigIn3InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeMail						, encodeChk(ref checkBoxDigIn3InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeEXEComando				, encodeChk(ref checkBoxDigIn3EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeTesto						, textBoxDigIn3TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeComm						, encodeCmb(ref comboBoxDigIn3ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeCommTime					, encodeNum(ref numericUpDownDigIn3TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeComm2						, encodeCmb(ref comboBoxDigIn3Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDigIn3TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeComm3						, encodeCmb(ref comboBoxDigIn3Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDigIn3TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeFiltro					, encodeNum(ref numericUpDownDigIn3FiltroAl), true);				
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDigIn3InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeDest						, encodeUINT32(conf.DigIn3), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeEnRientro					, encodeCmb(ref comboBoxDigIn3EnablRientro), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyAllarmeTestoRientro				, textBoxDigIn3TestoRientro.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn3, keyRiarmoTipo						, encodeCmb(ref comboBoxDigIn3InibAl), true);
				
				// digitale 4
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeEnable					, encodeCmb(ref comboBoxDigIn4EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeTipo						, encodeCmb(ref comboBoxDigIn4TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeSms						, encodeChk(ref checkBoxDigIn4InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeMail						, encodeChk(ref checkBoxDigIn4InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeEXEComando				, encodeChk(ref checkBoxDigIn4EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeTesto						, textBoxDigIn4TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeComm						, encodeCmb(ref comboBoxDigIn4ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeCommTime					, encodeNum(ref numericUpDownDigIn4TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeComm2						, encodeCmb(ref comboBoxDigIn4Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDigIn4TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeComm3						, encodeCmb(ref comboBoxDigIn4Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDigIn4TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeFiltro					, encodeNum(ref numericUpDownDigIn4FiltroAl), true);				
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDigIn4InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeDest						, encodeUINT32(conf.DigIn4), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeEnRientro					, encodeCmb(ref comboBoxDigIn4EnablRientro), true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyAllarmeTestoRientro				, textBoxDigIn4TestoRientro.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDigIn4, keyRiarmoTipo						, encodeCmb(ref comboBoxDigIn4InibAl), true);
				
				// contatore 1
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeEnable						, encodeCmb(ref comboBoxCont1EnableAl), true);
				// Counters write threshold, flags, text, three command/time pairs, re-arm value
				// and destinations: 14 entries, with no type, return entries or re-arm type.
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeSoglia						, encodeNum(ref numericUpDownCont1Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeSms						, encodeChk(ref checkBoxCont1InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeMail						, encodeChk(ref checkBoxCont1InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeEXEComando					, encodeChk(ref checkBoxCont1EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeTesto						, textBoxCont1TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeComm						, encodeCmb(ref comboBoxCont1ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeCommTime					, encodeNum(ref numericUpDownCont1TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeComm2						, encodeCmb(ref comboBoxCont1Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeCommTime2					, encodeNum(ref numericUpDownCont1TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeComm3						, encodeCmb(ref comboBoxCont1Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeCommTime3					, encodeNum(ref numericUpDownCont1TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeRiarmo						, encodeNum(ref numericUpDownCont1InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont1, keyAllarmeDest						, encodeUINT32(conf.Cont1), true);
				
				// contatore 2
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeEnable						, encodeCmb(ref comboBoxCont2EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeSoglia						, encodeNum(ref numericUpDownCont2Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeSms						, encodeChk(ref checkBoxCont2InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeMail						, encodeChk(ref checkBoxCont2InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeEXEComando					, encodeChk(ref checkBoxCont2EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeTesto						, textBoxCont2TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeComm						, encodeCmb(ref comboBoxCont2ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeCommTime					, encodeNum(ref numericUpDownCont2TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeComm2						, encodeCmb(ref comboBoxCont2Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeCommTime2					, encodeNum(ref numericUpDownCont2TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeComm3						, encodeCmb(ref comboBoxCont2Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeCommTime3					, encodeNum(ref numericUpDownCont2TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeRiarmo						, encodeNum(ref numericUpDownCont2InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont2, keyAllarmeDest						, encodeUINT32(conf.Cont2), true);
				
				// contatore 3
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeEnable						, encodeCmb(ref comboBoxCont3EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeSoglia						, encodeNum(ref numericUpDownCont3Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeSms						, encodeChk(ref checkBoxCont3InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeMail						, encodeChk(ref checkBoxCont3InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeEXEComando					, encodeChk(ref checkBoxCont3EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeTesto						, textBoxCont3TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeComm						, encodeCmb(ref comboBoxCont3ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeCommTime					, encodeNum(ref numericUpDownCont3TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeComm2						, encodeCmb(ref comboBoxCont3Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeCommTime2					, encodeNum(ref numericUpDownCont3TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeComm3						, encodeCmb(ref comboBoxCont3Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeCommTime3					, encodeNum(ref numericUpDownCont3TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeRiarmo						, encodeNum(ref numericUpDownCont3InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont3, keyAllarmeDest						, encodeUINT32(conf.Cont3), true);
				
				// contatore 4
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeEnable						, encodeCmb(ref comboBoxCont4EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeSoglia						, encodeNum(ref numericUpDownCont4Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeSms						, encodeChk(ref checkBoxCont4InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeMail						, encodeChk(ref checkBoxCont4InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeEXEComando					, encodeChk(ref checkBoxCont4EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeTesto						, textBoxCont4TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeComm						, encodeCmb(ref comboBoxCont4ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeCommTime					, encodeNum(ref numericUpDownCont4TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeComm2						, encodeCmb(ref comboBoxCont4Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeCommTime2					, encodeNum(ref numericUpDownCont4TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeComm3						, encodeCmb(ref comboBoxCont4Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeCommTime3					, encodeNum(ref numericUpDownCont4TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeRiarmo						, encodeNum(ref numericUpDownCont4InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgCont4, keyAllarmeDest						, encodeUINT32(conf.Cont4), true);
				
				// totalizzatore 1
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeEnable						, encodeCmb(ref comboBoxTot1EnableAl), true);
				// Totalisers use exactly the counter layout, with the Tot controls and conf.Tot1
				// to conf.Tot4.
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeSoglia						, encodeNum(ref numericUpDownTot1Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeSms							, encodeChk(ref checkBoxTot1InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeMail						, encodeChk(ref checkBoxTot1InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeEXEComando					, encodeChk(ref checkBoxTot1EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeTesto						, textBoxTot1TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeComm						, encodeCmb(ref comboBoxTot1ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeCommTime					, encodeNum(ref numericUpDownTot1TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeComm2						, encodeCmb(ref comboBoxTot1Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeCommTime2					, encodeNum(ref numericUpDownTot1TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeComm3						, encodeCmb(ref comboBoxTot1Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeCommTime3					, encodeNum(ref numericUpDownTot1TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeRiarmo						, encodeNum(ref numericUpDownTot1InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot1, keyAllarmeDest						, encodeUINT32(conf.Tot1), true);
				
				// totalizzatore 2
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeEnable						, encodeCmb(ref comboBoxTot2EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeSoglia						, encodeNum(ref numericUpDownTot2Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeSms							, encodeChk(ref checkBoxTot2InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeMail						, encodeChk(ref checkBoxTot2InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeEXEComando					, encodeChk(ref checkBoxTot2EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeTesto						, textBoxTot2TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeComm						, encodeCmb(ref comboBoxTot2ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeCommTime					, encodeNum(ref numericUpDownTot2TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeComm2						, encodeCmb(ref comboBoxTot2Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeCommTime2					, encodeNum(ref numericUpDownTot2TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeComm3						, encodeCmb(ref comboBoxTot2Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeCommTime3					, encodeNum(ref numericUpDownTot2TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeRiarmo						, encodeNum(ref numericUpDownTot2InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot2, keyAllarmeDest						, encodeUINT32(conf.Tot2), true);
				
				// totalizzatore 3
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeEnable						, encodeCmb(ref comboBoxTot3EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeSoglia						, encodeNum(ref numericUpDownTot3Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeSms							, encodeChk(ref checkBoxTot3InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeMail						, encodeChk(ref checkBoxTot3InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeEXEComando					, encodeChk(ref checkBoxTot3EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeTesto						, textBoxTot3TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeComm						, encodeCmb(ref comboBoxTot3ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeCommTime					, encodeNum(ref numericUpDownTot3TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeComm2						, encodeCmb(ref comboBoxTot3Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeCommTime2					, encodeNum(ref numericUpDownTot3TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeComm3						, encodeCmb(ref comboBoxTot3Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeCommTime3					, encodeNum(ref numericUpDownTot3TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeRiarmo						, encodeNum(ref numericUpDownTot3InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot3, keyAllarmeDest						, encodeUINT32(conf.Tot3), true);
				
				// totalizzatore 4
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeEnable						, encodeCmb(ref comboBoxTot4EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeSoglia						, encodeNum(ref numericUpDownTot4Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeSms							, encodeChk(ref checkBoxTot4InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeMail						, encodeChk(ref checkBoxTot4InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeEXEComando					, encodeChk(ref checkBoxTot4EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeTesto						, textBoxTot4TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeComm						, encodeCmb(ref comboBoxTot4ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeCommTime					, encodeNum(ref numericUpDownTot4TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeComm2						, encodeCmb(ref comboBoxTot4Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeCommTime2					, encodeNum(ref numericUpDownTot4TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeComm3						, encodeCmb(ref comboBoxTot4Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeCommTime3					, encodeNum(ref numericUpDownTot4TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeRiarmo						, encodeNum(ref numericUpDownTot4InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgTot4, keyAllarmeDest						, encodeUINT32(conf.Tot4), true);
				
				// delta 1
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeEnable					, encodeCmb(ref comboBoxDelta1EnableAl), true);
				// Delta sections add a type before the threshold and end with keyRiarmoTipo, for
				// 16 entries.
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeTipo						, encodeCmb(ref comboBoxDelta1TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeSoglia					, encodeNum(ref numericUpDownDelta1Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeSms						, encodeChk(ref checkBoxDelta1InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeMail						, encodeChk(ref checkBoxDelta1InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeEXEComando				, encodeChk(ref checkBoxDelta1EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeTesto						, textBoxDelta1TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeComm						, encodeCmb(ref comboBoxDelta1ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeCommTime					, encodeNum(ref numericUpDownDelta1TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeComm2						, encodeCmb(ref comboBoxDelta1Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDelta1TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeComm3						, encodeCmb(ref comboBoxDelta1Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDelta1TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDelta1InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyAllarmeDest						, encodeUINT32(conf.Delta1), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta1, keyRiarmoTipo						, encodeCmb(ref comboBoxDelta1InibAl), true);
				
				// delta 2
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeEnable					, encodeCmb(ref comboBoxDelta2EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeTipo						, encodeCmb(ref comboBoxDelta2TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeSoglia					, encodeNum(ref numericUpDownDelta2Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeSms						, encodeChk(ref checkBoxDelta2InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeMail						, encodeChk(ref checkBoxDelta2InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeEXEComando				, encodeChk(ref checkBoxDelta2EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeTesto						, textBoxDelta2TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeComm						, encodeCmb(ref comboBoxDelta2ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeCommTime					, encodeNum(ref numericUpDownDelta2TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeComm2						, encodeCmb(ref comboBoxDelta2Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDelta2TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeComm3						, encodeCmb(ref comboBoxDelta2Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDelta2TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDelta2InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyAllarmeDest						, encodeUINT32(conf.Delta2), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta2, keyRiarmoTipo						, encodeCmb(ref comboBoxDelta2InibAl), true);
				
				// delta 3
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeEnable					, encodeCmb(ref comboBoxDelta3EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeTipo						, encodeCmb(ref comboBoxDelta3TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeSoglia					, encodeNum(ref numericUpDownDelta3Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeSms						, encodeChk(ref checkBoxDelta3InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeMail						, encodeChk(ref checkBoxDelta3InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeEXEComando				, encodeChk(ref checkBoxDelta3EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeTesto						, textBoxDelta3TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeComm						, encodeCmb(ref comboBoxDelta3ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeCommTime					, encodeNum(ref numericUpDownDelta3TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeComm2						, encodeCmb(ref comboBoxDelta3Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDelta3TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeComm3						, encodeCmb(ref comboBoxDelta3Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDelta3TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDelta3InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyAllarmeDest						, encodeUINT32(conf.Delta3), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta3, keyRiarmoTipo						, encodeCmb(ref comboBoxDelta3InibAl), true);
				
				// delta 4
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeEnable					, encodeCmb(ref comboBoxDelta4EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeTipo						, encodeCmb(ref comboBoxDelta4TipoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeSoglia					, encodeNum(ref numericUpDownDelta4Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeSms						, encodeChk(ref checkBoxDelta4InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeMail						, encodeChk(ref checkBoxDelta4InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeEXEComando				, encodeChk(ref checkBoxDelta4EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeTesto						, textBoxDelta4TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeComm						, encodeCmb(ref comboBoxDelta4ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeCommTime					, encodeNum(ref numericUpDownDelta4TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeComm2						, encodeCmb(ref comboBoxDelta4Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeCommTime2					, encodeNum(ref numericUpDownDelta4TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeComm3						, encodeCmb(ref comboBoxDelta4Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeCommTime3					, encodeNum(ref numericUpDownDelta4TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeRiarmo					, encodeNum(ref numericUpDownDelta4InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyAllarmeDest						, encodeUINT32(conf.Delta4), true);
				ConfXml.xmlWrite(keyConf, keyCfgDelta4, keyRiarmoTipo						, encodeCmb(ref comboBoxDelta4InibAl), true);
				
				// blackout
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeEnable					, encodeCmb(ref comboBoxBlackoutEnableAl), true);
				// Blackout has its own threshold plus keyRientroAllarmeSoglia for the return, and
				// no keyRiarmoTipo.
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeSoglia					, encodeNum(ref numericUpDownBlackoutSoglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyRientroAllarmeSoglia			, encodeNum(ref numericUpDownRientroBlackoutSoglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeSms						, encodeChk(ref checkBoxBlackoutInviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeMail					, encodeChk(ref checkBoxBlackoutInviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeEXEComando				, encodeChk(ref checkBoxBlackoutEseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeTesto					, textBoxBlackoutTestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeComm					, encodeCmb(ref comboBoxBlackoutComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeCommTime				, encodeNum(ref numericUpDownBlackoutTempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeComm2					, encodeCmb(ref comboBoxBlackoutComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeCommTime2				, encodeNum(ref numericUpDownBlackoutTempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeComm3					, encodeCmb(ref comboBoxBlackoutComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeCommTime3				, encodeNum(ref numericUpDownBlackoutTempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeRiarmo					, encodeNum(ref numericUpDownBlackoutInibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgBlackout, keyAllarmeDest					, encodeUINT32(conf.Blackout), true);
				
				// rientro blackout
				ConfXml.xmlWrite(keyConf, keyCfgRientroBlackout, keyAllarmeEnable			, encodeCmb(ref comboBoxRientroBlackoutEnableAl), true);
				// The return-from-blackout section stores only an enable flag and a text. It
				// writes no destinations or commands of its own.
				ConfXml.xmlWrite(keyConf, keyCfgRientroBlackout, keyAllarmeTesto			, textBoxRientroBlackoutTestoAl.Text, true);
				
				// perdita 1
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeEnable						, encodeCmb(ref comboBoxLeak1Enable), true);
				// Leak controls have no "Al" suffix. The layout is the delta layout without the
				// type entry: threshold, flags, text, three command/time pairs, re-arm value,
				// destinations and re-arm type.
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeSoglia						, encodeNum(ref numericUpDownLeak1Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeSms						, encodeChk(ref checkBoxLeak1InviaSms), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeMail						, encodeChk(ref checkBoxLeak1InviaMail), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeEXEComando					, encodeChk(ref checkBoxLeak1EseguiComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeTesto						, textBoxLeak1Testo.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeComm						, encodeCmb(ref comboBoxLeak1Comando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeCommTime					, encodeNum(ref numericUpDownLeak1TempoComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeComm2						, encodeCmb(ref comboBoxLeak1Comando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeCommTime2					, encodeNum(ref numericUpDownLeak1TempoComando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeComm3						, encodeCmb(ref comboBoxLeak1Comando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeCommTime3					, encodeNum(ref numericUpDownLeak1TempoComando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeRiarmo						, encodeNum(ref numericUpDownLeak1Inib), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyAllarmeDest						, encodeUINT32(conf.Leak1), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak1, keyRiarmoTipo						, encodeCmb(ref comboBoxLeak1Inib), true);
				
				// perdita 2
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeEnable						, encodeCmb(ref comboBoxLeak2Enable), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeSoglia						, encodeNum(ref numericUpDownLeak2Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeSms						, encodeChk(ref checkBoxLeak2InviaSms), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeMail						, encodeChk(ref checkBoxLeak2InviaMail), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeEXEComando					, encodeChk(ref checkBoxLeak2EseguiComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeTesto						, textBoxLeak2Testo.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeComm						, encodeCmb(ref comboBoxLeak2Comando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeCommTime					, encodeNum(ref numericUpDownLeak2TempoComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeComm2						, encodeCmb(ref comboBoxLeak2Comando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeCommTime2					, encodeNum(ref numericUpDownLeak2TempoComando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeComm3						, encodeCmb(ref comboBoxLeak2Comando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeCommTime3					, encodeNum(ref numericUpDownLeak2TempoComando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeRiarmo						, encodeNum(ref numericUpDownLeak2Inib), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyAllarmeDest						, encodeUINT32(conf.Leak2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak2, keyRiarmoTipo						, encodeCmb(ref comboBoxLeak2Inib), true);
				
				// perdita 3
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeEnable						, encodeCmb(ref comboBoxLeak3Enable), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeSoglia						, encodeNum(ref numericUpDownLeak3Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeSms						, encodeChk(ref checkBoxLeak3InviaSms), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeMail						, encodeChk(ref checkBoxLeak3InviaMail), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeEXEComando					, encodeChk(ref checkBoxLeak3EseguiComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeTesto						, textBoxLeak3Testo.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeComm						, encodeCmb(ref comboBoxLeak3Comando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeCommTime					, encodeNum(ref numericUpDownLeak3TempoComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeComm2						, encodeCmb(ref comboBoxLeak3Comando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeCommTime2					, encodeNum(ref numericUpDownLeak3TempoComando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeComm3						, encodeCmb(ref comboBoxLeak3Comando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeCommTime3					, encodeNum(ref numericUpDownLeak3TempoComando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeRiarmo						, encodeNum(ref numericUpDownLeak3Inib), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyAllarmeDest						, encodeUINT32(conf.Leak3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak3, keyRiarmoTipo						, encodeCmb(ref comboBoxLeak3Inib), true);
				
				// perdita 4
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeEnable						, encodeCmb(ref comboBoxLeak4Enable), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeSoglia						, encodeNum(ref numericUpDownLeak4Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeSms						, encodeChk(ref checkBoxLeak4InviaSms), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeMail						, encodeChk(ref checkBoxLeak4InviaMail), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeEXEComando					, encodeChk(ref checkBoxLeak4EseguiComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeTesto						, textBoxLeak4Testo.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeComm						, encodeCmb(ref comboBoxLeak4Comando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeCommTime					, encodeNum(ref numericUpDownLeak4TempoComando), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeComm2						, encodeCmb(ref comboBoxLeak4Comando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeCommTime2					, encodeNum(ref numericUpDownLeak4TempoComando2), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeComm3						, encodeCmb(ref comboBoxLeak4Comando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeCommTime3					, encodeNum(ref numericUpDownLeak4TempoComando3), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeRiarmo						, encodeNum(ref numericUpDownLeak4Inib), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyAllarmeDest						, encodeUINT32(conf.Leak4), true);
				ConfXml.xmlWrite(keyConf, keyCfgLeak4, keyRiarmoTipo						, encodeCmb(ref comboBoxLeak4Inib), true);
				
				// contaore 1
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeEnable					, encodeCmb(ref comboBoxHours1EnableAl), true);
				// The type entry here comes from a combo named with LogicaAl. The section ends
				// with keyResetContaore instead of keyRiarmoTipo.
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeTipo						, encodeCmb(ref comboBoxHours1LogicaAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeSoglia					, encodeNum(ref numericUpDownHours1Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeSms						, encodeChk(ref checkBoxHours1InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeMail						, encodeChk(ref checkBoxHours1InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeEXEComando				, encodeChk(ref checkBoxHours1EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeTesto						, textBoxHours1TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeComm						, encodeCmb(ref comboBoxHours1ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeCommTime					, encodeNum(ref numericUpDownHours1TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeComm2						, encodeCmb(ref comboBoxHours1Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeCommTime2					, encodeNum(ref numericUpDownHours1TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeComm3						, encodeCmb(ref comboBoxHours1Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeCommTime3					, encodeNum(ref numericUpDownHours1TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeRiarmo					, encodeNum(ref numericUpDownHours1InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyAllarmeDest						, encodeUINT32(conf.Hours1), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours1, keyResetContaore					, encodeChk(ref checkBoxResetHours1), true);
				
				// contaore 2
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeEnable					, encodeCmb(ref comboBoxHours2EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeTipo						, encodeCmb(ref comboBoxHours2LogicaAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeSoglia					, encodeNum(ref numericUpDownHours2Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeSms						, encodeChk(ref checkBoxHours2InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeMail						, encodeChk(ref checkBoxHours2InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeEXEComando				, encodeChk(ref checkBoxHours2EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeTesto						, textBoxHours2TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeComm						, encodeCmb(ref comboBoxHours2ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeCommTime					, encodeNum(ref numericUpDownHours2TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeComm2						, encodeCmb(ref comboBoxHours2Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeCommTime2					, encodeNum(ref numericUpDownHours2TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeComm3						, encodeCmb(ref comboBoxHours2Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeCommTime3					, encodeNum(ref numericUpDownHours2TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeRiarmo					, encodeNum(ref numericUpDownHours2InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyAllarmeDest						, encodeUINT32(conf.Hours2), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours2, keyResetContaore					, encodeChk(ref checkBoxResetHours2), true);
				
				// contaore 3
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeEnable					, encodeCmb(ref comboBoxHours3EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeTipo						, encodeCmb(ref comboBoxHours3LogicaAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeSoglia					, encodeNum(ref numericUpDownHours3Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeSms						, encodeChk(ref checkBoxHours3InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeMail						, encodeChk(ref checkBoxHours3InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeEXEComando				, encodeChk(ref checkBoxHours3EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeTesto						, textBoxHours3TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeComm						, encodeCmb(ref comboBoxHours3ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeCommTime					, encodeNum(ref numericUpDownHours3TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeComm2						, encodeCmb(ref comboBoxHours3Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeCommTime2					, encodeNum(ref numericUpDownHours3TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeComm3						, encodeCmb(ref comboBoxHours3Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeCommTime3					, encodeNum(ref numericUpDownHours3TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeRiarmo					, encodeNum(ref numericUpDownHours3InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyAllarmeDest						, encodeUINT32(conf.Hours3), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours3, keyResetContaore					, encodeChk(ref checkBoxResetHours3), true);
				
				// contaore 4
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeEnable					, encodeCmb(ref comboBoxHours4EnableAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeTipo						, encodeCmb(ref comboBoxHours4LogicaAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeSoglia					, encodeNum(ref numericUpDownHours4Soglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeSms						, encodeChk(ref checkBoxHours4InviaSmsAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeMail						, encodeChk(ref checkBoxHours4InviaMailAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeEXEComando				, encodeChk(ref checkBoxHours4EseguiComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeTesto						, textBoxHours4TestoAl.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeComm						, encodeCmb(ref comboBoxHours4ComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeCommTime					, encodeNum(ref numericUpDownHours4TempoComandoAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeComm2						, encodeCmb(ref comboBoxHours4Comando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeCommTime2					, encodeNum(ref numericUpDownHours4TempoComando2Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeComm3						, encodeCmb(ref comboBoxHours4Comando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeCommTime3					, encodeNum(ref numericUpDownHours4TempoComando3Al), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeRiarmo					, encodeNum(ref numericUpDownHours4InibAl), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyAllarmeDest						, encodeUINT32(conf.Hours4), true);
				ConfXml.xmlWrite(keyConf, keyCfgHours4, keyResetContaore					, encodeChk(ref checkBoxResetHours4), true);
				
				// timer
				if(!conf.saveXmlTimer(ConfXml, numTimerPeriodici, numTimerCalendari))
					throw new Exceptions.ScritturaFileException(Resources.ErrSaveTimer);
				// fine timer

				// comando ring
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyAbilitazione					, encodeCmb(ref comboBoxEnableRing), true);
				
				// Commands use keyExeComm1 to keyExeComm3 here, but their times reuse the alarm
				// key names keyAllarmeCommTime, keyAllarmeCommTime2 and keyAllarmeCommTime3. The
				// keyRingCommand section key is all that keeps them apart from the alarm entries.
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyExeComm1						, encodeCmb(ref comboBoxRingCommand1), true);
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyAllarmeCommTime				, encodeNum(ref numericUpDownRingCommand1Time), true);
				
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyExeComm2						, encodeCmb(ref comboBoxRingCommand2), true);
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyAllarmeCommTime2				, encodeNum(ref numericUpDownRingCommand2Time), true);
				
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyExeComm3						, encodeCmb(ref comboBoxRingCommand3), true);
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyAllarmeCommTime3				, encodeNum(ref numericUpDownRingCommand3Time), true);
				
				// keyAckRing and keyAckSms are combos, and the acknowledgement duration below is a
				// spinner.
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyAckRing						, encodeCmb(ref comboBoxAckRing), true);
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyAckSms							, encodeCmb(ref comboBoxAckSms), true);
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyAckRingDurata					, encodeNum(ref numericUpDownDurataAck), true);
				ConfXml.xmlWrite(keyConf, keyRingCommand, keyLogEnable						, encodeChk(ref checkBoxRingLog), true);
				
				// orari in cui è attivo l'allarme ring
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingEnOrari						, encodeCmb(ref comboBoxRingAttivazione), true);
				// Each weekday, Monday to Sunday, gets four separate entries: on hour, on minute,
				// off hour, off minute. A window of 08:30 to 18:00 is stored as 8, 30, 18 and 0.
				// Nothing here checks that on comes before off.
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnOreLun						, encodeNum(ref numericUpDownRingOnOreLun), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnMinLun						, encodeNum(ref numericUpDownRingOnMinutiLun), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffOreLun					, encodeNum(ref numericUpDownRingOffOreLun), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffMinLun					, encodeNum(ref numericUpDownRingOffMinutiLun), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnOreMar						, encodeNum(ref numericUpDownRingOnOreMar), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnMinMar						, encodeNum(ref numericUpDownRingOnMinutiMar), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffOreMar					, encodeNum(ref numericUpDownRingOffOreMar), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffMinMar					, encodeNum(ref numericUpDownRingOffMinutiMar), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnOreMer						, encodeNum(ref numericUpDownRingOnOreMer), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnMinMer						, encodeNum(ref numericUpDownRingOnMinutiMer), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffOreMer					, encodeNum(ref numericUpDownRingOffOreMer), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffMinMer					, encodeNum(ref numericUpDownRingOffMinutiMer), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnOreGio						, encodeNum(ref numericUpDownRingOnOreGio), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnMinGio						, encodeNum(ref numericUpDownRingOnMinutiGio), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffOreGio					, encodeNum(ref numericUpDownRingOffOreGio), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffMinGio					, encodeNum(ref numericUpDownRingOffMinutiGio), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnOreVen						, encodeNum(ref numericUpDownRingOnOreVen), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnMinVen						, encodeNum(ref numericUpDownRingOnMinutiVen), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffOreVen					, encodeNum(ref numericUpDownRingOffOreVen), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffMinVen					, encodeNum(ref numericUpDownRingOffMinutiVen), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnOreSab						, encodeNum(ref numericUpDownRingOnOreSab), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnMinSab						, encodeNum(ref numericUpDownRingOnMinutiSab), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffOreSab					, encodeNum(ref numericUpDownRingOffOreSab), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffMinSab					, encodeNum(ref numericUpDownRingOffMinutiSab), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnOreDom						, encodeNum(ref numericUpDownRingOnOreDom), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOnMinDom						, encodeNum(ref numericUpDownRingOnMinutiDom), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffOreDom					, encodeNum(ref numericUpDownRingOffOreDom), true);
				ConfXml.xmlWrite(keyConf, keyRingOrari, keyRingOffMinDom					, encodeNum(ref numericUpDownRingOffMinutiDom), true);
				
				// fast command 
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast0							, encodeCmb(ref ComboBoxFast0), true);
				// Sixteen combos, keyFast0 to keyFast15, matched by number to ComboBoxFast0 to
				// ComboBoxFast15.
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast1							, encodeCmb(ref ComboBoxFast1), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast2							, encodeCmb(ref ComboBoxFast2), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast3							, encodeCmb(ref ComboBoxFast3), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast4							, encodeCmb(ref ComboBoxFast4), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast5							, encodeCmb(ref ComboBoxFast5), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast6							, encodeCmb(ref ComboBoxFast6), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast7							, encodeCmb(ref ComboBoxFast7), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast8							, encodeCmb(ref ComboBoxFast8), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast9							, encodeCmb(ref ComboBoxFast9), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast10							, encodeCmb(ref ComboBoxFast10), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast11							, encodeCmb(ref ComboBoxFast11), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast12							, encodeCmb(ref ComboBoxFast12), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast13							, encodeCmb(ref ComboBoxFast13), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast14							, encodeCmb(ref ComboBoxFast14), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFast15							, encodeCmb(ref ComboBoxFast15), true);
				
				// Sixteen texts, keyTxtFast0 to keyTxtFast15, matched by number to textBoxFast0 to
				// textBoxFast15.
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast0						, textBoxFast0.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast1						, textBoxFast1.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast2						, textBoxFast2.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast3						, textBoxFast3.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast4						, textBoxFast4.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast5						, textBoxFast5.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast6						, textBoxFast6.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast7						, textBoxFast7.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast8						, textBoxFast8.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast9						, textBoxFast9.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast10						, textBoxFast10.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast11						, textBoxFast11.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast12						, textBoxFast12.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast13						, textBoxFast13.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast14						, textBoxFast14.Text, true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyTxtFast15						, textBoxFast15.Text, true);
		
				// Key numbers start at 0 while the control names start at 1: keyFastTime0 takes
				// NumUpDownTempoFastOut1 and keyFastTime1 takes NumUpDownTempoFastOut2. The combos
				// and text boxes above use the same number on both sides.
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFastTime0						, encodeNum(ref NumUpDownTempoFastOut1), true);
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyFastTime1						, encodeNum(ref NumUpDownTempoFastOut2), true);
				
				// keyStatus is stored in the fast-command section, taken from comboBoxStatusCfg.
				ConfXml.xmlWrite(keyConf, keyFastCommand, keyStatus							, encodeCmb(ref comboBoxStatusCfg), true);
	
				// caldaia
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyUnit								, encodeCmb(ref comboBoxUnitaMisuraCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaia, keySensore							, encodeCmb(ref comboBoxSensoreCaldaia), true);
				// keyDelayAllarme here takes the filter spinner numericUpDownFiltroAllarmeCaldaia.
				// The analog inputs use the same key for their own alarm delay.
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyDelayAllarme						, encodeNum(ref numericUpDownFiltroAllarmeCaldaia), true);
				
				// The comfort settings share the keyCaldaia section. keyAbilitazione is the same
				// key name the ring section uses for its own enable.
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyAbilitazione						, encodeCmb(ref comboBoxComfortEnableCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyTempComfort						, encodeNum(ref numericUpDownTempComfortCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyIsteresiComfort					, encodeNum(ref numericUpDownIsteresiComfortCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyComandoAccensione					, encodeCmb(ref comboBoxComandoAccensioneCaldaia), true);
				// The switch-on time comes from numericUpDownTempoComandoTcomfort1, and the
				// switch-off time, two lines down, from numericUpDownTempoComandoTcomfort2.
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyComandoAccensioneTime				, encodeNum(ref numericUpDownTempoComandoTcomfort1), true);
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyComandoSpegnimento					, encodeCmb(ref comboBoxComandoSpegnimentoCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaia, keyComandoSpegnimentoTime				, encodeNum(ref numericUpDownTempoComandoTcomfort2), true);
				
				// caldaia max
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeEnable					, encodeCmb(ref comboBoxTMaxEnableCaldaia), true);
				// The boiler max and min sections use keyIsteresi rather than keyAllarmeIst and
				// write no re-arm entries. Destinations come from conf.TempMax and conf.TempMin.
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeSoglia					, encodeNum(ref numericUpDownTMaxSogliaCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeSms						, encodeChk(ref checkBoxTMaxInviaSmsCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeMail						, encodeChk(ref checkBoxTMaxInviaMailCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeEXEComando				, encodeChk(ref checkBoxTMaxExeCom1Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeTesto					, textBoxTMaxTestoCaldaia.Text, true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeComm						, encodeCmb(ref comboBoxTMaxComando1Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeCommTime					, encodeNum(ref numericUpDownTMaxTempoComando1Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeComm2					, encodeCmb(ref comboBoxTMaxComando2Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeCommTime2				, encodeNum(ref numericUpDownTMaxTempoComando2Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeComm3					, encodeCmb(ref comboBoxTMaxComando3Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeCommTime3				, encodeNum(ref numericUpDownTMaxTempoComando3Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyIsteresi						, encodeNum(ref numericUpDownTMaxIsteresiCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMax, keyAllarmeDest						, encodeUINT32(conf.TempMax), true);
				
				// caldaia min
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeEnable					, encodeCmb(ref comboBoxTMinEnableCaldaia), true);
				// Min mirrors Max entry for entry, with the TMin controls.
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeSoglia					, encodeNum(ref numericUpDownTMinSogliaCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeSms						, encodeChk(ref checkBoxTMinInviaSmsCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeMail						, encodeChk(ref checkBoxTMinInviaMailCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeEXEComando				, encodeChk(ref checkBoxTMinExeCom1Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeTesto					, textBoxTMinTestoCaldaia.Text, true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeComm						, encodeCmb(ref comboBoxTMinComando1Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeCommTime					, encodeNum(ref numericUpDownTMinTempoComando1Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeComm2					, encodeCmb(ref comboBoxTMinComando2Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeCommTime2				, encodeNum(ref numericUpDownTMinTempoComando2Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeComm3					, encodeCmb(ref comboBoxTMinComando3Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeCommTime3				, encodeNum(ref numericUpDownTMinTempoComando3Caldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyIsteresi						, encodeNum(ref numericUpDownTMinIsteresiCaldaia), true);
				ConfXml.xmlWrite(keyConf, keyCaldaiaMin, keyAllarmeDest						, encodeUINT32(conf.TempMin), true);
				
				// corrente straordinaria
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeEnable					, encodeCmb(ref comboBoxCorrStrEnable), true);
				// This section follows the leak layout. Its command flag comes from
				// checkBoxCorrStrExeAct.
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeSoglia					, encodeNum(ref numericUpDownCorrStrSoglia), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeSms						, encodeChk(ref checkBoxCorrStrInviaSms), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeMail						, encodeChk(ref checkBoxCorrStrInviaMail), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeEXEComando				, encodeChk(ref checkBoxCorrStrExeAct), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeTesto					, textBoxCorrStrTesto.Text, true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeComm						, encodeCmb(ref comboBoxCorrStrCommand1), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeCommTime					, encodeNum(ref numericUpDownCorrStrComTime1), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeComm2					, encodeCmb(ref comboBoxCorrStrCommand2), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeCommTime2				, encodeNum(ref numericUpDownCorrStrComTime2), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeComm3					, encodeCmb(ref comboBoxCorrStrCommand3), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeCommTime3				, encodeNum(ref numericUpDownCorrStrComTime3), true);
								
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeRiarmo					, encodeNum(ref numericUpDownCorrStrInib), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyAllarmeDest						, encodeUINT32(conf.CorrStr), true);
				ConfXml.xmlWrite(keyConf, keyCfgCorrStr, keyRiarmoTipo						, encodeCmb(ref comboBoxCorrStrInib), true);
				
				// controllo piscina
				ConfXml.xmlWrite(keyConf, keyPool, keyAbilita								, encodeCmb(ref comboBoxAbilitaControlloPiscina), true);
				// The pool section reuses the analog-input key names. keyFondoScala1 and
				// keyFondoScala2 hold the ampere start and stop; keyFondoScalaTecnico1 and
				// keyFondoScalaTecnico2 hold the degree start and stop. They don't clash with the
				// analog inputs because the section key differs.
				ConfXml.xmlWrite(keyConf, keyPool, keyFondoScala1							, encodeNum(ref numericUpDownStartScalaAmperePiscina), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyFondoScala2							, encodeNum(ref numericUpDownStopScalaAmperePiscina), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyFondoScalaTecnico1					, encodeNum(ref numericUpDownStartScalaGradiPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyFondoScalaTecnico2					, encodeNum(ref numericUpDownStopScalaGradiPiscina), true);
								
				// keyComboBoxInAnTipo is the analog-input type key, reused here under keyPool.
				ConfXml.xmlWrite(keyConf, keyPool, keyComboBoxInAnTipo						, encodeCmb(ref comboBoxScalaPiscina), true);	// tipo scala
				// keyUnit here comes from a combo box through encodeCmb, while the analog inputs
				// store free text under the same key.
				ConfXml.xmlWrite(keyConf, keyPool, keyUnit									, encodeCmb(ref comboBoxScalaGradiPiscina), true);	// unità tecniche
				
				// The four thresholds go Min, Low, High, Max into keySoglia1 to keySoglia4. This
				// method does not check their order.
				ConfXml.xmlWrite(keyConf, keyPool, keySoglia1								, encodeNum(ref numericUpDownSogliaMinPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPool, keySoglia2								, encodeNum(ref numericUpDownSogliaLowPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPool, keySoglia3								, encodeNum(ref numericUpDownSogliaHighPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPool, keySoglia4								, encodeNum(ref numericUpDownSogliaMaxPiscina), true);
				
				// Five separate switch-on hour entries, keyOreOn1 to keyOreOn5, one per spinner.
				ConfXml.xmlWrite(keyConf, keyPool, keyOreOn1								, encodeNum(ref numericUpDownOreAccensionePiscina1), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyOreOn2								, encodeNum(ref numericUpDownOreAccensionePiscina2), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyOreOn3								, encodeNum(ref numericUpDownOreAccensionePiscina3), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyOreOn4								, encodeNum(ref numericUpDownOreAccensionePiscina4), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyOreOn5								, encodeNum(ref numericUpDownOreAccensionePiscina5), true);
				
				ConfXml.xmlWrite(keyConf, keyPool, keyNumAccensioni							, encodeNum(ref numericUpDownAccensioniPompaPiscina), true);
				// The first switch-on time is stored as two entries, hour and minute.
				ConfXml.xmlWrite(keyConf, keyPool, keyOraOn									, encodeNum(ref numericUpDownOraPrimaAccensionePompaPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPool, keyMinutiOn								, encodeNum(ref numericUpDownMinutiPrimaAccensionePompaPiscina), true);
				
				// keyUscita appears again in keyPoolLuci at the end. Each section keeps its own
				// output under its own section key.
				ConfXml.xmlWrite(keyConf, keyPool, keyUscita								, encodeCmb(ref comboBoxUscitaPompaPiscina), true);
				
				// controllo luci piscina
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerLun							, encodeChk(ref checkBoxLunTimerLuciPiscina), true);	
				// Seven day flags, Monday to Sunday, for switching the lights on. A second set of
				// seven, using the Off keys, follows.
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerMar							, encodeChk(ref checkBoxMarTimerLuciPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerMer							, encodeChk(ref checkBoxMerTimerLuciPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerGio							, encodeChk(ref checkBoxGioTimerLuciPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerVen							, encodeChk(ref checkBoxVenTimerLuciPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerSab							, encodeChk(ref checkBoxSabTimerLuciPiscina), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerDom							, encodeChk(ref checkBoxDomTimerLuciPiscina), true);
				
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerLunOff						, encodeChk(ref checkBoxLunTimerLuciPiscinaOff), true);	
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerMarOff						, encodeChk(ref checkBoxMarTimerLuciPiscinaOff), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerMerOff						, encodeChk(ref checkBoxMerTimerLuciPiscinaOff), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerGioOff						, encodeChk(ref checkBoxGioTimerLuciPiscinaOff), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerVenOff						, encodeChk(ref checkBoxVenTimerLuciPiscinaOff), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerSabOff						, encodeChk(ref checkBoxSabTimerLuciPiscinaOff), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyTimerDomOff						, encodeChk(ref checkBoxDomTimerLuciPiscinaOff), true);
				
				// Lights on and off each have a combo here, then an hour, minute and offset
				// spinner below.
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOn							, encodeCmb(ref comboBox_luci_on), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOff							, encodeCmb(ref comboBox_luci_off), true);
				
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOnOre							, encodeNum(ref numericUpDownOreLuciPiscinaOn), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOnMin							, encodeNum(ref numericUpDownMinLuciPiscinaOn), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOnOffset						, encodeNum(ref numericUpDownOffsetLuciOn), true);		
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOffOre						, encodeNum(ref numericUpDownOreLuciPiscinaOff), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOffMin						, encodeNum(ref numericUpDownMinLuciPiscinaOff), true);
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyLuciOffOffset						, encodeNum(ref numericUpDownOffsetLuciOff), true);		
				
				// The same keyUscita as the pump entry above, kept apart only by keyPoolLuci.
				ConfXml.xmlWrite(keyConf, keyPoolLuci, keyUscita							, encodeCmb(ref comboBoxUscitaLuciPiscina), true);
				
				// dato che con "save" il doc non viene riscritto, lo faccio a mano
				ConfXml.document.Save(ConfXml.nomeDoc);

				// This runs only after the explicit Save above returned without throwing, so a
				// save that raised an exception never shows the success text. ShowDialog is modal,
				// so true reaches the caller only after the user closes the box. The first
				// argument is 1 here and 0 in the catch.
				FormVisualizzaMessaggio feedback = new FormVisualizzaMessaggio(1,Resources.okSave, this.Location, this.Size);
				feedback.ShowDialog();
				return true;
			}
			catch (Exception e)
			{
				// The text is errSave, a line break, e.Message, a line break, then
				// e.InnerException. Concatenating the inner exception calls its ToString, which
				// gives its type, message and stack trace. With no inner exception, null
				// concatenates as an empty string, so the text just ends with a line break.
				FormVisualizzaMessaggio errore = new FormVisualizzaMessaggio(0,Resources.errSave + Environment.NewLine + e.Message + Environment.NewLine + e.InnerException, this.Location, this.Size);
				// This box is modal too, so false reaches the caller only after it closes.
				errore.ShowDialog();
				// Also returned when clsXml could not be created, before any entry was written.
				return false;
			}
		}
	}
}
