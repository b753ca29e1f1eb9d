using System;
using System.Windows.Forms;
using System.Drawing;
using System.Reflection;
using System.IO.Ports;

namespace Easy_AlriVan
{
public partial class procedura_guidata : Form
{
    #region Scrittura File configurazione
    //Scrivo Configurazione
    private bool writeConfigurazioneXml(string f)
    {
        // Builds the whole configuration from the wizard's controls and the conf object into one
        // clsXml document, saves it, and reports the outcome in a modal message. Returns true only
        // when every step has finished without an exception, including the final Save. A failure
        // ends in the catch block with false, whether it is thrown by a write, raised from a false
        // conf.saveXml* result or thrown by Save. Nothing is rethrown, so a caller learns only the
        // bool and never the cause.
        try
        {
            //Scrivo i parametri
            string xmlStrucVers;
            // The version is that of the executing assembly, the one that contains this form. No
            // value from the device or from conf is used.
            Version appVersion = Assembly.GetExecutingAssembly().GetName().Version;
            // Major is followed by a dot, then Minor and Build are joined with no separator.
            // Version 2.3.5 gives "2.35", and 1.12.0 gives "1.120". Because of this, 1.2.34 and
            // 1.23.4 both give "1.234", so the tag cannot be split back into its parts. Revision
            // is not included.
            String Version_string_min = String.Format("{0}.{1}{2}",
                                                appVersion.Major,
                                                appVersion.Minor,
                                                appVersion.Build);
            // Both branches of the if below assign a prefix, so the tag handed to clsXml is always
            // one of the two prefixes followed directly by Version_string_min. For example,
            // version 1.4.2 with isZgprs false gives "My-Alarm2_1.42", and the same version with
            // isZgprs true gives "Z-GPRSII_1.42".
            xmlStrucVers = "";
            // The prefix follows isZgprs at the moment of saving: true gives "Z-GPRSII_" and false
            // gives "My-Alarm2_". With version 2.3.5 the full tag is "Z-GPRSII_2.35" or
            // "My-Alarm2_2.35".
            if (isZgprs)
                xmlStrucVers = "Z-GPRSII_";
            else
                xmlStrucVers = "My-Alarm2_";
            // The version text is appended straight after the prefix. The underscore at the end of
            // each prefix is the only separator.
            xmlStrucVers += Version_string_min;
            // The path f and the tag go to clsXml. Every later write targets this one document
            // object, and the conf.saveXml* helpers receive the same instance, so their output
            // lands in the same file.
            clsXml docConf = new clsXml(f,xmlStrucVers, true);//Per scrivere la struttura del file

            //SIM
            docConf.xmlWrite(keys.keyConf, keys.keySim, keys.keycomboTipoSIM, encodeCmb(ref comboTipoSIM), true);
            // Combo boxes are stored through encodeCmb, numeric fields through encodeNum and check
            // boxes through encodeChk. Text boxes go in as their raw Text, and an empty box passes
            // an empty string. Controls are passed by ref, so each argument must stay a field or a
            // local variable. Turning a control into a property would stop these calls from
            // compiling.
            docConf.xmlWrite(keys.keyConf, keys.keySim, keys.keycomboPinAbilSIM, encodeCmb(ref comboPinAbilSIM), true);
            // The PIN is written as typed, with no encoder applied here, like the other text boxes
            // in this method.
            docConf.xmlWrite(keys.keyConf, keys.keySim, keys.keytextPinCodeSIM, textPinCodeSIM.Text, true);
            // The operator is written as an encoded combo choice, so a reader of
            // keycomboOperatoreSIM gets back whatever encodeCmb produced for the selected entry at
            // the moment of saving.
            docConf.xmlWrite(keys.keyConf, keys.keySim, keys.keycomboOperatoreSIM, encodeCmb(ref comboOperatoreSIM), true);
            // Every xmlWrite call in this method passes keys.keyConf first and the literal true
            // last; only the group key, the item key and the value change from call to call.
            // Extended SIM is the fifth and last entry of the keySim group, after the SIM type,
            // PIN enable, PIN code and operator.
            docConf.xmlWrite(keys.keyConf, keys.keySim, keys.keycomboBoxEnableSimEstesa, encodeCmb(ref comboBoxEnableSimEstesa), true);
            // The GPRS enable and the APN settings go under keyGprs, not keySim, although they are
            // part of the SIM settings in the wizard.
            docConf.xmlWrite(keys.keyConf, keys.keyGprs, keys.keycomboGprsAbilSIM, encodeCmb(ref comboGprsAbilSIM), true);
            // The APN is taken from txtApnGprsSIM.Text with no trimming or checking, so leading or
            // trailing spaces typed by the user end up in the file as part of the value.
            docConf.xmlWrite(keys.keyConf, keys.keyGprs, keys.keytxtApnGprsSIM, txtApnGprsSIM.Text, true);
            // The APN user name sits next to the APN in keyGprs and is taken straight from its
            // text box, so an empty box still produces a keytxtApnGprsUserSIM write.
            docConf.xmlWrite(keys.keyConf, keys.keyGprs, keys.keytxtApnGprsUserSIM, txtApnGprsUserSIM.Text, true);
            // The APN password completes keyGprs, which receives four writes: the GPRS enable
            // combo and three text values for APN, user and password.
            docConf.xmlWrite(keys.keyConf, keys.keyGprs, keys.keytxtApnGprsPasswordSIM, txtApnGprsPasswordSIM.Text, true);
            // The credit number, mode, SMS text and service centre form their own keyCredito
            // group. The mode is a combo, and the other three are raw text.
            docConf.xmlWrite(keys.keyConf, keys.keyCredito, keys.keytxtCreditoNumSIM, txtCreditoNumSIM.Text, true);
            // keyCredito is written in the order number, mode, SMS text, service centre. All four
            // calls use the same group key, so only the item key tells the credit entries apart.
            docConf.xmlWrite(keys.keyConf, keys.keyCredito, keys.keycomboCreditModeSIM, encodeCmb(ref comboCreditModeSIM), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCredito, keys.keytxtCreditSmsSIM, txtCreditSmsSIM.Text, true);
            // The service centre ends the credit group. Nothing in this method relates it to the
            // credit number above; each text box is stored on its own, whatever the others hold.
            docConf.xmlWrite(keys.keyConf, keys.keyCredito, keys.keytxtCentroServiziSIM, txtCentroServiziSIM.Text, true);
            // The redirect and error-report settings each get a separate group holding a single
            // combo value.
            docConf.xmlWrite(keys.keyConf, keys.keyRidireziona, keys.keycomboRidirezionaSIM, encodeCmb(ref comboRidirezionaSIM), true);
            // Counting keySim (5), keyGprs (4), keyCredito (4) and the two single entries for
            // redirect and error report, the SIM part of the wizard produces 15 writes before the
            // mail section starts.
            docConf.xmlWrite(keys.keyConf, keys.keyReportError, keys.keycomboBoxErrorReport, encodeCmb(ref comboBoxErrorReport), true);

            //MAIL
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyComboBoxEnableSupportoEmail, encodeCmb(ref ComboBoxEnableSupportoEmail), true);
            // Support enable and authentication are the two list choices of keyMail. The rest of
            // the group is text, apart from the two port numbers, which go through encodeNum.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keycomboBoxMailAutenticazione, encodeCmb(ref comboBoxMailAutenticazione), true);
            // The address comes from TextBoxMailAddress but is stored under keyTextBoxEmailzgprs2.
            // The key name and the control name differ, so trace it by key.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyTextBoxEmailzgprs2, TextBoxMailAddress.Text, true);
            // The SMTP host is stored as typed, and its port is a separate numeric entry on the
            // next line. Nothing here joins host and port into one string or splits a port out of
            // the host text.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTP, TextBoxSMTPserver.Text, true);
            // The SMTP port is read from numericUpDownSMTPporta, so its range is whatever that
            // control allows. encodeNum receives the control itself, not a number checked here.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keynumericUpDownSMTPporta, encodeNum(ref numericUpDownSMTPporta), true);
            // The call is made whatever the box holds, so keyTextBoxSMTPuser is always written,
            // even when no SMTP user is set.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTPuser, TextBoxSMTPuser.Text, true);
            // SMTP and POP passwords, like the other text boxes, are written from Text without an
            // encoder.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTPpassword, TextBoxSMTPpassword.Text, true);
            // The POP server is read from TextBoxPOPserver and stored as keyTextBoxPop3.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyTextBoxPop3, TextBoxPOPserver.Text, true);
            // The POP port follows the same pattern as the SMTP port: a NumericUpDown passed by
            // ref to encodeNum, its range set only by the control.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keynumericUpDownPOPporta, encodeNum(ref numericUpDownPOPporta), true);
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyTextBoxPOPuser, TextBoxPOPuser.Text, true);
            // The POP password ends keyMail, which receives eleven writes: two combos, two ports
            // through encodeNum and seven raw text values.
            docConf.xmlWrite(keys.keyConf, keys.keyMail, keys.keyTextBoxPOPpassword, TextBoxPOPpassword.Text, true);

            //FTP
            docConf.xmlWrite(keys.keyConf, keys.keyFtp, keys.keytextBoxPrefissoFile, textBoxPrefissoFile.Text, true);
            // The remote folder is stored as typed. No path separator is added or removed here, so
            // "dir" and "dir/" stay different values in the file.
            docConf.xmlWrite(keys.keyConf, keys.keyFtp, keys.keytextBoxCartellaFTP, textBoxCartellaFTP.Text, true);
            // FTP upload is enabled through a combo in keyFtp, while the logger's FTP delivery
            // further down is a check box under keyLog. The two are separate entries, and neither
            // is derived from the other in this method.
            docConf.xmlWrite(keys.keyConf, keys.keyFtp, keys.keycomboBoxFtpAbilita, encodeCmb(ref comboBoxFtpAbilita), true);
            // The server address is raw text, kept apart from the port written next, so this
            // method does not split a port out of text typed into the address box.
            docConf.xmlWrite(keys.keyConf, keys.keyFtp, keys.keytextBoxFTPaddress, textBoxFTPaddress.Text, true);
            // The port control is numericUpDownFTPporta and the key is keynumericUpDownFtpPort.
            // Both the language and the case differ between the names.
            docConf.xmlWrite(keys.keyConf, keys.keyFtp, keys.keynumericUpDownFtpPort, encodeNum(ref numericUpDownFTPporta), true);
            // The user and password controls are textBoxFTPuser and textBoxFTPpassword, and the
            // keys are keytextBoxFtpUser and keytextBoxFtpPass.
            docConf.xmlWrite(keys.keyConf, keys.keyFtp, keys.keytextBoxFtpUser, textBoxFTPuser.Text, true);
            // The FTP password is the last control value written before the first conf call. At
            // this point docConf holds the SIM, GPRS, credit, redirect, error-report, mail and FTP
            // groups, 33 writes in all (15 + 11 + 7). This method does not save any of it to disk
            // unless execution reaches the Save call near the end.
            docConf.xmlWrite(keys.keyConf, keys.keyFtp, keys.keytextBoxFtpPass, textBoxFTPpassword.Text, true);
            // conf writes the address book into the same docConf, between the FTP and weighing
            // sections. A false return becomes a ScritturaFileException, so the catch block shows
            // ErrSaveRubrica and the method returns false. Everything from the weighing section on
            // is then not written and Save is not reached.
            if(!conf.saveXmlContatti(docConf))
                throw new Exceptions.ScritturaFileException(Easy_AlriVan.Properties.Resources.ErrSaveRubrica);


            //PESATURA
            //ingrdiente 1
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn1, keys.keyTipoDigIn, encodeCmb(ref comboBoxTipoDigIn), true);
            // The type chosen in comboBoxTipoDigIn (line above) is stored only under ingredient 1.
            // Ingredients 2 to 4 get just the enable flag and the weight value, under the same key
            // names in their own groups.
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn1, keys.keycomboBoxPesatura_abil, encodeCmb(ref comboBoxPesatura_abil_1), true);
            // Each weight value comes from its own NumericUpDown through encodeNum. The weighing
            // section makes nine writes: three for ingredient 1, including the digital-input type,
            // and two each for ingredients 2, 3 and 4.
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn1, keys.keynumericUpDownPesoVal, encodeNum(ref numericUpDownPesoVal_1), true);
            //ingrdiente 2
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn2, keys.keycomboBoxPesatura_abil, encodeCmb(ref comboBoxPesatura_abil_2), true);
            // Groups keyPesaturaIn2 to keyPesaturaIn4 reuse ingredient 1's keys. Only the group
            // key and the control's numeric suffix tell them apart.
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn2, keys.keynumericUpDownPesoVal, encodeNum(ref numericUpDownPesoVal_2), true);
            //ingrdiente 3
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn3, keys.keycomboBoxPesatura_abil, encodeCmb(ref comboBoxPesatura_abil_3), true);
            // Ingredient 3 reads the _3 controls under keyPesaturaIn3. The control suffix has to
            // match the group number, because nothing in this method checks the pairing.
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn3, keys.keynumericUpDownPesoVal, encodeNum(ref numericUpDownPesoVal_3), true);
            //ingrdiente 4
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn4, keys.keycomboBoxPesatura_abil, encodeCmb(ref comboBoxPesatura_abil_4), true);
            // After ingredient 4 the method goes straight on to date and time. The next place
            // where conf can abort the save is saveXmlVarLog, after the logger settings.
            docConf.xmlWrite(keys.keyConf, keys.keyPesaturaIn4, keys.keynumericUpDownPesoVal, encodeNum(ref numericUpDownPesoVal_4), true);


            //DATA/ORA
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keyGiorno, encodeNum(ref NumUpDownDay), true);
            // Day, month, year, hour, minute and second are written as six separate values.
            // Nothing here combines them into a DateTime, so each field is stored exactly as its
            // control holds it, whatever the other five say.
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keyMese, encodeNum(ref NumUpDownMonth), true);
            // The year is stored as NumUpDownYear holds it, through encodeNum. This method does no
            // two-digit shortening and no range check of its own.
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keyAnno, encodeNum(ref NumUpDownYear), true);
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keyOra, encodeNum(ref NumUpDownHour), true);
            // Nothing here carries one field into another, so the stored minute is exactly
            // NumUpDownMinute's value, with no rounding of the seconds into it.
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keyMinuti, encodeNum(ref NumUpDownMinute), true);
            // Seconds are the sixth and last time field. The values are those the controls show at
            // the moment of saving; no DateTime.Now or other clock is read in this method.
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keySecondi, encodeNum(ref NumUpDownSecond), true);
            // Daylight saving and the GMT offset come from combo boxes and are stored through
            // encodeCmb, like every other list choice.
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keyLegale, encodeCmb(ref ComboBoxOraLegale), true);
            // The GMT choice ends keyData, which holds eight entries: six numbers and the
            // daylight-saving and GMT combos.
            docConf.xmlWrite(keys.keyConf, keys.keyData, keys.keyComboBoxGMT, encodeCmb(ref ComboBoxGMT), true);
            //SINCRONISMO
            docConf.xmlWrite(keys.keyConf, keys.keySynchro, keys.keySyncModo, encodeCmb(ref ComboBoxClockSync), true);
            // The sync period is a combo box, so it is stored as a list choice, not as a number.
            docConf.xmlWrite(keys.keyConf, keys.keySynchro, keys.keySyncPeriod, encodeCmb(ref ComboBoxClockSyncTime), true);
            
            //LOG
            docConf.xmlWrite(keys.keyConf, keys.keyLog, keys.keyAbilita, encodeCmb(ref ComboBoxEnableLogger), true);
            // The acquisition time is numeric, while the enable flag before it is a combo.
            docConf.xmlWrite(keys.keyConf, keys.keyLog, keys.keyTempoAcquis, encodeNum(ref NumericUpDownTempoAcquisizioneLogger), true);
            // The log recipients are read from conf.LogDest, not from a control on this form. Any
            // change the user made to them must already be in conf when this runs. This line only
            // encodes the current value with encodeUINT32.
            docConf.xmlWrite(keys.keyConf, keys.keyLog, keys.keyDestinatariLog, encodeUINT32(conf.LogDest), true);
            // The FTP, SMS, mail and SD delivery channels are independent check boxes, each stored
            // on its own.
            docConf.xmlWrite(keys.keyConf, keys.keyLog, keys.keycheckBoxInvioFtp, encodeChk(ref checkBoxInvioFtp), true);
            // SMS delivery of the log is its own check box under keyLog. Nothing here ties it to
            // the SMS-related keys written earlier under keySim or keyCredito.
            docConf.xmlWrite(keys.keyConf, keys.keyLog, keys.keycheckBoxSmsLog, encodeChk(ref checkBoxSmsLog), true);
            docConf.xmlWrite(keys.keyConf, keys.keyLog, keys.keycheckBoxInvioMail, encodeChk(ref checkBoxInvioMail), true);
            // With SD saving, keyLog has seven entries: enable, acquisition time, recipients and
            // four delivery flags. conf.sincronizzaLog then runs on dataGridViewLogVariabili
            // before saveXmlVarLog, so the grid is handed to conf before conf writes the variable
            // log into docConf; swapping the two calls would make conf write before that step.
            docConf.xmlWrite(keys.keyConf, keys.keyLog, keys.keycheckBoxSaveSd, encodeChk(ref checkBoxSaveSd), true);

            //VAR LOG
            conf.sincronizzaLog(dataGridViewLogVariabili);
            // A false return stops the whole method with errSaveVarLog. The analog, digital,
            // counter, serial, timer, ring, fast command and boiler sections after this point are
            // then not written, and the file is not saved.
            if (!conf.saveXmlVarLog(docConf))
                throw new Exceptions.ScritturaFileException(Easy_AlriVan.Properties.Resources.errSaveVarLog);


            //INGRESSO ANALOGICO 1
            //CONFIGURAZIONE
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyComboBoxInAnTipo, encodeCmb(ref ComboBoxInAn1Tipo), true);
            // This block configures analog input 1. It holds the sensor type (line above), moving
            // average, scaling switch, decimals, alarm delay, two full-scale values and two
            // technical full-scale values. Input 2 repeats the same keys under keyCfgInAn2.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyMediaMobile, encodeChk(ref checkBoxInAn1MediaMobile), true);
            // Scaling is switched by a combo and stored through encodeCmb, while the
            // moving-average switch just before it is a check box stored through encodeChk. The
            // two on/off settings of the same input are therefore encoded differently.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyAbilitaScalatura, encodeCmb(ref comboBoxAbilitaScalaturaAnIn1), true);
            // The decimals count is read from the control named after technical full scale 1. It
            // is stored as keyDecimaliScala for the whole input.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyDecimaliScala, encodeNum(ref NumericUpDownInAn1FondoScalaTecnico1Decimali), true);
            // The alarm delay is stored once in keyCfgInAn1 and is not repeated in the four alarm
            // groups that follow.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyDelayAllarme, encodeNum(ref numericUpDownAnIn1DelayAlarm), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScala1, encodeNum(ref NumericUpDownInAn1FondoScala1), true);
            // The two full-scale values are separate entries. This method does not compare them,
            // so a FondoScala2 below FondoScala1 is written as it stands.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScala2, encodeNum(ref NumericUpDownInAn1FondoScala2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScalaTecnico1, encodeNum(ref NumericUpDownInAn1FondoScalaTecnico1), true);
            // The configuration group of analog input 1 receives eight writes. The four alarm
            // groups add 17, 16, 17 and 16, so input 1 accounts for 74 writes in all.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScalaTecnico2, encodeNum(ref NumericUpDownInAn1FondoScalaTecnico2), true);
            //ALLARME HIGH
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn1EnableAlHigh), true);
            // Each analog alarm block stores its enable, threshold, SMS, mail and command flags,
            // message text, up to three commands each with its own time, reset, recipients, and a
            // return-to-normal flag and text. Key names are shared by all blocks, so the group key
            // (keyCfgInAn1High and the like) is what keeps them apart.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn1SogliaAlHigh), true);
            // SMS and mail are independent check boxes, so the file can hold either channel, both
            // or neither for this alarm.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn1InvioSmsAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn1InvioMailAlHigh), true);
            // The command flag control is named CheckBoxComando... rather than
            // CheckBox...Invio..., but it is written under keyAllarmeEXEComando like every other
            // block.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn1AlHigh), true);
            // The alarm text is stored as the text box holds it. No length limit is applied in
            // this method, so any limit has to come from the control or from whatever later reads
            // the file.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeTesto, TextBoxInAn1TestoAlHigh.Text, true);
            // Commands 1 to 3 use keyAllarmeComm, keyAllarmeComm2 and keyAllarmeComm3 with
            // matching CommTime keys. The first pair carries no digit.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn1ComandoAlHigh), true);
            // Each command is followed at once by its time, so commands and times form three
            // adjacent pairs in every block that has them.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn1ComandoTimerAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn1Comando2AlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn1ComandoTimer2AlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn1Comando3AlHigh), true);
            // All three command slots are written even when a command combo is left at its
            // default, so the block always contains the three pairs.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn1ComandoTimer3AlHigh), true);
            // Hysteresis (keyAllarmeIst) is written only for the High and Max blocks. The Low and
            // Min blocks of both analog inputs have no such key, and there reset follows the third
            // command time directly.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeIst, encodeNum(ref NumericUpDownInAn1IsteresiAlHigh), true);
            // In the analog blocks, reset comes from a control named Riarmo, which matches the
            // key. The digital, counter and other blocks further down take it from Inib controls
            // instead.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn1RiarmoAlHigh), true);
            // Recipients come from conf.AnIn1High through encodeUINT32, not from a control. Every
            // alarm block in this method has its own conf field for them.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeDest, encodeUINT32(conf.AnIn1High), true);
            // The return-to-normal flag of the analog blocks is a check box stored with encodeChk.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn1High), true);
            // The return text is written after its flag, whatever the flag's state, so a disabled
            // return-to-normal message keeps its text in the file.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeTestoRientro, textBoxRientroInAn1High.Text, true);

            //ALLARME LOW
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn1EnableAlLow), true);
            // The Low block has the same keys as High except keyAllarmeIst.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn1SogliaAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn1InvioSmsAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn1InvioMailAlLow), true);
            // The Low command flag comes from CheckBoxComandoInAn1AlLow, the same naming as in the
            // High block with only the suffix changed.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn1AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeTesto, TextBoxInAn1TestoAlLow.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn1ComandoAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn1ComandoTimerAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn1Comando2AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn1ComandoTimer2AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn1Comando3AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn1ComandoTimer3AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn1RiarmoAlLow), true);
            // Low recipients come from conf.AnIn1Low, a field separate from conf.AnIn1High, so the
            // two alarms of one input keep their own recipient sets.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeDest, encodeUINT32(conf.AnIn1Low), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn1Low), true);
            // Low ends with 16 writes, one fewer than High because it has no hysteresis entry.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeTestoRientro, textBoxRientroInAn1Low.Text, true);

            //ALLARME MAX
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn1EnableAlMax), true);
            // The Max block has the same layout as High, hysteresis included.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn1SogliaAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn1InvioSmsAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn1InvioMailAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn1AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeTesto, TextBoxInAn1TestoAlMax.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn1ComandoAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn1ComandoTimerAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn1Comando2AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn1ComandoTimer2AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn1Comando3AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn1ComandoTimer3AlMax), true);
            // Max hysteresis comes from NumericUpDownInAn1IsteresiAlMax, a control of its own that
            // is not shared with the High block.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeIst, encodeNum(ref NumericUpDownInAn1IsteresiAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn1RiarmoAlMax), true);
            // conf.AnIn1Max holds the recipients of this block. Each of the four alarm groups of
            // input 1 reads a different conf field.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeDest, encodeUINT32(conf.AnIn1Max), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn1Max), true);
            // Max closes with its return flag and text, like High, for a total of 17 writes.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeTestoRientro, textBoxRientroInAn1Max.Text, true);

            //ALLARME MIN
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn1EnableAlMin), true);
            // The Min block has the same layout as Low, without hysteresis.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn1SogliaAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn1InvioSmsAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn1InvioMailAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn1AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeTesto, TextBoxInAn1TestoAlMin.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn1ComandoAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn1ComandoTimerAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn1Comando2AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn1ComandoTimer2AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn1Comando3AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn1ComandoTimer3AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn1RiarmoAlMin), true);
            // conf.AnIn1Min is the fourth recipient field of input 1, after AnIn1High, AnIn1Low
            // and AnIn1Max.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeDest, encodeUINT32(conf.AnIn1Min), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn1Min), true);
            // With Min written, all four alarm groups of input 1 are done. None of the 74 writes
            // of input 1 reads a control or conf field that belongs to input 2.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeTestoRientro, textBoxRientroInAn1Min.Text, true);

            //INGRESSO ANALOGICO 2
            //CONFIGURAZIONE
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyComboBoxInAnTipo, encodeCmb(ref ComboBoxInAn2Tipo), true);
            // Analog input 2 repeats input 1 key for key, under keyCfgInAn2 and its four alarm
            // groups. Keep the two inputs in step when a key is added to one of them.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyMediaMobile, encodeChk(ref checkBoxInAn2MediaMobile), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyAbilitaScalatura, encodeCmb(ref comboBoxAbilitaScalaturaAnIn2), true);
            // Input 2's decimals come from NumericUpDownInAn2FondoScalaTecnico1Decimali, the same
            // naming as input 1.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyDecimaliScala, encodeNum(ref NumericUpDownInAn2FondoScalaTecnico1Decimali), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyDelayAllarme, encodeNum(ref numericUpDownAnIn2DelayAlarm), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScala1, encodeNum(ref NumericUpDownInAn2FondoScala1), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScala2, encodeNum(ref NumericUpDownInAn2FondoScala2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScalaTecnico1, encodeNum(ref NumericUpDownInAn2FondoScalaTecnico1), true);
            // Input 2's configuration group ends here with the same eight entries as keyCfgInAn1.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScalaTecnico2, encodeNum(ref NumericUpDownInAn2FondoScalaTecnico2), true);
            //ALLARME HIGH
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn2EnableAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn2SogliaAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn2InvioSmsAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn2InvioMailAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn2AlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeTesto, TextBoxInAn2TestoAlHigh.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn2ComandoAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn2ComandoTimerAlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn2Comando2AlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn2ComandoTimer2AlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn2Comando3AlHigh), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn2ComandoTimer3AlHigh), true);
            // As for input 1, hysteresis is present only in the High and Max blocks.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeIst, encodeNum(ref NumericUpDownInAn2IsteresiAlHigh), true);
            // Reset for input 2 High comes from its Riarmo control, as for input 1.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn2RiarmoAlHigh), true);
            // conf.AnIn2High is a separate recipient field from input 1's conf.AnIn1High.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeDest, encodeUINT32(conf.AnIn2High), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn2High), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeTestoRientro, textBoxRientroInAn2High.Text, true);

            //ALLARME LOW
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn2EnableAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn2SogliaAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn2InvioSmsAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn2InvioMailAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn2AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeTesto, TextBoxInAn2TestoAlLow.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn2ComandoAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn2ComandoTimerAlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn2Comando2AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn2ComandoTimer2AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn2Comando3AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn2ComandoTimer3AlLow), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn2RiarmoAlLow), true);
            // conf.AnIn2Low is the Low recipient field of input 2 and is separate from
            // conf.AnIn1Low.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeDest, encodeUINT32(conf.AnIn2Low), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn2Low), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeTestoRientro, textBoxRientroInAn2Low.Text, true);

            //ALLARME MAX
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn2EnableAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn2SogliaAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn2InvioSmsAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn2InvioMailAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn2AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeTesto, TextBoxInAn2TestoAlMax.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn2ComandoAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn2ComandoTimerAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn2Comando2AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn2ComandoTimer2AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn2Comando3AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn2ComandoTimer3AlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeIst, encodeNum(ref NumericUpDownInAn2IsteresiAlMax), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn2RiarmoAlMax), true);
            // conf.AnIn2Max supplies the recipients for input 2 Max.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeDest, encodeUINT32(conf.AnIn2Max), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn2Max), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeTestoRientro, textBoxRientroInAn2Max.Text, true);

            //ALLARME MIN
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEnable, encodeCmb(ref ComboBoxInAn2EnableAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeSoglia, encodeNum(ref NumericUpDownInAn2SogliaAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeSms, encodeChk(ref CheckBoxInAn2InvioSmsAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeMail, encodeChk(ref CheckBoxInAn2InvioMailAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEXEComando, encodeChk(ref CheckBoxComandoInAn2AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeTesto, TextBoxInAn2TestoAlMin.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm, encodeCmb(ref ComboBoxInAn2ComandoAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownInAn2ComandoTimerAlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm2, encodeCmb(ref ComboBoxInAn2Comando2AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownInAn2ComandoTimer2AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm3, encodeCmb(ref ComboBoxInAn2Comando3AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownInAn2ComandoTimer3AlMin), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeRiarmo, encodeNum(ref NumericUpDownInAn2RiarmoAlMin), true);
            // conf.AnIn2Min is the last of the eight analog recipient fields, AnIn1High through
            // AnIn2Min.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeDest, encodeUINT32(conf.AnIn2Min), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEnRientro, encodeChk(ref checkBoxRientroInAn2Min), true);
            // Analog input 2 ends with 74 writes like input 1, so the two analog inputs add 148
            // writes to the document.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeTestoRientro, textBoxRientroInAn2Min.Text, true);


            //INGRESSO DIGITALE
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDigIn1EnableAl), true);
            // Digital inputs store an alarm type (keyAllarmeTipo) and, further down, a filter
            // time. They have no threshold and no hysteresis key.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDigIn1TipoAl), true);
            // The notification flags of a digital input are check boxes, while its enable, type
            // and return flag are combos.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeSms, encodeChk(ref checkBoxDigIn1InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeMail, encodeChk(ref checkBoxDigIn1InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDigIn1EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTesto, textBoxDigIn1TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm, encodeCmb(ref comboBoxDigIn1ComandoAl), true);
            // The command times of the digital inputs come from TempoComando controls, where the
            // analog blocks use ComandoTimer controls; the keys are the same.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDigIn1TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDigIn1Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDigIn1TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDigIn1Comando3Al), true);
            // The third command time ends the command part of the block; filter, reset and
            // recipients follow.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDigIn1TempoComando3Al), true);
            // The filter time is stored under keyAllarmeFiltro, a key used only by the digital
            // inputs in this method.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeFiltro, encodeNum(ref numericUpDownDigIn1FiltroAl), true);
            // The value stored as keyAllarmeRiarmo comes from the ...InibAl control. The same
            // pairing of an Inib control with the Riarmo key recurs in the counter, totalizer,
            // delta, blackout, leak and hours blocks, so search by key, not by control name, when
            // tracing it.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDigIn1InibAl), true);
            // conf.DigIn1 supplies the recipients for digital input 1 through encodeUINT32.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeDest, encodeUINT32(conf.DigIn1), true);
            // In the digital input blocks keyAllarmeEnRientro comes from a combo box through
            // encodeCmb. The analog alarm blocks store the same key from a check box through
            // encodeChk. The format of this value can therefore differ from group to group, and
            // code that reads it back has to go by the group key as well.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEnRientro, encodeCmb(ref comboBoxDigIn1EnablRientro), true);
            // Digital input 1 makes 17 writes, the same count as an analog High block, with type
            // and filter in place of threshold and hysteresis.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTestoRientro, textBoxDigIn1TestoRientro.Text, true);
            //
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDigIn2EnableAl), true);
            // Inputs 2 to 4 repeat input 1's keys under keyCfgDigIn2 to keyCfgDigIn4, with
            // controls numbered to match.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDigIn2TipoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeSms, encodeChk(ref checkBoxDigIn2InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeMail, encodeChk(ref checkBoxDigIn2InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDigIn2EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTesto, textBoxDigIn2TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm, encodeCmb(ref comboBoxDigIn2ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDigIn2TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDigIn2Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDigIn2TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDigIn2Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDigIn2TempoComando3Al), true);
            // Input 2's filter comes from numericUpDownDigIn2FiltroAl and is stored under
            // keyAllarmeFiltro, like input 1's.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeFiltro, encodeNum(ref numericUpDownDigIn2FiltroAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDigIn2InibAl), true);
            // Each digital input has its own recipient field, conf.DigIn1 to conf.DigIn4.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeDest, encodeUINT32(conf.DigIn2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEnRientro, encodeCmb(ref comboBoxDigIn2EnablRientro), true);
            // Input 2 ends with the same 17 entries as input 1.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTestoRientro, textBoxDigIn2TestoRientro.Text, true);
            //
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDigIn3EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDigIn3TipoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeSms, encodeChk(ref checkBoxDigIn3InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeMail, encodeChk(ref checkBoxDigIn3InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDigIn3EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTesto, textBoxDigIn3TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm, encodeCmb(ref comboBoxDigIn3ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDigIn3TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDigIn3Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDigIn3TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDigIn3Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDigIn3TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeFiltro, encodeNum(ref numericUpDownDigIn3FiltroAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDigIn3InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeDest, encodeUINT32(conf.DigIn3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEnRientro, encodeCmb(ref comboBoxDigIn3EnablRientro), true);
            // Input 3 has the same 17 entries, with _3 controls and conf.DigIn3.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTestoRientro, textBoxDigIn3TestoRientro.Text, true);
            //
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDigIn4EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDigIn4TipoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeSms, encodeChk(ref checkBoxDigIn4InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeMail, encodeChk(ref checkBoxDigIn4InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDigIn4EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTesto, textBoxDigIn4TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm, encodeCmb(ref comboBoxDigIn4ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDigIn4TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDigIn4Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDigIn4TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDigIn4Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDigIn4TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeFiltro, encodeNum(ref numericUpDownDigIn4FiltroAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDigIn4InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeDest, encodeUINT32(conf.DigIn4), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEnRientro, encodeCmb(ref comboBoxDigIn4EnablRientro), true);
            // With input 4 the digital section ends at 68 writes, four blocks of 17.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTestoRientro, textBoxDigIn4TestoRientro.Text, true);


            //CONTEGGIO IMPULSI
            //CONTATORE 1
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeEnable, encodeCmb(ref comboBoxCont1EnableAl), true);
            // This is the pulse counter layout: threshold, notification flags, three commands,
            // reset and recipients. It has no type and no return-to-normal fields.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownCont1Soglia), true);
            // Counters have the same SMS, mail and command flags as the inputs, but no type and no
            // filter.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeSms, encodeChk(ref checkBoxCont1InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeMail, encodeChk(ref checkBoxCont1InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxCont1EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeTesto, textBoxCont1TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm, encodeCmb(ref comboBoxCont1ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownCont1TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm2, encodeCmb(ref comboBoxCont1Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownCont1TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm3, encodeCmb(ref comboBoxCont1Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownCont1TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownCont1InibAl), true);
            // conf.Cont1 to conf.Cont4 hold each counter's recipients.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeDest, encodeUINT32(conf.Cont1), true);

            //CONTATORE 2
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeEnable, encodeCmb(ref comboBoxCont2EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownCont2Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeSms, encodeChk(ref checkBoxCont2InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeMail, encodeChk(ref checkBoxCont2InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxCont2EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeTesto, textBoxCont2TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm, encodeCmb(ref comboBoxCont2ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownCont2TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm2, encodeCmb(ref comboBoxCont2Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownCont2TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm3, encodeCmb(ref comboBoxCont2Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownCont2TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownCont2InibAl), true);
            // Counter 2 reads conf.Cont2 for its recipients and otherwise repeats counter 1's
            // keys.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeDest, encodeUINT32(conf.Cont2), true);

            //CONTATORE 3
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeEnable, encodeCmb(ref comboBoxCont3EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownCont3Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeSms, encodeChk(ref checkBoxCont3InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeMail, encodeChk(ref checkBoxCont3InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxCont3EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeTesto, textBoxCont3TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm, encodeCmb(ref comboBoxCont3ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownCont3TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm2, encodeCmb(ref comboBoxCont3Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownCont3TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm3, encodeCmb(ref comboBoxCont3Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownCont3TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownCont3InibAl), true);
            // Counter 3 follows the same 14-entry layout, with conf.Cont3.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeDest, encodeUINT32(conf.Cont3), true);

            //CONTATORE 4
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeEnable, encodeCmb(ref comboBoxCont4EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownCont4Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeSms, encodeChk(ref checkBoxCont4InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeMail, encodeChk(ref checkBoxCont4InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxCont4EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeTesto, textBoxCont4TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm, encodeCmb(ref comboBoxCont4ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownCont4TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm2, encodeCmb(ref comboBoxCont4Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownCont4TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm3, encodeCmb(ref comboBoxCont4Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownCont4TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownCont4InibAl), true);
            // Each counter block makes 14 writes, so the four counters add 56. They end at
            // recipients, with no filter, return flag or return text.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeDest, encodeUINT32(conf.Cont4), true);


            //CONTEGGIO IMPULSI
            //CONTATORE TOTALE 1
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeEnable, encodeCmb(ref comboBoxTot1EnableAl), true);
            // The totalizer blocks (keyCfgTot1 to keyCfgTot4) have exactly the pulse counters'
            // keys. Only the group key and the conf field (Tot1 to Tot4) differ.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownTot1Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeSms, encodeChk(ref checkBoxTot1InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeMail, encodeChk(ref checkBoxTot1InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxTot1EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeTesto, textBoxTot1TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm, encodeCmb(ref comboBoxTot1ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownTot1TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm2, encodeCmb(ref comboBoxTot1Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownTot1TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm3, encodeCmb(ref comboBoxTot1Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownTot1TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownTot1InibAl), true);
            // conf.Tot1 holds the recipients for totalizer 1.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeDest, encodeUINT32(conf.Tot1), true);

            //CONTATORE TOTALE 2
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeEnable, encodeCmb(ref comboBoxTot2EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownTot2Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeSms, encodeChk(ref checkBoxTot2InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeMail, encodeChk(ref checkBoxTot2InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxTot2EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeTesto, textBoxTot2TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm, encodeCmb(ref comboBoxTot2ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownTot2TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm2, encodeCmb(ref comboBoxTot2Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownTot2TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm3, encodeCmb(ref comboBoxTot2Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownTot2TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownTot2InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeDest, encodeUINT32(conf.Tot2), true);

            //CONTATORE TOTALE 3
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeEnable, encodeCmb(ref comboBoxTot3EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownTot3Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeSms, encodeChk(ref checkBoxTot3InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeMail, encodeChk(ref checkBoxTot3InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxTot3EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeTesto, textBoxTot3TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm, encodeCmb(ref comboBoxTot3ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownTot3TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm2, encodeCmb(ref comboBoxTot3Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownTot3TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm3, encodeCmb(ref comboBoxTot3Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownTot3TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownTot3InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeDest, encodeUINT32(conf.Tot3), true);

            //CONTATORE TOTALE 4
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeEnable, encodeCmb(ref comboBoxTot4EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownTot4Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeSms, encodeChk(ref checkBoxTot4InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeMail, encodeChk(ref checkBoxTot4InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxTot4EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeTesto, textBoxTot4TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm, encodeCmb(ref comboBoxTot4ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownTot4TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm2, encodeCmb(ref comboBoxTot4Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownTot4TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm3, encodeCmb(ref comboBoxTot4Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownTot4TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownTot4InibAl), true);
            // The four totalizer blocks add another 56 writes, under keyCfgTot1 to keyCfgTot4.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeDest, encodeUINT32(conf.Tot4), true);


            //CONTEGGIO IMPULSI
            //DELTA CONTATORE 1
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDelta1EnableAl), true);
            // The delta counters add a type (keyAllarmeTipo) to the counter layout. The rest of
            // the keys match the counters.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDelta1TipoAl), true);
            // In delta blocks the type comes before the threshold, so the order is enable, type,
            // threshold, then the flags, text, commands, reset and recipients.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownDelta1Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeSms, encodeChk(ref checkBoxDelta1InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeMail, encodeChk(ref checkBoxDelta1InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDelta1EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeTesto, textBoxDelta1TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm, encodeCmb(ref comboBoxDelta1ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDelta1TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDelta1Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDelta1TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDelta1Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDelta1TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDelta1InibAl), true);
            // conf.Delta1 supplies the recipients for delta 1.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeDest, encodeUINT32(conf.Delta1), true);

            //DELTA CONTATORE 2
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDelta2EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDelta2TipoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownDelta2Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeSms, encodeChk(ref checkBoxDelta2InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeMail, encodeChk(ref checkBoxDelta2InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDelta2EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeTesto, textBoxDelta2TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm, encodeCmb(ref comboBoxDelta2ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDelta2TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDelta2Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDelta2TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDelta2Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDelta2TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDelta2InibAl), true);
            // Delta 2 repeats delta 1 with _2 controls and conf.Delta2.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeDest, encodeUINT32(conf.Delta2), true);

            //DELTA CONTATORE 3
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDelta3EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDelta3TipoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownDelta3Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeSms, encodeChk(ref checkBoxDelta3InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeMail, encodeChk(ref checkBoxDelta3InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDelta3EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeTesto, textBoxDelta3TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm, encodeCmb(ref comboBoxDelta3ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDelta3TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDelta3Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDelta3TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDelta3Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDelta3TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDelta3InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeDest, encodeUINT32(conf.Delta3), true);

            //DELTA CONTATORE 4
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeEnable, encodeCmb(ref comboBoxDelta4EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeTipo, encodeCmb(ref comboBoxDelta4TipoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownDelta4Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeSms, encodeChk(ref checkBoxDelta4InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeMail, encodeChk(ref checkBoxDelta4InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxDelta4EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeTesto, textBoxDelta4TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm, encodeCmb(ref comboBoxDelta4ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownDelta4TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm2, encodeCmb(ref comboBoxDelta4Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownDelta4TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm3, encodeCmb(ref comboBoxDelta4Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownDelta4TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownDelta4InibAl), true);
            // Each delta block makes 15 writes, one more than a counter because of the type, so
            // the delta section adds 60.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeDest, encodeUINT32(conf.Delta4), true);

            //BLACK-OUT
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeEnable, encodeCmb(ref comboBoxBlackoutEnableAl), true);
            // Blackout stores an alarm threshold and, on the next line, a separate return
            // threshold under keyRientroAllarmeSoglia.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownBlackoutSoglia), true);
            // The return threshold is a separate NumericUpDown. This method does not compare it
            // with the alarm threshold above, so any pair of values the controls allow is written
            // as it stands.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyRientroAllarmeSoglia, encodeNum(ref numericUpDownRientroBlackoutSoglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeSms, encodeChk(ref checkBoxBlackoutInviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeMail, encodeChk(ref checkBoxBlackoutInviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxBlackoutEseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeTesto, textBoxBlackoutTestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm, encodeCmb(ref comboBoxBlackoutComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownBlackoutTempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm2, encodeCmb(ref comboBoxBlackoutComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownBlackoutTempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm3, encodeCmb(ref comboBoxBlackoutComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownBlackoutTempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownBlackoutInibAl), true);
            // conf.Blackout supplies the blackout recipients. keyCfgBlackout has 15 entries: the
            // counter layout plus the return threshold.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeDest, encodeUINT32(conf.Blackout), true);
            // The message for the return from blackout has its own group, keyCfgRientroBlackout,
            // which holds only an enable combo and the text. No recipients, commands or reset are
            // written for it here. The return threshold stays in the keyCfgBlackout group above.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgRientroBlackout, keys.keyAllarmeEnable, encodeCmb(ref comboBoxRientroBlackoutEnableAl), true);
            // keyCfgRientroBlackout ends with these two entries. Its enable is a combo, unlike the
            // return flags of the analog blocks, which are check boxes.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgRientroBlackout, keys.keyAllarmeTesto, textBoxRientroBlackoutTestoAl.Text, true);

            //LEAK
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeEnable, encodeCmb(ref comboBoxLeak1Enable), true);
            // The leak controls have no "Al" suffix, unlike the counters, but the keys are the
            // same. keyAllarmeRiarmo again comes from the ...Inib control.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownLeak1Soglia), true);
            // Leak SMS, mail and command flags come from check boxes named InviaSms, InviaMail and
            // EseguiComando, without the Al suffix.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeSms, encodeChk(ref checkBoxLeak1InviaSms), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeMail, encodeChk(ref checkBoxLeak1InviaMail), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxLeak1EseguiComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeTesto, textBoxLeak1Testo.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm, encodeCmb(ref comboBoxLeak1Comando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownLeak1TempoComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm2, encodeCmb(ref comboBoxLeak1Comando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownLeak1TempoComando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm3, encodeCmb(ref comboBoxLeak1Comando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownLeak1TempoComando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownLeak1Inib), true);
            // conf.Leak1 to conf.Leak4 hold each leak alarm's recipients.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeDest, encodeUINT32(conf.Leak1), true);
            //
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeEnable, encodeCmb(ref comboBoxLeak2Enable), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownLeak2Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeSms, encodeChk(ref checkBoxLeak2InviaSms), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeMail, encodeChk(ref checkBoxLeak2InviaMail), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxLeak2EseguiComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeTesto, textBoxLeak2Testo.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm, encodeCmb(ref comboBoxLeak2Comando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownLeak2TempoComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm2, encodeCmb(ref comboBoxLeak2Comando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownLeak2TempoComando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm3, encodeCmb(ref comboBoxLeak2Comando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownLeak2TempoComando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownLeak2Inib), true);
            // Leak 2 repeats leak 1 with _2 controls and conf.Leak2.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeDest, encodeUINT32(conf.Leak2), true);
            //
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeEnable, encodeCmb(ref comboBoxLeak3Enable), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownLeak3Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeSms, encodeChk(ref checkBoxLeak3InviaSms), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeMail, encodeChk(ref checkBoxLeak3InviaMail), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxLeak3EseguiComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeTesto, textBoxLeak3Testo.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm, encodeCmb(ref comboBoxLeak3Comando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownLeak3TempoComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm2, encodeCmb(ref comboBoxLeak3Comando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownLeak3TempoComando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm3, encodeCmb(ref comboBoxLeak3Comando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownLeak3TempoComando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownLeak3Inib), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeDest, encodeUINT32(conf.Leak3), true);
            //
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeEnable, encodeCmb(ref comboBoxLeak4Enable), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownLeak4Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeSms, encodeChk(ref checkBoxLeak4InviaSms), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeMail, encodeChk(ref checkBoxLeak4InviaMail), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxLeak4EseguiComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeTesto, textBoxLeak4Testo.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm, encodeCmb(ref comboBoxLeak4Comando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownLeak4TempoComando), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm2, encodeCmb(ref comboBoxLeak4Comando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownLeak4TempoComando2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm3, encodeCmb(ref comboBoxLeak4Comando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownLeak4TempoComando3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownLeak4Inib), true);
            // Leak blocks use the 14-entry counter layout, so the four leaks add 56 writes.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeDest, encodeUINT32(conf.Leak4), true);

            //CONTEGGIO ORE LAVORO
            //CONTATORE 1
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeEnable, encodeCmb(ref comboBoxHours1EnableAl), true);
            // The hours counters store their logic combo under keyAllarmeTipo, the key the other
            // blocks use for an alarm type.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeTipo, encodeCmb(ref comboBoxHours1LogicaAl), true);
            // The hours threshold follows the logic combo, in the same place the threshold takes
            // in the delta blocks.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownHours1Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeSms, encodeChk(ref checkBoxHours1InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeMail, encodeChk(ref checkBoxHours1InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxHours1EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeTesto, textBoxHours1TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm, encodeCmb(ref comboBoxHours1ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownHours1TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm2, encodeCmb(ref comboBoxHours1Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownHours1TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm3, encodeCmb(ref comboBoxHours1Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownHours1TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownHours1InibAl), true);
            // conf.Hours1 supplies the recipients for hours counter 1.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeDest, encodeUINT32(conf.Hours1), true);
            // The reset check box is written last in each hours block, under keyResetContaore. Its
            // current state is stored on every save, so the file always carries the box as last
            // shown.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours1, keys.keyResetContaore, encodeChk(ref checkBoxResetHours1), true);

            //CONTATORE 2
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeEnable, encodeCmb(ref comboBoxHours2EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeTipo, encodeCmb(ref comboBoxHours2LogicaAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownHours2Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeSms, encodeChk(ref checkBoxHours2InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeMail, encodeChk(ref checkBoxHours2InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxHours2EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeTesto, textBoxHours2TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm, encodeCmb(ref comboBoxHours2ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownHours2TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm2, encodeCmb(ref comboBoxHours2Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownHours2TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm3, encodeCmb(ref comboBoxHours2Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownHours2TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownHours2InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeDest, encodeUINT32(conf.Hours2), true);
            // Hours counter 2 ends with its own reset check box, checkBoxResetHours2.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours2, keys.keyResetContaore, encodeChk(ref checkBoxResetHours2), true);

            //CONTATORE 3
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeEnable, encodeCmb(ref comboBoxHours3EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeTipo, encodeCmb(ref comboBoxHours3LogicaAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownHours3Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeSms, encodeChk(ref checkBoxHours3InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeMail, encodeChk(ref checkBoxHours3InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxHours3EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeTesto, textBoxHours3TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm, encodeCmb(ref comboBoxHours3ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownHours3TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm2, encodeCmb(ref comboBoxHours3Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownHours3TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm3, encodeCmb(ref comboBoxHours3Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownHours3TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownHours3InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeDest, encodeUINT32(conf.Hours3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours3, keys.keyResetContaore, encodeChk(ref checkBoxResetHours3), true);

            //CONTATORE 4
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeEnable, encodeCmb(ref comboBoxHours4EnableAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeTipo, encodeCmb(ref comboBoxHours4LogicaAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownHours4Soglia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeSms, encodeChk(ref checkBoxHours4InviaSmsAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeMail, encodeChk(ref checkBoxHours4InviaMailAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxHours4EseguiComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeTesto, textBoxHours4TestoAl.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm, encodeCmb(ref comboBoxHours4ComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownHours4TempoComandoAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm2, encodeCmb(ref comboBoxHours4Comando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownHours4TempoComando2Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm3, encodeCmb(ref comboBoxHours4Comando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownHours4TempoComando3Al), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeRiarmo, encodeNum(ref numericUpDownHours4InibAl), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeDest, encodeUINT32(conf.Hours4), true);
            // Each hours block makes 16 writes, two more than a counter because of the logic combo
            // and the reset box, so the four hours counters add 64.
            docConf.xmlWrite(keys.keyConf, keys.keyCfgHours4, keys.keyResetContaore, encodeChk(ref checkBoxResetHours4), true);


            //PORTE SERIALI
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_1, keys.keyAbilita, encodeCmb(ref comboBoxRS485_1_abilitazione), true);
            // Both RS485 ports use the same keys, under keyRS485_1 and keyRS485_2. Baud rate, stop
            // bits and parity are combos, so they are stored as list choices. Timeout and delay
            // are numbers.
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_1, keys.keyBaud, encodeCmb(ref comboBoxRS485_1_BAUD), true);
            // Stop bits are chosen from a combo, so the file holds the encoded list choice, not a
            // number of bits computed here.
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_1, keys.keystopbit, encodeCmb(ref comboBoxRS485_1_stopbit), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_1, keys.keyparity, encodeCmb(ref comboBoxRS485_1_parity), true);
            // The timeout is a NumericUpDown value stored through encodeNum. No unit is applied to
            // it in this method.
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_1, keys.keytimeout, encodeNum(ref numericUpDownRS485_1_timeout), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_1, keys.keydelay, encodeNum(ref numericUpDownRS485_1_delay), true);
            // Port 2 starts with its own enable combo, and its six entries are independent of port
            // 1's.
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_2, keys.keyAbilita, encodeCmb(ref comboBoxRS485_2_abilitazione), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_2, keys.keyBaud, encodeCmb(ref comboBoxRS485_2_BAUD), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_2, keys.keystopbit, encodeCmb(ref comboBoxRS485_2_stopbit), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_2, keys.keyparity, encodeCmb(ref comboBoxRS485_2_parity), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_2, keys.keytimeout, encodeNum(ref numericUpDownRS485_2_timeout), true);
            // Each RS485 port gets six writes. After this line, conf.saveXmlModbus and
            // conf.saveXmlTimer run in that order. The timer call is the only conf call here that
            // takes extra arguments, the form's numTimerPeriodici and numTimerCalendari. If either
            // call returns false, the ring, fast command and boiler settings are not written.
            docConf.xmlWrite(keys.keyConf, keys.keyRS485_2, keys.keydelay, encodeNum(ref numericUpDownRS485_2_delay), true);
            // conf writes the Modbus part into the same document after both RS485 ports. A false
            // return aborts with ErrSaveModbus, before the timers are written.
            if (!conf.saveXmlModbus(docConf))
                throw new Exceptions.ScritturaFileException(Easy_AlriVan.Properties.Resources.ErrSaveModbus);

            //TIMER
            if (!conf.saveXmlTimer(docConf, numTimerPeriodici, numTimerCalendari))
                throw new Exceptions.ScritturaFileException(Easy_AlriVan.Properties.Resources.ErrSaveTimer);

            //IMPOSTAZIONI RING
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyAbilitazione, encodeCmb(ref comboBoxEnableRing), true);
            // The ring section's switch is keyAbilitazione, not the keyAllarmeEnable used by the
            // alarm groups.
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyExeComm1, encodeCmb(ref comboBoxRingCommand1), true);
            // The ring command slots use keyExeComm1 to keyExeComm3. Their times reuse
            // keyAllarmeCommTime, keyAllarmeCommTime2 and keyAllarmeCommTime3 from the alarm
            // blocks, so the command keys and the time keys of this group follow different naming.
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownRingCommand1Time), true);
            // The second ring command slot pairs keyExeComm2 with keyAllarmeCommTime2, just as the
            // first pairs keyExeComm1 with keyAllarmeCommTime.
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyExeComm2, encodeCmb(ref comboBoxRingCommand2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownRingCommand2Time), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyExeComm3, encodeCmb(ref comboBoxRingCommand3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownRingCommand3Time), true);
            // keyAckRing is a combo choice. The ring acknowledgement flag and its duration are
            // written as separate entries.
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyAckRing, encodeCmb(ref comboBoxAckRing), true);
            // The ring and SMS acknowledgements are separate combos, and the next line stores the
            // acknowledgement duration as a number.
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyAckSms, encodeCmb(ref comboBoxAckSms), true);
            // The acknowledgement duration ends keyRingCommand, which holds ten entries: the
            // enable, three command and time pairs, two acknowledgement combos and the duration.
            docConf.xmlWrite(keys.keyConf, keys.keyRingCommand, keys.keyAckRingDurata, encodeNum(ref numericUpDownDurataAck), true);

            //IMPOSTAZIONI FAST COMMAND
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast0, encodeCmb(ref ComboBoxFast0), true);
            // Fast command key N is always paired with ComboBoxFastN, from 0 to 15.
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast1, encodeCmb(ref ComboBoxFast1), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast2, encodeCmb(ref ComboBoxFast2), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast3, encodeCmb(ref ComboBoxFast3), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast4, encodeCmb(ref ComboBoxFast4), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast5, encodeCmb(ref ComboBoxFast5), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast6, encodeCmb(ref ComboBoxFast6), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast7, encodeCmb(ref ComboBoxFast7), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast8, encodeCmb(ref ComboBoxFast8), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast9, encodeCmb(ref ComboBoxFast9), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast10, encodeCmb(ref ComboBoxFast10), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast11, encodeCmb(ref ComboBoxFast11), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast12, encodeCmb(ref ComboBoxFast12), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast13, encodeCmb(ref ComboBoxFast13), true);
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast14, encodeCmb(ref ComboBoxFast14), true);
            // All sixteen fast commands are combos stored through encodeCmb. No slot is skipped,
            // even when left at its default choice.
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFast15, encodeCmb(ref ComboBoxFast15), true);
            // The two fast command times are numbered from 0 in the keys and from 1 in the
            // controls. keyFastTime0 takes NumUpDownTempoFastOut1, and keyFastTime1 takes
            // NumUpDownTempoFastOut2. Keep this offset in mind when adding a third time.
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFastTime0, encodeNum(ref NumUpDownTempoFastOut1), true);
            // keyFastCommand ends with 18 entries: 16 commands and 2 times.
            docConf.xmlWrite(keys.keyConf, keys.keyFastCommand, keys.keyFastTime1, encodeNum(ref NumUpDownTempoFastOut2), true);


            //TEMPERATURA CALDAIA
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyUnit, encodeCmb(ref comboBoxUnitaMisuraCaldaia), true);
            // Unit and sensor are the first two entries of keyCaldaia, and both are list choices
            // stored through encodeCmb.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keySensore, encodeCmb(ref comboBoxSensoreCaldaia), true);
            // The boiler alarm filter is stored under keyDelayAllarme, the key the analog inputs
            // use for their alarm delay, here inside the keyCaldaia group.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyDelayAllarme, encodeNum(ref numericUpDownFiltroAllarmeCaldaia), true);
            // The comfort enable is stored as keyAbilitazione, the same key name the ring section
            // uses, in a different group.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyAbilitazione, encodeCmb(ref comboBoxComfortEnableCaldaia), true);
            // The comfort temperature is stored as the control's value through encodeNum. No
            // conversion is made here according to the unit chosen above.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyTempComfort, encodeNum(ref numericUpDownTempComfortCaldaia), true);
            // Comfort hysteresis uses keyIsteresiComfort, a key separate from the keyIsteresi used
            // by the boiler Max and Min blocks.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyIsteresiComfort, encodeNum(ref numericUpDownIsteresiComfortCaldaia), true);
            // The switch-on command is a combo choice, and its time follows on the next line.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyComandoAccensione, encodeCmb(ref comboBoxComandoAccensioneCaldaia), true);
            // The switch-on time comes from numericUpDownTempoComandoTcomfort1, and the switch-off
            // time two lines below comes from numericUpDownTempoComandoTcomfort2.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyComandoAccensioneTime, encodeNum(ref numericUpDownTempoComandoTcomfort1), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyComandoSpegnimento, encodeCmb(ref comboBoxComandoSpegnimentoCaldaia), true);
            // keyCaldaia ends with the switch-off time, for ten entries in all.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaia, keys.keyComandoSpegnimentoTime, encodeNum(ref numericUpDownTempoComandoTcomfort2), true);

            //MAX
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeEnable, encodeCmb(ref comboBoxTMaxEnableCaldaia), true);
            // The boiler Max and Min blocks store hysteresis under keyIsteresi, not keyAllarmeIst.
            // They write no keyAllarmeRiarmo and no return-to-normal fields.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownTMaxSogliaCaldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeSms, encodeChk(ref checkBoxTMaxInviaSmsCaldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeMail, encodeChk(ref checkBoxTMaxInviaMailCaldaia), true);
            // The control is named ...ExeCom1..., but it sets the single keyAllarmeEXEComando flag
            // that covers all three commands in this block.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxTMaxExeCom1Caldaia), true);
            // The boiler alarm text is stored as typed, like the other alarm texts.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeTesto, textBoxTMaxTestoCaldaia.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm, encodeCmb(ref comboBoxTMaxComando1Caldaia), true);
            // The first command time comes from numericUpDownTMaxTempoComando1Caldaia. The boiler
            // blocks number all three command controls from 1 to 3.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownTMaxTempoComando1Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm2, encodeCmb(ref comboBoxTMaxComando2Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownTMaxTempoComando2Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm3, encodeCmb(ref comboBoxTMaxComando3Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownTMaxTempoComando3Caldaia), true);
            // Boiler Max hysteresis comes from its own control, numericUpDownTMaxIsteresiCaldaia.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyIsteresi, encodeNum(ref numericUpDownTMaxIsteresiCaldaia), true);
            // conf.TempMax and, in the block below, conf.TempMin hold the boiler alarm recipients.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeDest, encodeUINT32(conf.TempMax), true);

            //MIN
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeEnable, encodeCmb(ref comboBoxTMinEnableCaldaia), true);
            // The Min block repeats the Max block's keys under keyCaldaiaMin.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeSoglia, encodeNum(ref numericUpDownTMinSogliaCaldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeSms, encodeChk(ref checkBoxTMinInviaSmsCaldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeMail, encodeChk(ref checkBoxTMinInviaMailCaldaia), true);
            // The Min command flag is read from checkBoxTMinExeCom1Caldaia, matching the naming of
            // the Max block.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeEXEComando, encodeChk(ref checkBoxTMinExeCom1Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeTesto, textBoxTMinTestoCaldaia.Text, true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm, encodeCmb(ref comboBoxTMinComando1Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime, encodeNum(ref numericUpDownTMinTempoComando1Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm2, encodeCmb(ref comboBoxTMinComando2Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime2, encodeNum(ref numericUpDownTMinTempoComando2Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm3, encodeCmb(ref comboBoxTMinComando3Caldaia), true);
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime3, encodeNum(ref numericUpDownTMinTempoComando3Caldaia), true);
            // Boiler Min hysteresis is written under keyIsteresi, like Max.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyIsteresi, encodeNum(ref numericUpDownTMinIsteresiCaldaia), true);
            // conf.TempMin is the last value written to the document. Each boiler alarm block has
            // 14 entries, and Save follows with no further conf checks.
            docConf.xmlWrite(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeDest, encodeUINT32(conf.TempMin), true);
            

            // SALVO FILE
            docConf.document.Save(docConf.nomeDoc);

            // if all ok -> fin.
            FormVisualizzaMessaggio form = new FormVisualizzaMessaggio(1, Easy_AlriVan.Properties.Resources.okSave, Location, Size);
            // ShowDialog blocks until the user closes the message, so true is returned only after
            // that.
            form.ShowDialog();
            // Reaching this return means Save ran without throwing and the message was closed. If
            // the success dialog itself threw, control would pass to the catch and the caller
            // would get false even though Save had already run.
            return true;
        }
        catch (Exception ex)
        {
            // The text shown is errSave, a newline, the exception's message, another newline, then
            // InnerException. A null InnerException adds nothing to the concatenation, so an
            // ordinary failure ends with a trailing newline. A non-null one is appended through
            // its ToString, which brings its type and stack trace into the dialog. For a
            // ScritturaFileException raised above, the resource string given to its constructor is
            // what appears here, if that class keeps it as its message.
            FormVisualizzaMessaggio form = new FormVisualizzaMessaggio(0, Easy_AlriVan.Properties.Resources.errSave + System.Environment.NewLine + ex.Message + System.Environment.NewLine + ex.InnerException, Location, Size);
            // The error dialog is modal as well, so false is returned only after the user closes
            // it. Both dialogs get this form's Location and Size. They differ in the first
            // constructor argument, 1 on success and 0 here, and in the text.
            form.ShowDialog();
            // The exception object is not kept beyond the message above. Once the user closes it,
            // only false reaches the caller.
            return false;
        }
    }
    #endregion
}
}
